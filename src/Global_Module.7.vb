' Moves relay setting values between module-level globals and a text file holding one value per
' line, and writes single values to the registry. save_file writes two header lines, then the
' values in a fixed order, then a checksum line. load_file reads that same layout back, while
' read_file_X10 reads a shorter layout into a different set of globals. Both loaders read the file
' twice: a first pass fills the shared buffer1 array and compares the stored checksum with one
' computed from it, and only on a match does a second pass assign the globals. The dialog-driven
' functions return 1 on success, 0 on failure and 2 when the dialog gives no file name.
Imports System.IO
Imports Microsoft.Win32
Partial Module Global_Module

    ''' <summary>
    ''' Writes the current globals to a .dat file the user picks. Returns 1 after a full write, 0 if
    ''' opening or writing throws (after a message box), and 2 when FileName is empty; because the
    ''' ShowDialog result is not checked, a cancel shows up only as that empty name.
    ''' </summary>
    Public Function save_file() As Integer
        Dim f As New SaveFileDialog()

        f.Filter = "Setting Files (*.dat)|*.dat"
        f.RestoreDirectory = True
        f.Title = "Save Setting File"

        f.ShowDialog()

        If f.FileName <> "" Then
            Dim file As StreamWriter = Nothing
            Try
                ' Passing False for append makes an existing file be truncated and rewritten
                ' rather than extended.
                file = My.Computer.FileSystem.OpenTextFileWriter(f.FileName, False)

                ' Both loaders skip these two lines without checking their text, so they only need
                ' to be present.
                file.WriteLine("X-Series V1.0 Setting File")
                file.WriteLine("Please do not modify this file!")

                ' The order of these 102 WriteLine calls is the file format. load_file reads the
                ' lines back in exactly this order and counts 102 of them for its checksum, so any
                ' value added, removed or moved here must be mirrored there, or saved files fail
                ' the check or land in the wrong globals.
                file.WriteLine(Freq)
                file.WriteLine(TimeWindow)
                file.WriteLine(LCTPri)
                file.WriteLine(ECTPri)
                file.WriteLine(SynTime)
                file.WriteLine(DateFormat)
                file.WriteLine(TimeFormat)
                file.WriteLine(ChangeGrp)
                file.WriteLine(SettingGrp)
                file.WriteLine(LCDOnTime)
                file.WriteLine(LCDBrightness)
                file.WriteLine(RstScroll)
                file.WriteLine(DmdYesNo)
                file.WriteLine(IdmdThreshold)
                file.WriteLine(tIdmdDly)
                file.WriteLine(CLPULevel)
                file.WriteLine(CLPUDelay)
                file.WriteLine(CLPUElement)
                file.WriteLine(ILowYesNo_G1)
                file.WriteLine(ILowThreshold_G1)
                file.WriteLine(ILowDlyType_G1)
                file.WriteLine(ILowIDMTCurve_G1)
                file.WriteLine(ILowTms_G1)
                file.WriteLine(ILowDly_G1)
                file.WriteLine(IHighYesNo_G1)
                file.WriteLine(IHighThreshold_G1)
                file.WriteLine(IHighDly_G1)
                file.WriteLine(IxHighYesNo_G1)
                file.WriteLine(IxHighSample_G1)
                file.WriteLine(IxHighThreshold_G1)
                file.WriteLine(IxHighDly_G1)
                file.WriteLine(EFLowYesNo_G1)
                file.WriteLine(EFLowThreshold_G1)
                file.WriteLine(EFLowDlyType_G1)
                file.WriteLine(EFLowIDMTCurve_G1)
                file.WriteLine(EFLowTms_G1)
                file.WriteLine(EFLowDly_G1)
                file.WriteLine(EFHighYesNo_G1)
                file.WriteLine(EFHighThreshold_G1)
                file.WriteLine(EFHighDly_G1)
                file.WriteLine(ThmlYesNo_G1)
                file.WriteLine(ThmlThreshold_G1)
                file.WriteLine(Thml_T_G1)
                file.WriteLine(Thml_k_G1)
                file.WriteLine(Thml_Trip_G1)
                file.WriteLine(Thml_Alrm_G1)

                file.WriteLine(ILowYesNo_G2)
                file.WriteLine(ILowThreshold_G2)
                file.WriteLine(ILowDlyType_G2)
                file.WriteLine(ILowIDMTCurve_G2)
                file.WriteLine(ILowTms_G2)
                file.WriteLine(ILowDly_G2)
                file.WriteLine(IHighYesNo_G2)
                file.WriteLine(IHighThreshold_G2)
                file.WriteLine(IHighDly_G2)
                file.WriteLine(IxHighYesNo_G2)
                file.WriteLine(IxHighSample_G2)
                file.WriteLine(IxHighThreshold_G2)
                file.WriteLine(IxHighDly_G2)
                file.WriteLine(EFLowYesNo_G2)
                file.WriteLine(EFLowThreshold_G2)
                file.WriteLine(EFLowDlyType_G2)
                file.WriteLine(EFLowIDMTCurve_G2)
                file.WriteLine(EFLowTms_G2)
                file.WriteLine(EFLowDly_G2)
                file.WriteLine(EFHighYesNo_G2)
                file.WriteLine(EFHighThreshold_G2)
                file.WriteLine(EFHighDly_G2)
                file.WriteLine(ThmlYesNo_G2)
                file.WriteLine(ThmlThreshold_G2)
                file.WriteLine(Thml_T_G2)
                file.WriteLine(Thml_k_G2)
                file.WriteLine(Thml_Trip_G2)
                file.WriteLine(Thml_Alrm_G2)

                file.WriteLine(Ip1Func)
                file.WriteLine(Ip1AuxTimer)
                file.WriteLine(Ip1TCSDly)
                file.WriteLine(Ip1Rst)
                file.WriteLine(Ip1Blk)

                file.WriteLine(Ip2Func)
                file.WriteLine(Ip2AuxTimer)
                file.WriteLine(Ip2TCSDly)
                file.WriteLine(Ip2Rst)
                file.WriteLine(Ip2Blk)

                file.WriteLine(IRFYesNo)
                file.WriteLine(Op1Rst)
                file.WriteLine(Op1Link)

                file.WriteLine(Op2Func)
                file.WriteLine(Op2Rst)
                file.WriteLine(Op2Link)
                file.WriteLine(Op2CBFP_Dly)
                file.WriteLine(Op2CBFP_InclAux)

                file.WriteLine(Op3Func)
                file.WriteLine(Op3Rst)
                file.WriteLine(Op3Link)
                file.WriteLine(Op3CBFP_Dly)
                file.WriteLine(Op3CBFP_InclAux)

                file.WriteLine(Op4Func)
                file.WriteLine(Op4Rst)
                file.WriteLine(Op4Link)
                file.WriteLine(Op4CBFP_Dly)
                file.WriteLine(Op4CBFP_InclAux)

                ' load_file accepts the file only if this line equals the low 16 bits of the
                ' bitwise complement of the sum of the 102 value lines. For example, values
                ' summing to 10 need &HFFF5, which is 65525, so calculate_checksum has to yield
                ' that from these same globals.
                file.WriteLine(CInt(calculate_checksum()))

                file.Close()

                Return 1
            Catch ex As Exception
                ' Closing here releases the half-written file, and the empty inner Catch swallows
                ' a second failure so that the message below is still shown.
                If file IsNot Nothing Then
                    Try
                        file.Close()
                    Catch
                    End Try
                End If
                MsgBox("File cannot be saved!" & Chr(13) & ex.Message, MsgBoxStyle.Exclamation)

                Return 0
            End Try
        Else
            ' Reached when the dialog returns an empty FileName, normally because the user
            ' cancelled.
            Return 2
        End If
    End Function

    ''' <summary>
    ''' Loads a file in the older 53-value layout from path into that model's globals. Returns 1 on
    ''' success, and 0 when the file is missing, the checksum does not match or the second pass
    ''' throws; a missing file returns 0 without any message.
    ''' </summary>
    Public Function read_file_X10(ByVal path As String) As Integer
        If My.Computer.FileSystem.FileExists(path) Then
            Dim file As StreamReader

            file = My.Computer.FileSystem.OpenTextFileReader(path)

            ' The two header lines are skipped, not validated.
            file.ReadLine()
            file.ReadLine()

            ' The older model's file has 53 values after two header lines, then the checksum, so
            ' buffer1 needs at least 53 entries. This pass and the sum below run outside the Try that
            ' shows "Cannot read file", so a conversion error here reaches the caller (the file is
            ' closed first).
            Dim cksum1 As UInt32
            Try
                For i = 0 To 52
                    buffer1(i) = CUInt(file.ReadLine())
                Next
                cksum1 = CUInt(file.ReadLine())
            Finally
                file.Close()
            End Try

            ' calculate checksum
            Dim cksum2 As UInt32 = 0
            ' Same rule as load_file: sum the values as UInt32, take the complement and keep the
            ' low 16 bits. A sum of 300 gives Not 300 = &HFFFFFED3, masked to &HFED3 (65235), and
            ' that must equal the stored checksum line.
            For i = 0 To 52
                cksum2 += buffer1(i)
            Next
            cksum2 = (Not cksum2) And &HFFFF

            Try
                If cksum1 = cksum2 Then
                    ' The file is opened a second time so that values reach the globals only after
                    ' the checksum passed; on a mismatch no global is changed.
                    file = My.Computer.FileSystem.OpenTextFileReader(path)

                    file.ReadLine()
                    file.ReadLine()

                    ' This pass assigns 46 lines in order, from Freq through RelayAlarmStatus2;
                    ' the value lines after them and before the checksum are covered by the
                    ' checksum only. Current and the Leakage and Relay groups are not written by
                    ' save_file.
                    Freq = CUInt(file.ReadLine)
                    Current = CUInt(file.ReadLine)
                    SynTime = CUInt(file.ReadLine)
                    DateFormat = CUInt(file.ReadLine)
                    TimeFormat = CUInt(file.ReadLine)
                    ChangeGrp = CUInt(file.ReadLine)
                    SettingGrp = CUInt(file.ReadLine)
                    LCDOnTime = CUInt(file.ReadLine)
                    LCDBrightness = CUInt(file.ReadLine)
                    RstScroll = CUInt(file.ReadLine)

                    LeakageYesNo_G1_P1 = CUInt(file.ReadLine)
                    InTripReset_G1_P1 = CUInt(file.ReadLine)
                    Sensitivity_G1_P1 = CUInt(file.ReadLine)
                    TimeDelay_G1_P1 = CUInt(file.ReadLine)
                    Alarm_G1_P1 = CUInt(file.ReadLine)
                    AlarmReset_G1_P1 = CUInt(file.ReadLine)
                    AlarmThreshold_G1_P1 = CUInt(file.ReadLine)

                    LeakageYesNo_G1_P2 = CUInt(file.ReadLine)
                    InTripReset_G1_P2 = CUInt(file.ReadLine)
                    Sensitivity_G1_P2 = CUInt(file.ReadLine)
                    TimeDelay_G1_P2 = CUInt(file.ReadLine)
                    Alarm_G1_P2 = CUInt(file.ReadLine)
                    AlarmReset_G1_P2 = CUInt(file.ReadLine)
                    AlarmThreshold_G1_P2 = CUInt(file.ReadLine)

                    LeakageYesNo_G2_P1 = CUInt(file.ReadLine)
                    InTripReset_G2_P1 = CUInt(file.ReadLine)
                    Sensitivity_G2_P1 = CUInt(file.ReadLine)
                    TimeDelay_G2_P1 = CUInt(file.ReadLine)
                    Alarm_G2_P1 = CUInt(file.ReadLine)
                    AlarmReset_G2_P1 = CUInt(file.ReadLine)
                    AlarmThreshold_G2_P1 = CUInt(file.ReadLine)

                    LeakageYesNo_G2_P2 = CUInt(file.ReadLine)
                    InTripReset_G2_P2 = CUInt(file.ReadLine)
                    Sensitivity_G2_P2 = CUInt(file.ReadLine)
                    TimeDelay_G2_P2 = CUInt(file.ReadLine)
                    Alarm_G2_P2 = CUInt(file.ReadLine)
                    AlarmReset_G2_P2 = CUInt(file.ReadLine)
                    AlarmThreshold_G2_P2 = CUInt(file.ReadLine)

                    Ip1Func = CUInt(file.ReadLine)
                    Ip1Rst = CUInt(file.ReadLine)
                    Ip1AuxTimer = CUInt(file.ReadLine)

                    RelayFunc1 = CUInt(file.ReadLine)
                    RelayTripElement1 = CUInt(file.ReadLine)

                    RelayFunc2 = CUInt(file.ReadLine)
                    RelayTripStatus2 = CUInt(file.ReadLine)
                    RelayAlarmStatus2 = CUInt(file.ReadLine)

                    file.Close()

                    Return 1
                Else
                    ' Checksum mismatch: the user is told, and no global is touched.
                    MsgBox("File Error", MsgBoxStyle.Exclamation)
                    Return 0
                End If
            Catch ex As Exception
                MsgBox("Cannot read file", MsgBoxStyle.Exclamation)
                Return 0
            Finally

            End Try

        End If

        ' Reached only when path does not exist, because every branch of the Try above returns.
        Return 0
    End Function

    ''' <summary>
    ''' Asks for a .dat file and hands it to read_file_X10, passing its 1 or 0 back unchanged;
    ''' returns 2 when the dialog ends with no file name.
    ''' </summary>
    Public Function load_file_X10() As Integer
        Dim f As New OpenFileDialog()

        f.Filter = "Setting Files (*.dat)|*.dat"
        f.RestoreDirectory = True
        f.Title = "Load Setting File"

        f.ShowDialog()

        If f.FileName <> "" Then
            Return read_file_X10(f.FileName)
        Else
            Return 2
        End If
    End Function

    ''' <summary>
    ''' Loads a file written by save_file. Returns 1 on success and 0 after a message box on a
    ''' checksum mismatch or any read or conversion error; it returns 2 only when the dialog gives
    ''' no file name.
    ''' </summary>
    Public Function load_file() As Integer
        Dim f As New OpenFileDialog()

        f.Filter = "Setting Files (*.dat)|*.dat"
        f.RestoreDirectory = True
        f.Title = "Load Setting File"

        f.ShowDialog()

        If f.FileName <> "" Then
            Dim file As StreamReader = Nothing
            Try
                Dim i As Integer

                file = My.Computer.FileSystem.OpenTextFileReader(f.FileName)

                file.ReadLine()
                file.ReadLine()

                ' buffer1 must hold at least 102 entries. Unlike in read_file_X10, this first pass
                ' sits inside the Try, so a non-numeric or negative line makes CUInt throw, which
                ' shows "Cannot read file" and returns 0.
                For i = 0 To 101
                    buffer1(i) = CUInt(file.ReadLine)
                Next
                Dim cksum1 As UInt32 = CUInt(file.ReadLine)
                file.Close()

                ' calculate checksum
                Dim cksum2 As UInt32 = 0
                For i = 0 To 101
                    cksum2 += buffer1(i)
                Next
                cksum2 = (Not cksum2) And &HFFFF

                ' Only on a match is the file reopened and the globals assigned, so a failed check
                ' leaves them untouched. A conversion error during the second pass stops partway,
                ' and the globals assigned before it keep their new values.
                If cksum1 = cksum2 Then
                    file = My.Computer.FileSystem.OpenTextFileReader(f.FileName)

                    file.ReadLine()
                    file.ReadLine()

                    ' Reads in exactly the order save_file writes; each assignment here has to
                    ' stay paired with its WriteLine there.
                    Freq = CUInt(file.ReadLine)
                    TimeWindow = CUInt(file.ReadLine)
                    LCTPri = CUInt(file.ReadLine)
                    ECTPri = CUInt(file.ReadLine)

                    SynTime = CUInt(file.ReadLine)
                    DateFormat = CUInt(file.ReadLine)
                    TimeFormat = CUInt(file.ReadLine)
                    ChangeGrp = CUInt(file.ReadLine)
                    SettingGrp = CUInt(file.ReadLine)
                    LCDOnTime = CUInt(file.ReadLine)
                    LCDBrightness = CUInt(file.ReadLine)
                    RstScroll = CUInt(file.ReadLine)

                    DmdYesNo = CUInt(file.ReadLine)
                    IdmdThreshold = CUInt(file.ReadLine)
                    tIdmdDly = CUInt(file.ReadLine)

                    CLPULevel = CUInt(file.ReadLine)
                    CLPUDelay = CUInt(file.ReadLine)
                    CLPUElement = CUInt(file.ReadLine)

                    ILowYesNo_G1 = CUInt(file.ReadLine)
                    ILowThreshold_G1 = CUInt(file.ReadLine)
                    ILowDlyType_G1 = CUInt(file.ReadLine)
                    ILowIDMTCurve_G1 = CUInt(file.ReadLine)
                    ILowTms_G1 = CUInt(file.ReadLine)
                    ILowDly_G1 = CUInt(file.ReadLine)

                    IHighYesNo_G1 = CUInt(file.ReadLine)
                    IHighThreshold_G1 = CUInt(file.ReadLine)
                    IHighDly_G1 = CUInt(file.ReadLine)

                    IxHighYesNo_G1 = CUInt(file.ReadLine)
                    IxHighSample_G1 = CUInt(file.ReadLine)
                    IxHighThreshold_G1 = CUInt(file.ReadLine)
                    IxHighDly_G1 = CUInt(file.ReadLine)

                    EFLowYesNo_G1 = CUInt(file.ReadLine)
                    EFLowThreshold_G1 = CUInt(file.ReadLine)
                    EFLowDlyType_G1 = CUInt(file.ReadLine)
                    EFLowIDMTCurve_G1 = CUInt(file.ReadLine)
                    EFLowTms_G1 = CUInt(file.ReadLine)
                    EFLowDly_G1 = CUInt(file.ReadLine)

                    EFHighYesNo_G1 = CUInt(file.ReadLine)
                    EFHighThreshold_G1 = CUInt(file.ReadLine)
                    EFHighDly_G1 = CUInt(file.ReadLine)

                    ThmlYesNo_G1 = CUInt(file.ReadLine)
                    ThmlThreshold_G1 = CUInt(file.ReadLine)
                    Thml_T_G1 = CUInt(file.ReadLine)
                    Thml_k_G1 = CUInt(file.ReadLine)
                    Thml_Trip_G1 = CUInt(file.ReadLine)
                    Thml_Alrm_G1 = CUInt(file.ReadLine)


                    ILowYesNo_G2 = CUInt(file.ReadLine)
                    ILowThreshold_G2 = CUInt(file.ReadLine)
                    ILowDlyType_G2 = CUInt(file.ReadLine)
                    ILowIDMTCurve_G2 = CUInt(file.ReadLine)
                    ILowTms_G2 = CUInt(file.ReadLine)
                    ILowDly_G2 = CUInt(file.ReadLine)

                    IHighYesNo_G2 = CUInt(file.ReadLine)
                    IHighThreshold_G2 = CUInt(file.ReadLine)
                    IHighDly_G2 = CUInt(file.ReadLine)

                    IxHighYesNo_G2 = CUInt(file.ReadLine)
                    IxHighSample_G2 = CUInt(file.ReadLine)
                    IxHighThreshold_G2 = CUInt(file.ReadLine)
                    IxHighDly_G2 = CUInt(file.ReadLine)

                    EFLowYesNo_G2 = CUInt(file.ReadLine)
                    EFLowThreshold_G2 = CUInt(file.ReadLine)
                    EFLowDlyType_G2 = CUInt(file.ReadLine)
                    EFLowIDMTCurve_G2 = CUInt(file.ReadLine)
                    EFLowTms_G2 = CUInt(file.ReadLine)
                    EFLowDly_G2 = CUInt(file.ReadLine)

                    EFHighYesNo_G2 = CUInt(file.ReadLine)
                    EFHighThreshold_G2 = CUInt(file.ReadLine)
                    EFHighDly_G2 = CUInt(file.ReadLine)

                    ThmlYesNo_G2 = CUInt(file.ReadLine)
                    ThmlThreshold_G2 = CUInt(file.ReadLine)
                    Thml_T_G2 = CUInt(file.ReadLine)
                    Thml_k_G2 = CUInt(file.ReadLine)
                    Thml_Trip_G2 = CUInt(file.ReadLine)
                    Thml_Alrm_G2 = CUInt(file.ReadLine)

                    Ip1Func = CUInt(file.ReadLine)
                    Ip1AuxTimer = CUInt(file.ReadLine)
                    Ip1TCSDly = CUInt(file.ReadLine)
                    Ip1Rst = CUInt(file.ReadLine)
                    Ip1Blk = CUInt(file.ReadLine)

                    Ip2Func = CUInt(file.ReadLine)
                    Ip2AuxTimer = CUInt(file.ReadLine)
                    Ip2TCSDly = CUInt(file.ReadLine)
                    Ip2Rst = CUInt(file.ReadLine)
                    Ip2Blk = CUInt(file.ReadLine)

                    ' CInt would accept a negative value, but the first pass already converted
                    ' this same line with CUInt, so a negative value never gets this far.
                    IRFYesNo = CInt(file.ReadLine)
                    Op1Rst = CUInt(file.ReadLine)
                    Op1Link = CUInt(file.ReadLine)

                    Op2Func = CUInt(file.ReadLine)
                    Op2Rst = CUInt(file.ReadLine)
                    Op2Link = CUInt(file.ReadLine)
                    Op2CBFP_Dly = CUInt(file.ReadLine)
                    Op2CBFP_InclAux = CUInt(file.ReadLine)

                    Op3Func = CUInt(file.ReadLine)
                    Op3Rst = CUInt(file.ReadLine)
                    Op3Link = CUInt(file.ReadLine)
                    Op3CBFP_Dly = CUInt(file.ReadLine)
                    Op3CBFP_InclAux = CUInt(file.ReadLine)

                    Op4Func = CUInt(file.ReadLine)
                    Op4Rst = CUInt(file.ReadLine)
                    Op4Link = CUInt(file.ReadLine)
                    Op4CBFP_Dly = CUInt(file.ReadLine)
                    Op4CBFP_InclAux = CUInt(file.ReadLine)


                    file.Close()

                    Return 1
                Else
                    MsgBox("File Error", MsgBoxStyle.Exclamation)
                    Return 0
                End If
            Catch ex As Exception
                MsgBox("Cannot read file", MsgBoxStyle.Exclamation)
                Return 0
            Finally
                ' Runs on every exit from the Try, including after the explicit Close calls above;
                ' closing a StreamReader twice is harmless, so this matters only when an exception
                ' left the file open.
                If file IsNot Nothing Then file.Close()
            End Try
        End If

        ' Reached only when FileName is empty, because every branch inside the Try returns.
        Return 2
    End Function

    ''' <summary>
    ''' Writes Value as ValueName under SubKeyName in the chosen hive, creating the subkey when it
    ''' does not exist. Returns True on success and False on any exception without a message, so
    ''' callers can learn of a failure only from the result.
    ''' </summary>
    Public Function WriteToRegistry(ByVal ParentKeyHive As Microsoft.Win32.RegistryHive, ByVal SubKeyName As String, ByVal ValueName As String, ByVal Value As Object) As Boolean
        Dim key As RegistryKey = Nothing, ParentKey As RegistryKey = Nothing

        Try
            'Choose which Registry Hive to write to.
            Select Case ParentKeyHive
                ' A hive value not listed here leaves ParentKey as Nothing; the OpenSubKey call
                ' then throws and the function returns False.
                Case RegistryHive.ClassesRoot
                    ParentKey = Registry.ClassesRoot
                Case RegistryHive.CurrentConfig
                    ParentKey = Registry.CurrentConfig
                Case RegistryHive.CurrentUser
                    ParentKey = Registry.CurrentUser
                Case RegistryHive.DynData
                    ParentKey = Registry.DynData
                Case RegistryHive.LocalMachine
                    ParentKey = Registry.LocalMachine
                Case RegistryHive.PerformanceData
                    ParentKey = Registry.PerformanceData
                Case RegistryHive.Users
                    ParentKey = Registry.Users
            End Select

            'Open the Sub Key
            key = ParentKey.OpenSubKey(SubKeyName, True)

            'If the SubKey doesn't exist create it.
            If key Is Nothing Then
                ' CreateSubKey returns the new key opened for writing, so SetValue below works
                ' whether the key was opened or created.
                key = ParentKey.CreateSubKey(SubKeyName)
            End If

            'Write the passed in Value under specified ValueName, to sub key, in selected registry hive.
            key.SetValue(ValueName, Value)
            Return True

        Catch ex As Exception
            ' Missing permissions, an unlisted hive and bad names all end here alike, and the
            ' exception is discarded.
            Return False
        Finally
            ' Only the subkey is closed; ParentKey is one of the static base keys from Registry.
            If key IsNot Nothing Then key.Close()
        End Try
    End Function

End Module

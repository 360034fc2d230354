Imports Microsoft.Win32
Imports System.IO.Ports
Imports System.Threading
Partial Module Global_Module
    Enum pMonth
        Farvardin = 1
        Ordibehesht
        Khordad
        Tir
        Mordad
        Shahrivar
        Mehr
        Aban
        Azar
        Dey
        Bahman
        Esfand
    End Enum
    Public Sub Read_Comm_setting()

        Dim temp_reg As RegistryKey
        Dim RegPath As String

        RegPath = RegistryPath

        Dim tData As UInteger
        Dim strPort As String
        Dim getdata As UInteger

        Try
            temp_reg = Registry.CurrentUser.OpenSubKey(RegPath)
        Catch ex As Exception
            MsgBox("Cannot read from registry!" & vbCr & ex.Message & vbCr & "Using default settings.", MsgBoxStyle.Exclamation)
        End Try

        If temp_reg IsNot Nothing Then
            Try

                ' BaudRate
                tData = CUInt(temp_reg.GetValue("BaudRate", False))
                If tData > (BRATE.Length - 1) Then
                    BaudRate = BRATE.Length - 1
                    WriteToRegistry(RegistryHive.CurrentUser, RegPath, "BaudRate", BaudRate)
                Else
                    BaudRate = tData
                End If

                ' Parity
                tData = CUInt(temp_reg.GetValue("Parity", 0))
                If tData > 2 Then
                    Parity = 1
                    WriteToRegistry(RegistryHive.CurrentUser, RegPath, "Parity", Parity)
                Else : Parity = tData
                End If

                ' StopBit
                tData = CUInt(temp_reg.GetValue("StopBit", 0))
                If tData > 1 Then
                    StopBit = 0
                    WriteToRegistry(RegistryHive.CurrentUser, RegPath, "StopBit", StopBit)
                Else : StopBit = tData
                End If

                ' RelayAddress
                tData = CUInt(temp_reg.GetValue("RelayAddress", 0))

                ' If the value in the registry is not assigned then make it 1 by default
                If tData = 0 Or tData > 255 Then
                    RelayAddress = 1
                    WriteToRegistry(RegistryHive.CurrentUser, RegPath, "RelayAddress", RelayAddress)
                Else
                    RelayAddress = tData
                End If

                ' CommPort
                strPort = CStr(temp_reg.GetValue("CommPort", 0))
                Try
                    getdata = CUInt(Mid(strPort, 4, 5))
                Catch ex As Exception
                End Try
                If getdata >= 1 And getdata <= 256 Then
                    CommPort = strPort
                Else
                    CommPort = "COM1"
                    WriteToRegistry(RegistryHive.CurrentUser, RegPath, "CommPort", CommPort)
                End If
            Catch
                default_Comm_setting()
            End Try
            temp_reg.Close()
        Else
            default_Comm_setting()
        End If

        ' Update the Form Controls
        Try

            ' Get the available COM Ports on our PC
            ' CommPort Combo
            Frm_comm_setting.ctrCommPort.Items.Clear()
            For Each tPort As String In SerialPort.GetPortNames
                Frm_comm_setting.ctrCommPort.Items.Add(tPort)
            Next

            If Frm_comm_setting.ctrCommPort.Items.Count = 0 Then
                Frm_comm_setting.ctrCommPort.Enabled = False
                CommPort = ""
            Else
                Frm_comm_setting.ctrCommPort.Enabled = True
                For Each tPort In Frm_comm_setting.ctrCommPort.Items
                    If (CommPort = tPort) Then
                        Frm_comm_setting.ctrCommPort.SelectedItem = tPort
                        Exit For
                    Else
                        Frm_comm_setting.ctrCommPort.SelectedIndex = 0
                    End If
                Next
                CommPort = CStr(Frm_comm_setting.ctrCommPort.SelectedItem)
                WriteToRegistry(RegistryHive.CurrentUser, RegPath, "CommPort", CommPort)
            End If

        Catch ex As Exception
        End Try

    End Sub
    Private Sub default_Comm_setting()

        BaudRate = 4
        Parity = 1
        StopBit = 0
        RelayAddress = 1

        'Write to registry
        WriteToRegistry(RegistryHive.CurrentUser, RegistryPath, "BaudRate", BaudRate)
        WriteToRegistry(RegistryHive.CurrentUser, RegistryPath, "Parity", Parity)
        WriteToRegistry(RegistryHive.CurrentUser, RegistryPath, "StopBit", StopBit)
        WriteToRegistry(RegistryHive.CurrentUser, RegistryPath, "RelayAddress", RelayAddress)

    End Sub
    Public Function SendSerialData(ByRef tx_data As Byte()) As Integer
        Dim temp As String
        Dim crcl, crch As Byte
        Dim timeout_flag As Boolean
        Dim result As Integer
        Dim t As Single

        result = 0
        ReEntry = 1
        CRC_16(tx_data, tx_data.Length - 2 - 1, tx_data(tx_data.Length - 1), tx_data(tx_data.Length - 2))
        Try
            Do While SerialPort1.BytesToRead
                temp = SerialPort1.ReadByte()
            Loop

            timeout_flag = False
            rx_count = 0
            Application.DoEvents()
            SerialPort1.Write(tx_data, 0, tx_data.Length)
            Select Case BRATE(BaudRate)
                Case 2400 ' one char take 4.33 ms at 2400baud
                    SerialPort1.ReadTimeout = 120 * tx_data.Length / 10
                Case 4800 ' one char take 2.166 ms at 4800baud
                    SerialPort1.ReadTimeout = 90 * tx_data.Length / 10
                Case 9600, 19200 'one char take 1.04 or 0.52 ms at 19200baud
                    t = tx_data.Length / 10
                    If t < 1 Then t = 1
                    SerialPort1.ReadTimeout = t * 60
                Case 38400
                    SerialPort1.ReadTimeout = 50
                Case Else
                    t = tx_data.Length / 30
                    If t < 1 Then t = 1
                    SerialPort1.ReadTimeout = t * 50
            End Select

            Do Until timeout_flag
                Try
                    Application.DoEvents()
                    rx_data(rx_count) = SerialPort1.ReadByte
                    rx_count += 1
                    If rx_count = 255 Then timeout_flag = True
                Catch ex As TimeoutException
                    timeout_flag = True
                End Try
            Loop
            If rx_count Then
                If rx_data(0) = RelayAddress Then
                    CRC_16(rx_data, rx_count - 1 - 2, crch, crcl)
                    If rx_data(rx_count - 1) = crch And rx_data(rx_count - 2) = crcl Then
                        If (rx_data(1) And &H80) = 0 Then
                            result = 1
                        Else
                            result = 80
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        'Add delay to allow relay do their stuff, 50ms for most command, 5ms for return command
        If result = 1 Then
            Timer1_Run = 1
            Timer1.Interval = 5
            Timer1.Start()
        Else
            Timer1_Run = 1
            Timer1.Interval = 50
            Timer1.Start()
        End If
        Do While (Timer1_Run = 1)

        Loop
        If result = 0 Then FailCount += 1
        ReEntry = 0
        Return result

    End Function
    Public Function SendSerialData2(ByRef tx_data As Byte()) As Integer
        Dim temp As String
        Dim result As Integer
        Dim Timeout As Integer
        Dim t As Single

        result = 0
        ReEntry = 1
        CRC_16(tx_data, tx_data.Length - 2 - 1, tx_data(tx_data.Length - 1), tx_data(tx_data.Length - 2))
        Select Case BRATE(BaudRate)
            Case 2400
                Timeout = 90 * tx_data.Length / 10
            Case 4800
                Timeout = 50 * tx_data.Length / 10
            Case 9600, 19200
                t = tx_data.Length / 10
                If t < 1 Then t = 1
                Timeout = t * 20
            Case 38400
                Timeout = 20
            Case Else
                t = tx_data.Length / 30
                If t < 1 Then t = 1
                Timeout = t * 20
        End Select

        Try
            Do While SerialPort1.BytesToRead
                temp = SerialPort1.ReadByte()
            Loop
            Application.DoEvents()
            SerialPort1.Write(tx_data, 0, tx_data.Length)
            result = 1
        Catch ex As Exception
            result = 0
        End Try

        'Add delay to allow relay do their stuff, 50ms for most command, 5ms for return command
        Timer1_Run = 1
        Timer1.Interval = Timeout + 50
        Timer1.Start()
        Do While (Timer1_Run = 1)

        Loop

        ReEntry = 0
        Return result

    End Function
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Elapsed
        ' Stopped before the flag is cleared: the waiting send goes on at once and sets the timer
        ' again, which must not meet this Stop half done (under Mono it then throws).
        Timer1.Stop()
        Timer1_Run = 0
    End Sub
    Public Sub CRC_16(ByRef concatstring() As Byte, ByVal total As Integer, ByRef crcHigh As Byte, ByRef crcLow As Byte)
        Dim crc As UInt16
        Dim i, k As Integer
        Dim x As Byte
        Dim generator As UInt16
        Dim test As Boolean

        crc = &HFFFF
        For i = 0 To total
            x = concatstring(i)
            generator = &HA001
            crc = crc Xor x
            For k = 0 To 7
                test = crc And 1
                crc = crc \ 2
                If test Then crc = crc Xor generator
            Next
        Next
        crcLow = crc And &HFF
        crcHigh = crc \ 256
    End Sub
    Public Function Combine_byte(ByVal byte1 As Byte, ByVal byte2 As Byte) As UInt32
        Return (byte1 * 256 + byte2)
    End Function
    Public Function Combine_4byte(ByVal byte1 As Byte, ByVal byte2 As Byte, ByVal byte3 As Byte, ByVal byte4 As Byte) As UInt32
        Return (CLng(Combine_byte(byte1, byte2)) * 65536 + Combine_byte(byte3, byte4))
    End Function
    Public Sub Split_Int(ByVal x As UInt32, ByRef High As Byte, ByRef Low As Byte)
        High = ((x And &HFF00) / &H100)
        Low = x And &HFF
    End Sub

    Public Function read_password() As String
        Dim temp_reg As RegistryKey
        Dim result As String
        Dim RegPath As String
        Dim getdata() As Byte

        result = ""
        RegPath = "SOFTWARE\Microsoft\.NETFramework\Security"

        Try
            temp_reg = Registry.CurrentUser.OpenSubKey(RegPath)
        Catch ex As Exception
        End Try

        If temp_reg IsNot Nothing Then
            Try
                getdata = DirectCast(temp_reg.GetValue("shell", False), Byte())
                For f = 0 To getdata.Length - 1
                    result = result & CStr(Chr(getdata(f)))
                Next
            Catch ex As Exception
            End Try
        End If

        Return result

    End Function
    Public Function read_user_password() As String
        Dim temp_reg As RegistryKey
        Dim result As String
        Dim RegPath As String
        Dim getdata() As Byte

        result = ""
        RegPath = "SOFTWARE\Microsoft\.NETFramework\Security"

        Try
            temp_reg = Registry.CurrentUser.OpenSubKey(RegPath)
        Catch ex As Exception
        End Try

        If temp_reg IsNot Nothing Then
            Try
                User_Pswd_option = CInt(temp_reg.GetValue("Policy", False))
            Catch ex As Exception
            End Try
        End If
        If (User_Pswd_option) Then
            RegPath = "SOFTWARE\Microsoft\.NETFramework\Security"

            Try
                temp_reg = Registry.CurrentUser.OpenSubKey(RegPath)
            Catch ex As Exception
            End Try

            If temp_reg IsNot Nothing Then
                Try
                    getdata = DirectCast(temp_reg.GetValue("version", False), Byte())
                    For f = 0 To getdata.Length - 1
                        result = result & CStr(Chr(getdata(f)))
                    Next
                Catch ex As Exception
                End Try
            End If

        Else
            result = "User_Password_Is_Being_Disabled_:)"
        End If

        RegPath = "SOFTWARE\Microsoft\.NETFramework\Security"

        Try
            temp_reg = Registry.CurrentUser.OpenSubKey(RegPath)
        Catch ex As Exception
        End Try

        If temp_reg IsNot Nothing Then
            Try
                allow_remote_trip = CInt(temp_reg.GetValue("Format", False))
            Catch ex As Exception
            End Try
        End If

        Return result

    End Function
    Public Sub AboutDialog()
        MsgBox(Global_Module.Version & vbCr & "Copyright " & Global_Module.Copyright, MsgBoxStyle.OkOnly, "About " & MyName)
    End Sub
End Module

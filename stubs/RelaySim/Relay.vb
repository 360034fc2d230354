' RelaySim - a stand-in for a protection relay, so that GaldeVan can be run and tested without
' hardware. This file: the Modbus RTU slave itself (FC3, FC6, FC16), its 64K register array, the
' model presets, live values, commands on register 0x0100 and the record lists.
'
' Record file (--records): one record per line; blank lines and text after "#" are ignored.
'     KIND[@MODELS] YYYY-MM-DD HH:MM:SS[.fff] FIELD FIELD ...
'   KIND    alarm (status-page records, window 0x30nn, 30 slots), event (0x20nn, 250), fault (0x10nn, 50)
'   MODELS  optional comma list: mk2200l, x60, x30, x20, x10, x15, elr, or ocef (= mk2200l, x60, x30, x20);
'           without it the line is used for every model
'   FIELDs  decimal or 0x-hex integers, missing ones are 0:
'     alarm, event          code value
'     fault, ocef models    type group source threshold value il1 il2 il3 i0   (value, currents: A x100)
'     fault, x10/x15        rcdcode group freq curr sensitivity_mA timedelay_ms tripcurrent_mA
'     fault, elr            value_mA
'   KIND[@MODELS] -    an empty slot (all zero), e.g. "event -"
'   The first line of a kind is record 1 (slot 0). Records made at run time (remote trip) become record 1.
Public Class Relay
    Private Class Rec
        Public T As DateTime
        Public F As Integer()
    End Class

    Private Shared ReadOnly Codes As New Dictionary(Of String, String) From {
        {"mk2200l", "00020100"}, {"x60", "00020000"}, {"x30", "00020400"}, {"x20", "00050000"},
        {"x10", "00060000"}, {"x15", "00060100"}, {"elr", "00060100"}}

    Public ReadOnly Model As String
    Public ReadOnly Address As Integer
    Private ReadOnly Family As String ' ocef (mk2200l, x60, x30, x20), el (x10, x15), elr
    Private ReadOnly Code As String
    Private ReadOnly Version As String
    Private ReadOnly Faults As String()
    Private ReadOnly Lenient As Boolean
    Private ReadOnly Note As Action(Of String)
    Private ReadOnly R(65535) As Integer
    Private ReadOnly Alarms As New List(Of Rec), Events As New List(Of Rec), FaultRecs As New List(Of Rec)
    Private ClockOffset As TimeSpan = TimeSpan.Zero
    Private Tripped As Boolean
    Private ThermalSince As DateTime = DateTime.Now
    Private ReadOnly MaxI(3) As Double, AvgI(3) As Double
    Private AvgN As Integer
    Private ReadOnly Rnd As New Random()

    Sub New(model As String, address As Integer, version As String, code As String, faults As String,
            lenient As Boolean, note As Action(Of String))
        If Not Codes.ContainsKey(model) Then Throw New ArgumentException("unknown model " & model)
        If address < 1 OrElse address > 255 Then Throw New ArgumentException("address must be 1..255")
        Me.Model = model : Me.Address = address : Me.Version = version : Me.Lenient = lenient : Me.Note = note
        Me.Faults = faults.Split({","c}, StringSplitOptions.RemoveEmptyEntries)
        For Each f In Me.Faults
            If Not {"silent", "wrong-model", "exception", "write-locked"}.Contains(f) Then Throw New ArgumentException("unknown fault " & f)
        Next
        Family = If(model = "x10" OrElse model = "x15", "el", If(model = "elr", "elr", "ocef"))
        Me.Code = If(code <> "", code, Codes(model))
        If Has("wrong-model") Then Me.Code = If(model = "x20", "00020100", "00050000")
        Preset()
        ResetMaxAvg()
    End Sub

    Private Function Has(fault As String) As Boolean
        Return Faults.Contains(fault)
    End Function

    Private Sub Put(addr As Integer, ParamArray v As Integer())
        For i = 0 To v.Length - 1
            R(addr + i) = v(i) And &HFFFF
        Next
    End Sub

    ' Initial settings: every value lies inside the range of the control that shows it.
    Private Sub Preset()
        If Family = "ocef" Then
            Put(&H200, 100, 0, If(Model = "x20", 5, 100), 0, 0, 15) ' CT primaries, 50 Hz, time window 15
            Put(&H20A, 1, 0, 0, 30, 1, 0, 1, 4, 1, 0, Address, 0) ' DD/MM + 24 h, group by menu, group 1, LCD, comm labels
            Put(&H220, 1, 100, 1000)                          ' demand on, 1.00 x In, 10.00 s
            Put(&H230, 200, 1000, 0)                          ' cold load 200 %, 10.00 s, no element
            Put(&H240, &H81, 1, 0, 100, 100, &H80, 0, 0, 100, 100) ' Ip1 Aux 1 / Ip2 none, active high
            Put(&H26F, 1, 0, 1, &H7FF, 0, 0,                  ' IRF, Op1 auto, all elements
                1, 1, &H7FF, 0, 10,                           ' Op2 start
                2, 0, &H400, 0, 10,                           ' Op3 trip on remote command
                0, 0, 0, 0, 10)                               ' Op4 none
            For Each g In {&H300, &H400}
                Put(g, 1, 100, 100, 100, 100, 80)             ' thermal 1.00 x In, 100 min, k 1.00, trip 100 %, alarm 80 %
                Put(g + &H10, 1, 200, 1, 100, 0, 20)          ' I> 2.00, IDMT, 1.00 s, curve 0, TMS 0.20
                Put(g + &H20, 1, 500, 10, 0, 0, 0, 0, 0, 0, 0, 0, 1, 1000, 5) ' I>> 5.00 / 0.10 s; I>>> off, 10.00 / 0.05 s
                Put(g + &H30, 1, 20, 0, 100, 0, 20)           ' Io> 0.20, DT, 1.00 s, TMS 0.20
                Put(g + &H40, 1, 100, 5)                      ' Io>> 1.00 / 0.05 s
            Next
        ElseIf Family = "el" Then
            Put(&H204, 0, 0)                                  ' 50 Hz, RMS
            Put(&H20A, 1, 0, 0, 30, 1, 0, 1, 4, 1, 0, Address, 0, 0, 0, 1) ' ..., EDM off, EDM rate 1
            For Each g In {&H300, &H400}
                Put(g, 1, 1, 30, 100, 1, 1, 50)               ' P1 30 mA, 0.1 s, alarm at 50 %
                Put(g + 8, 1, 0, 300, 500, 0, 0, 60)          ' P2 300 mA, 0.5 s
            Next
            Put(&H240, &H100, 0, 100, 100)                    ' Ip1 active high, type none, 1.00 s, 1.00 s
            Put(&H270, 1, &H7F, 0, 0, 0, 1, 0, 3, 0, 0, 0)    ' relay 1 auto, every trip element; relay 2 auto, alarms 1-2
        End If
    End Sub

    Private Sub SetText(addr As Integer, text As String)
        Dim s = (text & "        ").Substring(0, 8)
        For i = 0 To 3
            R(addr + i) = (AscW(s(2 * i)) And &HFF) << 8 Or (AscW(s(2 * i + 1)) And &HFF)
        Next
    End Sub

    Private Function Present() As Double()
        Return {1234, 1250, 1240, 50}.Select(Function(v) Math.Round(v * (1 + (Rnd.NextDouble() - 0.5) * 0.01))).ToArray()
    End Function

    Private Sub ResetMaxAvg()
        Dim i = Present()
        i.CopyTo(MaxI, 0) : i.CopyTo(AvgI, 0) : AvgN = 1
    End Sub

    ' Live registers, computed from the state before every plain register read.
    Private Sub UpdateLive()
        Dim now = DateTime.Now + ClockOffset
        SetText(0, Code) : SetText(4, Version)
        Put(&H206, now.Year - 2000, now.Month << 8 Or now.Day, now.Hour << 8 Or now.Minute, now.Second * 1000 + now.Millisecond)
        Dim grp = If((R(&H20B) And &HFF) = 1, 0, R(&H20C) And 1) ' group by input: both inputs are off
        Dim led = If(Tripped, 1, 0) Or If(Alarms.Count > 0, 4, 0)
        Dim status = If(Has("write-locked"), &H400, 0)
        Dim leak = 25 + Rnd.Next(-1, 2)
        If Family = "ocef" Then
            Dim i = Present()
            AvgN += 1
            For k = 0 To 3
                MaxI(k) = Math.Max(MaxI(k), i(k))
                AvgI(k) += (i(k) - AvgI(k)) / AvgN
            Next
            Dim outs = 0
            If Tripped Then
                If (R(&H272) And &H400) <> 0 Then outs = 1
                For n = 1 To 3
                    Dim b = &H275 + 5 * (n - 1)
                    If (R(b) And &HFF) = 2 AndAlso (R(b + 2) And &H400) <> 0 Then outs = outs Or (1 << n)
                Next
            End If
            Dim thermal = CInt(40 * (1 - Math.Exp(-(DateTime.Now - ThermalSince).TotalSeconds / 60)))
            Put(&H10, status, led, 0, outs, grp, thermal)
            For k = 0 To 3
                Put(&H16 + 2 * k, CInt(i(k)) >> 16, CInt(i(k)))
                Put(&H1E + 2 * k, CInt(MaxI(k)) >> 16, CInt(MaxI(k)))
                Put(&H26 + 2 * k, CInt(AvgI(k)) >> 16, CInt(AvgI(k)))
            Next
            R(&H2E) = If((R(&H204) And &HFF) = 1, 6000, 5000) + Rnd.Next(-2, 3)
        ElseIf Family = "el" Then
            Dim outs = If(Tripped AndAlso (R(&H271) And &H20) <> 0, 1, 0) Or If(Tripped AndAlso (R(&H276) And &H20) <> 0, 2, 0)
            Put(&H10, status, led, 0, outs, grp, leak, 0, If(Tripped, &H20, 0))
        Else
            Put(&H10, status, led, If(Tripped, 1, 0), leak, Address And &H1F, 0, 0, 0) ' ELR layout, DIP switch = address
        End If
    End Sub

    ' One request (CRC included) in, the reply (CRC included) or Nothing out.
    Public Function Handle(f As Byte()) As Byte()
        If f.Length < 4 Then Note("frame too short, ignored") : Return Nothing
        Dim crc = Crc16(f, f.Length - 2)
        If f(f.Length - 2) <> (crc And &HFF) OrElse f(f.Length - 1) <> (crc >> 8) Then Note("bad CRC, ignored") : Return Nothing
        If f(0) = 0 Then
            If f(1) = 6 OrElse f(1) = 16 Then Execute(f)
            Note("broadcast, not answered")
            Return Nothing
        End If
        If f(0) <> Address Then Note("address " & f(0) & " is not mine, ignored") : Return Nothing
        If Has("silent") Then Return Nothing
        If Has("exception") Then Return Ex(f, 4)
        Return Execute(f)
    End Function

    Private Function Execute(f As Byte()) As Byte()
        Dim fc = f(1)
        If fc <> 3 AndAlso fc <> 6 AndAlso fc <> 16 Then Return Ex(f, 1)
        If f.Length < 8 Then Return Ex(f, 3)
        Dim start = CInt(f(2)) << 8 Or f(3), qty = CInt(f(4)) << 8 Or f(5)
        Select Case fc
            Case 3
                If f.Length <> 8 OrElse qty < 1 OrElse qty > 125 Then Return Ex(f, 3)
                If start + qty > 65536 Then Return Ex(f, 2)
                Dim reply As New List(Of Byte) From {f(0), 3, CByte(2 * qty)}
                For Each w In ReadRegs(start, qty)
                    reply.Add(CByte((w >> 8) And &HFF)) : reply.Add(CByte(w And &HFF))
                Next
                Return Done(reply)
            Case 6
                If f.Length <> 8 Then Return Ex(f, 3)
                If start = &H100 Then
                    Dim e = Command(qty)
                    If e <> 0 Then Return Ex(f, e)
                ElseIf Has("write-locked") Then
                    Return Ex(f, 4)
                Else
                    WriteRegs(start, {qty})
                End If
                Return Done(f.Take(6))
            Case Else ' 16
                Dim n = qty
                If f.Length < 9 Then Return Ex(f, 3)
                If f.Length <> 9 + f(6) OrElse f(6) <> 2 * qty OrElse qty < 1 OrElse qty > 123 Then
                    If Not Lenient OrElse (f.Length - 9) Mod 2 <> 0 Then Return Ex(f, 3)
                    n = (f.Length - 9) \ 2
                    Note(String.Format("FC16 declares {0} registers, carries {1}: stored {1}", qty, n))
                End If
                If start + n > 65536 Then Return Ex(f, 2)
                If Has("write-locked") Then Return Ex(f, 4)
                WriteRegs(start, Enumerable.Range(0, n).Select(Function(k) CInt(f(7 + 2 * k)) << 8 Or f(8 + 2 * k)).ToArray())
                Return Done(f.Take(6))
        End Select
    End Function

    Private Function ReadRegs(start As Integer, qty As Integer) As Integer()
        Dim hi = start >> 8
        If hi = &H10 OrElse hi = &H20 OrElse hi = &H30 Then Return RecordWords(hi, start And &HFF, qty)
        UpdateLive()
        Return Enumerable.Range(start, qty).Select(Function(a) R(a)).ToArray()
    End Function

    Private Sub WriteRegs(start As Integer, vals As Integer())
        Dim clock = start <= &H209 AndAlso start + vals.Length > &H206
        If clock Then UpdateLive() ' current clock words first, so that a partial write keeps the rest
        For i = 0 To vals.Length - 1
            R(start + i) = vals(i) And &HFFFF
        Next
        If Not clock Then Return
        Try
            Dim t As New DateTime(2000 + (R(&H206) And &HFF), R(&H207) >> 8, R(&H207) And &HFF,
                                  R(&H208) >> 8, R(&H208) And &HFF, R(&H209) \ 1000, R(&H209) Mod 1000)
            ClockOffset = t - DateTime.Now
            Note("clock set to " & t.ToString("yyyy-MM-dd HH:mm:ss.fff"))
        Catch ex As ArgumentException
            Note("invalid clock ignored")
        End Try
    End Sub

    ' FC6 to 0x0100: high byte command, low byte argument.
    Private Function Command(value As Integer) As Integer
        Dim cmd = value >> 8, arg = value And &HFF
        Select Case cmd
            Case 1 ' remote trip; "Remote Trip" / "Remote Command Trip" / ELR "Remote Test" records
                Tripped = True
                AddRec(Alarms, 30, {If(Family = "ocef", 11, If(Family = "el", 8, 4)), 0})
                AddRec(Events, 250, {If(Family = "ocef", 11, If(Family = "el", 10, 4)), 0})
                Note("remote trip")
            Case 4
                ThermalSince = DateTime.Now : Note("thermal reset")
            Case 5
                ResetMaxAvg() : Note("max/avg reset")
            Case 7
                R(&H215) = 0 : Note("password reset")
            Case 8, 9, 10
                Dim list = If(cmd = 8, FaultRecs, If(cmd = 9, Events, Alarms))
                Dim what = If(cmd = 8, "fault", If(cmd = 9, "event", "alarm"))
                If arg = 0 Then
                    list.Clear() : Note("all " & what & " records deleted")
                ElseIf arg <= list.Count Then
                    list.RemoveAt(arg - 1) : Note(what & " record " & arg & " deleted")
                Else
                    Note(what & " record " & arg & " does not exist") : Return 2
                End If
            Case Else
                Note(String.Format("unknown command 0x{0:X4}, echoed", value))
        End Select
        Return 0
    End Function

    Private Sub AddRec(list As List(Of Rec), cap As Integer, fields As Integer())
        list.Insert(0, New Rec With {.T = DateTime.Now + ClockOffset, .F = fields.Concat(New Integer(8) {}).ToArray()})
        If list.Count > cap Then list.RemoveAt(cap)
    End Sub

    ' Window hi (0x10 fault, 0x20 event, 0x30 alarm), first record number idx, exactly qty words.
    Private Function RecordWords(hi As Integer, idx As Integer, qty As Integer) As Integer()
        Dim list = If(hi = &H10, FaultRecs, If(hi = &H20, Events, Alarms))
        Dim size = If(hi <> &H10, 6, If(Family = "ocef", 16, If(Family = "el", 10, 5)))
        Dim w As New List(Of Integer)
        Dim i = idx
        While w.Count < qty
            w.AddRange(If(i < list.Count AndAlso list(i) IsNot Nothing, Encode(hi, list(i)), New Integer(size - 1) {}))
            i += 1
        End While
        Return w.Take(qty).ToArray()
    End Function

    Private Function Encode(hi As Integer, r As Rec) As Integer()
        Dim t = r.T, f = r.F
        Dim d = {t.Year - 2000, t.Month << 8 Or t.Day, t.Hour << 8 Or t.Minute, t.Second * 1000 + t.Millisecond}
        If hi <> &H10 Then
            If Family = "elr" Then Return {f(0), f(1), d(0), d(1), d(2), t.Second} ' code first, whole seconds
            Return {d(0), d(1), d(2), d(3), f(0), f(1)}
        End If
        If Family = "ocef" Then
            Return d.Concat({f(0) << 8 Or f(1), f(2) << 8 Or f(3)}).Concat(
                f.Skip(4).Take(5).SelectMany(Function(v) {v >> 16, v And &HFFFF})).ToArray()
        ElseIf Family = "el" Then
            Return d.Concat({f(0), f(1), f(2) << 8 Or f(3), f(4), f(5), f(6)}).ToArray()
        End If
        Return {f(0), d(0), d(1), d(2), t.Second}
    End Function

    Public Sub LoadRecords(path As String)
        Dim n = 0
        For Each raw In File.ReadAllLines(path)
            n += 1
            Dim p = raw.Split("#"c)(0).Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If p.Length = 0 Then Continue For
            Try
                Dim kind = p(0).ToLowerInvariant(), models = ""
                If kind.Contains("@") Then models = kind.Substring(kind.IndexOf("@"c) + 1) : kind = kind.Substring(0, kind.IndexOf("@"c))
                If models <> "" AndAlso Not models.Split(","c).Any(Function(m) m = Model OrElse (m = "ocef" AndAlso Family = "ocef")) Then Continue For
                Dim list = If(kind = "alarm", Alarms, If(kind = "event", Events, If(kind = "fault", FaultRecs, Nothing)))
                If list Is Nothing Then Throw New FormatException("unknown kind " & kind)
                Dim cap = If(kind = "alarm", 30, If(kind = "event", 250, 50))
                If p(1) = "-" Then
                    If list.Count < cap Then list.Add(Nothing)
                    Continue For
                End If
                Dim t = DateTime.ParseExact(p(1) & " " & p(2), {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff"},
                                            CultureInfo.InvariantCulture, DateTimeStyles.None)
                Dim f(8) As Integer
                For i = 3 To Math.Min(p.Length - 1, 11)
                    f(i - 3) = If(p(i).StartsWith("0x"), Convert.ToInt32(p(i).Substring(2), 16), Integer.Parse(p(i)))
                Next
                If list.Count < cap Then list.Add(New Rec With {.T = t, .F = f})
            Catch ex As Exception When Not TypeOf ex Is IOException
                Throw New FormatException(String.Format("{0}:{1}: {2}", path, n, ex.Message))
            End Try
        Next
        Note(String.Format("records: {0} alarm, {1} event, {2} fault", Alarms.Count, Events.Count, FaultRecs.Count))
    End Sub

    Private Function Ex(f As Byte(), code As Integer) As Byte()
        Return Done({f(0), CByte(f(1) Or &H80), CByte(code)})
    End Function

    Private Function Done(body As IEnumerable(Of Byte)) As Byte()
        Dim b = body.ToList()
        Dim crc = Crc16(b.ToArray(), b.Count)
        b.Add(CByte(crc And &HFF)) : b.Add(CByte(crc >> 8))
        Return b.ToArray()
    End Function

    ' CRC-16/MODBUS: reflected 0xA001, initial 0xFFFF, low byte sent first.
    Public Shared Function Crc16(data As Byte(), count As Integer) As Integer
        Dim crc = &HFFFF
        For i = 0 To count - 1
            crc = crc Xor data(i)
            For k = 0 To 7
                crc = If((crc And 1) <> 0, (crc >> 1) Xor &HA001, crc >> 1)
            Next
        Next
        Return crc
    End Function
End Class

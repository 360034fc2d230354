' RelaySim - a stand-in for a protection relay, so that GaldeVan can be run and tested without
' hardware. This file: options, the serial line (framing by line silence) and the frame log.
'
' Usage: mono RelaySim.exe --port PATH [--model M] [--address N] [--records FILE] [--log FILE]
'                          [--fault F[,F]] [--version STR] [--code STR] [--lenient]
'   --port      serial device to serve (e.g. one end of a socat pty pair). Opened as a plain
'               FileStream, so no LD_PRELOAD shim is needed for this side.
'   --model     mk2200l (default), x60, x30, x20, x10, x15, elr
'   --address   slave address 1..255, as the program allows (default 1). Frames to address 0
'               (broadcast) are applied and never answered; other addresses are ignored.
'   --records   record file to seed the alarm/event/fault lists (format: see Relay.vb)
'   --log       frame log, overwritten at start; one line per frame: "date time RX|TX hex...";
'               notes have "#" in place of RX/TX. Default: standard output.
'   --fault     silent | wrong-model | exception | write-locked (comma-separated to combine)
'   --version   8-character version string in registers 0x0004-0x0007 (default 00010200)
'   --code      8-character model code overriding the model's own (e.g. 00020110, Persian MK2200L)
'   --lenient   accept an FC16 whose byte count does not match its length, storing the registers
'               that are present (default: exception 03, as a strict slave would)
Module Program
    Private ReadOnly Gate As New Object
    Private ReadOnly Pending As New List(Of Byte)
    Private ReadOnly Clock As Stopwatch = Stopwatch.StartNew()
    Private LastByteAt As Long
    Private LogW As TextWriter
    Private ReaderDone As Boolean
    Private Const GapMs As Long = 3 ' line silence that ends a request frame

    Function Main(args As String()) As Integer
        Try
            Return Run(args)
        Catch ex As Exception When TypeOf ex Is ArgumentException OrElse TypeOf ex Is FormatException OrElse
                                    TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException OrElse
                                    TypeOf ex Is InvalidCastException
            Console.Error.WriteLine("RelaySim: " & ex.Message)
            Return 2
        End Try
    End Function

    Private Function Run(args As String()) As Integer
        Dim opt As New Dictionary(Of String, String)
        Dim i As Integer = 0
        While i < args.Length
            Dim k = args(i).TrimStart("-"c).ToLowerInvariant()
            If k = "lenient" OrElse i + 1 >= args.Length Then
                opt(k) = "1" : i += 1
            Else
                opt(k) = args(i + 1) : i += 2
            End If
        End While
        Dim known = {"port", "model", "address", "records", "log", "fault", "version", "code", "lenient"}
        If Not opt.ContainsKey("port") OrElse Not opt.Keys.All(Function(key) known.Contains(key)) Then
            Console.Error.WriteLine("usage: RelaySim --port PATH [--model mk2200l|x60|x30|x20|x10|x15|elr] [--address N]" &
                                    " [--records FILE] [--log FILE] [--fault silent|wrong-model|exception|write-locked]" &
                                    " [--version STR] [--code STR] [--lenient]")
            Return 2
        End If
        Dim Get_ = Function(key As String, def As String) If(opt.ContainsKey(key), opt(key), def)

        LogW = If(opt.ContainsKey("log"), New StreamWriter(opt("log"), False) With {.AutoFlush = True}, Console.Out)
        Dim relay As New Relay(Get_("model", "mk2200l").ToLowerInvariant(), CInt(Get_("address", "1")),
                               Get_("version", "00010200"), Get_("code", ""), Get_("fault", "").ToLowerInvariant(),
                               opt.ContainsKey("lenient"), AddressOf Note)
        If opt.ContainsKey("records") Then relay.LoadRecords(opt("records"))

        Dim port = opt("port")
        Dim rd As New FileStream(port, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        Dim wr As New FileStream(port, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Note(String.Format("RelaySim model {0} address {1} on {2}", relay.Model, relay.Address, port))
        Dim reader As New Thread(Sub() ReadLoop(rd)) With {.IsBackground = True}
        reader.Start()

        Do
            Dim frame As Byte() = Nothing
            SyncLock Gate
                If Pending.Count > 0 AndAlso Clock.ElapsedMilliseconds - LastByteAt >= GapMs Then
                    frame = Pending.ToArray()
                    Pending.Clear()
                End If
                If frame Is Nothing AndAlso ReaderDone Then Exit Do
            End SyncLock
            If frame Is Nothing Then
                Thread.Sleep(1)
                Continue Do
            End If
            Log("RX", frame)
            Dim reply = relay.Handle(frame)
            If reply IsNot Nothing Then
                wr.Write(reply, 0, reply.Length)
                wr.Flush()
                Log("TX", reply)
            End If
        Loop
        Note("serial line closed, exiting")
        Return 0
    End Function

    ' Reads whatever arrives and stamps the time of the last byte; the main loop cuts frames on silence.
    Private Sub ReadLoop(rd As FileStream)
        Dim buf(4095) As Byte
        Dim errors As Integer = 0
        Do
            Dim n As Integer
            Try
                n = rd.Read(buf, 0, buf.Length)
            Catch ex As IOException
                n = -1
            End Try
            If n <= 0 Then
                ' End of file or EIO: the other side of the line (socat) has gone. Give it 2 s.
                errors += 1
                If errors > 20 Then Exit Do
                Thread.Sleep(100)
                Continue Do
            End If
            errors = 0
            SyncLock Gate
                For j = 0 To n - 1
                    Pending.Add(buf(j))
                Next
                LastByteAt = Clock.ElapsedMilliseconds
            End SyncLock
        Loop
        SyncLock Gate
            ReaderDone = True
        End SyncLock
    End Sub

    Private Sub Log(direction As String, data As Byte())
        Dim hex = String.Join(" ", data.Select(Function(b) b.ToString("X2")))
        SyncLock LogW
            LogW.WriteLine(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss.fff") & " " & direction & " " & hex)
        End SyncLock
    End Sub

    Sub Note(text As String)
        SyncLock LogW
            LogW.WriteLine(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss.fff") & " # " & text)
        End SyncLock
    End Sub
End Module

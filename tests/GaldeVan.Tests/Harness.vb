' Test harness: starts the relay stand-in (stubs/RelaySim) on a socat pty pair whose program end is
' bind-mounted over the serial port the program opens (/dev/ttyS0), and runs FrmMain, started as
' Program starts it, on a UI thread of its own. The tests drive the form through its own controls
' and answer the message boxes and file dialogs it shows. Needs root in a private mount namespace
' (tests/run.sh runs the tests under unshare -m and Xvfb, with the pty shim preloaded).
Imports System.IO
Imports System.Threading
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Ui
    Private host As Control

    ' Runs f on the UI thread and returns its result.
    Public Function Run(Of T)(ByVal f As Func(Of T)) As T
        Start()
        Return CType(host.Invoke(f), T)
    End Function

    Public Sub Run(ByVal a As Action)
        Start()
        host.Invoke(a)
    End Sub

    ' Runs a on the UI thread (a click that may open modal boxes) and answers, in order, each
    ' message box or dialog it shows: a button's text for a message box, a file path for a file
    ' dialog, an Action(Of Form) for any other dialog. Returns the texts of the message boxes.
    Public Function Press(ByVal a As Action, ByVal ParamArray answers() As Object) As List(Of String)
        Start()
        Dim done As New ManualResetEvent(False)
        Dim failure As Exception = Nothing
        Dim texts As New List(Of String)
        Dim n As Integer = 0
        host.BeginInvoke(New Action(Sub()
                                        Try
                                            a()
                                        Catch ex As Exception
                                            failure = ex
                                        End Try
                                        done.Set()
                                    End Sub))
        Dim until As Date = Now.AddSeconds(60)
        Do Until done.WaitOne(50)
            If Now > until Then Throw New TimeoutException("the click did not end; boxes: " & String.Join(" | ", texts))
            Dim answered As Boolean = Run(Function() AnswerOne(answers, n, texts))
            If answered Then n += 1
        Loop
        If failure IsNot Nothing Then Throw New Exception("the click threw", failure)
        Return texts
    End Function

    Private Function AnswerOne(ByVal answers() As Object, ByVal n As Integer, ByVal texts As List(Of String)) As Boolean
        For Each f As Form In Application.OpenForms
            If Not f.Visible OrElse Not f.Modal Then Continue For
            Dim answer As Object = If(n < answers.Length, answers(n), Nothing)
            Dim fileBox = Find(Of ComboBox)(f).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
            If f.GetType().Name = "MessageBoxForm" Then
                texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                If answer Is Nothing Then Throw New Exception("unexpected message box: " & texts.Last())
                Find(Of Button)(f).First(Function(b) b.Text.Replace("&", "") = answer).PerformClick()
            ElseIf TypeOf answer Is Action(Of Form) Then
                CType(answer, Action(Of Form))(f)
            ElseIf fileBox IsNot Nothing Then
                If answer Is Nothing Then Throw New Exception("unexpected file dialog: " & f.Text)
                If answer = "Cancel" Then
                    Find(Of Button)(f).First(Function(b) b.Text.Replace("&", "") = "Cancel").PerformClick()
                Else
                    fileBox.Text = answer
                    Find(Of Button)(f).First(Function(b) b.Text.Replace("&", "") = "Save" OrElse b.Text.Replace("&", "") = "Open").PerformClick()
                End If
            Else
                Continue For
            End If
            Return True
        Next
        Return False
    End Function

    Public Function Find(Of T As Control)(ByVal parent As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then found.Add(CType(c, T))
            found.AddRange(Find(Of T)(c))
        Next
        Return found
    End Function

    Private Sub Start()
        If host IsNot Nothing Then Exit Sub
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                host = New Control()
                                host.CreateControl()
                                Dim unused = host.Handle
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub
End Module

' One relay stand-in for a test: a socat pty pair, RelaySim on one end, the other end mounted over
' the program's port.
Public Class Relay
    Implements IDisposable

    Public Shared ReadOnly Root As String = FindRoot()
    Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "gvtest." & Guid.NewGuid().ToString("N"))
    Private socat, sim As Process

    Public Sub New(ByVal model As String, Optional ByVal options As String = "")
        Directory.CreateDirectory(Dir)
        socat = Start("socat", String.Format("pty,raw,echo=0,link={0}/app pty,raw,echo=0,link={0}/relay", Dir))
        WaitFor(Function() File.Exists(Dir & "/app") AndAlso File.Exists(Dir & "/relay"))
        sim = Start("mono", String.Format("{0}/stubs/RelaySim/bin/Debug/net48/RelaySim.exe --port {1}/relay --model {2} --log {1}/relay.log {3}", Root, Dir, model, options))
        WaitFor(Function() File.Exists(Dir & "/relay.log") AndAlso Log().Contains("# RelaySim model"))
        Shell("mount --bind $(readlink -f " & Dir & "/app) /dev/ttyS0")
    End Sub

    Private Shared Function Start(ByVal program As String, ByVal arguments As String) As Process
        Return Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
    End Function

    ' The stand-in's frame log.
    Public Function Log() As String
        Using r As New StreamReader(New FileStream(Dir & "/relay.log", FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Return r.ReadToEnd()
        End Using
    End Function

    Public Shared Sub Shell(ByVal command As String)
        Dim p As Process = Process.Start(New ProcessStartInfo("sh", "-c """ & command & """") With {.UseShellExecute = False})
        p.WaitForExit()
        If p.ExitCode <> 0 Then Throw New Exception(command & " failed")
    End Sub

    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20)
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > until Then Throw New TimeoutException()
            Thread.Sleep(50)
        Loop
    End Sub

    Private Shared Function FindRoot() As String
        Dim d As String = Path.GetDirectoryName(GetType(Relay).Assembly.Location)
        Do Until File.Exists(Path.Combine(d, "GaldeVan.sln"))
            d = Path.GetDirectoryName(d)
        Loop
        Return d
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            Shell("umount -l /dev/ttyS0")
        Finally
            sim.Kill()
            socat.Kill()
        End Try
    End Sub
End Class

' FrmMain, started as Program starts it: the model flag of the argument, then the form.
Public Class App
    Implements IDisposable

    Public Form As FrmMain

    Public Sub New(Optional ByVal modelArg As String = "")
        Form = Ui.Run(Function()
                          X10_Model = 0 : X15_Model = 0 : MK1000L_Model = 0
                          LanreBex_MK1000L_Model = 0 : LanreBex_ELR_Model = 0 : MK2200L_Model = 0
                          Program.SetModel(modelArg)
                          Dim f As New FrmMain()
                          f.Show()
                          Return f
                      End Function)
    End Sub

    ' Clicks a sidebar item, as the user does.
    Public Sub Open(ByVal group As String, ByVal item As String)
        Ui.Run(Sub() Form.explorerBarHome.Groups(group).Items(item).PerformClick())
    End Sub

    Public Function Press(ByVal button As Object, ByVal ParamArray answers() As Object) As List(Of String)
        Return Ui.Press(Sub() button.PerformClick(), answers)
    End Function

    Public Function Status() As String
        Return Ui.Run(Function() Form.StatusLabel1.Text)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The program's port is a global of the process: closed as the program's end would close it.
        Ui.Run(Sub()
                   Form.Dispose()
                   SerialPort1.Close()
               End Sub)
    End Sub
End Class

' Modal forms other than message boxes and file dialogs (a login or password dialog).
Public Module UiDialogs
    ' Set up before the click that shows it: acts on the next visible modal form of type T, on the
    ' UI thread, without waiting for the act (it may open further dialogs). Ui.Press answers the
    ' message boxes meanwhile.
    Public Sub Dialog(Of T As Form)(ByVal act As Action(Of T))
        Dim waiter As New Thread(Sub()
                                     Dim f As T = Nothing
                                     Try
                                         Relay.WaitFor(Function()
                                                           f = Ui.Run(Function() Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible AndAlso x.Modal))
                                                           Return f IsNot Nothing
                                                       End Function)
                                     Catch ex As TimeoutException
                                         Exit Sub
                                     End Try
                                     Ui.Run(Sub() f.BeginInvoke(New Action(Sub() act(f))))
                                 End Sub)
        waiter.IsBackground = True
        waiter.Start()
    End Sub

    ' A key pressed in a control, as its KeyDown handlers see it.
    Public Sub Key(ByVal c As Control, ByVal k As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)})
    End Sub
End Module

' FrmMain started as Program starts it with a master password stored: keys password into the login
' dialog (PswdEnter) and presses Enter, answering the boxes that follow (their texts in Texts).
Partial Public Class App
    Public Texts As List(Of String)
    Public Prompted As Boolean

    Public Sub New(ByVal modelArg As String, ByVal password As String, ByVal ParamArray answers() As String)
        Form = Ui.Run(Function()
                          X10_Model = 0 : X15_Model = 0 : MK1000L_Model = 0
                          LanreBex_MK1000L_Model = 0 : LanreBex_ELR_Model = 0 : MK2200L_Model = 0
                          Program.SetModel(modelArg)
                          Return New FrmMain()
                      End Function)
        Dialog(Of PswdEnter)(Sub(d)
                                 Prompted = True
                                 d.TextBox1.Text = password
                                 Key(d.TextBox1, Keys.Enter)
                             End Sub)
        Texts = Ui.Press(Sub() Form.Show(), answers)
    End Sub
End Class

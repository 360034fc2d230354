' The start: sets the model flag named by the first command-line argument (X10, X15, MK1000L,
' LanreBex_MK1000L, LanreBex_ELR, MK2200L) and runs FrmMain. With no argument the default (X60)
' sidebar shows.
Module Program

    <STAThread()> _
    Public Sub Main(ByVal args() As String)
        If args.Length > 0 Then SetModel(args(0))
        Application.Run(FrmMain)
    End Sub

    Public Sub SetModel(ByVal model As String)
        Select Case model
            Case "X10" : X10_Model = 1
            Case "X15" : X15_Model = 1
            Case "MK1000L" : MK1000L_Model = 1
            Case "LanreBex_MK1000L" : LanreBex_MK1000L_Model = 1
            Case "LanreBex_ELR" : LanreBex_ELR_Model = 1
            Case "MK2200L" : MK2200L_Model = 1
        End Select
    End Sub

End Module

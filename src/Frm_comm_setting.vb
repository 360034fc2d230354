Imports Microsoft.Win32

Public Class Frm_comm_setting

    ' Shows the settings that Read_Comm_setting loaded; ctrCommPort is filled there.
    Private Sub Frm_comm_setting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ctrBaudRate.Items.Clear()
        For Each b As Integer In BRATE
            ctrBaudRate.Items.Add(b)
        Next
        ctrParity.Items.Clear()
        ctrParity.Items.AddRange(PRITY_SHOW)
        ctrStopBit.Items.Clear()
        For Each b As Integer In SBIT
            ctrStopBit.Items.Add(b)
        Next
        ctrBaudRate.SelectedIndex = BaudRate
        ctrParity.SelectedIndex = Parity
        ctrStopBit.SelectedIndex = StopBit
        ctrRelayAddress.Value = RelayAddress
        If ctrCommPort.Items.Contains(CommPort) Then ctrCommPort.SelectedItem = CommPort
    End Sub

    Private Sub ctrBtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrBtnOK.Click
        BaudRate = ctrBaudRate.SelectedIndex
        Parity = ctrParity.SelectedIndex
        StopBit = ctrStopBit.SelectedIndex
        RelayAddress = ctrRelayAddress.Value
        If ctrCommPort.SelectedItem IsNot Nothing Then CommPort = CStr(ctrCommPort.SelectedItem)

        'Write to registry
        WriteToRegistry(RegistryHive.CurrentUser, RegistryPath, "BaudRate", BaudRate)
        WriteToRegistry(RegistryHive.CurrentUser, RegistryPath, "Parity", Parity)
        WriteToRegistry(RegistryHive.CurrentUser, RegistryPath, "StopBit", StopBit)
        WriteToRegistry(RegistryHive.CurrentUser, RegistryPath, "RelayAddress", RelayAddress)
        WriteToRegistry(RegistryHive.CurrentUser, RegistryPath, "CommPort", CommPort)
        Me.Close()
    End Sub

    Private Sub ctrBtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrBtnCancel.Click
        Me.Close()
    End Sub

End Class

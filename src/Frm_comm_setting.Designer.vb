<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_comm_setting
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ctrCommPort = New System.Windows.Forms.ComboBox()
        Me.ctrBaudRate = New System.Windows.Forms.ComboBox()
        Me.ctrParity = New System.Windows.Forms.ComboBox()
        Me.ctrStopBit = New System.Windows.Forms.ComboBox()
        Me.ctrRelayAddress = New System.Windows.Forms.NumericUpDown()
        Me.ctrBtnOK = New System.Windows.Forms.Button()
        Me.ctrBtnCancel = New System.Windows.Forms.Button()
        CType(Me.ctrRelayAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Labels
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Text = "Comm Port"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 55)
        Me.Label2.Text = "Baud Rate"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 87)
        Me.Label3.Text = "Parity"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 119)
        Me.Label4.Text = "Stop Bit"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 151)
        Me.Label5.Text = "Relay Address"
        '
        'ctrCommPort, ctrBaudRate, ctrParity, ctrStopBit
        '
        Me.ctrCommPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrCommPort.Location = New System.Drawing.Point(140, 20)
        Me.ctrCommPort.Name = "ctrCommPort"
        Me.ctrCommPort.Size = New System.Drawing.Size(140, 24)
        Me.ctrCommPort.TabIndex = 0
        Me.ctrBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrBaudRate.Location = New System.Drawing.Point(140, 52)
        Me.ctrBaudRate.Name = "ctrBaudRate"
        Me.ctrBaudRate.Size = New System.Drawing.Size(140, 24)
        Me.ctrBaudRate.TabIndex = 1
        Me.ctrParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrParity.Location = New System.Drawing.Point(140, 84)
        Me.ctrParity.Name = "ctrParity"
        Me.ctrParity.Size = New System.Drawing.Size(140, 24)
        Me.ctrParity.TabIndex = 2
        Me.ctrStopBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrStopBit.Location = New System.Drawing.Point(140, 116)
        Me.ctrStopBit.Name = "ctrStopBit"
        Me.ctrStopBit.Size = New System.Drawing.Size(140, 24)
        Me.ctrStopBit.TabIndex = 3
        '
        'ctrRelayAddress
        '
        Me.ctrRelayAddress.Location = New System.Drawing.Point(140, 148)
        Me.ctrRelayAddress.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.ctrRelayAddress.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrRelayAddress.Name = "ctrRelayAddress"
        Me.ctrRelayAddress.Size = New System.Drawing.Size(140, 22)
        Me.ctrRelayAddress.TabIndex = 4
        Me.ctrRelayAddress.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ctrBtnOK, ctrBtnCancel
        '
        Me.ctrBtnOK.Location = New System.Drawing.Point(60, 190)
        Me.ctrBtnOK.Name = "ctrBtnOK"
        Me.ctrBtnOK.Size = New System.Drawing.Size(90, 30)
        Me.ctrBtnOK.TabIndex = 5
        Me.ctrBtnOK.Text = "OK"
        Me.ctrBtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ctrBtnCancel.Location = New System.Drawing.Point(170, 190)
        Me.ctrBtnCancel.Name = "ctrBtnCancel"
        Me.ctrBtnCancel.Size = New System.Drawing.Size(90, 30)
        Me.ctrBtnCancel.TabIndex = 6
        Me.ctrBtnCancel.Text = "Cancel"
        '
        'Frm_comm_setting
        '
        Me.AcceptButton = Me.ctrBtnOK
        Me.CancelButton = Me.ctrBtnCancel
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(310, 240)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.ctrCommPort, Me.ctrBaudRate, Me.ctrParity, Me.ctrStopBit, Me.ctrRelayAddress, Me.ctrBtnOK, Me.ctrBtnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_comm_setting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Communication Settings"
        CType(Me.ctrRelayAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ctrCommPort As System.Windows.Forms.ComboBox
    Friend WithEvents ctrBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents ctrParity As System.Windows.Forms.ComboBox
    Friend WithEvents ctrStopBit As System.Windows.Forms.ComboBox
    Friend WithEvents ctrRelayAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents ctrBtnOK As System.Windows.Forms.Button
    Friend WithEvents ctrBtnCancel As System.Windows.Forms.Button
End Class

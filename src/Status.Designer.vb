<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Status
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Status))
        Me.pnlInstallationID = New System.Windows.Forms.Panel()
        Me.txtFilechckVersion = New System.Windows.Forms.TextBox()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.txtLicenseStatus2 = New System.Windows.Forms.TextBox()
        Me.txtLicenseStatus1 = New System.Windows.Forms.TextBox()
        Me.lblLicenseStatus = New System.Windows.Forms.Label()
        Me.btnCopy_ComputerID = New System.Windows.Forms.Button()
        Me.txtComputerID = New System.Windows.Forms.TextBox()
        Me.lblComputerID = New System.Windows.Forms.Label()
        Me.txtInstallationID = New System.Windows.Forms.TextBox()
        Me.lblInstallationID2 = New System.Windows.Forms.Label()
        Me.btnCopy_InstallationID = New System.Windows.Forms.Button()
        Me.tabSettings = New System.Windows.Forms.TabControl()
        Me.tabProxy = New System.Windows.Forms.TabPage()
        Me.chkSaveAuthentication = New System.Windows.Forms.CheckBox()
        Me.lblProxyOptionalAuthentication = New System.Windows.Forms.Label()
        Me.txtProxyPassword = New System.Windows.Forms.TextBox()
        Me.lblProxyPassword = New System.Windows.Forms.Label()
        Me.txtProxyUsername = New System.Windows.Forms.TextBox()
        Me.lblProxyUsername = New System.Windows.Forms.Label()
        Me.txtPortNumber = New System.Windows.Forms.TextBox()
        Me.lblPortNumber = New System.Windows.Forms.Label()
        Me.txtProxyServer = New System.Windows.Forms.TextBox()
        Me.lblProxyServer = New System.Windows.Forms.Label()
        Me.chkProxy = New System.Windows.Forms.CheckBox()
        Me.lnklblDiagnostics = New System.Windows.Forms.LinkLabel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.pnlInstallationID.SuspendLayout()
        Me.tabSettings.SuspendLayout()
        Me.tabProxy.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlInstallationID
        '
        Me.pnlInstallationID.Controls.Add(Me.txtFilechckVersion)
        Me.pnlInstallationID.Controls.Add(Me.lblVersion)
        Me.pnlInstallationID.Controls.Add(Me.txtLicenseStatus2)
        Me.pnlInstallationID.Controls.Add(Me.txtLicenseStatus1)
        Me.pnlInstallationID.Controls.Add(Me.lblLicenseStatus)
        Me.pnlInstallationID.Controls.Add(Me.btnCopy_ComputerID)
        Me.pnlInstallationID.Controls.Add(Me.txtComputerID)
        Me.pnlInstallationID.Controls.Add(Me.lblComputerID)
        Me.pnlInstallationID.Controls.Add(Me.txtInstallationID)
        Me.pnlInstallationID.Controls.Add(Me.lblInstallationID2)
        Me.pnlInstallationID.Controls.Add(Me.btnCopy_InstallationID)
        Me.pnlInstallationID.Location = New System.Drawing.Point(247, 3)
        Me.pnlInstallationID.Name = "pnlInstallationID"
        Me.pnlInstallationID.Size = New System.Drawing.Size(317, 262)
        Me.pnlInstallationID.TabIndex = 10
        '
        'txtFilechckVersion
        '
        Me.txtFilechckVersion.BackColor = System.Drawing.SystemColors.Control
        Me.txtFilechckVersion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFilechckVersion.Location = New System.Drawing.Point(7, 235)
        Me.txtFilechckVersion.Name = "txtFilechckVersion"
        Me.txtFilechckVersion.ReadOnly = True
        Me.txtFilechckVersion.Size = New System.Drawing.Size(102, 21)
        Me.txtFilechckVersion.TabIndex = 21
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(4, 219)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(103, 13)
        Me.lblVersion.TabIndex = 20
        Me.lblVersion.Text = "Filechck Version:"
        '
        'txtLicenseStatus2
        '
        Me.txtLicenseStatus2.Location = New System.Drawing.Point(7, 66)
        Me.txtLicenseStatus2.Name = "txtLicenseStatus2"
        Me.txtLicenseStatus2.ReadOnly = True
        Me.txtLicenseStatus2.Size = New System.Drawing.Size(262, 21)
        Me.txtLicenseStatus2.TabIndex = 13
        '
        'txtLicenseStatus1
        '
        Me.txtLicenseStatus1.Location = New System.Drawing.Point(7, 39)
        Me.txtLicenseStatus1.Name = "txtLicenseStatus1"
        Me.txtLicenseStatus1.ReadOnly = True
        Me.txtLicenseStatus1.Size = New System.Drawing.Size(263, 21)
        Me.txtLicenseStatus1.TabIndex = 12
        '
        'lblLicenseStatus
        '
        Me.lblLicenseStatus.AutoSize = True
        Me.lblLicenseStatus.Location = New System.Drawing.Point(4, 13)
        Me.lblLicenseStatus.Name = "lblLicenseStatus"
        Me.lblLicenseStatus.Size = New System.Drawing.Size(56, 13)
        Me.lblLicenseStatus.TabIndex = 11
        Me.lblLicenseStatus.Text = "STATUS:"
        '
        'btnCopy_ComputerID
        '
        Me.btnCopy_ComputerID.Image = CType(resources.GetObject("btnCopy_ComputerID.Image"), System.Drawing.Image)
        Me.btnCopy_ComputerID.Location = New System.Drawing.Point(276, 176)
        Me.btnCopy_ComputerID.Name = "btnCopy_ComputerID"
        Me.btnCopy_ComputerID.Size = New System.Drawing.Size(38, 26)
        Me.btnCopy_ComputerID.TabIndex = 19
        Me.btnCopy_ComputerID.UseVisualStyleBackColor = True
        '
        'txtComputerID
        '
        Me.txtComputerID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComputerID.Location = New System.Drawing.Point(7, 181)
        Me.txtComputerID.Name = "txtComputerID"
        Me.txtComputerID.ReadOnly = True
        Me.txtComputerID.Size = New System.Drawing.Size(262, 21)
        Me.txtComputerID.TabIndex = 15
        Me.txtComputerID.Text = "12345678901234567890"
        '
        'lblComputerID
        '
        Me.lblComputerID.AutoSize = True
        Me.lblComputerID.Location = New System.Drawing.Point(4, 165)
        Me.lblComputerID.Name = "lblComputerID"
        Me.lblComputerID.Size = New System.Drawing.Size(87, 13)
        Me.lblComputerID.TabIndex = 17
        Me.lblComputerID.Text = "Computer ID:"
        '
        'txtInstallationID
        '
        Me.txtInstallationID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInstallationID.Location = New System.Drawing.Point(7, 139)
        Me.txtInstallationID.Name = "txtInstallationID"
        Me.txtInstallationID.ReadOnly = True
        Me.txtInstallationID.Size = New System.Drawing.Size(263, 21)
        Me.txtInstallationID.TabIndex = 18
        Me.txtInstallationID.Text = "1234-5678-9012"
        '
        'lblInstallationID2
        '
        Me.lblInstallationID2.AutoSize = True
        Me.lblInstallationID2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInstallationID2.Location = New System.Drawing.Point(4, 118)
        Me.lblInstallationID2.Name = "lblInstallationID2"
        Me.lblInstallationID2.Size = New System.Drawing.Size(93, 13)
        Me.lblInstallationID2.TabIndex = 14
        Me.lblInstallationID2.Text = "Installation ID:"
        '
        'btnCopy_InstallationID
        '
        Me.btnCopy_InstallationID.Image = CType(resources.GetObject("btnCopy_InstallationID.Image"), System.Drawing.Image)
        Me.btnCopy_InstallationID.Location = New System.Drawing.Point(277, 134)
        Me.btnCopy_InstallationID.Name = "btnCopy_InstallationID"
        Me.btnCopy_InstallationID.Size = New System.Drawing.Size(38, 26)
        Me.btnCopy_InstallationID.TabIndex = 16
        Me.btnCopy_InstallationID.UseVisualStyleBackColor = True
        '
        'tabSettings
        '
        Me.tabSettings.Controls.Add(Me.tabProxy)
        Me.tabSettings.Location = New System.Drawing.Point(7, 8)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.SelectedIndex = 0
        Me.tabSettings.Size = New System.Drawing.Size(234, 261)
        Me.tabSettings.TabIndex = 0
        '
        'tabProxy
        '
        Me.tabProxy.Controls.Add(Me.chkSaveAuthentication)
        Me.tabProxy.Controls.Add(Me.lblProxyOptionalAuthentication)
        Me.tabProxy.Controls.Add(Me.txtProxyPassword)
        Me.tabProxy.Controls.Add(Me.lblProxyPassword)
        Me.tabProxy.Controls.Add(Me.txtProxyUsername)
        Me.tabProxy.Controls.Add(Me.lblProxyUsername)
        Me.tabProxy.Controls.Add(Me.txtPortNumber)
        Me.tabProxy.Controls.Add(Me.lblPortNumber)
        Me.tabProxy.Controls.Add(Me.txtProxyServer)
        Me.tabProxy.Controls.Add(Me.lblProxyServer)
        Me.tabProxy.Controls.Add(Me.chkProxy)
        Me.tabProxy.Location = New System.Drawing.Point(4, 22)
        Me.tabProxy.Name = "tabProxy"
        Me.tabProxy.Padding = New System.Windows.Forms.Padding(3)
        Me.tabProxy.Size = New System.Drawing.Size(226, 235)
        Me.tabProxy.TabIndex = 0
        Me.tabProxy.Text = "Proxy Settings"
        Me.tabProxy.UseVisualStyleBackColor = True
        '
        'chkSaveAuthentication
        '
        Me.chkSaveAuthentication.AutoSize = True
        Me.chkSaveAuthentication.Location = New System.Drawing.Point(6, 212)
        Me.chkSaveAuthentication.Name = "chkSaveAuthentication"
        Me.chkSaveAuthentication.Size = New System.Drawing.Size(208, 17)
        Me.chkSaveAuthentication.TabIndex = 15
        Me.chkSaveAuthentication.Text = "Save authentication information"
        Me.chkSaveAuthentication.UseVisualStyleBackColor = True
        '
        'lblProxyOptionalAuthentication
        '
        Me.lblProxyOptionalAuthentication.AutoSize = True
        Me.lblProxyOptionalAuthentication.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProxyOptionalAuthentication.Location = New System.Drawing.Point(3, 138)
        Me.lblProxyOptionalAuthentication.Name = "lblProxyOptionalAuthentication"
        Me.lblProxyOptionalAuthentication.Size = New System.Drawing.Size(139, 13)
        Me.lblProxyOptionalAuthentication.TabIndex = 14
        Me.lblProxyOptionalAuthentication.Text = "Optional Authentication"
        '
        'txtProxyPassword
        '
        Me.txtProxyPassword.Location = New System.Drawing.Point(80, 183)
        Me.txtProxyPassword.Name = "txtProxyPassword"
        Me.txtProxyPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtProxyPassword.Size = New System.Drawing.Size(136, 21)
        Me.txtProxyPassword.TabIndex = 13
        '
        'lblProxyPassword
        '
        Me.lblProxyPassword.AutoSize = True
        Me.lblProxyPassword.Location = New System.Drawing.Point(3, 191)
        Me.lblProxyPassword.Name = "lblProxyPassword"
        Me.lblProxyPassword.Size = New System.Drawing.Size(66, 13)
        Me.lblProxyPassword.TabIndex = 12
        Me.lblProxyPassword.Text = "Password:"
        '
        'txtProxyUsername
        '
        Me.txtProxyUsername.Location = New System.Drawing.Point(79, 154)
        Me.txtProxyUsername.Name = "txtProxyUsername"
        Me.txtProxyUsername.Size = New System.Drawing.Size(137, 21)
        Me.txtProxyUsername.TabIndex = 11
        '
        'lblProxyUsername
        '
        Me.lblProxyUsername.AutoSize = True
        Me.lblProxyUsername.Location = New System.Drawing.Point(3, 162)
        Me.lblProxyUsername.Name = "lblProxyUsername"
        Me.lblProxyUsername.Size = New System.Drawing.Size(70, 13)
        Me.lblProxyUsername.TabIndex = 10
        Me.lblProxyUsername.Text = "Username:"
        '
        'txtPortNumber
        '
        Me.txtPortNumber.Location = New System.Drawing.Point(79, 92)
        Me.txtPortNumber.Name = "txtPortNumber"
        Me.txtPortNumber.Size = New System.Drawing.Size(79, 21)
        Me.txtPortNumber.TabIndex = 9
        '
        'lblPortNumber
        '
        Me.lblPortNumber.AutoSize = True
        Me.lblPortNumber.Location = New System.Drawing.Point(3, 96)
        Me.lblPortNumber.Name = "lblPortNumber"
        Me.lblPortNumber.Size = New System.Drawing.Size(35, 13)
        Me.lblPortNumber.TabIndex = 8
        Me.lblPortNumber.Text = "Port:"
        '
        'txtProxyServer
        '
        Me.txtProxyServer.Location = New System.Drawing.Point(3, 65)
        Me.txtProxyServer.Name = "txtProxyServer"
        Me.txtProxyServer.Size = New System.Drawing.Size(213, 21)
        Me.txtProxyServer.TabIndex = 7
        '
        'lblProxyServer
        '
        Me.lblProxyServer.Location = New System.Drawing.Point(0, 45)
        Me.lblProxyServer.Name = "lblProxyServer"
        Me.lblProxyServer.Size = New System.Drawing.Size(223, 16)
        Me.lblProxyServer.TabIndex = 6
        Me.lblProxyServer.Text = "Proxy Server name or address:"
        '
        'chkProxy
        '
        Me.chkProxy.Location = New System.Drawing.Point(3, 12)
        Me.chkProxy.Name = "chkProxy"
        Me.chkProxy.Size = New System.Drawing.Size(213, 30)
        Me.chkProxy.TabIndex = 5
        Me.chkProxy.Text = "Use a proxy server to activate and deactivate"
        Me.chkProxy.UseVisualStyleBackColor = True
        '
        'lnklblDiagnostics
        '
        Me.lnklblDiagnostics.AutoSize = True
        Me.lnklblDiagnostics.Location = New System.Drawing.Point(4, 286)
        Me.lnklblDiagnostics.Name = "lnklblDiagnostics"
        Me.lnklblDiagnostics.Size = New System.Drawing.Size(72, 13)
        Me.lnklblDiagnostics.TabIndex = 22
        Me.lnklblDiagnostics.TabStop = True
        Me.lnklblDiagnostics.Text = "Diagnostics"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(240, 275)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(93, 30)
        Me.btnClose.TabIndex = 23
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Status
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(568, 308)
        Me.Controls.Add(Me.tabSettings)
        Me.Controls.Add(Me.lnklblDiagnostics)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.pnlInstallationID)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Status"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Control Activation Status"
        Me.pnlInstallationID.ResumeLayout(False)
        Me.pnlInstallationID.PerformLayout()
        Me.tabSettings.ResumeLayout(False)
        Me.tabProxy.ResumeLayout(False)
        Me.tabProxy.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlInstallationID As System.Windows.Forms.Panel
    Friend WithEvents btnCopy_InstallationID As System.Windows.Forms.Button
    Friend WithEvents lblInstallationID2 As System.Windows.Forms.Label
    Friend WithEvents txtInstallationID As System.Windows.Forms.TextBox
    Friend WithEvents lblComputerID As System.Windows.Forms.Label
    Friend WithEvents txtComputerID As System.Windows.Forms.TextBox
    Friend WithEvents btnCopy_ComputerID As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtLicenseStatus1 As System.Windows.Forms.TextBox
    Friend WithEvents lblLicenseStatus As System.Windows.Forms.Label
    Friend WithEvents txtLicenseStatus2 As System.Windows.Forms.TextBox
    Friend WithEvents lnklblDiagnostics As System.Windows.Forms.LinkLabel
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents txtFilechckVersion As System.Windows.Forms.TextBox
    Friend WithEvents tabSettings As System.Windows.Forms.TabControl
    Friend WithEvents tabProxy As System.Windows.Forms.TabPage
    Friend WithEvents txtPortNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblPortNumber As System.Windows.Forms.Label
    Friend WithEvents txtProxyServer As System.Windows.Forms.TextBox
    Friend WithEvents lblProxyServer As System.Windows.Forms.Label
    Friend WithEvents chkProxy As System.Windows.Forms.CheckBox
    Friend WithEvents lblProxyUsername As System.Windows.Forms.Label
    Friend WithEvents lblProxyPassword As System.Windows.Forms.Label
    Friend WithEvents txtProxyUsername As System.Windows.Forms.TextBox
    Friend WithEvents txtProxyPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblProxyOptionalAuthentication As System.Windows.Forms.Label
    Friend WithEvents chkSaveAuthentication As System.Windows.Forms.CheckBox

End Class

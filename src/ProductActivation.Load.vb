' Builds the product activation dialog when the form loads, picking which screen to show from the
' current license status. The Load handler first runs VersionConfigure and ScreenConfigure, then
' audits the license, which has to happen before the status is read. It then fills ScreenMode,
' ScreenPurpose, option captions, trial texts and the progress bar for the activated, install or
' trial case. Proxy details are copied onto oProductActivation before SetupWebProxy runs.
' ScreenSetup is called last, so every field and caption set here is already in place when it
' runs.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32

Partial Public Class ProductActivation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once on form load. Any exception thrown by VersionConfigure propagates out of this
    ''' handler because only the audit call is wrapped in Try.
    ''' </summary>
    Private Sub ProductActivation_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim strErrorMessage As String
        Dim nReturn As Integer
        Dim nAuditEnable As Integer
        Dim LicenseDisplayName As String
        Dim LicenseDisplayPeriods As String
        Dim iLicensePeriod As Integer
        Dim ActivationLicensePeriod As String
        Dim TrialTryText As String
        Dim strStatusDescription As String
        Dim ProxyServer As String
        Dim PortNumber As Integer
        Dim ProxyUsername As String
        Dim ProxyPassword As String

        ' Display changes
        Me.Text = My.Settings.Application_Name

        blnCreateForm = True
        PanelProgress.Visible = False

        'Version specific configuration
        VersionConfigure()

        'Screen specific configurations
        ScreenConfigure()

        'End Of Configuration

        'Audit the License - i.e. back dating or clock change - must be done before loading license!!
        strErrorMessage = ""
        ' Audit failure is detected only through an exception, and its message becomes
        ' strErrorMessage. An exception whose message is empty therefore shows no box and does not
        ' call CloseDown.
        nAuditEnable = 0
        Try
            nReturn = oProductActivation.nAuditLicense(nAuditEnable)
        Catch ex As Exception
            strErrorMessage = ex.Message
        End Try
        If strErrorMessage <> "" Then
            MessageBox.Show(strErrorMessage, My.Settings.CA_Information)
            CloseDown()
        End If

        'First check to see if we already have a valid activated license
        If oProductActivation.LicenseStatus = "Activated" OrElse oProductActivation.LicenseStatus = "Lease-Activated" Then
            ' Both Activated and Lease-Activated lead to the deactivation screen, with
            ' blnLicenseDeactivate set and the deactivate option made visible.
            optTrialDeactivate.Visible = True
            If My.Settings.Deactivate_Ask = True Then
            End If

            ScreenMode = Mode.DeactivateApplication
            Me.blnLicenseDeactivate = True
            ScreenPurpose = "Activated"
        ElseIf oProductActivation.LicenseStatus = "None" OrElse oProductActivation.LicenseStatus = "Deactivated" OrElse oProductActivation.LicenseStatus = "Indeterminate" Then
            'nothing unlocked => install 
            'Display an initial installation screen the user can use to select the install mode
            ScreenMode = Mode.ActivationRequired 'set screen mode to installation
            ' None, Deactivated and Indeterminate all lead to the install choice of activate, try
            ' or buy. A status outside all three lists leaves ScreenMode and ScreenPurpose as they
            ' were before Load.
            ScreenPurpose = "Install"
            optActivate.Text = My.Settings.Text_PanelMain_ActivationRequired_Activate & " " & My.Settings.Application_Name
            optTry.Text = My.Settings.Text_PanelMain_ActivationRequired_Try & " " & My.Settings.Application_Name
            optBuy.Text = My.Settings.Text_PanelMain_ActivationRequired_Buy & " " & My.Settings.Application_Name

        ElseIf oProductActivation.LicenseStatus = "Evaluation-Ok" OrElse oProductActivation.LicenseStatus = "Evaluation-Expired" OrElse oProductActivation.LicenseStatus = "Lease-Expired" Then
            'running in evaluation or demo mode, go to the Trial mode
            'otherwise we are dealing with an "Evaluation-Expired", "Lease-Expired"
            'Display a screen with the trial expiry date and facility to deactivate 
            ScreenMode = Mode.TrialApplication
            ScreenPurpose = "Trial"
            ' The deactivate option is enabled here but then hidden again for both evaluation
            ' statuses, so in this branch it survives only for Lease-Expired.
            optTrialDeactivate.Enabled = True
            optTrialDeactivate.Visible = True
            If oProductActivation.LicenseStatus = "Evaluation-Ok" OrElse oProductActivation.LicenseStatus = "Evaluation-Expired" Then
                optTrialDeactivate.Enabled = False : optTrialDeactivate.Visible = False
            End If
            ' Fix the progress bar
            With uprgbar
                ' The bar runs from 0 to Trial_Period_Days, and the live value is clamped into
                ' that range. With 30 trial days, a LicensePeriod of 45 shows 30, -3 shows 0 and
                ' 12 shows 12. Both expired statuses force 0.
                .Maximum = My.Settings.Trial_Period_Days
                .Minimum = 0
                .Step = 1
                If oProductActivation.LicenseStatus = "Evaluation-Expired" OrElse oProductActivation.LicenseStatus = "Lease-Expired" Then
                    .Value = 0
                Else
                    .Value = IIf(oProductActivation.LicensePeriod < 0, 0, IIf(oProductActivation.LicensePeriod > My.Settings.Trial_Period_Days, My.Settings.Trial_Period_Days, oProductActivation.LicensePeriod))
                End If
            End With
            ' These start empty, so a PeriodType other than the four cases keeps an empty display
            ' name. It also gets a period kind that is not "Day", which selects the non-Day text
            ' variants below.
            LicenseDisplayName = ""
            LicenseDisplayPeriods = ""

            Select Case oProductActivation.PeriodType
                Case "Lease"
                    LicenseDisplayName = My.Settings.Text_LeaseLeft
                    LicenseDisplayPeriods = "Day"
                Case "Trial"
                    LicenseDisplayName = My.Settings.Text_TrialLeft
                    LicenseDisplayPeriods = "Day"
                Case "Demo"
                    LicenseDisplayName = My.Settings.Text_TrialLeft
                    LicenseDisplayPeriods = "Day"
                Case "Uses"
                    LicenseDisplayName = My.Settings.Text_LeaseLeft
                    LicenseDisplayPeriods = "Use"
            End Select

            'Note: LicensePeriod is automatically set to the shortest period left when license is read.
            iLicensePeriod = IIf(oProductActivation.LicensePeriod < 0, 0, oProductActivation.LicensePeriod)

            ' Picks one of four text pairs by count and unit. Exactly 1 day gives the 1 texts, and
            ' 1 use or other non-Day unit gives the 3 texts. Any other count, including 0, gives 2
            ' for days and 4 otherwise.
            If iLicensePeriod = 1 Then
                If LicenseDisplayPeriods = "Day" Then
                    ActivationLicensePeriod = My.Settings.Text_TrialLeft1
                    TrialTryText = My.Settings.Text_PanelMain_TrialActivate_Try1
                Else
                    ActivationLicensePeriod = My.Settings.Text_TrialLeft3
                    TrialTryText = My.Settings.Text_PanelMain_TrialActivate_Try3
                End If
            Else
                If LicenseDisplayPeriods = "Day" Then
                    ActivationLicensePeriod = My.Settings.Text_TrialLeft2
                    TrialTryText = My.Settings.Text_PanelMain_TrialActivate_Try2
                Else
                    ActivationLicensePeriod = My.Settings.Text_TrialLeft4
                    TrialTryText = My.Settings.Text_PanelMain_TrialActivate_Try4
                End If
            End If
            'Replace the user selected part of the license period text with the correct language
            ActivationLicensePeriod = Replace(ActivationLicensePeriod, "[PeriodType]", LicenseDisplayName)
            ' iLicensePeriod is never negative, so a LicensePeriod of -2 is shown as "0" in the
            ' [PeriodLength] placeholder.
            ActivationLicensePeriod = Replace(ActivationLicensePeriod, "[PeriodLength]", iLicensePeriod.ToString)

            'Check the status to report the correct reason. 
            strStatusDescription = oProductActivation.LicenseStatus
            ' Expired statuses get a fixed caption instead of the remaining-period text, so the
            ' computed ActivationLicensePeriod is shown only for Evaluation-Ok.
            Select Case strStatusDescription

                Case "Evaluation-Expired"
                    Me.grpTrailPeriod.Text = My.Settings.CA_Eval_Expired
                Case "Lease-Expired"
                    Me.grpTrailPeriod.Text = My.Settings.CA_Lease_Expired

                Case Else
                    Me.grpTrailPeriod.Text = ActivationLicensePeriod
            End Select


            ' The try text takes the same placeholders as the period text, plus [Application] for
            ' the application name.
            TrialTryText = Replace(TrialTryText, "[PeriodType]", LicenseDisplayName)
            TrialTryText = Replace(TrialTryText, "[Application]", My.Settings.Application_Name)
            TrialTryText = Replace(TrialTryText, "[PeriodLength]", iLicensePeriod.ToString)

            ' This tests the raw LicensePeriod, so any value of zero or below disables and hides
            ' the try option, matching the 0 shown in the texts.
            If oProductActivation.LicensePeriod <= 0 Then
                optTrialTry.Enabled = False : optTrialTry.Visible = False
            End If
            optTrialActivate.Text = My.Settings.Text_PanelMain_TrialActivate_Activate & " " & My.Settings.Application_Name
            optTrialTry.Text = TrialTryText
            optTrialBuy.Text = My.Settings.Text_PanelMain_TrialActivate_Buy & " " & My.Settings.Application_Name
            optTrialDeactivate.Text = My.Settings.Text_PanelMain_TrialActivate_Deactivate & " " & My.Settings.Application_Name

            ' The trial title template takes the same display name through its [TrialType]
            ' placeholder. For an unmatched PeriodType that name is empty.
            TrialType = My.Settings.Text_Title_TrialApplication
            TrialType = Replace(TrialType, "[TrialType]", LicenseDisplayName)
        End If

        ' Check if proxy connection is present and set the settings accordingly
        ProxyServer = ""
        ' ReadProxyFile receives these preset values, so if it leaves them alone the server stays
        ' empty and no proxy is applied.
        PortNumber = 0
        ProxyUsername = ""
        ProxyPassword = ""
        oProductActivation.ReadProxyFile(ProxyServer, PortNumber, ProxyUsername, ProxyPassword)
        ' A proxy is applied only when a server name was read. Credentials are copied only with a
        ' non-empty username, so a password without a username is ignored.
        If Not ProxyServer = "" Then
            oProductActivation.ProxyServer = ProxyServer
            oProductActivation.PortNumber = PortNumber
            If Not ProxyUsername = "" Then
                oProductActivation.ProxyUsername = ProxyUsername
                oProductActivation.ProxyPassword = ProxyPassword
            End If
        End If

        ' Called after the proxy fields are copied, so any proxy read above is already on
        ' oProductActivation at this point.
        SetupWebProxy(oCA)

        'Display the selected screen
        ScreenSetup()

    End Sub


    ''' <summary>
    ''' Strips the dots from the version string and compares the result as a number, for example
    ''' "5.9.3" becomes 593 and "6.0.0" becomes 600. From 593 up, a nonzero host-name result throws,
    ''' with the message taken from settings.
    ''' </summary>
    Private Sub VersionConfigure()
        Dim nReturn As Integer
        Dim nHostReturn As Integer

        nReturn = oProductActivation.nReturnVersion

        If CDec(oProductActivation.Version.Replace(".", "")) >= 593 Then
            nHostReturn = oProductActivation.nGetHostName()
            If nHostReturn <> 0 Then
                Throw New ApplicationException(My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills every panel's captions from settings and chooses which activation and deactivation
    ''' links to show. It does this from the certificate mode and the Show flags, then lays out the
    ''' form and its groups with fixed coordinates.
    ''' </summary>
    Private Sub ScreenConfigure()
        Dim bFlag As Boolean

        'load images
        picVendorLogo.ImageLocation = Application.StartupPath & "\" & My.Settings.Application_Icon

        'general terms and conditions
        rtbTermsAndConditions.Text = My.Settings.Application_TermsAndConditions

        'welcome panel
        'Application specific basic texts
        rtbDeactivateNotes.Text = My.Settings.Text_PanelMain_DeActivateApplication_Notes
        rtbActivateNotes.Text = My.Settings.Text_PanelMain_ActivateApplication_Notes
        lblTryApplicationText.Text = My.Settings.Text_PanelMain_TryApplication_Info

        'set general activation text
        Me.rtbManualDeActivationNotes.Text = My.Settings.Text_PanelMain_ManualDeActivation_Notes

        'register online text
        bFlag = (My.Settings.Application_Force_Registration = "After")
        ' The register link text is set only when the setting is exactly "After". Any other value
        ' leaves the link with an empty caption.
        If bFlag Then
            Me.lnklblRegisterOnline.Text = My.Settings.Text_PanelMain_SuccessfulRegistration_RegisterOnline
        Else
            Me.lnklblRegisterOnline.Text = ""
        End If

        Dim nUsesLicenseCert As Integer
        ' A failing query counts as 0, so the dialog falls back to the non-certificate link set.
        Try
            nUsesLicenseCert = oProductActivation.nUsesLicenseCertificate()
        Catch excUses As Exception
            nUsesLicenseCert = 0
        End Try

        'display the text according to the Activation Method
        Try
            ' nActivationMethod is a class field, set to 0 when the query throws.
            nActivationMethod = oProductActivation.nGetActivationMethod()
        Catch excMethod As Exception
            nActivationMethod = 0
        End Try

        'Select the required license activation/deactivation panel
        lnklblManualActiviate.Text = ""
        ' Every link is blanked and hidden first, so only the ones enabled by the Select Case and
        ' flags below end up visible.
        lnklblWebActivate.Text = ""
        lnklblImportCertificate.Text = ""
        lnklblWebActivate2.Text = ""
        lnklblManualActiviate.Visible = False
        lnklblWebActivate.Visible = False
        lnklblImportCertificate.Visible = False
        lnklblWebActivate2.Visible = False
        lnklblManualDeactivation.Text = ""
        lnklblManualUnlock.Text = ""
        lnklblExportCertificate.Text = ""
        lnklblImportCertificate2.Text = ""
        lnklblWebDeactivate.Text = ""
        lnklblManualDeactivation.Visible = False
        lnklblManualUnlock.Visible = False
        lnklblExportCertificate.Visible = False
        lnklblImportCertificate2.Visible = False
        lnklblWebDeactivate.Visible = False

        ' 0 offers manual and web activation plus manual unlock, and 1 offers certificate import,
        ' web certificate activation and web deactivation. Any other value leaves all of these
        ' hidden.
        Select Case nUsesLicenseCert
            Case 0 'no
                bFlag = My.Settings.Flag_PanelMain_ActivateApplication_Show_Option1
                If bFlag Then
                    Me.lnklblManualActiviate.Text = My.Settings.Text_PanelMain_ActivateApplication_ManualActivate
                    lnklblManualActiviate.Visible = True
                End If
                bFlag = My.Settings.Flag_PanelMain_ActivateApplication_Show_Option2
                If bFlag Then
                    Me.lnklblWebActivate.Text = My.Settings.Text_PanelMain_ActivateApplication_WebActivate
                    lnklblWebActivate.Visible = True
                End If

                bFlag = My.Settings.Flag_PanelMain_DeActivateApplication_Show_Option2
                If bFlag Then
                    Me.lnklblManualUnlock.Text = My.Settings.Text_PanelMain_ActivateApplication_ManualUnlock
                    lnklblManualUnlock.Visible = True
                End If
            Case 1 'yes
                bFlag = My.Settings.Flag_PanelMain_ActivateApplication_Show_Option1
                If bFlag Then
                    Me.lnklblImportCertificate.Text = My.Settings.Text_PanelMain_ActivateApplication_ImportCertificate
                    lnklblImportCertificate.Visible = True
                    Me.lnklblImportCertificate2.Text = My.Settings.Text_PanelMain_ActivateApplication_ImportCertificate
                    lnklblImportCertificate2.Visible = True
                End If
                bFlag = My.Settings.Flag_PanelMain_ActivateApplication_Show_Option2
                If bFlag Then
                    Me.lnklblWebActivate2.Text = My.Settings.Text_PanelMain_ImportCertificate_WebActivateCertificate
                    lnklblWebActivate2.Visible = True
                End If
                bFlag = My.Settings.Flag_PanelMain_DeActivateApplication_Show_Option2
                If bFlag Then
                    Me.lnklblWebDeactivate.Visible = True
                    Me.lnklblWebDeactivate.Text = My.Settings.Text_PanelMain_ExportCertificate_WebDeactivateCertificate
                End If
        End Select

        ' The manual deactivation link depends only on its own flag, not on the certificate mode
        ' chosen above.
        bFlag = My.Settings.Flag_PanelMain_DeActivateApplication_Show_Option1
        If bFlag Then
            Me.lnklblManualDeactivation.Text = My.Settings.Text_PanelMain_DeActivateApplication_ManualDeactivate
            Me.lnklblManualDeactivation.Visible = True
        End If

        'account for the displayed logo in form width and height
        With Me
            ' This initial size is replaced further down once the group sizes are known.
            .Size = New System.Drawing.Size(648, 452)
            .FormBorderStyle = FormBorderStyle.FixedDialog
            .MinimizeBox = False
            .MaximizeBox = False
            .AcceptButton = btnContinue
            .CancelButton = btnCancel
            .HelpButton = True
            .CenterToScreen()
        End With

        hlpControlActivation.HelpNamespace = My.Settings.CA_Help_Filename

        With grpLeft
            .Location = New System.Drawing.Point(2, 1)
            .Size = New System.Drawing.Size(150, 412)
            .AutoSize = True
        End With
        ' Width and height are read after AutoSize is switched on, so they reflect whatever size
        ' the group has at this point. grpTop and grpBottom are placed relative to these values.
        LeftPanelWidth = grpLeft.Size.Width
        LeftPanelHeight = grpLeft.Size.Height

        With grpTop
            .Location = New System.Drawing.Point(LeftPanelWidth + 4, 1)
            .Size = New System.Drawing.Size(482, 42)
            .AutoSize = True
        End With

        With grpBottom
            ' The Y offset uses grpBottom's height before the next line sets it to 48. For a
            ' 48-high group it puts the top at 412 - 48 = 364.
            .Location = New System.Drawing.Point(LeftPanelWidth + 4, LeftPanelHeight - grpBottom.Size.Height)
            .Size = New System.Drawing.Size(482, 48)
            .AutoSize = True
        End With

        With Me.PicActSuccess
            .Location = New System.Drawing.Point(191, 81)
        End With

        With Me.PicActFailure
            .Location = New System.Drawing.Point(191, 81)
        End With

        ' With the sizes set above this gives 150 + 482 + 22 = 654 by 412 + 36 = 448, unless
        ' AutoSize has grown the groups.
        Me.Size = New System.Drawing.Size(grpLeft.Size.Width + grpBottom.Size.Width + 22, grpLeft.Size.Height + 36)

        ' This width change comes after the form size is computed, so it does not feed into the
        ' form width.
        Me.grpBottom.Width = Me.pnlActivationRequired.Size.Width

        'MMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMM
        'pnlManualDeactivation
        'MMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMM
        Me.lblEnterProofOfRemovalCode.text = My.Settings.Text_PanelMain_ManualDeactivation_GenerateProofOfRemovalCode

        'MMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMM
        'pnlImportCertificate
        'MMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMM
        Me.lblEnterLicenseCertificate.text = My.Settings.Text_PanelMain_ImportCertificate_EnterActivationCertificate
        Me.btnImportCertificate.Text = My.Settings.Text_PanelMain_ImportCertificate_Import

        Me.lblInstallationID3.text = My.Settings.Text_PanelMain_ActivateApplication_InstallationID
        Me.lblImportLN.text = My.Settings.Text_PanelMain_ActivateApplication_LicenseNumber

        ' This sets the caption again regardless of the flags, but visibility stays as the Select
        ' Case left it.
        Me.lnklblWebActivate2.text = My.Settings.Text_PanelMain_ImportCertificate_WebActivateCertificate
        Me.rtbImportNotes.Text = My.Settings.Text_PanelMain_ImportCertificate_Notes

        'MMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMM
        'pnlExportDeactivationCertificate
        'MMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMM
        Me.lblEnterRemovalCertificate.text = My.Settings.Text_PanelMain_ExportCertificate_EnterLicenseNumber
        Me.lblExportLN.text = My.Settings.Text_PanelMain_ActivateApplication_LicenseNumber
        Me.btnExportCertificate.Text = My.Settings.Text_PanelMain_ExportCertificate_Export
        ' As with lnklblWebActivate2, the caption is set whether or not the link was made visible.
        Me.lnklblWebDeactivate.text = My.Settings.Text_PanelMain_ExportCertificate_WebDeactivateCertificate
        Me.rtbExportNotes.text = My.Settings.Text_PanelMain_ExportCertificate_Notes
        'MMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMMM

    End Sub

End Class

' Runs a multi-screen activation wizard on a single form, keyed on the ScreenMode field.
' ScreenSetup hides every panel and button, then shows one panel, a title from My.Settings and the
' buttons that screen needs, so each handler that navigates sets ScreenMode first and then calls
' ScreenSetup. btnActivate_Click and ActivateAfterregistration check a typed license or unlock
' code, call the oProductActivation routines, and write the license file only when the call
' returns zero. State shared across calls includes ScreenMode, ScreenPurpose and flags such as
' blnUnlockCode and blnReadLicense. The link and logo handlers start an external browser or mail
' client and show a settings message if that fails.
Partial Public Class ProductActivation
    Inherits System.Windows.Forms.Form

#Region "Setup Screen"
    ''' <summary>
    ''' Rebuilds the whole visible screen from ScreenMode. It may throw ApplicationException when
    ''' the installation ID cannot be read, and callers let that propagate.
    ''' </summary>
    Private Sub ScreenSetup()
        Dim strInstallationID As String
        ' Defaults to the activation-required panel, so a ScreenMode value that no Case matches
        ' still shows a panel at the end.
        Dim PanelSelected As System.Windows.Forms.Panel = pnlActivationRequired
        Dim returnResult As Integer
        Dim ErrMsg As String

        ' Every panel is hidden first so the panel from the previous mode never stays on screen
        ' under the new one.
        pnlActivationRequired.Visible = False
        pnlActivateApplication.Visible = False
        pnlSuccessfulActivation.Visible = False
        pnlTryApplication.Visible = False
        pnlTrialApplication.Visible = False
        pnlDeactivateApplication.Visible = False
        pnlManualDeactivation.Visible = False
        pnlImportCertificate.Visible = False
        pnlExportCertificate.Visible = False


        grpAlreadyRegistered.Visible = False
        grpNotRegistered.Visible = False

        'Will enable if required
        btnHelp.Visible = False
        btnBack.Visible = False
        btnStartTrial.Visible = False
        btnContinue.Visible = False
        btnCancel.Visible = False

        ' Every button is re-enabled because TryApplication disables btnStartTrial. Without this
        ' reset, that disabled state would carry into the next screen that shows the button.
        btnHelp.Enabled = True
        btnBack.Enabled = True
        btnStartTrial.Enabled = True
        btnContinue.Enabled = True
        btnCancel.Enabled = True

        ' Resets the locals, so ErrMsg = "" means no installation-ID failure in the Case branches
        ' below.
        returnResult = 0
        strInstallationID = ""
        ErrMsg = ""
        Select Case ScreenMode
            Case Mode.ActivationRequired
                lblScreenTitle.Text = My.Settings.Text_Title_ActivationRequired
                PanelSelected = pnlActivationRequired
                btnHelp.Visible = True
                btnContinue.Visible = True
                btnCancel.Visible = True
                ' These options are only ever hidden here, never set back to visible, so a setting
                ' of False keeps them hidden for the life of the form.
                If Not My.Settings.CA_Show_Buy Then optBuy.Visible = False
                If Not My.Settings.CA_Show_Try Then optTry.Visible = False

            Case Mode.ActivateApplication
                ' blnReadLicense limits the license-file read to the first visit of this screen,
                ' so text the user typed survives Back and forward navigation. ManualActivation
                ' and DeactivateApplication re-read the file on every visit.
                If Not blnReadLicense Then
                    Dim License As String
                    License = ""

                    If oProductActivation.ReadLicenseFile(License) Then
                        txtLicense.Text = Display_LicenseCode(License)
                    Else
                        txtLicense.Text = ""
                    End If
                    blnReadLicense = True
                End If

                lblScreenTitle.Text = My.Settings.Text_Title_ActivateApplication + " " + My.Settings.Application_Name
                lblEnterCode.Text = My.Settings.Text_PanelMain_ActivateApplication_EnterLicenseCode

                Try
                    ' A nonzero return code and an exception are both turned into ErrMsg. Each
                    ' then surfaces as one ApplicationException thrown after all panels are
                    ' already hidden, so no panel is shown if it escapes.
                    returnResult = oProductActivation.nDisplayInstallationID(strInstallationID)
                    If returnResult <> 0 Then
                        ErrMsg = "nDisplayInstallationID: Execution error [ returnResult=" & returnResult.ToString & "]"
                    End If
                Catch ex As Exception
                    ErrMsg = "nDisplayInstallationID: Execution error [" & ex.Message & "]"
                End Try

                If ErrMsg <> "" Then
                    Throw New ApplicationException(ErrMsg)
                End If
                txtInstallationID.Text = oProductActivation.ReformatString(strInstallationID, 4, "-"c)

                ' In normal activation the installation ID stays hidden until the manual or web
                ' activation link reveals it and switches the screen to unlock-code entry.
                pnlInstallationID.Visible = False

                PanelSelected = pnlActivateApplication
                btnHelp.Visible = True
                btnBack.Visible = True
                btnCancel.Visible = True

            ' Success and failure share pnlSuccessfulActivation; they differ only in the title and
            ' which of the two pictures is visible.
            Case Mode.SuccessfulActivation
                lblScreenTitle.Text = My.Settings.Text_Title_SuccessfulActivation
                PanelSelected = pnlSuccessfulActivation
                tblPanel1.Visible = False

                btnHelp.Visible = True
                btnCancel.Visible = True

                ' Nothing in ScreenSetup restores the Cancel caption, so once set to the exit text
                ' it keeps that text on every later screen.
                btnCancel.Text = My.Settings.Text_PanelBottom_Exit
                btnCancel.Focus()

                PicActFailure.Visible = False
                PicActSuccess.Visible = True

                'Code when not successfull
            Case Mode.UnsuccessfulActivation
                lblScreenTitle.Text = My.Settings.Text_Title_UnSuccessfulActivation
                PanelSelected = pnlSuccessfulActivation
                tblPanel1.Visible = False

                btnHelp.Visible = True
                btnCancel.Visible = True

                btnCancel.Text = My.Settings.Text_PanelBottom_Exit
                btnCancel.Focus()

                PicActFailure.Visible = True
                PicActSuccess.Visible = False

            ' CheckRegistration and RegisterApplication reuse pnlSuccessfulActivation with both
            ' pictures hidden; CheckRegistration shows the two registration groups and hides
            ' tblPanel1, RegisterApplication shows tblPanel1.
            Case Mode.CheckRegistration
                lblScreenTitle.Text = My.Settings.Text_Title_RegisterApplication
                PanelSelected = pnlSuccessfulActivation
                tblPanel1.Visible = False
                btnHelp.Visible = True
                btnBack.Visible = True
                btnCancel.Visible = True

                PicActFailure.Visible = False
                PicActSuccess.Visible = False

                grpAlreadyRegistered.Visible = True
                grpNotRegistered.Visible = True

            Case Mode.RegisterApplication
                lblScreenTitle.Text = My.Settings.Text_Title_RegisterApplication

                PanelSelected = pnlSuccessfulActivation
                tblPanel1.Visible = True

                btnHelp.Visible = True
                btnBack.Visible = True
                btnContinue.Visible = True
                btnCancel.Visible = True

                PicActFailure.Visible = False
                PicActSuccess.Visible = False

                ' If Registration_Setup throws, PerformClick runs btnBack_Click, which sets
                ' CheckRegistration and calls ScreenSetup recursively. This outer call then
                ' finishes by showing pnlSuccessfulActivation, the same panel CheckRegistration
                ' uses, so the result stays consistent.
                If blnCreateForm Then
                    Try
                        Registration_Setup()
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show(ex.Message, My.Settings.CA_Information)
                        btnBack.PerformClick()
                    End Try


                End If


            Case Mode.TryApplication
                lblScreenTitle.Text = My.Settings.Text_Title_TryApplication + " " + My.Settings.Application_Name
                PanelSelected = pnlTryApplication

                btnHelp.Visible = True
                btnBack.Visible = True
                btnCancel.Visible = True

                ' Start Trial is shown but disabled; nothing in this method enables it.
                btnStartTrial.Visible = True
                btnStartTrial.Enabled = False

            Case Mode.TrialApplication
                ' The title here comes from the TrialType field rather than a settings string.
                lblScreenTitle.Text = TrialType + " " + My.Settings.Application_Name
                PanelSelected = pnlTrialApplication
                btnHelp.Visible = True
                ' The trial screen offers only Help and Continue, with no Back or Cancel, so
                ' btnBack_Click and btnCancel_Click have no case for it.
                btnContinue.Visible = True

                If Not My.Settings.CA_Show_Buy Then optTrialBuy.Visible = False
                If Not My.Settings.CA_Show_Try Then optTrialTry.Visible = False

            Case Mode.DeactivateApplication
                ' The license file is read on every visit here, with no blnReadLicense guard.
                Dim License As String = ""

                If oProductActivation.ReadLicenseFile(License) Then
                    txtDeactivateLN.Text = Display_LicenseCode(License)
                Else
                    txtDeactivateLN.Text = ""
                End If

                lblScreenTitle.Text = My.Settings.Text_Title_DeActivateApplication + " " + My.Settings.Application_Name

                PanelSelected = pnlDeactivateApplication
                btnHelp.Visible = True
                btnContinue.Visible = True
                btnCancel.Text = My.Settings.Text_PanelBottom_Exit
                btnCancel.Visible = True

            Case Mode.ManualActivation
                Dim License As String

                License = ""

                If oProductActivation.ReadLicenseFile(License) Then
                    txtLicense.Text = Display_LicenseCode(License)
                Else
                    txtLicense.Text = ""
                End If

                ' Setting blnUnlockCode makes the activation screen start in unlock-code entry.
                ' btnActivate_Click also takes the unlock path for this mode even when the unlock
                ' box is empty.
                blnUnlockCode = True
                lblScreenTitle.Text = My.Settings.Text_Title_UnlockApplication + " " + My.Settings.Application_Name
                lblEnterCode.Text = My.Settings.Text_PanelMain_ActivateApplication_EnterUnlockCode

                Try
                    returnResult = oProductActivation.nDisplayInstallationID(strInstallationID)
                    If returnResult <> 0 Then
                        ErrMsg = "nDisplayInstallationID: Execution error [ returnResult=" & returnResult.ToString & "]"
                    End If
                Catch ex As Exception
                    ErrMsg = "nDisplayInstallationID: Execution error [" & ex.Message & "]"
                End Try

                If ErrMsg <> "" Then
                    Throw New ApplicationException(ErrMsg)
                End If
                txtInstallationID.Text = oProductActivation.ReformatString(strInstallationID, 4, "-"c)

                pnlInstallationID.Visible = True
                ' The activation and import links are hidden because this mode already is the
                ' manual path, and it reuses pnlActivateApplication with no Cancel button.
                lnklblManualActiviate.Visible = False
                lnklblWebActivate.Visible = False
                lnklblWebActivate2.Visible = False

                lnklblImportCertificate.Visible = False
                PanelSelected = pnlActivateApplication
                btnHelp.Visible = True
                btnBack.Visible = True

            Case Mode.ManualDeactivation
                ' This title is built from a literal word plus the application name, unlike the
                ' other titles, which come from settings.
                lblScreenTitle.Text = "Remove " + My.Settings.Application_Name
                PanelSelected = pnlManualDeactivation
                btnHelp.Visible = True
                btnBack.Visible = True
                btnCancel.Text = My.Settings.Text_PanelBottom_Exit
                btnCancel.Visible = True

            Case Mode.ImportCertificate
                lblScreenTitle.Text = My.Settings.Text_Title_ImportCertificate
                ' blnLicenseDeactivate picks the source of the license number: the deactivation
                ' box when arriving from deactivation, otherwise the activation box.
                If blnLicenseDeactivate Then
                    txtImportLN.Text = txtDeactivateLN.Text
                Else
                    txtImportLN.Text = txtLicense.Text
                End If

                Try
                    returnResult = oProductActivation.nDisplayInstallationID(strInstallationID)
                    If returnResult <> 0 Then
                        ErrMsg = "nDisplayInstallationID: Execution error [ returnResult=" & returnResult.ToString & "]"
                    End If
                Catch ex As Exception
                    ErrMsg = "nDisplayInstallationID: Execution error [" & ex.Message & "]"
                End Try

                If ErrMsg <> "" Then
                    Throw New ApplicationException(ErrMsg)
                End If
                ' The import panel has its own installation-ID box, formatted the same way as
                ' txtInstallationID.
                txtInstallationID3.Text = oProductActivation.ReformatString(strInstallationID, 4, "-"c)

                PanelSelected = pnlImportCertificate
                tblPanel1.Visible = False
                btnHelp.Visible = True
                btnBack.Visible = True
                btnCancel.Visible = True

                PicActFailure.Visible = False
                PicActSuccess.Visible = False

            Case Mode.ExportCertificate
                ' Trimmed so the export screen shows the number without surrounding spaces.
                txtExportLN.Text = txtDeactivateLN.Text.Trim
                lblScreenTitle.Text = My.Settings.Text_Title_ExportCertificate
                PanelSelected = pnlExportCertificate
                tblPanel1.Visible = False
                btnHelp.Visible = True
                btnBack.Visible = True
                btnCancel.Visible = True

                PicActFailure.Visible = False
                PicActSuccess.Visible = False

        End Select

        ' The chosen panel is placed to the right of the left panel; for example, a LeftPanelWidth
        ' of 150 gives a location of (154, 43). AutoSize is set after Size, so 482 by 316 is the
        ' starting size and the panel can grow to fit its contents.
        With PanelSelected
            .Visible = True
            ' The panel is placed 4 pixels right of the left panel and 43 down.
            .Location = New System.Drawing.Point(LeftPanelWidth + 4, 43)
            .Size = New System.Drawing.Size(482, 316)
            .AutoSize = True
        End With


    End Sub
#End Region

#Region "Logo and Link Button activated events"
    ''' <summary>
    ''' Any failure to start the browser is reported with the no-internet-connection message; the
    ''' exception text is not shown.
    ''' </summary>
    Private Sub picTrustedLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTrustedLogo.Click
        Try
            System.Diagnostics.Process.Start("http://www.trusted-activation.com")
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
        End Try
    End Sub

    Private Sub picPoweredByLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPoweredByLogo.Click
        Try
            System.Diagnostics.Process.Start("http://www.nalpeiron.com/products")
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
        End Try
    End Sub

    ''' <summary>
    ''' The support address comes from settings, so changing it needs no code change.
    ''' </summary>
    Private Sub lnklblSupportWebText_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblSupportWebText.LinkClicked
        Try
            System.Diagnostics.Process.Start(My.Settings.Support_URL)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
        End Try
    End Sub

    ''' <summary>
    ''' Starting a mailto target opens the default mail client; a failure shows the no-email-client
    ''' message instead of the internet one.
    ''' </summary>
    Private Sub lnklblSupportEmailText_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblSupportEmailText.LinkClicked
        Try
            System.Diagnostics.Process.Start("mailto:" & My.Settings.Support_Email)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(My.Settings.Text_Email_Client_Not_Present, My.Settings.CA_Information)
        End Try
    End Sub

    ''' <summary>
    ''' Only the first click has an effect: it switches the prompt to unlock-code entry, shows the
    ''' installation ID and sets blnUnlockCode, which routes btnActivate_Click to the unlock path.
    ''' btnBack_Click clears the flag again.
    ''' </summary>
    Private Sub lnklblManualActiviate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblManualActiviate.LinkClicked
        If Not blnUnlockCode Then
            lblEnterCode.Text = My.Settings.Text_PanelMain_ActivateApplication_EnterUnlockCode
            pnlInstallationID.Visible = True
            blnUnlockCode = True
        End If
    End Sub

    ''' <summary>
    ''' Same switch to unlock-code entry as the manual link, but the browser is opened on every
    ''' click, even when unlock mode is already on.
    ''' </summary>
    Private Sub lnklblWebActivate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblWebActivate.LinkClicked
        If Not blnUnlockCode Then
            lblEnterCode.Text = My.Settings.Text_PanelMain_ActivateApplication_EnterUnlockCode
            pnlInstallationID.Visible = True
            blnUnlockCode = True
        End If

        Try
            System.Diagnostics.Process.Start(oProductActivation.ActivateURL)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
        End Try
    End Sub

    ''' <summary>
    ''' The browser opens only when Application_Force_Registration is exactly "After". The values
    ''' are appended to the query string without encoding, and CloseDown runs in every case, even
    ''' after a failed browser start.
    ''' </summary>
    Private Sub lnklblRegisterOnline_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblRegisterOnline.LinkClicked

        If My.Settings.Application_Force_Registration = "After" Then
            Try
                System.Diagnostics.Process.Start(My.Settings.Application_Register_URL & "?SiteID=" & oProductActivation.ComputerID & "&serial=" & oProductActivation.LicenseNumber)
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
            End Try

        End If
        CloseDown()

    End Sub

    ''' <summary>
    ''' Returns True only when the code passes validation, nInternetActivate returns zero and the
    ''' license file is written. Every other exit jumps to CleanupDone with False, and only
    ''' exceptions and validation failures show a message.
    ''' </summary>
    Private Function ActivateAfterregistration() As Boolean
        Dim blnStatus As Boolean

        Dim LicenseCode As String

        Dim returnResult As Integer
        Dim exFault As Exception

        Dim lp As Integer
        Dim ExceptionError As Exception

        SetupWebProxy(oCA)
        ' For example, the input "1234-5678-9012-345" becomes 15 digits and passes both checks; 16
        ' digits pass IsNumeric but fail the length test.
        LicenseCode = oProductActivation.RemoveDelimiters(txtLicense.Text)
        returnResult = 0
        blnStatus = False

        If Not IsNumeric(LicenseCode) Then
            System.Windows.Forms.MessageBox.Show(My.Settings.CA_License_Only_Numbers, My.Settings.CA_Information)
        Else
            ' Only 15 or 18 digits are accepted; the same lengths are checked in
            ' btnActivate_Click.
            If LicenseCode.Length <> 15 And LicenseCode.Length <> 18 Then
                System.Windows.Forms.MessageBox.Show(My.Settings.CA_License_Not_Enough_Digits, My.Settings.CA_Information)

            Else
                Try
                    PanelProgress.Visible = False
                    Timer1.Enabled = True

                    ' Pumps pending messages roughly a hundred times so the form repaints and
                    ' Timer1 can tick before the blocking activation call.
                    System.Windows.Forms.Application.DoEvents()

                    'Capture the time enterd as articifical timer
                    For lp = 1 To 100
                        System.Windows.Forms.Application.DoEvents()
                    Next

                    returnResult = 0
                    Try
                        returnResult = oProductActivation.nInternetActivate(LicenseCode)
                    Catch ExceptionError
                        System.Windows.Forms.MessageBox.Show(ExceptionError.Message, My.Settings.CA_Information)
                        GoTo CleanupDone
                    Finally
                        PanelProgress.Visible = False
                        Timer1.Enabled = False
                    End Try
                    System.Windows.Forms.Application.DoEvents()
                    ' A nonzero result returns False without a message and without writing the
                    ' license file.
                    If returnResult <> 0 Then
                        GoTo CleanupDone
                    End If
                Catch exFault
                    PanelProgress.Visible = False
                    Timer1.Enabled = False
                    System.Windows.Forms.MessageBox.Show(exFault.Message, My.Settings.CA_Information)
                    GoTo CleanupDone
                End Try

                ' The license file is written only after a zero result, so a failed activation
                ' leaves the previous file in place.
                oProductActivation.WriteLicenseFile(LicenseCode)
                blnStatus = True
            End If
        End If

CleanupDone:
        Return blnStatus

    End Function

    ''' <summary>
    ''' Has two paths. An unlock code is installed locally with nInstallLicense. A license code is
    ''' first checked with the registration service and then activated online. Both paths end by
    ''' writing the license file and redrawing the screen unless they exit early.
    ''' </summary>
    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        '' setup proxy if required...
        SetupWebProxy(oCA)

        Dim LicenseCode As String
        Dim UnlockCode As String
        Dim EncryptedLicenseCode As String
        Dim LicenseStatus As String

        Dim returnResult As Integer

        Dim exFault As Exception
        Dim ExceptionError As Exception
        Dim lp As Integer

        Dim dlgResult As System.Windows.Forms.DialogResult


        ' Both boxes are stripped of delimiters before validation, so grouped input such as
        ' "12345-67890" counts as 10 digits.
        LicenseCode = oProductActivation.RemoveDelimiters(txtLicense.Text)
        UnlockCode = oProductActivation.RemoveDelimiters(txtUnlockCode.Text)

        ' Example: after clicking the manual link with the unlock box left empty, blnUnlockCode is
        ' True but UnlockCode is "", so the license path runs. In ManualActivation the unlock path
        ' runs regardless.
        If (blnUnlockCode And UnlockCode <> "") Or ScreenMode = Mode.ManualActivation Then
            If Not IsNumeric(UnlockCode) Then
                System.Windows.Forms.MessageBox.Show(My.Settings.CA_UnlockCode_Only_Numbers, My.Settings.CA_Information)
                Exit Sub
            ElseIf UnlockCode.Length <> 5 And UnlockCode.Length <> 10 And UnlockCode.Length <> 15 And UnlockCode.Length <> 16 Then
                System.Windows.Forms.MessageBox.Show(My.Settings.CA_UnlockCode_Not_Enough_Digits, My.Settings.CA_Information)
                Exit Sub
            Else
                returnResult = 0
                Try
                    returnResult = oProductActivation.nInstallLicense(UnlockCode)
                Catch exFault
                    System.Windows.Forms.MessageBox.Show(exFault.Message, My.Settings.CA_Information)
                    Exit Sub
                End Try
                ' On failure the mode becomes 3 and the unsuccessful screen is drawn; the Sub
                ' returns before the license write. On success it falls through to both.
                If returnResult <> 0 Then
                    ScreenMode = Mode.UnsuccessfulActivation
                    ScreenSetup()
                    Exit Sub
                Else
                    ' On success execution falls through to the end, where the license number from
                    ' txtLicense is written if present and the success screen is drawn.
                    ScreenMode = Mode.SuccessfulActivation
                End If
            End If
        Else
            'Read Activation Code
            If Not IsNumeric(LicenseCode) Then
                System.Windows.Forms.MessageBox.Show(My.Settings.CA_License_Only_Numbers, My.Settings.CA_Information)
                Exit Sub
            ElseIf LicenseCode.Length <> 15 And LicenseCode.Length <> 18 Then
                System.Windows.Forms.MessageBox.Show(My.Settings.CA_License_Not_Enough_Digits, My.Settings.CA_Information)
                Exit Sub
            Else
                'If Valid Activation Code Entered- Check with ElmeVan.
                EncryptedLicenseCode = oProductActivation.Encrypt(LicenseCode)
                LicenseStatus = ""
                Try
                    LicenseStatus = oProductActivation.Decrypt(oCA.CheckRegistration(EncryptedLicenseCode))
                Catch exFault
                    System.Windows.Forms.MessageBox.Show(My.Settings.CA_CPROT_ERROR_RETURN_CODE_30, My.Settings.CA_Information)
                    Exit Sub
                End Try

                ' "FORCED" always goes to the registration check screen, and "ALLOWED" does so
                ' only if the user answers Yes. For "REGISTERED", after No, or for any other
                ' reply, execution continues to online activation.
                Select Case LicenseStatus
                    Case "REGISTERED"
                        System.Windows.Forms.MessageBox.Show("This code has already been registered.", My.Settings.Application_Name, System.Windows.Forms.MessageBoxButtons.OK)
                    Case "ALLOWED"
                        dlgResult = System.Windows.Forms.MessageBox.Show(My.Settings.Text_Registration_option, My.Settings.Application_Name, System.Windows.Forms.MessageBoxButtons.YesNo)
                        If dlgResult = System.Windows.Forms.DialogResult.Yes Then
                            ScreenMode = Mode.CheckRegistration
                            ScreenSetup()
                            'Call Registration Screen
                            Exit Sub
                        End If
                    Case "FORCED"
                        System.Windows.Forms.MessageBox.Show(My.Settings.Text_Registration_Required, My.Settings.Application_Name, System.Windows.Forms.MessageBoxButtons.OK)
                        ScreenMode = Mode.CheckRegistration
                        ScreenSetup()
                        Exit Sub
                End Select
                'Show the progress Bar
                Try

                    ' The same progress and DoEvents sequence as ActivateAfterregistration runs
                    ' before the blocking call.
                    PanelProgress.Visible = False
                    Timer1.Enabled = True

                    System.Windows.Forms.Application.DoEvents()

                    'Capture the time enterd as articifical timer
                    For lp = 1 To 100
                        System.Windows.Forms.Application.DoEvents()
                    Next

                    returnResult = 0
                    Try
                        returnResult = oProductActivation.nInternetActivate(LicenseCode)
                    Catch ExceptionError
                        System.Windows.Forms.MessageBox.Show(ExceptionError.Message, My.Settings.CA_Information)
                        Exit Sub
                    Finally
                        PanelProgress.Visible = False
                        Timer1.Enabled = False
                    End Try

                    System.Windows.Forms.Application.DoEvents()
                    ' A nonzero result leaves the screen and ScreenMode unchanged and writes no
                    ' license file; no message is shown here.
                    If returnResult <> 0 Then
                        Exit Sub
                    End If

                Catch exFault
                    PanelProgress.Visible = False
                    Timer1.Enabled = False
                    System.Windows.Forms.MessageBox.Show(exFault.Message, My.Settings.CA_Information)
                    Exit Sub
                End Try
                ' Only ActivateApplication is remapped: "After" sends the user to the registration
                ' check, and any other setting to the success screen.
                Select Case ScreenMode
                    Case Mode.ActivateApplication
                        If My.Settings.Application_Force_Registration = "After" Then
                            ScreenMode = Mode.CheckRegistration
                        Else
                            'Screen Mode 1 --> Successful activation
                            ScreenMode = Mode.SuccessfulActivation
                        End If
                End Select

            End If
        End If

        ' Runs for both paths, so a successful unlock also rewrites the license file from the
        ' license box when it is not empty.
        If LicenseCode.Length > 0 Then
            oProductActivation.WriteLicenseFile(LicenseCode)
        End If

        ScreenSetup()

    End Sub


#End Region


#Region "Button Click Events"

    ''' <summary>
    ''' Clearing blnUnlockCode means that returning to the activation screen starts again with the
    ''' installation ID hidden and the license prompt showing.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        'Check for screens where back button will not work, eg. two-step screens or are additional information screens.
        blnUnlockCode = False

        Select Case ScreenMode
            Case Mode.ActivateApplication
                ' Only "Install" and "Trial" are handled; any other ScreenPurpose leaves
                ' ScreenMode unchanged, so ScreenSetup redraws the same screen.
                Select Case ScreenPurpose
                    Case "Install"
                        ScreenMode = Mode.ActivationRequired
                    Case "Trial"
                        ScreenMode = Mode.TrialApplication
                End Select
                ScreenSetup()

            Case Mode.TryApplication
                Select Case ScreenPurpose
                    Case "Install"
                        ScreenMode = Mode.ActivationRequired
                    Case "Trial"
                        ScreenMode = Mode.TrialApplication
                End Select
                ScreenSetup()

            ' These modes are reached from the deactivation screen, so Back returns there.
            Case Mode.ManualActivation, Mode.ManualDeactivation, Mode.ExportCertificate
                ScreenMode = Mode.DeactivateApplication
                ScreenSetup()

            Case Mode.DeactivateApplication
                ScreenMode = Mode.TrialApplication
                ScreenSetup()
            Case Mode.RegisterApplication
                ScreenMode = Mode.CheckRegistration
                ScreenSetup()
            Case Mode.CheckRegistration
                ScreenMode = Mode.ActivateApplication
                ScreenSetup()

            Case Mode.ImportCertificate
                'This is second part screen for Import certificate.
                If blnDeactivateImportLicense Then
                    ScreenMode = Mode.DeactivateApplication
                Else
                    ScreenMode = Mode.ActivateApplication
                End If
                ScreenSetup()

        End Select

    End Sub

    ''' <summary>
    ''' Every listed mode closes the form. TrialApplication has no case, which matches ScreenSetup
    ''' never showing Cancel on that screen.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Select Case ScreenMode
            Case Mode.ActivationRequired
                CloseDown()
            Case Mode.ActivateApplication
                CloseDown()
            Case Mode.SuccessfulActivation, Mode.UnsuccessfulActivation
                CloseDown()

            Case Mode.CheckRegistration
                CloseDown()

            Case Mode.RegisterApplication
                CloseDown()
            Case Mode.TryApplication
                CloseDown()

            Case Mode.DeactivateApplication
                CloseDown()
            Case Mode.ManualActivation
                CloseDown()
            Case Mode.ManualDeactivation
                CloseDown()
            Case Mode.ImportCertificate
                CloseDown()
            Case Mode.ExportCertificate
                CloseDown()

        End Select
    End Sub

#End Region


End Class

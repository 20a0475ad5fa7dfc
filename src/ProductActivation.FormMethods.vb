' Drives the activation form's buttons and links. Each screen change first assigns a Mode value to
' ScreenMode and then calls ScreenSetup. License removal, import, export, encryption and code
' formatting go through oProductActivation. Registering an existing account goes through oCA after
' SetupWebProxy. Copy buttons put a text box's contents on the clipboard, and paste buttons fill a
' text box only when the clipboard holds text. The registration call is bracketed by Timer1, whose
' tick shows the progress panel while the call runs.
Imports System.Xml
Partial Public Class ProductActivation
    Inherits System.Windows.Forms.Form

#Region "Classes / Constants"
    ''' <summary>
    ''' Screen states stored in ScreenMode, backed by Short with fixed values 0 through 12; the
    ''' handlers below pick one and then call ScreenSetup.
    ''' </summary>
    Public Enum Mode As Short
        ActivationRequired = 0
        ActivateApplication = 1
        SuccessfulActivation = 2
        UnsuccessfulActivation = 3
        RegisterApplication = 4
        TryApplication = 5
        TrialApplication = 6
        DeactivateApplication = 7
        ManualActivation = 8
        ManualDeactivation = 9
        CheckRegistration = 10
        ImportCertificate = 11
        ExportCertificate = 12
    End Enum
#End Region

#Region "Member Variables"
#End Region

#Region "Form Methods"
    ''' <summary>
    ''' Appends one item per qualifying element, so entries already in the box are kept and new ones
    ''' follow in document order.
    ''' </summary>
    Public Sub LoadComboBox(ByVal xr As XmlReader, ByVal cb As ComboBox)
        ' Read walks every node, including nested elements, until the reader is exhausted, so the
        ' caller gets the reader back fully consumed.
        While xr.Read()
            Select Case xr.NodeType
                Case XmlNodeType.Element
                    Dim strText As String = xr.GetAttribute("Text")
                    Dim strValue As String = xr.GetAttribute("Value")
                    ' Elements with no attributes are skipped; for example, an element with
                    ' Text="Red" and Value="1" adds "Red" as the item.
                    If xr.HasAttributes Then
                        cb.Items.Add(strText)
                    End If
            End Select
        End While
    End Sub

    ''' <summary>
    ''' Only the first tick after the panel was hidden does anything: it places the panel at Top
    ''' 140, Left 340, brings it forward and shows it. Later ticks see it visible and return.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If PanelProgress.Visible = False Then
            PanelProgress.Visible = True
            PanelProgress.Top = 140
            PanelProgress.Left = 340
            PanelProgress.BringToFront()
            PanelProgress.BorderStyle = BorderStyle.FixedSingle
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim aboutForm As HelpAbout = New HelpAbout
        aboutForm.ShowDialog()
    End Sub

    Private Sub btnCopy_InstallationID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy_InstallationID.Click
        ' Passing True keeps the copied text on the clipboard after this process exits; the other
        ' copy buttons do the same.
        Clipboard.SetDataObject(txtInstallationID.Text, True)
    End Sub

    Private Sub btnCopy_RemovalCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy_RemovalCode.Click
        Clipboard.SetDataObject(txtRemovalCode.Text, True)
    End Sub

    Private Sub btnCopy_InstallationID2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy_InstallationID2.Click
        Clipboard.SetDataObject(txtInstallationID2.Text, True)
    End Sub

    Private Sub lnklblManualDeactivation_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblManualDeactivation.LinkClicked

        ' Methods 0 and 2 go to manual deactivation. Methods 1 and 3 go to certificate export.
        ' Any other value keeps the current ScreenMode and redraws that screen.
        Select Case nActivationMethod
            Case 0, 2
                ScreenMode = Mode.ManualDeactivation
            Case 1, 3
                ScreenMode = Mode.ExportCertificate
        End Select

        ScreenSetup()

    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click


        Dim dlgResult As DialogResult
        ' Nothing happens unless the user answers Yes.
        dlgResult = MessageBox.Show("Are you sure?", My.Settings.CA_Information, MessageBoxButtons.YesNo)
        If dlgResult = DialogResult.Yes Then
            Dim RemovalCode As String
            RemovalCode = ""
            Dim returnResult As Integer = 0
            Try
                ' Any exception is shown and the handler returns before any text box is changed.
                returnResult = oProductActivation.nRemoveLicense(RemovalCode)
            Catch ex As Exception
                MessageBox.Show(ex.Message, My.Settings.CA_Information)
                Exit Sub
            End Try
            ' A nonzero result shows no message and leaves the screen as it was.
            If returnResult = 0 Then
                MessageBox.Show(My.Settings.Text_PanelMain_DeActivateApplication_Successful, My.Settings.CA_Information)
                Try
                    ' Groups the first twelve characters as 4-4-4, e.g. "123456789012" becomes
                    ' "1234-5678-9012". If the code is shorter than twelve, Substring throws and
                    ' the catch shows it unformatted.
                    txtRemovalCode.Text = RemovalCode.Substring(0, 4) & "-" & RemovalCode.Substring(4, 4) & "-" & RemovalCode.Substring(8, 4)
                Catch ex As Exception
                    txtRemovalCode.Text = RemovalCode
                End Try

                returnResult = 0
                Dim strInstallationID As String
                strInstallationID = ""

                Dim ErrMsg As String
                ErrMsg = ""

                ' A nonzero code or an exception from nDisplayInstallationID becomes one
                ' ApplicationException. It is thrown out of this click handler after the license
                ' was already removed and the removal code shown.
                Try
                    returnResult = oProductActivation.nDisplayInstallationID(strInstallationID)
                    If Not (returnResult = 0) Then
                        ErrMsg = "nDisplayInstallationID: Execution error [ returnResult=" + returnResult.ToString() + "]"
                    End If
                Catch ex As Exception
                    ErrMsg = "nDisplayInstallationID: Execution error [" + ex.Message + "]"
                End Try
                If Not (ErrMsg = "") Then
                    Throw New System.ApplicationException(ErrMsg)
                End If

                txtInstallationID2.Text = oProductActivation.ReformatString(strInstallationID, 4, "-"c)
                ' Disabling Remove and hiding Back keeps the user from repeating the removal or
                ' leaving this screen by Back.
                btnRemove.Enabled = False
                btnBack.Visible = False
            End If

        End If

    End Sub

    Private Sub lnklblManualUnlock_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblManualUnlock.LinkClicked
        ScreenMode = Mode.ManualActivation
        ScreenSetup()
    End Sub

    Protected Overrides Sub OnHelpButtonClicked(ByVal e As System.ComponentModel.CancelEventArgs)
        Dim statusForm As Status = New Status
        statusForm.ShowDialog()
        ' Setting Cancel stops the form from entering its own context-help mode, so the help
        ' button only opens the Status dialog.
        e.Cancel = True
    End Sub

    Private Sub btnPaste2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste2.Click
        ' Pastes only when text is present; otherwise the unlock box keeps its contents. The other
        ' paste buttons follow the same rule.
        If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
            Me.txtUnlockCode.Text = Clipboard.GetDataObject.GetData(DataFormats.Text).ToString
        End If
    End Sub

    ''' <summary>
    ''' Strips delimiters, then regroups an all-numeric code into three equal blocks. For example,
    ''' "123456789012345" (15 digits) gives "12345-67890-12345", and 18 digits give 6-6-6.
    ''' </summary>
    Private Function Display_LicenseCode(ByVal pLicenseCode As String) As String
        pLicenseCode = oProductActivation.RemoveDelimiters(pLicenseCode)
        ' A non-numeric code, or a numeric one of any other length, is returned with only the
        ' delimiters removed.
        If IsNumeric(pLicenseCode) Then
            Select Case pLicenseCode.Length
                Case 15
                    Return pLicenseCode.Substring(0, 5) & "-" & pLicenseCode.Substring(5, 5) & "-" & pLicenseCode.Substring(10, 5)
                Case 18
                    Return pLicenseCode.Substring(0, 6) & "-" & pLicenseCode.Substring(6, 6) & "-" & pLicenseCode.Substring(12, 6)
                Case Else
                    Return pLicenseCode
            End Select
        End If
        Return pLicenseCode
    End Function

    ''' <summary>
    ''' Logs in with an existing account. Username and password are trimmed and must be non-empty,
    ''' or a message is shown and nothing is sent.
    ''' </summary>
    Private Sub btnAlreadyRegistered_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlreadyRegistered.Click
        Dim i As Integer
        Dim strUsername As String = txtRegisteredUsername.Text.Trim
        Dim strPassword As String = txtRegisteredPassword.Text.Trim
        Dim returnValue As String
        If strUsername = "" Then
            MessageBox.Show(My.Settings.Text_PanelMain_Registration_InvalidUsername, My.Settings.CA_Information)
            Exit Sub
        End If

        If strPassword = "" Then
            MessageBox.Show(My.Settings.Text_PanelMain_Registration_InvalidPassword, My.Settings.CA_Information)
            Exit Sub
        End If

        'Setup WebProxy information
        SetupWebProxy(oCA)

        ' Username, password and the delimiter-free license code are each encrypted before they
        ' are passed to RegisterExisting.
        Dim strEncryptedUsername As String = oProductActivation.Encrypt(strUsername)
        Dim strEncryptedPassword As String = oProductActivation.Encrypt(strPassword)

        Dim strClearTextLicenseCode As String = oProductActivation.RemoveDelimiters(Me.txtLicense.Text)
        Dim strEncryptedLicenseCode As String = oProductActivation.Encrypt(strClearTextLicenseCode)


        ' The panel is hidden and Timer1 started. The DoEvents calls then let queued messages,
        ' including a due Timer1 tick, run so the panel can appear before RegisterExisting holds
        ' the UI thread.
        Me.PanelProgress.Visible = False
        Me.Timer1.Enabled = True
        Application.DoEvents()
        For i = 1 To 100
            System.Windows.Forms.Application.DoEvents()
        Next
        Try
            returnValue = oCA.RegisterExisting(strEncryptedUsername, strEncryptedPassword, strEncryptedLicenseCode)
        Catch
            Me.PanelProgress.Visible = False
            Me.Timer1.Enabled = False
            MessageBox.Show(My.Settings.CA_CPROT_ERROR_RETURN_CODE_30, My.Settings.CA_Information)
            Exit Sub
        End Try
        Application.DoEvents()
        Me.PanelProgress.Visible = False
        Me.Timer1.Enabled = False

        ' The reply is decrypted and compared exactly. A reply other than OKAY, INVALID or ERROR
        ' shows nothing and leaves the registration screen in place.
        Dim strClearText_returnValue As String = oProductActivation.Decrypt(returnValue)
        If strClearText_returnValue = "OKAY" Then
            ' A successful login still depends on ActivateAfterregistration. Either outcome hides
            ' both registration groups before ScreenSetup.
            If ActivateAfterregistration() Then
                ScreenMode = Mode.SuccessfulActivation
                Me.grpAlreadyRegistered.Visible = False
                Me.grpNotRegistered.Visible = False
                ScreenSetup()
            Else
                ScreenMode = Mode.UnsuccessfulActivation
                Me.grpAlreadyRegistered.Visible = False
                Me.grpNotRegistered.Visible = False
                ScreenSetup()
            End If
        ElseIf strClearText_returnValue = "INVALID" Then
            ' Wrong credentials keep the user on this screen so they can retry.
            MessageBox.Show(My.Settings.Text_PanelMain_Registration_InvalidUsernameAndPassword, My.Settings.CA_Information)
        ElseIf strClearText_returnValue = "ERROR" Then
            ScreenMode = Mode.UnsuccessfulActivation
            Me.grpAlreadyRegistered.Visible = False
            Me.grpNotRegistered.Visible = False
            ScreenSetup()
        End If

    End Sub

    Private Sub btnRegisterNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegisterNow.Click
        ScreenMode = Mode.RegisterApplication
        ScreenSetup()
    End Sub

    Private Sub RunApplication()
        ' The executable path is mApplicationPath, a backslash and the configured executable name;
        ' the configured parameter string is passed as its arguments.
        Dim strProcessName As String = mApplicationPath & "\" & My.Settings.Application_Exe
        Dim strArguements As String = My.Settings.Application_Parameter

        Try
            Process.Start(strProcessName, strArguements)
        Catch ex As Exception
            ' Any failure to start the process goes back to the caller.
            Throw ex
        End Try
    End Sub

    Private Sub lnklblImportCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnklblImportCertificate.Click
        ScreenMode = Mode.ImportCertificate
        ScreenSetup()
    End Sub

    Private Sub lnklblExportCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnklblExportCertificate.Click
        ScreenMode = Mode.ExportCertificate
        ScreenSetup()
    End Sub

    Private Sub btnCopy_InstallationID3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy_InstallationID3.Click
        Clipboard.SetDataObject(Me.txtInstallationID3.Text, True)
    End Sub

    Private Sub btnCopy_ExportCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy_ExportCertificate.Click
        Clipboard.SetDataObject(Me.txtExportCertificate.Text, True)
    End Sub

    Private Sub btnPaste_LicenseCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste_LicenseCertificate.Click
        If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
            txtLicenseCertificate.Text = Clipboard.GetDataObject.GetData(DataFormats.Text).ToString
        End If
    End Sub

    Private Sub btnPaste_EC_LicenseCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste_EC_LicenseCode.Click
        If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
            txtExportLN.Text = Clipboard.GetDataObject.GetData(DataFormats.Text).ToString
        End If
    End Sub

    Private Sub btnImportCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportCertificate.Click
        Dim returnResult As Integer

        ' The certificate text is trimmed before it is installed.
        Dim strLicenseCertificate As String = txtLicenseCertificate.Text.Trim

        returnResult = 0
        Try
            returnResult = oProductActivation.nInstallLicense(strLicenseCertificate)
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Settings.CA_Information)
            Exit Sub
        End Try

        If Not (returnResult = 0) Then
            ScreenMode = Mode.UnsuccessfulActivation
        Else
            ScreenMode = Mode.SuccessfulActivation
        End If
        ScreenSetup()

    End Sub

    Private Sub btnExportCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportCertificate.Click
        Dim dlgResult As DialogResult
        Dim strLicenseCertificate As String
        Dim strLicenseNumber As String = oProductActivation.RemoveDelimiters(txtExportLN.Text)
        ' The code must be numeric with 15 or 18 characters after RemoveDelimiters. For example,
        ' 16 digits are rejected before the confirmation prompt is shown.
        If strLicenseNumber = "" Or (Not (strLicenseNumber.Length = 15 Or strLicenseNumber.Length = 18)) Or Not IsNumeric(strLicenseNumber) Then
            MessageBox.Show(My.Settings.CA_Cannot_Retrieve_Deactiavate, My.Settings.CA_Information)
            Exit Sub
        End If
        dlgResult = MessageBox.Show("Are you sure?", My.Settings.CA_Information, MessageBoxButtons.YesNo)
        If dlgResult = DialogResult.Yes Then
            strLicenseCertificate = ""
            ' A nonzero result from nExportLicense shows no message and leaves the certificate box
            ' empty.
            If oProductActivation.nExportLicense(strLicenseNumber, strLicenseCertificate) = 0 Then
                MessageBox.Show(My.Settings.Text_PanelMain_DeActivateApplication_Successful, My.Settings.CA_Information)
                Me.txtExportCertificate.Text = strLicenseCertificate
                ' Disabling Export and hiding Back stops a second export and leaves the exported
                ' certificate on screen to be copied.
                Me.btnExportCertificate.Enabled = False
                btnBack.Visible = False
            End If
        End If
    End Sub

    Private Sub lnklblWebActivate2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblWebActivate2.LinkClicked
        Try
            ' Opens the URL with the shell's default handler. Any failure, not only a missing
            ' connection, is reported with the no-connection message.
            System.Diagnostics.Process.Start(oProductActivation.ActivateURL)
        Catch
            MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
        End Try
    End Sub

    Private Sub lnklblWebDeactivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnklblWebDeactivate.Click
        Try
            System.Diagnostics.Process.Start(oProductActivation.DeactivateURL)
        Catch
            MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
        End Try
    End Sub

    Private Sub btnPaste_DeactivateLN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste_DeactivateLN.Click
        If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
            Me.txtDeactivateLN.Text = Clipboard.GetDataObject.GetData(DataFormats.Text).ToString
        End If
    End Sub

    Private Sub btnCopy_IC_LicenseCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy_IC_LicenseCode.Click
        Clipboard.SetDataObject(Me.txtImportLN.Text, True)
    End Sub

    Private Sub lnklblImportCertificate2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblImportCertificate2.LinkClicked
        ' The flag is set before ScreenSetup runs; the other import link leaves it unchanged, so
        ' it stays set once this link has been used.
        blnDeactivateImportLicense = True
        ScreenMode = Mode.ImportCertificate
        ScreenSetup()
    End Sub

#End Region

End Class

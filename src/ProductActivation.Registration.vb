' Runs the activation form's wizard steps and builds and submits its registration form.
' btnContinue_Click acts on ScreenMode and on which option button is checked. It can switch mode
' through ScreenSetup, start the application, open a configured URL, deactivate a license or close
' the form. Registration_Setup fetches an encrypted field definition for the entered license
' number and decrypts it into ds. It then adds a label and input pair to tblPanel1 for each row,
' with "Displayname|Manditory|Fieldname" in each input's Tag. Registration_Process depends on that
' Tag format and on ds: it validates the inputs, copies their values back into the ds rows,
' serializes them and sends them with a combined key to oCA.RegActivate, so Registration_Setup
' must run first.
Imports System.IO

Partial Public Class ProductActivation
    Inherits System.Windows.Forms.Form

    ' Flag to determine what display mode form is in.

    Private Sub btnContinue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContinue.Click

        ' Each mode reads its own group of option buttons; if none of the listed buttons is
        ' checked, the click does nothing.
        Select Case ScreenMode
            Case Mode.ActivationRequired

                If optActivate.Checked Then
                    ' Activation with Dot Net Registration
                    ScreenMode = Mode.ActivateApplication ' Switch to Registration
                    ' ScreenMode is assigned before ScreenSetup in every branch here, so the new
                    ' mode is already set when the screen is rebuilt.
                    ScreenSetup()

                ElseIf optTry.Checked Then
                    ' Run Application
                    Try
                        ' If RunApplication throws, the message is shown and Exit Sub keeps the
                        ' form open so another option can be picked; CloseDown runs only after a
                        ' successful start.
                        RunApplication()

                    Catch
                        MessageBox.Show(My.Settings.Text_Application_Not_Present, My.Settings.CA_Information)
                        Exit Sub
                    End Try

                    CloseDown()

                    ScreenMode = Mode.TryApplication 'Exit Application Screen
                    ScreenSetup()

                ElseIf optBuy.Checked Then
                    ' Purchase Application
                    Try
                        ' Process.Start hands the URL to the shell; any failure is reported with
                        ' the no-connection text, and unlike the run branch the form closes either
                        ' way.
                        Process.Start(My.Settings.Application_Purchase_URL)

                    Catch
                        MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
                    End Try
                    CloseDown()
                End If
            ' Mirrors the ActivationRequired branch with the trial screen's own buttons, plus a
            ' fourth choice that moves to the deactivation screen.
            Case Mode.TrialApplication
                If optTrialActivate.Checked Then
                    ' Activation with Dot Net Registration
                    ScreenMode = Mode.ActivateApplication ' Switch to Registration
                    ScreenSetup()

                ElseIf optTrialTry.Checked Then
                    ' Run Application
                    Try
                        RunApplication()

                    Catch
                        MessageBox.Show(My.Settings.Text_Application_Not_Present, My.Settings.CA_Information)
                        Exit Sub
                    End Try
                    CloseDown()

                    ScreenMode = Mode.TryApplication 'Exit Application Screen
                    ScreenSetup()

                ElseIf optTrialBuy.Checked Then
                    ' Purchase Application
                    Try
                        Process.Start(My.Settings.Application_Purchase_URL)


                    Catch
                        MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
                    End Try
                    CloseDown()
                ElseIf optTrialDeactivate.Checked Then
                    ' deactivate service
                    ScreenMode = Mode.DeactivateApplication 'Deactivate_Service


                    ScreenSetup()

                    ' Set after ScreenSetup, so this is the last visibility change made to btnBack
                    ' on this path.
                    btnBack.Visible = True

                End If


            Case Mode.RegisterApplication
                ' Passed ByRef; Registration_Process sets it True only for field validation
                ' problems. Return True goes to the success screen. False with blnError False (for
                ' example a failed service call) goes to the unsuccessful screen. False with
                ' blnError True stays put so the error marks remain visible.
                Dim blnError As Boolean
                If Registration_Process(blnError) Then
                    ScreenMode = Mode.SuccessfulActivation ' Switch to Registration Successful

                    ' The generated field table is hidden only on success; on the unsuccessful
                    ' path it stays as built.
                    tblPanel1.Visible = False
                    ScreenSetup()

                ElseIf Not blnError Then

                    ScreenMode = Mode.UnsuccessfulActivation ' Switch to Registration Side Panel
                    ScreenSetup()

                End If

            Case Mode.DeactivateApplication 'Deactivation Screen

                If optDeactivateNo.Checked Then

                    ' Run Application
                    Try
                        ' Unlike the earlier run branches, a failed start does not exit here, so
                        ' CloseDown runs whether or not the application started.
                        RunApplication()

                    Catch
                        MessageBox.Show(My.Settings.Text_Application_Not_Present, My.Settings.CA_Information)
                    End Try
                    CloseDown()

                ElseIf optDeactivateYes.Checked Then
                    ' Deactivate
                    Dim strLicenseNumber As String

                    Dim ProgBarIndex As Integer
                    Dim returnResult As Integer

                    ' After delimiters are removed, the number must be numeric and exactly 15 or
                    ' 18 characters long. A 16-character result, or an empty one (length 0), fails
                    ' and shows the message without contacting anything.
                    strLicenseNumber = oProductActivation.RemoveDelimiters(txtDeactivateLN.Text)
                    If strLicenseNumber = "" Or Not (strLicenseNumber.Length = 15 Or strLicenseNumber.Length = 18) Or Not IsNumeric(strLicenseNumber) Then
                        MessageBox.Show(My.Settings.CA_Cannot_Retrieve_Deactiavate, My.Settings.CA_Information)

                        Exit Sub
                    End If

                    ' Remove Progress bar
                    Me.PanelProgress.Visible = False
                    ' Start Progress Bar
                    Timer1.Enabled = True
                    ' The repeated DoEvents calls let pending paint and timer messages run before
                    ' the blocking nReturnLicense call below.
                    Application.DoEvents()
                    For ProgBarIndex = 1 To 100
                        Application.DoEvents()
                    Next
                    ' deactivate
                    returnResult = 0
                    Try
                        ' returnResult is preset to 0 and only 0 counts as success. A nonzero code
                        ' hides the progress and leaves the form open without a message.
                        returnResult = oProductActivation.nReturnLicense(strLicenseNumber)
                    Catch ex As Exception
                        ' Progress is stopped before the message box so it does not keep running
                        ' behind the dialog.
                        Me.PanelProgress.Visible = False
                        Timer1.Enabled = False
                        MessageBox.Show(ex.Message, My.Settings.CA_Information)
                        Exit Sub
                    End Try

                    Application.DoEvents()
                    ' Finish Progress Bar
                    Me.PanelProgress.Visible = False
                    Timer1.Enabled = False
                    If returnResult = 0 Then
                        MessageBox.Show(My.Settings.Text_PanelMain_DeActivateApplication_Successful, My.Settings.CA_Information)
                        CloseDown()

                    End If

                End If
        End Select

    End Sub

    Private Sub btnPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        ' Only data available as text replaces txtLicense; any other clipboard content leaves the
        ' box unchanged.
        If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
            txtLicense.Text = Clipboard.GetDataObject.GetData(DataFormats.Text).ToString
        End If
    End Sub

    Private Sub btnStartTrial_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStartTrial.Click
        Try
            ' The form closes after this whether or not the application started, since the Catch
            ' does not exit.
            RunApplication()

        Catch
            MessageBox.Show(My.Settings.Text_Application_Not_Present, My.Settings.CA_Information)
        End Try
        CloseDown()

    End Sub

    Private Sub picVendorLogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picVendorLogo.Click

        Try
            Process.Start(My.Settings.Application_Website_URL)


        Catch
            MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
        End Try

    End Sub

    Private Sub optAccept_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optAccept.Click
        ' Together with optDecline_Click, this enables btnStartTrial only while the accept option
        ' is the checked one.
        If optAccept.Checked = True Then
            btnStartTrial.Enabled = True
        End If
    End Sub

    Private Sub optDecline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDecline.Click
        If optDecline.Checked = True Then
            btnStartTrial.Enabled = False
        End If
    End Sub

    Private Sub CloseDown()

        ' Close is followed by Dispose because closing a form shown with ShowDialog does not
        ' dispose it.
        Me.Close()
        Me.Dispose()
        Exit Sub


    End Sub
    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        Try
            ' The help file name is passed to the shell; any failure to open it shows the
            ' no-connection text.
            Process.Start(My.Settings.CA_Help_Filename)

        Catch
            MessageBox.Show(My.Settings.Text_Internet_Connection_Not_Present, My.Settings.CA_Information)
        End Try

    End Sub

    Private Sub Registration_Setup()

        Dim RegDefinition As String
        Dim strLicenseNumber As String

        Dim ComboData As String
        Dim comboXmlReader As System.Xml.XmlReader
        Dim ctlControl As Control
        Dim MyXmlRow As DataRow
        Dim sr As StringReader
        Dim numTextBoxes As Integer

        ' The proxy is configured on oCA before its first request in this method.
        SetupWebProxy(oCA)
        Application.DoEvents()

        ' Start Progress Bar
        Timer1.Enabled = True

        ' Set before the definition and combo-data requests that follow.
        oCA.Timeout = 600000

        ' get reg def for this company code

        strLicenseNumber = oProductActivation.RemoveDelimiters(txtLicense.Text)
        Try
            ' Both arguments are encrypted before sending. Any failure becomes an
            ' ApplicationException carrying the configured error text, after the progress is
            ' stopped, and the original exception is discarded.
            RegDefinition = oCA.GetRegDefinition(oProductActivation.Encrypt(strLicenseNumber), oProductActivation.Encrypt(My.Settings.CA_Language))
        Catch ex As Exception
            Timer1.Enabled = False
            PanelProgress.Visible = False
            Throw New ApplicationException(My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
        End Try

        sr = New StringReader(oProductActivation.Decrypt(RegDefinition))
        ' The decrypted definition is read together with its inline schema. Each row of the first
        ' table describes one field through its FieldType, Displayname, Manditory, Fieldname,
        ' maxlength and Options columns.
        ds.ReadXml(sr, System.Data.XmlReadMode.ReadSchema)
        numTextBoxes = 0


        Dim newField As System.Windows.Forms.Control

        ''Added for to show "Register" label at top of the panel9 start
        tblPanel1.Controls.Clear()


        'set size to avoid unsightly resizing
        With tblPanel1
            ' Sized to match pnlSuccessfulActivation, with scrolling for definitions that have
            ' more rows than fit.
            .Top = 0
            .Left = 0
            .Height = pnlSuccessfulActivation.Height
            .Width = pnlSuccessfulActivation.Width
            .AutoScroll = True

        End With

        Dim txtHeader As TextBox
        txtHeader = New TextBox
        txtHeader.Text = My.Settings.CA_Registration_Header_Text
        tblPanel1.Controls.Add(txtHeader)

        With txtHeader
            .Margin = New Padding(10, 0, 100, 0)
            .Anchor = AnchorStyles.Left Or AnchorStyles.Right
            ' A borderless multiline text box lets the configured header text wrap across the
            ' width given by the anchors.
            .Multiline = True
            .WordWrap = True
            .BorderStyle = BorderStyle.None

            .Height = My.Settings.CA_Registration_Header_Height

        End With

        ' Spanning two columns gives the header a row of its own above the label and input pairs.
        tblPanel1.SetColumnSpan(txtHeader, 2)

        Dim strFieldType As String
        For Each MyXmlRow In ds.Tables(0).Rows()
            Application.DoEvents()
            ' FieldType is compared as text; a value other than "1" to "5" adds no controls for
            ' that row.
            strFieldType = MyXmlRow("FieldType").ToString

            Select Case strFieldType
                Case "1" ' Text Field
                    newField = New TextBox
                    ctlControl = New Label

                    ' CInt throws if maxlength is empty or not numeric, and the exception leaves
                    ' this method with the progress still running.
                    CType(newField, TextBox).MaxLength = CInt(MyXmlRow("maxlength"))
                    ' Registration_Process splits this Tag on "|" and reads index 0 to match ds
                    ' rows, index 1 ("1" means mandatory) and index 2 for the password,
                    ' confirmpassword and Username checks. For example, "Email|1|email" splits to
                    ' {"Email","1","email"}; a "|" inside a display name would shift these
                    ' positions.
                    newField.Tag = MyXmlRow("Displayname").ToString & "|" & MyXmlRow("Manditory").ToString & "|" & MyXmlRow("Fieldname").ToString

                    ctlControl.Text = MyXmlRow("Displayname").ToString
                    ctlControl.Margin = New Padding(5, 6, 0, 0)
                    newField.Margin = New Padding(10, 0, 100, 0)

                    ' Place them within the main panel, and give tabbing order
                    newField.Anchor = AnchorStyles.Left Or AnchorStyles.Right

                    tblPanel1.Controls.Add(ctlControl)
                    tblPanel1.Controls.Add(newField)

                Case "2" ' Combo Box
                    newField = New ComboBox
                    ctlControl = New Label

                    newField.Tag = MyXmlRow("Displayname").ToString & "|" & MyXmlRow("Manditory").ToString & "|" & MyXmlRow("Fieldname").ToString

                    ctlControl.Text = MyXmlRow("Displayname").ToString
                    Try
                        ' The row's Options value is encrypted and sent. The decrypted reply is
                        ' parsed as an XML fragment by LoadXMLReader and loaded into the combo box
                        ' by LoadComboBox.
                        ComboData = oCA.GetComboData(oProductActivation.Encrypt(MyXmlRow("Options").ToString))
                    Catch ex As Exception
                        Timer1.Enabled = False
                        PanelProgress.Visible = False
                        Throw New ApplicationException(My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
                    End Try
                    comboXmlReader = LoadXMLReader(oProductActivation.Decrypt(ComboData))
                    Call LoadComboBox(comboXmlReader, CType(newField, ComboBox))
                    CType(newField, ComboBox).DropDownStyle = ComboBoxStyle.DropDownList
                    ' DropDownList allows no typed text. Selecting index 0 throws
                    ' ArgumentOutOfRangeException if LoadComboBox added no items, and it ensures
                    ' that Registration_Process always finds a SelectedItem.
                    CType(newField, ComboBox).SelectedIndex = 0
                    ctlControl.Margin = New Padding(5, 6, 0, 0)
                    newField.Margin = New Padding(10, 0, 100, 0)

                    ' Place them within the main panel, and give tabbing order
                    newField.Anchor = AnchorStyles.Left Or AnchorStyles.Right

                    tblPanel1.Controls.Add(ctlControl)
                    tblPanel1.Controls.Add(newField)
                Case "3" ' Date Entry
                    ' Place them within the main panel, and give tabbing order
                    newField = New TextBox
                    ' A date entry is built the same way as a plain text field, so nothing here
                    ' checks the date format.
                    ctlControl = New Label

                    CType(newField, TextBox).MaxLength = CInt(MyXmlRow("maxlength"))
                    newField.Tag = MyXmlRow("Displayname").ToString & "|" & MyXmlRow("Manditory").ToString & "|" & MyXmlRow("Fieldname").ToString

                    ctlControl.Text = MyXmlRow("Displayname").ToString
                    ctlControl.Margin = New Padding(5, 6, 0, 0)
                    newField.Margin = New Padding(10, 0, 100, 0)

                    tblPanel1.Controls.Add(ctlControl)
                    tblPanel1.Controls.Add(newField)
                Case "4" ' Password
                    newField = New TextBox
                    ctlControl = New Label

                    CType(newField, TextBox).MaxLength = CInt(MyXmlRow("maxlength"))
                    ' Masks the typed characters; the value read back later is still the plain
                    ' Text.
                    CType(newField, TextBox).PasswordChar = "*"c
                    newField.Tag = MyXmlRow("Displayname").ToString & "|" & MyXmlRow("Manditory").ToString & "|" & MyXmlRow("Fieldname").ToString

                    ctlControl.Text = MyXmlRow("Displayname").ToString
                    ctlControl.Margin = New Padding(5, 6, 0, 0)
                    newField.Margin = New Padding(10, 0, 100, 0)

                    tblPanel1.Controls.Add(ctlControl)
                    tblPanel1.Controls.Add(newField)
                    numTextBoxes += 1
                Case "5" ' Checkbox
                    newField = New CheckBox
                    ctlControl = New Label
                    newField.Tag = MyXmlRow("Displayname").ToString & "|" & MyXmlRow("Manditory").ToString & "|" & MyXmlRow("Fieldname").ToString

                    newField.Text = MyXmlRow("Displayname").ToString
                    ' The check box shows its own display name, so the label is added empty to
                    ' keep the label and input pairing in the table.
                    ctlControl.Text = ""
                    ctlControl.Margin = New Padding(5, 6, 0, 0)
                    newField.Margin = New Padding(10, 0, 100, 0)

                    ' Place them within the main panel, and give tabbing order
                    newField.Anchor = AnchorStyles.Left Or AnchorStyles.Right

                    tblPanel1.Controls.Add(ctlControl)
                    tblPanel1.Controls.Add(newField)
                    numTextBoxes += 1
            End Select
        Next
        Timer1.Enabled = False
        PanelProgress.Visible = False
        ' Cleared only after every row has been built; it is not reached when a request or
        ' conversion above throws.
        blnCreateForm = False

    End Sub

    ''' <summary>
    ''' Returns True only when every check passes, RegActivate succeeds and
    ''' ActivateAfterregistration returns True. The return value is False on any earlier exit
    ''' because of the assignment below. It throws ApplicationException when either local ID call
    ''' fails.
    ''' </summary>
    Private Function Registration_Process(ByRef pRegErrFlag As Boolean) As Boolean

        Dim ctlControl As Control
        Dim MyXmlRow As DataRow
        Dim ctlTextBoxRegPassword As New Control
        Dim ctlTextBoxRegConfirmPassword As New Control
        Dim ctlTextBoxRegUserame As New Control
        Dim RegError As String
        Dim strEncryptedKey As String
        Dim arrCustInfo() As String = {""}
        Dim strMyXmlDsString As IO.StringWriter
        Dim rKey As String
        Dim RegData As String
        Dim strLicenseNumber As String
        Dim strComputerKey As String
        Dim strInstallationKey As String
        Dim returnResult As Integer


        SetupWebProxy(oCA)
        Registration_Process = False
        ' Start Progress Bar
        Timer1.Enabled = True


        ' Remove all error messages
        For Each ctlControl In Me.tblPanel1.Controls
            ' Old error marks are cleared so that only problems from this attempt are shown. Only the
            ' input fields carry marks; on Mono the provider adds its mark windows to this same
            ' collection, and clearing those too would never end.
            If TypeOf ctlControl Is TextBox Or TypeOf ctlControl Is ComboBox Or TypeOf ctlControl Is CheckBox Then ErrorProvider1.SetError(ctlControl, "")
        Next

        ' Reset here so that the flag reflects only the checks in this call.
        pRegErrFlag = False
        For Each ctlControl In Me.tblPanel1.Controls
            Application.DoEvents()
            If TypeOf ctlControl Is TextBox Or TypeOf ctlControl Is ComboBox Or TypeOf ctlControl Is CheckBox Then
                If ctlControl.Tag Is Nothing Then
                    Continue For
                End If
                ' arrCustInfo is only replaced for input controls with a Tag. Labels keep the
                ' previous input's array, which the text and combo tests below never read because
                ' those tests require an input type.
                arrCustInfo = ctlControl.Tag.ToString.Split("|"c)
                ' Field names are compared case-sensitively, so only "password", "confirmpassword"
                ' and "Username" are recognized.
                If arrCustInfo(2) = "password" Then
                    ctlTextBoxRegPassword = ctlControl
                End If
                If arrCustInfo(2) = "confirmpassword" Then
                    ctlTextBoxRegConfirmPassword = ctlControl
                End If
                If arrCustInfo(2) = "Username" Then
                    ctlTextBoxRegUserame = ctlControl
                End If

            End If

            If TypeOf ctlControl Is TextBox AndAlso ctlControl.Text = "" Then
                ' An empty text box is flagged only when its Tag marks it mandatory with "1";
                ' empty optional fields pass.
                If arrCustInfo(1) = "1" Then
                    ErrorProvider1.SetError(ctlControl, My.Settings.CA_Registration_Mandatory_Text)
                    pRegErrFlag = True
                End If

            End If
            ' Combo boxes are flagged whenever the selected item's text is empty, whatever their
            ' mandatory setting.
            If TypeOf ctlControl Is ComboBox AndAlso CType(ctlControl, ComboBox).SelectedItem.ToString = "" Then
                ErrorProvider1.SetError(ctlControl, My.Settings.CA_Registration_Mandatory_Select)
                pRegErrFlag = True

            End If

        Next
        If Not IsNothing(ctlTextBoxRegPassword) And Not IsNothing(ctlTextBoxRegConfirmPassword) Then
            ' Both boxes are marked on a mismatch so the error icon appears next to each one.
            If ctlTextBoxRegPassword.Text <> ctlTextBoxRegConfirmPassword.Text Then
                ErrorProvider1.SetError(ctlTextBoxRegPassword, My.Settings.CA_Registration_Password_Mismatch)
                ErrorProvider1.SetError(ctlTextBoxRegConfirmPassword, My.Settings.CA_Registration_Password_Mismatch)

                pRegErrFlag = True
            End If
        End If


        If Not IsNothing(ctlTextBoxRegUserame) Then
            Dim strUsernameReply As String

            Try
                ' The name is sent encrypted and the reply decrypted. Exactly "YES" marks the name
                ' as taken; any other reply accepts it. A failed call returns False with the flag
                ' unset, so the caller shows the unsuccessful screen.
                strUsernameReply = oCA.CheckUserName(oProductActivation.Encrypt(ctlTextBoxRegUserame.Text))

            Catch
                Timer1.Enabled = False
                PanelProgress.Visible = False
                MessageBox.Show(My.Settings.CA_CPROT_ERROR_RETURN_CODE_30, My.Settings.CA_Information)
                Exit Function
            End Try
            strUsernameReply = oProductActivation.Decrypt(strUsernameReply)
            If strUsernameReply = "YES" Then
                ErrorProvider1.SetError(ctlTextBoxRegUserame, My.Settings.CA_Registration_Username_NotUnique)
                pRegErrFlag = True

            End If

        End If

        Application.DoEvents()

        ' On any validation error, only the progress is stopped; nothing is sent.
        If pRegErrFlag = True Then
            Timer1.Enabled = False
            PanelProgress.Visible = False
        Else

            ' Each ds row takes its value from the first input whose Tag display name equals the
            ' row's Displayname; rows that match no input keep their current value.
            For Each MyXmlRow In ds.Tables(0).Rows()
                Application.DoEvents()
                For Each ctlControl In tblPanel1.Controls
                    If ctlControl.Tag Is Nothing Then
                        Continue For
                    End If
                    If TypeOf ctlControl Is TextBox Or TypeOf ctlControl Is ComboBox Or TypeOf ctlControl Is CheckBox Then
                        arrCustInfo = ctlControl.Tag.ToString.Split("|"c)
                    End If
                    If (TypeOf ctlControl Is TextBox AndAlso MyXmlRow("Displayname").ToString = arrCustInfo(0)) Then
                        MyXmlRow("value") = ctlControl.Text
                        Exit For
                    End If
                    If (TypeOf ctlControl Is ComboBox AndAlso MyXmlRow("Displayname").ToString = arrCustInfo(0)) Then
                        ' The selected item object itself is stored, not its index.
                        MyXmlRow("value") = CType(ctlControl, ComboBox).SelectedItem
                        Exit For
                    End If
                    If (TypeOf ctlControl Is CheckBox AndAlso MyXmlRow("Displayname").ToString = arrCustInfo(0)) Then
                        If (CType(ctlControl, CheckBox).CheckState = CheckState.Checked) Then
                            ' Check boxes are stored as 1 when checked and 0 otherwise; the
                            ' indeterminate state counts as 0.
                            MyXmlRow("value") = 1
                        Else
                            MyXmlRow("value") = 0
                        End If
                        Exit For
                    End If
                Next
            Next

            strMyXmlDsString = New IO.StringWriter
            ds.DataSetName = "DRegDefault"
            ' Only the first table is written, with its schema inline, after the set is renamed.
            ds.Tables(0).WriteXml(strMyXmlDsString, XmlWriteMode.WriteSchema)

            'remove delimiters
            strLicenseNumber = oProductActivation.RemoveDelimiters(txtLicense.Text)

            returnResult = 0

            strComputerKey = ""
            RegError = ""
            Try
                ' Each ID call fills its string ByRef. A nonzero return code or an exception
                ' becomes an ApplicationException naming the call, so registration never goes
                ' ahead with a missing ID.
                returnResult = oProductActivation.nDisplayInstallationID(strComputerKey)
                If Not returnResult = 0 Then
                    RegError = "nDisplayInstallationID: Execution error [ returnResult=" & returnResult.ToString & "]"
                End If
            Catch ex As Exception

                RegError = "nDisplayInstallationID: Execution error [" & ex.Message & "]"
            End Try

            ' reports name of non function API
            If RegError <> "" Then
                Throw New ApplicationException(RegError)
            End If

            strInstallationKey = ""
            returnResult = 0
            Try
                returnResult = oProductActivation.nGetComputerID(strInstallationKey)
                If Not returnResult = 0 Then
                    RegError = "nGetComputerID: Execution error [ returnResult=" & returnResult.ToString & "]"
                End If
            Catch ex As Exception

                RegError = "nGetComputerID: Execution error [" & ex.Message & "]"
            End Try

            ' reports name of non function API
            If RegError <> "" Then
                Throw New ApplicationException(RegError)
            End If


            ' The key concatenates, in order, the nDisplayInstallationID value, the license number
            ' and the nGetComputerID value. For example, "A" + "123" + "B" gives "A123B", so
            ' reordering these parts changes the key that is sent.
            rKey = strComputerKey + strLicenseNumber + strInstallationKey
            RegData = oProductActivation.Encrypt(strMyXmlDsString.ToString)
            strEncryptedKey = oProductActivation.Encrypt(rKey)


            System.Windows.Forms.Application.DoEvents()

            Try
                ' A failed request shows the message and returns False; ActivateAfterregistration
                ' is not reached.
                oCA.RegActivate(RegData, strEncryptedKey)
            Catch ex As Exception
                MessageBox.Show(My.Settings.CA_CPROT_ERROR_RETURN_CODE_30, My.Settings.CA_Information)
                Exit Function
            End Try

            Application.DoEvents()

            ' The final result comes from ActivateAfterregistration, after the registration data
            ' has already been sent.
            If ActivateAfterregistration() Then

                Registration_Process = True
            Else
                Registration_Process = False
            End If
            Timer1.Enabled = False
            PanelProgress.Visible = False

        End If
    End Function

    Public Function LoadXMLReader(ByVal xml As String) As System.Xml.XmlReader
        Dim comboNameTable As New Xml.NameTable
        Dim nsmgr As New Xml.XmlNamespaceManager(comboNameTable)
        ' Declaring the rk prefix in the parser context lets the combo data use rk: names without
        ' declaring the namespace itself.
        nsmgr.AddNamespace("rk", "urn:combo-items")
        Dim xpc As New System.Xml.XmlParserContext(Nothing, nsmgr, Nothing, System.Xml.XmlSpace.None)

        Dim rs As New System.Xml.XmlReaderSettings
        ' Fragment conformance accepts several top-level elements, so the data need not have a
        ' single root element.
        rs.ConformanceLevel = System.Xml.ConformanceLevel.Fragment

        Return System.Xml.XmlReader.Create(New System.IO.StringReader(xml), rs, xpc)

    End Function


End Class

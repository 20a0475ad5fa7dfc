''' <summary>
''' Drives the wizard's activation screen through its controls, then checks the messages, mode,
''' visible panels and license.dat that result. Most tests start from ActivateScreen, and each
''' disposes its wizard through Using. The xUnit collection named Wizard keeps these tests from
''' running in parallel with each other and with other tests in that collection.
''' </summary>
<Collection("Wizard")>
Public Class ActivationTests

    ''' <summary>
    ''' The wizard is returned undisposed, so the calling test owns it and must dispose it.
    ''' </summary>
    Private Function ActivateScreen() As Wizard
        Dim wizard As New Wizard
        wizard.Form.optActivate.Checked = True
        wizard.Click(wizard.Form.btnContinue)
        Return wizard
    End Function

    <Fact>
    Public Sub LicenceCodeMustBeFifteenOrEighteenDigits()
        Using wizard As Wizard = ActivateScreen()
            ' Without its hyphens this code is fifteen characters but holds letters, so it draws
            ' CA_License_Only_Numbers; "12345-67890" is only ten digits, so it draws
            ' CA_License_Not_Enough_Digits, in that order.
            wizard.Form.txtLicense.Text = "12345-ABCDE-12345"
            wizard.Click(wizard.Form.btnActivate)
            wizard.Form.txtLicense.Text = "12345-67890"
            wizard.Click(wizard.Form.btnActivate)
            Assert.Equal({Wizard.Settings.CA_License_Only_Numbers, Wizard.Settings.CA_License_Not_Enough_Digits}, wizard.Messages)
            ' After both refusals the wizard is still on the activate screen.
            Assert.Equal(ProductActivation.Mode.ActivateApplication, wizard.Mode)
        End Using
    End Sub

    <Fact>
    Public Sub RefusedActivationWritesNoLicenseFile()
        Using wizard As Wizard = ActivateScreen()
            ' No is the answer to the Text_Registration_option prompt; with it the wizard stays on
            ' the activate screen and writes no license.dat.
            wizard.Answer = DialogResult.No
            wizard.Form.txtLicense.Text = Wizard.NewCode()
            wizard.Click(wizard.Form.btnActivate)
            Assert.Equal({Wizard.Settings.Text_Registration_option}, wizard.Messages)
            Assert.Equal(ProductActivation.Mode.ActivateApplication, wizard.Mode)
            Assert.False(File.Exists(Path.Combine(Wizard.Folder, "license.dat")))
        End Using
    End Sub

    <Fact>
    Public Sub AllowedRegistrationAcceptedLeadsToTheRegistrationChoice()
        Using wizard As Wizard = ActivateScreen()
            ' No Answer is set here, unlike the refused case, and the wizard moves on to
            ' CheckRegistration with both registration groups shown.
            wizard.Form.txtLicense.Text = Wizard.NewCode()
            wizard.Click(wizard.Form.btnActivate)
            Assert.Equal(ProductActivation.Mode.CheckRegistration, wizard.Mode)
            Assert.True(wizard.Form.grpAlreadyRegistered.Visible)
            Assert.True(wizard.Form.grpNotRegistered.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SavedLicenceNumberIsShownGrouped()
        ' Clean runs first, so the license.dat written next is the only saved licence the new
        ' wizard can read.
        Wizard.Clean()
        LicenseCheck.oProductActivation.WriteLicenseFile("123456789012345678")
        Using wizard As New Wizard(False)
            wizard.Form.optActivate.Checked = True
            wizard.Click(wizard.Form.btnContinue)
            ' The eighteen stored digits are shown in groups of six.
            Assert.Equal("123456-789012-345678", wizard.Form.txtLicense.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ManualLinkSwitchesToUnlockCodeAndUnlockCodeIsRefused()
        Using wizard As Wizard = ActivateScreen()
            Assert.False(wizard.Form.pnlInstallationID.Visible)
            wizard.ClickLink(wizard.Form.lnklblWebActivate)
            Assert.True(wizard.Form.pnlInstallationID.Visible)
            Assert.Equal(Wizard.Settings.Text_PanelMain_ActivateApplication_EnterUnlockCode, wizard.Form.lblEnterCode.Text)
            Dim installationId As String = ""
            LicenseCheck.oProductActivation.nDisplayInstallationID(installationId)
            ' The expected text is the library's installation ID in groups of four, so sixteen
            ' digits give four groups.
            Assert.Equal(LicenseCheck.oProductActivation.ReformatString(installationId, 4, "-"c), wizard.Form.txtInstallationID.Text)

            wizard.Form.txtUnlockCode.Text = "12a45"
            wizard.Click(wizard.Form.btnActivate)
            wizard.Form.txtUnlockCode.Text = "1234-5678"
            wizard.Click(wizard.Form.btnActivate)
            wizard.Form.txtUnlockCode.Text = "12345-67890"
            wizard.Click(wizard.Form.btnActivate)
            ' Exactly three messages are expected over the link click and the three attempts, and
            ' the run ends in UnsuccessfulActivation instead of staying on the entry screen.
            Assert.Equal({Wizard.Settings.Text_Internet_Connection_Not_Present, Wizard.Settings.CA_UnlockCode_Only_Numbers, Wizard.Settings.CA_UnlockCode_Not_Enough_Digits}, wizard.Messages)
            Assert.Equal(ProductActivation.Mode.UnsuccessfulActivation, wizard.Mode)
            Assert.True(wizard.Form.pnlSuccessfulActivation.Visible)
            Assert.Equal(Wizard.Settings.Text_Title_UnSuccessfulActivation, wizard.Title)
            Assert.False(File.Exists(Path.Combine(Wizard.Folder, "license.dat")))
        End Using
    End Sub

    <Fact>
    Public Sub ManualUnlockShowsOnlyUnlockCodeEntry()
        ' Store lines use the Key=Value form that filechck.lic holds, and Type=Activated counts as
        ' a licence held.
        Using wizard As Wizard = Wizard.WithStore("Type=Activated", "License=123456789012345")
            wizard.ClickLink(wizard.Form.lnklblManualUnlock)
            Assert.Equal(ProductActivation.Mode.ManualActivation, wizard.Mode)
            Assert.True(wizard.Form.pnlActivateApplication.Visible)
            Assert.True(wizard.Form.pnlInstallationID.Visible)
            Assert.Matches("^\d{4}-\d{4}-\d{4}-\d{4}$", wizard.Form.txtInstallationID.Text)
            Assert.False(wizard.Form.lnklblManualActiviate.Visible)
            Assert.False(wizard.Form.lnklblWebActivate.Visible)
            ' Clicking Activate with no unlock code entered still gives
            ' CA_UnlockCode_Only_Numbers.
            wizard.Click(wizard.Form.btnActivate)
            Assert.Equal({Wizard.Settings.CA_UnlockCode_Only_Numbers}, wizard.Messages)
        End Using
    End Sub

End Class

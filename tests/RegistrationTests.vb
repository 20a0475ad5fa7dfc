''' <summary>
''' Walks new licence codes through the registration screens: trying and buying, accepting the trial
''' terms, signing in as an existing user, filling in the generated registration form, and
''' re-entering an already registered code. Every code comes from NewCode so the registration
''' service has not seen it. RegistrationChoice and RegisterNewUser bring each wizard to the screen
''' a test starts from. Field finds the generated form controls by the name stored in their Tag.
''' </summary>
<Collection("Wizard")>
Public Class RegistrationTests

    ''' <summary>The registration choice (screen 10), reached as a user does: a new code, then Yes.</summary>
    Private Function RegistrationChoice(ByVal code As String) As Wizard
        ' The plain constructor cleans the folder, so the new code is unknown and Activate leads
        ' to the registration choice. Messages shown on the way there are cleared, so tests see
        ' only their own.
        Dim wizard As New Wizard
        wizard.Form.optActivate.Checked = True
        wizard.Click(wizard.Form.btnContinue)
        wizard.Form.txtLicense.Text = code
        wizard.Click(wizard.Form.btnActivate)
        Assert.Equal(ProductActivation.Mode.CheckRegistration, wizard.Mode)
        wizard.Messages.Clear()
        Return wizard
    End Function

    Private Function Field(ByVal wizard As Wizard, ByVal name As String) As Control
        ' Tags look like "a|b|name": only the third part is compared, case-sensitively, which is
        ' why "password" and "Username" differ in case. Controls without a Tag are skipped. A Tag
        ' with fewer than three parts throws IndexOutOfRangeException, and no match throws
        ' InvalidOperationException from First.
        Return wizard.Form.tblPanel1.Controls.Cast(Of Control).First(Function(c) c.Tag IsNot Nothing AndAlso c.Tag.ToString.Split("|"c)(2) = name)
    End Function

    ''' <summary>Register now, then a full form for a new user.</summary>
    Private Sub RegisterNewUser(ByVal wizard As Wizard, ByVal username As String, ByVal password As String)
        wizard.Click(wizard.Form.btnRegisterNow)
        Field(wizard, "Username").Text = username
        Field(wizard, "password").Text = password
        Field(wizard, "confirmpassword").Text = password
        ' Index 1 is "France". Index 0 is the empty entry, which counts as no choice.
        CType(Field(wizard, "Country"), ComboBox).SelectedIndex = 1
        wizard.Click(wizard.Form.btnContinue)
    End Sub

    <Fact>
    Public Sub ActivationRequiredScreenOffersTryAndBuy()
        Using wizard As New Wizard
            wizard.Form.optTry.Checked = True
            ' With the application path pointed at the temp folder, the application is not found.
            ' A message appears and the form stays open. Restoring the program folder lets the
            ' second click start the trial and close the form without a second message.
            LicenseCheck.mApplicationPath = Path.GetTempPath().TrimEnd(Path.DirectorySeparatorChar)
            wizard.Click(wizard.Form.btnContinue)
            Assert.Equal({Wizard.Settings.Text_Application_Not_Present}, wizard.Messages)
            Assert.False(wizard.Form.IsDisposed)
            LicenseCheck.mApplicationPath = Wizard.Folder.TrimEnd(Path.DirectorySeparatorChar)
            wizard.Click(wizard.Form.btnContinue)
            Assert.Equal(1, wizard.Messages.Count)
            Assert.True(wizard.Form.IsDisposed)
        End Using
        Using wizard As New Wizard
            ' Buying without a reachable connection reports the missing connection and closes the
            ' wizard.
            wizard.Form.optBuy.Checked = True
            wizard.Click(wizard.Form.btnContinue)
            Assert.Equal({Wizard.Settings.Text_Internet_Connection_Not_Present}, wizard.Messages)
            Assert.True(wizard.Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub TryScreenNeedsTheTermsAccepted()
        Using wizard As New Wizard
            ' The mode is set by reflection and the private ScreenSetup is run to open the trial
            ' screen directly. The Start Trial button follows the accept and decline choices.
            wizard.Mode = ProductActivation.Mode.TryApplication
            wizard.Run("ScreenSetup")
            Assert.True(wizard.Form.pnlTryApplication.Visible)
            Assert.False(wizard.Form.btnStartTrial.Enabled)
            wizard.Form.optAccept.PerformClick()
            Assert.True(wizard.Form.btnStartTrial.Enabled)
            wizard.Form.optDecline.PerformClick()
            Assert.False(wizard.Form.btnStartTrial.Enabled)
            wizard.Form.optAccept.PerformClick()
            wizard.Click(wizard.Form.btnStartTrial)
            Assert.Empty(wizard.Messages)
            Assert.True(wizard.Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub ExistingUserSignsIn()
        ' The user registered in the first wizard is signed in to from a second wizard with a
        ' fresh code.
        Dim username As String = "user" & Wizard.NewCode()
        Using wizard As Wizard = RegistrationChoice(Wizard.NewCode())
            RegisterNewUser(wizard, username, "secret")
            Assert.Equal(ProductActivation.Mode.UnsuccessfulActivation, wizard.Mode)
        End Using
        Using wizard As Wizard = RegistrationChoice(Wizard.NewCode())
            ' The same button is clicked three times. With no username it reports the username,
            ' with no password it reports the password, and with a wrong password it reports both.
            ' Each time the mode stays CheckRegistration.
            wizard.Click(wizard.Form.btnAlreadyRegistered)
            wizard.Form.txtRegisteredUsername.Text = username
            wizard.Click(wizard.Form.btnAlreadyRegistered)
            wizard.Form.txtRegisteredPassword.Text = "wrong"
            wizard.Click(wizard.Form.btnAlreadyRegistered)
            Assert.Equal({Wizard.Settings.Text_PanelMain_Registration_InvalidUsername, Wizard.Settings.Text_PanelMain_Registration_InvalidPassword, Wizard.Settings.Text_PanelMain_Registration_InvalidUsernameAndPassword}, wizard.Messages)
            Assert.Equal(ProductActivation.Mode.CheckRegistration, wizard.Mode)
            wizard.Form.txtRegisteredPassword.Text = "secret"
            wizard.Click(wizard.Form.btnAlreadyRegistered)
            ' The correct password moves the wizard on to the unsuccessful-activation screen.
            Assert.Equal(ProductActivation.Mode.UnsuccessfulActivation, wizard.Mode)
            Assert.True(wizard.Form.PicActFailure.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub RegistrationFormIsBuiltFromTheDefinitionAndChecked()
        Dim taken As String = "user" & Wizard.NewCode()
        Using wizard As Wizard = RegistrationChoice(Wizard.NewCode())
            wizard.Click(wizard.Form.btnRegisterNow)
            Assert.Equal(ProductActivation.Mode.RegisterApplication, wizard.Mode)
            Dim country As ComboBox = CType(Field(wizard, "Country"), ComboBox)
            ' The country list is built from the definition with an empty first entry, so a fresh
            ' combo box counts as unselected. The password field is masked with "*" and Newsletter
            ' is a check box.
            Assert.Equal({"", "France", "Germany", "United Kingdom", "United States"}, country.Items.Cast(Of String))
            Assert.Equal("*"c, CType(Field(wizard, "password"), TextBox).PasswordChar)
            Assert.IsType(Of CheckBox)(Field(wizard, "Newsletter"))

            ' An empty submit marks the mandatory text and selection fields with their own
            ' messages and leaves the optional Company field unmarked.
            wizard.Click(wizard.Form.btnContinue)
            Assert.Equal(ProductActivation.Mode.RegisterApplication, wizard.Mode)
            Assert.Equal(Wizard.Settings.CA_Registration_Mandatory_Text, wizard.Form.ErrorProvider1.GetError(Field(wizard, "Username")))
            Assert.Equal(Wizard.Settings.CA_Registration_Mandatory_Select, wizard.Form.ErrorProvider1.GetError(country))
            Assert.Equal("", wizard.Form.ErrorProvider1.GetError(Field(wizard, "Company")))

            Field(wizard, "Username").Text = taken
            Field(wizard, "password").Text = "one"
            Field(wizard, "confirmpassword").Text = "two"
            ' Index 2 is "Germany". The mismatch is reported on both password fields, while the
            ' now-filled Username loses its error.
            country.SelectedIndex = 2
            wizard.Click(wizard.Form.btnContinue)
            Assert.Equal(ProductActivation.Mode.RegisterApplication, wizard.Mode)
            Assert.Equal(Wizard.Settings.CA_Registration_Password_Mismatch, wizard.Form.ErrorProvider1.GetError(Field(wizard, "password")))
            Assert.Equal(Wizard.Settings.CA_Registration_Password_Mismatch, wizard.Form.ErrorProvider1.GetError(Field(wizard, "confirmpassword")))
            Assert.Equal("", wizard.Form.ErrorProvider1.GetError(Field(wizard, "Username")))

            Field(wizard, "confirmpassword").Text = "one"
            ' Matching passwords let the form go through without any message box.
            wizard.Click(wizard.Form.btnContinue)
            Assert.Equal(ProductActivation.Mode.UnsuccessfulActivation, wizard.Mode)
            Assert.Empty(wizard.Messages)
        End Using
        ' A second registration with the username just taken is refused on the Username field and
        ' is not sent on.
        Using wizard As Wizard = RegistrationChoice(Wizard.NewCode())
            wizard.Click(wizard.Form.btnRegisterNow)
            Field(wizard, "Username").Text = taken
            wizard.Click(wizard.Form.btnContinue)
            Assert.Equal(Wizard.Settings.CA_Registration_Username_NotUnique, wizard.Form.ErrorProvider1.GetError(Field(wizard, "Username")))
        End Using
    End Sub

    <Fact>
    Public Sub RegisteredCodeIsActivatedWithoutAsking()
        ' The code is registered through the form first. Entering it again in a new wizard shows
        ' one message, stays on the activation screen and writes no license.dat.
        Dim code As String = Wizard.NewCode()
        Using wizard As Wizard = RegistrationChoice(code)
            RegisterNewUser(wizard, "user" & code, "pw")
        End Using
        Using wizard As New Wizard
            wizard.Form.optActivate.Checked = True
            wizard.Click(wizard.Form.btnContinue)
            wizard.Form.txtLicense.Text = code
            wizard.Click(wizard.Form.btnActivate)
            Assert.Equal({"This code has already been registered."}, wizard.Messages)
            Assert.Equal(ProductActivation.Mode.ActivateApplication, wizard.Mode)
            Assert.False(File.Exists(Path.Combine(Wizard.Folder, "license.dat")))
        End Using
    End Sub

End Class

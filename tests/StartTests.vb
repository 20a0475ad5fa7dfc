''' <summary>
''' Checks which screen the wizard opens for each licence-store state, which is written before the
''' form loads through WithStore. It also checks the audit of a clock set back, a missing licensing
''' library, the trial and lease countdowns, and the round trip of the cipher.
''' </summary>
<Collection("Wizard")>
Public Class StartTests

    <Fact>
    Public Sub StartOpensTheScreenTheLicenceStatusCallsFor()
        Using wizard As New Wizard
            ' A clean folder has no store, so activation is required. The licensing library
            ' reports version 5.9.3.
            Assert.Equal(ProductActivation.Mode.ActivationRequired, wizard.Mode)
            Assert.True(wizard.Form.pnlActivationRequired.Visible)
            Assert.Equal("5.9.3", LicenseCheck.oProductActivation.Version)
        End Using
        Using wizard As Wizard = Wizard.WithStore("Type=Activated", "License=123456789012345")
            Assert.Equal(ProductActivation.Mode.DeactivateApplication, wizard.Mode)
            Assert.True(wizard.Form.pnlDeactivateApplication.Visible)
        End Using
        ' A store marked Removed also leads to the activation-required screen, but the licence
        ' summary reports the removal.
        Using wizard As Wizard = Wizard.WithStore("Type=Removed")
            Assert.Equal(ProductActivation.Mode.ActivationRequired, wizard.Mode)
            Assert.Equal(Wizard.Settings.CA_Status_License_Removed, LicenseCheck.oProductActivation.LicenseSummary)
        End Using
    End Sub

    <Fact>
    Public Sub ClockSetBackFailsTheAuditAndCloses()
        ' LastRun lies two days after now, so the start fails the audit with the return-code-99
        ' message and the wizard closes.
        Using wizard As Wizard = Wizard.WithStore("Type=Trial", "Expires=" & Date.Today.AddDays(10).ToString("yyyy-MM-dd"), "LastRun=" & Date.Now.AddDays(2).ToString("o"))
            Assert.Equal({Wizard.Settings.CA_CPROT_ERROR_RETURN_CODE_99}, wizard.Messages)
            Assert.True(wizard.Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub MissingLicensingLibraryStopsTheStart()
        Wizard.Clean()
        ' The temp folder holds no licensing library, so nReturnVersion throws an exception whose
        ' message is the missing-library setting.
        LicenseCheck.mApplicationPath = Path.GetTempPath()
        Dim failure As Exception = Assert.ThrowsAny(Of Exception)(Sub() LicenseCheck.oProductActivation.nReturnVersion())
        Assert.Equal(Wizard.Settings.CA_FILECHCK_MISSING, failure.Message)
    End Sub

    <Fact>
    Public Sub TrialScreenShowsTheDaysLeft()
        ' An expiry 12 days ahead gives "Trial Left 12 days", a progress value of 12 and the title
        ' "Trial" plus the application name. Trying is offered and deactivating is not.
        Using wizard As Wizard = Wizard.WithStore("Type=Trial", "Expires=" & Date.Today.AddDays(12).ToString("yyyy-MM-dd"))
            Assert.Equal(ProductActivation.Mode.TrialApplication, wizard.Mode)
            Assert.Equal("Trial Left 12 days", wizard.Form.grpTrailPeriod.Text)
            Assert.Equal("Trial " & Wizard.Settings.Application_Name, wizard.Title)
            Assert.Equal(12, wizard.Form.uprgbar.Value)
            Assert.True(wizard.Form.optTrialTry.Visible)
            Assert.False(wizard.Form.optTrialDeactivate.Visible)
            wizard.Form.optTrialActivate.Checked = True
            wizard.Click(wizard.Form.btnContinue)
            Assert.Equal(ProductActivation.Mode.ActivateApplication, wizard.Mode)
        End Using
    End Sub

    <Fact>
    Public Sub ExpiredLeaseOffersDeactivationAndAnEmptyBar()
        ' A lease that ended three days ago shows the lease-expired text and a bar of 0 rather
        ' than a negative value. Trying is hidden, and deactivating leads to the deactivation
        ' screen with Back shown.
        Using wizard As Wizard = Wizard.WithStore("Type=Lease", "License=123456789012345", "Expires=" & Date.Today.AddDays(-3).ToString("yyyy-MM-dd"))
            Assert.Equal(ProductActivation.Mode.TrialApplication, wizard.Mode)
            Assert.Equal(Wizard.Settings.CA_Lease_Expired, wizard.Form.grpTrailPeriod.Text)
            Assert.Equal(0, wizard.Form.uprgbar.Value)
            Assert.False(wizard.Form.optTrialTry.Visible)
            wizard.Form.optTrialDeactivate.Checked = True
            wizard.Click(wizard.Form.btnContinue)
            Assert.Equal(ProductActivation.Mode.DeactivateApplication, wizard.Mode)
            Assert.True(wizard.Form.btnBack.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub UsesTrialCountsUses()
        Using wizard As Wizard = Wizard.WithStore("Type=Uses", "Uses=1")
            Assert.Equal(ProductActivation.Mode.TrialApplication, wizard.Mode)
            ' One remaining use is worded in the singular, "1 use".
            Assert.Equal("Lease Left 1 use", wizard.Form.grpTrailPeriod.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CipherRoundTripsEveryValue()
        Dim cipher As New LicenseCheck.clsProductActivation
        ' The cases cover the empty string, plain text and markup with a non-ASCII letter. The
        ' last assertion shows that Encrypt changes the text rather than passing it through.
        For Each text As String In {"", "REGISTERED", "<x>ü</x>"}
            Assert.Equal(text, cipher.Decrypt(cipher.Encrypt(text)))
        Next
        Assert.NotEqual("REGISTERED", cipher.Encrypt("REGISTERED"))
    End Sub

End Class

''' <summary>
''' Starts the wizard on a store marked as activated and checks the deactivation paths: closing
''' without deactivating, returning a licence, manual removal, and certificate import and export.
''' Each test begins in DeactivateScreen, which must write the store, the licence file and,
''' optionally, filechck.ini before the wizard starts. Message boxes are answered with the harness's
''' Answer, which is Yes unless a test sets it.
''' </summary>
<Collection("Wizard")>
Public Class DeactivationTests

    ''' <summary>
    ''' The fifteen digits appear on screen in groups of five, as "12345-67890-12345".
    ''' </summary>
    Private Const Licence As String = "123456789012345"

    ''' <summary>
    ''' Clean resets the folder and the LicenseCheck globals first. The optional ini then switches
    ''' the manual-deactivation link to the certificate screens. New Wizard(False) skips a second
    ''' Clean, so the store, licence file and ini written here are still there when the form loads.
    ''' </summary>
    Private Function DeactivateScreen(Optional ByVal certificates As Boolean = False) As Wizard
        Wizard.Clean()
        If certificates Then File.WriteAllLines(Path.Combine(Wizard.Folder, "filechck.ini"), {"UsesLicenseCertificate=1", "ActivationMethod=1"})
        Wizard.WriteStore("Type=Activated", "License=" & Licence)
        LicenseCheck.oProductActivation.WriteLicenseFile(Licence)
        Return New Wizard(False)
    End Function

    <Fact>
    Public Sub NoRunsTheApplicationAndCloses()
        Using wizard As Wizard = DeactivateScreen()
            ' The text box is prefilled from the licence file, grouped in fives.
            Assert.Equal("12345-67890-12345", wizard.Form.txtDeactivateLN.Text)
            wizard.Form.optDeactivateNo.Checked = True
            wizard.Click(wizard.Form.btnContinue)
            Assert.Empty(wizard.Messages)
            Assert.True(wizard.Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub ReturnChecksTheNumberAndIsRefusedByTheServer()
        Using wizard As Wizard = DeactivateScreen()
            wizard.Form.optDeactivateYes.Checked = True
            ' The four-digit number is rejected with the cannot-retrieve message and leaves the
            ' screen open for another try.
            wizard.Form.txtDeactivateLN.Text = "1234"
            wizard.Click(wizard.Form.btnContinue)
            Assert.Equal({Wizard.Settings.CA_Cannot_Retrieve_Deactiavate}, wizard.Messages)
            ' With the right number, the second click adds no message box. The form stays open and
            ' the store still reads Activated, so nothing was removed.
            wizard.Form.txtDeactivateLN.Text = Licence
            wizard.Click(wizard.Form.btnContinue)
            Assert.Equal(1, wizard.Messages.Count)
            Assert.False(wizard.Form.IsDisposed)
            Assert.Contains("Type=Activated", Wizard.Store())
        End Using
    End Sub

    <Fact>
    Public Sub ManualRemovalGivesProofOfRemovalAndANewInstallationId()
        Using wizard As Wizard = DeactivateScreen()
            Dim before As String = ""
            ' The installation ID is captured before removal so the test can show that removal
            ' issues a different one. ReformatString groups the raw ID in fours so it compares
            ' with the dashed text box.
            LicenseCheck.oProductActivation.nDisplayInstallationID(before)
            wizard.ClickLink(wizard.Form.lnklblManualDeactivation)
            Assert.Equal(ProductActivation.Mode.ManualDeactivation, wizard.Mode)
            wizard.Click(wizard.Form.btnRemove)
            ' The confirmation is answered Yes by default. Then success is reported, a removal
            ' code in three groups of four appears, the button is disabled and the store turns to
            ' Removed.
            Assert.Equal({"Are you sure?", Wizard.Settings.Text_PanelMain_DeActivateApplication_Successful}, wizard.Messages)
            Assert.Matches("^\d{4}-\d{4}-\d{4}$", wizard.Form.txtRemovalCode.Text)
            Assert.Matches("^\d{4}-\d{4}-\d{4}-\d{4}$", wizard.Form.txtInstallationID2.Text)
            Assert.NotEqual(LicenseCheck.oProductActivation.ReformatString(before, 4, "-"c), wizard.Form.txtInstallationID2.Text)
            Assert.False(wizard.Form.btnRemove.Enabled)
            Assert.Contains("Type=Removed", Wizard.Store())
        End Using
    End Sub

    <Fact>
    Public Sub RemovalNeedsALicenceAndAConfirmation()
        Using wizard As Wizard = DeactivateScreen()
            wizard.ClickLink(wizard.Form.lnklblManualDeactivation)
            ' Answering No leaves the store Activated. The store is then rewritten as Removed, so
            ' a Yes on the second confirmation finds no licence and produces no removal code.
            wizard.Answer = DialogResult.No
            wizard.Click(wizard.Form.btnRemove)
            Assert.Contains("Type=Activated", Wizard.Store())
            Wizard.WriteStore("Type=Removed")
            wizard.Answer = DialogResult.Yes
            wizard.Click(wizard.Form.btnRemove)
            Assert.Equal({"Are you sure?", "Are you sure?"}, wizard.Messages)
            Assert.Equal("", wizard.Form.txtRemovalCode.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ImportCertificateIsPrefilledAndRefused()
        ' True writes the ini, so this link leads to the import-certificate screen, prefilled with
        ' the grouped licence and a four-group installation ID.
        Using wizard As Wizard = DeactivateScreen(True)
            wizard.ClickLink(wizard.Form.lnklblImportCertificate2)
            Assert.Equal(ProductActivation.Mode.ImportCertificate, wizard.Mode)
            Assert.Equal("12345-67890-12345", wizard.Form.txtImportLN.Text)
            Assert.Matches("^\d{4}-\d{4}-\d{4}-\d{4}$", wizard.Form.txtInstallationID3.Text)
            ' The padded text is not a certificate the library accepts, so the wizard moves to the
            ' unsuccessful-activation screen and shows the failure picture.
            wizard.Form.txtLicenseCertificate.Text = "  some certificate  "
            wizard.Click(wizard.Form.btnImportCertificate)
            Assert.Equal(ProductActivation.Mode.UnsuccessfulActivation, wizard.Mode)
            Assert.True(wizard.Form.PicActFailure.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ExportCertificateTakesTheLicenceOff()
        Using wizard As Wizard = DeactivateScreen(True)
            ' With certificates enabled, the same link that opens manual removal elsewhere opens
            ' the export-certificate screen.
            wizard.ClickLink(wizard.Form.lnklblManualDeactivation)
            Assert.Equal(ProductActivation.Mode.ExportCertificate, wizard.Mode)
            Assert.Equal("12345-67890-12345", wizard.Form.txtExportLN.Text)
            wizard.Click(wizard.Form.btnExportCertificate)
            Assert.Equal({"Are you sure?", Wizard.Settings.Text_PanelMain_DeActivateApplication_Successful}, wizard.Messages)
            ' The exported certificate starts with the raw fifteen-digit licence followed by a
            ' dash. Once exported, the button is disabled and the store reads Removed.
            Assert.StartsWith(Licence & "-", wizard.Form.txtExportCertificate.Text)
            Assert.False(wizard.Form.btnExportCertificate.Enabled)
            Assert.Contains("Type=Removed", Wizard.Store())
        End Using
    End Sub

    <Fact>
    Public Sub ExportRefusesAnotherLicenceNumber()
        Using wizard As Wizard = DeactivateScreen(True)
            wizard.ClickLink(wizard.Form.lnklblManualDeactivation)
            ' "12A" fails the format check with the cannot-retrieve message. "999999999999999"
            ' passes the check and reaches the confirmation, but it is not the stored licence, so
            ' no certificate is produced and the button stays enabled.
            wizard.Form.txtExportLN.Text = "12A"
            wizard.Click(wizard.Form.btnExportCertificate)
            wizard.Form.txtExportLN.Text = "999999999999999"
            wizard.Click(wizard.Form.btnExportCertificate)
            Assert.Equal({Wizard.Settings.CA_Cannot_Retrieve_Deactiavate, "Are you sure?"}, wizard.Messages)
            Assert.Equal("", wizard.Form.txtExportCertificate.Text)
            Assert.True(wizard.Form.btnExportCertificate.Enabled)
        End Using
    End Sub

End Class

''' <summary>
''' Drives the activation wizard through the Wizard harness to check that the copied installation ID
''' pastes back unchanged and that the About dialog shows the assembly version. The xUnit collection
''' attribute keeps these tests from running in parallel with the other "Wizard" classes, which
''' share the program folder and LicenseCheck's shared fields.
''' </summary>
<Collection("Wizard")>
Public Class ClipboardAndAboutTests

    <Fact>
    Public Sub CopyInstallationIdThenPasteIntoTheLicenceBox()
        Using wizard As New Wizard
            wizard.Form.optActivate.Checked = True
            wizard.Click(wizard.Form.btnContinue)
            wizard.ClickLink(wizard.Form.lnklblManualActiviate)
            Dim installationId As String = wizard.Form.txtInstallationID.Text
            Assert.Matches("^\d{4}-\d{4}-\d{4}-\d{4}$", installationId)

            wizard.Click(wizard.Form.btnCopy_InstallationID)
            wizard.Click(wizard.Form.btnPaste)

            Assert.Equal(installationId, wizard.Form.txtLicense.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AboutLinkShowsTheProgramVersion()
        Using wizard As New Wizard
            Dim version As String = Nothing
            ' The harness closes the About dialog after this handler runs, so the label is read
            ' inside the handler. If the dialog never opens, version stays Nothing and the
            ' assertion fails.
            wizard.OnDialog = Sub(dialog) version = CType(dialog, LicenseCheck.HelpAbout).lblVersion.Text
            wizard.ClickLink(wizard.Form.LinkLabel1)
            Assert.Equal(GetType(LicenseCheck.ProductActivation).Assembly.GetName().Version.ToString(), version)
        End Using
    End Sub

End Class

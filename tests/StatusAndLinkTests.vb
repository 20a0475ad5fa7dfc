''' <summary>
''' Checks the Status dialog opened from the wizard's help button, including the licence details it
''' shows and writes to the console, and how it checks, saves and removes the proxy settings in
''' proxy.dat. It also checks the messages shown when the vendor and support links cannot be opened.
''' ShowStatus opens the dialog, while each test's handler edits it before the harness closes it.
''' </summary>
<Collection("Wizard")>
Public Class StatusAndLinkTests

    Private Function ShowStatus(ByVal wizard As Wizard, ByVal edit As Action(Of LicenseCheck.Status)) As String
        ' Console output is captured because the status line is written there and not to a
        ' control.
        Dim output As New StringWriter
        Dim console As TextWriter = System.Console.Out
        wizard.OnDialog = Sub(dialog) edit(CType(dialog, LicenseCheck.Status))
        System.Console.SetOut(output)
        Try
            ' The form's help-button handler opens the Status dialog. Console.Out is restored in
            ' Finally, so an exception does not leave later tests writing into this StringWriter.
            wizard.Raise(wizard.Form, "OnHelpButtonClicked", New System.ComponentModel.CancelEventArgs)
        Finally
            System.Console.SetOut(console)
        End Try
        Return output.ToString
    End Function

    <Fact>
    Public Sub StatusDialogSavesTheProxyForTheNextStart()
        Dim computerId As String = "", installationId As String = "", shown As String = ""
        Dim expires As Date = Date.Today.AddDays(10)
        Using wizard As Wizard = Wizard.WithStore("Type=Trial", "Expires=" & expires.ToString("yyyy-MM-dd"))
            ' The IDs are read from the library beforehand to build the expected text. The
            ' installation ID comes raw and is grouped in fours by ReformatString.
            LicenseCheck.oProductActivation.nGetComputerID(computerId)
            LicenseCheck.oProductActivation.nDisplayInstallationID(installationId)
            Dim line As String = ShowStatus(wizard, Sub(status)
                                                        ' The fields are read before any edit, joined with
                                                        ' "|" so a mismatch points to one part.
                                                        shown = status.txtComputerID.Text & " " & status.txtInstallationID.Text & "|" & status.txtLicenseStatus1.Text & "|" & status.txtLicenseStatus2.Text & "|" & status.txtFilechckVersion.Text
                                                        status.chkProxy.Checked = True
                                                        status.txtPortNumber.Text = "abc"
                                                        ' Each close checks the settings. The first close
                                                        ' fails on the empty server, the second on the
                                                        ' non-numeric port, and the third, with 3128, is
                                                        ' accepted. This gives exactly the two messages
                                                        ' asserted below, and the dialog never closes the
                                                        ' wizard.
                                                        status.btnClose.PerformClick()
                                                        status.txtProxyServer.Text = "proxy.example"
                                                        status.btnClose.PerformClick()
                                                        status.txtPortNumber.Text = "3128"
                                                        status.btnClose.PerformClick()
                                                    End Sub)
            Dim expiry As String = Wizard.Settings.Text_Status_Expires & " " & expires.ToShortDateString()
            Assert.Equal(computerId & " " & LicenseCheck.oProductActivation.ReformatString(installationId, 4, "-"c) & "|" & Wizard.Settings.CA_Status_Evaluation_Mode & "|" & expiry & "|5.9.3", shown)
            Assert.Contains(LicenseCheck.oProductActivation.ReformatString(installationId, 4, "-"c) & " " & Wizard.Settings.CA_Status_Evaluation_Mode & " " & expiry, line)
            Assert.Equal({Wizard.Settings.CA_Proxy_Server_Invalid, Wizard.Settings.CA_Proxy_Port_Invalid}, wizard.Messages)
            Assert.False(wizard.Form.IsDisposed)
        End Using
        LicenseCheck.oProductActivation = New LicenseCheck.clsProductActivation
        Using wizard As New Wizard(False)
            Assert.Equal(New Uri("http://proxy.example:3128/"), CType(LicenseCheck.oCA.Proxy, System.Net.WebProxy).Address)
            ShowStatus(wizard, Sub(status)
                                   Assert.True(status.chkProxy.Checked)
                                   ' Turning the proxy off and closing deletes the saved file.
                                   status.chkProxy.Checked = False
                                   status.btnClose.PerformClick()
                               End Sub)
            Assert.False(File.Exists(Path.Combine(Wizard.Folder, "proxy.dat")))
        End Using
    End Sub

    <Fact>
    Public Sub SavedCredentialsNeedAPassword()
        Using wizard As New Wizard
            ShowStatus(wizard, Sub(status)
                                   status.chkProxy.Checked = True
                                   status.txtProxyServer.Text = "proxy.example"
                                   status.txtPortNumber.Text = "8080"
                                   ' Saving authentication with a username but no password is
                                   ' refused with one message, and nothing is saved.
                                   status.chkSaveAuthentication.Checked = True
                                   status.txtProxyUsername.Text = "user"
                                   status.btnClose.PerformClick()
                               End Sub)
            Assert.Equal({"Proxy Password is invalid"}, wizard.Messages)
            Assert.False(File.Exists(Path.Combine(Wizard.Folder, "proxy.dat")))
        End Using
    End Sub

    <Fact>
    Public Sub LinksReportWhenNothingCanOpenThem()
        Using wizard As New Wizard
            ' The logo click and the support link each report one message when nothing can open
            ' them: first the missing connection, then the missing email client.
            wizard.Raise(wizard.Form.picVendorLogo, "OnClick", EventArgs.Empty)
            wizard.ClickLink(wizard.Form.lnklblSupportEmailText)
            Assert.Equal({Wizard.Settings.Text_Internet_Connection_Not_Present, Wizard.Settings.Text_Email_Client_Not_Present}, wizard.Messages)
        End Using
    End Sub

End Class

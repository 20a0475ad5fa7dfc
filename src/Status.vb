' Shows a fixed-size status dialog that, on load, fills its boxes from the shared
' oProductActivation object (installation ID, license summary, expiry, version, computer ID and
' any proxy settings) and writes a one-line summary to the console. ScreenConfigure sets the
' labels from My.Settings before the values are read. A PortNumber above zero marks a saved proxy.
' btnClose_Click validates the proxy tab, then either saves the proxy file and the object's proxy
' fields or deletes the file and clears those fields, and closes the dialog. Two buttons copy the
' IDs to the clipboard.
Option Strict On
Option Explicit On
Imports System
Imports System.Windows.Forms
Imports System.IO
Imports System.Net

Public Class Status
    Private mControlActivation_Version As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Some error reporting stuff
    Private errorWriter As TextWriter = Console.Error
    '***************************************************************
    'MAIN
    '***************************************************************
    Private Sub Status_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The dialog is made fixed-size and centred, and its labels are set, before any activation
        ' calls run.
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MinimizeBox = False
        Me.MaximizeBox = False
        Me.CenterToScreen()
        ScreenConfigure()

        Dim nRet As Integer
        Dim nCount As Integer
        Dim sException As String
        Dim sText As String

        nRet = 0
        nCount = 0
        sException = ""
        sText = ""

        Dim strHostName As String
        Dim strIPAddress As String
        Dim sInstallationID As String
        Dim sComputerID As String

        ' Any exception from the audit call is swallowed so that loading carries on to the ID and
        ' status fields.
        Try
            'This calls the function to retrieve the license and number of legacy network licenses
            nRet = oProductActivation.nAuditLicense(nCount)
        Catch oException As Exception
        End Try

        ' The call fills this string by reference. If the call throws, the caught message replaces
        ' sText instead of being added to it.
        sInstallationID = ""
        Try
            'This calls the function to get the Installation ID
            nRet = oProductActivation.nDisplayInstallationID(sInstallationID)
            If nRet <> 0 Then
                'Messages or actions can be taken on the return code nRet.
            End If
        Catch oException As Exception
            'The content of the string contains the exception message.
            sText = oException.Message
        End Try

        If sException <> "" Then
            Throw New ApplicationException(sException)
        End If

        strHostName = Dns.GetHostName()
        ' Takes the first address the resolver returns for this host. A host with no addresses
        ' would make AddressList(0) throw, and nothing here catches it.
        strIPAddress = Dns.GetHostByName(strHostName).AddressList(0).ToString()
        ' The console line is built as computer name, address, installation ID, license summary
        ' and, when shown, the expiry text, each followed by a space.
        sText = sText & My.Computer.Name & " " & strIPAddress & " "

        txtInstallationID.Text = oProductActivation.ReformatString(sInstallationID, 4, "-"c)
        sText = sText & txtInstallationID.Text & " "
        txtLicenseStatus1.Text = oProductActivation.LicenseSummary
        sText = sText & txtLicenseStatus1.Text & " "

        ' The expiry part appears only while the date is today or later; a past expiry leaves it
        ' out of the line and its box.
        If oProductActivation.ExpiryDate >= Today Then
            txtLicenseStatus2.Text = My.Settings.Text_Status_Expires & " " & _
            oProductActivation.ExpiryDate.ToShortDateString()
            sText = sText & txtLicenseStatus2.Text & " "
        End If
        txtFilechckVersion.Text = oProductActivation.Version

        sComputerID = "" 'Initialise variable ready for the nGetComputerID function
        'Check to see if Computer activation is licensed.
        Try
            ' As with the installation ID call, a thrown exception replaces sText with its
            ' message. Because everything else has already been added, the console line then holds
            ' only that message.
            nRet = oProductActivation.nGetComputerID(sComputerID)
            If nRet <> 0 Then
                'Messages or actions can be taken on the return code nRet.
            End If
        Catch oException As Exception
            'The content of the string contains the exception message.
            sText = oException.Message
        End Try


        txtComputerID.Text = sComputerID
        btnClose.Text = My.Settings.Text_Status_Close

        ' The proxy fields and checkbox are filled only when a port is stored. The credentials and
        ' the save-authentication box are filled only when a username is also set.
        If oProductActivation.PortNumber > 0 Then
            txtProxyServer.Text = oProductActivation.ProxyServer
            txtPortNumber.Text = oProductActivation.PortNumber.ToString
            chkProxy.Checked = True
            If oProductActivation.ProxyUsername <> "" Then
                txtProxyUsername.Text = oProductActivation.ProxyUsername
                txtProxyPassword.Text = oProductActivation.ProxyPassword
                chkSaveAuthentication.Checked = True
            End If
        End If

        ' The status line goes to the console; the dialog then shows the IDs and proxy settings.
        Console.WriteLine(sText)

    End Sub

    '*********************************************************************
    'Configures field in the form according
    'to labels in the language table
    '*********************************************************************
    Private Sub ScreenConfigure()

        ' Every label, tab and button caption comes from My.Settings, so the dialog's wording
        ' changes with those settings rather than with the code.
        lblLicenseStatus.Text = My.Settings.Text_Status_LicenseStatus
        lblInstallationID2.Text = My.Settings.Text_Status_InstallationID
        lblComputerID.Text = My.Settings.Text_Status_ComputerID
        lblVersion.Text = My.Settings.Text_Status_FilechckVersion

        tabProxy.Text = My.Settings.Text_Status_ProxySettings
        chkProxy.Text = My.Settings.Text_Status_UseProxy
        lblProxyServer.Text = My.Settings.Text_Status_ProxyServer
        lblPortNumber.Text = My.Settings.Text_Status_ProxyPort
        lblProxyOptionalAuthentication.Text = My.Settings.Text_Status_OptionalAuthentication
        lblProxyUsername.Text = My.Settings.Text_Status_Username
        lblProxyPassword.Text = My.Settings.Text_Status_Password
        chkSaveAuthentication.Text = My.Settings.Text_Status_SaveAuthenticationInformation

        lnklblDiagnostics.Text = My.Settings.Text_Status_Diagnostics
        btnClose.Text = My.Settings.Text_Status_Close

    End Sub

    Private Sub btnCopy_InstallationID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy_InstallationID.Click
        ' The True argument keeps the text on the clipboard after the application exits.
        Clipboard.SetDataObject(txtInstallationID.Text, True)
    End Sub
    Private Sub btnCopy_ComputerID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy_ComputerID.Click
        Clipboard.SetDataObject(txtComputerID.Text, True)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Dim sProxyServer As String
        Dim sPortNumber As String
        Dim sProxyUsername As String
        Dim sProxyPassword As String

        If chkProxy.Checked = True Then

            'Proxy connection required
            sProxyServer = txtProxyServer.Text.Trim
            sPortNumber = txtPortNumber.Text.Trim
            sProxyUsername = txtProxyUsername.Text.Trim
            sProxyPassword = txtProxyPassword.Text.Trim

            If sProxyServer.Length = 0 Then
                MessageBox.Show(My.Settings.CA_Proxy_Server_Invalid, _
                My.Settings.CA_Information)
                Exit Sub
            End If

            ' IsNumeric rejects an empty or non-numeric entry before CInt is reached.
            If Not IsNumeric(sPortNumber) Then
                MessageBox.Show(My.Settings.CA_Proxy_Port_Invalid, _
                My.Settings.CA_Information)
                Exit Sub
            End If

            ' For example, "8080" passes, "-1" fails the sign test and "1234567" fails the
            ' seven-character length test. Each failed check leaves the dialog open for
            ' correction.
            If CInt(sPortNumber) < 0 Or sPortNumber.Length > 6 Then
                MessageBox.Show(My.Settings.CA_Proxy_Port_Invalid, _
                My.Settings.CA_Information)
                Exit Sub
            End If

            ' Credentials are required only when they are to be saved. Otherwise they are blanked,
            ' so the proxy file and object hold none.
            If chkSaveAuthentication.Checked = True Then
                If sProxyUsername = "" Then
                    MessageBox.Show("Proxy Username is invalid", _
                    My.Settings.CA_Information)
                    Exit Sub
                End If

                If sProxyPassword = "" Then
                    MessageBox.Show("Proxy Password is invalid", _
                    My.Settings.CA_Information)
                    Exit Sub
                End If
            Else
                sProxyUsername = ""
                sProxyPassword = ""
            End If

            Dim nPortNumber As Integer = CInt(sPortNumber)


            ' The proxy file is written first. The shared object's fields are then set to the same
            ' values, which the next Status_Load reads back.
            oProductActivation.SaveProxyFile(sProxyServer, nPortNumber, sProxyUsername, sProxyPassword)
            oProductActivation.ProxyServer = sProxyServer
            oProductActivation.PortNumber = nPortNumber
            oProductActivation.ProxyUsername = sProxyUsername
            oProductActivation.ProxyPassword = sProxyPassword

        Else
            'Proxy connection not required
            oProductActivation.DeleteProxyFile()
            ' Resetting PortNumber to zero is what makes Status_Load leave the proxy tab unchecked
            ' next time.
            oProductActivation.ProxyServer = ""
            oProductActivation.PortNumber = 0
            oProductActivation.ProxyUsername = ""
            oProductActivation.ProxyPassword = ""

        End If

        ' Reached only after every check above has passed, or when the proxy box is unchecked.
        Me.Close()
        Me.Dispose()

    End Sub
    Private Sub lnklblDiagnostics_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblDiagnostics.LinkClicked
        System.Diagnostics.Process.Start("http://www.activation-support.example/ECOSYSTEM/tutorial/Diagnostics.htm")
    End Sub

    ''' <summary>
    ''' Exit codes: nSuccess is 0 and nError is 1.
    ''' </summary>
    Enum ExitCode
        nSuccess = 0
        nError = 1
    End Enum
End Class

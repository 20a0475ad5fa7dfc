Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' The wizard's licensing object (modVar.oProductActivation): proxy values and the proxy and
''' license files in the program folder, the grouping of codes, the cipher for the registration
''' service's traffic, the service and activation page addresses, and the n... calls, which go to
''' the licensing library filechck.dll in the program folder (0 = success).
''' </summary>
Public Class clsProductActivation

    ''' <summary>
    ''' Callers fill these proxy fields themselves: ReadProxyFile and SaveProxyFile pass their
    ''' values as arguments and never touch these fields.
    ''' </summary>
    Public ProxyServer As String = ""
    Public PortNumber As Integer
    Public ProxyUsername As String = ""
    Public ProxyPassword As String = ""

    ''' <summary>
    ''' The n... calls fill these fields: nReturnVersion sets Version, nGetComputerID sets
    ''' ComputerID, and nAuditLicense sets the licence fields from LicenseStatus to LicenseSummary.
    ''' </summary>
    Public Version As String = ""
    Public ComputerID As String = ""
    Public LicenseStatus As String = ""
    Public PeriodType As String = ""
    Public LicensePeriod As Integer
    Public ExpiryDate As Date
    Public LicenseNumber As String = ""
    Public LicenseSummary As String = ""

    Private Const ProxyFileName As String = "proxy.dat"
    Private Const LicenseFileName As String = "license.dat"
    ''' <summary>
    ''' SHA-256 of fixed text gives a 32-byte AES-256 key that is the same for every instance. That
    ''' is why ControlActivation, which makes its own instance of this class, can decrypt what the
    ''' wizard encrypts.
    ''' </summary>
    Private Shared ReadOnly CipherKey() As Byte = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes("LicenseCheck.clsProductActivation"))

    ''' <summary>
    ''' Library() loads this on first use and keeps it for the life of the instance. It is typed
    ''' Object, so every call through it is late bound, which compiles only with Option Strict Off.
    ''' </summary>
    Private mLibrary As Object

#Region "Files"
    ''' <summary>
    ''' When no file exists the ByRef arguments keep their values. Otherwise the file must decrypt
    ''' to at least four line-feed-separated values in SaveProxyFile's order; fewer values throw
    ''' IndexOutOfRangeException, and a port that is not a number throws InvalidCastException.
    ''' </summary>
    Public Sub ReadProxyFile(ByRef server As String, ByRef port As Integer, ByRef user As String, ByRef password As String)
        Dim file As String = Path.Combine(mApplicationPath, ProxyFileName)
        If Not System.IO.File.Exists(file) Then Exit Sub
        Dim values() As String = Decrypt(System.IO.File.ReadAllText(file)).Split(ControlChars.Lf)
        server = values(0)
        port = CInt(values(1))
        user = values(2)
        password = values(3)
    End Sub

    Public Sub SaveProxyFile(ByVal server As String, ByVal port As Integer, ByVal user As String, ByVal password As String)
        ' Overwrites any earlier file, and writes the fields in the order that ReadProxyFile reads
        ' them by index.
        System.IO.File.WriteAllText(Path.Combine(mApplicationPath, ProxyFileName), Encrypt(String.Join(ControlChars.Lf, New String() {server, port.ToString, user, password})))
    End Sub

    Public Sub DeleteProxyFile()
        ' File.Delete raises no error when the file is absent.
        System.IO.File.Delete(Path.Combine(mApplicationPath, ProxyFileName))
    End Sub

    ''' <summary>
    ''' False when the file is missing or holds only whitespace. A blank file still sets licence to
    ''' "", while a missing file leaves it unchanged.
    ''' </summary>
    Public Function ReadLicenseFile(ByRef licence As String) As Boolean
        Dim file As String = Path.Combine(mApplicationPath, LicenseFileName)
        If Not System.IO.File.Exists(file) Then Return False
        licence = System.IO.File.ReadAllText(file).Trim
        Return licence <> ""
    End Function

    ''' <summary>
    ''' Unlike the proxy file, the licence is stored as plain text, exactly as given.
    ''' </summary>
    Public Sub WriteLicenseFile(ByVal licence As String)
        System.IO.File.WriteAllText(Path.Combine(mApplicationPath, LicenseFileName), licence)
    End Sub
#End Region

#Region "Codes and cipher"
    ''' <summary>
    ''' Strips only hyphens and spaces, so "123456-789012-345678" becomes "123456789012345678" and
    ''' any other character stays.
    ''' </summary>
    Public Function RemoveDelimiters(ByVal text As String) As String
        Return text.Replace("-", "").Replace(" ", "")
    End Function

    ''' <summary>
    ''' Groups run from the left and the last group may be shorter: "12345" with 4 gives "1234-5",
    ''' and an empty text gives "". groupLength must be positive for the loop to advance.
    ''' </summary>
    Public Function ReformatString(ByVal text As String, ByVal groupLength As Integer, ByVal delimiter As Char) As String
        Dim groups As New List(Of String)
        For i As Integer = 0 To text.Length - 1 Step groupLength
            groups.Add(text.Substring(i, Math.Min(groupLength, text.Length - i)))
        Next
        Return String.Join(delimiter, groups.ToArray)
    End Function

    ''' <summary>
    ''' Each call makes a fresh Aes with the fixed key and a 16-byte IV of zeros, and keeps the
    ''' defaults of CBC mode with PKCS7 padding.
    ''' </summary>
    Private Function Cipher() As SymmetricAlgorithm
        Dim algorithm As SymmetricAlgorithm = Aes.Create()
        algorithm.Key = CipherKey
        algorithm.IV = New Byte(15) {}
        Return algorithm
    End Function

    ''' <summary>
    ''' UTF-8, then AES, then Base64. Padding always adds at least one byte, so five characters, or
    ''' even an empty text, become one 16-byte block and 24 Base64 characters.
    ''' </summary>
    Public Function Encrypt(ByVal text As String) As String
        Dim data() As Byte = Encoding.UTF8.GetBytes(text)
        Return Convert.ToBase64String(Cipher().CreateEncryptor().TransformFinalBlock(data, 0, data.Length))
    End Function

    ''' <summary>
    ''' Text that is not Base64 throws a FormatException. RegisterExisting in the service catches
    ''' failures from Decrypt and answers ERROR.
    ''' </summary>
    Public Function Decrypt(ByVal text As String) As String
        Dim data() As Byte = Convert.FromBase64String(text)
        Return Encoding.UTF8.GetString(Cipher().CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
    End Function
#End Region

#Region "Addresses"
    ''' <summary>
    ''' The service address comes from the application settings; only the two page addresses below
    ''' use cActivationURL.
    ''' </summary>
    Public ReadOnly Property WebServiceURL() As String
        Get
            Return My.Settings.ControlActivation_RenleRex_ControlActivation
        End Get
    End Property

    Public ReadOnly Property ActivateURL() As String
        Get
            Return cActivationURL & "/ECOSYSTEM/activate.aspx"
        End Get
    End Property

    Public ReadOnly Property DeactivateURL() As String
        Get
            Return cActivationURL & "/ECOSYSTEM/deactivate.aspx"
        End Get
    End Property
#End Region

#Region "Licensing library"
    ''' <summary>
    ''' filechck.dll from the program folder; an ApplicationException with CA_FILECHCK_MISSING when
    ''' it cannot be loaded.
    ''' </summary>
    Private Function Library() As Object
        ' A failed load leaves mLibrary Nothing, so the next call tries to load again.
        If mLibrary Is Nothing Then
            Try
                ' Loads the assembly from the program folder and creates filechck.Library with its
                ' parameterless constructor.
                mLibrary = Activator.CreateInstanceFrom(Path.Combine(mApplicationPath, "filechck.dll"), "filechck.Library").Unwrap()
            Catch ex As Exception
                ' The cause is dropped, so every load failure, whether a missing file or a missing
                ' type, gives the same message.
                Throw New ApplicationException(My.Settings.CA_FILECHCK_MISSING)
            End Try
        End If
        Return mLibrary
    End Function

    Public Function nReturnVersion() As Integer
        ' The library writes the version into the Version field through the ByRef argument.
        Return Library.ReturnVersion(Version)
    End Function

    Public Function nGetHostName() As Integer
        Return Library.GetHostName()
    End Function

    ''' <summary>
    ''' Audits the licence store, then reads the licence. A failed audit (a clock set back) throws
    ''' an ApplicationException with the text of its return code.
    ''' </summary>
    Public Function nAuditLicense(ByRef count As Integer) As Integer
        ' A non-zero code picks the setting named after it: the stub's ComputerBackdated, 99,
        ' looks up CA_CPROT_ERROR_RETURN_CODE_99.
        Dim returnCode As Integer = Library.AuditLicense(count)
        If returnCode <> 0 Then
            Throw New ApplicationException(My.Settings("CA_CPROT_ERROR_RETURN_CODE_" & returnCode.ToString))
        End If
        ' The library fills the five licence fields by reference. Its return code is handed back
        ' to the caller, but LicenseSummary is set whatever that code is.
        returnCode = Library.ReadLicense(LicenseStatus, PeriodType, LicensePeriod, ExpiryDate, LicenseNumber)
        Select Case LicenseStatus
            Case "Activated"
                LicenseSummary = My.Settings.CA_Status_Unlimited_License
            Case "Lease-Activated"
                LicenseSummary = My.Settings.CA_Status_Product_Leased
            Case "Lease-Expired"
                LicenseSummary = My.Settings.CA_Status_Lease_Expired
            Case "Evaluation-Ok"
                LicenseSummary = My.Settings.CA_Status_Evaluation_Mode
            Case "Evaluation-Expired"
                LicenseSummary = My.Settings.CA_Status_Evaluation_Expired
            Case "Deactivated"
                LicenseSummary = My.Settings.CA_Status_License_Removed
            Case "Indeterminate"
                LicenseSummary = My.Settings.CA_Status_Indeterminate
            ' Any status not listed above, such as the stub's "None" for an empty store, is
            ' treated as having no licence.
            Case Else
                LicenseSummary = My.Settings.CA_Status_No_License
        End Select
        Return returnCode
    End Function

    Public Function nUsesLicenseCertificate() As Integer
        Return Library.UsesLicenseCertificate()
    End Function

    Public Function nGetActivationMethod() As Integer
        Return Library.GetActivationMethod()
    End Function

    Public Function nDisplayInstallationID(ByRef installationID As String) As Integer
        Return Library.DisplayInstallationID(installationID)
    End Function

    Public Function nGetComputerID(ByRef id As String) As Integer
        Dim returnCode As Integer = Library.GetComputerID(id)
        ' Keeps a copy of the ID for later use.
        ComputerID = id
        Return returnCode
    End Function

    ''' <summary>
    ''' Like the pass-throughs below, this returns the library's code unchanged and does not refresh
    ''' the status fields the way nAuditLicense does.
    ''' </summary>
    Public Function nInternetActivate(ByVal licence As String) As Integer
        Return Library.InternetActivate(licence)
    End Function

    Public Function nReturnLicense(ByVal licence As String) As Integer
        Return Library.ReturnLicense(licence)
    End Function

    Public Function nInstallLicense(ByVal code As String) As Integer
        Return Library.InstallLicense(code)
    End Function

    Public Function nRemoveLicense(ByRef removalCode As String) As Integer
        Return Library.RemoveLicense(removalCode)
    End Function

    Public Function nExportLicense(ByVal licence As String, ByRef certificate As String) As Integer
        Return Library.ExportLicense(licence, certificate)
    End Function
#End Region

End Class

' Stand-in for the registration web service that RenleRex.ControlActivation calls, which cannot be
' had here. Every argument arrives encrypted and every answer leaves encrypted, with the wizard's
' own clsProductActivation.Encrypt and Decrypt. The registration form's definition and its lists
' are data files in App_Data; the registrations (users and licence codes) are kept in
' App_Data/registrations.xml, so they last between runs.
Imports System.Web.Services

<WebService(Namespace:="http://tempuri.org/")> _
<WebServiceBinding(ConformsTo:=WsiProfiles.BasicProfile1_1)> _
Public Class ControlActivation
    Inherits WebService

    Private Shared ReadOnly StoreLock As New Object
    Private ReadOnly Cipher As New LicenseCheck.clsProductActivation

    Private Function DataFile(ByVal name As String) As String
        Return Path.Combine(Server.MapPath("~/App_Data"), Path.GetFileName(name))
    End Function

    ' Users (Username, Password as SHA-256 hex) and Licenses (LicenseCode, Username).
    Private Function ReadRegistrations() As DataSet
        Dim registrations As New DataSet("Registrations")
        If File.Exists(DataFile("registrations.xml")) Then
            registrations.ReadXml(DataFile("registrations.xml"), XmlReadMode.ReadSchema)
        Else
            registrations.Tables.Add("Users").Columns.Add("Username")
            registrations.Tables("Users").Columns.Add("Password")
            registrations.Tables.Add("Licenses").Columns.Add("LicenseCode")
            registrations.Tables("Licenses").Columns.Add("Username")
        End If
        Return registrations
    End Function

    Private Function Hash(ByVal password As String) As String
        Return BitConverter.ToString(System.Security.Cryptography.SHA256.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(password))).Replace("-", "")
    End Function

    Private Function FindUser(ByVal registrations As DataSet, ByVal username As String) As DataRow
        For Each user As DataRow In registrations.Tables("Users").Rows
            If String.Equals(CStr(user("Username")), username, StringComparison.OrdinalIgnoreCase) Then Return user
        Next
        Return Nothing
    End Function

    Private Function IsRegistered(ByVal registrations As DataSet, ByVal licenseCode As String) As Boolean
        Return registrations.Tables("Licenses").Select("LicenseCode = '" & licenseCode.Replace("'", "''") & "'").Length > 0
    End Function

    Private Sub RegisterLicense(ByVal registrations As DataSet, ByVal licenseCode As String, ByVal username As String)
        If Not IsRegistered(registrations, licenseCode) Then registrations.Tables("Licenses").Rows.Add(licenseCode, username)
        registrations.WriteXml(DataFile("registrations.xml"), XmlWriteMode.WriteSchema)
    End Sub

    <WebMethod()> _
    Public Function CheckRegistration(ByVal LicenseCode As String) As String
        SyncLock StoreLock
            If IsRegistered(ReadRegistrations(), Cipher.Decrypt(LicenseCode)) Then Return Cipher.Encrypt("REGISTERED")
        End SyncLock
        Return Cipher.Encrypt(System.Configuration.ConfigurationManager.AppSettings("RegistrationPolicy"))
    End Function

    ' The definition for the language where there is one (RegDefinition.fr.xml), else RegDefinition.xml.
    <WebMethod()> _
    Public Function GetRegDefinition(ByVal LicenseCode As String, ByVal Language As String) As String
        Dim file As String = DataFile("RegDefinition." & Cipher.Decrypt(Language) & ".xml")
        If Not System.IO.File.Exists(file) Then file = DataFile("RegDefinition.xml")
        Dim definition As New DataSet
        definition.ReadXml(file, XmlReadMode.ReadSchema)
        Dim writer As New StringWriter
        definition.WriteXml(writer, XmlWriteMode.WriteSchema)
        Return Cipher.Encrypt(writer.ToString)
    End Function

    <WebMethod()> _
    Public Function GetComboData(ByVal XMLFilename As String) As String
        Return Cipher.Encrypt(File.ReadAllText(DataFile(Cipher.Decrypt(XMLFilename))))
    End Function

    <WebMethod()> _
    Public Function CheckUserName(ByVal Username As String) As String
        SyncLock StoreLock
            Return Cipher.Encrypt(IIf(FindUser(ReadRegistrations(), Cipher.Decrypt(Username)) Is Nothing, "NO", "YES"))
        End SyncLock
    End Function

    ' RegData is the filled-in definition; ActData is the installation ID (16 digits), the
    ' licence code and the computer ID (12 digits), one after the other.
    <WebMethod()> _
    Public Function RegActivate(ByVal RegData As String, ByVal ActData As String) As String
        Dim form As New DataSet
        form.ReadXml(New StringReader(Cipher.Decrypt(RegData)), XmlReadMode.ReadSchema)
        Dim key As String = Cipher.Decrypt(ActData)
        Dim username As String = "", password As String = ""
        For Each field As DataRow In form.Tables(0).Rows
            If CStr(field("Fieldname")) = "Username" Then username = CStr(field("value"))
            If CStr(field("Fieldname")) = "password" Then password = CStr(field("value"))
        Next
        SyncLock StoreLock
            Dim registrations As DataSet = ReadRegistrations()
            If username = "" OrElse key.Length <= 28 OrElse FindUser(registrations, username) IsNot Nothing Then Return Cipher.Encrypt("ERROR")
            registrations.Tables("Users").Rows.Add(username, Hash(password))
            RegisterLicense(registrations, key.Substring(16, key.Length - 28), username)
        End SyncLock
        Return Cipher.Encrypt("OKAY")
    End Function

    <WebMethod()> _
    Public Function RegisterExisting(ByVal Username As String, ByVal Password As String, ByVal LicenseCode As String) As String
        Dim clearUsername, clearPassword, clearLicenseCode As String
        Try
            clearUsername = Cipher.Decrypt(Username)
            clearPassword = Cipher.Decrypt(Password)
            clearLicenseCode = Cipher.Decrypt(LicenseCode)
        Catch ex As Exception
            Return Cipher.Encrypt("ERROR")
        End Try
        SyncLock StoreLock
            Dim registrations As DataSet = ReadRegistrations()
            Dim user As DataRow = FindUser(registrations, clearUsername)
            If user Is Nothing OrElse CStr(user("Password")) <> Hash(clearPassword) Then Return Cipher.Encrypt("INVALID")
            RegisterLicense(registrations, clearLicenseCode, CStr(user("Username")))
        End SyncLock
        Return Cipher.Encrypt("OKAY")
    End Function

End Class

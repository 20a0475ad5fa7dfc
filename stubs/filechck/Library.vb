' Stand-in for the licensing library filechck.dll, which cannot be had here. It keeps this
' computer's licence in a plain store file beside it (filechck.lic, lines of Key=Value): no file
' means no licence. Only a test or a tester writes a licence or a trial into the store. The
' licence server behind it always refuses, and no unlock code or certificate is ever accepted.
' The product's configuration is read from filechck.ini beside it (UsesLicenseCertificate=,
' ActivationMethod=), both 0 when absent.
Public Class Library

    Private Const RefusedByServer As Integer = 69   ' License number not authorized.
    Private Const BadUnlockCode As Integer = 3
    Private Const FindEntryFailure As Integer = 16
    Private Const WrongLicenseNumber As Integer = 22
    Private Const ComputerBackdated As Integer = 99

    Private ReadOnly mFolder As String = Path.GetDirectoryName(GetType(Library).Assembly.Location)

    Private ReadOnly Property StorePath() As String
        Get
            Return Path.Combine(mFolder, "filechck.lic")
        End Get
    End Property

    Private Function ReadPairs(ByVal file As String) As Dictionary(Of String, String)
        Dim pairs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        If System.IO.File.Exists(file) Then
            For Each line As String In System.IO.File.ReadAllLines(file)
                Dim i As Integer = line.IndexOf("="c)
                If i > 0 Then pairs(line.Substring(0, i).Trim) = line.Substring(i + 1).Trim
            Next
        End If
        Return pairs
    End Function

    Private Function Value(ByVal pairs As Dictionary(Of String, String), ByVal key As String) As String
        If pairs.ContainsKey(key) Then Return pairs(key)
        Return ""
    End Function

    Private Sub WriteStore(ByVal store As Dictionary(Of String, String))
        Dim lines As New List(Of String)
        For Each pair As KeyValuePair(Of String, String) In store
            lines.Add(pair.Key & "=" & pair.Value)
        Next
        System.IO.File.WriteAllLines(StorePath, lines.ToArray)
    End Sub

    ' Digits drawn from a hash of the text, so the same text always gives the same digits.
    Private Function Digits(ByVal text As String, ByVal count As Integer) As String
        Dim hash() As Byte = System.Security.Cryptography.SHA256.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(text))
        Dim result As New System.Text.StringBuilder
        For i As Integer = 0 To count - 1
            result.Append(hash(i Mod hash.Length) Mod 10)
        Next
        Return result.ToString
    End Function

    Private Function ComputerSeed() As String
        Dim seed As String = Environment.MachineName
        If System.IO.File.Exists("/etc/machine-id") Then seed &= "|" & System.IO.File.ReadAllText("/etc/machine-id").Trim
        Return seed
    End Function

    Private Function InstallationID(ByVal store As Dictionary(Of String, String)) As String
        Return Digits(ComputerSeed() & "|installation|" & Value(store, "Installation"), 16)
    End Function

    ' A store holds a licence while it names a type that has not been taken off.
    Private Function HoldsLicense(ByVal store As Dictionary(Of String, String)) As Boolean
        Return Value(store, "Type") <> "" AndAlso Value(store, "Type") <> "Removed"
    End Function

    ' Takes the licence off this computer; the next installation ID differs from the last.
    Private Sub TakeOff(ByVal store As Dictionary(Of String, String))
        store("Type") = "Removed"
        store("Installation") = (Val(Value(store, "Installation")) + 1).ToString
        WriteStore(store)
    End Sub

    Public Function ReturnVersion(ByRef version As String) As Integer
        version = "5.9.3"
        Return 0
    End Function

    Public Function GetHostName() As Integer
        If System.Net.Dns.GetHostName() = "" Then Return 30
        Return 0
    End Function

    ' A clock set back before the last run recorded in the store fails the audit.
    Public Function AuditLicense(ByRef count As Integer) As Integer
        count = 0
        If Not System.IO.File.Exists(StorePath) Then Return 0
        Dim store As Dictionary(Of String, String) = ReadPairs(StorePath)
        Dim lastRun As Date
        If Date.TryParse(Value(store, "LastRun"), Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.RoundtripKind, lastRun) AndAlso lastRun > Date.Now Then
            Return ComputerBackdated
        End If
        store("LastRun") = Date.Now.ToString("o")
        WriteStore(store)
        Return 0
    End Function

    ' Status, period type, days (or uses) left, expiry date and licence number of the store.
    Public Function ReadLicense(ByRef status As String, ByRef periodType As String, ByRef period As Integer, ByRef expiryDate As Date, ByRef licenseNumber As String) As Integer
        Dim store As Dictionary(Of String, String) = ReadPairs(StorePath)
        Dim licenseType As String = Value(store, "Type")
        periodType = ""
        period = 0
        expiryDate = Date.MinValue
        licenseNumber = Value(store, "License")
        If Value(store, "Expires") <> "" Then
            expiryDate = Date.ParseExact(Value(store, "Expires"), "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
            period = CInt((expiryDate - Date.Today).TotalDays)
        End If
        Select Case licenseType
            Case ""
                status = "None"
            Case "Removed"
                status = "Deactivated"
            Case "Activated"
                status = "Activated"
            Case "Trial", "Demo"
                periodType = licenseType
                status = IIf(period < 0, "Evaluation-Expired", "Evaluation-Ok")
            Case "Lease"
                periodType = licenseType
                status = IIf(period < 0, "Lease-Expired", "Lease-Activated")
            Case "Uses"
                periodType = licenseType
                period = CInt(Val(Value(store, "Uses")))
                status = IIf(period <= 0, "Evaluation-Expired", "Evaluation-Ok")
            Case Else
                status = "Indeterminate"
        End Select
        Return 0
    End Function

    ' A number from the product's configuration, filechck.ini; 0 when it is not set.
    Private Function Setting(ByVal key As String) As Integer
        Return CInt(Val(Value(ReadPairs(Path.Combine(mFolder, "filechck.ini")), key)))
    End Function

    Public Function UsesLicenseCertificate() As Integer
        Return Setting("UsesLicenseCertificate")
    End Function

    Public Function GetActivationMethod() As Integer
        Return Setting("ActivationMethod")
    End Function

    Public Function DisplayInstallationID(ByRef id As String) As Integer
        id = InstallationID(ReadPairs(StorePath))
        Return 0
    End Function

    Public Function GetComputerID(ByRef id As String) As Integer
        id = Digits(ComputerSeed() & "|computer", 12)
        Return 0
    End Function

    ' The licence server always refuses.
    Public Function InternetActivate(ByVal licenseNumber As String) As Integer
        Return RefusedByServer
    End Function

    Public Function ReturnLicense(ByVal licenseNumber As String) As Integer
        Return RefusedByServer
    End Function

    ' No keys exist, so no unlock code or activation certificate is ever accepted.
    Public Function InstallLicense(ByVal code As String) As Integer
        Return BadUnlockCode
    End Function

    Public Function RemoveLicense(ByRef removalCode As String) As Integer
        Dim store As Dictionary(Of String, String) = ReadPairs(StorePath)
        If Not HoldsLicense(store) Then Return FindEntryFailure
        removalCode = Digits(InstallationID(store) & "|removed|" & Value(store, "License"), 12)
        TakeOff(store)
        Return 0
    End Function

    Public Function ExportLicense(ByVal licenseNumber As String, ByRef certificate As String) As Integer
        Dim store As Dictionary(Of String, String) = ReadPairs(StorePath)
        If Not HoldsLicense(store) OrElse Value(store, "License") <> licenseNumber Then Return WrongLicenseNumber
        certificate = licenseNumber & "-" & Digits(InstallationID(store) & "|exported|" & licenseNumber, 32)
        TakeOff(store)
        Return 0
    End Function

End Class

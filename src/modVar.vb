Module modVar

    'Used for different baseline silent demo URLs.
    Public Const cTrustedActivationURL As String = "http://www.secure-licensing.example"
    Public Const cMeltetorURL As String = "http://www.vendor.example/products"
    Public Const cActivationURL As String = "http://www.activation-service.example"
    Public Const cDiagnosticsURL As String = "http://www.activation-service.example/ECOSYSTEM/tutorial/Diagnostics.htm"

    Public oProductActivation As New clsProductActivation

    Public mApplicationPath As String = Application.StartupPath

    Public oCA As New RenleRex.ControlActivation

    ''' <summary>
    ''' An empty ProxyServer clears any proxy left by an earlier call.
    ''' </summary>
    Public Sub SetupWebProxy(ByRef parmoCA As RenleRex.ControlActivation)
        parmoCA.Url = oProductActivation.WebServiceURL
        If oProductActivation.ProxyServer <> "" Then
            Dim oWebp As New System.Net.WebProxy(oProductActivation.ProxyServer, oProductActivation.PortNumber)
            ' Credentials are attached only when a user name is given, and the password may be
            ' empty.
            If oProductActivation.ProxyUsername <> "" Then
                oWebp.Credentials = New System.Net.NetworkCredential(oProductActivation.ProxyUsername, oProductActivation.ProxyPassword, Nothing)
            End If
            parmoCA.Proxy = oWebp
        Else
            parmoCA.Proxy = Nothing
        End If
    End Sub

    Public Function GetProxyServerName() As String

        'This will get the default machine proxy and retrieve the proxy name.
        ' Any failure, such as no default proxy address, returns "Not Specified" instead of
        ' raising an exception.
        Try
            Return System.Net.WebProxy.GetDefaultProxy.Address.Host
        Catch
            Return "Not Specified"
        End Try

    End Function

    Public Function GetProxyServerPort() As String

        'This will get the default machine proxy and retrieve the proxy port.
        ' Can also return "Not Specified", so check before treating the result as a number.
        Try
            Return System.Net.WebProxy.GetDefaultProxy.Address.Port.ToString
        Catch
            Return "Not Specified"
        End Try

    End Function

End Module

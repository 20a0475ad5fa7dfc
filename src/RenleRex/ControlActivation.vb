' Wraps a remote SOAP service so the rest of the program can call ten license and registration
' operations, either blocking or in the background. Each operation has a function that waits and
' returns the single string the service sends back. It also has two Async overloads that start the
' same request and report the outcome through a matching Completed event. The endpoint is read
' from application settings when the object is built. A flag shared by the constructor, Url and
' UseDefaultCredentials decides whether a later endpoint change may switch default credentials off
' again.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RenleRex
    
    ''' <summary>
    ''' Every operation sends its arguments as a wrapped literal document message, so the order of
    ''' each Object array must follow the parameter order of the attributed function. The Shadows
    ''' members below take effect only when the instance is reached through this type, not through a
    ''' base-class reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ControlActivationSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class ControlActivation
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback passed to InvokeAsync for CheckRegistration. This field and the nine like it
        ''' start as Nothing, are filled on the first asynchronous call of their operation, and are
        ''' reused after that.
        ''' </summary>
        Private CheckRegistrationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRegDefinitionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LoadTrialNotesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTrialRegDefinitionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckUserNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TrialRegActivateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegisterExistingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegActivateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetComboDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTrialComboDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the choice about default credentials counts as deliberate. While it is False,
        ''' the Url setter may turn default credentials off again when the endpoint leaves a local
        ''' server.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' This assignment goes through the shadowed Url setter below, so that setter's
            ' credential check also runs during construction.
            Me.Url = My.MySettings.Default.ControlActivation_RenleRex_ControlActivation
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Assigning through the shadowed property also sets
                ' useDefaultCredentialsSetExplicitly to True as a side effect.
                Me.UseDefaultCredentials = true
                ' The flag is reset after that assignment, not before, so the credentials count as
                ' an automatic choice that a later move to a remote URL can undo. Swapping the two
                ' lines would keep default credentials on for any endpoint set later.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other endpoint the choice is treated as settled, so later Url changes
                ' never touch UseDefaultCredentials on their own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Hides the base Url so that changing the endpoint can undo default credentials that were
        ''' switched on automatically.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old URL was local, nobody set the
                ' credentials explicitly, and the new URL is not local. Example: moving from
                ' localhost on port 8080 to a remote host turns default credentials off, while
                ' moving from localhost 8080 to localhost 9090 keeps them. A malformed new value
                ' throws here, before anything is assigned.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Sets the base property directly so the flag stays False. Using the shadowed
                    ' setter would wrongly mark the choice as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Hides the base property so that any assignment, by a caller or by the constructor,
        ''' records that the choice was made on purpose.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event CheckRegistrationCompleted As CheckRegistrationCompletedEventHandler
        
        '''<remarks/>
        Public Event GetRegDefinitionCompleted As GetRegDefinitionCompletedEventHandler
        
        '''<remarks/>
        Public Event LoadTrialNotesCompleted As LoadTrialNotesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetTrialRegDefinitionCompleted As GetTrialRegDefinitionCompletedEventHandler
        
        '''<remarks/>
        Public Event CheckUserNameCompleted As CheckUserNameCompletedEventHandler
        
        '''<remarks/>
        Public Event TrialRegActivateCompleted As TrialRegActivateCompletedEventHandler
        
        '''<remarks/>
        Public Event RegisterExistingCompleted As RegisterExistingCompletedEventHandler
        
        '''<remarks/>
        Public Event RegActivateCompleted As RegActivateCompletedEventHandler
        
        '''<remarks/>
        Public Event GetComboDataCompleted As GetComboDataCompletedEventHandler
        
        '''<remarks/>
        Public Event GetTrialComboDataCompleted As GetTrialComboDataCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckRegistration", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckRegistration(ByVal LicenseCode As String) As String
            ' Blocks until the reply arrives. Invoke returns the response values as an array, and
            ' the one string the service answers with is at index 0. A SOAP fault comes back as an
            ' exception thrown from Invoke, not as a return value.
            Dim results() As Object = Me.Invoke("CheckRegistration", New Object() {LicenseCode})
            ' If that element is Nothing, CType gives Nothing rather than throwing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckRegistrationAsync(ByVal LicenseCode As String)
            ' Delegates to the overload below with no user state, so the UserState seen in the
            ' Completed event is Nothing.
            Me.CheckRegistrationAsync(LicenseCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckRegistrationAsync(ByVal LicenseCode As String, ByVal userState As Object)
            ' The delegate is created only once and then cached, so repeated calls reuse the same
            ' callback instead of making a new one each time.
            If (Me.CheckRegistrationOperationCompleted Is Nothing) Then
                Me.CheckRegistrationOperationCompleted = AddressOf Me.OnCheckRegistrationOperationCompleted
            End If
            ' Returns at once. The base class sends the request and later calls the cached
            ' callback with the results, any error, the cancelled flag and this userState.
            ' CancelAsync uses that same userState to find the call.
            Me.InvokeAsync("CheckRegistration", New Object() {LicenseCode}, Me.CheckRegistrationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base class's completion data into this operation's event. It runs for every
        ''' completion, including ones that failed or were cancelled.
        ''' </summary>
        Private Sub OnCheckRegistrationOperationCompleted(ByVal arg As Object)
            ' CheckRegistrationCompletedEvent is the hidden backing field Visual Basic creates for
            ' the event. When no handler is attached, the reply is dropped without being read.
            If (Not (Me.CheckRegistrationCompletedEvent) Is Nothing) Then
                ' The argument arrives as Object because SendOrPostCallback is untyped, so it is
                ' cast back to the InvokeCompletedEventArgs that InvokeAsync supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is passed on without checking Error or Cancelled here.
                ' Handlers must look at those before they use the result.
                RaiseEvent CheckRegistrationCompleted(Me, New CheckRegistrationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRegDefinition", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRegDefinition(ByVal LicenseCode As String, ByVal Language As String) As String
            ' Sends LicenseCode and then Language as the two wrapped request elements. The reply
            ' is again the first and only result.
            Dim results() As Object = Me.Invoke("GetRegDefinition", New Object() {LicenseCode, Language})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRegDefinitionAsync(ByVal LicenseCode As String, ByVal Language As String)
            ' With no user state, completions of overlapping calls reach the handler and cannot be
            ' told apart by UserState.
            Me.GetRegDefinitionAsync(LicenseCode, Language, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRegDefinitionAsync(ByVal LicenseCode As String, ByVal Language As String, ByVal userState As Object)
            If (Me.GetRegDefinitionOperationCompleted Is Nothing) Then
                Me.GetRegDefinitionOperationCompleted = AddressOf Me.OnGetRegDefinitionOperationCompleted
            End If
            ' InvokeAsync finds the serialization layout through the synchronous method of the
            ' same name. This array must therefore follow GetRegDefinition's parameter order, and
            ' renaming one method without the other breaks the call.
            Me.InvokeAsync("GetRegDefinition", New Object() {LicenseCode, Language}, Me.GetRegDefinitionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Works the same way as the CheckRegistration callback: it wraps the results for the
        ''' GetRegDefinition event only when a handler is attached.
        ''' </summary>
        Private Sub OnGetRegDefinitionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRegDefinitionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRegDefinitionCompleted(Me, New GetRegDefinitionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LoadTrialNotes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoadTrialNotes(ByVal CustomerID As String, ByVal ProductID As String, ByVal Language As String) As String
            ' The three identifiers go out in the order CustomerID, ProductID, Language. Swapping
            ' two of them in the array would still compile, because every element is a String.
            Dim results() As Object = Me.Invoke("LoadTrialNotes", New Object() {CustomerID, ProductID, Language})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LoadTrialNotesAsync(ByVal CustomerID As String, ByVal ProductID As String, ByVal Language As String)
            ' Forwards to the four-argument overload with no user state.
            Me.LoadTrialNotesAsync(CustomerID, ProductID, Language, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LoadTrialNotesAsync(ByVal CustomerID As String, ByVal ProductID As String, ByVal Language As String, ByVal userState As Object)
            If (Me.LoadTrialNotesOperationCompleted Is Nothing) Then
                Me.LoadTrialNotesOperationCompleted = AddressOf Me.OnLoadTrialNotesOperationCompleted
            End If
            ' The argument order matches LoadTrialNotes so that each value is written under the
            ' right request element.
            Me.InvokeAsync("LoadTrialNotes", New Object() {CustomerID, ProductID, Language}, Me.LoadTrialNotesOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoadTrialNotesOperationCompleted(ByVal arg As Object)
            If (Not (Me.LoadTrialNotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied one to one into the
                ' LoadTrialNotes event arguments.
                RaiseEvent LoadTrialNotesCompleted(Me, New LoadTrialNotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTrialRegDefinition", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTrialRegDefinition(ByVal CustomerID As String, ByVal ProductID As String, ByVal Language As String) As String
            ' Takes the same three inputs in the same order as LoadTrialNotes but calls a
            ' different remote operation. The single string reply is taken from index 0.
            Dim results() As Object = Me.Invoke("GetTrialRegDefinition", New Object() {CustomerID, ProductID, Language})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTrialRegDefinitionAsync(ByVal CustomerID As String, ByVal ProductID As String, ByVal Language As String)
            Me.GetTrialRegDefinitionAsync(CustomerID, ProductID, Language, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTrialRegDefinitionAsync(ByVal CustomerID As String, ByVal ProductID As String, ByVal Language As String, ByVal userState As Object)
            If (Me.GetTrialRegDefinitionOperationCompleted Is Nothing) Then
                Me.GetTrialRegDefinitionOperationCompleted = AddressOf Me.OnGetTrialRegDefinitionOperationCompleted
            End If
            ' The callback field is filled on first use, so the first asynchronous
            ' GetTrialRegDefinition call also sets up the completion path.
            Me.InvokeAsync("GetTrialRegDefinition", New Object() {CustomerID, ProductID, Language}, Me.GetTrialRegDefinitionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTrialRegDefinitionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTrialRegDefinitionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When no handler is attached the completion is ignored, so a result that arrives
                ' with no subscriber is lost.
                RaiseEvent GetTrialRegDefinitionCompleted(Me, New GetTrialRegDefinitionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckUserName", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckUserName(ByVal Username As String) As String
            ' A single-argument call: Username is the only request element, and the string at
            ' index 0 is the whole answer.
            Dim results() As Object = Me.Invoke("CheckUserName", New Object() {Username})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckUserNameAsync(ByVal Username As String)
            Me.CheckUserNameAsync(Username, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckUserNameAsync(ByVal Username As String, ByVal userState As Object)
            If (Me.CheckUserNameOperationCompleted Is Nothing) Then
                Me.CheckUserNameOperationCompleted = AddressOf Me.OnCheckUserNameOperationCompleted
            End If
            ' The userState given here comes back unchanged in the event, which lets a caller
            ' match each reply to its request.
            Me.InvokeAsync("CheckUserName", New Object() {Username}, Me.CheckUserNameOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckUserNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckUserNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on whatever context the base class uses for completions, with Error
                ' filled in when the request failed.
                RaiseEvent CheckUserNameCompleted(Me, New CheckUserNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TrialRegActivate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TrialRegActivate(ByVal RegData As String, ByVal CustomerID As String, ByVal ProductID As String, ByVal ComputerID As String, ByVal Language As String) As String
            ' The widest request, with five strings in this fixed order: RegData, CustomerID,
            ' ProductID, ComputerID, Language. Changing the signature means changing this array to
            ' match.
            Dim results() As Object = Me.Invoke("TrialRegActivate", New Object() {RegData, CustomerID, ProductID, ComputerID, Language})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TrialRegActivateAsync(ByVal RegData As String, ByVal CustomerID As String, ByVal ProductID As String, ByVal ComputerID As String, ByVal Language As String)
            Me.TrialRegActivateAsync(RegData, CustomerID, ProductID, ComputerID, Language, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TrialRegActivateAsync(ByVal RegData As String, ByVal CustomerID As String, ByVal ProductID As String, ByVal ComputerID As String, ByVal Language As String, ByVal userState As Object)
            If (Me.TrialRegActivateOperationCompleted Is Nothing) Then
                Me.TrialRegActivateOperationCompleted = AddressOf Me.OnTrialRegActivateOperationCompleted
            End If
            ' Sends the same five values in the same order as the synchronous TrialRegActivate,
            ' plus the caller's state.
            Me.InvokeAsync("TrialRegActivate", New Object() {RegData, CustomerID, ProductID, ComputerID, Language}, Me.TrialRegActivateOperationCompleted, userState)
        End Sub
        
        Private Sub OnTrialRegActivateOperationCompleted(ByVal arg As Object)
            If (Not (Me.TrialRegActivateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the completion data on unchanged, leaving interpretation of the reply
                ' string to the handler.
                RaiseEvent TrialRegActivateCompleted(Me, New TrialRegActivateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegisterExisting", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterExisting(ByVal Username As String, ByVal Password As String, ByVal LicenseCode As String) As String
            ' Username, Password and LicenseCode go into the request in that order, inside the
            ' same wrapped message.
            Dim results() As Object = Me.Invoke("RegisterExisting", New Object() {Username, Password, LicenseCode})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RegisterExistingAsync(ByVal Username As String, ByVal Password As String, ByVal LicenseCode As String)
            Me.RegisterExistingAsync(Username, Password, LicenseCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RegisterExistingAsync(ByVal Username As String, ByVal Password As String, ByVal LicenseCode As String, ByVal userState As Object)
            If (Me.RegisterExistingOperationCompleted Is Nothing) Then
                Me.RegisterExistingOperationCompleted = AddressOf Me.OnRegisterExistingOperationCompleted
            End If
            ' Runs the same remote operation in the background and returns before any reply is
            ' known.
            Me.InvokeAsync("RegisterExisting", New Object() {Username, Password, LicenseCode}, Me.RegisterExistingOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterExistingOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegisterExistingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegisterExistingCompleted(Me, New RegisterExistingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegActivate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegActivate(ByVal RegData As String, ByVal ActData As String) As String
            ' Sends two strings, RegData and then ActData, and returns the single string result.
            Dim results() As Object = Me.Invoke("RegActivate", New Object() {RegData, ActData})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RegActivateAsync(ByVal RegData As String, ByVal ActData As String)
            Me.RegActivateAsync(RegData, ActData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RegActivateAsync(ByVal RegData As String, ByVal ActData As String, ByVal userState As Object)
            If (Me.RegActivateOperationCompleted Is Nothing) Then
                Me.RegActivateOperationCompleted = AddressOf Me.OnRegActivateOperationCompleted
            End If
            ' The array must keep RegData before ActData, because both are strings and a swap
            ' would not be caught when compiling.
            Me.InvokeAsync("RegActivate", New Object() {RegData, ActData}, Me.RegActivateOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegActivateOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegActivateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises RegActivateCompleted only when a handler is attached. Otherwise the
                ' outcome, including any error, is discarded.
                RaiseEvent RegActivateCompleted(Me, New RegActivateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetComboData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetComboData(ByVal XMLFilename As String) As String
            ' XMLFilename is sent as given. No local check on the value is made before the
            ' request.
            Dim results() As Object = Me.Invoke("GetComboData", New Object() {XMLFilename})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetComboDataAsync(ByVal XMLFilename As String)
            Me.GetComboDataAsync(XMLFilename, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetComboDataAsync(ByVal XMLFilename As String, ByVal userState As Object)
            If (Me.GetComboDataOperationCompleted Is Nothing) Then
                Me.GetComboDataOperationCompleted = AddressOf Me.OnGetComboDataOperationCompleted
            End If
            ' Follows the same cached-callback pattern as the other operations, keyed to
            ' GetComboData.
            Me.InvokeAsync("GetComboData", New Object() {XMLFilename}, Me.GetComboDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetComboDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetComboDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the raw completion data and must check Error before reading the
                ' result.
                RaiseEvent GetComboDataCompleted(Me, New GetComboDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTrialComboData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTrialComboData(ByVal XMLFilename As String, ByVal CustomerID As String) As String
            ' Sends XMLFilename and then CustomerID in that order and returns the string at index
            ' 0.
            Dim results() As Object = Me.Invoke("GetTrialComboData", New Object() {XMLFilename, CustomerID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTrialComboDataAsync(ByVal XMLFilename As String, ByVal CustomerID As String)
            Me.GetTrialComboDataAsync(XMLFilename, CustomerID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTrialComboDataAsync(ByVal XMLFilename As String, ByVal CustomerID As String, ByVal userState As Object)
            If (Me.GetTrialComboDataOperationCompleted Is Nothing) Then
                Me.GetTrialComboDataOperationCompleted = AddressOf Me.OnGetTrialComboDataOperationCompleted
            End If
            ' Uses the same order as the synchronous GetTrialComboData so that the layout found by
            ' the method name fits the values.
            Me.InvokeAsync("GetTrialComboData", New Object() {XMLFilename, CustomerID}, Me.GetTrialComboDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTrialComboDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTrialComboDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The last of the ten completion relays. Like the others, it does nothing when no
                ' handler is attached.
                RaiseEvent GetTrialComboDataCompleted(Me, New GetTrialComboDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which looks up the pending call started with an equal
            ' userState. A cancelled call still reaches its completion callback, with Cancelled
            ' set.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an endpoint looks like a local development server: the host must be
        ''' localhost, compared without regard to case, and the port must be 1024 or above.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing URL counts as not local and is returned before any parsing happens.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw. The exception
            ' reaches whoever called the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Example: localhost on port 8080 gives True. Localhost with no port uses the scheme
            ' default, which is 80 for http, and gives False. A numeric loopback address or any
            ' named remote host also gives False, because only the host name is compared.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace

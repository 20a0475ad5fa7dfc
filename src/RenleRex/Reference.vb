' Defines ten completion argument types, each holding the object array, error, cancellation flag
' and caller state from one asynchronous operation, plus one handler delegate per type that takes
' the matching argument class. Whatever raises a completion event builds the argument object
' through its Friend constructor, so only code in this assembly can create one, and passes it to a
' handler of the matching delegate. Every Result getter first checks the inherited error and
' cancellation state and only then reads the first array slot as a String. Handlers should
' therefore test Error and Cancelled before reading Result. The classes share no state with each
' other.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RenleRex
    
    ''' <summary>
    ''' Carries the outcome of the registration check, with the string answer expected in slot zero
    ''' of the stored array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckRegistrationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only index 0 is ever read, so extra elements are ignored, and an empty array makes
        ''' Result throw IndexOutOfRangeException.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend scope keeps construction inside this assembly; exception, cancelled and userState
        ''' go to the base class, which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Must stay the first statement, because Visual Basic requires a MyBase.New call to
            ' come first in a constructor.
            MyBase.New(exception, cancelled, userState)
            ' Stores the array reference as passed, so later changes to that array by its creator
            ' show up through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws TargetInvocationException wrapping Error when an error was recorded, or
                ' InvalidOperationException when cancelled; without it, a failed call would
                ' quietly return whatever sits in the array.
                Me.RaiseExceptionIfNecessary
                ' Example: {"ok"} with no error returns "ok", and {Nothing} returns Nothing; other
                ' values go through Visual Basic string conversion, so a boxed 5 becomes "5".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetRegDefinitionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Assigned only in the constructor, so the array this instance refers to never changes
        ''' after creation.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' userState passes through untouched, which lets a handler tell apart several pending
        ''' calls of the same operation.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result on a cancelled call throws InvalidOperationException rather than
                ' returning Nothing.
                Me.RaiseExceptionIfNecessary
                ' A Nothing array, as opposed to a Nothing element, fails here with
                ' NullReferenceException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LoadTrialNotesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the trial notes outcome; as in the other classes, only the first slot is ever
        ''' read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Both exception and cancelled may be given; RaiseExceptionIfNecessary checks the error
        ''' first, so the error wins.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The check runs on every read, so each access to Result after a failure throws
                ' again; no result is cached.
                Me.RaiseExceptionIfNecessary
                ' Only the first element matters, so {"a", "b"} still yields "a".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTrialRegDefinitionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same single-string layout as the other completion types; the trial variant differs only
        ''' in its type name.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Leaving exception as Nothing and cancelled False is the only way Result can return a
        ''' value.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' A handler that reads Result without testing Error first will get the exception
                ' here.
                Me.RaiseExceptionIfNecessary
                ' An empty string in slot zero comes back as an empty string, not Nothing, since
                ' the conversion keeps the value.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckUserNameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Outcome of the user name check, read as a single string from index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Constructor arguments are not validated; a bad array only fails later, when Result is
        ''' read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The thrown TargetInvocationException keeps the original error as its
                ' InnerException.
                Me.RaiseExceptionIfNecessary
                ' Example: {Nothing} with no error returns Nothing, so callers must allow a
                ' Nothing result as well as a failure.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TrialRegActivateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reference to the activation outcome array, kept for the lifetime of this object.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same parameter order as every other completion type: results, exception, cancelled,
        ''' userState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Cancellation surfaces here as InvalidOperationException even when the array
                ' holds a value.
                Me.RaiseExceptionIfNecessary
                ' Slot zero is converted on each read, so reading Result twice repeats the
                ' conversion.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterExistingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Outcome of the register-existing operation; its single string sits at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Reachable only from inside this assembly, because of Friend scope.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Prevents a handler from treating an error as an empty or default answer.
                Me.RaiseExceptionIfNecessary
                ' A value that cannot convert to String throws InvalidCastException from this
                ' line.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegActivateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Array for the activation outcome; no other member writes to it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Base state is set before the array is stored, though neither step reads the other.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The ordering matters: the error check must come before indexing, or an error
                ' with an empty array would surface as IndexOutOfRangeException instead of the
                ' real error.
                Me.RaiseExceptionIfNecessary
                ' Returns slot zero as text, for example "x" from {"x"}.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetComboDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Combo data outcome held as one string in the first slot.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The cancelled flag and userState are kept by the base class, not by this type.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Same guard as elsewhere: Error is checked before Cancelled.
                Me.RaiseExceptionIfNecessary
                ' Any further parsing of the returned text is left to the handler.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTrialComboDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Trial combo data outcome, same layout as the non-trial type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Last completion type in the file; all ten share this constructor shape.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws whenever Error is set or the call was cancelled, so a handler sees no
                ' partial data.
                Me.RaiseExceptionIfNecessary
                ' Returns slot zero as a String; for {"data"} with no error the result is "data".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub CheckRegistrationCompletedEventHandler(ByVal sender As Object, ByVal e As CheckRegistrationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GetRegDefinitionCompletedEventHandler(ByVal sender As Object, ByVal e As GetRegDefinitionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub LoadTrialNotesCompletedEventHandler(ByVal sender As Object, ByVal e As LoadTrialNotesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GetTrialRegDefinitionCompletedEventHandler(ByVal sender As Object, ByVal e As GetTrialRegDefinitionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub CheckUserNameCompletedEventHandler(ByVal sender As Object, ByVal e As CheckUserNameCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub TrialRegActivateCompletedEventHandler(ByVal sender As Object, ByVal e As TrialRegActivateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub RegisterExistingCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterExistingCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub RegActivateCompletedEventHandler(ByVal sender As Object, ByVal e As RegActivateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GetComboDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetComboDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GetTrialComboDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetTrialComboDataCompletedEventArgs)
    
End Namespace

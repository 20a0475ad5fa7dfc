Imports System.Reflection

''' <summary>
''' Starts the wizard as the program does, in a program folder of its own (the test output, which
''' holds filechck.dll and the application stand-in), and answers the modal dialogs it opens.
''' </summary>
Friend Class Wizard
    Implements IDisposable

    Public Shared ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Public Shared ReadOnly Settings As LicenseCheck.My.MySettings = LicenseCheck.My.MySettings.Default

    Public ReadOnly Form As LicenseCheck.ProductActivation
    ''' <summary>The text of every message box shown, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The answer given to the message boxes.</summary>
    Public Answer As DialogResult = DialogResult.Yes
    ''' <summary>Handles any other modal dialog (About, Status); the dialog is closed after it.</summary>
    Public OnDialog As Action(Of Form)

    Private WithEvents mTimer As New Timer With {.Interval = 50}
    Private ReadOnly mHandled As New List(Of Form)

    ''' <summary>The licence store of the licensing library's stand-in, as Key=Value lines.</summary>
    Public Shared Sub WriteStore(ByVal ParamArray lines() As String)
        File.WriteAllLines(Path.Combine(Folder, "filechck.lic"), lines)
    End Sub

    ''' <summary>The wizard started on a clean program folder whose licence store holds these lines.</summary>
    Public Shared Function WithStore(ByVal ParamArray lines() As String) As Wizard
        Clean()
        WriteStore(lines)
        Return New Wizard(False)
    End Function

    ''' <summary>A clean program folder: no licence store, license file, proxy file or settings file.</summary>
    Public Shared Sub Clean()
        ' Under the test runner the program's settings come from no config file: point the service
        ' address at the registration stand-in that .ci/run starts.
        Settings("ControlActivation_RenleRex_ControlActivation") = "http://127.0.0.1:8093/ControlActivation.asmx"
        For Each name As String In New String() {"filechck.lic", "filechck.ini", "license.dat", "proxy.dat"}
            File.Delete(Path.Combine(Folder, name))
        Next
        LicenseCheck.mApplicationPath = Folder.TrimEnd(Path.DirectorySeparatorChar)
        LicenseCheck.oProductActivation = New LicenseCheck.clsProductActivation
        LicenseCheck.oCA = New LicenseCheck.RenleRex.ControlActivation
    End Sub

    Public Sub New(Optional ByVal clean As Boolean = True)
        If clean Then Wizard.Clean()
        mTimer.Start()
        Form = New LicenseCheck.ProductActivation
        Form.Show()
        Application.DoEvents()
    End Sub

    Public ReadOnly Property Title() As String
        Get
            Return Form.lblScreenTitle.Text
        End Get
    End Property

    ''' <summary>The wizard's screen mode.</summary>
    Public Property Mode() As ProductActivation.Mode
        Get
            Return CType(ModeField.GetValue(Form), ProductActivation.Mode)
        End Get
        Set(ByVal value As ProductActivation.Mode)
            ModeField.SetValue(Form, CShort(value))
        End Set
    End Property

    Private Shared ReadOnly ModeField As FieldInfo = GetType(LicenseCheck.ProductActivation).GetField("ScreenMode", BindingFlags.Instance Or BindingFlags.NonPublic)

    ''' <summary>Calls one of the wizard's private methods, such as ScreenSetup.</summary>
    Public Sub Run(ByVal method As String)
        GetType(LicenseCheck.ProductActivation).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, Nothing)
        Application.DoEvents()
    End Sub

    ''' <summary>A licence code that the registration stand-in has not seen yet.</summary>
    Private Shared ReadOnly Generator As New Random

    Public Shared Function NewCode() As String
        Return (100000000000000L + CLng(Generator.NextDouble() * 899999999999999L)).ToString
    End Function

    Public Shared Function Store() As String
        Return File.ReadAllText(Path.Combine(Folder, "filechck.lic"))
    End Function

    Public Sub Click(ByVal button As Button)
        button.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Raises a control's protected On... method, as a click of the user does.</summary>
    Public Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
        Application.DoEvents()
    End Sub

    Public Sub ClickLink(ByVal link As LinkLabel)
        Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

    Private Sub mTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mTimer.Tick
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
            If dialog Is Form OrElse Not dialog.Visible Then Continue For
            If dialog.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog)))
                dialog.DialogResult = Answer
            ElseIf Not mHandled.Contains(dialog) Then
                mHandled.Add(dialog)
                ' Run after this tick, so that the message boxes the handler opens get ticks too.
                Dim handle As MethodInvoker = Sub()
                                                  If OnDialog IsNot Nothing Then OnDialog(dialog)
                                                  If Not dialog.IsDisposed Then dialog.Close()
                                              End Sub
                dialog.BeginInvoke(handle)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mTimer.Stop()
        If Not Form.IsDisposed Then Form.Dispose()
    End Sub
End Class

Option Strict On
Option Explicit On 
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ProductActivation
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Form Level Definitions: Collections, Sub Variables, and Properties"
    ''' <summary>
    ''' Being a Public field created at construction, ds is never Nothing when the form starts, but
    ''' any caller may replace it afterwards.
    ''' </summary>
    Public ds As New DataSet ' The dataset that contains settings information
    Private ProgressForm As Form 'This is a form object that is receiving a object passed to it by the calling routine
    'The object we will receive will be passed from the routine calling the library. We are opening a progress bar form.
    Private ScreenPurpose As String
    ''' <summary>
    ''' Int16 limits the mode to the range -32768 to 32767.
    ''' </summary>
    Private ScreenMode As Int16
    ''' <summary>
    ''' ScreenPurpose, ScreenTitle and TrialType start as Nothing rather than an empty string until
    ''' assigned, so members like Length fail on them, while String.IsNullOrEmpty covers both
    ''' states.
    ''' </summary>
    Private ScreenTitle As String
    Private TrialType As String
    Private blnUnlockCode As Boolean 'accepting an Unlock Code from the Manual Unlock Link, not the typical License Code
    Private blnCreateForm As Boolean ' Whether we are making a form using this library
    Private LeftPanelWidth As Integer 'The width of grpLeft; the other panels are placed right of it
    Private LeftPanelHeight As Integer 'The height of grpLeft; grpBottom is aligned to its bottom
    Private blnReadLicense As Boolean ' If we are trying to read and use a license code when this form is loaded?
    ''' <summary>
    ''' Like the other Boolean flags without an initializer, this starts as False.
    ''' </summary>
    Private blnDeactivateImportLicense As Boolean
    ''' <summary>
    ''' The explicit zero matches the default for Integer, so every new form starts from the same
    ''' method value.
    ''' </summary>
    Private nActivationMethod As Integer = 0
    ''' <summary>
    ''' The explicit False matches the default for Boolean, so each new form starts with
    ''' deactivation unset.
    ''' </summary>
    Private blnLicenseDeactivate As Boolean = False
#End Region

    ''' <summary>
    ''' InitializeComponent creates every control above, so any constructor code touching a control
    ''' must come after this call or it will find Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        ' disposing is True only when Dispose is called directly, not from the finalizer, and
        ' components is Nothing when no container-based component was added. Disposing the
        ' container disposes every component placed in it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call releases the window handle and the child controls, and it must run whether
        ' or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub
End Class 'Form

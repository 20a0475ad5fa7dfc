Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Deactivate_Ask() As Boolean
            Get
                Return CType(Me("Deactivate_Ask"),Boolean)
            End Get
            Set
                Me("Deactivate_Ask") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.corvalis.example/products")>  _
        Public Property Application_Purchase_URL() As String
            Get
                Return CType(Me("Application_Purchase_URL"),String)
            End Get
            Set
                Me("Application_Purchase_URL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Some Terms & Conditions ...")>  _
        Public Property Application_TermsAndConditions() As String
            Get
                Return CType(Me("Application_TermsAndConditions"),String)
            End Get
            Set
                Me("Application_TermsAndConditions") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.corvalis.example/")>  _
        Public Property Application_Website_URL() As String
            Get
                Return CType(Me("Application_Website_URL"),String)
            End Get
            Set
                Me("Application_Website_URL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Please register your application online.")>  _
        Public Property Text_PanelMain_SuccessfulRegistration_RegisterOnline() As String
            Get
                Return CType(Me("Text_PanelMain_SuccessfulRegistration_RegisterOnline"),String)
            End Get
            Set
                Me("Text_PanelMain_SuccessfulRegistration_RegisterOnline") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WebSite")>  _
        Public Property Text_PanelLeft_Website() As String
            Get
                Return CType(Me("Text_PanelLeft_Website"),String)
            End Get
            Set
                Me("Text_PanelLeft_Website") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Email Support")>  _
        Public Property Text_PanelLeft_EmailSupport() As String
            Get
                Return CType(Me("Text_PanelLeft_EmailSupport"),String)
            End Get
            Set
                Me("Text_PanelLeft_EmailSupport") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Telephone:")>  _
        Public Property Text_PanelLeft_Telephone() As String
            Get
                Return CType(Me("Text_PanelLeft_Telephone"),String)
            End Get
            Set
                Me("Text_PanelLeft_Telephone") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Help")>  _
        Public Property Text_PanelBottom_Help() As String
            Get
                Return CType(Me("Text_PanelBottom_Help"),String)
            End Get
            Set
                Me("Text_PanelBottom_Help") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Back")>  _
        Public Property Text_PanelBottom_Back() As String
            Get
                Return CType(Me("Text_PanelBottom_Back"),String)
            End Get
            Set
                Me("Text_PanelBottom_Back") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Start Trial")>  _
        Public Property Text_PanelBottom_StartTrial() As String
            Get
                Return CType(Me("Text_PanelBottom_StartTrial"),String)
            End Get
            Set
                Me("Text_PanelBottom_StartTrial") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Continue")>  _
        Public Property Text_PanelBottom_Continue() As String
            Get
                Return CType(Me("Text_PanelBottom_Continue"),String)
            End Get
            Set
                Me("Text_PanelBottom_Continue") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Close")>  _
        Public Property Text_PanelBottom_Cancel() As String
            Get
                Return CType(Me("Text_PanelBottom_Cancel"),String)
            End Get
            Set
                Me("Text_PanelBottom_Cancel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Day")>  _
        Public Property Text_Day() As String
            Get
                Return CType(Me("Text_Day"),String)
            End Get
            Set
                Me("Text_Day") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Days")>  _
        Public Property Text_Days() As String
            Get
                Return CType(Me("Text_Days"),String)
            End Get
            Set
                Me("Text_Days") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Activation Required")>  _
        Public Property Text_Title_ActivationRequired() As String
            Get
                Return CType(Me("Text_Title_ActivationRequired"),String)
            End Get
            Set
                Me("Text_Title_ActivationRequired") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Activate")>  _
        Public Property Text_Title_ActivateApplication() As String
            Get
                Return CType(Me("Text_Title_ActivateApplication"),String)
            End Get
            Set
                Me("Text_Title_ActivateApplication") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Successful Activation")>  _
        Public Property Text_Title_SuccessfulActivation() As String
            Get
                Return CType(Me("Text_Title_SuccessfulActivation"),String)
            End Get
            Set
                Me("Text_Title_SuccessfulActivation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Try")>  _
        Public Property Text_Title_TryApplication() As String
            Get
                Return CType(Me("Text_Title_TryApplication"),String)
            End Get
            Set
                Me("Text_Title_TryApplication") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("De-Activate")>  _
        Public Property Text_Title_DeActivateApplication() As String
            Get
                Return CType(Me("Text_Title_DeActivateApplication"),String)
            End Get
            Set
                Me("Text_Title_DeActivateApplication") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Activation is required to register this product. Once a license has been activated" & _ 
            " on a computer, it cannot be used on another machine. By activating this license " & _ 
            "you will lock it to the current machine.")>  _
        Public Property Text_PanelMain_ActivationRequired_Info() As String
            Get
                Return CType(Me("Text_PanelMain_ActivationRequired_Info"),String)
            End Get
            Set
                Me("Text_PanelMain_ActivationRequired_Info") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Activate")>  _
        Public Property Text_PanelMain_ActivationRequired_Activate() As String
            Get
                Return CType(Me("Text_PanelMain_ActivationRequired_Activate"),String)
            End Get
            Set
                Me("Text_PanelMain_ActivationRequired_Activate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Try")>  _
        Public Property Text_PanelMain_ActivationRequired_Try() As String
            Get
                Return CType(Me("Text_PanelMain_ActivationRequired_Try"),String)
            End Get
            Set
                Me("Text_PanelMain_ActivationRequired_Try") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Buy")>  _
        Public Property Text_PanelMain_ActivationRequired_Buy() As String
            Get
                Return CType(Me("Text_PanelMain_ActivationRequired_Buy"),String)
            End Get
            Set
                Me("Text_PanelMain_ActivationRequired_Buy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Activate")>  _
        Public Property Text_PanelMain_ActivateApplication_Activate() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_Activate"),String)
            End Get
            Set
                Me("Text_PanelMain_ActivateApplication_Activate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Manually activate using the phone and email")>  _
        Public Property Text_PanelMain_ActivateApplication_ManualActivate() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_ManualActivate"),String)
            End Get
            Set
                Me("Text_PanelMain_ActivateApplication_ManualActivate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Use the browser to get an unlock code")>  _
        Public Property Text_PanelMain_ActivateApplication_WebActivate() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_WebActivate"),String)
            End Get
            Set
                Me("Text_PanelMain_ActivateApplication_WebActivate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("An explanation of the trial process ...")>  _
        Public Property Text_PanelMain_TryApplication_Info() As String
            Get
                Return CType(Me("Text_PanelMain_TryApplication_Info"),String)
            End Get
            Set
                Me("Text_PanelMain_TryApplication_Info") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Terms and Conditions:")>  _
        Public Property Text_PanelMain_TryApplication_TermsAndConditions() As String
            Get
                Return CType(Me("Text_PanelMain_TryApplication_TermsAndConditions"),String)
            End Get
            Set
                Me("Text_PanelMain_TryApplication_TermsAndConditions") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Accept")>  _
        Public Property Text_PanelMain_TryApplication_Accept() As String
            Get
                Return CType(Me("Text_PanelMain_TryApplication_Accept"),String)
            End Get
            Set
                Me("Text_PanelMain_TryApplication_Accept") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Decline")>  _
        Public Property Text_PanelMain_TryApplication_Decline() As String
            Get
                Return CType(Me("Text_PanelMain_TryApplication_Decline"),String)
            End Get
            Set
                Me("Text_PanelMain_TryApplication_Decline") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Activate")>  _
        Public Property Text_PanelMain_TrialActivate_Activate() As String
            Get
                Return CType(Me("Text_PanelMain_TrialActivate_Activate"),String)
            End Get
            Set
                Me("Text_PanelMain_TrialActivate_Activate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Buy")>  _
        Public Property Text_PanelMain_TrialActivate_Buy() As String
            Get
                Return CType(Me("Text_PanelMain_TrialActivate_Buy"),String)
            End Get
            Set
                Me("Text_PanelMain_TrialActivate_Buy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("This application has already been activated do you want to de-activate?")>  _
        Public Property Text_PanelMain_DeActivateApplication_Info() As String
            Get
                Return CType(Me("Text_PanelMain_DeActivateApplication_Info"),String)
            End Get
            Set
                Me("Text_PanelMain_DeActivateApplication_Info") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("YES")>  _
        Public Property Text_PanelMain_DeActivateApplication_Yes() As String
            Get
                Return CType(Me("Text_PanelMain_DeActivateApplication_Yes"),String)
            End Get
            Set
                Me("Text_PanelMain_DeActivateApplication_Yes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("NO")>  _
        Public Property Text_PanelMain_DeActivateApplication_No() As String
            Get
                Return CType(Me("Text_PanelMain_DeActivateApplication_No"),String)
            End Get
            Set
                Me("Text_PanelMain_DeActivateApplication_No") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Error Activating Product. Returned Error")>  _
        Public Property CA_Activating_Error() As String
            Get
                Return CType(Me("CA_Activating_Error"),String)
            End Get
            Set
                Me("CA_Activating_Error") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Error Removing License. Returned Error")>  _
        Public Property CA_Removing_Error() As String
            Get
                Return CType(Me("CA_Removing_Error"),String)
            End Get
            Set
                Me("CA_Removing_Error") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Application already activated.")>  _
        Public Property CA_Application_Already_Activated() As String
            Get
                Return CType(Me("CA_Application_Already_Activated"),String)
            End Get
            Set
                Me("CA_Application_Already_Activated") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("License Number can only be numbers.")>  _
        Public Property CA_License_Only_Numbers() As String
            Get
                Return CType(Me("CA_License_Only_Numbers"),String)
            End Get
            Set
                Me("CA_License_Only_Numbers") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("You did not enter enough digits.")>  _
        Public Property CA_License_Not_Enough_Digits() As String
            Get
                Return CType(Me("CA_License_Not_Enough_Digits"),String)
            End Get
            Set
                Me("CA_License_Not_Enough_Digits") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("File missing.")>  _
        Public Property CA_File_Missing() As String
            Get
                Return CType(Me("CA_File_Missing"),String)
            End Get
            Set
                Me("CA_File_Missing") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cannot retrieve proper license key to deactivate.")>  _
        Public Property CA_Cannot_Retrieve_Deactiavate() As String
            Get
                Return CType(Me("CA_Cannot_Retrieve_Deactiavate"),String)
            End Get
            Set
                Me("CA_Cannot_Retrieve_Deactiavate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Information")>  _
        Public Property CA_Information() As String
            Get
                Return CType(Me("CA_Information"),String)
            End Get
            Set
                Me("CA_Information") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Registration")>  _
        Public Property Text_Title_RegisterApplication() As String
            Get
                Return CType(Me("Text_Title_RegisterApplication"),String)
            End Get
            Set
                Me("Text_Title_RegisterApplication") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.internetactivation.com/ECOSYSTEM/ControlActivation.asmx"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl)>  _
        Public ReadOnly Property ControlActivation_RenleRex_ControlActivation() As String
            Get
                Return CType(Me("ControlActivation_RenleRex_ControlActivation"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Do you wish to register?")>  _
        Public Property Text_Registration_option() As String
            Get
                Return CType(Me("Text_Registration_option"),String)
            End Get
            Set
                Me("Text_Registration_option") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("During")>  _
        Public Property Application_Force_Registration() As String
            Get
                Return CType(Me("Application_Force_Registration"),String)
            End Get
            Set
                Me("Application_Force_Registration") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property Trial_Period_Days() As Integer
            Get
                Return CType(Me("Trial_Period_Days"),Integer)
            End Get
            Set
                Me("Trial_Period_Days") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Exit")>  _
        Public Property Text_PanelBottom_Exit() As String
            Get
                Return CType(Me("Text_PanelBottom_Exit"),String)
            End Get
            Set
                Me("Text_PanelBottom_Exit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Evaluation period has expired")>  _
        Public Property CA_Eval_Expired() As String
            Get
                Return CType(Me("CA_Eval_Expired"),String)
            End Get
            Set
                Me("CA_Eval_Expired") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Text_PanelMain_Paste() As String
            Get
                Return CType(Me("Text_PanelMain_Paste"),String)
            End Get
            Set
                Me("Text_PanelMain_Paste") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cannot Launch Application")>  _
        Public Property Text_Application_Not_Present() As String
            Get
                Return CType(Me("Text_Application_Not_Present"),String)
            End Get
            Set
                Me("Text_Application_Not_Present") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CA_Show_Try() As Boolean
            Get
                Return CType(Me("CA_Show_Try"),Boolean)
            End Get
            Set
                Me("CA_Show_Try") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CA_Show_Buy() As Boolean
            Get
                Return CType(Me("CA_Show_Buy"),Boolean)
            End Get
            Set
                Me("CA_Show_Buy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("en")>  _
        Public Property CA_Language() As String
            Get
                Return CType(Me("CA_Language"),String)
            End Get
            Set
                Me("CA_Language") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Please ensure you register all your details and email address so that Corvalis can" & _ 
            " contact you with essential details to use this product.")>  _
        Public Property CA_Registration_Header_Text() As String
            Get
                Return CType(Me("CA_Registration_Header_Text"),String)
            End Get
            Set
                Me("CA_Registration_Header_Text") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("75")>  _
        Public Property CA_Registration_Header_Height() As Integer
            Get
                Return CType(Me("CA_Registration_Header_Height"),Integer)
            End Get
            Set
                Me("CA_Registration_Header_Height") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Check for Updates")>  _
        Public Property Text_PanelMain_CheckForUpdates() As String
            Get
                Return CType(Me("Text_PanelMain_CheckForUpdates"),String)
            End Get
            Set
                Me("Text_PanelMain_CheckForUpdates") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CA_AutoCheckForUpdates() As Boolean
            Get
                Return CType(Me("CA_AutoCheckForUpdates"),Boolean)
            End Get
            Set
                Me("CA_AutoCheckForUpdates") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Failed to check for updates")>  _
        Public Property CA_Text_Fail_Check() As String
            Get
                Return CType(Me("CA_Text_Fail_Check"),String)
            End Get
            Set
                Me("CA_Text_Fail_Check") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("boxsmall.jpg")>  _
        Public Property Application_Icon() As String
            Get
                Return CType(Me("Application_Icon"),String)
            End Get
            Set
                Me("Application_Icon") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("www.corvalis.example/support")>  _
        Public Property Support_URL() As String
            Get
                Return CType(Me("Support_URL"),String)
            End Get
            Set
                Me("Support_URL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("support@corvalis.example")>  _
        Public Property Support_Email() As String
            Get
                Return CType(Me("Support_Email"),String)
            End Get
            Set
                Me("Support_Email") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1 800 555 0199")>  _
        Public Property Support_Phone() As String
            Get
                Return CType(Me("Support_Phone"),String)
            End Get
            Set
                Me("Support_Phone") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.internetactivation.com/help/enduser/controlactivation.html")>  _
        Public Property CA_Help_Filename() As String
            Get
                Return CType(Me("CA_Help_Filename"),String)
            End Get
            Set
                Me("CA_Help_Filename") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("About Control Activation")>  _
        Public Property Text_PanelMain_About() As String
            Get
                Return CType(Me("Text_PanelMain_About"),String)
            End Get
            Set
                Me("Text_PanelMain_About") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Successfully checked for updates (if any are available a seperate wizard will show)")>  _
        Public Property CA_Text_Success_Check() As String
            Get
                Return CType(Me("CA_Text_Success_Check"),String)
            End Get
            Set
                Me("CA_Text_Success_Check") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cannot Launch License Controller")>  _
        Public Property Text_License_Controller_Not_Present() As String
            Get
                Return CType(Me("Text_License_Controller_Not_Present"),String)
            End Get
            Set
                Me("Text_License_Controller_Not_Present") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("UnSuccessful Activation")>  _
        Public Property Text_Title_UnSuccessfulActivation() As String
            Get
                Return CType(Me("Text_Title_UnSuccessfulActivation"),String)
            End Get
            Set
                Me("Text_Title_UnSuccessfulActivation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Try")>  _
        Public Property Text_PanelMain_TrialActivate_Try() As String
            Get
                Return CType(Me("Text_PanelMain_TrialActivate_Try"),String)
            End Get
            Set
                Me("Text_PanelMain_TrialActivate_Try") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Trial")>  _
        Public Property Text_TrialLeft() As String
            Get
                Return CType(Me("Text_TrialLeft"),String)
            End Get
            Set
                Me("Text_TrialLeft") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("[PeriodType] Left [PeriodLength] day")>  _
        Public Property Text_TrialLeft1() As String
            Get
                Return CType(Me("Text_TrialLeft1"),String)
            End Get
            Set
                Me("Text_TrialLeft1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("[PeriodType] Left [PeriodLength] days")>  _
        Public Property Text_TrialLeft2() As String
            Get
                Return CType(Me("Text_TrialLeft2"),String)
            End Get
            Set
                Me("Text_TrialLeft2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("[PeriodType] Left [PeriodLength] use")>  _
        Public Property Text_TrialLeft3() As String
            Get
                Return CType(Me("Text_TrialLeft3"),String)
            End Get
            Set
                Me("Text_TrialLeft3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("[PeriodType] Left [PeriodLength] uses")>  _
        Public Property Text_TrialLeft4() As String
            Get
                Return CType(Me("Text_TrialLeft4"),String)
            End Get
            Set
                Me("Text_TrialLeft4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Lease")>  _
        Public Property Text_LeaseLeft() As String
            Get
                Return CType(Me("Text_LeaseLeft"),String)
            End Get
            Set
                Me("Text_LeaseLeft") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("[TrialType]")>  _
        Public Property Text_Title_TrialApplication() As String
            Get
                Return CType(Me("Text_Title_TrialApplication"),String)
            End Get
            Set
                Me("Text_Title_TrialApplication") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("[PeriodType] [Application] for [PeriodLength] day")>  _
        Public Property Text_PanelMain_TrialActivate_Try1() As String
            Get
                Return CType(Me("Text_PanelMain_TrialActivate_Try1"),String)
            End Get
            Set
                Me("Text_PanelMain_TrialActivate_Try1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("[PeriodType] [Application] for [PeriodLength] use")>  _
        Public Property Text_PanelMain_TrialActivate_Try3() As String
            Get
                Return CType(Me("Text_PanelMain_TrialActivate_Try3"),String)
            End Get
            Set
                Me("Text_PanelMain_TrialActivate_Try3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("[PeriodType] [Application] for [PeriodLength] uses")>  _
        Public Property Text_PanelMain_TrialActivate_Try4() As String
            Get
                Return CType(Me("Text_PanelMain_TrialActivate_Try4"),String)
            End Get
            Set
                Me("Text_PanelMain_TrialActivate_Try4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Email client not present.")>  _
        Public Property Text_Email_Client_Not_Present() As String
            Get
                Return CType(Me("Text_Email_Client_Not_Present"),String)
            End Get
            Set
                Me("Text_Email_Client_Not_Present") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("You can remove your license and prove you have removed it by simply clicking the '"& _ 
            "Remove'." & vbCrLf & vbCrLf & "Send both the 'Installation ID' and the 'Proof of removal code' to"& _ 
            " the vendor to prove the license has been removed." & vbCrLf & vbCrLf & "WARNING:  Do not use this"& _ 
            " function to try to move to a new PC as it will destroy the license.")>  _
        Public Property Text_PanelMain_ManualDeActivation_Notes() As String
            Get
                Return CType(Me("Text_PanelMain_ManualDeActivation_Notes"),String)
            End Get
            Set
                Me("Text_PanelMain_ManualDeActivation_Notes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unlock")>  _
        Public Property Text_Title_UnlockApplication() As String
            Get
                Return CType(Me("Text_Title_UnlockApplication"),String)
            End Get
            Set
                Me("Text_Title_UnlockApplication") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Close")>  _
        Public Property Text_Status_Close() As String
            Get
                Return CType(Me("Text_Status_Close"),String)
            End Get
            Set
                Me("Text_Status_Close") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Manual de-activation")>  _
        Public Property Text_PanelMain_DeActivateApplication_ManualDeactivate() As String
            Get
                Return CType(Me("Text_PanelMain_DeActivateApplication_ManualDeactivate"),String)
            End Get
            Set
                Me("Text_PanelMain_DeActivateApplication_ManualDeactivate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unlock using the phone and email")>  _
        Public Property Text_PanelMain_ActivateApplication_ManualUnlock() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_ManualUnlock"),String)
            End Get
            Set
                Me("Text_PanelMain_ActivateApplication_ManualUnlock") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unlock Code can only be numbers.")>  _
        Public Property CA_UnlockCode_Only_Numbers() As String
            Get
                Return CType(Me("CA_UnlockCode_Only_Numbers"),String)
            End Get
            Set
                Me("CA_UnlockCode_Only_Numbers") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unlock Code - You did not enter enough digits.")>  _
        Public Property CA_UnlockCode_Not_Enough_Digits() As String
            Get
                Return CType(Me("CA_UnlockCode_Not_Enough_Digits"),String)
            End Get
            Set
                Me("CA_UnlockCode_Not_Enough_Digits") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unlock Code:")>  _
        Public Property Text_PanelMain_ActivateApplication_UnlockCode() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_UnlockCode"),String)
            End Get
            Set
                Me("Text_PanelMain_ActivateApplication_UnlockCode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Installation ID:")>  _
        Public Property Text_PanelMain_ActivateApplication_InstallationID() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_InstallationID"),String)
            End Get
            Set
                Me("Text_PanelMain_ActivateApplication_InstallationID") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Remove")>  _
        Public Property Text_PanelMain_ManualDeactivation_Remove() As String
            Get
                Return CType(Me("Text_PanelMain_ManualDeactivation_Remove"),String)
            End Get
            Set
                Me("Text_PanelMain_ManualDeactivation_Remove") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("(Proof of Removal Code)")>  _
        Public Property Text_PanelMain_ManualDeactivation_ProofRemoval() As String
            Get
                Return CType(Me("Text_PanelMain_ManualDeactivation_ProofRemoval"),String)
            End Get
            Set
                Me("Text_PanelMain_ManualDeactivation_ProofRemoval") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("STATUS:")>  _
        Public Property Text_Status_LicenseStatus() As String
            Get
                Return CType(Me("Text_Status_LicenseStatus"),String)
            End Get
            Set
                Me("Text_Status_LicenseStatus") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Installation ID:")>  _
        Public Property Text_Status_InstallationID() As String
            Get
                Return CType(Me("Text_Status_InstallationID"),String)
            End Get
            Set
                Me("Text_Status_InstallationID") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Computer ID:")>  _
        Public Property Text_Status_ComputerID() As String
            Get
                Return CType(Me("Text_Status_ComputerID"),String)
            End Get
            Set
                Me("Text_Status_ComputerID") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Use a proxy server to activate and deactivate")>  _
        Public Property Text_Status_UseProxy() As String
            Get
                Return CType(Me("Text_Status_UseProxy"),String)
            End Get
            Set
                Me("Text_Status_UseProxy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Proxy Server name or address:")>  _
        Public Property Text_Status_ProxyServer() As String
            Get
                Return CType(Me("Text_Status_ProxyServer"),String)
            End Get
            Set
                Me("Text_Status_ProxyServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Port:")>  _
        Public Property Text_Status_ProxyPort() As String
            Get
                Return CType(Me("Text_Status_ProxyPort"),String)
            End Get
            Set
                Me("Text_Status_ProxyPort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Diagnostics")>  _
        Public Property Text_Status_Diagnostics() As String
            Get
                Return CType(Me("Text_Status_Diagnostics"),String)
            End Get
            Set
                Me("Text_Status_Diagnostics") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Expires:")>  _
        Public Property Text_Status_Expires() As String
            Get
                Return CType(Me("Text_Status_Expires"),String)
            End Get
            Set
                Me("Text_Status_Expires") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Invalid Proxy Server name or Address.")>  _
        Public Property CA_Proxy_Server_Invalid() As String
            Get
                Return CType(Me("CA_Proxy_Server_Invalid"),String)
            End Get
            Set
                Me("CA_Proxy_Server_Invalid") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Proxy Port is invalid.")>  _
        Public Property CA_Proxy_Port_Invalid() As String
            Get
                Return CType(Me("CA_Proxy_Port_Invalid"),String)
            End Get
            Set
                Me("CA_Proxy_Port_Invalid") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Please enter a value.")>  _
        Public Property CA_Registration_Mandatory_Text() As String
            Get
                Return CType(Me("CA_Registration_Mandatory_Text"),String)
            End Get
            Set
                Me("CA_Registration_Mandatory_Text") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Please select a value.")>  _
        Public Property CA_Registration_Mandatory_Select() As String
            Get
                Return CType(Me("CA_Registration_Mandatory_Select"),String)
            End Get
            Set
                Me("CA_Registration_Mandatory_Select") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Password and confirm password must match.")>  _
        Public Property CA_Registration_Password_Mismatch() As String
            Get
                Return CType(Me("CA_Registration_Password_Mismatch"),String)
            End Get
            Set
                Me("CA_Registration_Password_Mismatch") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Username already in use.")>  _
        Public Property CA_Registration_Username_NotUnique() As String
            Get
                Return CType(Me("CA_Registration_Username_NotUnique"),String)
            End Get
            Set
                Me("CA_Registration_Username_NotUnique") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("No License.")>  _
        Public Property CA_Status_No_License() As String
            Get
                Return CType(Me("CA_Status_No_License"),String)
            End Get
            Set
                Me("CA_Status_No_License") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unlimited License.")>  _
        Public Property CA_Status_Unlimited_License() As String
            Get
                Return CType(Me("CA_Status_Unlimited_License"),String)
            End Get
            Set
                Me("CA_Status_Unlimited_License") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Product Leased.")>  _
        Public Property CA_Status_Product_Leased() As String
            Get
                Return CType(Me("CA_Status_Product_Leased"),String)
            End Get
            Set
                Me("CA_Status_Product_Leased") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Product Licensed - Limited Uses.")>  _
        Public Property CA_Status_Product_Limited_Uses() As String
            Get
                Return CType(Me("CA_Status_Product_Limited_Uses"),String)
            End Get
            Set
                Me("CA_Status_Product_Limited_Uses") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Evaluation Mode.")>  _
        Public Property CA_Status_Evaluation_Mode() As String
            Get
                Return CType(Me("CA_Status_Evaluation_Mode"),String)
            End Get
            Set
                Me("CA_Status_Evaluation_Mode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Server License.")>  _
        Public Property CA_Status_Server_License() As String
            Get
                Return CType(Me("CA_Status_Server_License"),String)
            End Get
            Set
                Me("CA_Status_Server_License") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Evaluation Expired.")>  _
        Public Property CA_Status_Evaluation_Expired() As String
            Get
                Return CType(Me("CA_Status_Evaluation_Expired"),String)
            End Get
            Set
                Me("CA_Status_Evaluation_Expired") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Lease Expired.")>  _
        Public Property CA_Status_Lease_Expired() As String
            Get
                Return CType(Me("CA_Status_Lease_Expired"),String)
            End Get
            Set
                Me("CA_Status_Lease_Expired") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Product Licensed:  No Uses Left.")>  _
        Public Property CA_Status_Licensed_No_Uses_Left() As String
            Get
                Return CType(Me("CA_Status_Licensed_No_Uses_Left"),String)
            End Get
            Set
                Me("CA_Status_Licensed_No_Uses_Left") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Product Leased with limited uses.")>  _
        Public Property CA_Status_Leased_Limited_Uses() As String
            Get
                Return CType(Me("CA_Status_Leased_Limited_Uses"),String)
            End Get
            Set
                Me("CA_Status_Leased_Limited_Uses") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("License was returned to the server.")>  _
        Public Property CA_Status_License_Returned() As String
            Get
                Return CType(Me("CA_Status_License_Returned"),String)
            End Get
            Set
                Me("CA_Status_License_Returned") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Error CheckingLicense. Returned Error")>  _
        Public Property CA_Checking_Error() As String
            Get
                Return CType(Me("CA_Checking_Error"),String)
            End Get
            Set
                Me("CA_Checking_Error") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Missing parameter.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_1() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_1"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Bad parameter.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_2() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_2"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Bad unlock code.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_3() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_3"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Product not authorized.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_4() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_4"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Demo expired.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_5() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_5"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Evaluation uses expired.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_6() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_6"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Lease expired.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_7() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_7"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Uses exhausted.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_8() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_8"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Service install failed.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_11() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_11"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_11") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Service failure.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_12() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_12"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_12") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Hard drive read failure.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_13() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_13"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_13") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Hard drive write failure.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_14() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_14"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_14") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("No room for entry.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_15() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_15"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_15") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Find entry failure.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_16() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_16"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_16") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Error getting unlocking code.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_19() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_19"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_19") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Invalid license number.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_20() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_20"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_20") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Invalid Installation ID.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_21() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_21"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_21") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Wrong license number.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_22() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_22"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_22") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("License number already used.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_23() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_23"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_23") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cannot access web site.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_24() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_24"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_24") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Concurrent users exceeded.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_25() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_25"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_25") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unable to read from media.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_26() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_26"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_26") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unable to write to media.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_27() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_27"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_27") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Invalid media data.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_28() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_28"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_28") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("License already installed.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_29() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_29"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_29") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unknown error.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_30() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_30"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_30") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Inappropriate function call.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_31() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_31"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_31") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("License already returned.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_32() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_32"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_32") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DLL not customized.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_33() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_33"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_33") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Undefined license condition.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_34() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_34"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_34") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Subtraction amount greater than uses.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_35() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_35"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_35") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("User is changing date.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_36() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_36"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_36") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("No drive present.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_37() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_37"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_37") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Not initialized.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_38() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_38"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_38") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Write does not verify.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_55() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_55"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_55") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unable verify write.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_56() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_56"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_56") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Function not allowed.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_59() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_59"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_59") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Service missing.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_63() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_63"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_63") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Error getting disk specifications.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_64() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_64"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_64") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Service version not current.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_65() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_65"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_65") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Computer already contains license.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_67() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_67"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_67") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cannot connect to Internet.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_68() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_68"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_68") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("License number not authorized.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_69() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_69"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_69") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Error getting removal code.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_70() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_70"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_70") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Vmware environment (VMware).")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_71() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_71"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_71") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Vpc environment (Microsoft).")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_72() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_72"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_72") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Customer registration required.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_73() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_73"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_73") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Problem with Internet connection.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_74() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_74"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_74") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cannot connect to web site.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_75() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_75"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_75") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Socket error 1.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_76() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_76"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_76") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Socket error 2.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_77() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_77"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_77") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cannot send data.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_78() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_78"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_78") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cannot receive data.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_79() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_79"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_79") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("License read failure.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_80() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_80"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_80") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("License write failure.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_81() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_81"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_81") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Media initialized on drive a.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_82() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_82"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_82") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("No hard drives found.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_83() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_83"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_83") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Wrong computer.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_84() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_84"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_84") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Table error.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_86() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_86"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_86") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Win98 or ME.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_87() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_87"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_87") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Demo time expired.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_88() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_88"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_88") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("User is changing time.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_89() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_89"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_89") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data stream was corrupted during transmission.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_98() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_98"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_98") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Computer is backdated.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_99() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_99"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_99") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Internet connection required.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_100() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_100"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_100") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("License activated on different computer.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_101() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_101"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_101") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Unlocking Keys Not Allowed. Product can only be activated.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_102() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_102"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_102") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Moving License Not Permitted. License may not be moved with a flash drive.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_103() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_103"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_103") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Internet Connection Not Present.")>  _
        Public Property Text_Internet_Connection_Not_Present() As String
            Get
                Return CType(Me("Text_Internet_Connection_Not_Present"),String)
            End Get
            Set
                Me("Text_Internet_Connection_Not_Present") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Internet DLL not present.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_17() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_17"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_17") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cannot load Internet DLL.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_18() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_18"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_18") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DLLNT.dll is missing.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_39() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_39"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_39") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DLL9X.dll is missing.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_40() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_40"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_40") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("The file ""USBDLL9X.DLL"" is missing.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_41() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_41"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_41") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("The file ASTDLL.dll is missing.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_53() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_53"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_53") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ASTDLL.dll is the wrong version.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_54() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_54"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_54") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DLLNT is not the current version.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_85() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_85"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_85") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cannot open drive.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_9() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_9"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cannot find hard drive.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_10() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_10"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_10") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("No license on USB drive.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_57() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_57"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_57") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("De-activate")>  _
        Public Property Text_PanelMain_TrialActivate_Deactivate() As String
            Get
                Return CType(Me("Text_PanelMain_TrialActivate_Deactivate"),String)
            End Get
            Set
                Me("Text_PanelMain_TrialActivate_Deactivate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.internetactivation.com/ECOSYSTEM/activationserver/tiactivate/checkreg.aspx" & _ 
            "")>  _
        Public Property Application_Register_URL() As String
            Get
                Return CType(Me("Application_Register_URL"),String)
            End Get
            Set
                Me("Application_Register_URL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Insufficient permissions.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_108() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_108"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_108") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Please enter your license code below and click activate.")>  _
        Public Property Text_PanelMain_ActivateApplication_EnterLicenseCode() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_EnterLicenseCode"),String)
            End Get
            Set
                Me("Text_PanelMain_ActivateApplication_EnterLicenseCode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Please enter your Unlock Code below and click activate.")>  _
        Public Property Text_PanelMain_ActivateApplication_EnterUnlockCode() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_EnterUnlockCode"),String)
            End Get
            Set
                Me("Text_PanelMain_ActivateApplication_EnterUnlockCode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Corvalis Licensing Service")>  _
        Public Property Application_Name() As String
            Get
                Return CType(Me("Application_Name"),String)
            End Get
            Set
                Me("Application_Name") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("[PeriodType] [Application] for [PeriodLength] days")>  _
        Public Property Text_PanelMain_TrialActivate_Try2() As String
            Get
                Return CType(Me("Text_PanelMain_TrialActivate_Try2"),String)
            End Get
            Set
                Me("Text_PanelMain_TrialActivate_Try2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Already Registered?")>  _
        Public Property Text_PanelMain_Registration_AlreadyRegistered() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_AlreadyRegistered"),String)
            End Get
            Set
                Me("Text_PanelMain_Registration_AlreadyRegistered") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Please enter your Username and Password below and click Register.")>  _
        Public Property Text_PanelMain_Registration_EnterUsernamePassword() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_EnterUsernamePassword"),String)
            End Get
            Set
                Me("Text_PanelMain_Registration_EnterUsernamePassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Username:")>  _
        Public Property Text_PanelMain_Registration_Username() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_Username"),String)
            End Get
            Set
                Me("Text_PanelMain_Registration_Username") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Password:")>  _
        Public Property Text_PanelMain_Registration_Password() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_Password"),String)
            End Get
            Set
                Me("Text_PanelMain_Registration_Password") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Not Registered?")>  _
        Public Property Text_PanelMain_Registration_NotRegistered() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_NotRegistered"),String)
            End Get
            Set
                Me("Text_PanelMain_Registration_NotRegistered") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Please enter your registration details by clicking Register Now.")>  _
        Public Property Text_PanelMain_Registration_EnterRegistration() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_EnterRegistration"),String)
            End Get
            Set
                Me("Text_PanelMain_Registration_EnterRegistration") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Register")>  _
        Public Property Text_PanelMain_Registration_Register() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_Register"),String)
            End Get
            Set
                Me("Text_PanelMain_Registration_Register") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Register Now")>  _
        Public Property Text_PanelMain_Registration_RegisterNow() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_RegisterNow"),String)
            End Get
            Set
                Me("Text_PanelMain_Registration_RegisterNow") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Registered Username is invalid.")>  _
        Public Property Text_PanelMain_Registration_InvalidUsername() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_InvalidUsername"),String)
            End Get
            Set
                Me("Text_PanelMain_Registration_InvalidUsername") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Registered Password is invalid.")>  _
        Public Property Text_PanelMain_Registration_InvalidPassword() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_InvalidPassword"),String)
            End Get
            Set
                Me("Text_PanelMain_Registration_InvalidPassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Invalid username and password. ")>  _
        Public Property Text_PanelMain_Registration_InvalidUsernameAndPassword() As String
            Get
                Return CType(Me("Text_PanelMain_Registration_InvalidUsernameAndPassword"),String)
            End Get
            Set
                Me("Text_PanelMain_Registration_InvalidUsernameAndPassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Application_Parameter() As String
            Get
                Return CType(Me("Application_Parameter"),String)
            End Get
            Set
                Me("Application_Parameter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("License Controller.exe")>  _
        Public Property Application_Exe() As String
            Get
                Return CType(Me("Application_Exe"),String)
            End Get
            Set
                Me("Application_Exe") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Flag_PanelMain_ActivateApplication_Show_Option1() As Boolean
            Get
                Return CType(Me("Flag_PanelMain_ActivateApplication_Show_Option1"),Boolean)
            End Get
            Set
                Me("Flag_PanelMain_ActivateApplication_Show_Option1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Flag_PanelMain_DeActivateApplication_Show_Option1() As Boolean
            Get
                Return CType(Me("Flag_PanelMain_DeActivateApplication_Show_Option1"),Boolean)
            End Get
            Set
                Me("Flag_PanelMain_DeActivateApplication_Show_Option1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Flag_PanelMain_ActivateApplication_Show_Option2() As Boolean
            Get
                Return CType(Me("Flag_PanelMain_ActivateApplication_Show_Option2"),Boolean)
            End Get
            Set
                Me("Flag_PanelMain_ActivateApplication_Show_Option2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Flag_PanelMain_DeActivateApplication_Show_Option2() As String
            Get
                Return CType(Me("Flag_PanelMain_DeActivateApplication_Show_Option2"),String)
            End Get
            Set
                Me("Flag_PanelMain_DeActivateApplication_Show_Option2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("License Number:")>  _
        Public Property Text_PanelMain_ActivateApplication_LicenseNumber() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_LicenseNumber"),String)
            End Get
            Set
                Me("Text_PanelMain_ActivateApplication_LicenseNumber") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("De-Activation allows you to return your license to the server for storage and re-use."& _ 
            " This allows you to quickly and easily move the license to an alternate machine. "& _ 
            "If you plan to keep using this machine but wish to re-format using Windows there "& _ 
            "is no need to move the license." & vbCrLf & vbCrLf & "Once de-activated your program will no longer"& _ 
            " run on this machine until you re-activate or install the software on a new machin"& _ 
            "e and run the activation process on the new one." & vbCrLf & vbCrLf & "This product will attempt t"& _ 
            "o use the Internet during de-activation; if you have a firewall or proxy server th"& _ 
            "is may prevent this process. If prompted to unblock ‘control activation.exe’ pleas"& _ 
            "e do so." & vbCrLf & vbCrLf & "Please note that the license code provided will be saved on this mach"& _ 
            "ine and should you wish to activate again, simply choose the ‘activate’ option. Th"& _ 
            "e system will use your locally stored code." & vbCrLf & "        ")>  _
        Public Property Text_PanelMain_DeActivateApplication_Notes() As String
            Get
                Return CType(Me("Text_PanelMain_DeActivateApplication_Notes"),String)
            End Get
            Set
                Me("Text_PanelMain_DeActivateApplication_Notes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Remove")>  _
        Public Property Text_PanelMain_DeActivateApplication_Remove() As String
            Get
                Return CType(Me("Text_PanelMain_DeActivateApplication_Remove"),String)
            End Get
            Set
                Me("Text_PanelMain_DeActivateApplication_Remove") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Successfully Removed License.")>  _
        Public Property Text_PanelMain_DeActivateApplication_Successful() As String
            Get
                Return CType(Me("Text_PanelMain_DeActivateApplication_Successful"),String)
            End Get
            Set
                Me("Text_PanelMain_DeActivateApplication_Successful") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Registration is required, please register now.")>  _
        Public Property Text_Registration_Required() As String
            Get
                Return CType(Me("Text_Registration_Required"),String)
            End Get
            Set
                Me("Text_Registration_Required") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Please take a few moments to activate your product now. No personal data is sent du"& _ 
            "ring Activation. It helps prevent illegal copying of this software and helps ensu"& _ 
            "re you have a genuine copy of the Software. This product will attempt to use the"& _ 
            " Internet during activation. If you have a firewall or proxy server this may prev"& _ 
            "ent this process. If prompted to unblock 'control activation.exe' please do so or "& _ 
            "you will need to unlock this product via the phone using a 'Unlock Code' above. Pl"& _ 
            "ease enter or paste the numeric license code provided in the box above and click "& _ 
            "'activate'." & vbCrLf & vbCrLf & "Manual licensing allows you to call/e-mail your PC details in orde"& _ 
            "r to get an 'Unlocking Code' rather than use the Internet.")>  _
        Public Property Text_PanelMain_ActivateApplication_Notes() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_Notes"),String)
            End Get
            Set
                Me("Text_PanelMain_ActivateApplication_Notes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Import Activation Certificate")>  _
        Public Property Text_PanelMain_ActivateApplication_ImportCertificate() As String
            Get
                Return CType(Me("Text_PanelMain_ActivateApplication_ImportCertificate"),String)
            End Get
            Set
                Me("Text_PanelMain_ActivateApplication_ImportCertificate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Import Activation Certificate")>  _
        Public Property Text_Title_ImportCertificate() As String
            Get
                Return CType(Me("Text_Title_ImportCertificate"),String)
            End Get
            Set
                Me("Text_Title_ImportCertificate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Export De-Activation Certificate")>  _
        Public Property Text_Title_ExportCertificate() As String
            Get
                Return CType(Me("Text_Title_ExportCertificate"),String)
            End Get
            Set
                Me("Text_Title_ExportCertificate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Please enter your activation certificate below and click 'Import'.")>  _
        Public Property Text_PanelMain_ImportCertificate_EnterActivationCertificate() As String
            Get
                Return CType(Me("Text_PanelMain_ImportCertificate_EnterActivationCertificate"),String)
            End Get
            Set
                Me("Text_PanelMain_ImportCertificate_EnterActivationCertificate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Import")>  _
        Public Property Text_PanelMain_ImportCertificate_Import() As String
            Get
                Return CType(Me("Text_PanelMain_ImportCertificate_Import"),String)
            End Get
            Set
                Me("Text_PanelMain_ImportCertificate_Import") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Use the browser to get an Activation Certificate")>  _
        Public Property Text_PanelMain_ImportCertificate_WebActivateCertificate() As String
            Get
                Return CType(Me("Text_PanelMain_ImportCertificate_WebActivateCertificate"),String)
            End Get
            Set
                Me("Text_PanelMain_ImportCertificate_WebActivateCertificate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Activation Certificates allow you to activate your license using our self-service we"& _ 
            "b site." & vbCrLf & vbCrLf & "Please enter your license number together with the above Installatio"& _ 
            "n ID onto the self-service web site and click the 'Generate Unlock Code/Certifica"& _ 
            "te' button to receive a Activation Certificate." & vbCrLf & vbCrLf & "Paste the Activation Certific"& _ 
            "ate into the above box and click 'Import' to activate your license.")>  _
        Public Property Text_PanelMain_ImportCertificate_Notes() As String
            Get
                Return CType(Me("Text_PanelMain_ImportCertificate_Notes"),String)
            End Get
            Set
                Me("Text_PanelMain_ImportCertificate_Notes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Please enter License Number and click 'Export' to generate your De-Activation Certif"& _ 
            "icate.")>  _
        Public Property Text_PanelMain_ExportCertificate_EnterLicenseNumber() As String
            Get
                Return CType(Me("Text_PanelMain_ExportCertificate_EnterLicenseNumber"),String)
            End Get
            Set
                Me("Text_PanelMain_ExportCertificate_EnterLicenseNumber") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Export")>  _
        Public Property Text_PanelMain_ExportCertificate_Export() As String
            Get
                Return CType(Me("Text_PanelMain_ExportCertificate_Export"),String)
            End Get
            Set
                Me("Text_PanelMain_ExportCertificate_Export") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Use the browser to return the De-Activation Certificate")>  _
        Public Property Text_PanelMain_ExportCertificate_WebDeactivateCertificate() As String
            Get
                Return CType(Me("Text_PanelMain_ExportCertificate_WebDeactivateCertificate"),String)
            End Get
            Set
                Me("Text_PanelMain_ExportCertificate_WebDeactivateCertificate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("De-Activation Certificates allow you to de-activate your license using our self-servi"& _ 
            "ce web site." & vbCrLf & vbCrLf & "Please enter your license number and click 'Export' to generate y"& _ 
            "our De-Activation Certificate." & vbCrLf & vbCrLf & "Paste the De-Activation Certificate onto the se"& _ 
            "lf-service web site and click the ""De-activate License"" button to return the licen"& _ 
            "se to the server." & vbCrLf)>  _
        Public Property Text_PanelMain_ExportCertificate_Notes() As String
            Get
                Return CType(Me("Text_PanelMain_ExportCertificate_Notes"),String)
            End Get
            Set
                Me("Text_PanelMain_ExportCertificate_Notes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Please click 'Remove' to generate your Proof Of Removal Code.")>  _
        Public Property Text_PanelMain_ManualDeactivation_GenerateProofOfRemovalCode() As String
            Get
                Return CType(Me("Text_PanelMain_ManualDeactivation_GenerateProofOfRemovalCode"),String)
            End Get
            Set
                Me("Text_PanelMain_ManualDeactivation_GenerateProofOfRemovalCode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Drive does not read reliably.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_107() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_107"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_107") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("RAM failure.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_109() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_109"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_109") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Register trial error.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_110() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_110"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_110") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("TM error.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_111() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_111"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_111") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Check registration error.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_112() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_112"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_112") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Transmission error.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_113() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_113"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_113") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Filechck Version:")>  _
        Public Property Text_Status_FilechckVersion() As String
            Get
                Return CType(Me("Text_Status_FilechckVersion"),String)
            End Get
            Set
                Me("Text_Status_FilechckVersion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Proxy Settings")>  _
        Public Property Text_Status_ProxySettings() As String
            Get
                Return CType(Me("Text_Status_ProxySettings"),String)
            End Get
            Set
                Me("Text_Status_ProxySettings") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Optional Authentication")>  _
        Public Property Text_Status_OptionalAuthentication() As String
            Get
                Return CType(Me("Text_Status_OptionalAuthentication"),String)
            End Get
            Set
                Me("Text_Status_OptionalAuthentication") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Username")>  _
        Public Property Text_Status_Username() As String
            Get
                Return CType(Me("Text_Status_Username"),String)
            End Get
            Set
                Me("Text_Status_Username") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Password")>  _
        Public Property Text_Status_Password() As String
            Get
                Return CType(Me("Text_Status_Password"),String)
            End Get
            Set
                Me("Text_Status_Password") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Save authentication information")>  _
        Public Property Text_Status_SaveAuthenticationInformation() As String
            Get
                Return CType(Me("Text_Status_SaveAuthenticationInformation"),String)
            End Get
            Set
                Me("Text_Status_SaveAuthenticationInformation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Evaluation Minutes Mode.")>  _
        Public Property CA_Status_Evaluation_Minutes() As String
            Get
                Return CType(Me("CA_Status_Evaluation_Minutes"),String)
            End Get
            Set
                Me("CA_Status_Evaluation_Minutes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("License removed.")>  _
        Public Property CA_Status_License_Removed() As String
            Get
                Return CType(Me("CA_Status_License_Removed"),String)
            End Get
            Set
                Me("CA_Status_License_Removed") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Indeterminate license status.")>  _
        Public Property CA_Status_Indeterminate() As String
            Get
                Return CType(Me("CA_Status_Indeterminate"),String)
            End Get
            Set
                Me("CA_Status_Indeterminate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Lease period has expired")>  _
        Public Property CA_Lease_Expired() As String
            Get
                Return CType(Me("CA_Lease_Expired"),String)
            End Get
            Set
                Me("CA_Lease_Expired") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("License table altered 1.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_114() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_114"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_114") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("License table altered 2.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_115() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_115"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_115") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("License table altered 3.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_116() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_116"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_116") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("License must be reactivated.")>  _
        Public Property CA_CPROT_ERROR_RETURN_CODE_117() As String
            Get
                Return CType(Me("CA_CPROT_ERROR_RETURN_CODE_117"),String)
            End Get
            Set
                Me("CA_CPROT_ERROR_RETURN_CODE_117") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LicenseCheck.exe requires filechck.dll from the Paperleaf 9 installation directory to "& _ 
            "function correctly ")>  _
        Public Property CA_FILECHCK_MISSING() As String
            Get
                Return CType(Me("CA_FILECHCK_MISSING"),String)
            End Get
            Set
                Me("CA_FILECHCK_MISSING") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.LicenseCheck.My.MySettings
            Get
                Return Global.LicenseCheck.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

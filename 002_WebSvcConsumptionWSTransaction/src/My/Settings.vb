Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        ''' <summary>
        ''' One synchronized instance is shared by the whole application, so reads from several
        ''' threads go through the same wrapper.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        ''' <summary>
        ''' Every caller gets the one synchronized instance created when MySettings is first used,
        ''' so values loaded from the config file are read once and shared, never copied per caller.
        ''' </summary>
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                ' Returning the wrapper from Synchronized rather than a fresh object keeps
                ' concurrent readers on the same locked settings store.
                Return defaultInstance
            End Get
        End Property
        
        ''' <summary>
        ''' Application-scoped settings cannot be changed at run time. The config file entry
        ''' overrides the default value given here.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://stats.gateway.example/wswebservices/images.asmx")>  _
        Public ReadOnly Property Exerciser_WSImages_Images() As String
            Get
                ' The indexer looks the entry up by name and returns an Object, which CType turns
                ' into a String; when the config file has no such entry, the value from
                ' DefaultSettingValueAttribute is returned instead.
                Return CType(Me("Exerciser_WSImages_Images"),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Like the images setting, this one is application-scoped and marked as a web service URL,
        ''' so it can be read but has no setter and cannot be changed through this class at run
        ''' time.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://stats.gateway.example/wswebservices/reports.asmx")>  _
        Public ReadOnly Property Exerciser_WSReport_Reports() As String
            Get
                ' The lookup key repeats the property name verbatim, the same rule the transaction
                ' property's comment states.
                Return CType(Me("Exerciser_WSReport_Reports"),String)
            End Get
        End Property
        
        ''' <summary>
        ''' SpecialSetting.WebServiceUrl tags the string as a web service address, and the default
        ''' attribute supplies the value when the config file has no entry.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://stats.gateway.example/wswebservices/transact.asmx")>  _
        Public ReadOnly Property Exerciser_WSTransaction_Transact() As String
            Get
                ' The key must match the property name exactly. A mismatch makes the indexer throw
                ' SettingsPropertyNotFoundException.
                Return CType(Me("Exerciser_WSTransaction_Transact"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    ''' <summary>
    ''' HideModuleName lets code write My.Settings directly, without naming MySettingsProperty in
    ''' between.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        ''' <summary>
        ''' The return type is fully qualified through the project's root namespace, so it resolves
        ''' to this MySettings class no matter which namespaces the calling file imports.
        ''' </summary>
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.WebSvcConsumption.WSTransaction.My.MySettings
            Get
                ' My.Settings and MySettings.Default return the same instance.
                Return Global.WebSvcConsumption.WSTransaction.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

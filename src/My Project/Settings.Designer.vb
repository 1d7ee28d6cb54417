Option Strict On
Option Explicit On


Namespace My

    ''' <summary>
    ''' Application-scoped settings from Settings.settings: the default addresses of the two
    ''' calculation web services. DCService's address is replaced at run time by the one that the
    ''' admin service hands out.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.0.0.0")> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://distcalc.example/dcws/dcws.asmx")> _
        Public ReadOnly Property DcwsSampleCalcRoute_DCService_ACTDCWS() As String
            Get
                Return CType(Me("DcwsSampleCalcRoute_DCService_ACTDCWS"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://distcalc.example/gcws/gcws.asmx")> _
        Public ReadOnly Property DcwsSampleCalcRoute_GCService_ACTGCWS() As String
            Get
                Return CType(Me("DcwsSampleCalcRoute_GCService_ACTGCWS"), String)
            End Get
        End Property
    End Class

End Namespace

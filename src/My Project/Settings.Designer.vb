Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The application's settings, read from the applicationSettings section of app.config; each
    ''' default below applies where the file holds no value.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0")>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>The address of the licensing web service that Service1 calls.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8094/Service1.asmx")>  _
        Public ReadOnly Property pdfSplitMerge_LicenseDNAWebservice_Service1() As String
            Get
                Return CType(Me("pdfSplitMerge_LicenseDNAWebservice_Service1"), String)
            End Get
        End Property
    End Class
End Namespace

Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The project's application settings, as Settings.settings declares them. VelneNix_WSFEL_WSTFD
    ''' is the address the WSFEL and wsCFDIFEL33 clients start with; by default it is the local
    ''' service stand-in.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.10.0.0"),
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8733/WSTFD/WSCFDI33.svc")>
        Public ReadOnly Property VelneNix_WSFEL_WSTFD() As String
            Get
                Return CType(Me("VelneNix_WSFEL_WSTFD"), String)
            End Get
        End Property
    End Class
End Namespace

Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The program keeps its options in siteinfo62.xml; My.Settings holds no values and is only
    ''' saved on exit.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Analyzer_62_0.My.MySettings
            Get
                Return Global.Analyzer_62_0.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The hidden module name lets code reach this property as My.Settings without naming
    ''' MySettingsProperty.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.ProfileGenerator.My.MySettings
            Get
                ' Every caller gets the shared Default instance, so all code reads and writes one
                ' settings object.
                Return Global.ProfileGenerator.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace

Namespace My
    ''' <summary>
    ''' Gives My.Settings, the default instance of MySettings.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.JalmeRix.My.MySettings
            Get
                Return Global.JalmeRix.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

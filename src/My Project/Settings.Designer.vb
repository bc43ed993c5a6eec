Namespace My

    'The user settings of My Project/Settings.settings: Tablet, DM and Test, each "T" or "F".
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        'Mono saves a setting that still holds its default as an empty value; one that has been
        'assigned, even its own value, is saved as it is.
        Public Overrides Sub Save()
            For Each p As Global.System.Configuration.SettingsProperty In Properties
                Me(p.Name) = Me(p.Name)
            Next
            MyBase.Save()
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("F")>
        Public Property Tablet() As String
            Get
                Return CType(Me("Tablet"), String)
            End Get
            Set(value As String)
                Me("Tablet") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("F")>
        Public Property DM() As String
            Get
                Return CType(Me("DM"), String)
            End Get
            Set(value As String)
                Me("DM") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("F")>
        Public Property Test() As String
            Get
                Return CType(Me("Test"), String)
            End Get
            Set(value As String)
                Me("Test") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.線の描画.My.MySettings
            Get
                Return Global.線の描画.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

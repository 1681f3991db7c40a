Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <UserScopedSetting()> _
        Public Property Mail_From() As String
            Get
                Return CType(Me("Mail_From"), String)
            End Get
            Set(ByVal value As String)
                Me("Mail_From") = value
            End Set
        End Property

        <UserScopedSetting()> _
        Public Property Mail_To() As String
            Get
                Return CType(Me("Mail_To"), String)
            End Get
            Set(ByVal value As String)
                Me("Mail_To") = value
            End Set
        End Property

        <UserScopedSetting()> _
        Public Property Mail_SMTP() As String
            Get
                Return CType(Me("Mail_SMTP"), String)
            End Get
            Set(ByVal value As String)
                Me("Mail_SMTP") = value
            End Set
        End Property

        <UserScopedSetting()> _
        Public Property Mail_Object() As String
            Get
                Return CType(Me("Mail_Object"), String)
            End Get
            Set(ByVal value As String)
                Me("Mail_Object") = value
            End Set
        End Property

        <UserScopedSetting()> _
        Public Property Mail_Message() As String
            Get
                Return CType(Me("Mail_Message"), String)
            End Get
            Set(ByVal value As String)
                Me("Mail_Message") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property

    End Module

End Namespace

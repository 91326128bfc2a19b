Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.0.0.0"),
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property GarvalinUserEmail() As String
            Get
                Return CType(Me("GarvalinUserEmail"), String)
            End Get
            Set
                Me("GarvalinUserEmail") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property MeetingFileTransferEnabled() As Boolean
            Get
                Return CType(Me("MeetingFileTransferEnabled"), Boolean)
            End Get
            Set
                Me("MeetingFileTransferEnabled") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property MeetingRemoteInputEnabled() As Boolean
            Get
                Return CType(Me("MeetingRemoteInputEnabled"), Boolean)
            End Get
            Set
                Me("MeetingRemoteInputEnabled") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property MeetingLocalInputEnabled() As Boolean
            Get
                Return CType(Me("MeetingLocalInputEnabled"), Boolean)
            End Get
            Set
                Me("MeetingLocalInputEnabled") = Value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.TordeNo.My.MySettings
            Get
                Return Global.TordeNo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

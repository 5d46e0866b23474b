Namespace My

    ''' <summary>
    ''' The program's user settings, saved by My.Settings.Save() and when the program ends.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)
        Private Shared addedHandler As Boolean

        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        ' Mono writes a setting still at its default as an empty value: set each one first.
        Public Overrides Sub Save()
            For Each p As Global.System.Configuration.SettingsProperty In Properties
                Me(p.Name) = Me(p.Name)
            Next
            MyBase.Save()
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                    addedHandler = True
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Large")> _
        Public Property ViewStyle() As String
            Get
                Return CType(Me("ViewStyle"), String)
            End Get
            Set(ByVal value As String)
                Me("ViewStyle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Yes")> _
        Public Property ShowGroups() As String
            Get
                Return CType(Me("ShowGroups"), String)
            End Get
            Set(ByVal value As String)
                Me("ShowGroups") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property ShowBasics() As Integer
            Get
                Return CType(Me("ShowBasics"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ShowBasics") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property CheckUpdates() As Integer
            Get
                Return CType(Me("CheckUpdates"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("CheckUpdates") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.OhMemo.My.MySettings
            Get
                Return Global.OhMemo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

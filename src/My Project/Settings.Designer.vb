Namespace My

    'Settings.settings のユーザー設定。アプリケーションの終了時に保存する(SaveMySettingsOnExit)
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property intViewMode() As Integer
            Get
                Return CType(Me("intViewMode"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("intViewMode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property lngfrmLeft() As Long
            Get
                Return CType(Me("lngfrmLeft"), Long)
            End Get
            Set(ByVal value As Long)
                Me("lngfrmLeft") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property lngfrmTop() As Long
            Get
                Return CType(Me("lngfrmTop"), Long)
            End Get
            Set(ByVal value As Long)
                Me("lngfrmTop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10000")> _
        Public Property lngSeek1() As Long
            Get
                Return CType(Me("lngSeek1"), Long)
            End Get
            Set(ByVal value As Long)
                Me("lngSeek1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10000")> _
        Public Property lngSeek2() As Long
            Get
                Return CType(Me("lngSeek2"), Long)
            End Get
            Set(ByVal value As Long)
                Me("lngSeek2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10000")> _
        Public Property lngSeek3() As Long
            Get
                Return CType(Me("lngSeek3"), Long)
            End Get
            Set(ByVal value As Long)
                Me("lngSeek3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10000")> _
        Public Property lngSeek4() As Long
            Get
                Return CType(Me("lngSeek4"), Long)
            End Get
            Set(ByVal value As Long)
                Me("lngSeek4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1.0.0")> _
        Public Property strVersion() As String
            Get
                Return CType(Me("strVersion"), String)
            End Get
            Set(ByVal value As String)
                Me("strVersion") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.FenlaTro.My.MySettings
            Get
                Return Global.FenlaTro.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

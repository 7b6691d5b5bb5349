Namespace My

    ''' <summary>
    ''' The user's settings, as described in Settings.settings. They are saved when the
    ''' application shuts down if SaveMySettingsOnExit is set.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)
        Private Shared addedHandler As Boolean

        Private Shared Sub AutoSaveSettings(ByVal sender As Object, ByVal e As System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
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

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property savedPosition() As Integer
            Get
                Return CType(Me("savedPosition"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("savedPosition") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property locationX() As Integer
            Get
                Return CType(Me("locationX"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("locationX") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property locationY() As Integer
            Get
                Return CType(Me("locationY"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("locationY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property showConfirm() As Boolean
            Get
                Return CType(Me("showConfirm"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("showConfirm") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Stopwatch.My.MySettings
            Get
                Return Global.Stopwatch.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

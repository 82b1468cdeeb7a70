Namespace My

    ''' <summary>
    ''' The options of the main window, kept for the user between runs.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Synchronized(New MySettings()), MySettings)
        Private Shared addedHandler As Boolean

        ''' <summary>
        ''' Saves the settings when the application shuts down, as Visual Basic does.
        ''' </summary>
        Private Shared Sub AutoSaveSettings(ByVal sender As Object, ByVal e As EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    addedHandler = True
                    AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property vChecked() As Boolean
            Get
                Return CType(Me("vChecked"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("vChecked") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property vSBTime() As Boolean
            Get
                Return CType(Me("vSBTime"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("vSBTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property vSBDate() As Boolean
            Get
                Return CType(Me("vSBDate"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("vSBDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property vHideDate() As Boolean
            Get
                Return CType(Me("vHideDate"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("vHideDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property vHideTime() As Boolean
            Get
                Return CType(Me("vHideTime"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("vHideTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property vSysemTray() As Boolean
            Get
                Return CType(Me("vSysemTray"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("vSysemTray") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property vPopup() As Boolean
            Get
                Return CType(Me("vPopup"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("vPopup") = value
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

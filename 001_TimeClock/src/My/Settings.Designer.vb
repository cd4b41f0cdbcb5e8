Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Synchronized(New MySettings()), MySettings)
        Private Shared addedHandler As Boolean

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                ' Saves the settings when the application shuts down, as SaveMySettingsOnExit asks.
                If Not addedHandler Then
                    addedHandler = True
                    AddHandler My.Application.Shutdown, Sub() If My.Application.SaveMySettingsOnExit Then defaultInstance.Save()
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
        Public Property MainFormLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("MainFormLocation"), Global.System.Drawing.Point)
            End Get
            Set(value As Global.System.Drawing.Point)
                Me("MainFormLocation") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.TimeClock.My.MySettings
            Get
                Return Global.TimeClock.My.MySettings.Default
            End Get
        End Property
    End Module

End Namespace

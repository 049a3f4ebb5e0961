Namespace My

    ' Benutzereinstellungen: die Eingaben und der Fahrradtyp, die Form1 beim Laden liest und beim
    ' Schließen schreibt. Gespeichert werden sie beim Beenden der Anwendung.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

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

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("80")> _
        Public Property m() As Double
            Get
                Return CType(Me("m"), Double)
            End Get
            Set(ByVal value As Double)
                Me("m") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("20")> _
        Public Property tmp() As Double
            Get
                Return CType(Me("tmp"), Double)
            End Get
            Set(ByVal value As Double)
                Me("tmp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property h0() As Double
            Get
                Return CType(Me("h0"), Double)
            End Get
            Set(ByVal value As Double)
                Me("h0") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property h1() As Double
            Get
                Return CType(Me("h1"), Double)
            End Get
            Set(ByVal value As Double)
                Me("h1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property gw() As Double
            Get
                Return CType(Me("gw"), Double)
            End Get
            Set(ByVal value As Double)
                Me("gw") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property t() As Double
            Get
                Return CType(Me("t"), Double)
            End Get
            Set(ByVal value As Double)
                Me("t") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("55")> _
        Public Property s() As Double
            Get
                Return CType(Me("s"), Double)
            End Get
            Set(ByVal value As Double)
                Me("s") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property cboRadtypInd() As Integer
            Get
                Return CType(Me("cboRadtypInd"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cboRadtypInd") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Bicycle.My.MySettings
            Get
                Return Global.Bicycle.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace

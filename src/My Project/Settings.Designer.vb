Namespace My
    ''' <summary>
    ''' The user settings that Form1 restores at start and stores at close. The application saves
    ''' them when it shuts down, as My.Application.SaveMySettingsOnExit asks.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)
        Private Shared addedHandler As Boolean
        Private Shared addedHandlerLockObject As New Object

        Private Shared Sub AutoSaveSettings(sender As Object, e As Global.System.EventArgs)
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

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Allgemein")> _
        Public Property TextBox1() As String
            Get
                Return CType(Me("TextBox1"), String)
            End Get
            Set
                Me("TextBox1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Nr. 2")> _
        Public Property TextBox2() As String
            Get
                Return CType(Me("TextBox2"), String)
            End Get
            Set
                Me("TextBox2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Nr. 3")> _
        Public Property TextBox3() As String
            Get
                Return CType(Me("TextBox3"), String)
            End Get
            Set
                Me("TextBox3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Nr. 4")> _
        Public Property TextBox4() As String
            Get
                Return CType(Me("TextBox4"), String)
            End Get
            Set
                Me("TextBox4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Nr. 5")> _
        Public Property TextBox5() As String
            Get
                Return CType(Me("TextBox5"), String)
            End Get
            Set
                Me("TextBox5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Nr. 6")> _
        Public Property TextBox6() As String
            Get
                Return CType(Me("TextBox6"), String)
            End Get
            Set
                Me("TextBox6") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Nr. 7")> _
        Public Property TextBox7() As String
            Get
                Return CType(Me("TextBox7"), String)
            End Get
            Set
                Me("TextBox7") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Nr. 8")> _
        Public Property TextBox8() As String
            Get
                Return CType(Me("TextBox8"), String)
            End Get
            Set
                Me("TextBox8") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property ZeileÜberschrift() As Integer
            Get
                Return CType(Me("ZeileÜberschrift"), Integer)
            End Get
            Set
                Me("ZeileÜberschrift") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("8")> _
        Public Property AnzahlUhren() As Integer
            Get
                Return CType(Me("AnzahlUhren"), Integer)
            End Get
            Set
                Me("AnzahlUhren") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("00:00:00")> _
        Public Property TimSpan1a() As Global.System.TimeSpan
            Get
                Return CType(Me("TimSpan1a"), Global.System.TimeSpan)
            End Get
            Set
                Me("TimSpan1a") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("00:00:00")> _
        Public Property TimSpan2a() As Global.System.TimeSpan
            Get
                Return CType(Me("TimSpan2a"), Global.System.TimeSpan)
            End Get
            Set
                Me("TimSpan2a") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("00:00:00")> _
        Public Property TimSpan3a() As Global.System.TimeSpan
            Get
                Return CType(Me("TimSpan3a"), Global.System.TimeSpan)
            End Get
            Set
                Me("TimSpan3a") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("00:00:00")> _
        Public Property TimSpan4a() As Global.System.TimeSpan
            Get
                Return CType(Me("TimSpan4a"), Global.System.TimeSpan)
            End Get
            Set
                Me("TimSpan4a") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("00:00:00")> _
        Public Property TimSpan5a() As Global.System.TimeSpan
            Get
                Return CType(Me("TimSpan5a"), Global.System.TimeSpan)
            End Get
            Set
                Me("TimSpan5a") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("00:00:00")> _
        Public Property TimSpan6a() As Global.System.TimeSpan
            Get
                Return CType(Me("TimSpan6a"), Global.System.TimeSpan)
            End Get
            Set
                Me("TimSpan6a") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("00:00:00")> _
        Public Property TimSpan7a() As Global.System.TimeSpan
            Get
                Return CType(Me("TimSpan7a"), Global.System.TimeSpan)
            End Get
            Set
                Me("TimSpan7a") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("00:00:00")> _
        Public Property TimSpan8a() As Global.System.TimeSpan
            Get
                Return CType(Me("TimSpan8a"), Global.System.TimeSpan)
            End Get
            Set
                Me("TimSpan8a") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.ChangeStopwatch.My.MySettings
            Get
                Return Global.ChangeStopwatch.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

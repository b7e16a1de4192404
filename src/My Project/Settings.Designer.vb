Namespace My

    ' The user settings that Form1_Load reads and Form1_FormClosing writes. They are saved on
    ' exit, so the next start shows what the window held when it was closed.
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

        ' "eeprom.txt" is the file that the programmer commands read and write in the program's folder.
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("eeprom.txt")> _
        Public Property Inputfile() As String
            Get
                Return CType(Me("Inputfile"), String)
            End Get
            Set(ByVal value As String)
                Me("Inputfile") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("eeprom.txt")> _
        Public Property Outputfile() As String
            Get
                Return CType(Me("Outputfile"), String)
            End Get
            Set(ByVal value As String)
                Me("Outputfile") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property COMPort() As String
            Get
                Return CType(Me("COMPort"), String)
            End Get
            Set(ByVal value As String)
                Me("COMPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property FusesLesen() As String
            Get
                Return CType(Me("FusesLesen"), String)
            End Get
            Set(ByVal value As String)
                Me("FusesLesen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property FusesSchreiben1() As String
            Get
                Return CType(Me("FusesSchreiben1"), String)
            End Get
            Set(ByVal value As String)
                Me("FusesSchreiben1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property FusesSchreiben2() As String
            Get
                Return CType(Me("FusesSchreiben2"), String)
            End Get
            Set(ByVal value As String)
                Me("FusesSchreiben2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property FusesSchreiben3() As String
            Get
                Return CType(Me("FusesSchreiben3"), String)
            End Get
            Set(ByVal value As String)
                Me("FusesSchreiben3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ProgrammSchreiben() As String
            Get
                Return CType(Me("ProgrammSchreiben"), String)
            End Get
            Set(ByVal value As String)
                Me("ProgrammSchreiben") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property KonfigurationLesen() As String
            Get
                Return CType(Me("KonfigurationLesen"), String)
            End Get
            Set(ByVal value As String)
                Me("KonfigurationLesen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property KonfigurationSchreiben() As String
            Get
                Return CType(Me("KonfigurationSchreiben"), String)
            End Get
            Set(ByVal value As String)
                Me("KonfigurationSchreiben") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    ' Gives the settings as My.Settings.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.FreeSol_Setup.My.MySettings
            Get
                Return Global.FreeSol_Setup.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

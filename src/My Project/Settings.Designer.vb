Namespace My

    ' Die Benutzereinstellungen des Programms (My.Settings).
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

        ''' <summary>
        ''' Mono schreibt nur die Werte, die in diesem Lauf zugewiesen wurden, und für die übrigen leere: jede
        ''' Einstellung erhält vor dem Speichern ihren eigenen Wert.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each oProperty As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(oProperty.Name) = Me(oProperty.Name)
            Next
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
         Global.System.Configuration.DefaultSettingValueAttribute("White")> _
        Public Property BackgroundColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("BackgroundColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("BackgroundColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Control")> _
        Public Property ButtonBackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("ButtonBackColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("ButtonBackColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Standard")> _
        Public Property FlatMode() As Global.System.Windows.Forms.FlatStyle
            Get
                Return CType(Me("FlatMode"), Global.System.Windows.Forms.FlatStyle)
            End Get
            Set(ByVal value As Global.System.Windows.Forms.FlatStyle)
                Me("FlatMode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property bArtenDatabaseLogon() As Boolean
            Get
                Return CType(Me("bArtenDatabaseLogon"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("bArtenDatabaseLogon") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property bOrdnungDatabaseLogon() As Boolean
            Get
                Return CType(Me("bOrdnungDatabaseLogon"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("bOrdnungDatabaseLogon") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property bNewOrdnungRecord() As Boolean
            Get
                Return CType(Me("bNewOrdnungRecord"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("bNewOrdnungRecord") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Latein")> _
        Public Property nlsKlassifikation() As String
            Get
                Return CType(Me("nlsKlassifikation"), String)
            End Get
            Set(ByVal value As String)
                Me("nlsKlassifikation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("de")> _
        Public Property nlsLanguage() As String
            Get
                Return CType(Me("nlsLanguage"), String)
            End Get
            Set(ByVal value As String)
                Me("nlsLanguage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Datenbank")> _
        Public Property sDatabasePath() As String
            Get
                Return CType(Me("sDatabasePath"), String)
            End Get
            Set(ByVal value As String)
                Me("sDatabasePath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property sSearch() As String
            Get
                Return CType(Me("sSearch"), String)
            End Get
            Set(ByVal value As String)
                Me("sSearch") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property szLastPicturePath() As String
            Get
                Return CType(Me("szLastPicturePath"), String)
            End Get
            Set(ByVal value As String)
                Me("szLastPicturePath") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.VertebrataApp.My.MySettings
            Get
                Return Global.VertebrataApp.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace

Namespace My.Resources

    ' Die Ressourcen des Programms (My.Resources): die HTML-Vorlagen der Seiten.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("VertebrataApp.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property VorlageArt() As String
            Get
                Return ResourceManager.GetString("VorlageArt")
            End Get
        End Property

        Friend ReadOnly Property VorlageOrdnung() As String
            Get
                Return ResourceManager.GetString("VorlageOrdnung")
            End Get
        End Property

    End Module

End Namespace

' Gives a ToolStrip the help keyword stored as a String in its selected item's Tag, and otherwise
' uses the standard HelpProvider keyword.
Imports System.Windows.Forms

Public Class CustomHelpProvider
    Inherits HelpProvider

    Public Overrides Function GetHelpKeyword(ByVal ctl As Control) As String
        Dim ts As ToolStrip = TryCast(ctl, ToolStrip)
        If ts IsNot Nothing Then
            ' The first selected item with a String Tag wins. Items whose Tag is missing or not a
            ' String are skipped.
            For Each i As ToolStripItem In ts.Items
                If i.Selected Then
                    Dim res As String = TryCast(i.Tag, String)
                    If res IsNot Nothing Then
                        Return res
                    End If
                End If
            Next
        End If
        Return MyBase.GetHelpKeyword(ctl)
    End Function

End Class

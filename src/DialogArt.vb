' Partial Windows Forms dialog holding three private name strings and a four-space constant; on
' disposal it releases its designer component container, then the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DialogArt
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Private sNewPictureName As String

    Private sNewAnhangName As String

    Private sNewVerbreitungskarteName As String

    Private Const szNoAbmessung As String = "    "


    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, not finalization, and only if the
            ' container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if disposing the components throws, so the base form is always disposed.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

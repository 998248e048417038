''' <summary>
''' Asks for the species name and the German and English names of a new species in a given genus.
''' NewArt clears the fields, shows the form modally and hands back the trimmed texts only on OK.
''' The OK button sets that result only for a valid name, so otherwise the dialog stays open.
''' </summary>
Public Class DialogArtNew

    ''' <summary>
    ''' Die schon bekannten Artnamen der Gattung; Nothing, wenn keine bekannt sind.
    ''' </summary>
    Private clArtnamen As Collections.ObjectModel.Collection(Of String)

    Public Function NewArt(ByVal sGattung As String, ByVal clGattungsnames As Collections.ObjectModel.Collection(Of String), _
                           ByRef sLatein As String, ByRef sDeutsch As String, ByRef sEnglisch As String) As Boolean
        Me.Text = GetRessoureString("szDialogTitleArtNeu")
        lblGattung.Text = sGattung
        txtArt.Text = ""
        txtDeutsch.Text = ""
        txtEnglisch.Text = ""
        clArtnamen = clGattungsnames
        If Me.ShowDialog <> Windows.Forms.DialogResult.OK Then Return False
        sLatein = txtArt.Text.Trim
        sDeutsch = txtDeutsch.Text.Trim
        sEnglisch = txtEnglisch.Text.Trim
        Return True
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtArt.Text.Trim = String.Empty Then
            VertebrataMessage(GetRessoureString("szErrorArtNameEmpty"))
        ElseIf clArtnamen IsNot Nothing AndAlso clArtnamen.Contains(txtArt.Text.Trim) Then
            VertebrataMessage(String.Format(GetRessoureString("szErrorArtNameExists"), txtArt.Text.Trim))
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

End Class

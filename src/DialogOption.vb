''' <summary>
''' Options dialog for the classification language, the UI culture and the database directory. On
''' load it fills the two combo boxes with enum values and shows the current settings. The folder
''' picker changes only the label. OK copies the choices into the shared variables and My.Settings,
''' then calls ModifyDirectoryStructure with the label's path. Cancel closes without saving
''' anything.
''' </summary>
Public Class DialogOption

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        WriteSettings()
        ModifyDirectoryStructure(lblDirectory.Text)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DialogOption_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbKlassifikationLanguage.DataSource = [Enum].GetValues(GetType(TStatus))
        ' Settings store enum names; Enum.Parse turns the name back into its value, and that value
        ' becomes the list index, so it only lines up while the members are numbered 0, 1, 2 in
        ' order.
        cbKlassifikationLanguage.SelectedIndex = CInt([Enum].Parse(GetType(TStatus), My.Settings.nlsKlassifikation))

        cbCulture.DataSource = [Enum].GetValues(GetType(TNLS))
        cbCulture.SelectedIndex = CInt([Enum].Parse(GetType(TNLS), My.Settings.nlsLanguage))

        lblDirectory.Text = My.Settings.sDatabasePath

        ' setting up the context-sensitive help for this form
        Dim help As New CustomHelpProvider With {.HelpNamespace = szHelpEnzyclopady}

        help.SetHelpNavigator(Me, Windows.Forms.HelpNavigator.TopicId)
        help.SetHelpKeyword(Me, 1200)
    End Sub

    Private Sub WriteSettings()
        ' SelectedValue is the boxed enum member, so CInt yields its numeric value.
        nlsKlassifikation = CInt(cbKlassifikationLanguage.SelectedValue)
        My.Settings.nlsKlassifikation = nlsKlassifikation.ToString
        nlsLanguage = CInt(cbCulture.SelectedValue)
        My.Settings.nlsLanguage = nlsLanguage.ToString
        ' The label is where the chosen path lives between the folder picker and OK.
        My.Settings.sDatabasePath = lblDirectory.Text
    End Sub

    Private Sub btnDirectory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDirectory.Click
        'Get default database directory

        If My.Settings.sDatabasePath <> "" Then dlgFolder.SelectedPath = My.Settings.sDatabasePath

        dlgFolder.Description = GetRessoureString("szDialogOptionShowDirectory")
        If dlgFolder.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A cancelled picker leaves the label unchanged, and nothing is saved until OK.
            lblDirectory.Text = dlgFolder.SelectedPath
        End If
    End Sub
End Class

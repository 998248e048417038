''' <summary>
''' Lets the user pick one of four classes in a combo box and shows the versions stored in that
''' class's XML file. The versions are loaded into the shared oHierarchie, and the grid is bound to
''' its ContentList. KlassifikationLaden and KlassifikationLöschen set a mode, which the execute
''' button later reads, and then show the form modally. Double-clicking a row loads that version in
''' either mode. A version counts as loaded when both its ID and the combo's class name match
''' oHierarchie's current classification. Such a version cannot be deleted, and the execute button
''' is disabled while it is selected. After the dialog closes, oHierarchie is reloaded from the file
''' of the loaded classification.
''' </summary>
Public Class DialogLaden

    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        'Online Hilfe
        Dim oHelpProvider As New CustomHelpProvider
        oHelpProvider.HelpNamespace = szHelpEnzyclopady
        ' Each button gets a topic-id navigator and its own keyword, so help on the execute and
        ' delete buttons opens different topics.
        oHelpProvider.SetHelpNavigator(btnExecute, HelpNavigator.TopicId)
        oHelpProvider.SetHelpKeyword(btnExecute, "2100")
        oHelpProvider.SetHelpNavigator(btnLöschen, HelpNavigator.TopicId)
        oHelpProvider.SetHelpKeyword(btnLöschen, "2103")
    End Sub

    Private Enum EDialog
        Laden
        Löschen
    End Enum

    ''' <summary>
    ''' The combo box is bound to this array, so the positions here are the indexes stored in
    ''' iLastKlassifikation.
    ''' </summary>
    Private aKlassifikation() As String = {"Mammalia", "Reptilia", "Aves", "Amphibia"}
    ''' <summary>
    ''' This holds the index of the last class whose file loaded, and a missing file falls back to
    ''' it. It starts at 0, the first class.
    ''' </summary>
    Private iLastKlassifikation As Integer = 0
    ''' <summary>
    ''' This is set by the two public entry points before ShowDialog and read by Execute_Click.
    ''' </summary>
    Private oDialog As EDialog

    ''' <summary>
    ''' This returns True whether or not anything was loaded.
    ''' </summary>
    Public Function KlassifikationLaden() As Boolean
        btnExecute.Text = GetRessoureString("szDialogLadenLoad")
        Me.Text = GetRessoureString("szDialogLadenLoadKommentar")
        oDialog = EDialog.Laden
        ZeigeDialog()
        Return True
    End Function
    Public Function KlassifikationLöschen() As Boolean
        btnExecute.Text = GetRessoureString("szDialogLadenDelete")
        Me.Text = GetRessoureString("szDialogLadenDeleteKommentar")
        oDialog = EDialog.Löschen
        ZeigeDialog()
        Return True

    End Function

    ''' <summary>
    ''' Zeigt die Versionen der gewählten Klasse im aktuellen Datenbankordner. Danach hält oHierarchie wieder die
    ''' Datei der geladenen Klassifikation, in die Speichern und Speichern unter schreiben.
    ''' </summary>
    Private Sub ZeigeDialog()
        ' The handler is called directly so the grid shows the current class even when the
        ' selection does not change between uses. Before the first Load event the combo has no
        ' items, so the index is -1 and nothing happens.
        VertebrataComboBox_SelectedIndexChanged(cbVertebrata, EventArgs.Empty)
        Me.ShowDialog()
        ' This is skipped when no classification is loaded or when its name equals
        ' HierarchieShortName.
        If oHierarchie.CurrentKlassifikationName <> String.Empty AndAlso oHierarchie.CurrentKlassifikationName <> oHierarchie.HierarchieShortName Then
            oHierarchie.Load(sKlassifikationPath & oHierarchie.CurrentKlassifikationName & szExtensionXML)
        End If
    End Sub

    Private Sub CloseDialog(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub VertebrataComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbVertebrata.SelectedIndexChanged
        ' The path is built before the index check. With index -1 it is never used.
        Dim szFilePath As String = sKlassifikationPath & cbVertebrata.Text & szExtensionXML

        If cbVertebrata.SelectedIndex >= 0 Then
            If My.Computer.FileSystem.FileExists(szFilePath) = False Then
                ' Setting the index raises this handler again with the previous class, which
                ' reloads that class's file. Setting an index equal to the current one raises no
                ' event.
                cbVertebrata.SelectedIndex = iLastKlassifikation
                VertebrataMessage(String.Format(GetRessoureString("szErrorKlassifikationFileNotFound"), vbCr, szFilePath))
            Else
                oHierarchie.Load(szFilePath)
                ' Clearing the source first forces a rebind, because ContentList can be the same
                ' object as before. Only the designer's columns are shown: column 0 is the ID and
                ' column 3 is the comment.
                dgvKlassifikation.DataSource = Nothing
                dgvKlassifikation.AutoGenerateColumns = False
                dgvKlassifikation.DataSource = oHierarchie.ContentList
                iLastKlassifikation = cbVertebrata.SelectedIndex
            End If
        End If
    End Sub

    Private Sub DialogLaden_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' On the first activation without a selection, choosing the first class triggers loading
        ' its file.
        If cbVertebrata.SelectedIndex = -1 Then
            cbVertebrata.SelectedIndex = 0
        End If
    End Sub

    Private Sub KlassifikationItemLöschen()
        Dim oSelectedRows As System.Windows.Forms.DataGridViewSelectedRowCollection = dgvKlassifikation.SelectedRows
        Dim iID As Integer
        Dim sError As String = String.Empty

        ' This acts only when exactly one row is selected. With no rows or several rows, nothing
        ' happens.
        If oSelectedRows.Count = 1 Then
            iID = oSelectedRows(0).Cells(0).Value
            ' Deleting the version currently loaded in the main form is refused.
            If VersionGeladen(iID) Then
                VertebrataMessage(GetRessoureString("szDialogLadenDeleteNotAllowed"))
            Else

                ' The deletion is written into the class's file at once: the loaded classification's file is loaded
                ' again when the dialog closes.
                If oHierarchie.Delete(iID) = False OrElse oHierarchie.Save(sError) = False Then
                    VertebrataMessage(GetRessoureString("szDialogLadenDeleteNotSuccessfull"))
                End If
                ' The list is the same object: its binding is told of the shorter list, or Mono's grid moves its
                ' current cell to the old position, past the end.
                CType(BindingContext(oHierarchie.ContentList), CurrencyManager).Refresh()
                dgvKlassifikation.DataSource = Nothing
                dgvKlassifikation.DataSource = oHierarchie.ContentList
            End If
        End If
    End Sub

    Private Sub Execute_Click(sender As Object, e As EventArgs) Handles btnExecute.Click
        Dim iID As Integer

        Select Case oDialog
            Case EDialog.Laden
                ' Load mode needs a current row. Delete mode uses the selected rows instead.
                If dgvKlassifikation.CurrentRow Is Nothing Then
                    Return
                End If
                iID = dgvKlassifikation.CurrentRow.Cells(0).Value

                ' This fills the main form's tree and comment label, and the dialog stays open.
                If oHierarchie.LoadKlassifikation(iID, MainForm.tvVertebrata, MainForm.lblComment.Text) = False Then
                    VertebrataMessage(GetRessoureString("szDialogLadenLoadNotSuccessfull"))
                End If
            Case EDialog.Löschen
                KlassifikationItemLöschen()
        End Select
    End Sub

    Private Sub KlassifikationKommentarÄndern(sender As Object, e As EventArgs) Handles mnuKlassifikationKommentarÄndern.Click
        Dim oSelectedRows As System.Windows.Forms.DataGridViewSelectedRowCollection = dgvKlassifikation.SelectedRows
        Dim iID As Integer
        Dim szStr As String
        Dim szStrAfter As String
        Dim sError As String = String.Empty

        If oSelectedRows.Count = 1 Then
            iID = oSelectedRows(0).Cells(0).Value
            szStr = oSelectedRows(0).Cells(3).Value.ToString
            szStrAfter = InputBox(GetRessoureString("szDialogLadenInputComment"), , szStr)
            ' InputBox returns an empty string on Cancel, so Cancel, an empty entry and an
            ' unchanged comment all leave the file untouched.
            If szStrAfter.Length = 0 Or szStrAfter = szStr Then
                Return
            End If
            If oHierarchie.ModifyComment(iID, szStrAfter) = False OrElse oHierarchie.Save(sError) = False Then
                VertebrataMessage(GetRessoureString("szDialogLadenModifyNotSuccessfull"))
            End If
            ' The grid is rebound so it shows the changed comment.
            dgvKlassifikation.DataSource = Nothing
            dgvKlassifikation.DataSource = oHierarchie.ContentList
        End If
    End Sub

    Private Sub KlassifikationSelectionChanged(sender As Object, e As EventArgs) Handles dgvKlassifikation.SelectionChanged
        If dgvKlassifikation.CurrentRow Is Nothing Then
            Return
        End If
        Dim id As Integer = dgvKlassifikation.CurrentRow.Cells(0).Value

        ' The execute button is disabled for the loaded version in both modes, so it cannot be
        ' deleted or loaded again.
        If VersionGeladen(id) Then
            btnExecute.Enabled = False
        Else
            btnExecute.Enabled = True
        End If
    End Sub

    Private Function VersionGeladen(ByVal iID As Integer) As Boolean
        ' The same ID in another class's file does not count as loaded, because the class name
        ' must match as well.
        Return oHierarchie.CurrentKlassifikationID = iID AndAlso oHierarchie.CurrentKlassifikationName = cbVertebrata.Text
    End Function

    ''' <summary>
    ''' This loads in either mode and does not check whether btnExecute is enabled.
    ''' </summary>
    Private Sub KlassifikationLadenMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvKlassifikation.MouseDoubleClick
        Dim oSelectedRows As System.Windows.Forms.DataGridViewSelectedRowCollection = dgvKlassifikation.SelectedRows
        Dim iID As Integer

        If oSelectedRows.Count = 1 Then
            iID = oSelectedRows(0).Cells(0).Value

            If oHierarchie.LoadKlassifikation(iID, MainForm.tvVertebrata, MainForm.lblComment.Text) = False Then
                VertebrataMessage(GetRessoureString("szDialogLadenLoadNotSuccessfull"))
            End If
        End If
    End Sub

    Private Sub DialogLaden_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Binding the array fills the combo box. The selection that results raises
        ' VertebrataComboBox_SelectedIndexChanged.
        cbVertebrata.DataSource = aKlassifikation
    End Sub
End Class

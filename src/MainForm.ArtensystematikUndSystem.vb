Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Artensystematik"
    Private Sub ArtenDatenbankLaden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArtenDatenbankLaden.Click, mnuArtenDatenbankLaden.Click
        ' Loading creates a fresh DataSet and keeps it in oArtenDataSet even when reading fails;
        ' the grid, navigator and flags are only rebound after a successful read.
        Dim sFile As String = sArtenPath & szArtenFileName & szExtensionXML
        Dim oFehler As Exception = Nothing
        oArtenDataSet = New DataSet
        ' Any exception from ReadXml is stored in oFehler rather than thrown, so the check after
        ' ShowDialog reports it like an empty result.
        Dim oWaitDialog As New WaitDialog(Sub(oSender As Object, oArgs As System.ComponentModel.DoWorkEventArgs)
                                              Try
                                                  oArtenDataSet.ReadXml(sFile)
                                              Catch ex As Exception
                                                  oFehler = ex
                                              End Try
                                          End Sub)
        oWaitDialog.ShowDialog(Me)
        ' A read that yields no table counts as a failure; an InvalidDataException carrying the
        ' file path stands in for the missing exception.
        If oFehler Is Nothing AndAlso oArtenDataSet.Tables.Count = 0 Then oFehler = New System.IO.InvalidDataException(sFile)
        If oFehler IsNot Nothing Then
            VertebrataMessage(String.Format(GetRessoureString("szErrorDatenbankLaden"), sFile, vbCr, oFehler.Message))
            Exit Sub
        End If
        ' Accepting the read rows marks them unchanged, so loading alone does not count as a
        ' change.
        oArtenDataSet.AcceptChanges()
        oArtenDataTable = oArtenDataSet.Tables(0)
        dvArten = New DataView(oArtenDataTable)
        bsArten = New BindingSource(dvArten, String.Empty)
        ' Without generated columns the grid keeps its designer columns and shows only the fields
        ' bound there.
        dgvArten.AutoGenerateColumns = False
        dgvArten.DataSource = bsArten
        BindingNavigator1.BindingSource = bsArten
        sArtenFilename = sFile
        SwitchArtenbindingButtons(True)
        bArtenDatenbankOpen = True
        bArtenDatenbankModified = False
        ' Each load starts with the first filter entry, both in sCurrentArtenFilter and in the
        ' combo box.
        sCurrentArtenFilter = aArtenFilterlist(0)
        cbArtenFilter.SelectedIndex = 0
    End Sub

    Private Function ArtenDatenbankSpeichern() As Boolean
        ' bArtenDatenbankModified is cleared only when writing succeeded, so a failed save is
        ' still asked about when closing.
        If Not DatenbankSpeichern(bsArten, oArtenDataSet, sArtenFilename, "szArtenStatuszeileSave") Then Return False
        bArtenDatenbankModified = False
        Return True
    End Function

    Private Sub ArtenDatenbankSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArtenDatenbankSpeichern.Click, mnuArtenDatenbankSpeichern.Click
        ArtenDatenbankSpeichern()
    End Sub

    Private Sub ArtenDatenbankSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArtenDatenbankSchliessen.Click, mnuArtenDatenbankSchliessen.Click
        ' The bindings are only dropped once FrageSpeichern returns True; otherwise the database
        ' stays open.
        If Not FrageSpeichern(bArtenDatenbankModified, "szQuestionArtenSave", AddressOf ArtenDatenbankSpeichern) Then Exit Sub
        ' The navigator and grid are unbound before the sources are released, so neither keeps a
        ' reference to the closed data.
        BindingNavigator1.BindingSource = Nothing
        dgvArten.DataSource = Nothing
        bsArten = Nothing
        dvArten = Nothing
        oArtenDataTable = Nothing
        oArtenDataSet = Nothing
        SwitchArtenbindingButtons(False)
        bArtenDatenbankOpen = False
        bArtenDatenbankModified = False
    End Sub

    Private Sub ArtenExportieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArtenDatensatzExportieren.Click, mnuArtenContextExportieren.Click
        If dgvArten.SelectedRows.Count = 0 Then
            VertebrataMessage(GetRessoureString("szErrorKeineArt"))
            Exit Sub
        End If
        ' Clone copies only the schema; ImportRow then copies each selected row's values and row
        ' state into it. For example, three selected rows give a three-row table.
        Dim oExport As DataTable = oArtenDataTable.Clone
        For Each oRow As DataGridViewRow In dgvArten.SelectedRows
            oExport.ImportRow(DataGridViewRowToDataRow(oRow))
        Next
        ExportTabelle(oExport, GetRessoureString("szDialogTitleArtenExportieren"))
    End Sub

    Private Sub ArtenPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArtenPreview.Click, mnuArtenPreview.Click, mnuArtenContextPreview.Click
        If dgvArten.CurrentRow Is Nothing Then
            VertebrataMessage(GetRessoureString("szErrorKeineArt"))
            Exit Sub
        End If
        Dim oRow As DataRow = DataGridViewRowToDataRow(dgvArten.CurrentRow)
        ' The lambda lets ArtenSeiteAnzeigen read any field of the row by name. The picture path
        ' joins the first two columns with an underscore: values A and B give sArtenAnhangPath &
        ' "A_B" & szExtensionJPG.
        ArtenSeiteAnzeigen(Function(sFeld) oRow(sFeld).ToString, sArtenAnhangPath & oRow(0) & "_" & oRow(1) & szExtensionJPG, oRow(VertrebrataOrdnung.szVerbreitungskarte))
    End Sub

    Private Sub ArtenWebaufruf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuWikipediaDeutsch.Click, mnuWikipediaEnglisch.Click, mnuArtenContextWebGoogle.Click, mnuArtenContextWebFlickr.Click
        If dgvArten.CurrentRow Is Nothing Then
            VertebrataMessage(GetRessoureString("szErrorKeineArt"))
        Else
            ' The clicked menu item is passed on together with the text that
            ' GetGattungUndArtFromRow builds from the current row.
            Webaufruf(sender, GetGattungUndArtFromRow(dgvArten.CurrentRow))
        End If
    End Sub
#End Region

#Region "System"
    Private Sub SystemSaveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSystemSaveAll.Click
        ' The classification is saved only when the tree has nodes, and each database only when it
        ' is open. Return values are ignored, so one failed save does not stop the others.
        If tvVertebrata.Nodes.Count > 0 Then KlassifikationSpeichern()
        If bOrdnungDatenbankOpen Then OrdnungDatenbankSpeichern()
        If bArtenDatenbankOpen Then ArtenDatenbankSpeichern()
    End Sub

    Private Sub SystemOptionen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSystemOptionen.Click
        ' The options are applied through SetLocRM and persisted only when the dialog returns OK.
        If DialogOption.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SetLocRM()
            My.Settings.Save()
        End If
    End Sub

    Private Sub SystemBeenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSystemBeenden.Click
        ' Close raises FormClosing, which asks about unsaved changes and can cancel the close.
        Close()
    End Sub

    ''' <summary>
    ''' Fragt für Klassifikation, Einteilung und Arten mit ungesicherten Änderungen, ob gespeichert werden soll;
    ''' Abbrechen lässt das Fenster offen.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' An open edit is written first, so that bOrdnungDatenbankModified includes it before the
        ' questions are asked.
        OrdnungBearbeitungÜbernehmen()
        ' AndAlso stops at the first question that returns False, and Cancel then keeps the window
        ' open. Questions after it are not asked.
        e.Cancel = Not (FrageSpeichern(bKlassifikationModified, "szQuestionKlassifikationSave", AddressOf KlassifikationSpeichern) AndAlso
                        FrageSpeichern(bOrdnungDatenbankModified, "szQuestionOrdnungSave", AddressOf OrdnungDatenbankSpeichern) AndAlso
                        FrageSpeichern(bArtenDatenbankModified, "szQuestionArtenSave", AddressOf ArtenDatenbankSpeichern))
    End Sub

    Private Sub HelpContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpContent.Click
        Try
            ' Any exception from showing the help is reported as a message instead of ending the
            ' program.
            Help.ShowHelp(Me, szHelpEnzyclopady)
        Catch ex As Exception
            VertebrataMessage(ex.Message)
        End Try
    End Sub

    Private Sub About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        DialogAboutBox.ShowDialog()
    End Sub

    Private Sub GlobalStatus_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblGlobalStatus.TextChanged
        ' Refresh repaints the status strip at once, so new text appears without waiting for the
        ' next paint.
        StatusStrip1.Refresh()
    End Sub
#End Region

End Class

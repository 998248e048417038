Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Einteilung"
    ''' <summary>
    ''' True, wenn die Einteilung geöffnet ist: Öffnen aus, Speichern, Schließen, Bearbeiten, Löschen, Filter,
    ''' Vorschau, Export und Import an; False umgekehrt. Übernehmen und Verwerfen gibt erst Bearbeiten frei.
    ''' </summary>
    Private Sub SwitchOrdnungbindingButtons(ByVal bBoolean As Boolean)
        ' The open buttons are always the inverse of the buttons for an open database.
        btnOrdnungDatenbankLaden.Enabled = Not bBoolean
        mnuOrdnungLaden.Enabled = Not bBoolean
        ' All these items are switched together with the open state.
        For Each oItem As ToolStripItem In New ToolStripItem() {btnOrdnungSpeichern, btnOrdnungDatenbankClose, btnOrdnungDatenbankEditieren,
                                                                 btnOrdnungDeleteRecord, btnOrdnungPreview, cbOrdnungFilter, lblOrdnungFilter,
                                                                 txtOrdnungFilterbox, mnuOrdnungSpeichern, mnuOrdnungSchliessen, mnuOrdnungÄndern,
                                                                 mnuOrdnungLöschen, mnuOrdnungPreview, mnuOrdnungExport, mnuOrdnungImport}
            oItem.Enabled = bBoolean
        Next
        ' OrdnungFelderReadOnly(True) enables the edit button, so the two lines after it must
        ' follow it. They keep edit disabled while no database is open.
        OrdnungFelderReadOnly(True)
        btnOrdnungDatenbankEditieren.Enabled = bBoolean
        mnuOrdnungÄndern.Enabled = bBoolean
        ' The filter delete button is only switched off here; while the database is open,
        ' SetOrdnungFilter decides its state.
        If Not bBoolean Then btnOrdnungFilterDelete.Enabled = False
    End Sub

    ''' <summary>
    ''' Die gebundenen Felder sind beim Blättern schreibgeschützt; Bearbeiten gibt sie frei.
    ''' </summary>
    Private Sub OrdnungFelderReadOnly(ByVal bReadOnly As Boolean)
        For Each oBox As TextBoxBase In GetOrdnungFelder()
            oBox.ReadOnly = bReadOnly
            ' Clearing the undo buffer on unlocking keeps undo from reaching back into text shown
            ' for an earlier record.
            If Not bReadOnly Then oBox.ClearUndo()
        Next
        ' Accept and reject are available only while the boxes are editable, and edit only while
        ' they are locked. btnOrdnungAcceptChanges.Enabled therefore marks an open edit.
        btnOrdnungAcceptChanges.Enabled = Not bReadOnly
        btnOrdnungRejectChanges.Enabled = Not bReadOnly
        mnuOrdnungÜbernehmen.Enabled = Not bReadOnly
        mnuOrdnungVerwerfen.Enabled = Not bReadOnly
        btnOrdnungDatenbankEditieren.Enabled = bReadOnly
        mnuOrdnungÄndern.Enabled = bReadOnly
    End Sub

    Private Function GetOrdnungFelder() As TextBoxBase()
        ' Only these boxes are locked, unlocked, emptied and written back. txtKlassifikation and
        ' txtÄnderungsDatum stay outside, so Übernehmen never writes them.
        Return New TextBoxBase() {txtEnglischerName, txtDeutscherName, txtBeschreiber, txtSynonyme, txtKommentar,
                                  txtMerkmale, txtKörperbau, txtFortpflanzung, txtLebensweise, txtNahrung,
                                  txtVerbreitung, rbCopyrightPicture, rbCopyrightKarte, rbReferenzen}
    End Function

    Private Function GetOrdnungTable() As DataTable
        Return VertebrataOrdnung.Tables(VertrebrataOrdnung.szTabelle)
    End Function

    Private Sub OrdnungDatenbankLaden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdnungDatenbankLaden.Click, mnuOrdnungLaden.Click
        Dim sFile As String = sOrdnungPath & szOrdnungFileName & szExtensionXML
        Try
            ' Clearing first keeps rows from an earlier load from mixing with the rows read now.
            VertebrataOrdnung.Clear()
            VertebrataOrdnung.ReadXml(sFile)
            ' The read rows count as unchanged, so only later edits set the modified state.
            VertebrataOrdnung.AcceptChanges()
        Catch ex As Exception
            VertebrataMessage(String.Format(GetRessoureString("szErrorDatenbankLaden"), sFile, vbCr, ex.Message))
            Exit Sub
        End Try
        sOrdnungFilename = sFile
        bOrdnungDatenbankOpen = True
        bOrdnungDatenbankModified = False
        SwitchOrdnungbindingButtons(True)
        ' Setting the index raises OrdnungFilter_SelectedIndexChanged, which filters only when the
        ' filter box holds text.
        cbOrdnungFilter.SelectedIndex = 0
        ' Mono keeps the selected node after the tree is cleared: only a node of the loaded tree counts.
        If tvVertebrata.SelectedNode IsNot Nothing AndAlso tvVertebrata.SelectedNode.TreeView IsNot Nothing Then ZeigeOrdnungDatensatz(tvVertebrata.SelectedNode.Text)
    End Sub

    Private Sub Vertebrata_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles tvVertebrata.AfterSelect
        ' The open edit is written into the record still current before ZeigeOrdnungDatensatz
        ' moves away from it.
        sCurrentKlassifikation = e.Node.Text
        OrdnungBearbeitungÜbernehmen()
        If bOrdnungDatenbankOpen Then ZeigeOrdnungDatensatz(e.Node.Text)
    End Sub

    ''' <summary>
    ''' Stellt VertebrataBindingSource auf den Datensatz der Gruppe; fehlt er, wird er mit bNewOrdnungRecord angelegt,
    ''' sonst zeigen die Felder keinen Datensatz.
    ''' </summary>
    Private Sub ZeigeOrdnungDatensatz(ByVal sHierarchie As String)
        ' Rows.Find searches the table by its primary key. A new row holding only the group name
        ' and the edit time is added when the setting allows it and no row exists; this alone
        ' marks the database as modified.
        If My.Settings.bNewOrdnungRecord AndAlso GetOrdnungTable().Rows.Find(sHierarchie) Is Nothing Then
            Dim oRow As DataRow = GetOrdnungTable().NewRow
            oRow(szHierarchie) = sHierarchie
            oRow(szLastEdit) = SystemTime()
            GetOrdnungTable().Rows.Add(oRow)
            bOrdnungDatenbankModified = True
        End If
        ' Find searches the binding's list, which may be filtered. A group whose row is hidden by
        ' the filter gives -1, writes the status message and shows no record.
        Dim iPosition As Integer = VertebrataBindingSource.Find(szHierarchie, sHierarchie)
        If iPosition < 0 Then WriteStatusLeiste(String.Format(GetRessoureString("szOrdnungKeinDatensatz"), sHierarchie))
        ZeigeOrdnungPosition(iPosition)
    End Sub

    ''' <summary>
    ''' Zeigt den Datensatz an iPosition der Liste, bei -1 keinen.
    ''' </summary>
    Private Sub ZeigeOrdnungPosition(ByVal iPosition As Integer)
        ' Without a record of the group another one stays current: its binding is suspended, so the emptied boxes write
        ' nothing into it; with one, the boxes read it again.
        If iPosition < 0 Then VertebrataBindingSource.SuspendBinding() Else VertebrataBindingSource.ResumeBinding()
        ' Concat adds the two display-only boxes, so they are emptied or reread along with the
        ' editable fields.
        For Each oBox As TextBoxBase In GetOrdnungFelder().Concat({txtKlassifikation, txtÄnderungsDatum})
            If iPosition < 0 Then oBox.Text = String.Empty Else oBox.DataBindings("Text").ReadValue()
        Next
        If iPosition < 0 Then
            ' While binding is suspended the handler finds no record. It only clears the pictures,
            ' the map and the attachment list.
            OrdnungDatensatz_CurrentChanged(VertebrataBindingSource, EventArgs.Empty)
        ElseIf VertebrataBindingSource.Position = iPosition Then
            ' The position stays, so CurrentChanged is not raised: a record added to an empty table, or the first
            ' after a filter, is already current before its pictures and attachments were shown.
            OrdnungDatensatz_CurrentChanged(VertebrataBindingSource, EventArgs.Empty)
        Else
            ' Changing the position raises CurrentChanged, which loads the new record's pictures
            ' and attachments.
            VertebrataBindingSource.Position = iPosition
        End If
    End Sub

    ''' <summary>
    ''' Beendet die Bearbeitung und schreibt die Datenbank mit ihrem Schema; die Statuszeile sagt es.
    ''' </summary>
    Private Function DatenbankSpeichern(ByVal oBinding As BindingSource, ByVal oDataSet As DataSet, ByVal sFile As String, ByVal sStatus As String) As Boolean
        Try
            ' EndEdit puts a pending edit of the current row into the table before the file is
            ' written.
            oBinding.EndEdit()
            ' WriteSchema stores the schema with the data, so ReadXml can rebuild the tables and
            ' their column types from the file.
            oDataSet.WriteXml(sFile, XmlWriteMode.WriteSchema)
        Catch ex As Exception
            VertebrataMessage(String.Format(GetRessoureString("szErrorDatenbankSpeichern"), sFile, vbCr, ex.Message))
            Return False
        End Try
        ' The status line is written only after a successful save; on failure a message is shown
        ' and False is returned.
        WriteStatusLeiste(GetRessoureString(sStatus))
        Return True
    End Function

    Private Function OrdnungDatenbankSpeichern() As Boolean
        ' Both modified flags are cleared only when DatenbankSpeichern succeeded.
        If Not DatenbankSpeichern(VertebrataBindingSource, VertebrataOrdnung, sOrdnungFilename, "szOrdnungStatuszeileSave") Then Return False
        bOrdnungDatenbankModified = False
        bOrdnungRecordModified = False
        Return True
    End Function

    Private Sub OrdnungSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdnungSpeichern.Click, mnuOrdnungSpeichern.Click
        OrdnungDatenbankSpeichern()
    End Sub

    Private Sub OrdnungDatenbankClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdnungDatenbankClose.Click, mnuOrdnungSchliessen.Click
        ' The open edit is written before FrageSpeichern, so its changes are part of the question.
        OrdnungBearbeitungÜbernehmen()
        If Not FrageSpeichern(bOrdnungDatenbankModified, "szQuestionOrdnungSave", AddressOf OrdnungDatenbankSpeichern) Then Exit Sub
        ' The pending edit is cancelled and the filter removed before the rows are cleared.
        VertebrataBindingSource.CancelEdit()
        VertebrataBindingSource.RemoveFilter()
        VertebrataOrdnung.Clear()
        ' Under Mono the bound boxes keep their text: they show no record, as for a group without one.
        ZeigeOrdnungPosition(-1)
        bOrdnungDatenbankOpen = False
        bOrdnungDatenbankModified = False
        SwitchOrdnungbindingButtons(False)
    End Sub

    Private Sub OrdnungEditieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdnungDatenbankEditieren.Click, mnuOrdnungÄndern.Click
        ' Without a shown record, OrdnungDatensatzVorhanden reports it and the boxes stay locked.
        If OrdnungDatensatzVorhanden() Then OrdnungFelderReadOnly(False)
    End Sub

    Private Sub OrdnungAcceptChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdnungAcceptChanges.Click, mnuOrdnungÜbernehmen.Click
        ' With no current record the boxes are only locked again.
        If VertebrataBindingSource.Current IsNot Nothing Then
            ' The toolbar takes no focus, so the boxes are not validated: their text is written here.
            For Each oBox As TextBoxBase In GetOrdnungFelder()
                oBox.DataBindings("Text").WriteValue()
            Next
            ' Every accepted edit stamps the time, even when no text was changed.
            CType(VertebrataBindingSource.Current, DataRowView)(szLastEdit) = SystemTime()
            ' EndEdit commits the written values and the time stamp into the row.
            VertebrataBindingSource.EndEdit()
            bOrdnungDatenbankModified = True
            bOrdnungRecordModified = True
        End If
        OrdnungFelderReadOnly(True)
    End Sub

    ''' <summary>
    ''' Eine offene Bearbeitung wird übernommen, wie Übernehmen es tut, bevor die Einteilung sie verlässt.
    ''' </summary>
    Private Sub OrdnungBearbeitungÜbernehmen()
        ' The accept button is enabled only while the boxes are unlocked, so this writes an edit
        ' only when one is open.
        If btnOrdnungAcceptChanges.Enabled Then OrdnungAcceptChanges_Click(btnOrdnungAcceptChanges, EventArgs.Empty)
    End Sub

    Private Sub OrdnungRejectChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdnungRejectChanges.Click, mnuOrdnungVerwerfen.Click
        ' CancelEdit drops the uncommitted row changes, and ResetBindings rereads the row into the
        ' boxes, restoring the text they showed before editing.
        VertebrataBindingSource.CancelEdit()
        VertebrataBindingSource.ResetBindings(False)
        OrdnungFelderReadOnly(True)
    End Sub

    Private Sub OrdnungDeleteRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdnungDeleteRecord.Click, mnuOrdnungLöschen.Click
        If Not OrdnungDatensatzVorhanden() Then Exit Sub
        If VertebrataMessageYesNo(GetRessoureString("szQuestionRecordDelete")) = DialogResult.Yes Then
            ' After RemoveCurrent another row becomes current. Showing no record keeps the boxes
            ' from presenting that row as the selected group.
            VertebrataBindingSource.RemoveCurrent()
            ZeigeOrdnungPosition(-1)
            bOrdnungDatenbankModified = True
        End If
    End Sub

    Private Sub OrdnungFilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbOrdnungFilter.SelectedIndexChanged
        ' Changing the column refilters only when there is filter text; an empty box leaves the
        ' list as it is.
        If cbOrdnungFilter.SelectedIndex <> -1 AndAlso txtOrdnungFilterbox.Text <> String.Empty Then SetOrdnungFilter()
    End Sub

    Private Sub OrdnungFilter_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtOrdnungFilterbox.KeyDown
        ' KeyData must equal Enter exactly, so Enter with Shift or Ctrl does not filter.
        If e.KeyData = Keys.Enter Then SetOrdnungFilter()
    End Sub

    ''' <summary>
    ''' Filtert die Einteilung wie den Artenfilter: Spalte like 'Text', Hochkommas verdoppelt, Platzhalter
    ''' bleiben; ein abgelehnter Ausdruck hebt den Filter auf.
    ''' </summary>
    Private Sub SetOrdnungFilter()
        ' The open edit is written before the list under it changes.
        OrdnungBearbeitungÜbernehmen()
        ' Mono leaves the position past a shorter list, the boxes and the navigator on the record before, and that record
        ' in edit while another takes its place: the edit is ended and the first record made current before, and shown after.
        VertebrataBindingSource.EndEdit()
        VertebrataBindingSource.Position = 0
        Try
            If txtOrdnungFilterbox.Text = String.Empty OrElse cbOrdnungFilter.SelectedIndex = -1 Then
                VertebrataBindingSource.RemoveFilter()
            Else
                ' The combo index selects the column from aOrdnungFilterlist, so both must keep
                ' the same order. Quotes are doubled and wildcards pass through: O'Ne* gives
                ' "column like 'O''Ne*'".
                VertebrataBindingSource.Filter = aOrdnungFilterlist(cbOrdnungFilter.SelectedIndex) & " like '" & txtOrdnungFilterbox.Text.Replace("'", "''") & "'"
            End If
        Catch ex As Exception
            ' An expression DataView rejects, such as a wildcard in the middle of the text,
            ' removes the filter, so all rows are shown.
            VertebrataBindingSource.RemoveFilter()
        End Try
        ' Math.Min gives 0 when the filtered list has rows and -1 when it is empty. For example, a
        ' count of 5 gives 0, and a count of 0 gives -1, which shows no record.
        ZeigeOrdnungPosition(Math.Min(0, VertebrataBindingSource.Count - 1))
        ' The delete button follows the box text, even when the filter was rejected.
        btnOrdnungFilterDelete.Enabled = txtOrdnungFilterbox.Text.Length > 0
    End Sub

    Private Sub OrdnungFilterDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdnungFilterDelete.Click
        ' With the box empty, SetOrdnungFilter removes the filter.
        txtOrdnungFilterbox.Text = String.Empty
        SetOrdnungFilter()
    End Sub

    Private Sub OrdnungNavigator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles BindingNavigatorMoveFirstItem1.Click, BindingNavigatorMovePreviousItem1.Click, BindingNavigatorMoveNextItem1.Click, BindingNavigatorMoveLastItem1.Click
        ' Each navigator move writes an open edit and locks the boxes, as Übernehmen does.
        OrdnungBearbeitungÜbernehmen()
    End Sub

    Private Sub OrdnungExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOrdnungExport.Click
        ' The pending edit is committed so the export contains it. The whole table is written, not
        ' only the filtered rows.
        VertebrataBindingSource.EndEdit()
        ExportTabelle(GetOrdnungTable(), GetRessoureString("szDialogTitleOrdnungExportieren"))
    End Sub

    Private Sub OrdnungImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOrdnungImport.Click
        ' The modified flag is set only when ImportDatenbank reports success.
        If ImportDatenbank(GetOrdnungTable(), GetRessoureString("szDialogTitleOrdnungImportieren")) Then bOrdnungDatenbankModified = True
    End Sub

    ''' <summary>
    ''' Schreibt die Tabelle mit ihrem Schema in eine Datei, die der Import wieder liest.
    ''' </summary>
    Private Sub ExportTabelle(ByVal oTable As DataTable, ByVal sTitle As String)
        ' Cancelling the dialog writes nothing. The schema is written so an import can read the
        ' file back; the status line shows the file name.
        Dim oDialog As New SaveFileDialog With {.InitialDirectory = sExportImportPath, .Filter = szFilterXML, .Title = sTitle}
        If oDialog.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Try
            oTable.WriteXml(oDialog.FileName, XmlWriteMode.WriteSchema)
            WriteStatusLeiste(oDialog.FileName)
        Catch ex As Exception
            VertebrataMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Einteilung: Bilder, Anhang, Vorschau"
    Private Function OrdnungDatensatzVorhanden() As Boolean
        ' A record counts only if the database is open, binding is not suspended (as after
        ' ZeigeOrdnungPosition(-1)) and there is a current row. Otherwise the message is shown.
        If bOrdnungDatenbankOpen AndAlso Not VertebrataBindingSource.IsBindingSuspended AndAlso VertebrataBindingSource.Current IsNot Nothing Then Return True
        VertebrataMessage(GetRessoureString("szErrorKeinOrdnungDatensatz"))
        Return False
    End Function

    ''' <summary>
    ''' Zum neuen Datensatz: Bild, Karte und Anhänge der Gruppe, und die Dateien für ihre Seite.
    ''' </summary>
    Private Sub OrdnungDatensatz_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VertebrataBindingSource.CurrentChanged
        ' While binding is suspended, Current may still return a row; it is ignored because the
        ' boxes show no record.
        Dim oRecord As DataRowView = If(VertebrataBindingSource.IsBindingSuspended, Nothing, TryCast(VertebrataBindingSource.Current, DataRowView))
        ' Names and pictures are reset first, so a record without files, or none at all, shows
        ' nothing of the previous one.
        sNewPictureName = String.Empty
        sNewAnhangName = String.Empty
        sNewVerbreitungskarteName = String.Empty
        picAbbildung.Image = Nothing
        picVerbreitungskarte.Image = Nothing
        oOrdnungAnhangViewGrid.DataSource = Nothing
        ' A new row without a group name gets no file names, so the attachment and picture actions
        ' have no path.
        If oRecord Is Nothing OrElse IsDBNull(oRecord(szHierarchie)) Then Exit Sub
        ' The file names are the group name plus an extension: group X gives sOrdnungAnhangPath &
        ' "X" & szExtensionJPG and the matching .zip name.
        sNewPictureName = sOrdnungAnhangPath & oRecord(szHierarchie) & szExtensionJPG
        sNewAnhangName = sOrdnungAnhangPath & oRecord(szHierarchie) & szExtensionZIP
        Try
            ' A picture that fails to load is reported, and the map and attachments are still
            ' loaded.
            If System.IO.File.Exists(sNewPictureName) Then picAbbildung.Image = GetImageFromFile(sNewPictureName)
        Catch ex As Exception
            VertebrataMessage(ex.Message)
        End Try
        picVerbreitungskarte.Image = GetBildAusBytes(oRecord(VertrebrataOrdnung.szVerbreitungskarte))
        If System.IO.File.Exists(sNewAnhangName) Then oOrdnungAnhangViewGrid.DataSource = GetZipList(sNewAnhangName)
    End Sub

    Private Sub LoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoadFile.Click
        Dim sFile As String = String.Empty
        ' OrElse asks for a file only when a record exists; GetPictureFileName fills sFile.
        If Not OrdnungDatensatzVorhanden() OrElse Not GetPictureFileName(sFile) Then Exit Sub
        Try
            SetOrdnungBild(GetImageFromFile(sFile))
        Catch ex As Exception
            VertebrataMessage(ex.Message)
        End Try
    End Sub

    Private Sub LoadClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoadClipboard.Click
        Dim oImage As Image = Nothing
        If Not OrdnungDatensatzVorhanden() Then Exit Sub
        ' The control that opened the picture menu decides whether the clipboard goes to the
        ' picture file or the map.
        If mnuPicture.SourceControl Is picAbbildung Then
            If GetImageFromClipBoard(oImage) Then SetOrdnungBild(oImage)
        ElseIf GetJPGFromClipBoard(oImage) AndAlso oImage IsNot Nothing Then
            SetOrdnungBild(oImage)
        End If
    End Sub

    ''' <summary>
    ''' Das Bild als JPEG-Datei der Gruppe, die Karte als JPEG im Datensatz; Nothing löscht sie.
    ''' </summary>
    Private Sub SetOrdnungBild(ByVal oImage As Image)
        ' The picture goes to the group's file. The box lets go of its image before the file is
        ' deleted or overwritten.
        If mnuPicture.SourceControl Is picAbbildung Then
            picAbbildung.Image = Nothing
            If oImage Is Nothing Then
                ' File.Delete raises no error when the file does not exist.
                System.IO.File.Delete(sNewPictureName)
            Else
                System.IO.File.WriteAllBytes(sNewPictureName, GetJPGBytes(oImage))
            End If
            picAbbildung.Image = oImage
        Else
            ' The map is stored as JPEG bytes in the current row and committed at once.
            CType(VertebrataBindingSource.Current, DataRowView)(VertrebrataOrdnung.szVerbreitungskarte) = GetJPGBytes(oImage)
            VertebrataBindingSource.EndEdit()
            picVerbreitungskarte.Image = oImage
        End If
        ' Both targets mark the database as modified, although the picture itself lives outside
        ' it.
        bOrdnungDatenbankModified = True
    End Sub

    Private Sub PictureDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPictureDelete.Click
        ' AndAlso asks the question only when a record exists.
        If OrdnungDatensatzVorhanden() AndAlso VertebrataMessageYesNo(GetRessoureString("szQuestionPictureDelete")) = DialogResult.Yes Then SetOrdnungBild(Nothing)
    End Sub

    Private Sub OrdnungAnhangEinfügen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdnungAnlageInsert.Click, mnuOrdnungAnhangEinfügen.Click
        ' Attachment actions use the zip name set in CurrentChanged for the record shown.
        If OrdnungDatensatzVorhanden() Then AnhangEinfügen(sNewAnhangName, oOrdnungAnhangViewGrid)
    End Sub

    Private Sub OrdnungAnhangLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdnungAnlageLöschen.Click, mnuOrdnungAnhangLöschen.Click
        If OrdnungDatensatzVorhanden() Then AnhangLöschen(sNewAnhangName, oOrdnungAnhangViewGrid)
    End Sub

    Private Sub OrdnungAnhangPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdnungAnlagePreview.Click, mnuOrdnungAnhangPreview.Click
        If OrdnungDatensatzVorhanden() Then AnhangPreview(sNewAnhangName, oOrdnungAnhangViewGrid)
    End Sub

    Private Sub OrdnungAnhangAuschecken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdnungAnlageAuschecken.Click, mnuOrdnungAnhangAuschecken.Click
        If OrdnungDatensatzVorhanden() Then AnhangAuschecken(sNewAnhangName, oOrdnungAnhangViewGrid)
    End Sub

    Private Sub OrdnungAnhangZipLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdnungAnhangZipLöschen.Click
        If OrdnungDatensatzVorhanden() Then AnhangZipLöschen(sNewAnhangName, oOrdnungAnhangViewGrid)
    End Sub

    Private Sub OrdnungPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdnungPreview.Click, mnuOrdnungPreview.Click
        If Not OrdnungDatensatzVorhanden() Then Exit Sub
        Dim oRecord As DataRowView = CType(VertebrataBindingSource.Current, DataRowView)
        Dim sHierarchie As String = oRecord(szHierarchie).ToString
        Dim sHtml As String = String.Empty
        sNewVerbreitungskarteName = String.Empty
        ' The map name is reset first and filled only when the row has a map, so an earlier
        ' record's map file name is not reused.
        If Not IsDBNull(oRecord(VertrebrataOrdnung.szVerbreitungskarte)) Then GetImageFile(oRecord(VertrebrataOrdnung.szVerbreitungskarte), sHierarchie & "_Karte", sNewVerbreitungskarteName)
        ' The page is shown only when BuildOrdnungHTMLPage reports success.
        If BuildOrdnungHTMLPage(sHierarchie, sHtml) Then SeiteAnzeigen(sHtml, sHierarchie)
    End Sub

    Private Sub RichText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuRTFUndo.Click, mnuRTFRedo.Click, mnuRTFCut.Click, mnuRTFCopy.Click, mnuRTFPaste.Click, mnuRTFLöschen.Click, mnuSelectAll.Click
        RichTextBefehl(sender)
    End Sub

    Private Sub RichText_LinkClicked(ByVal sender As Object, ByVal e As LinkClickedEventArgs) Handles rbCopyrightPicture.LinkClicked, rbCopyrightKarte.LinkClicked, rbReferenzen.LinkClicked
        ' Clicking a link in one of the rich text fields starts its link text as a process.
        StarteProzess(e.LinkText)
    End Sub
#End Region

End Class

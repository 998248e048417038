''' <summary>
''' Tests the order records (Einteilung) that are kept in a data table and bound to the
''' classification tree: opening, following the selected node, editing, accepting or rejecting,
''' saving, closing and reloading, deleting, filtering, export and import. Geöffnet builds a
''' Mammalia tree with Carnivora and Chiroptera and opens the records, with the bNewOrdnungRecord
''' setting deciding whether a selected node without a record gets a new one. Wähle selects a node
''' by name, and Filter applies a filter text. The tests check shared module flags such as
''' bOrdnungDatenbankOpen and bOrdnungDatenbankModified and count records through
''' VertebrataBindingSource.
''' </summary>
Public Class EinteilungTests

    ''' <summary>Mammalia loaded with two orders, the Einteilung opened, new records made on selection.</summary>
    Friend Shared Function Geöffnet(Optional ByVal bNeu As Boolean = True) As MainForm
        Dim oMain As MainForm = UI.Start()
        ' The tree is loaded and given two orders before the records are opened.
        UI.Lade(oMain)
        UI.Knoten(oMain.tvVertebrata.Nodes(0), "Carnivora", 21)
        UI.Knoten(oMain.tvVertebrata.Nodes(0), "Chiroptera", 21)
        ' The setting is read again whenever a node is selected later, so it must be set before
        ' any selection. False lets tests see only records that really exist in the data.
        VertebrataApp.My.Settings.bNewOrdnungRecord = bNeu
        oMain.btnOrdnungDatenbankLaden.PerformClick()
        Return oMain
    End Function

    Friend Shared Sub Wähle(ByVal oMain As MainForm, ByVal sName As String)
        ' Find matches the node Name key at every depth, and Single throws when there is no match
        ' or more than one, so node names must be unique in the tree.
        oMain.tvVertebrata.SelectedNode = oMain.tvVertebrata.Nodes.Find(sName, True).Single
    End Sub

    Private Shared Sub Filter(ByVal oMain As MainForm, ByVal sText As String)
        oMain.txtOrdnungFilterbox.Text = sText
        ' Setting the text alone is followed by the KeyDown handler raised by name with Enter,
        ' which is how the filter is applied here.
        UI.Ereignis(oMain, "OrdnungFilter_KeyDown", oMain.txtOrdnungFilterbox, New KeyEventArgs(Keys.Enter))
    End Sub

    <Fact>
    Public Sub ÖffnenSwitchesTheControlsAndTheRecordFollowsTheTree()
        UI.Run(Sub()
                   Dim oMain As MainForm = Geöffnet()
                   Assert.True(bOrdnungDatenbankOpen)
                   Assert.False(oMain.btnOrdnungDatenbankLaden.Enabled)
                   Assert.True(oMain.btnOrdnungSpeichern.Enabled AndAlso oMain.mnuOrdnungExport.Enabled)
                   Wähle(oMain, "Carnivora")
                   Wähle(oMain, "Chiroptera")
                   ' Both the text box and the module's current classification follow the selected
                   ' node.
                   Assert.Equal("Chiroptera", oMain.txtKlassifikation.Text)
                   Assert.Equal("Chiroptera", sCurrentKlassifikation)
                   Wähle(oMain, "Carnivora")
                   Assert.Equal("Carnivora", oMain.txtKlassifikation.Text)
                   ' Selecting Carnivora and Chiroptera once each made exactly two records, and
                   ' reselecting Carnivora adds none.
                   Assert.Equal(2, oMain.VertebrataBindingSource.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub WithoutNewRecordsTheStatusBarSaysThereIsNoneAndAMissingFileIsSaid()
        UI.Run(Sub()
                   Dim oMain As MainForm = Geöffnet(False)
                   Wähle(oMain, "Carnivora")
                   ' With new records off, selecting yields no record, and the status bar names
                   ' the node through szOrdnungKeinDatensatz.
                   Assert.Equal(0, oMain.VertebrataBindingSource.Count)
                   Assert.Equal(String.Format(GetRessoureString("szOrdnungKeinDatensatz"), "Carnivora"), oMain.lblGlobalStatus.Text)
                   oMain.btnOrdnungDatenbankClose.PerformClick()
                   ' Deleting the data file after closing makes the next open fail: the database
                   ' stays closed, and the single message names the missing file.
                   File.Delete(Path.Combine(UI.sDatenbank, "Ordnung", "Vertebrata_Ordnung.xml"))
                   oMain.btnOrdnungDatenbankLaden.PerformClick()
                   Assert.False(bOrdnungDatenbankOpen)
                   Assert.Contains("Vertebrata_Ordnung.xml", UI.Meldungen.Single)
               End Sub)
    End Sub

    <Fact>
    Public Sub AGroupWithoutRecordShowsNoneAndItsCommandsSaySo()
        UI.Run(Sub()
                   Dim oMain As MainForm = Geöffnet()
                   Wähle(oMain, "Carnivora")
                   VertebrataApp.My.Settings.bNewOrdnungRecord = False
                   ' Turning the setting off just before selecting Mammalia leaves the class root
                   ' without a record. Carnivora's record remains, so the count is still 1 after
                   ' the refused delete.
                   Wähle(oMain, "Mammalia")
                   Assert.Equal("", oMain.txtKlassifikation.Text)
                   oMain.btnOrdnungDeleteRecord.PerformClick()
                   Assert.Equal(GetRessoureString("szErrorKeinOrdnungDatensatz"), UI.Meldungen.Single)
                   Assert.Equal(1, oMain.VertebrataBindingSource.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub ÖffnenAfterClosingTheTreeMakesNoRecordForItsLastNode()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   UI.Lade(oMain)
                   ' The order node is selected while the tree is open. After the tree is closed,
                   ' opening with new records on must not create a record for that node, leaving
                   ' zero rows.
                   oMain.tvVertebrata.SelectedNode = UI.Knoten(oMain.tvVertebrata.Nodes(0), "Carnivora", 21)
                   oMain.mnuKlassifikationSchliessen.PerformClick()
                   VertebrataApp.My.Settings.bNewOrdnungRecord = True
                   oMain.mnuOrdnungLaden.PerformClick()
                   Assert.Equal(0, oMain.VertebrataOrdnung.Tables(0).Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditAcceptSaveAndTheRecordsLoadBackAfterClosing()
        UI.Run(Sub()
                   Dim oMain As MainForm = Geöffnet()
                   Wähle(oMain, "Carnivora")
                   ' Fields are read-only until Editieren and become read-only again after Accept.
                   Assert.True(oMain.txtDeutscherName.ReadOnly)
                   oMain.btnOrdnungDatenbankEditieren.PerformClick()
                   Assert.False(oMain.txtDeutscherName.ReadOnly)
                   oMain.txtDeutscherName.Text = "Raubtiere"
                   oMain.btnOrdnungAcceptChanges.PerformClick()
                   Assert.True(oMain.txtDeutscherName.ReadOnly)
                   ' Accept marks both the database and the record as modified and fills in the
                   ' change date.
                   Assert.True(bOrdnungDatenbankModified AndAlso bOrdnungRecordModified)
                   Assert.NotEqual("", oMain.txtÄnderungsDatum.Text)
                   UI.Antworte(UI.Dateien(UI.Jpeg(Path.Combine(UI.sDatenbank, "bild.jpg"))))
                   UI.Menü(oMain.mnuPicture, oMain.picAbbildung, oMain.mnuLoadFile)
                   ' Saving clears the database flag; closing then empties the fields and the
                   ' picture.
                   oMain.mnuOrdnungSpeichern.PerformClick()
                   Assert.False(bOrdnungDatenbankModified)
                   oMain.mnuOrdnungSchliessen.PerformClick()
                   Assert.False(bOrdnungDatenbankOpen)
                   Assert.Equal({"", ""}, {oMain.txtDeutscherName.Text, oMain.txtKlassifikation.Text})
                   Assert.Null(oMain.picAbbildung.Image)
                   ' New records are turned off before reopening, so the name and picture shown
                   ' can only come from the saved data and the saved picture file.
                   VertebrataApp.My.Settings.bNewOrdnungRecord = False
                   oMain.mnuOrdnungLaden.PerformClick()
                   Assert.Equal("Raubtiere", oMain.txtDeutscherName.Text)
                   Assert.NotNull(oMain.picAbbildung.Image)
                   ' Moving away and back checks that the reloaded record is bound to the node,
                   ' not just left on screen from the reload.
                   Wähle(oMain, "Chiroptera")
                   Wähle(oMain, "Carnivora")
                   Assert.Equal("Raubtiere", oMain.txtDeutscherName.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RejectTakesBackTheEdit()
        UI.Run(Sub()
                   Dim oMain As MainForm = Geöffnet()
                   Wähle(oMain, "Carnivora")
                   oMain.mnuOrdnungÄndern.PerformClick()
                   oMain.txtDeutscherName.Text = "Raubtiere"
                   ' Verwerfen restores the empty name and ends editing.
                   oMain.mnuOrdnungVerwerfen.PerformClick()
                   Assert.Equal("", oMain.txtDeutscherName.Text)
                   Assert.True(oMain.txtDeutscherName.ReadOnly)
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAnotherNodeWhileEditingAcceptsTheEdit()
        UI.Run(Sub()
                   Dim oMain As MainForm = Geöffnet()
                   Wähle(oMain, "Carnivora")
                   ' Saving first clears the modified flag, so the later check shows that the node
                   ' change itself accepted the edit.
                   oMain.mnuOrdnungSpeichern.PerformClick()
                   oMain.mnuOrdnungÄndern.PerformClick()
                   oMain.txtDeutscherName.Text = "Raubtiere"
                   Wähle(oMain, "Chiroptera")
                   Assert.True(bOrdnungDatenbankModified)
                   Assert.True(oMain.txtDeutscherName.ReadOnly)
                   Assert.Equal("Raubtiere", oMain.VertebrataOrdnung.Tables(0).Rows.Find("Carnivora")("DEUTSCHERNAME"))
               End Sub)
    End Sub

    <Fact>
    Public Sub RichTextUndoTakesBackOnlyWhatWasTypedSinceÄndern()
        UI.Run(Sub()
                   Dim oMain As MainForm = Geöffnet()
                   Wähle(oMain, "Carnivora")
                   oMain.tabControlGlobal.SelectedTab = oMain.tabVerbreitung
                   oMain.mnuOrdnungÄndern.PerformClick()
                   ' SelectedText inserts at the caret. The test expects the second Ändern to
                   ' start what Undo may take back, so Undo removes only " X" and Redo adds it
                   ' again.
                   oMain.rbCopyrightKarte.SelectedText = "Karte Ben"
                   oMain.mnuOrdnungÜbernehmen.PerformClick()
                   oMain.mnuOrdnungÄndern.PerformClick()
                   oMain.rbCopyrightKarte.SelectedText = " X"
                   UI.Menü(oMain.mnuRichTextBox, oMain.rbCopyrightKarte, oMain.mnuRTFUndo)
                   Assert.Equal("Karte Ben", oMain.rbCopyrightKarte.Text)
                   UI.Menü(oMain.mnuRichTextBox, oMain.rbCopyrightKarte, oMain.mnuRTFRedo)
                   Assert.Equal("Karte Ben X", oMain.rbCopyrightKarte.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheNavigatorAndBeendenAcceptAnOpenEdit()
        UI.Run(Sub()
                   Dim oMain As MainForm = Geöffnet()
                   Wähle(oMain, "Carnivora")
                   Wähle(oMain, "Chiroptera")
                   oMain.mnuOrdnungÄndern.PerformClick()
                   oMain.txtDeutscherName.Text = "Fledertiere"
                   ' Moving to the first record with the navigator must first write the pending
                   ' edit into the Chiroptera row.
                   oMain.BindingNavigatorMoveFirstItem1.PerformClick()
                   Assert.Equal("Fledertiere", oMain.VertebrataOrdnung.Tables(0).Rows.Find("Chiroptera")("DEUTSCHERNAME"))
                   oMain.mnuOrdnungSpeichern.PerformClick()
                   oMain.mnuOrdnungÄndern.PerformClick()
                   oMain.txtDeutscherName.Text = "Raubtiere"
                   ' Beenden with an open edit takes it over and then asks whether to save; Single
                   ' confirms that no other message came before.
                   oMain.mnuSystemBeenden.PerformClick()
                   Assert.Equal(GetRessoureString("szQuestionOrdnungSave"), UI.Meldungen.Single)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheCurrentRecordAfterAskingAndTheGroupShowsNone()
        UI.Run(Sub()
                   Dim oMain As MainForm = Geöffnet()
                   Wähle(oMain, "Carnivora")
                   Wähle(oMain, "Chiroptera")
                   ' Yes answers the delete question, which must be the only message.
                   UI.Antworte(UI.Mit(DialogResult.Yes))
                   oMain.btnOrdnungDeleteRecord.PerformClick()
                   Assert.Equal(GetRessoureString("szQuestionRecordDelete"), UI.Meldungen.Single)
                   ' Only Chiroptera's row goes. The group then shows no record, so Ändern reports
                   ' that there is none.
                   Assert.Null(oMain.VertebrataOrdnung.Tables(0).Rows.Find("Chiroptera"))
                   Assert.Equal(1, oMain.VertebrataBindingSource.Count)
                   Assert.Equal("", oMain.txtKlassifikation.Text)
                   oMain.mnuOrdnungÄndern.PerformClick()
                   Assert.Equal(GetRessoureString("szErrorKeinOrdnungDatensatz"), UI.Meldungen.Last)
               End Sub)
    End Sub

    <Fact>
    Public Sub FilterNarrowsTheRecordsShowsOneOfThemAndARejectedExpressionRemovesIt()
        UI.Run(Sub()
                   Dim oMain As MainForm = Geöffnet()
                   Wähle(oMain, "Carnivora")
                   Wähle(oMain, "Chiroptera")
                   ' Car* is a prefix pattern: of Carnivora and Chiroptera only Carnivora matches,
                   ' so one record remains and it becomes current.
                   Filter(oMain, "Car*")
                   Assert.Equal(1, oMain.VertebrataBindingSource.Count)
                   Assert.Equal("Carnivora", oMain.txtKlassifikation.Text)
                   Assert.Equal("Carnivora", oMain.VertebrataBindingSource.Current("HIERARCHIE"))
                   Assert.True(oMain.btnOrdnungFilterDelete.Enabled)
                   ' Removing the filter brings both records back and empties the box.
                   oMain.btnOrdnungFilterDelete.PerformClick()
                   Assert.Equal(2, oMain.VertebrataBindingSource.Count)
                   Assert.Equal("", oMain.txtOrdnungFilterbox.Text)
                   ' A quote in the text must not break the expression: it matches nothing and
                   ' leaves no current record.
                   Filter(oMain, "O'Brien")
                   Assert.Equal(0, oMain.VertebrataBindingSource.Count)
                   Assert.Equal("", oMain.txtKlassifikation.Text)
                   ' An unbalanced bracket is rejected as an expression, and the filter is
                   ' dropped, so both records show again.
                   Filter(oMain, "[")
                   Assert.Equal(2, oMain.VertebrataBindingSource.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportWritesAFileThatImportMergesIntoAnotherCopyAndAnotherTableIsRefused()
        UI.Run(Sub()
                   Dim oMain As MainForm = Geöffnet()
                   Wähle(oMain, "Carnivora")
                   Wähle(oMain, "Chiroptera")
                   ' A GUID in the file name gives each run its own export file in the temp
                   ' folder.
                   Dim sExport As String = Path.Combine(Path.GetTempPath, "vt" & Guid.NewGuid.ToString("N") & ".xml")
                   UI.Antworte(UI.Dateien(sExport))
                   oMain.mnuOrdnungExport.PerformClick()
                   ' No records are made on selection in this second form, so the rows counted
                   ' after the import come from the exported file.
                   oMain = Geöffnet(False)
                   ' Three answers in order: the file to import, then Yes, then OK.
                   UI.Antworte(UI.Dateien(sExport), UI.Mit(DialogResult.Yes), UI.Mit(DialogResult.OK))
                   oMain.mnuOrdnungImport.PerformClick()
                   Assert.Equal(2, oMain.VertebrataOrdnung.Tables(0).Rows.Count)
                   Assert.True(bOrdnungDatenbankModified)
                   ' A file holding another table (Arten) is refused with
                   ' szErrorXMLTableIncompatible and leaves the two rows untouched.
                   UI.Antworte(UI.Dateien(Path.Combine(UI.sDatenbank, "Arten", "Vertebrata_Arten.xml")), UI.Mit(DialogResult.OK))
                   oMain.mnuOrdnungImport.PerformClick()
                   Assert.StartsWith(GetRessoureString("szErrorXMLTableIncompatible"), UI.Meldungen.Last)
                   Assert.Equal(2, oMain.VertebrataOrdnung.Tables(0).Rows.Count)
               End Sub)
    End Sub

End Class

''' <summary>
''' Drives the species database through the main form's toolbar, menu and context-menu items and
''' checks flags, grid rows, table rows, the status label and the files written. Geöffnet opens the
''' database through its load button, and MitArten builds on it with three rows that it then
''' accepts, so most tests start from a known table with no pending changes. Tests that touch files
''' work under UI.sDatenbank or the temp folder. Each test body is passed to UI.Run.
''' </summary>
Public Class ArtenTests

    ''' <summary>The species database opened through its toolbar button.</summary>
    Friend Shared Function Geöffnet() As MainForm
        Dim oMain As MainForm = UI.Start()
        ' The toolbar button is used here, while AMissingFileIsSaid opens through the menu item,
        ' so both ways into loading are exercised.
        oMain.btnArtenDatenbankLaden.PerformClick()
        Return oMain
    End Function

    ''' <summary>The species database open with Canis lupus, Canis aureus and Vulpes vulpes.</summary>
    Friend Shared Function MitArten() As MainForm
        Dim oMain As MainForm = Geöffnet()
        ' The apostrophe in this name is what FilterWithAQuoteNarrowsTheList filters on, and
        ' PreviewPageHoldsTheSpeciesFieldsMeasurementsAndPicture looks for this exact name on the
        ' generated page.
        UI.Art("Canis", "lupus", "Wolf's Art")
        UI.Art("Canis", "aureus", "Goldschakal")
        UI.Art("Vulpes", "vulpes", "Rotfuchs")
        ' AcceptChanges marks the three new rows as unchanged, so later row states and edits start
        ' from a clean table.
        oMain.oArtenDataTable.AcceptChanges()
        Return oMain
    End Function

    Private Shared Function Datei() As String
        ' The species file sits in an Arten subfolder below UI.sDatenbank.
        Return Path.Combine(UI.sDatenbank, "Arten", "Vertebrata_Arten.xml")
    End Function

    <Fact>
    Public Sub ÖffnenBindsTheGridAndSwitchesTheControls()
        UI.Run(Sub()
                   Dim oMain As MainForm = Geöffnet()
                   Assert.True(bArtenDatenbankOpen)
                   Assert.False(oMain.btnArtenDatenbankLaden.Enabled)
                   Assert.True(oMain.btnArtenDatenbankSpeichern.Enabled AndAlso oMain.mnuArtenDatensatzExportieren.Enabled)
                   ' Assert.Same requires the grid's DataSource to be the very BindingSource
                   ' object the navigator uses, not an equal copy.
                   Assert.Same(oMain.BindingNavigator1.BindingSource, oMain.dgvArten.DataSource)
                   ' Opening resets the filter to the first column, and the filter name recorded
                   ' for it must then be LATEINNAMEGATTUNG.
                   Assert.Equal(0, oMain.cbArtenFilter.SelectedIndex)
                   Assert.Equal("LATEINNAMEGATTUNG", sCurrentArtenFilter)
               End Sub)
    End Sub

    <Fact>
    Public Sub AMissingFileIsSaid()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   ' The file is deleted before the menu click, so loading finds nothing; the
                   ' database must stay closed and Single fails unless exactly one message, naming
                   ' the file, was produced.
                   File.Delete(Datei())
                   oMain.mnuArtenDatenbankLaden.PerformClick()
                   Assert.False(bArtenDatenbankOpen)
                   Assert.Contains("Vertebrata_Arten.xml", UI.Meldungen.Single)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddEditAndDeleteMarkTheDatabaseModifiedAndSaveKeepsThem()
        UI.Run(Sub()
                   Dim oMain As MainForm = Geöffnet()
                   UI.Lade(oMain)
                   oMain.tvVertebrata.SelectedNode = UI.Knoten(oMain.tvVertebrata.Nodes(0), "Canis", 41)
                   UI.Antworte(UI.ArtNeu("lupus", "Wolf", "Wolf"))
                   ' With the Canis tree node selected the add succeeds, unlike
                   ' AddWithAnEmptyGridAndNoGenusIsRefused, and it sets the modified flag.
                   oMain.btnArtenAddRecord.PerformClick()
                   Assert.True(bArtenDatenbankModified)
                   UI.Zeile(oMain, 0)
                   ' OK is pressed twice in one dialog session: first with lupus, which already
                   ' exists, then with aureus. The asserts below expect one error naming lupus and
                   ' two grid rows, so the refused name must leave the dialog open for the second
                   ' try.
                   UI.Antworte(Sub(oForm)
                                   Dim oDialog As DialogArtNew = CType(oForm, DialogArtNew)
                                   oDialog.txtArt.Text = "lupus"
                                   oDialog.btnOK.PerformClick()
                                   oDialog.txtArt.Text = "aureus"
                                   oDialog.btnOK.PerformClick()
                               End Sub, UI.Mit(DialogResult.OK))
                   oMain.mnuArtenDatensatzAdd.PerformClick()
                   Assert.Equal(String.Format(GetRessoureString("szErrorArtNameExists"), "lupus"), UI.Meldungen.Single)
                   Assert.Equal(2, oMain.dgvArten.Rows.Count)
                   ' The row is located by its species cell, not by position, so the test doesn't
                   ' depend on the grid's row order after the adds.
                   UI.Zeile(oMain, oMain.dgvArten.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = "lupus").Index)
                   UI.Antworte(Sub(oForm)
                                   CType(oForm, DialogArt).txtArtenDeutscherName.Text = "Grauwolf"
                                   CType(oForm, DialogArt).btnOK.PerformClick()
                               End Sub)
                   ' The flag is cleared before the edit so the next assert proves the edit itself
                   ' set it, not the earlier add.
                   bArtenDatenbankModified = False
                   oMain.btnArtenDatenbankEditieren1.PerformClick()
                   Assert.True(bArtenDatenbankModified)
                   ' Rows.Find with two values means the species table's primary key is genus and
                   ' species, in this order.
                   Dim oWolf As DataRow = oMain.oArtenDataTable.Rows.Find({"Canis", "lupus"})
                   Assert.Equal("Grauwolf", oWolf("DEUTSCHERNAME"))
                   ' The edit must stamp LASTEDIT; only non-emptiness is checked, not a format.
                   Assert.NotEqual("", oWolf("LASTEDIT").ToString)
                   UI.Zeile(oMain, oMain.dgvArten.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = "aureus").Index)
                   UI.Antworte(UI.Mit(DialogResult.Yes))
                   ' Cleared again so the delete alone must set the flag.
                   bArtenDatenbankModified = False
                   oMain.btnArtenDeleteRecord.PerformClick()
                   Assert.True(bArtenDatenbankModified)
                   Assert.Equal(1, oMain.dgvArten.Rows.Count)
                   ' Save, close and reload: only the edited wolf with Grauwolf may come back,
                   ' which shows both the deletion of aureus and the edit reached the file.
                   oMain.btnArtenDatenbankSpeichern.PerformClick()
                   Assert.False(bArtenDatenbankModified)
                   oMain.btnArtenDatenbankSchliessen.PerformClick()
                   oMain.btnArtenDatenbankLaden.PerformClick()
                   Assert.Equal({"Grauwolf"}, oMain.oArtenDataTable.Rows.Cast(Of DataRow).Select(Function(r) r("DEUTSCHERNAME").ToString))
               End Sub)
    End Sub

    <Fact>
    Public Sub AddWithAnEmptyGridAndNoGenusIsRefused()
        UI.Run(Sub()
                   Dim oMain As MainForm = Geöffnet()
                   ' A freshly opened, empty grid with no tree node chosen gives no genus to add
                   ' to, so exactly the szErrorCreatingNewArt message is expected and no row is
                   ' created.
                   oMain.btnArtenAddRecord.PerformClick()
                   Assert.Equal(GetRessoureString("szErrorCreatingNewArt"), UI.Meldungen.Single)
                   Assert.Equal(0, oMain.oArtenDataTable.Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub SchliessenAsksWhenModifiedAndCancelStaysOpen()
        UI.Run(Sub()
                   Dim oMain As MainForm = MitArten()
                   ' MitArten leaves the table accepted, so the flag is set by hand to make the
                   ' close run against a modified database.
                   bArtenDatenbankModified = True
                   UI.Antworte(UI.Mit(DialogResult.Cancel))
                   ' Cancel on the question must keep the database open.
                   oMain.mnuArtenDatenbankSchliessen.PerformClick()
                   Assert.True(bArtenDatenbankOpen)
                   UI.Antworte(UI.Mit(DialogResult.No))
                   ' No closes without saving: the load button comes back and the grid is unbound.
                   oMain.mnuArtenDatenbankSchliessen.PerformClick()
                   Assert.False(bArtenDatenbankOpen)
                   Assert.True(oMain.btnArtenDatenbankLaden.Enabled)
                   Assert.Null(oMain.dgvArten.DataSource)
               End Sub)
    End Sub

    <Fact>
    Public Sub FilterWithAQuoteNarrowsTheList()
        UI.Run(Sub()
                   Dim oMain As MainForm = MitArten()
                   oMain.cbArtenFilter.SelectedIndex = 2
                   ' The pattern contains an apostrophe and ends in an asterisk; of the three rows
                   ' only Wolf's Art begins with Wolf's, so one row must remain, and the delete
                   ' button must bring back all three.
                   oMain.txtArtenFilter.Text = "Wolf's*"
                   UI.Ereignis(oMain, "ArtenFilter_KeyDown", oMain.txtArtenFilter, New KeyEventArgs(Keys.Enter))
                   Assert.Equal(1, oMain.dgvArten.Rows.Count)
                   oMain.btnArtenFilterDelete.PerformClick()
                   Assert.Equal(3, oMain.dgvArten.Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub ARefusedFilterIsRemovedWhenTheColumnChanges()
        UI.Run(Sub()
                   Dim oMain As MainForm = MitArten()
                   oMain.cbArtenFilter.SelectedIndex = 1
                   ' Here the asterisk sits inside the pattern instead of at its end; switching
                   ' the column afterwards must leave all three rows visible again.
                   oMain.txtArtenFilter.Text = "L*we"
                   UI.Ereignis(oMain, "ArtenFilter_KeyDown", oMain.txtArtenFilter, New KeyEventArgs(Keys.Enter))
                   oMain.cbArtenFilter.SelectedIndex = 2
                   Assert.Equal(3, oMain.dgvArten.Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub FilterDeleteButtonsAreOffWhileTheirDatabaseIsClosed()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   ' Both filter delete buttons start disabled while neither database is open.
                   Assert.False(oMain.btnArtenFilterDelete.Enabled OrElse oMain.btnOrdnungFilterDelete.Enabled)
                   UI.ÖffneDatenbanken(oMain)
                   oMain.txtArtenFilter.Text = "Canis"
                   UI.Ereignis(oMain, "ArtenFilter_KeyDown", oMain.txtArtenFilter, New KeyEventArgs(Keys.Enter))
                   oMain.txtOrdnungFilterbox.Text = "Canis"
                   UI.Ereignis(oMain, "OrdnungFilter_KeyDown", oMain.txtOrdnungFilterbox, New KeyEventArgs(Keys.Enter))
                   ' Both filters are active when the databases close, yet the delete buttons must
                   ' end up disabled, so closing has to switch them off and not just leave them as
                   ' they were.
                   oMain.btnArtenDatenbankSchliessen.PerformClick()
                   oMain.btnOrdnungDatenbankClose.PerformClick()
                   Assert.False(oMain.btnArtenFilterDelete.Enabled OrElse oMain.btnOrdnungFilterDelete.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportedRowsAreImportedIntoAnotherCopyAndAnotherTableIsRefused()
        UI.Run(Sub()
                   Dim oMain As MainForm = MitArten()
                   oMain.dgvArten.ClearSelection()
                   For Each oRow As DataGridViewRow In oMain.dgvArten.Rows
                       ' Selection follows the genus cell, so both Canis rows are selected and
                       ' Vulpes is not.
                       oRow.Selected = oRow.Cells(0).Value = "Canis"
                   Next
                   ' The "N" format gives 32 hex digits without hyphens, making a unique file name
                   ' in the temp folder for each run.
                   Dim sExport As String = Path.Combine(Path.GetTempPath, "vt" & Guid.NewGuid.ToString("N") & ".xml")
                   UI.Antworte(UI.Dateien(sExport))
                   oMain.mnuArtenContextExportieren.PerformClick()
                   ' A fresh main form with the database just opened; the assert below expects
                   ' only the two imported rows in it.
                   oMain = Geöffnet()
                   UI.Antworte(UI.Dateien(sExport), UI.Mit(DialogResult.Yes), UI.Mit(DialogResult.OK))
                   oMain.mnuArtenDatensatzImportieren.PerformClick()
                   ' Rows are compared as "genus species" strings and sorted, so the order in
                   ' which the import adds them doesn't matter.
                   Assert.Equal({"Canis aureus", "Canis lupus"}, oMain.oArtenDataTable.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1)).OrderBy(Function(s) s))
                   Assert.True(bArtenDatenbankModified)
                   ' The classification file has a different table, so importing it into the
                   ' species table must be refused.
                   UI.Antworte(UI.Dateien(Path.Combine(UI.sDatenbank, "Ordnung", "Vertebrata_Ordnung.xml")), UI.Mit(DialogResult.OK))
                   oMain.mnuArtenContextImportieren.PerformClick()
                   ' Last rather than Single because the earlier import may already have left
                   ' messages; StartsWith allows more text after the resource message.
                   Assert.StartsWith(GetRessoureString("szErrorXMLTableIncompatible"), UI.Meldungen.Last)
               End Sub)
    End Sub

    <Fact>
    Public Sub PreviewPageHoldsTheSpeciesFieldsMeasurementsAndPicture()
        UI.Run(Sub()
                   Dim oMain As MainForm = MitArten()
                   Dim oWolf As DataRow = oMain.oArtenDataTable.Rows.Find({"Canis", "lupus"})
                   oWolf("HABITAT") = "Wälder und Tundra"
                   ' ABMESSUNG holds XML: the root element names the measurement group and each
                   ' child a measurement with Einheit, Min and Max; the page must show the group's
                   ' szPrintGruppeWale label and the child's name.
                   oWolf("ABMESSUNG") = "<Wale><Gesamtlänge Einheit=""m"" Min=""1"" Max=""2"" /></Wale>"
                   ' The picture is named genus_species.jpg in Arten/Anhang, and the page is
                   ' expected to reference that file name.
                   UI.Jpeg(Path.Combine(UI.sDatenbank, "Arten", "Anhang", "Canis_lupus.jpg"))
                   UI.Zeile(oMain, oMain.dgvArten.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = "lupus").Index)
                   oMain.btnArtenPreview.PerformClick()
                   ' The preview writes its page to the temp folder as genus_species.html.
                   Dim sSeite As String = File.ReadAllText(Path.Combine(Path.GetTempPath, "Canis_lupus.html"))
                   For Each sTeil As String In {"Wolf's Art", "Wälder und Tundra", GetRessoureString("szPrintFieldHabitat"), GetRessoureString("szPrintGruppeWale"), "Gesamtlänge", "Canis_lupus.jpg"}
                       Assert.Contains(sTeil, sSeite)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub WebLookupsUseGenusAndSpecies()
        UI.Run(Sub()
                   Dim oMain As MainForm = MitArten()
                   UI.Zeile(oMain, oMain.dgvArten.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = "lupus").Index)
                   oMain.mnuWikipediaEnglisch.PerformClick()
                   ' The genus and species of the selected row are joined by an underscore for the
                   ' encyclopedia lookup, and the resulting address is expected in the status
                   ' label.
                   Assert.Equal("https://en.wikipedia.org/wiki/Canis_lupus", oMain.lblGlobalStatus.Text)
                   oMain.mnuArtenContextWebGoogle.PerformClick()
                   ' For the search query the two names are joined by an encoded space, %20.
                   Assert.Equal("https://www.google.com/search?q=Canis%20lupus", oMain.lblGlobalStatus.Text)
               End Sub)
    End Sub

End Class

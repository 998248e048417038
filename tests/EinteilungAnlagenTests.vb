''' <summary>
''' Exercises the record picture, the distribution map, the attachment list and the HTML preview of
''' one order record in the main form, driving menus and buttons as a user would inside UI.Run. Most
''' tests open the Einteilung through EinteilungTests and select Carnivora via Datensatz, so a
''' record exists for that order. Its picture and zip are files under Ordnung\Anhang named after the
''' record, and Anhang builds that path. Dialog answers are passed to UI.Antworte before the command
''' that asks, and the messages shown are checked afterwards through UI.Meldungen. The map is kept
''' as bytes in the VERBREITUNGSKARTE column, not as a file.
''' </summary>
Public Class EinteilungAnlagenTests

    ''' <summary>The Einteilung open on the record of Carnivora.</summary>
    Private Shared Function Datensatz() As MainForm
        Dim oMain As MainForm = EinteilungTests.Geöffnet()
        ' Selecting the node is what creates the record, because Geöffnet leaves new records
        ' switched on by default; the later Rows.Find("Carnivora") calls depend on this.
        EinteilungTests.Wähle(oMain, "Carnivora")
        Return oMain
    End Function

    Private Shared Function Anhang(ByVal sDatei As String) As String
        ' A record's files sit in Ordnung\Anhang under the database folder; callers pass the
        ' record name plus an extension, for example Carnivora.jpg for the picture and
        ' Carnivora.zip for the attachments.
        Return Path.Combine(UI.sDatenbank, "Ordnung", "Anhang", sDatei)
    End Function

    <Fact>
    Public Sub PictureFromAFileIsSavedAndShowsAgainOnTheRecord()
        UI.Run(Sub()
                   Dim oMain As MainForm = Datensatz()
                   ' The file answer has to be in place before the menu command that opens the
                   ' dialog; UI.Jpeg writes a JPEG at the given path and returns that path as the
                   ' chosen file.
                   UI.Antworte(UI.Dateien(UI.Jpeg(Path.Combine(UI.sDatenbank, "bild.jpg"))))
                   UI.Menü(oMain.mnuPicture, oMain.picAbbildung, oMain.mnuLoadFile)
                   Assert.True(File.Exists(Anhang("Carnivora.jpg")))
                   ' Switching to another record and back proves the picture is read again for
                   ' Carnivora from its file, rather than staying in the box from before.
                   EinteilungTests.Wähle(oMain, "Chiroptera")
                   Assert.Null(oMain.picAbbildung.Image)
                   EinteilungTests.Wähle(oMain, "Carnivora")
                   Assert.NotNull(oMain.picAbbildung.Image)
                   ' Yes answers the delete question; deleting must remove the file as well as the
                   ' shown image.
                   UI.Antworte(UI.Mit(DialogResult.Yes))
                   UI.Menü(oMain.mnuPicture, oMain.picAbbildung, oMain.mnuPictureDelete)
                   Assert.False(File.Exists(Anhang("Carnivora.jpg")))
                   Assert.Null(oMain.picAbbildung.Image)
               End Sub)
    End Sub

    <Fact>
    Public Sub MapIsKeptInTheRecordAndAClipboardWithoutPictureIsSaid()
        UI.Run(Sub()
                   Dim oMain As MainForm = Datensatz()
                   ' Text on the clipboard is not an image, so loading from it must produce
                   ' exactly one message, as Single requires.
                   Clipboard.SetText("kein Bild")
                   UI.Menü(oMain.mnuPicture, oMain.picVerbreitungskarte, oMain.mnuLoadClipboard)
                   Assert.Equal(GetRessoureString("szErrorClipBoardNoPicture"), UI.Meldungen.Single)
                   UI.Antworte(UI.Dateien(UI.Jpeg(Path.Combine(UI.sDatenbank, "karte.jpg"))))
                   UI.Menü(oMain.mnuPicture, oMain.picVerbreitungskarte, oMain.mnuLoadFile)
                   Dim oRow As DataRow = oMain.VertebrataOrdnung.Tables(0).Rows.Find("Carnivora")
                   ' The map is stored in the row as a byte array rather than as an attachment
                   ' file, which the missing Carnivora.jpg confirms.
                   Assert.IsType(Of Byte())(oRow("VERBREITUNGSKARTE"))
                   Assert.NotNull(oMain.picVerbreitungskarte.Image)
                   Assert.False(File.Exists(Anhang("Carnivora.jpg")))
                   ' Storing the map changes the data set, so the database counts as modified.
                   Assert.True(bOrdnungDatenbankModified)
                   UI.Antworte(UI.Mit(DialogResult.Yes))
                   UI.Menü(oMain.mnuPicture, oMain.picVerbreitungskarte, oMain.mnuPictureDelete)
                   ' Deleting the map sets the column to DBNull, not to an empty array.
                   Assert.True(IsDBNull(oRow("VERBREITUNGSKARTE")))
               End Sub)
    End Sub

    <Fact>
    Public Sub PicturesAndAttachmentsNeedAnOpenRecord()
        UI.Run(Sub()
                   ' UI.Start alone gives a form with no Einteilung open and no record, so the
                   ' picture menu and the insert button each refuse with the same message, two
                   ' entries in all.
                   Dim oMain As MainForm = UI.Start()
                   UI.Menü(oMain.mnuPicture, oMain.picAbbildung, oMain.mnuLoadFile)
                   oMain.btnOrdnungAnlageInsert.PerformClick()
                   Assert.Equal({GetRessoureString("szErrorKeinOrdnungDatensatz"), GetRessoureString("szErrorKeinOrdnungDatensatz")}, UI.Meldungen)
               End Sub)
    End Sub

    <Fact>
    Public Sub AttachmentsAreInsertedListedDeletedPreviewedCheckedOutAndTheZipDeleted()
        UI.Run(Sub()
                   Dim oMain As MainForm = Datensatz()
                   Dim aDateien As String() = {"a.txt", "b.txt", "c.txt"}.Select(Function(s) Path.Combine(UI.sDatenbank, s)).ToArray
                   For Each sDatei As String In aDateien
                       ' Each file gets its own path as content, so none of the three is empty.
                       File.WriteAllText(sDatei, sDatei)
                   Next
                   Dim oGrid As DataGridView = oMain.oOrdnungAnhangViewGrid
                   ' With no row selected, deleting one attachment and deleting the whole zip each
                   ' report szErrorKeinAnhang.
                   oGrid.ClearSelection()
                   oMain.btnOrdnungAnlageLöschen.PerformClick()
                   oMain.btnOrdnungAnhangZipLöschen.PerformClick()
                   Assert.Equal({GetRessoureString("szErrorKeinAnhang"), GetRessoureString("szErrorKeinAnhang")}, UI.Meldungen)
                   ' Two answers in order: the file dialog picks all three files, then the input
                   ' box supplies the comment that each attachment receives.
                   UI.Antworte(UI.Dateien(aDateien), UI.Eingabe("Quellen"))
                   oMain.btnOrdnungAnlageInsert.PerformClick()
                   Dim oList As LTAnhang = oGrid.DataSource
                   ' FileName holds the name without its extension, and FileType holds the
                   ' extension with its dot.
                   Assert.Equal({"a", "b", "c"}, oList.Select(Function(a) a.FileName))
                   Assert.All(oList, Sub(a) Assert.Equal({".txt", "Quellen"}, {a.FileType, a.Kommentar}))
                   Assert.NotEqual("", oList(0).FileDate)
                   oGrid.ClearSelection()
                   ' Row 1 is b.txt here. After it is deleted the list reads a, c, so row 1 later
                   ' means c.txt.
                   oGrid.Rows(1).Selected = True
                   UI.Antworte(UI.Mit(DialogResult.Yes))
                   oMain.mnuOrdnungAnhangLöschen.PerformClick()
                   Assert.Equal({"a", "c"}, CType(oGrid.DataSource, LTAnhang).Select(Function(a) a.FileName))
                   oGrid.ClearSelection()
                   oGrid.Rows(1).Selected = True
                   ' Preview copies the selected attachment into the temp folder and names it at
                   ' the end of the status text.
                   oMain.btnOrdnungAnlagePreview.PerformClick()
                   Assert.True(File.Exists(Path.Combine(Path.GetTempPath, "c.txt")))
                   Assert.EndsWith("c.txt", oMain.lblGlobalStatus.Text)
                   Dim sOrdner As String = Directory.CreateDirectory(Path.Combine(UI.sDatenbank, "aus")).FullName
                   ' All remaining rows are selected, so checkout writes exactly a.txt and c.txt
                   ' into the chosen folder, and the deleted b.txt must not come back.
                   oGrid.SelectAll()
                   UI.Antworte(UI.Ordner(sOrdner))
                   oMain.mnuOrdnungAnhangAuschecken.PerformClick()
                   Assert.Equal({"a.txt", "c.txt"}, Directory.GetFiles(sOrdner).Select(Function(s) Path.GetFileName(s)).OrderBy(Function(s) s))
                   UI.Antworte(UI.Mit(DialogResult.Yes))
                   ' Deleting the zip removes the record's file and leaves the grid with no data
                   ' source.
                   oMain.btnOrdnungAnhangZipLöschen.PerformClick()
                   Assert.False(File.Exists(Anhang("Carnivora.zip")))
                   Assert.Null(oGrid.DataSource)
               End Sub)
    End Sub

    <Fact>
    Public Sub PreviewPageHoldsTheFieldsTheTreePathThePicturesAndTheAttachments()
        UI.Run(Sub()
                   Dim oMain As MainForm = Datensatz()
                   Dim oRow As DataRow = oMain.VertebrataOrdnung.Tables(0).Rows.Find("Carnivora")
                   ' Fields are set straight in the row, bypassing the edit controls, and the map
                   ' is written in as bytes.
                   oRow("DEUTSCHERNAME") = "Raubtiere"
                   oRow("MERKMALE") = "Reißzähne"
                   oRow("VERBREITUNGSKARTE") = File.ReadAllBytes(UI.Jpeg(Path.Combine(UI.sDatenbank, "karte.jpg")))
                   ' The picture file and the attachment zip are created directly on disk in the
                   ' record's Anhang folder.
                   UI.Jpeg(Anhang("Carnivora.jpg"))
                   File.WriteAllText(Path.Combine(UI.sDatenbank, "liste.txt"), "x")
                   CreateNewZip(Anhang("Carnivora.zip"), {Path.Combine(UI.sDatenbank, "liste.txt")}, "")
                   ' Moving away and back makes the form load the record again, so the preview
                   ' sees the new row values and files.
                   EinteilungTests.Wähle(oMain, "Chiroptera")
                   EinteilungTests.Wähle(oMain, "Carnivora")
                   oMain.mnuOrdnungPreview.PerformClick()
                   ' The preview page is written as the record name with .html in the temp folder.
                   Dim sSeite As String = File.ReadAllText(Path.Combine(Path.GetTempPath, "Carnivora.html"))
                   ' Mammalia comes from the tree path above the order, Carnivora_Karte.jpg is the
                   ' name the page uses for the map, and liste is the attachment named without its
                   ' extension.
                   For Each sTeil As String In {"Raubtiere", "Reißzähne", GetRessoureString("szPrintFieldMerkmale"), "Mammalia", "Carnivora.jpg", "Carnivora_Karte.jpg", "liste"}
                       Assert.Contains(sTeil, sSeite)
                   Next
                   Assert.StartsWith(szHtmlFile, oMain.lblGlobalStatus.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PreviewAfterTheMapIsDeletedHasNoMap()
        UI.Run(Sub()
                   Dim oMain As MainForm = Datensatz()
                   oMain.VertebrataOrdnung.Tables(0).Rows.Find("Carnivora")("VERBREITUNGSKARTE") = File.ReadAllBytes(UI.Jpeg(Path.Combine(UI.sDatenbank, "karte.jpg")))
                   ' A first preview is made while the map exists, so the second one shows that
                   ' the deleted map is no longer referenced on the rewritten page.
                   oMain.mnuOrdnungPreview.PerformClick()
                   UI.Antworte(UI.Mit(DialogResult.Yes))
                   UI.Menü(oMain.mnuPicture, oMain.picVerbreitungskarte, oMain.mnuPictureDelete)
                   oMain.mnuOrdnungPreview.PerformClick()
                   Assert.DoesNotContain("Carnivora_Karte.jpg", File.ReadAllText(Path.Combine(Path.GetTempPath, "Carnivora.html")))
               End Sub)
    End Sub

    <Fact>
    Public Sub RichTextMenuOnAReadOnlyBoxOnlySelectsAndCopies()
        UI.Run(Sub()
                   Dim oMain As MainForm = Datensatz()
                   oMain.tabControlGlobal.SelectedTab = oMain.tabAbbildung
                   oMain.btnOrdnungDatenbankEditieren.PerformClick()
                   oMain.rbCopyrightPicture.Text = "Foto: Muster"
                   ' Accepting ends editing, so the box the menu then acts on is read-only.
                   oMain.btnOrdnungAcceptChanges.PerformClick()
                   UI.Menü(oMain.mnuRichTextBox, oMain.rbCopyrightPicture, oMain.mnuSelectAll)
                   ' On the read-only box the delete command must leave the text as it was.
                   UI.Menü(oMain.mnuRichTextBox, oMain.rbCopyrightPicture, oMain.mnuRTFLöschen)
                   Assert.StartsWith("Foto: Muster", oMain.rbCopyrightPicture.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RichTextMenuEditsTheBoxThatOpenedItAndLinksOpen()
        UI.Run(Sub()
                   Dim oMain As MainForm = Datensatz()
                   oMain.btnOrdnungDatenbankEditieren.PerformClick()
                   oMain.tabControlGlobal.SelectedTab = oMain.tabAbbildung
                   oMain.rbCopyrightPicture.Text = "Foto: Muster"
                   ' UI.Menü opens the context menu from the given box, and each command must act
                   ' on that box and not on another one.
                   UI.Menü(oMain.mnuRichTextBox, oMain.rbCopyrightPicture, oMain.mnuSelectAll)
                   Assert.StartsWith("Foto: Muster", oMain.rbCopyrightPicture.SelectedText)
                   UI.Menü(oMain.mnuRichTextBox, oMain.rbCopyrightPicture, oMain.mnuRTFCopy)
                   UI.Menü(oMain.mnuRichTextBox, oMain.rbCopyrightPicture, oMain.mnuRTFLöschen)
                   Assert.Equal("", oMain.rbCopyrightPicture.Text)
                   UI.Menü(oMain.mnuRichTextBox, oMain.rbCopyrightKarte, oMain.mnuRTFPaste)
                   Assert.StartsWith("Foto: Muster", oMain.rbCopyrightKarte.Text)
                   ' The LinkClicked handler is raised by name with a link, and opening it must
                   ' put the address into the status bar.
                   UI.Ereignis(oMain, "RichText_LinkClicked", oMain.rbReferenzen, New LinkClickedEventArgs("https://example.org/quelle"))
                   Assert.Equal("https://example.org/quelle", oMain.lblGlobalStatus.Text)
               End Sub)
    End Sub

End Class

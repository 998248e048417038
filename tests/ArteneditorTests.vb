''' <summary>
''' Exercises the species editor dialog on the Canis lupus row that ArtenTests.MitArten provides:
''' pictures and the distribution map, measurements, attachments, web lookups, the preview and the
''' rich-text menu. Editor wraps one editor session, running a test's action while the dialog is
''' open and ending it with OK or Cancel. Afterwards the tests read the stored row again through
''' Wolf and check files in the attachment folder through Anhang, so what OK commits, or what Cancel
''' leaves out, is what gets checked. Abmessung picks a measurement group through the combo box's
''' own data source and fills its first measurement.
''' </summary>
Public Class ArteneditorTests

    Private Shared Function Anhang(ByVal sDatei As String) As String
        ' Attachments live in Arten/Anhang below UI.sDatenbank; pictures and zip files there are
        ' named genus_species.
        Return Path.Combine(UI.sDatenbank, "Arten", "Anhang", sDatei)
    End Function

    ''' <summary>Opens Canis lupus in the species editor, does oAktion there and leaves with OK or Cancel.</summary>
    Private Shared Sub Editor(ByVal oMain As MainForm, ByVal oAktion As Action(Of DialogArt), Optional ByVal bOK As Boolean = True)
        ' The species cell identifies the row, so the grid order doesn't matter.
        UI.Zeile(oMain, oMain.dgvArten.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = "lupus").Index)
        UI.Antworte(Sub(oForm)
                        Dim oEditor As DialogArt = CType(oForm, DialogArt)
                        oAktion(oEditor)
                        ' The dialog is closed only after the action, so the action always sees it
                        ' open and its changes are either committed or discarded as a whole.
                        If bOK Then oEditor.btnOK.PerformClick() Else oEditor.btnCancel.PerformClick()
                    End Sub)
        ' The menu item is used here, while ArtenTests edits through btnArtenDatenbankEditieren1,
        ' so both entry points are covered.
        oMain.mnuArtenDatenbankEditieren.PerformClick()
    End Sub

    Private Shared Function Wolf(ByVal oMain As MainForm) As DataRow
        ' The row is looked up again on each call, so it reflects what the last editor session
        ' stored.
        Return oMain.oArtenDataTable.Rows.Find({"Canis", "lupus"})
    End Function

    ''' <summary>Chooses a measurement group and fills Min and Max of its first measurement.</summary>
    Private Shared Sub Abmessung(ByVal oEditor As DialogArt, ByVal sGruppe As String, ByVal sMin As String, ByVal sMax As String)
        ' The index comes from the LTAbmessung list bound as the combo box's DataSource, matched
        ' on its Abmessung value; FindIndex gives -1 when nothing matches, and SelectedIndex -1
        ' means no selection.
        oEditor.comAbmessung.SelectedIndex = CType(oEditor.comAbmessung.ComboBox.DataSource, LTAbmessung).FindIndex(Function(a) a.Abmessung = sGruppe)
        ' The text boxes are those the chosen group puts into TableLayoutPanel1; the first two are
        ' taken as Min and Max of the group's first measurement.
        Dim aBoxen As TextBox() = oEditor.TableLayoutPanel1.Controls.OfType(Of TextBox).ToArray
        ' A group without boxes, such as Schlangen in MeasurementsAreKeptAsXmlReadBackAndCleared,
        ' ends here and is stored with no measurements.
        If aBoxen.Length = 0 Then Exit Sub
        aBoxen(0).Text = sMin
        aBoxen(1).Text = sMax
    End Sub

    <Fact>
    Public Sub PictureAndMapAreKeptOnOKShownAgainAndDeleted()
        UI.Run(Sub()
                   Dim oMain As MainForm = ArtenTests.MitArten()
                   Editor(oMain, Sub(oEditor)
                                     UI.Antworte(UI.Dateien(UI.Jpeg(Path.Combine(UI.sDatenbank, "bild.jpg"))), UI.Dateien(UI.Jpeg(Path.Combine(UI.sDatenbank, "karte.jpg"), Color.Blue)))
                                     UI.Menü(oEditor.mnuPicture, oEditor.picAbbildung, oEditor.mnuLoadFile)
                                     UI.Menü(oEditor.mnuPicture, oEditor.picVerbreitung, oEditor.mnuLoadFile)
                                     ' While the dialog is still open the picture isn't in the
                                     ' attachment folder yet; it must appear only after OK.
                                     Assert.False(File.Exists(Anhang("Canis_lupus.jpg")))
                                 End Sub)
                   Assert.True(File.Exists(Anhang("Canis_lupus.jpg")))
                   ' The map is kept in the row's VERBREITUNGSKARTE column as a byte array, not as
                   ' a file.
                   Assert.IsType(Of Byte())(Wolf(oMain)("VERBREITUNGSKARTE"))
                   ' Set inside the dialog session and checked after it has closed.
                   Dim bBild, bKarte As Boolean
                   Editor(oMain, Sub(oEditor)
                                     bBild = oEditor.picAbbildung.Image IsNot Nothing
                                     bKarte = oEditor.picVerbreitung.Image IsNot Nothing
                                     UI.Menü(oEditor.mnuPicture, oEditor.picAbbildung, oEditor.mnuDeletePicture)
                                     UI.Menü(oEditor.mnuPicture, oEditor.picVerbreitung, oEditor.mnuDeletePicture)
                                 End Sub)
                   ' Both images must be shown again when the editor reopens; deleting them
                   ' removes the picture file and sets the map column to DBNull.
                   Assert.True(bBild AndAlso bKarte)
                   Assert.False(File.Exists(Anhang("Canis_lupus.jpg")))
                   Assert.True(IsDBNull(Wolf(oMain)("VERBREITUNGSKARTE")))
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelKeepsNothingOfThePendingPictureAndMeasurements()
        UI.Run(Sub()
                   Dim oMain As MainForm = ArtenTests.MitArten()
                   Editor(oMain, Sub(oEditor)
                                     UI.Antworte(UI.Dateien(UI.Jpeg(Path.Combine(UI.sDatenbank, "bild.jpg"))))
                                     UI.Menü(oEditor.mnuPicture, oEditor.picAbbildung, oEditor.mnuLoadFile)
                                     Abmessung(oEditor, "Fledertiere", "50", "60")
                                     oEditor.txtArtenDeutscherName.Text = "Grauwolf"
                                 End Sub, False)
                   ' Cancel must leave no picture file, no measurements, the old German name and
                   ' no modified flag.
                   Assert.False(File.Exists(Anhang("Canis_lupus.jpg")))
                   ' ToString turns DBNull into empty text too, so an ABMESSUNG that was never set
                   ' also passes.
                   Assert.Equal({"", "Wolf's Art"}, {Wolf(oMain)("ABMESSUNG").ToString, Wolf(oMain)("DEUTSCHERNAME").ToString})
                   Assert.False(bArtenDatenbankModified)
               End Sub)
    End Sub

    <Fact>
    Public Sub MeasurementsAreKeptAsXmlReadBackAndCleared()
        UI.Run(Sub()
                   Dim oMain As MainForm = ArtenTests.MitArten()
                   Editor(oMain, Sub(oEditor) Abmessung(oEditor, "Fledertiere", "50", "60"))
                   Dim xGruppe As XElement = XElement.Parse(Wolf(oMain)("ABMESSUNG"))
                   Assert.Equal("Fledertiere", xGruppe.Name.LocalName)
                   ' Fledertiere's first measurement is in mm and keeps the typed Min 50 and Max
                   ' 60.
                   Assert.Equal({"mm", "50", "60"}, {xGruppe.Elements.First.@Einheit, xGruppe.Elements.First.@Min, xGruppe.Elements.First.@Max})
                   ' All 8 measurements of the group are written, although only the first was
                   ' filled.
                   Assert.Equal(8, xGruppe.Elements.Count)
                   Dim sGruppe As String = Nothing
                   Dim sMin As String = Nothing
                   Editor(oMain, Sub(oEditor)
                                     sGruppe = oEditor.lblAbmessungGruppierung.Text
                                     sMin = oEditor.TableLayoutPanel1.Controls.OfType(Of TextBox).First.Text
                                     oEditor.btnDeleteAbmessung.PerformClick()
                                 End Sub)
                   ' On reopening, the group label shows the localized group name and the first
                   ' box shows the stored 50.
                   Assert.Equal({GetRessoureString("szPrintGruppeFledertiere"), "50"}, {sGruppe, sMin})
                   ' After the delete button the column holds an empty string; DBNull would not
                   ' equal "" here.
                   Assert.Equal("", Wolf(oMain)("ABMESSUNG"))
                   Editor(oMain, Sub(oEditor) Abmessung(oEditor, "Schlangen", "", ""))
                   Assert.Equal("Schlangen", XElement.Parse(Wolf(oMain)("ABMESSUNG")).Name.LocalName)
                   ' A group with no boxes is still stored as its root element, just without
                   ' children.
                   Assert.Empty(XElement.Parse(Wolf(oMain)("ABMESSUNG")).Elements)
               End Sub)
    End Sub

    <Fact>
    Public Sub AttachmentsGoIntoTheSpeciesZip()
        UI.Run(Sub()
                   Dim oMain As MainForm = ArtenTests.MitArten()
                   ' Two files in the database folder, each holding its own path as text.
                   Dim aDateien As String() = {"a.txt", "b.txt"}.Select(Function(s) Path.Combine(UI.sDatenbank, s)).ToArray
                   For Each sDatei As String In aDateien
                       File.WriteAllText(sDatei, sDatei)
                   Next
                   Dim sOrdner As String = Directory.CreateDirectory(Path.Combine(UI.sDatenbank, "aus")).FullName
                   Editor(oMain, Sub(oEditor)
                                     UI.Antworte(UI.Dateien(aDateien), UI.Eingabe("Belege"))
                                     oEditor.btnAnlageInsert.PerformClick()
                                     Dim oGrid As DataGridView = oEditor.dgvArtenAnhangView
                                     oGrid.ClearSelection()
                                     ' Only the second row, b.txt, is selected, so the preview and
                                     ' the check-out below act on it alone.
                                     oGrid.Rows(1).Selected = True
                                     oEditor.mnuAnhangPreview.PerformClick()
                                     UI.Antworte(UI.Ordner(sOrdner))
                                     oEditor.btnAnlageAuschecken.PerformClick()
                                 End Sub)
                   ' Both files end up in genus_species.zip in the attachment folder, listed under
                   ' their long names in insertion order.
                   Assert.Equal({"a.txt", "b.txt"}, GetZipList(Anhang("Canis_lupus.zip")).Select(Function(a) a.LongFileName))
                   ' The preview copied b.txt to the temp folder.
                   Assert.True(File.Exists(Path.Combine(Path.GetTempPath, "b.txt")))
                   ' The check-out wrote only the selected file to the chosen folder.
                   Assert.Equal({"b.txt"}, Directory.GetFiles(sOrdner).Select(Function(s) Path.GetFileName(s)))
               End Sub)
    End Sub

    <Fact>
    Public Sub IUCNButtonsBuildTheUrlsAndRefuseAnEmptyId()
        UI.Run(Sub()
                   Dim oMain As MainForm = ArtenTests.MitArten()
                   Dim aUrls As New List(Of String)
                   Editor(oMain, Sub(oEditor)
                                     Dim oTab As Control = oEditor.btnIUCNNormal
                                     ' Climbs the parent chain to the tab page holding the button
                                     ' and selects it; Button.PerformClick does nothing unless the
                                     ' button can be selected, which needs it on the visible page.
                                     Do Until TypeOf oTab Is TabPage
                                         oTab = oTab.Parent
                                     Loop
                                     oEditor.TabControl1.SelectedTab = oTab
                                     oEditor.txtArtenIUCN.Text = ""
                                     ' An empty id must be refused, giving szErrorKeineIUCNId as
                                     ' the first message.
                                     oEditor.btnIUCNNormal.PerformClick()
                                     oEditor.txtArtenIUCN.Text = "3746"
                                     oEditor.btnIUCNNormal.PerformClick()
                                     ' After each click the status label holds the address built
                                     ' from the id 3746.
                                     aUrls.Add(oMain.lblGlobalStatus.Text)
                                     oEditor.btnIUCNMap.PerformClick()
                                     aUrls.Add(oMain.lblGlobalStatus.Text)
                                 End Sub)
                   Assert.Equal(GetRessoureString("szErrorKeineIUCNId"), UI.Meldungen.First)
                   Assert.Equal({"https://www.iucnredlist.org/details/3746", "https://maps.iucnredlist.org/map.html?id=3746"}, aUrls)
               End Sub)
    End Sub

    <Fact>
    Public Sub PreviewShowsTheValuesNowInTheEditorWithMeasurementsAndPictures()
        UI.Run(Sub()
                   Dim oMain As MainForm = ArtenTests.MitArten()
                   Editor(oMain, Sub(oEditor)
                                     UI.Antworte(UI.Dateien(UI.Jpeg(Path.Combine(UI.sDatenbank, "karte.jpg"))))
                                     UI.Menü(oEditor.mnuPicture, oEditor.picVerbreitung, oEditor.mnuLoadFile)
                                     oEditor.txtArtenDeutscherName.Text = "Grauwolf"
                                     Abmessung(oEditor, "Fledertiere", "50", "60")
                                     ' The preview runs on the editor's current, uncommitted
                                     ' values; the session then ends with Cancel.
                                     oEditor.btnPreview.PerformClick()
                                 End Sub, False)
                   Dim sSeite As String = File.ReadAllText(Path.Combine(Path.GetTempPath, "Canis_lupus.html"))
                   ' Unterarmlänge is the label of Fledertiere's first measurement, and ">50<"
                   ' checks that 50 is the whole text of an element on the page.
                   For Each sTeil As String In {"Grauwolf", GetRessoureString("szPrintGruppeFledertiere"), "Unterarmlänge", ">50<", "Canis_lupus_Karte.jpg"}
                       Assert.Contains(sTeil, sSeite)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub RichTextMenuAndLinksWorkInTheEditor()
        UI.Run(Sub()
                   Dim oMain As MainForm = ArtenTests.MitArten()
                   Dim sText As String = Nothing
                   Editor(oMain, Sub(oEditor)
                                     oEditor.TabControl1.SelectedTab = oEditor.tabReferenzen
                                     oEditor.rbArtenReferenzen.Text = "Quelle"
                                     ' Select all followed by cut must leave the box empty.
                                     UI.Menü(oEditor.mnuRichTextBox, oEditor.rbArtenReferenzen, oEditor.mnuSelectAll)
                                     UI.Menü(oEditor.mnuRichTextBox, oEditor.rbArtenReferenzen, oEditor.mnuRTFCut)
                                     sText = oEditor.rbArtenReferenzen.Text
                                     ' The link handler is invoked with a LinkClickedEventArgs,
                                     ' and its link text must reach the main form's status label.
                                     UI.Ereignis(oEditor, "RichText_LinkClicked", oEditor.rbArtenReferenzen, New LinkClickedEventArgs("https://example.org/art"))
                                 End Sub, False)
                   Assert.Equal("", sText)
                   Assert.Equal("https://example.org/art", oMain.lblGlobalStatus.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RichTextUndoInTheEditorTakesBackOnlyWhatWasTypedSinceItOpened()
        UI.Run(Sub()
                   Dim oMain As MainForm = ArtenTests.MitArten()
                   Dim sText As String = Nothing
                   Editor(oMain, Sub(oEditor)
                                     oEditor.TabControl1.SelectedTab = oEditor.tabVerbreitung
                                     ' The first session inserts text and commits it with OK.
                                     oEditor.rbArtenCopyrightKarte.SelectedText = "Karte Ben"
                                 End Sub)
                   Editor(oMain, Sub(oEditor)
                                     ' The caret is moved to the end so SelectedText appends
                                     ' instead of replacing the stored text.
                                     oEditor.rbArtenCopyrightKarte.SelectionStart = oEditor.rbArtenCopyrightKarte.TextLength
                                     oEditor.rbArtenCopyrightKarte.SelectedText = " X"
                                     ' Undo must take back only the appended text and keep what
                                     ' the first session committed, so the undo history has to
                                     ' start fresh each time the editor opens.
                                     UI.Menü(oEditor.mnuRichTextBox, oEditor.rbArtenCopyrightKarte, oEditor.mnuRTFUndo)
                                     sText = oEditor.rbArtenCopyrightKarte.Text
                                 End Sub, False)
                   Assert.Equal("Karte Ben", sText)
               End Sub)
    End Sub

End Class

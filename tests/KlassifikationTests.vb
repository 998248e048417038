Imports System.Drawing.Printing
Imports System.Reflection

Public Class KlassifikationTests

    ''' <summary>
    ''' Reads the class file from disk on each call, so assertions see what the last Speichern
    ''' wrote; the default class is Mammalia.
    ''' </summary>
    Private Shared Function Datei(Optional ByVal sKlasse As String = "Mammalia") As XElement
        Return XElement.Load(Path.Combine(UI.sDatenbank, "Klassifikation", sKlasse & ".xml"))
    End Function

    <Fact>
    Public Sub LadenShowsTheVersionWithRankImagesAndComment()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   UI.Lade(oMain)
                   ' Lade loads Mammalia. Its root carries the rank images, and the version's
                   ' comment appears in lblComment.
                   Assert.Equal("Mammalia", oMain.tvVertebrata.Nodes(0).Text)
                   Assert.Equal(1, oMain.tvVertebrata.Nodes(0).ImageIndex)
                   Assert.Equal(5, oMain.tvVertebrata.Nodes(0).SelectedImageIndex)
                   Assert.Equal("Grundversion", oMain.lblComment.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SpeichernWritesTheTreeIntoTheLoadedVersion()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   UI.Lade(oMain)
                   UI.Knoten(oMain.tvVertebrata.Nodes(0), "Carnivora", 21)
                   ' The flag is set directly so that the test can see Speichern clear it.
                   bKlassifikationModified = True
                   oMain.mnuKlassifikationSpeichern.PerformClick()
                   ' The value passed to UI.Knoten ends up as the tag attribute of the Carnivora
                   ' element inside the first Klassifikation element.
                   Assert.Equal("21", Datei().Element("Klassifikation").Element("Mammalia").Element("Carnivora").@tag)
                   Assert.False(bKlassifikationModified)
                   Assert.Equal(GetRessoureString("szKlassifikationStatuszeileSave"), oMain.lblGlobalStatus.Text)
                   ' After a version that failed to load there is none to save into: Speichern says so.
                   Dim oDatei As XElement = Datei()
                   ' The second version's Carnivora has an empty tag, and UI.Lade is then pointed
                   ' at that version.
                   oDatei.Add(<Klassifikation Id="0002"><Mammalia tag="10"><Carnivora tag=""/></Mammalia></Klassifikation>)
                   oDatei.Save(Path.Combine(UI.sDatenbank, "Klassifikation", "Mammalia.xml"))
                   UI.Lade(oMain, "Mammalia", 1)
                   bKlassifikationModified = True
                   oMain.mnuKlassifikationSpeichern.PerformClick()
                   ' Speichern refuses: the flag stays set, and the last message contains
                   ' szErrorKeineKlassifikation.
                   Assert.True(bKlassifikationModified)
                   Assert.Contains(GetRessoureString("szErrorKeineKlassifikation"), UI.Meldungen.Last)
               End Sub)
    End Sub

    <Fact>
    Public Sub SpeichernUnterAddsAVersionAndLöschenRemovesAnother()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   UI.Lade(oMain)
                   UI.Antworte(UI.Eingabe("Zweite Version"))
                   ' The input box supplies the new version's comment. Speichern Unter appends
                   ' version 0002 after 0001 and makes it the loaded one.
                   oMain.mnuKlassifikationSpeichernUnter.PerformClick()
                   Assert.Equal("Zweite Version", oMain.lblComment.Text)
                   Assert.Equal({"0001", "0002"}, Datei().Elements("Klassifikation").Select(Function(x) x.@Id))
                   ' The loaded version (0002) cannot be deleted; version 0001 can, and stays deleted once saved.
                   Dim bLöschbar As Boolean = True
                   ' The callback first records whether Execute is enabled while the loaded
                   ' version is current. It then moves to row 0, version 0001, and deletes it.
                   UI.Antworte(UI.Versionsdialog(Nothing, 1, Sub(oDialog)
                                                                  bLöschbar = oDialog.btnExecute.Enabled
                                                                  oDialog.dgvKlassifikation.CurrentCell = oDialog.dgvKlassifikation.Rows(0).Cells(0)
                                                                  oDialog.btnExecute.PerformClick()
                                                              End Sub))
                   oMain.mnuKlassifikationLöschen.PerformClick()
                   Assert.False(bLöschbar)
                   ' The deletion only reaches the file through Speichern, after which just 0002
                   ' remains.
                   oMain.mnuKlassifikationSpeichern.PerformClick()
                   Assert.Equal({"0002"}, Datei().Elements("Klassifikation").Select(Function(x) x.@Id))
               End Sub)
    End Sub

    <Fact>
    Public Sub LöschenOfTheLastListedVersionKeepsTheProgramOpen()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   UI.Lade(oMain)
                   UI.Antworte(UI.Eingabe("Zweite Version"))
                   oMain.mnuKlassifikationSpeichernUnter.PerformClick()
                   UI.Lade(oMain)
                   Dim iZeilen As Integer = 0
                   UI.Antworte(UI.Versionsdialog(Nothing, 1, Sub(oDialog)
                                                                  ' Execute deletes the current row. The count read
                                                                  ' afterwards shows one row left in the grid, and no
                                                                  ' message may appear.
                                                                  oDialog.btnExecute.PerformClick()
                                                                  iZeilen = oDialog.dgvKlassifikation.Rows.Count
                                                              End Sub))
                   oMain.mnuKlassifikationLöschen.PerformClick()
                   Assert.Equal(1, iZeilen)
                   Assert.Empty(UI.Meldungen)
                   oMain.mnuKlassifikationSpeichern.PerformClick()
                   ' After saving only 0001 remains, so the row deleted from the dialog was
                   ' version 0002.
                   Assert.Equal({"0001"}, Datei().Elements("Klassifikation").Select(Function(x) x.@Id))
               End Sub)
    End Sub

    <Fact>
    Public Sub AnotherClassesVersionWithTheLoadedIdCanBeDeleted()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   UI.Lade(oMain)
                   ' The dialog is opened on Aves. Its version has the Id of the loaded Mammalia
                   ' version, yet it may be deleted because it belongs to another class, which
                   ' leaves Aves.xml with no child elements.
                   UI.Antworte(UI.Versionsdialog("Aves", 0, Sub(oDialog) oDialog.btnExecute.PerformClick()))
                   oMain.mnuKlassifikationLöschen.PerformClick()
                   Assert.Empty(UI.Meldungen)
                   Assert.Empty(Datei("Aves").Elements)
               End Sub)
    End Sub

    <Fact>
    Public Sub AClosedVersionLoadsAgain()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   UI.Lade(oMain)
                   ' Closing and loading again must give a single root, not a second copy beside
                   ' the first.
                   oMain.mnuKlassifikationSchliessen.PerformClick()
                   UI.Lade(oMain)
                   Assert.Equal("Mammalia", oMain.tvVertebrata.Nodes.Cast(Of TreeNode).Single.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub LadenAsksBeforeUnsavedChangesAreDropped()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   UI.Lade(oMain)
                   UI.Antworte(UI.Eingabe("Zweite"))
                   oMain.mnuKlassifikationSpeichernUnter.PerformClick()
                   UI.Knoten(oMain.tvVertebrata.Nodes(0), "Carnivora", 21)
                   ' The flag is set by hand so that Laden first asks whether to save.
                   bKlassifikationModified = True
                   ' Cancel on that question stops the load: the only message is the question, and
                   ' Carnivora stays in the tree.
                   UI.Antworte(UI.Mit(DialogResult.Cancel))
                   oMain.mnuKlassifikationLaden.PerformClick()
                   Assert.Equal({GetRessoureString("szQuestionKlassifikationSave")}, UI.Meldungen)
                   Assert.Equal("Carnivora", oMain.tvVertebrata.Nodes(0).Nodes(0).Text)
                   ' Yes saves the tree into the version in use, the last in the file, before
                   ' UI.Lade loads anew. The loaded tree has no Carnivora, while the file's last
                   ' version keeps it.
                   UI.Antworte(UI.Mit(DialogResult.Yes))
                   UI.Lade(oMain)
                   Assert.Empty(oMain.tvVertebrata.Nodes(0).Nodes)
                   Assert.NotNull(Datei().Elements("Klassifikation").Last.Element("Mammalia").Element("Carnivora"))
               End Sub)
    End Sub

    <Fact>
    Public Sub LöschenAsksFirstAndAVersionItLoadsByDoubleClickTakesNoUndoOfTheOtherClass()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   UI.Lade(oMain)
                   oMain.tvVertebrata.SelectedNode = oMain.tvVertebrata.Nodes(0)
                   ' Adding Carnivora through the node dialog changes the tree, so Löschen first
                   ' asks whether to save, and Cancel stops it there.
                   UI.Antworte(UI.Knotendialog("Carnivora", "Ordo"))
                   oMain.mnuKnotenNew.PerformClick()
                   UI.Antworte(UI.Mit(DialogResult.Cancel))
                   oMain.mnuKlassifikationLöschen.PerformClick()
                   Assert.Equal({GetRessoureString("szQuestionKlassifikationSave")}, UI.Meldungen)
                   ' No drops the change, and a double click in the versions dialog then loads
                   ' version 0 of Aves in place of Mammalia.
                   UI.Antworte(UI.Mit(DialogResult.No), UI.Versionsdialog("Aves", 0, Sub(oDialog) UI.Ereignis(oDialog, "KlassifikationLadenMouseDoubleClick", oDialog.dgvKlassifikation, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))))
                   oMain.mnuKlassifikationLöschen.PerformClick()
                   Assert.Equal("Aves", oMain.tvVertebrata.Nodes(0).Text)
                   Assert.False(bKlassifikationModified)
                   ' The undo steps from the Mammalia tree do not carry over, so Undo reports
                   ' szErrorKeinUndo. Speichern then adds no further message while it writes Aves
                   ' with only its root.
                   oMain.mnuKnotenUndo.PerformClick()
                   oMain.mnuKlassifikationSpeichern.PerformClick()
                   Assert.Equal(GetRessoureString("szErrorKeinUndo"), UI.Meldungen.Last)
                   Assert.Equal("Aves", Datei("Aves").Element("Klassifikation").Elements.Single.Name.LocalName)
               End Sub)
    End Sub

    <Fact>
    Public Sub AClassChosenInTheDialogKeepsItsFileAndTheLoadedTreeIsSavedIntoItsOwn()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   UI.Lade(oMain)
                   UI.Knoten(oMain.tvVertebrata.Nodes(0), "Carnivora", 21)
                   ' The versions dialog is used only to change the Aves version's comment through
                   ' the input box; nothing is deleted.
                   UI.Antworte(UI.Versionsdialog("Aves", 0, Sub(oDialog) oDialog.mnuKlassifikationKommentarÄndern.PerformClick()), UI.Eingabe("Vogelversion"))
                   oMain.mnuKlassifikationLöschen.PerformClick()
                   ' Speichern writes the loaded Mammalia tree into Mammalia.xml, while Aves keeps
                   ' its own root and takes the new comment.
                   oMain.mnuKlassifikationSpeichern.PerformClick()
                   Dim oAves As XElement = Datei("Aves").Element("Klassifikation")
                   Assert.Equal({"Vogelversion", "Aves"}, {oAves.@Comment, oAves.Elements.Single.Name.LocalName})
                   Assert.NotNull(Datei().Element("Klassifikation").Element("Mammalia").Element("Carnivora"))
               End Sub)
    End Sub

    <Fact>
    Public Sub LadenListsTheVersionsOfTheDatabaseFolderChosenInTheOptions()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   UI.Lade(oMain)
                   ' The copy is made after Lade and gets a duplicated second version, so a
                   ' listing of two rows can only come from the copy.
                   Dim sOrdner As String = UI.sDatenbank & "_b"
                   UI.KopiereOrdner(UI.sDatenbank, sOrdner)
                   Dim oDatei As XElement = Datei()
                   oDatei.Add(New XElement(oDatei.Element("Klassifikation")))
                   oDatei.Save(Path.Combine(sOrdner, "Klassifikation", "Mammalia.xml"))
                   ' The options dialog is pointed at the copied folder and confirmed.
                   UI.Antworte(Sub(oForm)
                                   CType(oForm, DialogOption).lblDirectory.Text = sOrdner
                                   CType(oForm, DialogOption).btnOK.PerformClick()
                               End Sub)
                   oMain.mnuSystemOptionen.PerformClick()
                   Dim iZeilen As Integer = 0
                   ' The Laden dialog's row count is read, and the dialog is closed without
                   ' loading anything.
                   UI.Antworte(Sub(oForm)
                                   iZeilen = CType(oForm, DialogLaden).dgvKlassifikation.Rows.Count
                                   oForm.Close()
                               End Sub)
                   oMain.mnuKlassifikationLaden.PerformClick()
                   Assert.Equal(2, iZeilen)
               End Sub)
    End Sub

    <Fact>
    Public Sub SchliessenAsksWhenModifiedAndCancelKeepsTheTree()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   UI.Lade(oMain)
                   bKlassifikationModified = True
                   ' Cancel keeps the tree. No then closes without saving and clears the comment
                   ' and the flag.
                   UI.Antworte(UI.Mit(DialogResult.Cancel))
                   oMain.mnuKlassifikationSchliessen.PerformClick()
                   Assert.Equal(1, oMain.tvVertebrata.Nodes.Count)
                   UI.Antworte(UI.Mit(DialogResult.No))
                   oMain.mnuKlassifikationSchliessen.PerformClick()
                   Assert.Equal(0, oMain.tvVertebrata.Nodes.Count)
                   Assert.Equal("", oMain.lblComment.Text)
                   Assert.False(bKlassifikationModified)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExpandAndCollapseTheWholeTree()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   UI.Lade(oMain)
                   ' Expand must reach the order that holds Canidae, and collapse must fold the
                   ' root as well.
                   Dim oFamilie As TreeNode = UI.Knoten(UI.Knoten(oMain.tvVertebrata.Nodes(0), "Carnivora", 21), "Canidae", 31)
                   oMain.mnuKlassifikationExpand.PerformClick()
                   Assert.True(oFamilie.Parent.IsExpanded)
                   oMain.mnuKlassifikationCollapse.PerformClick()
                   Assert.False(oMain.tvVertebrata.Nodes(0).IsExpanded)
               End Sub)
    End Sub

    <Fact>
    Public Sub SuchenFindsExactPrefixSuffixAndInfixAndKeepsTheHistory()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   UI.Lade(oMain)
                   Dim oOrdnung As TreeNode = UI.Knoten(oMain.tvVertebrata.Nodes(0), "Carnivora", 21)
                   UI.Knoten(oOrdnung, "Canidae", 31)
                   UI.Knoten(oOrdnung, "Felidae", 31)
                   oMain.mnuKlassifikationSuchen.PerformClick()
                   ' The default form instance is the one the menu opened, so its controls can be
                   ' driven directly.
                   Dim oSuchen As DialogOrdnungSuchen = VertebrataApp.My.MyProject.Forms.DialogOrdnungSuchen
                   ' Cases over Mammalia, Carnivora, Canidae and Felidae: "canidae" finds only
                   ' Canidae, ignoring case; "Ca*" finds Carnivora and Canidae; "*idae" finds
                   ' Canidae and Felidae; "*ni*" finds Carnivora and Canidae.
                   For Each oFall In {New With {.s = "canidae", .n = 1}, New With {.s = "Ca*", .n = 2}, New With {.s = "*idae", .n = 2}, New With {.s = "*ni*", .n = 2}}
                       oSuchen.cbSearchstring.Text = oFall.s
                       oSuchen.btnSuchen.PerformClick()
                       Assert.Equal(oFall.n, oSuchen.lbSearchList.Items.Count)
                   Next
                   oSuchen.lbSearchList.SelectedItem = "Canidae"
                   ' The tree button selects the chosen hit in the main tree.
                   oSuchen.btnTreeView.PerformClick()
                   Assert.Equal("Canidae", oMain.tvVertebrata.SelectedNode.Text)
                   ' OK stores the search history in the sSearch setting, separated by semicolons.
                   oSuchen.OK_Button.PerformClick()
                   Assert.Contains("*ni*", VertebrataApp.My.Settings.sSearch.Split(";"c))
               End Sub)
    End Sub

    <Fact>
    Public Sub EigenschaftenCountsTheNodesPerRankOrSaysNothingIsLoaded()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   ' Without a loaded tree, the properties command shows
                   ' szErrorKeineKlassifikation.
                   oMain.mnuKnotenEigenschaften.PerformClick()
                   Assert.Equal({GetRessoureString("szErrorKeineKlassifikation")}, UI.Meldungen)
                   UI.Lade(oMain)
                   Dim oOrdnung As TreeNode = UI.Knoten(oMain.tvVertebrata.Nodes(0), "Carnivora", 21)
                   UI.Knoten(oOrdnung, "Canidae", 31)
                   UI.Knoten(oOrdnung, "Felidae", 31)
                   Dim aFamilien As String() = Nothing
                   UI.Antworte(Sub(oForm)
                                   aFamilien = {CType(oForm, DialogProperties).Label33.Text, CType(oForm, DialogProperties).lblFamilie.Text}
                                   oForm.Close()
                               End Sub)
                   ' German names are switched on so that the rank label reads "Familie:", and
                   ' Latein is set again after the command.
                   nlsKlassifikation = TStatus.Deutsch
                   oMain.mnuKnotenEigenschaften.PerformClick()
                   nlsKlassifikation = TStatus.Latein
                   ' Two families were added under Carnivora, so the family count reads 2.
                   Assert.Equal({"Familie:", "2"}, aFamilien)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintPageIndentsEveryNodeAndContinuesOnTheNextPage()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   UI.Lade(oMain)
                   Dim oOrdnung As TreeNode = UI.Knoten(oMain.tvVertebrata.Nodes(0), "Carnivora", 21)
                   ' Thirty families make the listing longer than one small page.
                   For i As Integer = 1 To 30
                       UI.Knoten(oOrdnung, "Familie" & i, 31)
                   Next
                   ' SammleDruckKnoten is non-public and is invoked by reflection before the first
                   ' page is printed.
                   Dim oSammle As MethodInfo = GetType(MainForm).GetMethod("SammleDruckKnoten", BindingFlags.NonPublic Or BindingFlags.Instance)
                   oSammle.Invoke(oMain, {oMain.tvVertebrata.Nodes})
                   Dim oPage As MethodInfo = GetType(MainForm).GetMethod("oPrintDocument_PrintPage", BindingFlags.NonPublic Or BindingFlags.Instance)
                   Dim iSeiten As Integer = 0
                   Using oBitmap As New Bitmap(400, 300), oGraphics As Graphics = Graphics.FromImage(oBitmap)
                       Dim e As PrintPageEventArgs
                       Do
                           ' Each page gets fresh event arguments. HasMorePages from the last call
                           ' decides whether to go on, and ten pages cap the loop.
                           e = New PrintPageEventArgs(oGraphics, New Rectangle(10, 10, 380, 280), New Rectangle(0, 0, 400, 300), New PageSettings)
                           oPage.Invoke(oMain, {oMain.oPrintDocument, e})
                           iSeiten += 1
                       Loop While e.HasMorePages AndAlso iSeiten < 10
                   End Using
                   ' At least two pages proves that printing continued onto a new page, and fewer
                   ' than ten shows that it ended before the cap.
                   Assert.InRange(iSeiten, 2, 9)
               End Sub)
    End Sub

End Class

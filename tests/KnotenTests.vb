Imports System.Reflection

Public Class KnotenTests

    ''' <summary>Mammalia loaded, with the order Carnivora, the families Canidae and Felidae, and the genus Canis.</summary>
    Private Shared Function Baum() As MainForm
        Dim oMain As MainForm = UI.Start()
        UI.Lade(oMain)
        ' The third argument of UI.Knoten ends up in the node's Tag as its rank. The tests read it
        ' back with CInt(Tag), so 21, 31 and 41 are the values the later assertions compare
        ' against.
        Dim oOrdnung As TreeNode = UI.Knoten(oMain.tvVertebrata.Nodes(0), "Carnivora", 21)
        UI.Knoten(UI.Knoten(oOrdnung, "Canidae", 31), "Canis", 41)
        UI.Knoten(oOrdnung, "Felidae", 31)
        Return oMain
    End Function

    Private Shared Function Finde(ByVal oMain As MainForm, ByVal sName As String) As TreeNode
        ' Nodes.Find searches the whole tree by Name, children included, and Single throws unless
        ' exactly one node matches. A test that leaves two nodes with the same name therefore
        ' fails here instead of quietly picking one.
        Return oMain.tvVertebrata.Nodes.Find(sName, True).Single
    End Function

    <Fact>
    Public Sub NeuAddsANodeOfTheChosenRankBelowTheSelectedOne()
        UI.Run(Sub()
                   Dim oMain As MainForm = Baum()
                   oMain.tvVertebrata.SelectedNode = Finde(oMain, "Felidae")
                   ' The answer is registered before the click because the dialog opens and closes
                   ' inside PerformClick.
                   UI.Antworte(UI.Knotendialog("Felis", "Genus"))
                   oMain.mnuKnotenNew.PerformClick()
                   Dim oNeu As TreeNode = oMain.tvVertebrata.SelectedNode
                   ' The new node becomes the selection, which is why SelectedNode is read. Its
                   ' Name is set as well as its Text, and Finde relies on that Name.
                   Assert.Equal({"Felis", "Felis", "Felidae"}, {oNeu.Text, oNeu.Name, oNeu.Parent.Text})
                   ' Choosing Genus stores rank 41 and sets image 4 and selected image 8.
                   Assert.Equal({41, 4, 8}, {CInt(oNeu.Tag), oNeu.ImageIndex, oNeu.SelectedImageIndex})
                   Assert.True(bKlassifikationModified)
                   ' The name that a cancelled Ändern started from is refused like any other in the tree.
                   oMain.tvVertebrata.SelectedNode = Finde(oMain, "Canidae")
                   ' No answer is queued for this Ändern, so it is the cancelled edit that the
                   ' comment above refers to.
                   oMain.mnuKnotenEdit.PerformClick()
                   oMain.tvVertebrata.SelectedNode = Finde(oMain, "Felidae")
                   ' bOK starts True, so the assertion only passes if the dialog itself turned OK
                   ' off for the typed name.
                   Dim bOK As Boolean = True
                   UI.Antworte(Sub(oForm)
                                   CType(oForm, DialogKlassifikationEdit).txtWissenschaftlicherName.Text = "Canidae"
                                   bOK = CType(oForm, DialogKlassifikationEdit).OK_Button.Enabled
                                   ' Cancel ensures that the refused name adds nothing to the
                                   ' tree.
                                   oForm.DialogResult = DialogResult.Cancel
                               End Sub)
                   oMain.mnuKnotenNew.PerformClick()
                   Assert.False(bOK)
               End Sub)
    End Sub

    <Fact>
    Public Sub NeuSaysSoWithoutASelectionOrBelowTheLowestRank()
        UI.Run(Sub()
                   Dim oMain As MainForm = Baum()
                   oMain.tvVertebrata.SelectedNode = Nothing
                   ' With nothing selected, Neu only reports szErrorKeinKnoten.
                   oMain.mnuKnotenNew.PerformClick()
                   ' Alopex gets rank 42 below Canis and stands for the lowest rank. Neu on it
                   ' must report szErrorKeinRangDarunter formatted with the node's text, and it
                   ' must add no child.
                   oMain.tvVertebrata.SelectedNode = UI.Knoten(Finde(oMain, "Canis"), "Alopex", 42)
                   oMain.mnuKnotenNew.PerformClick()
                   Assert.Equal({GetRessoureString("szErrorKeinKnoten"), String.Format(GetRessoureString("szErrorKeinRangDarunter"), "Alopex")}, UI.Meldungen)
                   Assert.Empty(Finde(oMain, "Alopex").Nodes)
               End Sub)
    End Sub

    <Fact>
    Public Sub ÄndernChangesTheRankAndItsImages()
        UI.Run(Sub()
                   Dim oMain As MainForm = Baum()
                   Dim oKnoten As TreeNode = Finde(oMain, "Canidae")
                   oMain.tvVertebrata.SelectedNode = oKnoten
                   UI.Antworte(UI.Knotendialog("Canidae", "Superfamilia"))
                   oMain.mnuKnotenEdit.PerformClick()
                   ' Choosing Superfamilia changes the Tag from 31 to 30 and the images to 3 and
                   ' 7.
                   Assert.Equal({30, 3, 7}, {CInt(oKnoten.Tag), oKnoten.ImageIndex, oKnoten.SelectedImageIndex})
                   ' OK alone keeps the rank: in German Gattung is not taken for Gattungsgruppe, and a family below a
                   ' superorder, where no family may stand, keeps its own rank.
                   oMain.tvVertebrata.SelectedNode = Finde(oMain, "Felidae")
                   UI.Antworte(UI.Knotendialog("Felis", "Genus"))
                   oMain.mnuKnotenNew.PerformClick()
                   ' German rank names are active only for this edit and Latin is restored
                   ' straight after. Without that reset, the checks that follow would run under
                   ' German names.
                   nlsKlassifikation = TStatus.Deutsch
                   ' A Nothing rank leaves the rank box as the dialog fills it, so only OK is
                   ' pressed.
                   UI.Antworte(UI.Knotendialog("Felis", Nothing))
                   oMain.mnuKnotenEdit.PerformClick()
                   nlsKlassifikation = TStatus.Latein
                   Assert.Equal(41, CInt(Finde(oMain, "Felis").Tag))
                   oMain.tvVertebrata.SelectedNode = Finde(oMain, "Carnivora")
                   UI.Antworte(UI.Knotendialog("Carnivora", "Superordo"))
                   oMain.mnuKnotenEdit.PerformClick()
                   oMain.tvVertebrata.SelectedNode = Finde(oMain, "Felidae")
                   UI.Antworte(UI.Knotendialog("Felidae", Nothing))
                   oMain.mnuKnotenEdit.PerformClick()
                   ' Felidae now sits below a superorder but must still keep 31.
                   Assert.Equal(31, CInt(Finde(oMain, "Felidae").Tag))
                   ' A space typed after the name stays in the box, the caret after it, and OK takes the name trimmed.
                   Dim sGetippt As String = Nothing
                   UI.Antworte(Sub(oForm)
                                   Dim oBox As TextBox = CType(oForm, DialogKlassifikationEdit).txtWissenschaftlicherName
                                   oBox.Text = "Felidae"
                                   ' Worked example: "Felidae" has 7 characters, so the caret goes
                                   ' to 7. Inserting a space makes the text "Felidae " and moves
                                   ' the caret to 8, which gives "Felidae |8".
                                   oBox.SelectionStart = oBox.TextLength
                                   oBox.SelectedText = " "
                                   sGetippt = oBox.Text & "|" & oBox.SelectionStart
                                   CType(oForm, DialogKlassifikationEdit).OK_Button.PerformClick()
                               End Sub)
                   oMain.mnuKnotenEdit.PerformClick()
                   Assert.Equal("Felidae |8", sGetippt)
                   ' No message appears, so the trimmed name is taken as Felidae's own name and
                   ' not refused as a duplicate.
                   Assert.Empty(UI.Meldungen)
               End Sub)
    End Sub

    <Fact>
    Public Sub ÄndernRenamesAGenusWithItsRecordItsSpeciesAndTheirFiles()
        UI.Run(Sub()
                   Dim oMain As MainForm = Baum()
                   ' The setting is switched on before the databases are opened by the next call.
                   VertebrataApp.My.Settings.bNewOrdnungRecord = True
                   UI.ÖffneDatenbanken(oMain)
                   ' Two species rows of Canis are created, so the rename has to reach more than
                   ' one record.
                   UI.Art("Canis", "lupus")
                   UI.Art("Canis", "aureus")
                   Dim sArten As String = Path.Combine(UI.sDatenbank, "Arten", "Anhang")
                   ' Both attachment files of Canis lupus are named genus_species in Arten\Anhang,
                   ' and the genus file is named after the genus in Ordnung\Anhang.
                   UI.Jpeg(Path.Combine(sArten, "Canis_lupus.jpg"))
                   File.WriteAllText(Path.Combine(sArten, "Canis_lupus.zip"), "")
                   UI.Jpeg(Path.Combine(UI.sDatenbank, "Ordnung", "Anhang", "Canis.jpg"))
                   oMain.tvVertebrata.SelectedNode = Finde(oMain, "Canis")
                   UI.Antworte(UI.Knotendialog("Lupulus", Nothing))
                   oMain.mnuKnotenEdit.PerformClick()
                   Assert.Equal("Lupulus", oMain.tvVertebrata.SelectedNode.Name)
                   Assert.Equal("Lupulus", oMain.txtKlassifikation.Text)
                   ' The first column of every species row must now carry the new genus.
                   Assert.Equal({"Lupulus", "Lupulus"}, oMain.oArtenDataTable.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
                   ' Worked example: Canis_lupus.jpg and Canis_lupus.zip must become
                   ' Lupulus_lupus.jpg and Lupulus_lupus.zip, so the rename has to change the
                   ' prefix of files of any extension.
                   Assert.True(File.Exists(Path.Combine(sArten, "Lupulus_lupus.jpg")) AndAlso File.Exists(Path.Combine(sArten, "Lupulus_lupus.zip")))
                   Assert.True(File.Exists(Path.Combine(UI.sDatenbank, "Ordnung", "Anhang", "Lupulus.jpg")))
                   Assert.True(bArtenDatenbankModified AndAlso bOrdnungDatenbankModified)
               End Sub)
    End Sub

    <Fact>
    Public Sub ÄndernRefusesANameTheEinteilungAlreadyHolds()
        UI.Run(Sub()
                   Dim oMain As MainForm = Baum()
                   VertebrataApp.My.Settings.bNewOrdnungRecord = True
                   oMain.btnOrdnungDatenbankLaden.PerformClick()
                   oMain.tvVertebrata.SelectedNode = Finde(oMain, "Felidae")
                   oMain.tvVertebrata.SelectedNode = Finde(oMain, "Canidae")
                   UI.Antworte(UI.Knotendialog("Felidae2", Nothing))
                   ' The Felidae row's HIERARCHIE is changed in the table directly, so Felidae2
                   ' exists only in the database and not in the tree. The refusal then has to come
                   ' from the database check.
                   oMain.VertebrataOrdnung.Tables(0).Rows.Find("Felidae")("HIERARCHIE") = "Felidae2"
                   oMain.mnuKnotenEdit.PerformClick()
                   Assert.Equal(String.Format(GetRessoureString("szErrorNameInDatenbank"), "Felidae2"), UI.Meldungen.Last)
                   ' After the refusal the node keeps its old name.
                   Assert.Equal("Canidae", oMain.tvVertebrata.SelectedNode.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub LöschenRemovesTheSubtreeAndUndoBringsItBack()
        UI.Run(Sub()
                   Dim oMain As MainForm = Baum()
                   oMain.tvVertebrata.SelectedNode = Finde(oMain, "Canidae")
                   UI.Antworte(UI.Mit(DialogResult.Yes))
                   ' Yes confirms the delete, and Canis disappears together with its parent
                   ' Canidae.
                   oMain.mnuKnotenDelete.PerformClick()
                   Assert.Empty(oMain.tvVertebrata.Nodes.Find("Canis", True))
                   oMain.mnuKnotenUndo.PerformClick()
                   ' One undo restores the whole subtree, Canis still under Canidae.
                   Assert.Equal("Canidae", Finde(oMain, "Canis").Parent.Text)
                   oMain.mnuKnotenUndo.PerformClick()
                   ' A second undo finds nothing to restore, so here the history holds the one
                   ' deletion only.
                   Assert.Equal(GetRessoureString("szErrorKeinUndo"), UI.Meldungen.Last)
               End Sub)
    End Sub

    <Fact>
    Public Sub AusschneidenUndEinfügenMovesAFamilyOrSaysWhichRanksAreAllowed()
        UI.Run(Sub()
                   Dim oMain As MainForm = Baum()
                   Dim oZiel As TreeNode = UI.Knoten(oMain.tvVertebrata.Nodes(0), "Pholidota", 21)
                   oMain.tvVertebrata.SelectedNode = Finde(oMain, "Felidae")
                   oMain.mnuKnotenAusschneiden.PerformClick()
                   oMain.tvVertebrata.SelectedNode = Finde(oMain, "Canidae")
                   ' Canidae is a family, so pasting a family below it is refused and Felidae
                   ' stays under Carnivora.
                   oMain.mnuKnotenInsert.PerformClick()
                   Assert.Equal("Carnivora", Finde(oMain, "Felidae").Parent.Text)
                   ' The refusal message names rank 30, one of the ranks under which a family may
                   ' stand.
                   Assert.Contains(oOrdnungList.GetKlassifikationName(30), UI.Meldungen.Last)
                   oMain.tvVertebrata.SelectedNode = oZiel
                   ' The cut survives the refused paste, so pasting below the order Pholidota (21)
                   ' moves Felidae without a second cut.
                   oMain.mnuKnotenInsert.PerformClick()
                   Assert.Equal("Pholidota", Finde(oMain, "Felidae").Parent.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DragAndDropMovesANodeUnderTheSameRule()
        UI.Run(Sub()
                   Dim oMain As MainForm = Baum()
                   ' ExpandAll makes Canis visible, so its Bounds give a real position to drop on.
                   oMain.tvVertebrata.ExpandAll()
                   ' Vertebrata_DragDrop is private, so it is reached through reflection and
                   ' called as the TreeView itself would call it.
                   Dim oDrop As MethodInfo = GetType(MainForm).GetMethod("Vertebrata_DragDrop", BindingFlags.NonPublic Or BindingFlags.Instance)
                   For Each sZiel As String In {"Canis", "Felidae"}
                       ' DragEventArgs takes screen coordinates, so a point 2 pixels inside the
                       ' target's bounds is converted with PointToScreen.
                       Dim oPunkt As Point = oMain.tvVertebrata.PointToScreen(Finde(oMain, sZiel).Bounds.Location + New Size(2, 2))
                       ' Canis is dropped first on itself and then on Felidae. The drop handler is
                       ' expected to apply the same rank rule as pasting.
                       oDrop.Invoke(oMain, {oMain.tvVertebrata, New DragEventArgs(New DataObject(Finde(oMain, "Canis")), 0, oPunkt.X, oPunkt.Y, DragDropEffects.Move, DragDropEffects.Move)})
                   Next
                   Assert.Equal("Felidae", Finde(oMain, "Canis").Parent.Text)
                   ' Of the two drops exactly one shows a message, and Canis still ends up under
                   ' the family Felidae.
                   Assert.Single(UI.Meldungen)
               End Sub)
    End Sub

    <Fact>
    Public Sub SortierenOrdersTheChildren()
        UI.Run(Sub()
                   Dim oMain As MainForm = Baum()
                   Dim oOrdnung As TreeNode = Finde(oMain, "Carnivora")
                   UI.Knoten(oOrdnung, "Ailuridae", 31)
                   oMain.tvVertebrata.SelectedNode = oOrdnung
                   oMain.mnuKnotenSortieren.PerformClick()
                   ' Ailuridae, added last, must move to the front, so the children are ordered by
                   ' name and not left in insertion order.
                   Assert.Equal({"Ailuridae", "Canidae", "Felidae"}, oOrdnung.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub WebaufrufBuildsTheUrlForTheSelectedNode()
        UI.Run(Sub()
                   Dim oMain As MainForm = Baum()
                   oMain.tvVertebrata.SelectedNode = Finde(oMain, "Canidae")
                   oMain.mnuKlassifikationWikiDeutsch.PerformClick()
                   ' The command shows the built address in lblGlobalStatus, which is what the
                   ' tests read.
                   Assert.Equal("https://de.wikipedia.org/wiki/Canidae", oMain.lblGlobalStatus.Text)
                   oMain.mnuFlickr.PerformClick()
                   ' The Flickr search puts the same node name into the query text.
                   Assert.Equal("https://www.flickr.com/search/?text=Canidae", oMain.lblGlobalStatus.Text)
               End Sub)
    End Sub

End Class

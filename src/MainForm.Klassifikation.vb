Imports System.Drawing.Printing

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Der Baum vor der letzten Strukturänderung, für mnuKnotenUndo; Nothing, wenn es nichts zurückzunehmen gibt.
    ''' </summary>
    Dim oUndoNodes() As TreeNode
    ''' <summary>
    ''' Die Knoten, die oPrintDocument druckt, in Baumordnung; NodeCount ist die nächste Zeile.
    ''' </summary>
    Dim oPrintNodes As New List(Of TreeNode)

#Region "Klassifikation"
    ''' <summary>
    ''' Laden und Löschen: beide Dialoge laden eine Version, Löschen per Doppelklick.
    ''' </summary>
    Private Sub KlassifikationLaden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKlassifikationLaden.Click, mnuKlassifikationLöschen.Click
        ' Leaves before any dialog opens when FrageSpeichern returns False;
        ' KlassifikationSpeichern is handed over as the routine FrageSpeichern may call to save
        ' pending changes first.
        If Not FrageSpeichern(bKlassifikationModified, "szQuestionKlassifikationSave", AddressOf KlassifikationSpeichern) Then Exit Sub
        ' The ID and name are read before the dialog runs, so the handler can tell afterwards
        ' whether the current version in oHierarchie was replaced.
        Dim iID As Integer = oHierarchie.CurrentKlassifikationID
        Dim sName As String = oHierarchie.CurrentKlassifikationName
        If sender Is mnuKlassifikationLöschen Then DialogLaden.KlassifikationLöschen() Else DialogLaden.KlassifikationLaden()
        ' The modified flag is cleared and the undo snapshot dropped only when the ID or the name
        ' differs, because a snapshot of the old tree must not be restored into another version.
        ' If both are unchanged, flag and snapshot stay as they were.
        If iID <> oHierarchie.CurrentKlassifikationID OrElse sName <> oHierarchie.CurrentKlassifikationName Then
            bKlassifikationModified = False
            oUndoNodes = Nothing
        End If
    End Sub

    ''' <summary>
    ''' A version counts as loaded as soon as the tree has at least one root node. Otherwise the
    ''' user is told and the caller gets False, so each command that needs a tree can start with
    ''' this check.
    ''' </summary>
    Private Function KlassifikationGeladen() As Boolean
        If tvVertebrata.Nodes.Count > 0 Then Return True
        VertebrataMessage(GetRessoureString("szErrorKeineKlassifikation"))
        Return False
    End Function

    ''' <summary>
    ''' Also serves as the save callback for FrageSpeichern. The modified flag is cleared only after
    ''' SaveKlassifikation reports success, so after a failed save the question comes up again on
    ''' the next load or close.
    ''' </summary>
    Private Function KlassifikationSpeichern() As Boolean
        If Not oHierarchie.SaveKlassifikation(tvVertebrata) Then Return False
        bKlassifikationModified = False
        Return True
    End Function

    Private Sub KlassifikationSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKlassifikationSpeichern.Click
        If KlassifikationGeladen() Then KlassifikationSpeichern()
    End Sub

    Private Sub KlassifikationSpeichernUnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKlassifikationSpeichernUnter.Click
        If Not KlassifikationGeladen() Then Exit Sub
        Dim sComment As String = InputBox(GetRessoureString("szDialogLadenInputComment"), szVertebrataMessageTitle)
        ' InputBox returns an empty string when the user cancels, so a cancel and a blank comment
        ' both stop here without saving.
        If sComment = String.Empty Then Exit Sub
        oHierarchie.SaveKlassifikationAs(tvVertebrata, sComment)
        ' The label is read back from oHierarchie after the save, so it shows the comment as
        ' stored with the new version.
        lblComment.Text = oHierarchie.CurrentKlassifikationComment
        bKlassifikationModified = False
    End Sub

    Private Sub KlassifikationSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKlassifikationSchliessen.Click
        If Not FrageSpeichern(bKlassifikationModified, "szQuestionKlassifikationSave", AddressOf KlassifikationSpeichern) Then Exit Sub
        ' Tree and label are emptied first, so KlassifikationGeladen reports no version from here
        ' on.
        tvVertebrata.Nodes.Clear()
        lblComment.Text = String.Empty
        ' Danach gilt keine Version als geladen.
        oHierarchie = New Hierarchie
        bKlassifikationModified = False
        ' The undo snapshot belongs to the closed tree, so it is dropped together with the
        ' modified flag.
        oUndoNodes = Nothing
    End Sub

    Private Sub KlassifikationExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKlassifikationExpand.Click
        tvVertebrata.ExpandAll()
    End Sub

    Private Sub KlassifikationCollapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKlassifikationCollapse.Click
        tvVertebrata.CollapseAll()
    End Sub

    Private Sub KlassifikationSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKlassifikationSuchen.Click
        DialogOrdnungSuchen.SuchstringDialog()
    End Sub

    Private Sub KnotenEigenschaften_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKnotenEigenschaften.Click
        If KlassifikationGeladen() Then DialogProperties.XML_Properties(tvVertebrata.Nodes)
    End Sub

    ''' <summary>
    ''' Walks the collection depth first and adds each node before its children, so oPrintNodes
    ''' holds the tree order including collapsed branches. For root A with children B (holding C)
    ''' and D, the list is A, B, C, D.
    ''' </summary>
    Private Sub SammleDruckKnoten(ByVal CurrentNodes As TreeNodeCollection)
        For Each oKnoten As TreeNode In CurrentNodes
            oPrintNodes.Add(oKnoten)
            SammleDruckKnoten(oKnoten.Nodes)
        Next
    End Sub

    Private Sub KlassifikationDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKlassifikationDrucken.Click
        If Not KlassifikationGeladen() Then Exit Sub
        If oPrintDialog.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' The list is rebuilt on every print, so nodes added, moved or removed since the last run
        ' are included. NodeCount is reset so that PrintPage starts at the first entry instead of
        ' where the previous job stopped.
        oPrintNodes.Clear()
        SammleDruckKnoten(tvVertebrata.Nodes)
        NodeCount = 0
        Try
            ' Print raises PrintPage once per page for as long as the handler sets HasMorePages.
            ' An exception from the printer is shown as a message.
            oPrintDocument.Print()
        Catch ex As Exception
            VertebrataMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Eine Zeile je Knoten, eingerückt nach seiner Tiefe, mit dem Namen seines Rangs. Gezeichnet wird in Punkten,
    ''' die Ränder aus Hundertstel Zoll umgerechnet: Mono meldet für den Drucker die Einheit Display, zeichnet aber
    ''' in Punkten.
    ''' </summary>
    Private Sub oPrintDocument_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles oPrintDocument.PrintPage
        ' The font is created anew for each page and disposed at the end of the handler.
        Dim oFont As New Font("Arial", 10)
        ' Punkte je Hundertstel Zoll.
        Const fPunkte As Single = 0.72F
        ' PageUnit is set before GetHeight below, so the line height comes back in points, the
        ' same unit as oRand and fY.
        e.Graphics.PageUnit = GraphicsUnit.Point
        ' Each margin value is scaled by 0.72; a left margin of 100 hundredths of an inch becomes
        ' 72 points, one inch.
        Dim oRand As New RectangleF(e.MarginBounds.Left * fPunkte, e.MarginBounds.Top * fPunkte, e.MarginBounds.Width * fPunkte, e.MarginBounds.Height * fPunkte)
        Dim fZeile As Single = oFont.GetHeight(e.Graphics)
        Dim fY As Single = oRand.Top
        ' A line is drawn only if it fits completely above the bottom margin. The loop also stops
        ' once every collected node is printed, and it leaves NodeCount on the first node of the
        ' next page.
        Do While NodeCount < oPrintNodes.Count AndAlso fY + fZeile <= oRand.Bottom
            Dim oKnoten As TreeNode = oPrintNodes(NodeCount)
            ' Each line reads rank name, colon and node text, with the rank name looked up from
            ' the integer in Tag. The indent is 20 hundredths of an inch per level, so a node at
            ' Level 2 starts 2 × 20 × 0.72 = 28.8 points right of the left margin.
            e.Graphics.DrawString(oOrdnungList.GetKlassifikationName(CInt(oKnoten.Tag)) & ": " & oKnoten.Text, oFont, Brushes.Black, oRand.Left + oKnoten.Level * 20 * fPunkte, fY)
            fY += fZeile
            NodeCount += 1
        Loop
        ' Another page is requested only while nodes remain; on the last page NodeCount equals the
        ' list count and printing ends.
        e.HasMorePages = NodeCount < oPrintNodes.Count
        oFont.Dispose()
    End Sub
#End Region

#Region "Knoten"
    ''' <summary>
    ''' Returns the selected node, or Nothing after telling the user that none is selected, so
    ''' callers only have to test for Nothing and leave.
    ''' </summary>
    Private Function GetSelectedKnoten() As TreeNode
        If tvVertebrata.SelectedNode Is Nothing Then VertebrataMessage(GetRessoureString("szErrorKeinKnoten"))
        Return tvVertebrata.SelectedNode
    End Function

    ''' <summary>
    ''' Rang, Bild und ausgewähltes Bild eines Knotens, wie Hierarchie.FillTreeView sie setzt.
    ''' </summary>
    Private Sub SetKnotenRang(ByVal oKnoten As TreeNode, ByVal iRang As Integer)
        oKnoten.Tag = iRang
        ' Integer division groups ranks by tens. Rank 35 gives image 3 and selected image 7, so
        ' the selected images sit four places after the normal ones in the image list.
        oKnoten.ImageIndex = iRang \ 10
        oKnoten.SelectedImageIndex = iRang \ 10 + 4
    End Sub

    Private Sub SichereBaum()
        ' Clones each root node together with its whole subtree, so later edits to the live tree
        ' leave the snapshot untouched. Only one snapshot is kept, and each call overwrites the
        ' previous one.
        oUndoNodes = (From oKnoten As TreeNode In tvVertebrata.Nodes Select CType(oKnoten.Clone, TreeNode)).ToArray
    End Sub

    Private Sub KnotenNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKnotenNew.Click
        Dim oKnoten As TreeNode = GetSelectedKnoten()
        If oKnoten Is Nothing Then Exit Sub
        Dim aRange As ArrayList = oOrdnungList.GetKlassifikationRange(CInt(oKnoten.Tag))
        ' A first range entry of 0 means no rank can be placed under this node, so the user is
        ' told and no dialog is shown.
        If CInt(aRange(0)) = 0 Then
            VertebrataMessage(String.Format(GetRessoureString("szErrorKeinRangDarunter"), oKnoten.Text))
            Exit Sub
        End If
        Dim sName As String = String.Empty
        Dim iRang As Integer
        ' The dialog offers only the ranks from aRange and returns the chosen name and rank. The
        ' snapshot is taken only after the dialog is confirmed, so a cancelled dialog leaves the
        ' previous undo state in place.
        If Not DialogKlassifikationEdit.KlassifikationNeu(oKnoten.Text, sName, iRang, oOrdnungList.GetKlassifikationArray(aRange)) Then Exit Sub
        SichereBaum()
        ' The name serves as both key and text of the new child, just as KnotenUmbenennen keeps
        ' Name and Text equal.
        Dim oNeu As TreeNode = oKnoten.Nodes.Add(sName, sName)
        SetKnotenRang(oNeu, iRang)
        ' Expands the parents as needed so the new node is visible before it becomes the
        ' selection.
        oNeu.EnsureVisible()
        tvVertebrata.SelectedNode = oNeu
        bKlassifikationModified = True
    End Sub

    Private Sub KnotenEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKnotenEdit.Click
        Dim oKnoten As TreeNode = GetSelectedKnoten()
        If oKnoten Is Nothing Then Exit Sub
        Dim iRang As Integer = CInt(oKnoten.Tag)
        Dim sName As String = oKnoten.Text
        Dim sLabel As String = String.Empty
        ' A root node has no parent to limit its rank, so its own rank is the only choice offered.
        ' For a child, the choices are the ranks allowed under its parent.
        Dim aRange As New ArrayList({iRang})
        If oKnoten.Parent IsNot Nothing Then
            sLabel = oKnoten.Parent.Text
            aRange = oOrdnungList.GetKlassifikationRange(CInt(oKnoten.Parent.Tag))
        End If
        ' ModifiedKlassifikation means only the rank changed, and it falls straight through to
        ' SetKnotenRang. The two rename results first push the new name through the databases and
        ' stop if the rename is refused; any other result ends the handler. No snapshot is taken
        ' here, so undo keeps the one from the last add, delete, move or sort.
        Select Case DialogKlassifikationEdit.KlassifikationÄndern(oOrdnungList.GetKlassifikationName(iRang), sLabel, sName, iRang, oOrdnungList.GetKlassifikationArray(aRange))
            Case DialogKlassifikationEdit.EModifiedHierarchie.ModifiedKlassifikation
            Case DialogKlassifikationEdit.EModifiedHierarchie.ModifiedName
                If Not KnotenUmbenennen(oKnoten, sName, False) Then Exit Sub
            Case DialogKlassifikationEdit.EModifiedHierarchie.ModifiedNameundGattung
                If Not KnotenUmbenennen(oKnoten, sName, True) Then Exit Sub
            Case Else
                Exit Sub
        End Select
        SetKnotenRang(oKnoten, iRang)
        bKlassifikationModified = True
    End Sub

    ''' <summary>
    ''' Benennt den Knoten um; der Datensatz der Einteilung, ihr Bild und Anhang und bei einer Gattung die
    ''' Arten mit ihren Bildern und Anhängen folgen. False, wenn der Name in einer Datenbank schon vergeben ist.
    ''' </summary>
    Private Function KnotenUmbenennen(ByVal oKnoten As TreeNode, ByVal sNeu As String, ByVal bGattung As Boolean) As Boolean
        ' Both duplicate checks run before anything is written, so a refused name leaves
        ' databases, files and node unchanged.
        Dim sAlt As String = oKnoten.Text
        Dim oOrdnungTable As DataTable = GetOrdnungTable()
        If bOrdnungDatenbankOpen AndAlso CheckDuplicateinOrdnungDataBase(oOrdnungTable, sNeu) Then
            VertebrataMessage(String.Format(GetRessoureString("szErrorNameInDatenbank"), sNeu))
            Return False
        End If
        ' Species records are touched only for a genus and only while the species database is
        ' open.
        Dim bArten As Boolean = bGattung AndAlso bArtenDatenbankOpen
        If bArten AndAlso CheckDuplicateinArtenDataBase(oArtenDataTable, sNeu) Then
            VertebrataMessage(String.Format(GetRessoureString("szErrorNameInDatenbank"), sNeu))
            Return False
        End If
        ' ChangeOrdnungDatabase runs before the open table is edited. If it returns False, nothing
        ' below happens and the caller skips the rank update as well.
        If Not ChangeOrdnungDatabase(sAlt, sNeu) Then Return False
        If bOrdnungDatenbankOpen Then
            ' Rows.Find searches by the table's primary key. When no row carries the old name, the
            ' table and its modified flag stay untouched.
            Dim oRow As DataRow = oOrdnungTable.Rows.Find(sAlt)
            If oRow IsNot Nothing Then
                oRow(szHierarchie) = sNeu
                ' ResetBindings(False) refreshes the bound controls' values without re-reading the
                ' schema, so the new name shows at once.
                VertebrataBindingSource.ResetBindings(False)
                bOrdnungDatenbankModified = True
            End If
        End If
        If bArten Then
            Dim oList As New LTNameString
            ' ChangeArtenDatabase fills oList with the old and new name of each affected species.
            ' The JPEG picture and ZIP attachment of each pair in sArtenAnhangPath are then
            ' renamed to follow.
            ChangeArtenDatabase(oArtenDataTable, sAlt, sNeu, oList)
            For Each oName As TNameString In oList
                RenameAnhangOrPicture(sArtenAnhangPath, oName.OldName, oName.NewName, szExtensionJPG)
                RenameAnhangOrPicture(sArtenAnhangPath, oName.OldName, oName.NewName, szExtensionZIP)
            Next
            bArtenDatenbankModified = True
        End If
        ' Name and Text change last, only after every database step has succeeded, and they stay
        ' equal because new nodes also use the name as key.
        oKnoten.Name = sNeu
        oKnoten.Text = sNeu
        Return True
    End Function

    Private Sub KnotenDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKnotenDelete.Click
        Dim oKnoten As TreeNode = GetSelectedKnoten()
        If oKnoten Is Nothing Then Exit Sub
        If VertebrataMessageYesNo(String.Format(GetRessoureString("szQuestionKnotenDelete"), oKnoten.Text)) <> DialogResult.Yes Then Exit Sub
        ' The snapshot is taken after the confirmation and before the removal. Remove takes the
        ' node's whole subtree with it.
        SichereBaum()
        oKnoten.Remove()
        bKlassifikationModified = True
    End Sub

    Private Sub KnotenAusschneiden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKnotenAusschneiden.Click
        ' Only marks the node; it stays in the tree until KnotenInsert moves it. With nothing
        ' selected, any earlier mark is replaced by Nothing.
        oCutNode = GetSelectedKnoten()
    End Sub

    Private Sub KnotenInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKnotenInsert.Click
        Dim oKnoten As TreeNode = GetSelectedKnoten()
        If oKnoten Is Nothing Then Exit Sub
        If oCutNode Is Nothing Then
            VertebrataMessage(GetRessoureString("szErrorKeinKnotenAusgeschnitten"))
        ElseIf KnotenVerschieben(oCutNode, oKnoten) Then
            oCutNode = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Hängt oQuelle unter oZiel, wenn dessen Rang in GetKlassifikationInsertRange liegt und oZiel weder
    ''' oQuelle noch darunter ist; sonst sagt es, unter welche Ränge er darf.
    ''' </summary>
    Private Function KnotenVerschieben(ByVal oQuelle As TreeNode, ByVal oZiel As TreeNode) As Boolean
        ' aRange lists the ranks under which the source may be placed; the target's rank in Tag
        ' must be one of them.
        Dim aRange As ArrayList = oOrdnungList.GetKlassifikationInsertRange(CInt(oQuelle.Tag))
        Dim bErlaubt As Boolean = aRange.Contains(CInt(oZiel.Tag))
        Dim oParent As TreeNode = oZiel
        ' Walks from the target up to the root. If the source is the target or one of its
        ' ancestors, the move would put a node inside its own subtree, so it is refused. Dragging
        ' A onto its child B, for example, meets A on the way up from B.
        Do While oParent IsNot Nothing
            If oParent Is oQuelle Then bErlaubt = False
            oParent = oParent.Parent
        Loop
        If Not bErlaubt Then
            Dim sRänge As String = String.Empty
            ' When the first entry is 0 there are no permitted ranks to list, and the message gets
            ' an empty string in that place.
            If CInt(aRange(0)) <> 0 Then sRänge = oOrdnungList.GetKlassifikationString(aRange)
            VertebrataMessage(String.Format(GetRessoureString("szErrorKnotenEinfügen"), oQuelle.Text, oZiel.Text, vbCr, sRänge))
            Return False
        End If
        ' The snapshot is taken only after every check has passed, so a refused move leaves undo
        ' unchanged.
        SichereBaum()
        ' A TreeNode can belong to only one collection at a time. It is therefore taken out of its
        ' old parent before it is added, with its subtree, under the target.
        oQuelle.Remove()
        oZiel.Nodes.Add(oQuelle)
        oQuelle.EnsureVisible()
        tvVertebrata.SelectedNode = oQuelle
        bKlassifikationModified = True
        Return True
    End Function

    Private Sub Vertebrata_ItemDrag(ByVal sender As Object, ByVal e As ItemDragEventArgs) Handles tvVertebrata.ItemDrag
        ' The dragged TreeNode itself is the payload, and DragOver and DragDrop look for it by
        ' type.
        DoDragDrop(e.Item, DragDropEffects.Move)
    End Sub

    Private Sub Vertebrata_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles tvVertebrata.DragEnter, tvVertebrata.DragOver
        ' Only a TreeNode payload shows the move effect; anything else, such as files or text
        ' dragged in from outside, is refused.
        If e.Data.GetDataPresent(GetType(TreeNode)) Then e.Effect = DragDropEffects.Move Else e.Effect = DragDropEffects.None
    End Sub

    Private Sub Vertebrata_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles tvVertebrata.DragDrop
        ' e.X and e.Y are screen coordinates, so they are converted to client coordinates before
        ' the hit test. A drop on empty space yields Nothing and changes nothing.
        Dim oZiel As TreeNode = tvVertebrata.GetNodeAt(tvVertebrata.PointToClient(New Point(e.X, e.Y)))
        Dim oQuelle As TreeNode = CType(e.Data.GetData(GetType(TreeNode)), TreeNode)
        If oZiel IsNot Nothing AndAlso oQuelle IsNot Nothing Then KnotenVerschieben(oQuelle, oZiel)
    End Sub

    Private Sub KnotenUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKnotenUndo.Click
        If oUndoNodes Is Nothing Then
            VertebrataMessage(GetRessoureString("szErrorKeinUndo"))
            Exit Sub
        End If
        ' The cloned roots replace the whole tree. The snapshot is used once and then dropped, so
        ' a second undo reports that there is nothing to undo.
        tvVertebrata.Nodes.Clear()
        tvVertebrata.Nodes.AddRange(oUndoNodes)
        oUndoNodes = Nothing
        ' The restored tree counts as a change that still needs saving.
        bKlassifikationModified = True
    End Sub

    Private Sub KnotenSortieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKnotenSortieren.Click
        Dim oKnoten As TreeNode = GetSelectedKnoten()
        If oKnoten Is Nothing Then Exit Sub
        ' The snapshot is taken before sorting, so undo brings back the previous child order.
        SichereBaum()
        SortChildren(oKnoten)
        bKlassifikationModified = True
    End Sub

    Private Sub KnotenWebaufruf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuKlassifikationWikiDeutsch.Click, mnuKlassifikationWikiEnglisch.Click, mnuGoogle.Click, mnuFlickr.Click
        Dim oKnoten As TreeNode = GetSelectedKnoten()
        ' The node's text is the search term.
        If oKnoten IsNot Nothing Then Webaufruf(sender, oKnoten.Text)
    End Sub

    ''' <summary>
    ''' Die Wikipedia-, Google- oder Flickr-Seite zu sName, nach dem Menüpunkt sender.
    ''' </summary>
    Private Sub Webaufruf(ByVal sender As Object, ByVal sName As String)
        ' The checks also accept mnuWikipediaDeutsch, mnuWikipediaEnglisch and
        ' mnuArtenContextWebGoogle, so other menu items get the same mapping by passing themselves
        ' as sender.
        If sender Is mnuKlassifikationWikiDeutsch OrElse sender Is mnuWikipediaDeutsch Then
            ' Wikipedia article paths use underscores for spaces, so "Panthera leo" becomes
            ' "Panthera_leo"; other characters are passed on unescaped.
            StarteProzess("https://de.wikipedia.org/wiki/" & sName.Replace(" ", "_"))
        ElseIf sender Is mnuKlassifikationWikiEnglisch OrElse sender Is mnuWikipediaEnglisch Then
            StarteProzess("https://en.wikipedia.org/wiki/" & sName.Replace(" ", "_"))
        ElseIf sender Is mnuGoogle OrElse sender Is mnuArtenContextWebGoogle Then
            ' Search queries are fully escaped, so "Panthera leo" becomes "Panthera%20leo".
            StarteProzess("https://www.google.com/search?q=" & Uri.EscapeDataString(sName))
        Else
            ' Any sender that matches none of the branches above, mnuFlickr included, lands on the
            ' Flickr search.
            StarteProzess("https://www.flickr.com/search/?text=" & Uri.EscapeDataString(sName))
        End If
    End Sub
#End Region

End Class

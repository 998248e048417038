''' <summary>
''' A search dialog that finds nodes in MainForm.tvVertebrata by their text, matching
''' case-insensitively, and keeps a history of search strings. Wildcards decide the mode: a leading
''' star matches the end of the text, a trailing star matches the start, stars at both ends match
''' anywhere, and no star needs an exact match. SuchenButton_Click stores the stripped pattern in
''' sSearchUpper, and one of four recursive walkers reads it while filling lbSearchList.
''' SuchstringDialog loads the history from My.Settings.sSearch, and OK_Button_Click writes it back,
''' joined with semicolons.
''' </summary>
Public Class DialogOrdnungSuchen

    ''' <summary>
    ''' Holds the upper-cased pattern with its stars removed, and must be set before any
    ''' Search*TreeView walker runs.
    ''' </summary>
    Dim sSearchUpper As String

    Public Sub New()
        InitializeComponent()
        'Help-Provider erzeugen
        Dim hp As CustomHelpProvider = New CustomHelpProvider
        hp.HelpNamespace = szHelpEnzyclopady
        'HelpKeyword und HelpNavigator anbinden
        hp.SetHelpNavigator(Me, HelpNavigator.TopicId)
        hp.SetHelpKeyword(Me, 3334)
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim sSearch As String = ""

        For Each tItem As Object In cbSearchstring.Items
            sSearch = sSearch + tItem + ";"
        Next tItem
        If Strings.Right(sSearch, 1) = ";" Then sSearch = Strings.Left(sSearch, Len(sSearch) - 1)

        My.Settings.sSearch = sSearch
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Public Sub SuchstringDialog()
        cbSearchstring.Items.Clear()
        ' Reverses the join done on OK, so an empty setting yields a single empty item.
        cbSearchstring.Items.AddRange(Split(My.Settings.sSearch, ";"))
        Me.Show()
    End Sub
    Private Sub SuchenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        If cbSearchstring.Text <> String.Empty Then
            lbSearchList.Items.Clear()

            ' For "*abc*" the pattern becomes "ABC". The length check keeps a lone "*" away from
            ' Mid, which would get a length of -1.
            If Strings.Left(cbSearchstring.Text, 1) = "*" And Strings.Left(StrReverse(cbSearchstring.Text), 1) = "*" And cbSearchstring.Text.Length > 1 Then
                sSearchUpper = Mid(cbSearchstring.Text, 2, cbSearchstring.Text.Length - 2).ToUpper
                SearchInstrInTreeView(MainForm.tvVertebrata.Nodes)
            ElseIf Strings.Left(cbSearchstring.Text, 1) = "*" Then
                ' A leading star matches the end of the text, so "*tier" becomes "TIER" for
                ' EndsWith.
                sSearchUpper = cbSearchstring.Text.Remove(0, 1).ToUpper
                SearchRightinTreeView(MainForm.tvVertebrata.Nodes)
            ElseIf Strings.Left(StrReverse(cbSearchstring.Text), 1) = "*" Then
                sSearchUpper = cbSearchstring.Text.Remove(cbSearchstring.Text.Length - 1, 1).ToUpper
                SearchLeftinTreeView(MainForm.tvVertebrata.Nodes)
            Else
                sSearchUpper = cbSearchstring.Text.ToUpper
                SearchinTreeView(MainForm.tvVertebrata.Nodes)
            End If


            txtItemsFound.Text = lbSearchList.Items.Count
            ' Stores the text in the history only if it is not there yet, and it is saved only
            ' when OK is pressed.
            If Not cbSearchstring.Items.Contains(cbSearchstring.Text) Then
                cbSearchstring.Items.Add(cbSearchstring.Text)
            End If
        End If
    End Sub

    Private Sub ClearAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClearAll.Click
        cbSearchstring.Items.Clear()
    End Sub

    ''' <summary>
    ''' Walks depth-first and still goes into the children of a matching node, so matches at any
    ''' depth are listed.
    ''' </summary>
    Private Sub SearchinTreeView(ByVal CurrentNodes As TreeNodeCollection)
        For Each tNode As TreeNode In CurrentNodes
            If tNode.Text.ToUpper = sSearchUpper Then
                lbSearchList.Items.Add(tNode.Text)
            End If
            SearchinTreeView(tNode.Nodes)
        Next
    End Sub
    Private Sub SearchLeftinTreeView(ByVal CurrentNodes As TreeNodeCollection)
        For Each tNode As TreeNode In CurrentNodes
            If tNode.Text.ToUpper.StartsWith(sSearchUpper) Then
                lbSearchList.Items.Add(tNode.Text)
            End If
            SearchLeftinTreeView(tNode.Nodes)
        Next
    End Sub
    Private Sub SearchInstrInTreeView(ByVal CurrentNodes As TreeNodeCollection)
        For Each tNode As TreeNode In CurrentNodes
            If InStr(tNode.Text.ToUpper, sSearchUpper, CompareMethod.Text) > 0 Then
                lbSearchList.Items.Add(tNode.Text)
            End If
            SearchInstrInTreeView(tNode.Nodes)
        Next
    End Sub
    Private Sub SearchRightinTreeView(ByVal CurrentNodes As TreeNodeCollection)
        For Each tNode As TreeNode In CurrentNodes
            If tNode.Text.ToUpper.EndsWith(sSearchUpper) Then
                lbSearchList.Items.Add(tNode.Text)
            End If
            SearchRightinTreeView(tNode.Nodes)
        Next
    End Sub

    Private Sub TreeViewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTreeView.Click

        If lbSearchList.SelectedIndex > -1 Then
            ' Find compares the key with each node's Name and not its Text, and it searches the
            ' whole tree, so only the first node with that name is selected.
            Dim nodes() As TreeNode = MainForm.tvVertebrata.Nodes.Find(lbSearchList.Text, True)
            If nodes.Length > 0 Then
                MainForm.tvVertebrata.SelectedNode = nodes(0)
            End If
        End If

    End Sub

    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        ' Selecting index 0 afterwards keeps an item selected for the next delete.
        cbSearchstring.Items.Remove(cbSearchstring.SelectedItem)
        If cbSearchstring.Items.Count > 0 Then
            cbSearchstring.SelectedIndex = 0
        End If
    End Sub
End Class

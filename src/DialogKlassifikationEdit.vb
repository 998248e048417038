' A modal dialog edits or creates one entry of a classification hierarchy: the caller runs
' KlassifikationÄndern or KlassifikationNeu, which fill the rank combo from oArray, preset the
' name and call ShowDialog. While the user types, TextChanged disables OK if
' MainForm.SearchDuplicateinTree reports the trimmed name, unless it equals the stored old name.
' After OK, the entry method hands back the trimmed name and the rank number from
' oOrdnungList.GetKlassifikationNumber through ByRef parameters. The two old-value fields belong
' to the current call, and the entry methods set them before filling the text box.
Imports System.ComponentModel

Public Class DialogKlassifikationEdit
    ''' <summary>
    ''' Result of KlassifikationÄndern: a changed name takes precedence over a changed rank, and
    ''' ModifiedNameundGattung is a name change whose rank number is 41 or 42.
    ''' </summary>
    Public Enum EModifiedHierarchie
        ModifiedNothing = 0
        ModifiedKlassifikation = 1
        ModifiedName = 2
        ModifiedNameundGattung = 3
    End Enum

    Private sOldKlassifikation As String
    Private sOldWissenschaftlicherName As String

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        Dim ohp As New CustomHelpProvider
        ohp.HelpNamespace = szHelpEnzyclopady
        ohp.SetHelpNavigator(Me, HelpNavigator.TopicId)
        ohp.SetHelpKeyword(Me, "3341")
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A blank name leaves DialogResult unset, so the dialog stays open and ShowDialog does not
        ' return.
        If txtWissenschaftlicherName.Text.Trim = "" Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
    ''' <summary>
    ''' sNewKlassifikation is both the name shown at start and the returned name. Each ByRef
    ''' parameter is written only by a branch that changes it; on Cancel or no change, both keep the
    ''' caller's values.
    ''' </summary>
    Public Function KlassifikationÄndern(ByVal sClass As String, ByVal sLabel As String, ByRef sNewKlassifikation As String, ByRef iNewKlassifikation As Integer, ByVal oArray As ArrayList) As EModifiedHierarchie
        Me.Text = GetRessoureString("szDialogKlassifikationEditChange")
        cbKlassifizierung.DataSource = oArray
        ' FindStringExact picks the item that is sClass, ignoring case, and not one that only starts with it
        ' (Gattungsgruppe for Gattung). No match gives -1, which clears the selection.
        cbKlassifizierung.SelectedIndex = cbKlassifizierung.FindStringExact(sClass)
        VorgaengerLabel.Text = sLabel
        ' These snapshots are what TextChanged and the OK branch compare against, so they are taken
        ' before the name is shown.
        sOldKlassifikation = sClass
        sOldWissenschaftlicherName = sNewKlassifikation
        txtWissenschaftlicherName.Text = sNewKlassifikation
        ' An empty name also opens in upper mode, because CheckUpper finds no lowercase letter in
        ' it.
        If CheckUpper(txtWissenschaftlicherName.Text) Then
            txtWissenschaftlicherName.CharacterCasing = CharacterCasing.Upper
            btnChangeCharacter.Text = "AA"
        Else
            txtWissenschaftlicherName.CharacterCasing = CharacterCasing.Normal
            btnChangeCharacter.Text = "Aa"
        End If
        txtWissenschaftlicherName.SelectAll()
        If Me.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' With no rank selected the old rank stays.
            Dim sKlassifikation As String = If(CStr(cbKlassifizierung.SelectedItem), sOldKlassifikation)
            ' The comparison is case-sensitive, and the old name is not trimmed, so "Rosa" against
            ' an old "rosa" counts as a change.
            Dim bNameUnverändert As Boolean = txtWissenschaftlicherName.Text.Trim.Equals(sOldWissenschaftlicherName)
            Dim bKlassifikationUnverändert As Boolean = sKlassifikation.Equals(sOldKlassifikation)
            If Not bNameUnverändert Then
                sNewKlassifikation = txtWissenschaftlicherName.Text.Trim
                iNewKlassifikation = oOrdnungList.GetKlassifikationNumber(sKlassifikation)
                ' Example: old "Rosa", new "Rosax", a rank giving 41 returns
                ' ModifiedNameundGattung; the same edit with any other number returns
                ' ModifiedName.
                If iNewKlassifikation = 41 Or iNewKlassifikation = 42 Then
                    Return EModifiedHierarchie.ModifiedNameundGattung
                Else
                    Return EModifiedHierarchie.ModifiedName
                End If
            ElseIf Not bKlassifikationUnverändert Then
                ' Here only the number changes; sNewKlassifikation keeps the name the caller
                ' passed.
                iNewKlassifikation = oOrdnungList.GetKlassifikationNumber(sKlassifikation)
                Return EModifiedHierarchie.ModifiedKlassifikation
            Else
                Return EModifiedHierarchie.ModifiedNothing
            End If
        End If
        Return EModifiedHierarchie.ModifiedNothing
    End Function
    Public Function KlassifikationNeu(ByVal sLabel As String, ByRef sNewKlassifikation As String, ByRef iNewKlassifikation As Integer, ByVal oArray As ArrayList) As Boolean
        Me.Text = GetRessoureString("szDialogKlassifikationEditNew")
        cbKlassifizierung.DataSource = oArray
        ' This requires oArray to hold at least one rank, since index 0 is preselected.
        cbKlassifizierung.SelectedIndex = 0
        VorgaengerLabel.Text = sLabel
        ' A new entry has no old name, so a name the last Ändern started from is refused as well.
        sOldWissenschaftlicherName = String.Empty
        txtWissenschaftlicherName.Text = sNewKlassifikation
        If Me.ShowDialog = Windows.Forms.DialogResult.OK Then
            sNewKlassifikation = txtWissenschaftlicherName.Text.Trim
            ' No comparison is made here, so any non-blank name accepted by OK gives True.
            iNewKlassifikation = oOrdnungList.GetKlassifikationNumber(CStr(cbKlassifizierung.SelectedItem))
            Return True
        End If
        Return False
    End Function

    Private Sub KlassifikationForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Focus is set once the form is visible, because CanFocus is false before that.
        If txtWissenschaftlicherName.CanFocus Then txtWissenschaftlicherName.Focus()
    End Sub

    Private Sub WissenschaftlicherName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWissenschaftlicherName.TextChanged
        Dim sNew As String = ""
        ' The name is checked trimmed, as OK returns it; the text itself keeps what is being typed.
        Dim sName As String = txtWissenschaftlicherName.Text.Trim
        ' Typing the name back to its old value re-enables OK even though the tree holds it, so an
        ' edited entry is not flagged by its own name.
        If Not (sName = sOldWissenschaftlicherName) Then
            If MainForm.SearchDuplicateinTree(sName, sNew) Then
                OK_Button.Enabled = False
            Else
                OK_Button.Enabled = True
            End If
        Else
            OK_Button.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' True when no character is lowercase, so digits, spaces and empty text count as upper: "ROSA
    ''' 2" gives True, "Rosa" gives False.
    ''' </summary>
    Private Function CheckUpper(ByVal sText As String) As Boolean
        Dim ctext() As Char = sText.ToCharArray
        Dim i As Integer
        For i = 0 To ctext.Length - 1
            If Char.IsLower(ctext(i)) Then
                Return False
            End If
        Next
        Return True
    End Function
    Private Sub WissenschaftlicherName_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtWissenschaftlicherName.Validating
        ' On leaving the box, "rOSA" becomes "Rosa"; a single character is left as it is.
        If txtWissenschaftlicherName.Text.Length >= 2 Then
            txtWissenschaftlicherName.Text = txtWissenschaftlicherName.Text.Chars(0).ToString.ToUpper & txtWissenschaftlicherName.Text.Substring(1).ToLower
        End If
    End Sub

    Private Sub ChangeCharacter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeCharacter.Click
        ' The button text shows the active mode: "AA" for upper, "Aa" for normal.
        Select Case txtWissenschaftlicherName.CharacterCasing
            Case CharacterCasing.Normal
                btnChangeCharacter.Text = "AA"
                txtWissenschaftlicherName.CharacterCasing = CharacterCasing.Upper
                txtWissenschaftlicherName.Text = txtWissenschaftlicherName.Text.ToUpper
            Case CharacterCasing.Upper
                btnChangeCharacter.Text = "Aa"
                txtWissenschaftlicherName.CharacterCasing = CharacterCasing.Normal
                ' The same capitalising as in Validating: "ROSA" becomes "Rosa", while a
                ' one-letter name stays upper.
                If txtWissenschaftlicherName.Text.Length > 1 Then
                    txtWissenschaftlicherName.Text = txtWissenschaftlicherName.Text.Chars(0).ToString.ToUpper & txtWissenschaftlicherName.Text.Substring(1).ToLower
                End If
        End Select
    End Sub
End Class

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Der Start: Einstellungen, Sprache, Pfade der Datenbank, die Hilfe der Werkzeugleisten.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        nlsLanguage = [Enum].Parse(GetType(TNLS), My.Settings.nlsLanguage)
        nlsKlassifikation = [Enum].Parse(GetType(TStatus), My.Settings.nlsKlassifikation)
        SetLocRM()
        ModifyDirectoryStructure(My.Settings.sDatabasePath)
        SwitchArtenbindingButtons(False)
        SwitchOrdnungbindingButtons(False)
        ' Mono sizes a tool strip text box by its text; the filter boxes get room to type in.
        txtOrdnungFilterbox.TextBox.MinimumSize = New Size(80, 0)
        txtArtenFilter.TextBox.MinimumSize = New Size(80, 0)
        HelpProvider2 = New CustomHelpProvider With {.HelpNamespace = szHelpEnzyclopady}
        HelpProvider2.SetHelpNavigator(BindingNavigator2, HelpNavigator.TopicId)
        HelpProvider2.SetShowHelp(BindingNavigator2, True)
        If My.Settings.bOrdnungDatabaseLogon Then OrdnungDatenbankLaden_Click(Me, EventArgs.Empty)
        If My.Settings.bArtenDatabaseLogon Then ArtenDatenbankLaden_Click(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Die Meldungen und Seiten in der Sprache nlsLanguage.
    ''' </summary>
    Private Sub SetLocRM()
        LocRM = New System.Resources.ResourceManager("VertebrataApp.Ressourcen_" & nlsLanguage.ToString, GetType(MainForm).Assembly)
    End Sub

    ''' <summary>
    ''' Fragt bei ungesicherten Änderungen, ob zuerst gespeichert werden soll. False bei Abbrechen
    ''' oder wenn das Speichern misslingt.
    ''' </summary>
    Private Function FrageSpeichern(ByVal bModified As Boolean, ByVal sFrage As String, ByVal Speichern As Func(Of Boolean)) As Boolean
        If Not bModified Then Return True
        Select Case VertebrataMessageYesNoCancel(GetRessoureString(sFrage))
            Case DialogResult.Yes
                Return Speichern()
            Case DialogResult.No
                Return True
            Case Else
                Return False
        End Select
    End Function

    Public Sub WriteStatusLeiste(ByVal sText As String)
        lblGlobalStatus.Text = sText
    End Sub

    ''' <summary>
    ''' True, wenn der Baum schon einen Knoten dieses Namens hat; sNew erhält dessen Pfad.
    ''' </summary>
    Public Function SearchDuplicateinTree(ByVal sText As String, ByRef sNew As String) As Boolean
        Dim oNodes() As TreeNode = tvVertebrata.Nodes.Find(sText, True)
        If oNodes.Length = 0 Then Return False
        sNew = oNodes(0).FullPath
        Return True
    End Function

    ''' <summary>
    ''' Das Feld sField des Einteilungs-Datensatzes sHierarchie; leer, wenn es keinen gibt.
    ''' </summary>
    Private Function GetOrdnungField(ByVal sHierarchie As String, ByVal sField As String) As String
        Dim oRow As DataRow = GetOrdnungTable().Rows.Find(sHierarchie)
        If oRow Is Nothing Then Return String.Empty
        Return oRow(sField).ToString
    End Function

    ''' <summary>
    ''' Eine Zeile je Ebene des Baums, von der Wurzel bis zum Knoten sHierarchie: Rang und Name.
    ''' </summary>
    Private Sub GetAllParentsForHTML(ByVal sHierarchie As String, ByRef xElement As XElement)
        Dim oNodes() As TreeNode = tvVertebrata.Nodes.Find(sHierarchie, True)
        xElement = <tbody></tbody>
        If oNodes.Length = 0 Then Return
        Dim oParent As TreeNode = oNodes(0)
        Do While oParent IsNot Nothing
            xElement.AddFirst(<tr>
                                  <td class="ty-2xgv"><%= oOrdnungList.GetKlassifikationName(CInt(oParent.Tag)) %></td>
                                  <td class="ty-6bvk"><%= oParent.Text %></td>
                              </tr>)
            oParent = oParent.Parent
        Loop
    End Sub

End Class

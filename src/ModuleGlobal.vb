''' <summary>
''' Bausteine der HTML-Seiten: die Verbreitungskarte und die Liste der Anhänge.
''' </summary>
Module ModuleGlobal

    ''' <summary>
    ''' Der Abschnitt der Karte: Anker sTitle, das Bild und sein Copyright; leer ohne Bilddatei.
    ''' </summary>
    Public Function GetPictureHTMLTable(ByVal sFile As String, ByVal sCopyright As String, ByVal sTitle As String) As String

        ' An empty path or a missing file gives an empty string, which callers test to leave out
        ' both the section and its contents entry.
        If sFile = "" OrElse Not My.Computer.FileSystem.FileExists(sFile) Then Return ""

        Dim ndTable As XElement = <table class="ty" style="table-layout: fixed; width: 920px">
                                      <tr>
                                          <th class="ty-y3hf">
                                              <a name=<%= sTitle %>></a>
                                              <%= sTitle %>
                                          </th>
                                      </tr>
                                      <tr>
                                          <td><img width="900" src=<%= sFile %>/></td>
                                      </tr>
                                      <tr>
                                          <td style="font-family:Arial, sans-serif;font-size:12px"><%= "Copyright:   " & sCopyright %></td>
                                      </tr>
                                  </table>
        ' The element is turned into text here, because the page is assembled by string
        ' replacement in a template.
        Return ndTable.ToString

    End Function

    ''' <summary>
    ''' Der Abschnitt der Anhänge: Anker sTitle und eine Zeile je Eintrag der Zip-Datei; leer ohne Datei.
    ''' </summary>
    Public Function GetAnhangHTMLTable(ByVal sZipFile As String, ByVal sTitle As String) As String

        ' Besides a missing file, a Nothing result from GetZipList also yields an empty string, so
        ' no empty attachment table is produced.
        If sZipFile = "" OrElse Not My.Computer.FileSystem.FileExists(sZipFile) Then Return ""
        Dim oList As LTAnhang = GetZipList(sZipFile)
        If oList Is Nothing Then Return ""

        ' The title cell spans three columns to match the three cells of each data row.
        Dim ndTable As XElement = <table class="ty" style="table-layout: fixed; width: 920px">
                                      <tr>
                                          <th class="ty-y3hf" colspan="3">
                                              <a name=<%= sTitle %>></a>
                                              <%= sTitle %>
                                          </th>
                                      </tr>
                                      <tr>
                                          <th><%= GetRessoureString("szPrintAnhangDatei") %></th>
                                          <th><%= GetRessoureString("szPrintAnhangDatum") %></th>
                                          <th><%= GetRessoureString("szPrintFieldKommentar") %></th>
                                      </tr>
                                  </table>
        For Each oAnhang As TAnhang In oList
            ' One row per list entry in list order; FileName and FileType are joined with no
            ' separator between them.
            ndTable.Add(<tr>
                            <td class="ty-2xgv"><%= oAnhang.FileName & oAnhang.FileType %></td>
                            <td class="ty-2xgv"><%= oAnhang.FileDate %></td>
                            <td class="ty-2xgv"><%= oAnhang.Kommentar %></td>
                        </tr>)
        Next
        Return ndTable.ToString

    End Function

    ''' <summary>
    ''' Öffnet sZiel (Seite, Datei oder Verweis) mit Process.Start; das Ziel steht in der Statuszeile,
    ''' ein Fehler beim Start wird gemeldet.
    ''' </summary>
    Public Sub StarteProzess(ByVal sZiel As String)
        ' The status line is set before the start, so it shows the target even when starting
        ' fails.
        MainForm.WriteStatusLeiste(sZiel)
        Try
            ' Process.Start opens a page address or document path with the program registered for
            ' it. Any exception is reported with the target and the error text, split by vbCr.
            Process.Start(sZiel)
        Catch ex As Exception
            VertebrataMessage(String.Format(GetRessoureString("szErrorProzessStart"), sZiel, vbCr, ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Schreibt die Seite als sName.html in den Temp-Ordner und öffnet sie.
    ''' </summary>
    Public Sub SeiteAnzeigen(ByVal sHtml As String, ByVal sName As String)
        ' GetTempPath ends with a directory separator, so the name is appended directly. The same
        ' sName reuses and overwrites the file from an earlier call.
        Dim sFile As String = System.IO.Path.GetTempPath & sName & ".html"
        ' WriteAllText writes UTF-8 without a byte order mark and replaces any existing file.
        System.IO.File.WriteAllText(sFile, sHtml)
        StarteProzess(szHtmlFile & sFile)
    End Sub

    ''' <summary>
    ''' Die Befehle des Menüs mnuRichTextBox, auf dem Textfeld, das das Menü geöffnet hat; auf einem schreibgeschützten
    ''' nur Kopieren und Alles markieren.
    ''' </summary>
    Public Sub RichTextBefehl(ByVal sender As Object)
        Dim oItem As ToolStripItem = CType(sender, ToolStripItem)
        ' SourceControl is the control on which the context menu was opened, so one menu can serve
        ' several text boxes. A source that is not a RichTextBox gives Nothing, and the command is
        ' ignored.
        Dim oBox As RichTextBox = TryCast(CType(oItem.Owner, ContextMenuStrip).SourceControl, RichTextBox)
        ' A read-only box accepts only Copy and Select all; Cut on such a box, for example, does
        ' nothing. Commands are matched by item Name, so renaming a menu item stops its command
        ' here.
        If oBox Is Nothing OrElse (oBox.ReadOnly AndAlso oItem.Name <> "mnuRTFCopy" AndAlso oItem.Name <> "mnuSelectAll") Then Exit Sub
        Select Case oItem.Name
            Case "mnuRTFUndo" : oBox.Undo()
            Case "mnuRTFRedo" : oBox.Redo()
            Case "mnuRTFCut" : oBox.Cut()
            Case "mnuRTFCopy" : oBox.Copy()
            Case "mnuRTFPaste" : oBox.Paste()
            ' Replacing the selection with an empty string deletes the text without touching the
            ' clipboard, unlike Cut.
            Case "mnuRTFLöschen" : oBox.SelectedText = String.Empty
            Case "mnuSelectAll" : oBox.SelectAll()
        End Select
    End Sub

#Region "Anhang"
    ''' <summary>
    ''' Die Anhänge der Einteilung und der Arten: eine Zip-Datei, ihre Einträge im Grid.
    ''' </summary>
    Public Sub AnhangEinfügen(ByVal sZipFile As String, ByVal oGrid As DataGridView)
        ' Several files can be chosen at once, and all of them go into the same archive.
        Dim oDialog As New OpenFileDialog With {.Multiselect = True}
        If oDialog.ShowDialog <> DialogResult.OK Then Exit Sub
        ' The comment is asked once and passed along for every chosen file. An empty answer, which
        ' is also what a cancel returns, is passed on as is.
        Dim sComment As String = InputBox(GetRessoureString("szAnhangKommentar"), szVertebrataMessageTitle)
        Dim oList As LTAnhang
        ' An existing archive is extended; otherwise a new archive is created under sZipFile.
        If System.IO.File.Exists(sZipFile) Then
            oList = AddZipList(sZipFile, oDialog.FileNames, sComment)
        Else
            oList = CreateNewZip(sZipFile, oDialog.FileNames, sComment)
        End If
        ' The grid is rebound to the returned list; Nothing leaves it showing the previous list.
        If oList IsNot Nothing Then oGrid.DataSource = oList
    End Sub

    Private Function AnhangGewählt(ByVal oGrid As DataGridView) As Boolean
        ' At least one selected grid row is required; otherwise the user gets a message and the
        ' caller stops.
        If oGrid.SelectedRows.Count > 0 Then Return True
        VertebrataMessage(GetRessoureString("szErrorKeinAnhang"))
        Return False
    End Function

    Public Sub AnhangLöschen(ByVal sZipFile As String, ByVal oGrid As DataGridView)
        If Not AnhangGewählt(oGrid) Then Exit Sub
        If VertebrataMessageYesNo(GetRessoureString("szQuestionAnhangDelete")) <> DialogResult.Yes Then Exit Sub
        ' All selected rows are handed to DeleteZipList in one call.
        Dim oList As LTAnhang = DeleteZipList(sZipFile, oGrid.SelectedRows)
        If oList IsNot Nothing Then oGrid.DataSource = oList
    End Sub

    Public Sub AnhangPreview(ByVal sZipFile As String, ByVal oGrid As DataGridView)
        If Not AnhangGewählt(oGrid) Then Exit Sub
        ' Only the first selected row is previewed; DataBoundItem is the TAnhang object the grid
        ' was bound to.
        Dim oAnhang As TAnhang = oGrid.SelectedRows(0).DataBoundItem
        Dim sTemp As String = System.IO.Path.GetTempPath
        ' The entry is extracted into the temp folder and opened from there, only if
        ' ExtractZipFile returns True.
        If ExtractZipFile(sZipFile, oAnhang.LongFileName, sTemp) Then StarteProzess(sTemp & oAnhang.LongFileName)
    End Sub

    Public Sub AnhangAuschecken(ByVal sZipFile As String, ByVal oGrid As DataGridView)
        If Not AnhangGewählt(oGrid) Then Exit Sub
        Dim oDialog As New FolderBrowserDialog
        ' Every selected entry is extracted into the chosen folder; a cancelled folder dialog does
        ' nothing.
        If oDialog.ShowDialog = DialogResult.OK Then ExtractZipFiles(sZipFile, oGrid.SelectedRows, oDialog.SelectedPath)
    End Sub

    Public Sub AnhangZipLöschen(ByVal sZipFile As String, ByVal oGrid As DataGridView)
        ' A missing archive is reported with the same message as a missing selection.
        If Not System.IO.File.Exists(sZipFile) Then
            VertebrataMessage(GetRessoureString("szErrorKeinAnhang"))
        ElseIf VertebrataMessageYesNo(GetRessoureString("szQuestionZipDelete")) = DialogResult.Yes Then
            ' Deletes the whole archive with every attachment, then unbinds the grid so it shows
            ' nothing.
            System.IO.File.Delete(sZipFile)
            oGrid.DataSource = Nothing
        End If
    End Sub
#End Region

#Region "Seiten"
    ''' <summary>
    ''' Die Übersicht einer Seite: eine Zeile je Feld der Liste, mit dem Wert aus GetFeld.
    ''' </summary>
    Public Function GetOverviewHTMLTable(ByVal ltOverview As LtPrintTable, ByVal GetFeld As Func(Of String, String)) As XElement
        Dim sRecord As String = ""
        Dim sOverviewTitle As String = GetRessoureString("szPrintÜbersicht")
        ' A 455-pixel table with 120- and 280-pixel columns, whose title row spans both columns.
        Dim ndTblOverview As XElement = <table style="table-layout: fixed; width: 455px" class="ty">
                                            <colgroup>
                                                <col style="width: 120px"></col>
                                                <col style="width: 280px"></col>
                                            </colgroup>
                                            <tr>
                                                <th class="ty-y3hf" colspan="2"><%= sOverviewTitle %></th>
                                            </tr>
                                        </table>

        For Each tOverview As TPrintTable In ltOverview
            ' Overview rows are emitted even when the field is empty, unlike the contents sections
            ' below.
            sRecord = GetFeld(tOverview.DBItem)

            ' Each row pairs the localized label with the value GetFeld returns for the row's
            ' database field name.
            Dim xElementRow As XElement =
               <tr>
                   <td class="ty-2xgv"><%= tOverview.LOCString %></td>
                   <td class="ty-6bvk"><%= sRecord %></td>
               </tr>
            ndTblOverview.Add(xElementRow)

        Next tOverview
        ' Returned as an element; the caller converts it to text when it fills the template.
        Return ndTblOverview
    End Function

    ''' <summary>
    ''' Das Inhaltsverzeichnis und die Abschnitte einer Seite: je gefülltem Feld der Liste ein Eintrag und ein Abschnitt.
    ''' </summary>
    Public Sub BuildInhaltHTML(ByVal ltInhaltsverzeichnis As LtPrintTable, ByVal GetFeld As Func(Of String, String), _
                               ByRef ndTblContents As XElement, ByRef ndTblInhalte As XElement)
        Dim sRecord As String = ""
        ' Both ByRef parameters always receive new tables, so whatever the caller passed in is
        ' discarded.
        ndTblContents = New XElement("table")
        ndTblInhalte = New XElement("table")
        ndTblInhalte.Add(
        <colgroup>
            <col style="width: 920px"></col>
        </colgroup>)
        Dim sContentTitle As String = GetRessoureString("szPrintAusgabeInhaltsverzeichnis")
        ' The contents table starts with an h2 heading that carries an anchor named after its own
        ' title.
        ndTblContents.Add(
                    <h2>
                        <a name=<%= sContentTitle %>></a>
                        <%= sContentTitle %>
                    </h2>)

        ' List order sets the order of entries and sections. If only Kommentar and Habitat are
        ' filled, the contents show those two entries, and each gets a heading row and a text row.
        For Each tInhaltsverzeichnis As TPrintTable In ltInhaltsverzeichnis
            sRecord = GetFeld(tInhaltsverzeichnis.DBItem)

            ' Empty fields get neither a contents entry nor a section; the anchor name and the
            ' href both use LOCString, so the link "#" & LOCString lands on the matching section.
            If sRecord <> "" Then
                AddContentsEntry(ndTblContents, tInhaltsverzeichnis.LOCString)

                ' The heading row carries the anchor named LOCString that the contents link points
                ' to.
                ndTblInhalte.Add(
                    <tr>
                        <td style="font-weight: bold">
                            <a name=<%= tInhaltsverzeichnis.LOCString %>></a>
                            <%= tInhaltsverzeichnis.LOCString %>
                        </td>
                    </tr>)

                ' The field text goes into its own justified row below its heading.
                ndTblInhalte.Add(
                    <tr>
                        <td class="ty-2xgv" align="justify">
                            <%= sRecord %>
                        </td>
                    </tr>)
            End If
        Next tInhaltsverzeichnis
    End Sub

    ''' <summary>
    ''' Ein Eintrag des Inhaltsverzeichnisses, der auf den Abschnitt sTitle zeigt.
    ''' </summary>
    Public Sub AddContentsEntry(ByVal ndTblContents As XElement, ByVal sTitle As String)
        ' Entries are appended at the end, so entries added after BuildInhaltHTML follow the field
        ' entries.
        ndTblContents.Add(
            <li>
                <a href=<%= "#" & sTitle %>>
                    <span class="toctext">
                        <%= sTitle %>
                    </span>
                </a>
            </li>)
    End Sub

    ''' <summary>
    ''' Die Körpermaße aus ABMESSUNG: die Gruppe mit ihrem Druck-Namen, eine Zeile je Maß; leer ohne Maße.
    ''' </summary>
    Public Function GetAbmessungHTMLTable(ByVal sAbmessung As String, ByVal sTitle As String) As String
        ' No measurements give an empty string, and ArtenSeiteAnzeigen then adds no contents
        ' entry.
        If sAbmessung = String.Empty Then Return ""
        ' Parse expects a single root element and throws on text that is not well-formed XML. The
        ' root's name selects the group's print name through the resource "szPrintGruppe" plus
        ' that name.
        Dim xGruppe As XElement = XElement.Parse(sAbmessung)
        Dim ndTable As XElement = <table class="ty" style="table-layout: fixed; width: 455px">
                                      <tr>
                                          <th class="ty-y3hf" colspan="4">
                                              <a name=<%= sTitle %>></a>
                                              <%= sTitle & ": " & GetRessoureString("szPrintGruppe" & xGruppe.Name.LocalName) %>
                                          </th>
                                      </tr>
                                  </table>
        ' One row per child element. For example, <Rumpf><Kopf_Rumpf_Länge Min="10" Max="12"
        ' Einheit="cm"/></Rumpf> gives the heading with the resource for szPrintGruppeRumpf and
        ' the row "Kopf Rumpf Länge | 10 | 12 | cm".
        For Each xMass As XElement In xGruppe.Elements
            ndTable.Add(<tr>
                            <td class="ty-2xgv"><%= xMass.Name.LocalName.Replace("_", " ") %></td>
                            <td class="ty-6bvk"><%= xMass.@Min %></td>
                            <td class="ty-6bvk"><%= xMass.@Max %></td>
                            <td class="ty-6bvk"><%= xMass.@Einheit %></td>
                        </tr>)
        Next
        Return ndTable.ToString
    End Function

    ''' <summary>
    ''' Die Seite einer Art, gebaut wie die der Einteilung, mit den Werten aus GetFeld, dem Bild sBild und der
    ''' Karte oKarte (JPEG-Bytes oder DBNull); als HTML-Datei im Temp-Ordner geöffnet.
    ''' </summary>
    Public Sub ArtenSeiteAnzeigen(ByVal GetFeld As Func(Of String, String), ByVal sBild As String, ByVal oKarte As Object)
        ' Genus "Panthera" and species "leo" give "Panthera_leo", which names the attachment
        ' archive, the map image and the temporary HTML file.
        Dim sGattungArt As String = GetFeld(szLateinNameGattung) & "_" & GetFeld(szLateinNameArt)
        Dim sAnhang As String = sArtenAnhangPath & sGattungArt & szExtensionZIP
        ' sKarte stays empty without map bytes, so GetPictureHTMLTable then returns an empty
        ' string and no map section or contents entry appears.
        Dim sKarte As String = String.Empty
        If Not IsDBNull(oKarte) AndAlso oKarte IsNot Nothing Then GetImageFile(oKarte, sGattungArt & "_Karte", sKarte)

        ' Overview rows appear even for empty fields; see GetOverviewHTMLTable.
        Dim ltOverview As New LtPrintTable
        ltOverview.Add(New TPrintTable(szLateinNameGattung, GetRessoureString("szPrintFieldGattung")))
        ltOverview.Add(New TPrintTable(szLateinNameArt, GetRessoureString("szPrintFieldArt")))
        ltOverview.Add(New TPrintTable(szDeutscherName, GetRessoureString("szPrintFieldDeutscherName")))
        ltOverview.Add(New TPrintTable(szEnglischerName, GetRessoureString("szPrintFieldEnglischerName")))
        ltOverview.Add(New TPrintTable(szBeschreiber, GetRessoureString("szPrintFieldBeschreiber")))
        ltOverview.Add(New TPrintTable(szLastEdit, GetRessoureString("szPrintFieldDatum")))

        ' Only filled fields of this list become contents entries and sections, in this order.
        Dim ltInhaltsverzeichnis As New LtPrintTable
        ltInhaltsverzeichnis.Add(New TPrintTable(szKommentar, GetRessoureString("szPrintFieldKommentar")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szSynonyme, GetRessoureString("szPrintFieldSynonyme")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szTypusFundort, GetRessoureString("szPrintFieldTypusFundort")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szUnterarten, GetRessoureString("szPrintFieldUnterarten")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szMerkmale, GetRessoureString("szPrintFieldMerkmale")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szBeschreibung, GetRessoureString("szPrintFieldBeschreibung")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szVerbreitung, GetRessoureString("szPrintFieldVerbreitung")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szStatus, GetRessoureString("szPrintFieldStatus")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szHabitat, GetRessoureString("szPrintFieldHabitat")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szNahrung, GetRessoureString("szPrintFieldNahrung")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szFortpflanzung, GetRessoureString("szPrintFieldFortpflanzung")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szLebensweise, GetRessoureString("szPrintFieldLebensweise")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szReferenz, GetRessoureString("szPrintFieldReferenzen")))
        Dim ndTblContents As XElement = Nothing
        Dim ndTblInhalte As XElement = Nothing
        BuildInhaltHTML(ltInhaltsverzeichnis, GetFeld, ndTblContents, ndTblInhalte)

        Dim sAbmessung As String = GetAbmessungHTMLTable(GetFeld(szAbmessung), GetRessoureString("szPrintFieldAbmessung"))
        Dim sAbbildung As String = GetPictureHTMLTable(sBild, GetFeld(szCopyrightBild), GetRessoureString("szPrintFieldAbbildung"))
        Dim sVerbreitung As String = GetPictureHTMLTable(sKarte, GetFeld(szCopyrightKarte), GetRessoureString("szPrintFieldVerbreitungskarte"))
        Dim sAnhangTable As String = GetAnhangHTMLTable(sAnhang, GetRessoureString("szPrintFieldAnhang"))
        ' The four extra sections get entries only when they produced HTML, appended after the
        ' field entries in this order. Each uses the same resource string as its section's anchor,
        ' so the links resolve.
        If sAbmessung <> "" Then AddContentsEntry(ndTblContents, GetRessoureString("szPrintFieldAbmessung"))
        If sAbbildung <> "" Then AddContentsEntry(ndTblContents, GetRessoureString("szPrintFieldAbbildung"))
        If sVerbreitung <> "" Then AddContentsEntry(ndTblContents, GetRessoureString("szPrintFieldVerbreitungskarte"))
        If sAnhangTable <> "" Then AddContentsEntry(ndTblContents, GetRessoureString("szPrintFieldAnhang"))

        ' Each placeholder of the template is replaced by its section, and an empty section simply
        ' removes its placeholder. The title separates genus and species with a space, unlike the
        ' file name.
        Dim sHtml As String = My.Resources.VorlageArt
        sHtml = sHtml.Replace("%Title%", GetRessoureString("szPrintAusgabeArtTitel") & ": " & GetFeld(szLateinNameGattung) & " " & GetFeld(szLateinNameArt))
        sHtml = sHtml.Replace("%Overview%", GetOverviewHTMLTable(ltOverview, GetFeld).ToString)
        sHtml = sHtml.Replace("%Content%", ndTblContents.ToString)
        sHtml = sHtml.Replace("%Inhalt%", ndTblInhalte.ToString)
        sHtml = sHtml.Replace("%Abmessung%", sAbmessung)
        sHtml = sHtml.Replace("%Abbildung%", sAbbildung)
        sHtml = sHtml.Replace("%Verbreitung%", sVerbreitung)
        sHtml = sHtml.Replace("%Anhang%", sAnhangTable)
        ' The finished page is written to the temp folder under sGattungArt and opened.
        SeiteAnzeigen(sHtml, sGattungArt)
    End Sub
#End Region

#Region "Bilder"
    ''' <summary>
    ''' Ein Bild aus den JPEG-Bytes einer Karte; Nothing bei DBNull oder leeren Bytes.
    ''' </summary>
    Public Function GetBildAusBytes(ByVal oBytes As Object) As Image
        ' DBNull, Nothing and a zero-length array all give Nothing, so callers can treat a missing
        ' map as no image.
        If IsDBNull(oBytes) OrElse oBytes Is Nothing OrElse CType(oBytes, Byte()).Length = 0 Then Return Nothing
        ' The MemoryStream is left open because an image created with FromStream keeps reading
        ' from its stream for its whole lifetime.
        Return Image.FromStream(New System.IO.MemoryStream(CType(oBytes, Byte())))
    End Function

    ''' <summary>
    ''' Das Bild als JPEG-Bytes für die Kartenspalte; DBNull ohne Bild.
    ''' </summary>
    Public Function GetJPGBytes(ByVal oImage As Image) As Object
        ' No image gives DBNull.Value, which is the value the map column stores for a missing map.
        If oImage Is Nothing Then Return DBNull.Value
        Dim oStream As New System.IO.MemoryStream
        ' Saving as JPEG re-encodes with loss, so each load-and-save cycle through GetBildAusBytes
        ' can lower the quality.
        oImage.Save(oStream, System.Drawing.Imaging.ImageFormat.Jpeg)
        ' ToArray copies only the bytes written, not the stream's whole internal buffer.
        Return oStream.ToArray
    End Function
#End Region

End Module

' Partial form code for the species list: it builds an HTML page for an order record by filling
' placeholders in a resource template, filters the bound species list, adds, edits, deletes and
' imports species records, and switches the controls on and off depending on whether a database is
' bound. The species records pass through bsArten, dvArten and the grid dgvArten, with drvArten
' holding the row currently being edited. Every change to the records sets
' bArtenDatenbankModified. The combo box selection stores the field in sCurrentArtenFilter, and
' SetArtenFilter reads it later, so a field must be chosen before a filter is applied.
Imports System.Xml
Imports System.Xml.Linq
Imports System.Xml.XPath
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Function BuildOrdnungHTMLPage(ByVal sHierarchie As String, _
                                          ByRef sHtml As String) As Boolean


        Dim sVerbreitungskarte As String = ""
        Dim xVertebrataTree As XElement = Nothing

        ' AndAlso means the question is asked only when the classification tree is empty.
        ' Answering No aborts with False, while Yes goes on and builds the page without tree rows.
        If tvVertebrata.Nodes.Count = 0 AndAlso VertebrataMessageYesNo(GetRessoureString("szErrorNoKlassifikationIsLoaded")) = DialogResult.No Then
            Return False
        End If

        ' sHtml is ByRef, so the caller gets this template after its placeholders are replaced at
        ' the end.
        sHtml = My.Resources.VorlageOrdnung

        GetAllParentsForHTML(txtKlassifikation.Text, xVertebrataTree)

        ' create App Table
        Dim sTitle As String = GetRessoureString("szPrintAusgabeArtTitel")
        Dim sCopyright As String = ""
        Dim sBildbreite As String = ""

        ' The picture counts only when a name is set and the file exists. Otherwise its width is
        ' "0" and its source is empty, but the img element is still written into the header table.
        If sNewPictureName <> String.Empty AndAlso _
            My.Computer.FileSystem.FileExists(sNewPictureName) Then
            sVerbreitungskarte = sNewPictureName
            sCopyright = "Copyright:   " & GetOrdnungField(txtKlassifikation.Text, _
                                                           szCopyrightBild)
            sBildbreite = "450"
        Else
            sBildbreite = "0"
        End If

        ' The lambda captures sHierarchie, so the overview table and the content tables both read
        ' their fields from that same record.
        Dim GetFeld As Func(Of String, String) = Function(sFeld) GetOrdnungField(sHierarchie, sFeld)
        ' Each entry pairs a field constant with its localized caption for the overview table.
        Dim ltOverview As New LtPrintTable
        ltOverview.Add(New TPrintTable(szHierarchie, GetRessoureString("szPrintFieldHierarchie")))
        ltOverview.Add(New TPrintTable(szEnglischerName, GetRessoureString("szPrintFieldEnglischerName")))
        ltOverview.Add(New TPrintTable(szDeutscherName, GetRessoureString("szPrintFieldDeutscherName")))
        ltOverview.Add(New TPrintTable(szBeschreiber, GetRessoureString("szPrintFieldBeschreiber")))
        ltOverview.Add(New TPrintTable(szLastEdit, GetRessoureString("szPrintFieldDatum")))
        Dim ndTblOverview As XElement = ModuleGlobal.GetOverviewHTMLTable(ltOverview, GetFeld)

        Dim sHeaderTitle As String = GetRessoureString("szGlobalDatenbankNameKlassifikation") & _
                                                    " (" & lblComment.Text & ")"

        ' Values in the embedded expressions become XML text and attributes, so ToString escapes
        ' them. If xVertebrataTree is still Nothing, its embedded expression adds no rows.
        Dim ndTblHeader As XElement = _
               <table style="undefined;table-layout: fixed; width: 1031px">
                   <colgroup>
                       <col style="width: 461px"></col>
                       <col style="width: 570px"></col>
                   </colgroup>
                   <tr>
                       <td style="vertical-align:top">
                           <table class="ty" style="undefined;table-layout: fixed; width: 450px">
                               <colgroup>
                                   <col style="width: 120px"></col>
                                   <col style="width: 330px"></col>
                               </colgroup>
                               <tr>

                                   <th class="ty-y3hf" colspan="2"><%= sHeaderTitle %></th>
                               </tr>
                               <%= xVertebrataTree %>
                           </table>

                       </td>
                       <td>
                           <%= _
                               <img width=<%= sBildbreite %> src=<%= sVerbreitungskarte %> style="float: left" class="auto-style2"/>
                           %>
                       </td>
                   </tr>
                   <tr>
                       <td>
                           <%= "" %>
                       </td>

                       <td style="font-family:Arial, sans-serif;font-size:12px;font-weight:normal">
                           <%= sCopyright %>
                       </td>
                   </tr>
               </table>


        ' Both tables start as Nothing. The replacements at the end call ToString on them, so
        ' BuildInhaltHTML must leave both set.
        Dim ndTblContents As XElement = Nothing
        Dim ndTblInhalte As XElement = Nothing
        Dim ltInhaltsverzeichnis As New LtPrintTable

        ltInhaltsverzeichnis.Add(New TPrintTable(szKommentar, GetRessoureString("szPrintFieldKommentar")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szSynonyme, GetRessoureString("szPrintFieldSynonyme")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szMerkmale, GetRessoureString("szPrintFieldMerkmale")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szKörperbau, GetRessoureString("szPrintFieldKörperbau")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szFortpflanzung, GetRessoureString("szPrintFieldFortpflanzung")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szLebensweise, GetRessoureString("szPrintFieldLebensweise")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szNahrung, GetRessoureString("szPrintFieldNahrung")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szReferenz, GetRessoureString("szPrintFieldReferenzen")))
        ltInhaltsverzeichnis.Add(New TPrintTable(szVerbreitung, GetRessoureString("szPrintFieldVerbreitung")))
        ModuleGlobal.BuildInhaltHTML(ltInhaltsverzeichnis, GetFeld, ndTblContents, ndTblInhalte)

        ' Verbreitungskarte

        Dim VerbreitungskarteTitle As String
        ' The map title is set and listed in the contents only when the map file exists. Otherwise
        ' an empty title is passed to GetPictureHTMLTable.
        If sNewVerbreitungskarteName <> "" AndAlso _
            My.Computer.FileSystem.FileExists(sNewVerbreitungskarteName) Then
            VerbreitungskarteTitle = GetRessoureString("szPrintFieldVerbreitungskarte")
            ModuleGlobal.AddContentsEntry(ndTblContents, VerbreitungskarteTitle)
        Else
            VerbreitungskarteTitle = ""
        End If

        ' Anhang

        Dim AnhangTitle As String
        ' The appendix is handled the same way as the map: it gets a title and a contents entry
        ' only when its file exists.
        If sNewAnhangName <> "" AndAlso _
            My.Computer.FileSystem.FileExists(sNewAnhangName) Then
            AnhangTitle = GetRessoureString("szPrintFieldAnhang")
            ModuleGlobal.AddContentsEntry(ndTblContents, AnhangTitle)
        Else
            AnhangTitle = ""
        End If

        ' String.Replace is case-sensitive and replaces every occurrence. A placeholder missing
        ' from the template is simply left out, without an error.
        sHtml = sHtml.Replace( _
                 "%Title%", sTitle)
        sHtml = sHtml.Replace( _
                 "%Header%", ndTblHeader.ToString)
        sHtml = sHtml.Replace( _
                 "%Overview%", ndTblOverview.ToString)
        sHtml = sHtml.Replace( _
                 "%Content%", ndTblContents.ToString)
        sHtml = sHtml.Replace( _
                 "%Inhalt%", ndTblInhalte.ToString)
        sHtml = sHtml.Replace( _
                  "%Verbreitung%", ModuleGlobal.GetPictureHTMLTable(sNewVerbreitungskarteName, GetOrdnungField(txtKlassifikation.Text, _
                                                                    szCopyrightKarte), VerbreitungskarteTitle))
        sHtml = sHtml.Replace( _
                  "%Anhang%", ModuleGlobal.GetAnhangHTMLTable(sNewAnhangName, AnhangTitle))
        Return True
    End Function
    ''' <summary>
    ''' Removing the filter shows all rows again. The button disables itself until Enter is pressed
    ''' with non-empty text.
    ''' </summary>
    Private Sub ArtenFilterDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnArtenFilterDelete.Click
        bsArten.RemoveFilter()
        txtArtenFilter.Text = ""
        btnArtenFilterDelete.Enabled = False
    End Sub
    ''' <summary>
    ''' SelectedIndex is -1 when nothing is selected. Otherwise aArtenFilterlist is indexed in
    ''' parallel with the combo items. With empty search text the new field only takes effect on the
    ''' next Enter.
    ''' </summary>
    Private Sub FilterDefinition_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbArtenFilter.SelectedIndexChanged

        If cbArtenFilter.SelectedIndex <> -1 Then
            sCurrentArtenFilter = aArtenFilterlist(cbArtenFilter.SelectedIndex)
            If txtArtenFilter.Text <> String.Empty Then
                bsArten.RemoveFilter()
                SetArtenFilter()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Filters the species by the search text in the chosen field. Doubling single quotes keeps the search text inside
    ''' the string literal; LIKE wildcards typed by the user pass through unchanged.
    ''' </summary>
    Private Sub SetArtenFilter()
        ' An invalid expression makes the Filter setter throw; the handler then drops the filter
        ' and all rows show. For example, text "leo*" gives the expression with like 'leo*'
        ' appended to the chosen field.
        Try
            If txtArtenFilter.Text = String.Empty Then
                bsArten.RemoveFilter()
            Else
                bsArten.Filter = sCurrentArtenFilter & " like '" & txtArtenFilter.Text.Replace("'", "''") & "'"
            End If
        Catch ex As Exception
            bsArten.RemoveFilter()
        End Try
    End Sub
    Private Sub ArtenFilter_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtArtenFilter.KeyDown
        ' KeyData includes modifier keys, so Shift+Enter or Ctrl+Enter do not match and do not
        ' filter.
        If e.KeyData = Keys.Enter Then
            SetArtenFilter()
            ' The clear button follows the text length, even when the filter expression failed and
            ' was removed.
            If txtArtenFilter.Text.Length > 0 Then
                btnArtenFilterDelete.Enabled = True
            Else
                btnArtenFilterDelete.Enabled = False
            End If
        End If
    End Sub
#Region "Arten"
    Private Sub ArtenAddRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnArtenAddRecord.Click, mnuArtenContextDatensatzEinfügen.Click, mnuArtenDatensatzAdd.Click
        Dim sLatein As String = ""
        Dim sDeutsch As String = ""
        Dim sEnglisch As String = ""
        Dim sGattung As String
        Dim clGattungsnames As New Collections.ObjectModel.Collection(Of String)

        ' With rows present, the genus comes from column 0 of the current row. Column 1 of every
        ' row with that genus is collected for the dialog. The loop runs from 1 to Count and reads
        ' row iRow - 1.
        If dgvArten.Rows.Count > 0 Then
            sGattung = dgvArten.CurrentRow.Cells.Item(0).Value
            For iRow = 1 To dgvArten.Rows.Count
                If CType(dgvArten.Rows(iRow - 1).Cells.Item(0).Value, String) = sGattung Then
                    clGattungsnames.Add(dgvArten.Rows(iRow - 1).Cells.Item(1).Value)
                End If
            Next iRow
        Else
            ' With an empty grid, the genus is taken from the active filter, then from
            ' sCurrentKlassifikation. If both are empty, no record can be created and the handler
            ' stops.
            sGattung = GetFilterNamefromFilter(bsArten.Filter)
            If sGattung = String.Empty Then
                If sCurrentKlassifikation = String.Empty Then
                    VertebrataMessage(GetRessoureString("szErrorCreatingNewArt"))
                    Exit Sub
                Else
                    sGattung = sCurrentKlassifikation
                End If
            End If
            ' No name list is passed when the grid had no rows.
            clGattungsnames = Nothing
        End If

        ' Only when the dialog returns True are the three name variables it wrote stored in a new
        ' row.
        If DialogArtNew.NewArt(sGattung, clGattungsnames, sLatein, sDeutsch, sEnglisch) Then
            ' AddNew creates a pending DataRowView that is not yet in the table. EndEdit commits
            ' it, and a failure, such as a duplicate primary key, is undone by CancelEdit.
            drvArten = dvArten.AddNew

            drvArten.BeginEdit()
            drvArten(szLateinNameGattung) = sGattung
            drvArten(szLateinNameArt) = sLatein
            drvArten(szDeutscherName) = sDeutsch
            drvArten(szEnglischerName) = sEnglisch
            drvArten(szLastEdit) = SystemTime

            Try
                drvArten.EndEdit()
                bArtenDatenbankModified = True
                ' Mono's grid keeps a row for the pending one as well; the list is shown anew.
                bsArten.ResetBindings(False)
            Catch ex As Exception
                drvArten.CancelEdit()
                VertebrataMessage(ex.Message)
            End Try
        End If
    End Sub
    Private Sub ArtenEditieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnArtenDatenbankEditieren1.Click, mnuArtenContextDatensatzÄndern.Click, mnuArtenDatenbankEditieren.Click
        ' Editing needs exactly one selected row. CurrentRow.Index is used as a position in
        ' dvArten, so the grid order must match the view order.
        If dgvArten.SelectedRows.Count = 1 Then
            drvArten = dvArten(dgvArten.CurrentRow.Index)
            DialogArt.DatensatzÄndernNew(drvArten)
        End If
    End Sub
    Private Sub ArtenDeleteRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
           Handles btnArtenDeleteRecord.Click, mnuArtenContextDatensatzLöschen.Click, mnuArtenDatensatzLöschen.Click
        If VertebrataMessageYesNo(GetRessoureString("szQuestionRecordDelete")) = DialogResult.Yes Then
            ' Deleting the rows' records: under Mono, removing a bound grid row leaves its record.
            For Each row As DataGridViewRow In dgvArten.SelectedRows
                ' DataRow.Delete removes a newly added row at once and marks any other row Deleted
                ' until changes are accepted.
                DataGridViewRowToDataRow(row).Delete()
                bArtenDatenbankModified = True
            Next row
        End If
    End Sub
#End Region
    ''' <summary>
    ''' True means a database is bound: loading is disabled and everything else is enabled. False
    ''' reverses this. The filter clear button is only ever disabled here, because the filter
    ''' handlers enable it.
    ''' </summary>
    Private Sub SwitchArtenbindingButtons(ByVal bBoolean As Boolean)
        btnArtenDatenbankLaden.Enabled = Not bBoolean
        btnArtenDatenbankSpeichern.Enabled = bBoolean
        btnArtenDatenbankSchliessen.Enabled = bBoolean
        btnArtenAddRecord.Enabled = bBoolean
        btnArtenDatenbankEditieren1.Enabled = bBoolean
        btnArtenDeleteRecord.Enabled = bBoolean
        cbArtenFilter.Enabled = bBoolean
        txtArtenFilter.Enabled = bBoolean
        lblArtenFilter.Enabled = bBoolean
        btnArtenPreview.Enabled = bBoolean
        mnuArtenContextPreview.Enabled = bBoolean
        mnuArtenPreview.Enabled = bBoolean
        mnuArtenDatenbankLaden.Enabled = Not bBoolean
        mnuArtenDatenbankSpeichern.Enabled = bBoolean
        mnuArtenDatenbankSchliessen.Enabled = bBoolean
        mnuArtenDatensatzAdd.Enabled = bBoolean
        mnuArtenDatenbankEditieren.Enabled = bBoolean
        mnuArtenDatensatzLöschen.Enabled = bBoolean
        mnuArtenDatensatzImportieren.Enabled = bBoolean
        mnuArtenDatensatzExportieren.Enabled = bBoolean
        mnuArtenContext.Enabled = bBoolean
        If Not bBoolean Then btnArtenFilterDelete.Enabled = False
    End Sub

    Private Sub AlleDatensätzeMarkierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArtenContextDatensatzAlleMarkieren.Click
        dgvArten.SelectAll()
    End Sub

    Private Sub AlleDatensätzeImportieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArtenContextImportieren.Click, mnuArtenDatensatzImportieren.Click
        ' The modified flag is set only when the import actually merged rows.
        If ImportDatenbank(oArtenDataTable, GetRessoureString("szDialogTitleArtenImportieren")) Then bArtenDatenbankModified = True
    End Sub
    ''' <summary>
    ''' Liest eine exportierte Datei derselben Tabelle, zeigt ihre Datensätze (die Werte des Primärschlüssels)
    ''' und führt sie nach Ja in oTable zusammen. True, wenn zusammengeführt wurde.
    ''' </summary>
    Private Function ImportDatenbank(ByVal oTable As DataTable, ByVal sTitle As String) As Boolean
        Dim oFileDialog As New System.Windows.Forms.OpenFileDialog
        Dim oImportDatenbankDialog As New DialogImportDatabase
        oFileDialog.InitialDirectory = sExportImportPath
        ' The file name box starts with the XML extension text. Cancel or an empty name returns
        ' False before any file is opened.
        oFileDialog.FileName = szExtensionXML
        oFileDialog.Filter = szFilterXML
        oFileDialog.Title = sTitle

        If oFileDialog.ShowDialog <> Windows.Forms.DialogResult.OK OrElse oFileDialog.FileName = "" Then Return False
        ' Clone copies the schema without rows, so the imported XML is read into the same columns
        ' and table name as the table.
        Dim DBTabletoImport As DataTable = oTable.Clone
        ' The stream is closed on the ReadXml failure path and at the end of the function.
        Dim oImportFile As Stream = oFileDialog.OpenFile()
        Try
            ' ReadXml throws for a file that is not XML or does not fit the cloned schema. The
            ' user is told that the table is incompatible.
            DBTabletoImport.ReadXml(oImportFile)
        Catch ex As Exception
            VertebrataMessage(GetRessoureString("szErrorXMLTableIncompatible") & vbCr & _
                              GetRessoureString("szErrorXMLTableImportCanceled"))
            oImportFile.Close()
            Return False
        End Try
        Dim ImportList As New List(Of String)
        ' Only a file whose table name equals that of oTable is offered for merging. Any other
        ' file is reported as incompatible and the function returns False.
        If DBTabletoImport.TableName = oTable.TableName Then
            For Each ImportRow As DataRow In DBTabletoImport.Rows
                ' Each list entry joins the primary key columns, for example genus "Panthera" and
                ' species "leo" become "Panthera leo".
                ImportList.Add(String.Join(" ", From oColumn As DataColumn In DBTabletoImport.PrimaryKey Select sWert = ImportRow(oColumn).ToString))
            Next ImportRow
            oImportDatenbankDialog.Text = sTitle
            ' The key list must be given to the dialog before it is shown. Only the Yes answer
            ' merges.
            oImportDatenbankDialog.StartDialog(ImportList)
            If oImportDatenbankDialog.ShowDialog = Windows.Forms.DialogResult.Yes Then
                Try
                    ' Merge matches rows by primary key. An imported "Panthera leo" overwrites the
                    ' values of the existing row, and keys not yet present are added as new rows.
                    oTable.Merge(DBTabletoImport)
                    VertebrataMessage(GetRessoureString("szErrorXMLImportSuccessfully"))
                    ' Assigning to the function name sets the result. Every path that does not
                    ' reach this line returns the Boolean default, False.
                    ImportDatenbank = True
                Catch ex As Exception
                    VertebrataMessage(GetRessoureString("szErrorXMLImportNotSuccessfully"))
                End Try
            Else
                VertebrataMessage(GetRessoureString("szErrorXMLTableImportCanceled"))
            End If
        Else
            VertebrataMessage(GetRessoureString("szErrorXMLTableIncompatible") & vbCr & _
                              GetRessoureString("szErrorXMLTableImportCanceled"))
        End If
        ' The stream is closed here for every path that did not return early.
        oImportFile.Close()
    End Function
End Class

Imports System.Xml
Imports VB = Microsoft.VisualBasic

Partial Public Class DialogArt

    Inherits System.Windows.Forms.Form

#Region "XML-Dokument"
    ''' <summary>
    ''' Vorlage für XML-Dokument Abmessung
    ''' </summary>
    Dim oXMLAbmessung As XElement =
            <Abmessung>
                <Säugetiere_Allgemein>
                    <Kopfrumpflänge Einheit="cm" Min="" Max=""></Kopfrumpflänge>
                    <Schwanzlänge Einheit="cm" Min="" Max=""></Schwanzlänge>
                    <Gewicht Einheit="kg" Min="" Max=""></Gewicht>
                    <Schulterhöhe Einheit="cm" Min="" Max=""></Schulterhöhe>
                </Säugetiere_Allgemein>
                <Säugetiere_Männchen-Weibchen>
                    <Männchen_Körperrumpflänge Einheit="cm" Min="" Max=""></Männchen_Körperrumpflänge>
                    <Männchen_Schwanzlänge Einheit="cm" Min="" Max=""></Männchen_Schwanzlänge>
                    <Männchen_Gewicht Einheit="kg" Min="" Max=""></Männchen_Gewicht>
                    <Männchen_Schulterhöhe Einheit="cm" Min="" Max=""></Männchen_Schulterhöhe>
                    <Weibchen_Körperrumpflänge Einheit="cm" Min="" Max=""></Weibchen_Körperrumpflänge>
                    <Weibchen_Schwanzlänge Einheit="cm" Min="" Max=""></Weibchen_Schwanzlänge>
                    <Weibchen_Gewicht Einheit="kg" Min="" Max=""></Weibchen_Gewicht>
                    <Weibchen_Schulterhöhe Einheit="cm" Min="" Max=""></Weibchen_Schulterhöhe>
                </Säugetiere_Männchen-Weibchen>
                <Beuteltiere>
                    <Kopfrumpflänge Einheit="mm" Min="" Max=""></Kopfrumpflänge>
                    <Schwanzlänge Einheit="mm" Min="" Max=""></Schwanzlänge>
                    <Gewicht Einheit="g" Min="" Max=""></Gewicht>
                    <Hinterfußlänge Einheit="mm" Min="" Max=""></Hinterfußlänge>
                    <Ohrlänge Einheit="mm" Min="" Max=""></Ohrlänge>
                    <Schädellänge_BL Einheit="mm" Min="" Max=""></Schädellänge_BL>
                </Beuteltiere>
                <Insektenfresser>
                    <Kopfrumpflänge Einheit="mm" Min="" Max=""></Kopfrumpflänge>
                    <Schwanzlänge Einheit="mm" Min="" Max=""></Schwanzlänge>
                    <Gewicht Einheit="g" Min="" Max=""></Gewicht>
                    <Hinterfußlänge Einheit="mm" Min="" Max=""></Hinterfußlänge>
                    <Ohrlänge Einheit="mm" Min="" Max=""></Ohrlänge>
                    <Schädellänge_CIL Einheit="mm" Min="" Max=""></Schädellänge_CIL>
                    <Obere_Zahnreihe Einheit="mm" Min="" Max=""></Obere_Zahnreihe>
                </Insektenfresser>
                <Fledertiere>
                    <Kopfrumpflänge Einheit="mm" Min="" Max=""></Kopfrumpflänge>
                    <Schwanzlänge Einheit="mm" Min="" Max=""></Schwanzlänge>
                    <Gewicht Einheit="g" Min="" Max=""></Gewicht>
                    <Unterarmlänge Einheit="mm" Min="" Max=""></Unterarmlänge>
                    <Hinterfußlänge Einheit="mm" Min="" Max=""></Hinterfußlänge>
                    <Ohrlänge Einheit="mm" Min="" Max=""></Ohrlänge>
                    <Schädellänge_CCL Einheit="mm" Min="" Max=""></Schädellänge_CCL>
                    <Obere_Zahnreihe Einheit="mm" Min="" Max=""></Obere_Zahnreihe>
                </Fledertiere>
                <Nagetiere>
                    <Kopfrumpflänge Einheit="mm" Min="" Max=""></Kopfrumpflänge>
                    <Schwanzlänge Einheit="mm" Min="" Max=""></Schwanzlänge>
                    <Gewicht Einheit="g" Min="" Max=""></Gewicht>
                    <Hinterfußlänge Einheit="mm" Min="" Max=""></Hinterfußlänge>
                    <Ohrlänge Einheit="mm" Min="" Max=""></Ohrlänge>
                    <Schädellänge_CBL Einheit="mm" Min="" Max=""></Schädellänge_CBL>
                    <Backenzahnlänge Einheit="mm" Min="" Max=""></Backenzahnlänge>
                </Nagetiere>
                <Wale>
                    <Gesamtlänge Einheit="m" Min="" Max=""></Gesamtlänge>
                    <Gewicht Einheit="kg" Min="" Max=""></Gewicht>
                </Wale>
                <Vögel_Allgemein>
                    <Gesamtlänge Einheit="cm" Min="" Max=""></Gesamtlänge>
                    <Schwanzlänge Einheit="cm" Min="" Max=""></Schwanzlänge>
                    <Flügellänge Einheit="cm" Min="" Max=""></Flügellänge>
                    <Gewicht Einheit="g" Min="" Max=""></Gewicht>
                </Vögel_Allgemein>
                <Vögel_Speziell>
                    <Gesamtlänge Einheit="cm" Min="" Max=""></Gesamtlänge>
                    <Schwanzlänge Einheit="cm" Min="" Max=""></Schwanzlänge>
                    <Flügellänge Einheit="cm" Min="" Max=""></Flügellänge>
                    <Gewicht Einheit="g" Min="" Max=""></Gewicht>
                    <Schnabellänge Einheit="mm" Min="" Max=""></Schnabellänge>
                    <Schnabelrückenlänge Einheit="mm" Min="" Max=""></Schnabelrückenlänge>
                    <Schienbeinlänge Einheit="mm" Min="" Max=""></Schienbeinlänge>
                </Vögel_Speziell>
                <Frösche>
                    <Kopfrumpflänge Einheit="mm" Min="" Max=""></Kopfrumpflänge>
                    <Kopflänge Einheit="mm" Min="" Max=""></Kopflänge>
                    <Kopfbreite Einheit="mm" Min="" Max=""></Kopfbreite>
                    <Eye-diameter Einheit="mm" Min="" Max=""></Eye-diameter>
                    <Eye-naris-distance Einheit="mm" Min="" Max=""></Eye-naris-distance>
                    <Oberlidlänge Einheit="mm" Min="" Max=""></Oberlidlänge>
                    <Oberlidbreite Einheit="mm" Min="" Max=""></Oberlidbreite>
                    <Interorbital-distance Einheit="mm" Min="" Max=""></Interorbital-distance>
                    <Internarial-distance Einheit="mm" Min="" Max=""></Internarial-distance>
                    <Snout-eye-distance Einheit="mm" Min="" Max=""></Snout-eye-distance>
                    <Schienbeinlänge Einheit="mm" Min="" Max=""></Schienbeinlänge>
                    <Foot-length Einheit="mm" Min="" Max=""></Foot-length>
                    <Femurlänge Einheit="mm" Min="" Max=""></Femurlänge>
                </Frösche>
                <Schlangen></Schlangen>
                <Schildkroeten></Schildkroeten>
                <Froschlurche>
                    <Kopfrumpflänge Einheit="mm" Min="" Max=""></Kopfrumpflänge>
                    <Foot-length Einheit="mm" Min="" Max=""></Foot-length>
                </Froschlurche>
                <Schwanzlurche>
                    <Kopfrumpflänge Einheit="mm" Min="" Max=""></Kopfrumpflänge>
                </Schwanzlurche>
                <Schleichenlurche>
                    <Kopfrumpflänge Einheit="mm" Min="" Max=""></Kopfrumpflänge>
                </Schleichenlurche>
            </Abmessung>

#End Region

#Region "Membervariables"
    ''' <summary>
    ''' Holds the entries offered in comAbmessung: first the szNoAbmessung entry, then one entry per
    ''' top-level group of oXMLAbmessung.
    ''' </summary>
    Private oAbmessungDatasource As LTAbmessung = New LTAbmessung
#End Region

    ''' <summary>
    ''' InitializeComponent has to run first, because comAbmessung and the tab pages used below are
    ''' created there.
    ''' </summary>
    Public Sub New()

        'Dieser Aufruf ist für den Designer erforderlich
        InitializeComponent()
        ' DataBinding
        oAbmessungDatasource.Add(New TAbmessung(szNoAbmessung, szNoAbmessung))

        ' Nodes also yields XML comments and text. Each node is cast to XElement here, so any XML
        ' comment added to the template would throw. Groups appear in the combo box in document
        ' order, including the empty Schlangen and Schildkroeten groups.
        For Each element As XElement In oXMLAbmessung.Nodes
            ' The element name is passed as is and also forms the resource key, e.g. Fledertiere
            ' looks up "szPrintGruppeFledertiere". Renaming a group in the template needs the
            ' matching resource renamed too.
            oAbmessungDatasource.Add(New TAbmessung(element.Name.ToString, GetRessoureString("szPrintGruppe" & element.Name.ToString)))
        Next

        ' The list is filled completely before it is bound, so the combo box sees every entry when
        ' the binding is set up.
        comAbmessung.ComboBox.DataSource = oAbmessungDatasource
        ' This name is matched against a property of the bound TAbmessung items, so renaming that
        ' property changes what the list shows.
        comAbmessung.ComboBox.DisplayMember = "PrintAbmessung"

        ' All tabs share this one provider and help file. The keywords below are topic IDs in that
        ' file.
        Dim myHelpProvider As New CustomHelpProvider With {.HelpNamespace = szHelpEnzyclopady}

        ' With HelpNavigator.TopicId the keyword is read as a numeric topic ID. The IDs run 5500 to
        ' 5506 in the order the tabs are registered here.
        myHelpProvider.SetHelpNavigator(tabDaten, HelpNavigator.TopicId)
        myHelpProvider.SetHelpKeyword(tabDaten, "5500")

        myHelpProvider.SetHelpNavigator(tabAbbildung, HelpNavigator.TopicId)
        myHelpProvider.SetHelpKeyword(tabAbbildung, "5501")

        myHelpProvider.SetHelpNavigator(tabVerbreitung, HelpNavigator.TopicId)
        myHelpProvider.SetHelpKeyword(tabVerbreitung, "5502")

        myHelpProvider.SetHelpNavigator(tabLebensweise, HelpNavigator.TopicId)
        myHelpProvider.SetHelpKeyword(tabLebensweise, "5503")

        myHelpProvider.SetHelpNavigator(tabReferenzen, HelpNavigator.TopicId)
        myHelpProvider.SetHelpKeyword(tabReferenzen, "5504")

        ' tabKörpermasse holds the measurements chosen through comAbmessung and gets its own
        ' topic, 5505.
        myHelpProvider.SetHelpNavigator(tabKörpermasse, HelpNavigator.TopicId)
        myHelpProvider.SetHelpKeyword(tabKörpermasse, "5505")

        myHelpProvider.SetHelpNavigator(tabAnlagen, HelpNavigator.TopicId)
        myHelpProvider.SetHelpKeyword(tabAnlagen, "5506")

    End Sub

    ''' <summary>
    ''' Die Felder des Editors und die Spalten der Artentabelle, die sie zeigen.
    ''' </summary>
    Private Function GetArtenFelder() As Dictionary(Of Control, String)
        ' Each pair links an editor control to the record column it shows. DatensatzÄndernNew
        ' reads and writes through this map, and Preview_Click looks fields up in it, so adding a
        ' pair here wires a field into loading, saving and the preview at once. Every key is later
        ' cast to TextBoxBase, so only text box or rich text box controls may appear. A new
        ' dictionary is built on every call.
        Return New Dictionary(Of Control, String) From {
            {txtArtenGattung, szLateinNameGattung}, {txtArtenArt, szLateinNameArt},
            {txtArtenDeutscherName, szDeutscherName}, {txtArtenEnglischerName, szEnglischerName},
            {txtArtenErstbeschreiber, szBeschreiber}, {txtArtenTypusFundort, szTypusFundort},
            {txtArtenUnterart, szUnterarten}, {txtArtenKommentar, szKommentar},
            {txtArtenMerkmale, szMerkmale}, {txtArtenBeschreibung, szBeschreibung},
            {txtArtenVerbreitung, szVerbreitung}, {txtArtenStatus, szStatus},
            {txtArtenNahrung, szNahrung}, {txtArtenHabitat, szHabitat},
            {txtArtenFortpflanzung, szFortpflanzung}, {txtArtenLebensweise, szLebensweise},
            {rbArtenReferenzen, szReferenz}, {txtArtenSynonyme, szSynonyme},
            {txtArtenIUCN, szIUCNId}, {txtArtenLastedit, szLastEdit},
            {rbArtenCopyrightBild, szCopyrightBild}, {rbArtenCopyrightKarte, szCopyrightKarte}}
    End Function

    ''' <summary>
    ''' The record being edited, set when the dialog opens; the save after OK and Preview_Click read
    ''' columns from it, so it must be set before either runs.
    ''' </summary>
    Private drvArten As DataRowView
    ''' <summary>
    ''' Die Körpermaße, die TableLayoutPanel1 zeigt: eine Gruppe der Vorlage mit Einheit, Min und Max je Maß;
    ''' Nothing ohne Körpermaße.
    ''' </summary>
    Private xAbmessung As XElement

    ''' <summary>
    ''' Gattung_Art, der Name von Bild und Anhang der Art im Anhang-Ordner der Arten.
    ''' </summary>
    Private Function GetGattungArt() As String
        ' Built from the current text of the genus and species boxes, not from the stored record.
        ' For "Panthera" and "leo" it returns "Panthera_leo", to which the callers append the JPEG
        ' or ZIP extension. Because the save after OK calls it again, an edited genus or species
        ' changes which picture file is written or deleted.
        Return txtArtenGattung.Text & "_" & txtArtenArt.Text
    End Function

    ''' <summary>
    ''' Zeigt den Datensatz im Editor; OK schreibt alle Felder zurück, Abbrechen lässt ihn, wie er war.
    ''' </summary>
    Public Sub DatensatzÄndernNew(ByVal drvRecord As DataRowView)
        drvArten = drvRecord
        ' Column values are converted with ToString, so a DBNull column shows as an empty box.
        For Each oFeld As KeyValuePair(Of Control, String) In GetArtenFelder()
            oFeld.Key.Text = drvArten(oFeld.Value).ToString
            ' Clearing the undo buffer keeps Undo from bringing back the text the box held before
            ' this record was loaded. The cast throws for any key that does not derive from
            ' TextBoxBase.
            CType(oFeld.Key, TextBoxBase).ClearUndo()
        Next
        ' Both pending names follow one rule: Nothing means unchanged, an empty string means
        ' delete on OK, and a path names a temporary JPEG to store on OK. SetArtenBild sets them;
        ' the save and Preview_Click read them.
        sNewPictureName = Nothing
        sNewVerbreitungskarteName = Nothing
        ' The attachment archive path is fixed here from the genus and species as loaded; every
        ' attachment handler below works on this path for the whole session, even if the names are
        ' edited.
        sNewAnhangName = sArtenAnhangPath & GetGattungArt() & szExtensionZIP
        picAbbildung.Image = Nothing
        ' The picture is cleared first so a previous record's image does not stay when this
        ' species has no JPEG file.
        If System.IO.File.Exists(sArtenAnhangPath & GetGattungArt() & szExtensionJPG) Then picAbbildung.Image = GetImageFromFile(sArtenAnhangPath & GetGattungArt() & szExtensionJPG)
        picVerbreitung.Image = GetBildAusBytes(drvArten(VertrebrataOrdnung.szVerbreitungskarte))
        dgvArtenAnhangView.DataSource = Nothing
        If System.IO.File.Exists(sNewAnhangName) Then dgvArtenAnhangView.DataSource = GetZipList(sNewAnhangName)
        ' Runs before ShowDialog so the measurement table and the group choice show this record's
        ' stored values when the form appears. A malformed stored value makes XElement.Parse throw
        ' here, before the dialog is shown.
        SetAbmessung(drvArten(szAbmessung).ToString)
        ' ShowDialog blocks until OK or Cancel sets DialogResult. Any result other than OK returns
        ' without touching the record, and the pending pictures in temporary files are then not
        ' used.
        If Me.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' BeginEdit and EndEdit group all the writes below into one edit of the row.
        drvArten.BeginEdit()
        For Each oFeld As KeyValuePair(Of Control, String) In GetArtenFelder()
            drvArten(oFeld.Value) = oFeld.Key.Text
        Next
        drvArten(szAbmessung) = GetAbmessung()
        ' In Visual Basic a string compared with = treats Nothing as equal to an empty string, so
        ' the IsNot Nothing test is what separates a deleted map (empty string, stored as DBNull)
        ' from an unchanged one (Nothing, column left as it is).
        If sNewVerbreitungskarteName = String.Empty AndAlso sNewVerbreitungskarteName IsNot Nothing Then
            drvArten(VertrebrataOrdnung.szVerbreitungskarte) = DBNull.Value
        ElseIf sNewVerbreitungskarteName IsNot Nothing Then
            drvArten(VertrebrataOrdnung.szVerbreitungskarte) = System.IO.File.ReadAllBytes(sNewVerbreitungskarteName)
        End If
        ' Same three cases for the picture, which lives as a file rather than in the record: empty
        ' deletes the JPEG, a path copies the temporary file over it with overwrite on. The target
        ' name uses the edited genus and species.
        If sNewPictureName = String.Empty AndAlso sNewPictureName IsNot Nothing Then
            System.IO.File.Delete(sArtenAnhangPath & GetGattungArt() & szExtensionJPG)
        ElseIf sNewPictureName IsNot Nothing Then
            System.IO.File.Copy(sNewPictureName, sArtenAnhangPath & GetGattungArt() & szExtensionJPG, True)
        End If
        ' Written after the field loop, so the timestamp replaces whatever text the LastEdit box
        ' held.
        drvArten(szLastEdit) = SystemTime()
        drvArten.EndEdit()
        ' The database is flagged as changed after every OK, even if no value differs.
        bArtenDatenbankModified = True
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult on a modal form closes it, and ShowDialog in DatensatzÄndernNew
        ' returns this value.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

#Region "Abbildung und Verbreitungskarte"
    Private Sub LoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoadFile.Click
        Dim sFile As String = String.Empty
        ' GetPictureFileName fills sFile through its ByRef argument; a False result leaves both
        ' pictures and the pending names unchanged.
        If Not GetPictureFileName(sFile) Then Exit Sub
        Try
            SetArtenBild(GetImageFromFile(sFile))
        Catch ex As Exception
            VertebrataMessage(ex.Message)
        End Try
    End Sub

    Private Sub PasteClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPasteClipboard.Click
        Dim oImage As Image = Nothing
        ' SourceControl is the picture box on which the context menu was opened. The species
        ' picture takes any clipboard image; the map branch uses GetJPGFromClipBoard and also
        ' requires a non-Nothing image before anything is recorded.
        If mnuPicture.SourceControl Is picAbbildung Then
            If GetImageFromClipBoard(oImage) Then SetArtenBild(oImage)
        ElseIf GetJPGFromClipBoard(oImage) AndAlso oImage IsNot Nothing Then
            SetArtenBild(oImage)
        End If
    End Sub

    Private Sub DeletePicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeletePicture.Click
        ' Nothing makes SetArtenBild record an empty name, so the picture or map is deleted only
        ' when the dialog is confirmed with OK.
        SetArtenBild(Nothing)
    End Sub

    ''' <summary>
    ''' Merkt das neue Bild (oder die Karte) als JPEG-Datei im Temp-Ordner vor; ein leerer Name löscht es bei OK.
    ''' </summary>
    Private Sub SetArtenBild(ByVal oImage As Image)
        Dim sVorgemerkt As String = String.Empty
        If oImage IsNot Nothing Then
            ' GetTempFileName creates a new empty file with a unique name, which is then
            ' overwritten with the JPEG bytes; nothing in the species folder or the record changes
            ' until OK.
            sVorgemerkt = System.IO.Path.GetTempFileName
            System.IO.File.WriteAllBytes(sVorgemerkt, GetJPGBytes(oImage))
        End If
        ' Only the map picture box selects the map; any other source control, including none, is
        ' treated as the species picture.
        If mnuPicture.SourceControl Is picVerbreitung Then
            sNewVerbreitungskarteName = sVorgemerkt
            picVerbreitung.Image = oImage
        Else
            sNewPictureName = sVorgemerkt
            picAbbildung.Image = oImage
        End If
    End Sub
#End Region

#Region "Körpermaße"
    ''' <summary>
    ''' Liest ABMESSUNG (die Gruppe als XML) in die Auswahl und die Tabelle; leer heißt keine Körpermaße.
    ''' </summary>
    Private Sub SetAbmessung(ByVal sAbmessung As String)
        Dim xGruppe As XElement = Nothing
        ' An empty column means no measurements. Any other value must be well-formed XML, and its
        ' root name selects the group.
        If sAbmessung <> String.Empty Then xGruppe = XElement.Parse(sAbmessung)
        If xGruppe Is Nothing Then
            comAbmessung.SelectedIndex = 0
        Else
            ' FindIndex returns -1 for a root name that is not in the list, and Math.Max turns
            ' that into 0, the no-measurements entry. A stored Wale group gives index 7: entry 0
            ' is the no-measurements item and Wale is the seventh group of the template.
            comAbmessung.SelectedIndex = Math.Max(0, oAbmessungDatasource.FindIndex(Function(oAbmessung) oAbmessung.Abmessung = xGruppe.Name.LocalName))
        End If
        ' Setting SelectedIndex raises Abmessung_SelectedIndexChanged, which shows an empty copy
        ' of the template group. This call must come after it so the stored group with its Min and
        ' Max values replaces that copy.
        ZeigeAbmessung(xGruppe)
    End Sub

    ''' <summary>
    ''' Die Gruppe mit den Min- und Max-Werten der Tabelle als XML; leer ohne Körpermaße.
    ''' </summary>
    Private Function GetAbmessung() As String
        If xAbmessung Is Nothing Then Return String.Empty
        ' Each Min or Max box carries its measure element in Tag and the attribute name in Name,
        ' so the text lands in the matching attribute of xAbmessung. For example, 3 typed in the
        ' Min box of Gewicht gives Min="3". An empty box writes an empty attribute rather than
        ' removing it.
        For Each oBox As TextBox In TableLayoutPanel1.Controls.OfType(Of TextBox)()
            CType(oBox.Tag, XElement).SetAttributeValue(oBox.Name, oBox.Text)
        Next
        ' DisableFormatting writes the group on one line without indentation, which is the form
        ' stored in the record.
        Return xAbmessung.ToString(SaveOptions.DisableFormatting)
    End Function

    ''' <summary>
    ''' Eine Zeile je Maß der Gruppe: Name und Einheit, ein Feld für Min und eines für Max.
    ''' </summary>
    Private Sub ZeigeAbmessung(ByVal xGruppe As XElement)
        xAbmessung = xGruppe
        ' The table is rebuilt from scratch on every call, so rows of a previously shown group
        ' never mix with the new one.
        TableLayoutPanel1.Controls.Clear()
        lblAbmessungGruppierung.Text = String.Empty
        If xGruppe Is Nothing Then Exit Sub
        lblAbmessungGruppierung.Text = GetRessoureString("szPrintGruppe" & xGruppe.Name.LocalName)
        Dim iZeile As Integer = 0
        For Each xMass As XElement In xGruppe.Elements
            ' Column 0 holds the label, 1 the Min box and 2 the Max box, one row per measure.
            ' Underscores become spaces, so Schädellänge_CBL in mm reads "Schädellänge CBL (mm)".
            ' A group without measures, such as Schlangen, gets its heading but no rows.
            TableLayoutPanel1.Controls.Add(New Label With {.Text = xMass.Name.LocalName.Replace("_", " ") & " (" & xMass.@Einheit & ")", .AutoSize = True}, 0, iZeile)
            ' The names Min and Max are also the attribute names GetAbmessung writes back, so they
            ' must match the template's attributes.
            TableLayoutPanel1.Controls.Add(New TextBox With {.Name = "Min", .Text = xMass.@Min, .Tag = xMass}, 1, iZeile)
            TableLayoutPanel1.Controls.Add(New TextBox With {.Name = "Max", .Text = xMass.@Max, .Tag = xMass}, 2, iZeile)
            iZeile += 1
        Next
    End Sub

    Private Sub Abmessung_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comAbmessung.SelectedIndexChanged
        Dim oAbmessung As TAbmessung = TryCast(comAbmessung.ComboBox.SelectedItem, TAbmessung)
        ' TryCast yields Nothing when no item is selected; that case and the no-measurements entry
        ' both clear the table.
        If oAbmessung Is Nothing OrElse oAbmessung.Abmessung = szNoAbmessung Then
            ZeigeAbmessung(Nothing)
        Else
            ' The New XElement copy keeps edits off the shared template, so another record or
            ' another selection starts again from empty Min and Max values. Choosing a group
            ' discards the values of the group shown before.
            ZeigeAbmessung(New XElement(oXMLAbmessung.Element(oAbmessung.Abmessung)))
        End If
    End Sub

    Private Sub DeleteAbmessung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAbmessung.Click
        ' Setting index 0 raises the change handler only if the index actually changes; the
        ' explicit call below clears the table also when the no-measurements entry was already
        ' selected.
        comAbmessung.SelectedIndex = 0
        ZeigeAbmessung(Nothing)
    End Sub
#End Region

#Region "Anlagen"
    Private Sub AnhangAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnlageInsert.Click, mnuAnhangAdd.Click
        AnhangEinfügen(sNewAnhangName, dgvArtenAnhangView)
    End Sub

    Private Sub AnhangDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnlageLöschen.Click, mnuAnhangDelete.Click
        AnhangLöschen(sNewAnhangName, dgvArtenAnhangView)
    End Sub

    Private Sub AnhangPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnlagePreview.Click, mnuAnhangPreview.Click
        AnhangPreview(sNewAnhangName, dgvArtenAnhangView)
    End Sub

    Private Sub AnhangExtract_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnlageAuschecken.Click, mnuAnhangExtract.Click
        AnhangAuschecken(sNewAnhangName, dgvArtenAnhangView)
    End Sub

    Private Sub AnlageZipFileLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnlageZipFileLöschen.Click
        AnhangZipLöschen(sNewAnhangName, dgvArtenAnhangView)
    End Sub
#End Region

    ''' <summary>
    ''' Die IUCN-Seite der Art zur Id in txtArtenIUCN; ohne Id eine Meldung.
    ''' </summary>
    Private Sub IUCNSeite(ByVal sUrl As String)
        If txtArtenIUCN.Text.Trim = String.Empty Then
            VertebrataMessage(GetRessoureString("szErrorKeineIUCNId"))
        Else
            ' The trimmed Id is escaped with EscapeDataString and appended to the given base
            ' address, so spaces or other reserved characters in the box cannot break the address.
            StarteProzess(sUrl & Uri.EscapeDataString(txtArtenIUCN.Text.Trim))
        End If
    End Sub

    Private Sub IUCNNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIUCNNormal.Click
        IUCNSeite("https://www.iucnredlist.org/details/")
    End Sub

    Private Sub IUCNMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIUCNMap.Click
        IUCNSeite("https://maps.iucnredlist.org/map.html?id=")
    End Sub

    ''' <summary>
    ''' Die Seite der Art mit den Werten, die jetzt im Editor stehen, samt vorgemerktem Bild und Karte.
    ''' </summary>
    Private Sub Preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Dim oFelder As Dictionary(Of Control, String) = GetArtenFelder()
        ' Resolves a column name the way the saved record would look: the measurement column from
        ' the table, columns with an editor control from that control's current text, and any
        ' other column from the stored record.
        Dim GetFeld As Func(Of String, String) = Function(sFeld)
                                                     If sFeld = szAbmessung Then Return GetAbmessung()
                                                     If oFelder.ContainsValue(sFeld) Then Return oFelder.First(Function(oFeld) oFeld.Value = sFeld).Key.Text
                                                     Return drvArten(sFeld).ToString
                                                 End Function
        ' If with two arguments returns sNewPictureName unless it is Nothing, so a pending picture
        ' shows from its temporary file, a deleted one passes an empty name, and an unchanged one
        ' uses the stored JPEG path.
        Dim sBild As String = If(sNewPictureName, sArtenAnhangPath & GetGattungArt() & szExtensionJPG)
        Dim oKarte As Object = drvArten(VertrebrataOrdnung.szVerbreitungskarte)
        ' A changed map is taken from the picture box as JPEG bytes; otherwise the stored column
        ' value is used.
        If sNewVerbreitungskarteName IsNot Nothing Then oKarte = GetJPGBytes(picVerbreitung.Image)
        ArtenSeiteAnzeigen(GetFeld, sBild, oKarte)
    End Sub

    Private Sub RichText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuRTFUndo.Click, mnuRTFRedo.Click, mnuRTFCut.Click, mnuRTFCopy.Click, mnuRTFPaste.Click, mnuRTFLöschen.Click, mnuSelectAll.Click
        ' The sender is passed on so RichTextBefehl can tell which of the shared menu items was
        ' clicked.
        RichTextBefehl(sender)
    End Sub

    Private Sub RichText_LinkClicked(ByVal sender As Object, ByVal e As LinkClickedEventArgs) Handles rbArtenCopyrightBild.LinkClicked, rbArtenCopyrightKarte.LinkClicked, rbArtenReferenzen.LinkClicked
        StarteProzess(e.LinkText)
    End Sub

End Class

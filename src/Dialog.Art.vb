Imports System.Xml
Imports VB = Microsoft.VisualBasic
Imports VertebrataApp.modGeneral
Imports VertebrataApp.patTools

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
        Dim myHelpProvider As CustomHelpProvider = New CustomHelpProvider With {.HelpNamespace = "Enzyclopady.chm"}

        ' With HelpNavigator.TopicId the keyword is read as a numeric topic ID, which is why each
        ' number is passed through CStr. The IDs run 5500 to 5506 in the order the tabs are
        ' registered here.
        myHelpProvider.SetHelpNavigator(tabDaten, HelpNavigator.TopicId)
        myHelpProvider.SetHelpKeyword(tabDaten, CStr(5500))

        myHelpProvider.SetHelpNavigator(tabAbbildung, HelpNavigator.TopicId)
        myHelpProvider.SetHelpKeyword(tabAbbildung, CStr(5501))

        myHelpProvider.SetHelpNavigator(tabVerbreitung, HelpNavigator.TopicId)
        myHelpProvider.SetHelpKeyword(tabVerbreitung, CStr(5502))

        myHelpProvider.SetHelpNavigator(tabLebensweise, HelpNavigator.TopicId)
        myHelpProvider.SetHelpKeyword(tabLebensweise, CStr(5503))

        myHelpProvider.SetHelpNavigator(tabReferenzen, HelpNavigator.TopicId)
        myHelpProvider.SetHelpKeyword(tabReferenzen, CStr(5504))

        ' tabKörpermasse holds the measurements chosen through comAbmessung and gets its own
        ' topic, 5505.
        myHelpProvider.SetHelpNavigator(tabKörpermasse, HelpNavigator.TopicId)
        myHelpProvider.SetHelpKeyword(tabKörpermasse, CStr(5505))

        myHelpProvider.SetHelpNavigator(tabAnlagen, HelpNavigator.TopicId)
        myHelpProvider.SetHelpKeyword(tabAnlagen, CStr(5506))

    End Sub

End Class

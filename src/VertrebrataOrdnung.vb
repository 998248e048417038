''' <summary>
''' Die Einteilungsdatenbank: eine Tabelle VERTEBRATA_ORDNUNG, ein Datensatz je Gruppe des Baums.
''' </summary>
Public Class VertrebrataOrdnung
    Inherits DataSet

    Public Const szTabelle As String = "VERTEBRATA_ORDNUNG"
    Public Const szVerbreitungskarte As String = "VERBREITUNGSKARTE"

    ''' <summary>
    ''' The constructor adds the table, so each new instance starts with the same empty columns.
    ''' </summary>
    Public Sub New()
        Dim oTable As DataTable = Tables.Add(szTabelle)
        For Each sColumn As String In {szHierarchie, szEnglischerName, szDeutscherName, szBeschreiber, szLastEdit,
                                       szKommentar, szSynonyme, szMerkmale, szKörperbau, szFortpflanzung,
                                       szLebensweise, szNahrung, szReferenz, szVerbreitung, szCopyrightBild, szCopyrightKarte}
            oTable.Columns.Add(sColumn, GetType(String))
        Next
        ' The distribution map is the only binary column; all others hold strings.
        oTable.Columns.Add(szVerbreitungskarte, GetType(Byte()))
        ' Keying on the hierarchy name lets Rows.Find look a record up by it, and a second row
        ' with the same name is refused.
        oTable.PrimaryKey = {oTable.Columns(szHierarchie)}
    End Sub

End Class

''' <summary>
''' Maps integer rank codes to comma-separated name triples and answers which codes relate to a
''' given code. The constructor fills the dictionary once. GetKlassifikationName and
''' GetKlassifikationNumber translate in either direction through the column chosen by
''' nlsKlassifikation. The two range functions return fixed code lists, which
''' GetKlassifikationString or GetKlassifikationArray can turn into names. Codes are grouped by
''' tens: 1x for class ranks, 2x for orders, 3x for families and 4x for tribe and genus ranks.
''' </summary>
Friend Class Ordnung

    ''' <summary>
    ''' The key is the rank code; the value holds three names separated by commas, in the column
    ''' order given at the top of the constructor.
    ''' </summary>
    Dim OrdnungList As New Dictionary(Of Integer, String)

    Public Sub New()
        'Ordnung, Latein, deutsch, english
        'Stamm
        'Subklasse Deuterostomia
        OrdnungList.Add(5, "Subphylum,Unterstamm,Subphylum")

        'Subklasse Gnathostomata
        'Klasse  Agnatha
        'Klasse  Chondrichthyes
        'Klasse  Osteichthyes
        'Klasse  Tetrapoda
        OrdnungList.Add(10, "Classis,Klasse,Class")
        'Unterklasse Teleostomi
        OrdnungList.Add(11, "Subclassis,Unterklasse,Subclass")

        'Teilklasse Tetrapoda
        OrdnungList.Add(12, "Infraclassis,Teilklasse,Infraclass")

        'Überordung  Dinosauria
        'Überordung  Archosauria
        'Überordung  Eutheria
        'Überordnung Theria
        OrdnungList.Add(20, "Superordo,Überordnung,Superorder")

        'Ordnung     Glires
        'Ordnung     Carnivora
        OrdnungList.Add(21, "Ordo,Ordnung,Order")

        'Unterordnung
        OrdnungList.Add(22, "Subordo,Unterordnung,Suborder")

        'Teilordnung
        OrdnungList.Add(23, "Infraordo,Teilordnung,Infraorder")

        'Kleinordnung
        OrdnungList.Add(24, "Parvordo,Kleinordnung,Parvorder")

        'Überfamilie
        OrdnungList.Add(30, "Superfamilia,Überfamilie,Superfamily")

        'Familie
        OrdnungList.Add(31, "Familia,Familie,Family")

        'Unterfamilie
        OrdnungList.Add(32, "Subfamilia,Unterfamilie,Subfamily")

        'Gattungsgruppe
        'Gattungsgruppe Cyodontini
        OrdnungList.Add(40, "Tribus,Gattungsgruppe,Tribe")

        'Gattung
        OrdnungList.Add(41, "Genus,Gattung,Genus")

        'Untergattung
        OrdnungList.Add(42, "Subgenus,Untergattung,Subgenus")


    End Sub

    Public Function GetKlassifikationName(ByVal index As Integer) As String
        Dim sList() As String
        ' The indexer throws KeyNotFoundException for a code not in the dictionary, such as the 0
        ' the range functions can return, and nlsKlassifikation must be 0, 1 or 2. With column 1,
        ' code 21 yields Ordnung.
        sList = OrdnungList(index).Split(","c)
        Return sList(nlsKlassifikation)
    End Function

    Public Function GetKlassifikationNumber(ByVal s As String) As Integer
        Dim sList() As String
        ' Linear reverse lookup with an exact, case-sensitive match in the selected column; with
        ' column 1, Ordnung gives 21. Unknown text gives 0, which is not a key.
        For Each kvp As KeyValuePair(Of Integer, String) In OrdnungList
            sList = kvp.Value.Split(","c)
            If sList(nlsKlassifikation) = s Then Return kvp.Key
        Next
        Return 0
    End Function

    Public Function GetKlassifikationString(ByVal aRange As ArrayList) As String
        Dim sString As String = ""
        For Each i As Integer In aRange
            ' Each name is followed by vbCr, including the last one; an empty list gives an empty
            ' string.
            sString = sString & GetKlassifikationName(i) & vbCr
        Next
        Return sString
    End Function

    Public Function GetKlassifikationArray(ByVal oArray As ArrayList) As ArrayList
        Dim aNewArray As New ArrayList
        ' Keeps the input order; every element must convert to Integer.
        For Each i As Integer In oArray
            aNewArray.Add(GetKlassifikationName(i))
        Next
        Return aNewArray
    End Function

    'Liefert alle anderen übergegeordneten Gruppen und die direkt untergeordnete Gruppe der angegebenen
    Public Function GetKlassifikationRange(ByVal iIndex As Integer) As ArrayList
        Dim aRange As New ArrayList
        ' All returned codes are higher than iIndex and stop at the next main rank: 10 reaches up
        ' to 21, 21 up to 31, and 31 up to 41. Codes without a case, such as 5 and 42, give a
        ' single 0, which callers must filter out before calling GetKlassifikationName.
        Select Case iIndex
            Case 10  'classis
                aRange.AddRange({11, 12, 20, 21})
            Case 11  'subclassis
                aRange.AddRange({12, 20, 21})
            Case 12  'infraclassis
                aRange.AddRange({20, 21})
            Case 20  'superordo
                aRange.AddRange({21})
            Case 21  'ordo
                aRange.AddRange({22, 23, 24, 30, 31})
            Case 22  'subordo
                aRange.AddRange({23, 24, 30, 31})
            Case 23  'infraordo
                aRange.AddRange({24, 30, 31})
            Case 24  'parvordo
                aRange.AddRange({30, 31})
            Case 30  'superfamilia
                aRange.AddRange({31})
            Case 31  'familia
                aRange.AddRange({32, 40, 41})
            Case 32  'subfamilia
                aRange.AddRange({40, 41})
            Case 40  'tribus
                aRange.AddRange({41})
            Case 41  'genus
                aRange.AddRange({42})
            Case Else
                aRange.AddRange({0})
        End Select

        Return aRange
    End Function

    'Liefert die Gruppierungen, die zwischen dem ausgewählten Knoten und dem übergeordneten Knoten
    'eingefügt werden soll
    Public Function GetKlassifikationInsertRange(ByVal iIndex As Integer) As ArrayList
        Dim aRange As New ArrayList
        ' All returned codes are lower than iIndex; for example, 21 gives 10, 11, 12 and 20. Codes
        ' 5 and 10 and any unknown code give a single 0.
        Select Case iIndex
            Case 11  'subclassis
                aRange.AddRange({10})
            Case 12  'infraclassis
                aRange.AddRange({10, 11})
            Case 20  'superordo
                aRange.AddRange({10, 11, 12})
            Case 21  'ordo
                aRange.AddRange({10, 11, 12, 20})
            Case 22  'subordo
                aRange.AddRange({10, 11, 12, 20, 21})
            Case 23  'infraordo
                aRange.AddRange({10, 11, 20, 21, 22})
            Case 24  'parvordo
                aRange.AddRange({10, 11, 20, 21, 22, 23})
            Case 30  'superfamilia
                aRange.AddRange({20, 21, 22, 23, 24})
            Case 31  'familia
                aRange.AddRange({20, 21, 22, 23, 24, 30})
            Case 32  'subfamilia
                aRange.AddRange({20, 21, 22, 23, 24, 30, 31})
            Case 40  'tribus
                aRange.AddRange({30, 31})
            Case 41  'genus
                aRange.AddRange({30, 31, 40})
            Case 42  'subgenus
                aRange.AddRange({30, 31, 40, 41})
            Case Else
                aRange.AddRange({0})
        End Select

        Return aRange
    End Function
End Class

''' <summary>
''' Loads an XML file whose root holds Klassifikation elements, each carrying Id, CreationDate,
''' ModifikationDate and Comment attributes around a nested tree, and moves one such tree between
''' the XML and a TreeView. LoadKlassifikation selects an entry through GetHierarchie and fills the
''' view. SaveKlassifikation converts the view back and overwrites the current entry, while
''' SaveKlassifikationAs appends it as a new one; both then write the whole file. ModifyComment,
''' Delete and Add rebuild the ContentList summary and the highest Id afterwards. Load must succeed
''' before any other call, because every method works on the loaded root.
''' </summary>
Public Class Hierarchie

    ''' <summary>
    ''' Root element of the loaded file; every query and edit works on it directly, and Save writes
    ''' it back whole. It is Nothing before Load and after a failed Load, so calls that enumerate it
    ''' fail until a Load succeeds.
    ''' </summary>
    Dim oHierarchie As XElement
    ''' <summary>
    ''' One summary row per Klassifikation element, cleared and refilled by CreateContentList after
    ''' Load, ModifyComment, Delete and Add.
    ''' </summary>
    Private _oList As New List(Of HierarchieList)

    Private _Filename As String
    Private ReadOnly Property Filename() As String
        Get
            Return _Filename
        End Get
    End Property

    ''' <summary>
    ''' Largest numeric Id among the Klassifikation elements as computed by CreateIndex, 0 when
    ''' there are none; Add numbers new entries from it.
    ''' </summary>
    Private _HoechsterIndex As Integer
    Private ReadOnly Property HoechsterIndex() As Integer
        Get
            Return _HoechsterIndex
        End Get
    End Property

    Private _HierarchieName As String
    Public ReadOnly Property HierarchieName() As String
        Get
            Return _HierarchieName
        End Get
    End Property

    Private _HierarchieShortName As String
    Public ReadOnly Property HierarchieShortName() As String
        Get
            Return _HierarchieShortName
        End Get
    End Property

    Private _CurrentKlassifikationName As String
    Public ReadOnly Property CurrentKlassifikationName() As String
        Get
            Return _CurrentKlassifikationName
        End Get
    End Property

    Private _CurrentKlassifikationID As Integer
    Public ReadOnly Property CurrentKlassifikationID() As Integer
        Get
            Return _CurrentKlassifikationID
        End Get
    End Property

    Private _CurrentKlassifikationCreationDate As String
    Public ReadOnly Property CurrentKlassifikationCreationDate() As String
        Get
            Return _CurrentKlassifikationCreationDate
        End Get
    End Property

    Private _CurrentKlassifikationModifikationDate As String
    Public ReadOnly Property CurrentKlassifikationModifikationDate() As String
        Get
            Return _CurrentKlassifikationModifikationDate
        End Get
    End Property

    Private _CurrentKlassifikationComment As String
    Public ReadOnly Property CurrentKlassifikationComment() As String
        Get
            Return _CurrentKlassifikationComment
        End Get
    End Property

    Public Sub Load(ByVal sFilename As String)

        Try
            oHierarchie = XElement.Load(sFilename)
            _Filename = sFilename
            _HierarchieName = oHierarchie.Name.ToString
            ' The short name is the root name up to the first underscore, so a root named Abc_Def
            ' gives Abc; without an underscore it is the whole name.
            _HierarchieShortName = Split(HierarchieName, "_")(0)
            ' The list and index are rebuilt only after the XML has loaded, so a failed load
            ' leaves their previous contents in place.
            CreateContentList()
            CreateIndex()

        Catch ex As Exception
            VertebrataMessage(String.Format(GetRessoureString("szErrorKlassifikationLoadError"), vbCr, ex.Message, vbCr, sFilename))
            oHierarchie = Nothing
        End Try
    End Sub

    Public Function Save(ByRef sError As String) As Boolean
        Try
            ' Writes the whole root to the path remembered by Load, so every entry is saved and
            ' not only the current one; a failure returns False with the message in sError.
            oHierarchie.Save(Filename)
            Return True
        Catch ex As Exception
            sError = ex.Message
            Return False
        End Try
    End Function

    Public Function LoadKlassifikation(ByVal iIndex As Integer, ByRef TheTreeView As TreeView, _
                                       ByRef sComment As String) As Boolean
        'Load Tree
        Try
            Dim oKlassifikation As XElement
            ' GetHierarchie also sets the current Id, dates and comment on a match. When nothing
            ' matches it returns Nothing, FillTreeView then throws, and the catch sets the current
            ' Id to -1, leaving the tree empty because it was cleared first.
            oKlassifikation = GetHierarchie(iIndex)
            TheTreeView.Nodes.Clear()
            FillTreeView(TheTreeView.Nodes, oKlassifikation)
            ' The current name is the file's short name, the same for every entry.
            _CurrentKlassifikationName = HierarchieShortName
            sComment = CurrentKlassifikationComment
        Catch ex As Exception
            _CurrentKlassifikationID = -1
            Return False
        End Try

        Return True
    End Function

    Public Function SaveKlassifikation(ByRef TheTreeView As TreeView) As Boolean
        Dim sError As String = ""

        Try
            Dim oXmlDoc As New System.Xml.XmlDocument
            oXmlDoc.LoadXml("<Klassifikation></Klassifikation>")

            ' Mirrors the tree under a temporary Klassifikation root.
            SaveNodesNew(oXmlDoc.DocumentElement, TheTreeView.Nodes)

            ' InnerXml is the mirrored nodes without the temporary root, and XElement.Parse needs
            ' exactly one root there. Only a tree with a single top-level node passes this line;
            ' anything else is caught and reported.
            Dim oKlassifikation As XElement = XElement.Parse(oXmlDoc.FirstChild.InnerXml)
            ' Overwrites the version last selected through GetHierarchie or Add. Without it (the Id is -1 after a
            ' failed load) nothing is saved and the failure is reported.
            If Not Replace(CurrentKlassifikationID, oKlassifikation) Then
                Throw New Exception(GetRessoureString("szErrorKeineKlassifikation"))
            End If

            If Not Save(sError) Then
                Throw New Exception(sError)
            End If

            MainForm.WriteStatusLeiste(GetRessoureString("szKlassifikationStatuszeileSave"))
            Return True
        Catch ex As Exception
            VertebrataMessage(String.Format(GetRessoureString("szErrorKlassifikationSaveError"), _
                                            vbCr, Filename, vbCr, ex.Message))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Converts the tree as SaveKlassifikation does, but appends the result as a new entry with the
    ''' given comment. Add makes that entry current, so a later SaveKlassifikation overwrites it.
    ''' </summary>
    Public Sub SaveKlassifikationAs(ByRef TheTreeView As TreeView, ByVal sComment As String)
        Dim sError As String = ""

        Try
            Dim oXmlDoc As New System.Xml.XmlDocument
            oXmlDoc.LoadXml("<Klassifikation></Klassifikation>")

            SaveNodesNew(oXmlDoc.DocumentElement, TheTreeView.Nodes)

            Dim oKlassifikation As XElement = XElement.Parse(oXmlDoc.FirstChild.InnerXml)
            If Not Add(oKlassifikation, sComment, sError) Then
                Throw New Exception(sError)
            End If
            If Not Save(sError) Then
                Throw New Exception(sError)
            End If

            MainForm.WriteStatusLeiste(GetRessoureString("szKlassifikationStatuszeileSave"))

        Catch ex As Exception
            VertebrataMessage(String.Format(GetRessoureString("szErrorKlassifikationSaveError"), _
                                            vbCr, Filename, vbCr, ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Returns the live list rather than a copy, so callers see its contents change whenever it is
    ''' rebuilt.
    ''' </summary>
    Public ReadOnly Property ContentList() As List(Of HierarchieList)
        Get
            Return _oList
        End Get
    End Property

    Public ReadOnly Property GetHoechsterIndex() As Integer
        Get
            Return _HoechsterIndex
        End Get
    End Property

    Public Function GetHierarchie(ByVal i As Integer) As XElement
        For Each xh In oHierarchie.Elements("Klassifikation")
            ' Ids are compared as numbers, so the stored text 0003 matches 3. Only a match updates
            ' the current fields; otherwise they keep the values of the previous selection.
            If CInt(xh.@Id) = i Then
                _CurrentKlassifikationID = CInt(xh.@Id)
                _CurrentKlassifikationCreationDate = xh.@CreationDate
                _CurrentKlassifikationModifikationDate = xh.@ModifikationDate
                _CurrentKlassifikationComment = xh.@Comment
                Return xh
            End If
        Next
        Return Nothing
    End Function

    Public Function ModifyComment(ByVal i As Integer, ByVal sComment As String) As Boolean
        For Each xh In oHierarchie.Elements("Klassifikation")
            If CInt(xh.@Id) = i Then
                ' Changes only the first matching entry's comment. Neither its modification date
                ' nor CurrentKlassifikationComment is updated, and True is returned even when no
                ' Id matched.
                xh.@Comment = sComment
                Exit For
            End If
        Next
        'Modify List
        CreateContentList()
        CreateIndex()
        Return True
    End Function

    Public Function Delete(ByVal i As Integer) As Boolean

        Try
            For Each xh In oHierarchie.Elements("Klassifikation")
                If CInt(xh.@Id) = i Then
                    ' Exit For stops the loop right after Remove, so the enumeration never
                    ' advances from the detached element, and only the first match is deleted.
                    xh.Remove()
                    Exit For
                End If
            Next
        Catch ex As Exception
            Return False
        End Try
        'Modify List
        CreateContentList()
        CreateIndex()
        Return True
    End Function

    Public Function Add(ByVal NewNode As XElement, ByVal sComment As String, ByRef sError As String) As Boolean
        Try
            Dim AddHierarchie As XElement = New XElement("Klassifikation")
            AddHierarchie.Add("")
            With AddHierarchie
                ' New Ids are one above the highest existing one, padded to four digits: with a
                ' highest Id of 7 the new Id is 0008. Deleting the highest entry lets its number
                ' be used again.
                .@Id = Format(GetHoechsterIndex + 1, "0000")
                ' Dates are stored as text in the current culture's short date format.
                .@CreationDate = Now.Date.ToShortDateString
                .@ModifikationDate = Now.Date.ToShortDateString
                .@Comment = sComment
            End With
            AddHierarchie.Add(NewNode)
            oHierarchie.Add(AddHierarchie)
            'Modify List
            _CurrentKlassifikationID = CInt(AddHierarchie.@Id)
            _CurrentKlassifikationCreationDate = AddHierarchie.@CreationDate
            _CurrentKlassifikationModifikationDate = AddHierarchie.@ModifikationDate
            _CurrentKlassifikationComment = AddHierarchie.@Comment
            CreateContentList()
            CreateIndex()
            Return True
        Catch ex As Exception
            sError = ex.Message
            Return False
        End Try
    End Function

    Public Function Replace(ByVal i As Integer, ByVal NewNode As XElement) As Boolean

        Try
            For Each xh In oHierarchie.Elements("Klassifikation")
                If CInt(xh.@Id) = i Then
                    ' ReplaceNodes swaps the entry's whole content for the new tree while its
                    ' attributes stay, and only the modification date is refreshed. ContentList is
                    ' not rebuilt here, so its row keeps the previous date until the next rebuild.
                    xh.@ModifikationDate = Now.Date.ToShortDateString
                    xh.ReplaceNodes(NewNode)
                    Return True
                End If
            Next
        Catch ex As Exception
            Return False
        End Try

        ' No entry with that Id gives False.
        Return False
    End Function

    Private Function CreateContentList() As Boolean

        ' Clearing first keeps each entry listed once after repeated rebuilds; attribute values
        ' are copied as raw text, so Ids keep their leading zeros.
        _oList.Clear()
        Try
            For Each xh In oHierarchie.Elements("Klassifikation")
                _oList.Add(New HierarchieList(xh.@Id, xh.@CreationDate, _
                                              xh.@ModifikationDate, xh.@Comment))
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub CreateIndex()
        ' Starting at 0 means an empty file yields 0, and the first Add then gets Id 0001.
        Dim MaxIndex As Integer = 0

        For Each xh In oHierarchie.Elements("Klassifikation")
            If CInt(xh.@Id) > MaxIndex Then
                MaxIndex = CInt(xh.@Id)
            End If
        Next
        _HoechsterIndex = MaxIndex
    End Sub

    Private Sub FillTreeView(ByVal CurrentNodes As TreeNodeCollection, ByVal oNode As XElement)
        For Each xn As XElement In oNode.Nodes
            ' The first attribute must hold an integer, as the tag attribute written by
            ' SaveNodesNew does. It picks the images by tens: for 21 the image index is 2 and the
            ' selected image is 6; the number is also kept in Tag.
            Dim i = CInt(xn.FirstAttribute.Value)
            ' The element name becomes both the key and the text of the node.
            Dim NewNode As TreeNode = CurrentNodes.Add(xn.Name.ToString, _
                                                       xn.Name.ToString, i \ 10, i \ 10 + 4)
            NewNode.Tag = i
            ' Recursion fills the children depth-first, so the view mirrors the XML nesting.
            FillTreeView(NewNode.Nodes, xn)
        Next

    End Sub
    Private Sub SaveNodesNew(ByVal xNode As System.Xml.XmlNode, _
                             ByVal CurrentNodes As TreeNodeCollection)
        For Each tn As TreeNode In CurrentNodes
            ' The node text becomes the element name, so it has to be a valid XML name or
            ' CreateElement throws.
            Dim n As System.Xml.XmlElement = xNode.OwnerDocument.CreateElement(tn.Text)
            ' The Tag is written as the only attribute, named tag, which FillTreeView reads back
            ' as the first attribute.
            n.SetAttribute("tag", CStr(tn.Tag))
            ' AppendChild returns the appended element, which becomes the parent for the node's
            ' children.
            SaveNodesNew(xNode.AppendChild(n), tn.Nodes)
        Next
    End Sub

End Class

''' <summary>
''' Flat row holding one entry's Id, creation date, modification date and comment, all as text taken
''' from the XML attributes.
''' </summary>
Public Class HierarchieList
    Public Property Id As String
    Public Property Erstellt As String
    Public Property Geändert As String
    Public Property Kommentar As String

    Public Sub New(ByVal sId As String, ByVal sCreationdate As String, ByVal sModifikationdate As String, _
                   ByVal sComment As String)
        Id = sId
        Erstellt = sCreationdate
        Geändert = sModifikationdate
        Kommentar = sComment
    End Sub
End Class

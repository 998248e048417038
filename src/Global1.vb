' Shared state and helpers for a program that keeps species and order records in DataTables, with
' pictures and ZIP attachment archives stored as files named after each record's key.
' ModifyDirectoryStructure must run before any helper that builds a file name from the path
' fields, and LocRM must be set before GetRessoureString can return real text. The ZIP helpers
' open an archive, change or read it, and rebuild the attachment list from its entries through
' CreateList, so the caller always gets the archive's state after the change. Renaming a key goes
' through ChangeOrdnungDatabase or ChangeArtenDatabase, which rename the matching files on disk or
' rewrite the matching rows. User messages go through the VertebrataMessage wrappers.
Imports Ionic.Zip

Module Global1

    Public Enum TStatus
        Latein = 0
        Deutsch = 1
        Englisch = 2
    End Enum

    Public Enum TNLS
        de = 0
        en = 1
    End Enum

    ''' <summary>
    ''' Selects the language of the fallback text that GetRessoureString returns when a resource
    ''' lookup throws.
    ''' </summary>
    Public nlsLanguage As TNLS = TNLS.de
    Public nlsKlassifikation As TStatus
    Public LocRM As System.Resources.ResourceManager
    Public sKlassifikationPath As String = ""
    Public sArtenAnhangPath As String = ""
    Public sOrdnungAnhangPath As String = ""
    Public sArtenPath As String = ""
    Public sOrdnungPath As String = ""
    Public sExportImportPath As String = ""
    Public Class TPrintTable
        Public DBItem As String
        Public LOCString As String

        Public Sub New(a As String, b As String)
            DBItem = a
            LOCString = b
        End Sub
    End Class
    Public Class LtPrintTable
        Inherits List(Of TPrintTable)
    End Class

    ''' <summary>
    ''' Column names offered for filtering species rows; the genus column comes first.
    ''' </summary>
    Public aArtenFilterlist() As String = {szLateinNameGattung _
                                           , szLateinNameArt _
                                           , szDeutscherName _
                                           , szEnglischerName}

    ''' <summary>
    ''' Column names offered for filtering order rows, with the hierarchy key first.
    ''' </summary>
    Public aOrdnungFilterlist() As String = {szHierarchie _
                                             , szEnglischerName _
                                             , szDeutscherName}

    Public oPrintBitMap As Bitmap
    Public bOrdnungDatenbankOpen As Boolean = False
    Public bArtenDatenbankOpen As Boolean = False
    Public bOrdnungRecordModified As Boolean = False
    Public oOrdnungList As New Ordnung
    Public oHierarchie As New Hierarchie
    Public bKlassifikationModified As Boolean = False
    Public bArtenDatenbankModified As Boolean = False
    Public bOrdnungDatenbankModified As Boolean = False
    Public iOrdnungAnhangIndex As Integer = -1
    Public sCurrentKlassifikation As String = String.Empty
    Public sCurrentArtenFilter As String
    Public sOffeneDatenbank As String = String.Empty

    ''' <summary>
    ''' Only an exception reaches the Catch, for example when LocRM has not been set yet. A name
    ''' that is simply missing from the resources makes ResourceManager.GetString return Nothing,
    ''' not the error text.
    ''' </summary>
    Public Function GetRessoureString(ByVal sName As String) As String

        Try
            Return LocRM.GetString(sName)
        Catch ex As Exception
            Select Case nlsLanguage
                Case TNLS.de
                    Return "Fehler in der String Ressource" & vbCr & sName
                Case TNLS.en
                    Return "Error in Ressourcefile" & vbCr & sName
                Case Else
                    Return "Unknown Language!"
            End Select
        End Try

    End Function
    Public Sub VertebrataMessage(ByVal sMeldung As String)

        DialogInfo.ShowInfo(sMeldung)

    End Sub
    Public Function VertebrataMessageYesNo(ByVal sMeldung As String) As DialogResult

        Return DialogInfo.ShowInfoYesNo(sMeldung)

    End Function
    Public Function VertebrataMessageYesNoCancel(ByVal sMeldung As String) As DialogResult

        Return DialogInfo.ShowInfoYesNoCancel(sMeldung)

    End Function
    ''' <summary>
    ''' There is no Try here, so a missing or unreadable file throws to the caller. The file is read whole and
    ''' closed; the image keeps the stream in memory, which GDI+ reads from as long as the image lives.
    ''' </summary>
    Public Function GetImageFromFile(ByVal sFileName As String) As Image

        Return Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(sFileName)))

    End Function
    ''' <summary>
    ''' Encoding to JPEG in memory happens before oImage is assigned, so if encoding throws, oImage
    ''' keeps its old value and False is returned. The JPEG bytes are not handed back; oImage gets
    ''' the clipboard image itself.
    ''' </summary>
    Public Function GetImageFromClipBoard(ByRef oImage As Image) As Boolean

        Dim oStream As New System.IO.MemoryStream
        Dim oBuffer As Image

        Try
            If My.Computer.Clipboard.ContainsImage Then
                oBuffer = My.Computer.Clipboard.GetImage
                oBuffer.Save(oStream, System.Drawing.Imaging.ImageFormat.Jpeg)
                oImage = oBuffer
                GetImageFromClipBoard = True
            Else
                VertebrataMessage(GetRessoureString("szErrorClipBoardNoPicture"))
                GetImageFromClipBoard = False
            End If
        Catch ex As Exception
            VertebrataMessage(ex.Message)
            GetImageFromClipBoard = False
        End Try

    End Function
    ''' <summary>
    ''' The clipboard image is returned as it is, with no conversion. Unlike GetImageFromClipBoard,
    ''' oImage is set to Nothing on every False result, so callers can test it directly.
    ''' </summary>
    Public Function GetJPGFromClipBoard(ByRef oImage As Image) As Boolean

        Try
            If My.Computer.Clipboard.ContainsImage Then
                oImage = My.Computer.Clipboard.GetImage
                GetJPGFromClipBoard = True
            Else
                oImage = Nothing
                VertebrataMessage(GetRessoureString("szErrorClipBoardNoPicture"))
                GetJPGFromClipBoard = False
            End If
        Catch ex As Exception
            oImage = Nothing
            VertebrataMessage(GetRessoureString("szErrorClipBoard") & vbCr & ex.Message)
            GetJPGFromClipBoard = False
        End Try

    End Function
    ''' <summary>
    ''' Returns the text between the first and second apostrophe. For example "LATEINNAMEGATTUNG
    ''' like 'Felis'" yields "Felis". A non-empty filter must contain at least one apostrophe,
    ''' because item 1 of the split is read.
    ''' </summary>
    Public Function GetFilterNamefromFilter(ByVal sFilter As String) As String

        Dim sFilterItems() As String

        If sFilter = String.Empty Then
            GetFilterNamefromFilter = String.Empty
        Else
            sFilterItems = Split(sFilter, "'")
            If sFilterItems(1) <> String.Empty Then
                GetFilterNamefromFilter = sFilterItems(1)
            Else
                GetFilterNamefromFilter = String.Empty
            End If
        End If

    End Function
    ''' <summary>
    ''' The chosen folder is written to My.Settings so the next dialog opens there. Cancelling
    ''' returns False with an empty file name.
    ''' </summary>
    Public Function GetPictureFileName(ByRef sFilename As String) As Boolean

        Dim PictureDialog As New OpenFileDialog

        PictureDialog.Filter = szPictureFilter
        PictureDialog.InitialDirectory = My.Settings.szLastPicturePath
        If PictureDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                sFilename = PictureDialog.FileName
                My.Settings.szLastPicturePath = System.IO.Path.GetDirectoryName(sFilename)
                GetPictureFileName = True
            Catch ex As Exception
                sFilename = String.Empty
                GetPictureFileName = False
            End Try
        Else
            sFilename = String.Empty
            GetPictureFileName = False
        End If

    End Function
    ''' <summary>
    ''' Writes the picture to the temp folder as sPicture plus ".jpg" and returns that path through
    ''' sImageFile. An empty array writes no file but still returns True with the path set, so
    ''' callers that need the file must check that it exists.
    ''' </summary>
    Public Function GetImageFile(ByVal oImage As Byte(), sPicture As String, ByRef sImageFile As String) As Boolean

        sImageFile = System.IO.Path.GetTempPath() & sPicture & szExtensionJPG
        Try
            If oImage.Length > 0 Then
                ' The stream and bitmap are disposed once Save has written the file, so nothing
                ' keeps the bytes open.
                Using m As New System.IO.MemoryStream(oImage), bmpPicture As New Bitmap(m)
                    bmpPicture.Save(sImageFile, System.Drawing.Imaging.ImageFormat.Jpeg)
                End Using
            End If
        Catch ex As Exception
            VertebrataMessage("Fehler beim Speichern des Bildes" & vbCr & ex.Message)
            Return False
        End Try

        Return True

    End Function
    ''' <summary>
    ''' Working state for the recursive GetTagCount. Because it lives in module fields, only one
    ''' count can run at a time.
    ''' </summary>
    Private iGlobalTag As Integer
    Private iGlobalCount As Long
    ''' <summary>
    ''' Depth-first walk over every node and all its descendants. CInt of a node whose Tag is
    ''' Nothing gives 0, so untagged nodes are counted when the tag asked for is 0. A Tag that is
    ''' not numeric throws.
    ''' </summary>
    Private Sub GetTagCount(ByVal CurrentNodes As TreeNodeCollection)

        Dim oEnumerator As IEnumerator
        Dim oNode As TreeNode

        oEnumerator = CurrentNodes.GetEnumerator
        While oEnumerator.MoveNext
            oNode = oEnumerator.Current
            If CInt(oNode.Tag) = iGlobalTag Then
                iGlobalCount += 1
            End If
            GetTagCount(oNode.Nodes)
        End While

    End Sub
    ''' <summary>
    ''' Resets the shared counter before walking, so repeated calls do not add up. The result is
    ''' returned as text.
    ''' </summary>
    Public Function GetTagCounts(ByVal iTag As Integer, CurrentNodes As TreeNodeCollection) As String

        iGlobalCount = 0
        iGlobalTag = iTag
        GetTagCount(CurrentNodes)
        Return CStr(iGlobalCount)

    End Function
    Public Function SystemTime() As String

        Return Now.ToShortDateString & " " & Now.ToShortTimeString

    End Function
    ''' <summary>
    ''' The existing file is not overwritten. If the old file is missing or the new name is already
    ''' taken, nothing is moved and True is still returned. False means only that the move itself
    ''' threw.
    ''' </summary>
    Public Function RenameAnhangOrPicture(ByVal sPath As String, ByVal sHierarchieOld As String, ByVal sHierarchieNew As String, ByVal sExtension As String) As Boolean

        Dim sOldFile As String
        Dim sNewFile As String

        sOldFile = sPath & sHierarchieOld & sExtension
        sNewFile = sPath & sHierarchieNew & sExtension
        If System.IO.File.Exists(sOldFile) Then
            If Not System.IO.File.Exists(sNewFile) Then
                Try
                    System.IO.File.Move(sOldFile, sNewFile)
                Catch ex As Exception
                    VertebrataMessage(ex.Message)
                    RenameAnhangOrPicture = False
                    Exit Function
                End Try
            End If
        End If
        RenameAnhangOrPicture = True

    End Function
    ''' <summary>
    ''' IDs are numbered from 1 in entry order and padded to three digits: the 1st entry gets "001"
    ''' and the 12th gets "012". LongFileName keeps the full entry name, which DeleteZipList and the
    ''' extract helpers use as the key.
    ''' </summary>
    Public Function CreateList(ZipEntries As System.Collections.Generic.ICollection(Of Ionic.Zip.ZipEntry)) As LTAnhang

        Dim IdEntry As Integer
        Dim Anhang As TAnhang
        Dim oList As New LTAnhang

        For Each oEntry As ZipEntry In ZipEntries
            IdEntry += 1
            Anhang = New TAnhang With {.ID = Format(IdEntry, "000"),
                                       .FileName = System.IO.Path.GetFileNameWithoutExtension(oEntry.FileName),
                                       .FileType = System.IO.Path.GetExtension(oEntry.FileName),
                                       .FileDate = oEntry.CreationTime.ToShortDateString & " " & oEntry.CreationTime.ToShortTimeString,
                                       .Kommentar = oEntry.Comment,
                                       .LongFileName = oEntry.FileName}
            oList.Add(Anhang)
        Next
        Return oList

    End Function
    ''' <summary>
    ''' Returns Nothing, not an empty list, when the archive cannot be read, so callers must tell
    ''' failure apart from an archive with no entries.
    ''' </summary>
    Public Function GetZipList(ByVal sFilename As String) As LTAnhang

        Dim oList As New LTAnhang

        Try
            Using zip1 As ZipFile = ZipFile.Read(sFilename)
                oList = CreateList(zip1.Entries)
            End Using
        Catch ex As Exception
            VertebrataMessage(ex.Message)
            Return Nothing
        End Try

        Return oList

    End Function
    ''' <summary>
    ''' Each file is added at the archive root, so only its bare name is compared. If two source
    ''' paths share a file name, only the first is stored. Every new entry gets the same comment.
    ''' </summary>
    Public Function CreateNewZip(ByVal sFilename As String, sFiles() As String, ByVal sComment As String) As LTAnhang

        Dim oList As New LTAnhang

        Try
            Using zip As ZipFile = New ZipFile
                For Each sFile As String In sFiles
                    If Not zip.EntryFileNames.Contains(System.IO.Path.GetFileName(sFile)) Then
                        zip.AddFile(sFile, "").Comment = sComment
                    End If
                Next
                zip.Save(sFilename)
                oList = CreateList(zip.Entries)
            End Using
        Catch ex As Exception
            VertebrataMessage(ex.Message)
            Return Nothing
        End Try

        Return oList

    End Function
    ''' <summary>
    ''' Like CreateNewZip, but it opens the existing archive and saves back to the same file. A file
    ''' whose name is already in the archive is skipped, not replaced.
    ''' </summary>
    Public Function AddZipList(ByVal sFilename As String, sFiles() As String, ByVal sComment As String) As LTAnhang

        Dim oList As New LTAnhang

        Try
            Using zip As ZipFile = ZipFile.Read(sFilename)
                For Each sFile As String In sFiles
                    If Not zip.EntryFileNames.Contains(System.IO.Path.GetFileName(sFile)) Then
                        zip.AddFile(sFile, "").Comment = sComment
                    End If
                Next
                zip.Save()
                oList = CreateList(zip.Entries)
            End Using
        Catch ex As Exception
            VertebrataMessage(ex.Message)
            Return Nothing
        End Try

        Return oList

    End Function
    ''' <summary>
    ''' Each selected row must be bound to a TAnhang, since DataBoundItem is assigned to one. Names
    ''' no longer in the archive are skipped. The archive is saved once, after all removals.
    ''' </summary>
    Public Function DeleteZipList(ByVal sFilename As String, oDataGrid As DataGridViewSelectedRowCollection) As LTAnhang

        Dim oList As New LTAnhang
        Dim oAnhang As TAnhang

        Try
            Using zip As ZipFile = ZipFile.Read(sFilename)
                For Each oRow As DataGridViewRow In oDataGrid
                    oAnhang = oRow.DataBoundItem
                    If zip.EntryFileNames.Contains(oAnhang.LongFileName) Then
                        zip.RemoveEntry(oAnhang.LongFileName)
                    End If
                Next
                zip.Save()
                oList = CreateList(zip.Entries)
            End Using
        Catch ex As Exception
            VertebrataMessage(ex.Message)
            Return Nothing
        End Try

        Return oList

    End Function
    ''' <summary>
    ''' Entries are extracted one by one with overwrite. If any step fails, the loop stops and
    ''' returns False, and files already extracted stay in sPath.
    ''' </summary>
    Public Function ExtractZipFiles(ByVal sFilename As String, oDataGrid As DataGridViewSelectedRowCollection, sPath As String) As Boolean

        Dim oList As New LTAnhang
        Dim oAnhang As TAnhang

        Try
            Using zip As ZipFile = ZipFile.Read(sFilename)
                For Each oRow As DataGridViewRow In oDataGrid
                    oAnhang = oRow.DataBoundItem
                    zip(oAnhang.LongFileName).Extract(sPath, ExtractExistingFileAction.OverwriteSilently)
                Next
            End Using
        Catch ex As Exception
            VertebrataMessage(GetRessoureString("szErrorZIPExtractNotPossible") & vbCr & ex.Message)
            Return False
        End Try

        Return True

    End Function
    ''' <summary>
    ''' Extracts a single entry by its full name in the archive, overwriting any file of the same
    ''' name in sPath.
    ''' </summary>
    Public Function ExtractZipFile(ByVal sFilename As String, sName As String, sPath As String) As Boolean

        Try
            Using zip As ZipFile = ZipFile.Read(sFilename)
                zip(sName).Extract(sPath, ExtractExistingFileAction.OverwriteSilently)
            End Using
        Catch ex As Exception
            VertebrataMessage(GetRessoureString("szErrorZIPExtractNotPossible") & vbCr & ex.Message)
            Return False
        End Try

        Return True

    End Function
    ''' <summary>
    ''' The ZIP is renamed first. If renaming the picture then fails, the ZIP is renamed back, so
    ''' both files keep matching names. The result of that undo rename is not checked.
    ''' </summary>
    Public Function ChangeOrdnungDatabase(ByVal sOldKlassifikation As String, ByVal sNewKlassifikation As String) As Boolean

        If Not RenameAnhangOrPicture(sOrdnungAnhangPath, sOldKlassifikation, sNewKlassifikation, szExtensionZIP) Then
            VertebrataMessage(GetRessoureString("szErrorZIPRenameNotPossible"))
            Return False
        End If

        If Not RenameAnhangOrPicture(sOrdnungAnhangPath, sOldKlassifikation, sNewKlassifikation, szExtensionJPG) Then
            RenameAnhangOrPicture(sOrdnungAnhangPath, sNewKlassifikation, sOldKlassifikation, szExtensionZIP)
            VertebrataMessage(GetRessoureString("szErrorJPGRenameNotPossible"))
            Return False
        End If

        Return True

    End Function
    ''' <summary>
    ''' Apostrophes are doubled so the name fits inside the quoted filter. For example "O'Neil"
    ''' becomes "O''Neil". With no wildcard characters the LIKE test compares the whole genus value.
    ''' </summary>
    Public Function CheckNewArtName(ByVal oArtenDataTable As DataTable, ByVal sNew As String) As Boolean

        Dim sArtenFilter As String = szLateinNameGattung & " like '" & Replace(sNew, "'", "''") & "'"
        Dim oRows() As DataRow

        oRows = oArtenDataTable.Select(sArtenFilter)
        If oRows.Length > 0 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Every row whose genus matches the old name gets column 0 overwritten with the new name. For
    ''' each such row, an old/new pair built from columns 0 and 1 is added to oList. For example
    ''' ("Felis", "catus") renamed to "Leopardus" adds "Felis_catus" → "Leopardus_catus". True is
    ''' returned whether or not any row matched.
    ''' </summary>
    Public Function ChangeArtenDatabase(ByVal oArtenDataTable As DataTable, ByVal sOldKlassifikation As String, ByVal sNewKlassifikation As String, ByRef oList As LTNameString) As Boolean

        Dim sArtenFilter As String = szLateinNameGattung & " like '" & Replace(sOldKlassifikation, "'", "''") & "'"
        Dim oRows() As DataRow
        Dim oNameString As TNameString

        oRows = oArtenDataTable.Select(sArtenFilter)
        If oRows.Length > 0 Then
            For Each oRow As DataRow In oRows
                oNameString = New TNameString With {.OldName = oRow.Item(0).ToString & "_" & oRow.Item(1).ToString,
                                                    .NewName = sNewKlassifikation & "_" & oRow.Item(1).ToString}
                oList.Add(oNameString)
                oRow(0) = sNewKlassifikation
            Next
            Return True
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' True when any species row already has this genus, using the same quoting as CheckNewArtName.
    ''' </summary>
    Public Function CheckDuplicateinArtenDataBase(ByVal oArtenTable As DataTable, ByVal sNewKlassifikation As String) As Boolean

        Dim oRows() As DataRow

        oRows = oArtenTable.Select(szLateinNameGattung & " like '" & Replace(sNewKlassifikation, "'", "''") & "'")
        CheckDuplicateinArtenDataBase = oRows.Length > 0

    End Function
    ''' <summary>
    ''' True when any order row already has this hierarchy key, using the same quoting as the
    ''' species checks.
    ''' </summary>
    Public Function CheckDuplicateinOrdnungDataBase(ByVal oOrdnungTable As DataTable, ByVal sNewKlassifikation As String) As Boolean

        Dim oRows() As DataRow

        oRows = oOrdnungTable.Select(szHierarchie & " like '" & Replace(sNewKlassifikation, "'", "''") & "'")
        CheckDuplicateinOrdnungDataBase = oRows.Length > 0

    End Function
#Region "String Ressourcen"
    Public Const szArtenFileName As String = "Vertebrata_Arten"
    Public Const szOrdnungFileName As String = "Vertebrata_Ordnung"
    Public Const szVertebrataMessageTitle As String = "Vertebrata"
    Public Const szHelpEnzyclopady As String = "Enzyclopady.chm"
    ''' <summary>
    ''' Starts with a backslash so it can be appended straight to a folder path.
    ''' </summary>
    Public Const szEnzyclopady As String = "\Enzyclopady"
    Public Const szExtensionJPG As String = ".jpg"
    Public Const szExtensionZIP As String = ".zip"
    Public Const szExtensionXML As String = ".xml"
    Public Const szExtensionPNG As String = ".png"
    Public Const szFilterXML As String = "XML File|*.xml"
    Public Const szHtmlFile As String = "file:///"
    ''' <summary>
    ''' Pairs of dialog label and pattern, separated by "|", as OpenFileDialog.Filter expects.
    ''' </summary>
    Public Const szPictureFilter As String = "JPEG|*.jpg|Portable Network Graphics|*.png|Windows Bitmap|*.bmp|Alle Dateien|*.*"
#End Region
    Public Const chKomma As Char = ","c
    Public Const szHierarchie As String = "HIERARCHIE"
    Public Const szLateinNameGattung As String = "LATEINNAMEGATTUNG"
    Public Const szLateinNameArt As String = "LATEINNAMEART"
    Public Const szEnglischerName As String = "ENGLISCHERNAME"
    Public Const szDeutscherName As String = "DEUTSCHERNAME"
    Public Const szBeschreiber As String = "BESCHREIBER"
    Public Const szMerkmale As String = "MERKMALE"
    Public Const szKommentar As String = "KOMMENTAR"
    Public Const szLebensweise As String = "LEBENSWEISE"
    Public Const szFortpflanzung As String = "FORTPFLANZUNG"
    Public Const szNahrung As String = "NAHRUNG"
    Public Const szKörperbau As String = "KOERPERBAU"
    Public Const szVerbreitung As String = "VERBREITUNG"
    Public Const szLastEdit As String = "LASTEDIT"
    Public Const szReferenz As String = "REFERENZ"
    Public Const szSynonyme As String = "SYNONYME"
    Public Const szCopyrightKarte As String = "COPYRIGHT_KARTE"
    Public Const szCopyrightBild As String = "COPYRIGHT_BILD"
    Public Const szTypusFundort As String = "TYPUSFUNDORT"
    Public Const szUnterarten As String = "UNTERARTEN"
    Public Const szBeschreibung As String = "BESCHREIBUNG"
    Public Const szStatus As String = "STATUS"
    Public Const szHabitat As String = "HABITAT"
    Public Const szAbmessung As String = "ABMESSUNG"
    Public Const szIUCNId As String = "IUCN_ID"
    ''' <summary>
    ''' The grid row must be bound to a DataRowView. Columns 0 and 1 are joined with a space, for
    ''' example "Felis" and "catus" give "Felis catus".
    ''' </summary>
    Public Function GetGattungUndArtFromRow(ByVal Value As DataGridViewRow) As String

        Dim oRow As DataRow = DataGridViewRowToDataRow(Value)

        Return oRow.Item(0).ToString & " " & oRow.Item(1).ToString

    End Function

    ''' <summary>
    ''' Both date and time use the short formats of the current culture.
    ''' </summary>
    Public Function GetCurrentDateAndTime() As String

        Return Now.ToShortDateString & " " & Now.ToShortTimeString

    End Function
    ''' <summary>
    ''' Only invalid path characters are checked, so an empty string passes.
    ''' </summary>
    Public Function IsValidFileNameOrPath(ByVal name As String) As Boolean

        ' Determines if the name is Nothing.
        If name Is Nothing Then
            Return False
        End If

        ' Determines if there are bad characters in the name.
        For Each badChar As Char In System.IO.Path.GetInvalidPathChars
            If InStr(name, badChar) > 0 Then
                Return False
            End If
        Next

        ' The name passes basic validation.
        Return True

    End Function
    ''' <summary>
    ''' Every path ends in a backslash because file names are appended directly. sBaseDirectory must
    ''' not end in one. A relative folder is taken from the working directory: Mono maps backslashes only in
    ''' absolute paths.
    ''' </summary>
    Public Sub ModifyDirectoryStructure(ByVal sBaseDirectory As String)

        ' GetFullPath resolves a relative base against the working directory. For example
        ' "C:\Data" gives sArtenAnhangPath "C:\Data\Arten\Anhang\".
        sBaseDirectory = System.IO.Path.GetFullPath(sBaseDirectory)

        sKlassifikationPath = sBaseDirectory & "\Klassifikation\"
        sArtenAnhangPath = sBaseDirectory & "\Arten\Anhang\"
        sOrdnungAnhangPath = sBaseDirectory & "\Ordnung\Anhang\"
        sArtenPath = sBaseDirectory & "\Arten\"
        sOrdnungPath = sBaseDirectory & "\Ordnung\"
        sExportImportPath = sBaseDirectory & "\Austausch\"

    End Sub
    ''' <summary>
    ''' Bubble sort over the direct children only, by ordinal text. A pass swaps neighbours out of
    ''' order, and passes repeat until one makes no swap. For example "b","A","a" ends as
    ''' "A","a","b", since uppercase letters sort before lowercase ones.
    ''' </summary>
    Public Sub SortChildren(ByVal root As TreeNode)

        Dim children As TreeNodeCollection = root.Nodes
        Dim unsorted As Boolean
        Dim index, len As Integer
        Dim node1, node2 As TreeNode

        Do
            unsorted = False
            len = children.Count - 1
            For index = 1 To len
                node1 = children(index)
                node2 = children(index - 1)
                If CompareTreeNodes(node1, node2) < 0 Then
                    SwapTreeNodes(children, index, index - 1)
                    unsorted = True
                End If
            Next
        Loop While unsorted

    End Sub
    Private Function CompareTreeNodes(ByVal left As TreeNode, ByVal right As TreeNode) As Integer

        Return String.CompareOrdinal(left.Text, right.Text)

    End Function
    ''' <summary>
    ''' Callers pass the later position as startIndex and the one before it as endIndex. Both nodes
    ''' are removed before either is inserted, so the lower position is filled first.
    ''' </summary>
    Private Sub SwapTreeNodes(ByVal nodes As TreeNodeCollection, ByVal startIndex As Integer, ByVal endIndex As Integer)

        Dim node1 As TreeNode = nodes(startIndex)
        Dim node2 As TreeNode = nodes(endIndex)
        nodes.Remove(node1)
        nodes.Remove(node2)
        nodes.Insert(endIndex, node1)
        nodes.Insert(startIndex, node2)

    End Sub
    ''' <summary>
    ''' Returns Nothing when the row is not bound to a DataRowView, for example a new row or a grid
    ''' bound to other objects. Callers such as GetGattungUndArtFromRow do not check for that.
    ''' </summary>
    Public Function DataGridViewRowToDataRow(ByVal Value As DataGridViewRow) As DataRow

        Try
            DataGridViewRowToDataRow = CType(Value.DataBoundItem, DataRowView).Row
        Catch ex As Exception
            DataGridViewRowToDataRow = Nothing
        End Try

    End Function
End Module

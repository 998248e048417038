Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs every test on one UI thread (My.Forms' default instances belong to a thread), starts the program's
''' main window on a copy of the sample database, and answers the modal dialogs a test expects.
''' </summary>
Friend Module UI

    Private ReadOnly oAufgaben As New BlockingCollection(Of Action)
    Private oThread As Thread
    Private ReadOnly oAntworten As New Queue(Of Action(Of Form))
    ''' <summary>The dialogs whose answer is running; dialogs they open are answered meanwhile.</summary>
    Private ReadOnly oInArbeit As New List(Of Form)
    ''' <summary>The text of every message box seen during the test.</summary>
    Public ReadOnly Meldungen As New List(Of String)
    Public sDatenbank As String

    Public Sub Run(ByVal oTest As Action)
        SyncLock oAufgaben
            If oThread Is Nothing Then
                oThread = New Thread(Sub()
                                         For Each oAufgabe As Action In oAufgaben.GetConsumingEnumerable
                                             oAufgabe()
                                         Next
                                     End Sub)
                oThread.SetApartmentState(ApartmentState.STA)
                oThread.IsBackground = True
                oThread.Start()
            End If
        End SyncLock
        Dim oFehler As Exception = Nothing
        Dim oFertig As New ManualResetEventSlim
        oAufgaben.Add(Sub()
                          Dim oTimer As New System.Windows.Forms.Timer With {.Interval = 50}
                          AddHandler oTimer.Tick, AddressOf Beantworten
                          Try
                              oTimer.Start()
                              oTest()
                          Catch ex As Exception
                              oFehler = ex
                          Finally
                              oTimer.Dispose()
                              oFertig.Set()
                          End Try
                      End Sub)
        oFertig.Wait()
        If oFehler IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(oFehler).Throw()
    End Sub

    ''' <summary>The main window as the program starts it, on a fresh copy of the sample database, with the settings
    ''' oEinstellungen makes.</summary>
    Public Function Start(Optional ByVal oEinstellungen As Action = Nothing) As MainForm
        VertebrataApp.My.Settings.Reset()
        sDatenbank = Path.Combine(Path.GetTempPath, "vt" & Guid.NewGuid.ToString("N"))
        KopiereOrdner(Path.Combine(Path.GetDirectoryName(GetType(MainForm).Assembly.Location), "Datenbank"), sDatenbank)
        VertebrataApp.My.Settings.sDatabasePath = sDatenbank
        If oEinstellungen IsNot Nothing Then oEinstellungen()
        Return Neustart()
    End Function

    ''' <summary>The main window as a new run of the program opens it, on the settings as they stand.</summary>
    Public Function Neustart() As MainForm
        Dim oForms = VertebrataApp.My.MyProject.Forms
        oForms.MainForm = Nothing
        oForms.DialogArt = Nothing
        oForms.DialogLaden = Nothing
        oForms.DialogOrdnungSuchen = Nothing
        oForms.DialogKlassifikationEdit = Nothing
        oForms.DialogOption = Nothing
        bKlassifikationModified = False
        bOrdnungDatenbankModified = False
        bArtenDatenbankModified = False
        bOrdnungDatenbankOpen = False
        bArtenDatenbankOpen = False
        oHierarchie = New Hierarchie
        sCurrentKlassifikation = String.Empty
        Meldungen.Clear()
        oAntworten.Clear()
        Dim oMain As MainForm = oForms.MainForm
        oMain.Show()
        Application.DoEvents()
        Return oMain
    End Function

    ''' <summary>The settings of a new user, as the README's first start has them: the runner's user.config is
    ''' removed and the settings are read anew.</summary>
    Public Sub NeuerBenutzer()
        For Each sDatei As String In Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories)
            If sDatei.Contains(AppDomain.CurrentDomain.FriendlyName & "_") Then File.Delete(sDatei)
        Next
        VertebrataApp.My.Settings.Reload()
    End Sub

    Public Sub KopiereOrdner(ByVal sVon As String, ByVal sNach As String)
        Directory.CreateDirectory(sNach)
        For Each sDatei As String In Directory.GetFiles(sVon)
            File.Copy(sDatei, Path.Combine(sNach, Path.GetFileName(sDatei)))
        Next
        For Each sOrdner As String In Directory.GetDirectories(sVon)
            KopiereOrdner(sOrdner, Path.Combine(sNach, Path.GetFileName(sOrdner)))
        Next
    End Sub

    ''' <summary>Queues answers for the next modal dialogs, in the order they will appear.</summary>
    Public Sub Antworte(ByVal ParamArray aAntworten() As Action(Of Form))
        For Each oAntwort As Action(Of Form) In aAntworten
            oAntworten.Enqueue(oAntwort)
        Next
    End Sub

    ''' <summary>An answer that closes the dialog (a message box or any form) with this result.</summary>
    Public Function Mit(ByVal eErgebnis As DialogResult) As Action(Of Form)
        Return Sub(oForm) oForm.DialogResult = eErgebnis
    End Function

    ''' <summary>An answer for an input box: types the text and confirms it.</summary>
    Public Function Eingabe(ByVal sText As String) As Action(Of Form)
        Return Sub(oForm)
                   oForm.Controls.OfType(Of TextBox).First.Text = sText
                   oForm.AcceptButton.PerformClick()
               End Sub
    End Function

    ''' <summary>Runs an action while a modal dialog (or the next queued answer) waits, then keeps the loop going.</summary>
    Private Sub Beantworten(ByVal sender As Object, ByVal e As EventArgs)
        Dim oModal As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(oForm) oForm.Modal AndAlso oForm.Visible AndAlso Not TypeOf oForm Is WaitDialog AndAlso Not oInArbeit.Contains(oForm))
        If oModal Is Nothing Then Exit Sub
        Dim oFeld As FieldInfo = oModal.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If oFeld IsNot Nothing Then Meldungen.Add(CStr(oFeld.GetValue(oModal)))
        If oAntworten.Count > 0 Then
            ' A timer does not tick again while its handler runs: dialogs the answer opens get their own timer.
            Dim oTimer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler oTimer.Tick, AddressOf Beantworten
            oInArbeit.Add(oModal)
            Try
                oTimer.Start()
                oAntworten.Dequeue()(oModal)
            Catch ex As Exception
                Meldungen.Add(ex.ToString)
                oModal.DialogResult = DialogResult.Cancel
            Finally
                oTimer.Dispose()
                oInArbeit.Remove(oModal)
            End Try
        Else
            oModal.DialogResult = DialogResult.Cancel
        End If
    End Sub

    ''' <summary>An answer for DialogKlassifikationEdit: the rank (Nothing keeps it) and the name, then OK.</summary>
    Public Function Knotendialog(ByVal sName As String, ByVal sRang As String) As Action(Of Form)
        Return Sub(oForm)
                   Dim oDialog As DialogKlassifikationEdit = CType(oForm, DialogKlassifikationEdit)
                   If sRang IsNot Nothing Then oDialog.cbKlassifizierung.SelectedItem = sRang
                   oDialog.txtWissenschaftlicherName.Text = sName
                   oDialog.OK_Button.PerformClick()
               End Sub
    End Function

    ''' <summary>An answer for a file dialog: the files typed into its name box, then Open or Save.</summary>
    Public Function Dateien(ByVal ParamArray aDateien() As String) As Action(Of Form)
        Return Sub(oForm)
                   ' Mono's file dialog makes thumbnails of the pictures in its folder on another thread, and
                   ' closing it before that thread is done deadlocks: it gets a moment first.
                   Dim oEnde As Date = Now.AddMilliseconds(500)
                   Do While Now < oEnde
                       Application.DoEvents()
                       Thread.Sleep(10)
                   Loop
                   oForm.Controls.OfType(Of ComboBox).ElementAt(1).Text = If(aDateien.Length = 1, aDateien(0), String.Join(" ", aDateien.Select(Function(s) """" & s & """")))
                   oForm.Controls.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>An answer for a folder dialog: the folder chosen, then OK.</summary>
    Public Function Ordner(ByVal sOrdner As String) As Action(Of Form)
        Return Sub(oForm)
                   Dim oTree As TreeView = oForm.Controls.OfType(Of TreeView).First
                   CType(oTree.GetType.GetField("parentDialog", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(oTree), FolderBrowserDialog).SelectedPath = sOrdner
                   oForm.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
               End Sub
    End Function

    ''' <summary>Writes a small real JPEG picture of one colour.</summary>
    Public Function Jpeg(ByVal sDatei As String, Optional ByVal oFarbe As Color = Nothing) As String
        Using oBild As New Bitmap(8, 8), oGraphics As Graphics = Graphics.FromImage(oBild)
            oGraphics.Clear(If(oFarbe.IsEmpty, Color.Red, oFarbe))
            oBild.Save(sDatei, Imaging.ImageFormat.Jpeg)
        End Using
        Return sDatei
    End Function

    ''' <summary>An answer for DialogArtNew: the species' Latin, German and English name, then OK.</summary>
    Public Function ArtNeu(ByVal sArt As String, Optional ByVal sDeutsch As String = "", Optional ByVal sEnglisch As String = "") As Action(Of Form)
        Return Sub(oForm)
                   Dim oDialog As DialogArtNew = CType(oForm, DialogArtNew)
                   oDialog.txtArt.Text = sArt
                   oDialog.txtDeutsch.Text = sDeutsch
                   oDialog.txtEnglisch.Text = sEnglisch
                   oDialog.btnOK.PerformClick()
               End Sub
    End Function

    ''' <summary>Selects a row of the species grid as a click does.</summary>
    Public Sub Zeile(ByVal oMain As MainForm, ByVal iZeile As Integer)
        oMain.dgvArten.ClearSelection()
        oMain.dgvArten.CurrentCell = oMain.dgvArten.Rows(iZeile).Cells(0)
        oMain.dgvArten.Rows(iZeile).Selected = True
    End Sub

    ''' <summary>Opens the context menu on the control as a right click does under Mono, and clicks the item.</summary>
    Public Sub Menü(ByVal oMenu As ContextMenuStrip, ByVal oControl As Control, ByVal oItem As ToolStripItem)
        GetType(ContextMenuStrip).GetMethod("SetSourceControl", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oMenu, {oControl})
        oMenu.Show(oControl, New Point(1, 1))
        oItem.PerformClick()
        oMenu.Close()
    End Sub

    ''' <summary>Calls a private event handler of the form, as the control's event does.</summary>
    Public Sub Ereignis(ByVal oForm As Form, ByVal sHandler As String, ByVal oSender As Object, ByVal e As EventArgs)
        oForm.GetType.GetMethod(sHandler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oForm, {oSender, e})
    End Sub

    ''' <summary>Opens both databases through their toolbar buttons.</summary>
    Public Sub ÖffneDatenbanken(ByVal oMain As MainForm)
        oMain.btnOrdnungDatenbankLaden.PerformClick()
        oMain.btnArtenDatenbankLaden.PerformClick()
    End Sub

    ''' <summary>Adds a species row as ArtenAddRecord does.</summary>
    Public Function Art(ByVal sGattung As String, ByVal sArt As String, Optional ByVal sDeutsch As String = "") As DataRow
        Return VertebrataApp.My.MyProject.Forms.MainForm.oArtenDataTable.Rows.Add(sGattung, sArt, sDeutsch)
    End Function

    ''' <summary>An answer for DialogLaden: the class (Nothing keeps it) and the row picked, the action, then Schließen.</summary>
    Public Function Versionsdialog(ByVal sKlasse As String, ByVal iZeile As Integer, ByVal oAktion As Action(Of DialogLaden)) As Action(Of Form)
        Return Sub(oForm)
                   Dim oDialog As DialogLaden = CType(oForm, DialogLaden)
                   If sKlasse IsNot Nothing Then oDialog.cbVertebrata.SelectedItem = sKlasse
                   oDialog.dgvKlassifikation.CurrentCell = oDialog.dgvKlassifikation.Rows(iZeile).Cells(0)
                   oAktion(oDialog)
                   oDialog.Close()
               End Sub
    End Function

    ''' <summary>Loads a classification version through Klassifikation > Laden, as a user picks it in DialogLaden.</summary>
    Public Sub Lade(ByVal oMain As MainForm, Optional ByVal sKlasse As String = "Mammalia", Optional ByVal iZeile As Integer = 0)
        Antworte(Versionsdialog(sKlasse, iZeile, Sub(oDialog) oDialog.btnExecute.PerformClick()))
        oMain.mnuKlassifikationLaden.PerformClick()
    End Sub

    ''' <summary>Adds a node below oParent as the program makes them (rank in Tag, images from the rank).</summary>
    Public Function Knoten(ByVal oParent As TreeNode, ByVal sName As String, ByVal iRang As Integer) As TreeNode
        Dim oKnoten As TreeNode = oParent.Nodes.Add(sName, sName, iRang \ 10, iRang \ 10 + 4)
        oKnoten.Tag = iRang
        Return oKnoten
    End Function

End Module

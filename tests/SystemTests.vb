''' <summary>
''' Exercises the system menu commands through the main form. Options answered through UI.Antworte
''' switch the UI language, the rank-name language and the database folder. The Save All, Exit,
''' About, Help and status-bar tests each check the files, messages, settings, assembly data or
''' painting that result. Tests that need an opened classification take it from
''' EinteilungTests.Geöffnet and EinteilungTests.Wähle rather than building their own. UI.Meldungen
''' collects the messages shown, in order, so every assertion on it depends on how many questions a
''' command asks.
''' </summary>
Public Class SystemTests

    <Fact>
    Public Sub OptionenSwitchLanguageRankNamesAndTheDatabaseFolderAndKeepThem()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   Dim sKopie As String = UI.sDatenbank & "_kopie"
                   ' The database folder is copied before the original Ordnung XML is deleted, so
                   ' the load after the switch can only succeed from the copy.
                   UI.KopiereOrdner(UI.sDatenbank, sKopie)
                   File.Delete(Path.Combine(UI.sDatenbank, "Ordnung", "Vertebrata_Ordnung.xml"))
                   UI.Antworte(Sub(oForm)
                                   Dim oDialog As DialogOption = CType(oForm, DialogOption)
                                   oDialog.cbCulture.SelectedItem = TNLS.en
                                   ' Choosing Englisch turns rank 21 into "Order", independently
                                   ' of the UI culture.
                                   oDialog.cbKlassifikationLanguage.SelectedItem = TStatus.Englisch
                                   oDialog.lblDirectory.Text = sKopie
                                   oDialog.btnOK.PerformClick()
                               End Sub)
                   oMain.mnuSystemOptionen.PerformClick()
                   Assert.Equal("Load", GetRessoureString("szDialogLadenLoad"))
                   Assert.Equal("Order", oOrdnungList.GetKlassifikationName(21))
                   ' The settings store the choices as strings: the culture code, the enum name
                   ' and the folder.
                   Assert.Equal({"en", "Englisch", sKopie}, {VertebrataApp.My.Settings.nlsLanguage, VertebrataApp.My.Settings.nlsKlassifikation, VertebrataApp.My.Settings.sDatabasePath})
                   oMain.btnOrdnungDatenbankLaden.PerformClick()
                   Assert.True(bOrdnungDatenbankOpen)
                   UI.Antworte(Sub(oForm)
                                   Dim oDialog As DialogOption = CType(oForm, DialogOption)
                                   oDialog.cbCulture.SelectedItem = TNLS.de
                                   oDialog.cbKlassifikationLanguage.SelectedItem = TStatus.Deutsch
                                   ' The second round leaves the folder alone and only switches
                                   ' both languages back.
                                   oDialog.btnOK.PerformClick()
                               End Sub)
                   oMain.mnuSystemOptionen.PerformClick()
                   Assert.Equal("Laden", GetRessoureString("szDialogLadenLoad"))
                   Assert.Equal("Ordnung", oOrdnungList.GetKlassifikationName(21))
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAllWritesTheClassificationAndBothDatabases()
        UI.Run(Sub()
                   Dim oMain As MainForm = EinteilungTests.Geöffnet()
                   EinteilungTests.Wähle(oMain, "Carnivora")
                   oMain.btnArtenDatenbankLaden.PerformClick()
                   UI.Art("Canis", "lupus")
                   ' Save All must write all three files, the classification, Ordnung and Arten
                   ' XML, which the checks read back from disk.
                   oMain.mnuSystemSaveAll.PerformClick()
                   Assert.Contains("Chiroptera", File.ReadAllText(Path.Combine(UI.sDatenbank, "Klassifikation", "Mammalia.xml")))
                   Assert.Contains("Carnivora", File.ReadAllText(Path.Combine(UI.sDatenbank, "Ordnung", "Vertebrata_Ordnung.xml")))
                   Assert.Contains("lupus", File.ReadAllText(Path.Combine(UI.sDatenbank, "Arten", "Vertebrata_Arten.xml")))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksForEachUnsavedPartAndCancelKeepsTheWindow()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   bKlassifikationModified = True
                   bOrdnungDatenbankModified = True
                   bArtenDatenbankModified = True
                   ' Answers are taken in turn: No for the classification and Cancel for Ordnung.
                   ' Cancel stops the exit, so the Arten question is never asked.
                   UI.Antworte(UI.Mit(DialogResult.No), UI.Mit(DialogResult.Cancel))
                   oMain.mnuSystemBeenden.PerformClick()
                   Assert.Equal({GetRessoureString("szQuestionKlassifikationSave"), GetRessoureString("szQuestionOrdnungSave")}, UI.Meldungen)
                   Assert.True(oMain.Visible)
                   UI.Antworte(UI.Mit(DialogResult.No), UI.Mit(DialogResult.No), UI.Mit(DialogResult.No))
                   oMain.mnuSystemBeenden.PerformClick()
                   ' Worked example: 2 messages from the cancelled exit plus 3 from this one give
                   ' 5. The three No answers discard every change, and the window closes.
                   Assert.Equal(5, UI.Meldungen.Count)
                   Assert.False(oMain.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheAssemblyData()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   Dim aTexte As String() = Nothing
                   UI.Antworte(Sub(oForm)
                                   Dim oDialog As DialogAboutBox = CType(oForm, DialogAboutBox)
                                   aTexte = {oDialog.lblProductName.Text, oDialog.lblVersion.Text, oDialog.lblHersteller.Text, oDialog.txtDescription.Text}
                                   oDialog.Close()
                               End Sub)
                   oMain.mnuAbout.PerformClick()
                   ' My.Application.Info describes the entry assembly: the program when it runs, the test runner here.
                   Dim oInfo = VertebrataApp.My.Application.Info
                   ' The dialog is checked against whatever assembly info is current, and the
                   ' program's own data is checked separately below.
                   Assert.Equal({oInfo.ProductName, oInfo.Version.ToString, oInfo.CompanyName, GetRessoureString("szAboutDescription")}, aTexte)
                   Dim oProgramm As New ApplicationServices.AssemblyInfo(GetType(MainForm).Assembly)
                   Assert.Equal({"Enzyklopädie der Wirbeltiere", "1.0.0.0", "Vertebrata"}, {oProgramm.ProductName, oProgramm.Version.ToString, oProgramm.CompanyName})
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpIsCalledAndTheToolbarsGetTheirHelpProvider()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   oMain.mnuHelpContent.PerformClick()
                   ' HelpProvider2 is a private field, so it is read through reflection.
                   Dim oHelp As CustomHelpProvider = GetType(MainForm).GetField("HelpProvider2", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(oMain)
                   Assert.Equal(szHelpEnzyclopady, oHelp.HelpNamespace)
                   ' The toolbar must be registered with the help provider, not only the form.
                   Assert.True(oHelp.GetShowHelp(oMain.BindingNavigator2))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheStatusStripRepaintsAsSoonAsTheStatusChanges()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start()
                   Dim bGemalt As Boolean = False
                   ' The handler sets bGemalt only if StatusStrip1 is painted.
                   AddHandler oMain.StatusStrip1.Paint, Sub() bGemalt = True
                   oMain.WriteStatusLeiste("Lädt ...")
                   ' Painting has already happened when WriteStatusLeiste returns, with no message
                   ' loop in between, so the update takes effect at once.
                   Assert.True(bGemalt)
               End Sub)
    End Sub

End Class

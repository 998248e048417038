''' <summary>
''' Checks what start-up leaves behind. UI.Start runs with a settings hook, either UI.NeuerBenutzer
''' for a fresh user or a lambda that sets the logon flags, and the tests then inspect the main
''' form's image lists, filter boxes, button states, resource strings and the classification path.
''' UI.Lade afterwards loads the sample tree. The restart test changes options, exits, saves and
''' reloads My.Settings, then calls UI.Neustart, so what it asserts can only come from the settings
''' file. Every dialog form is also built once on its own.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartOnANewUsersSettingsCreatesMainFormAndLädtTheSample()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start(AddressOf UI.NeuerBenutzer)
                   ' These counts are what a fresh user's start loads: 9 tree images, 27 button
                   ' images, 3 and 4 filter entries.
                   Assert.Equal(9, oMain.ImageList1.Images.Count)
                   Assert.Equal(27, oMain.ButtonImages.Images.Count)
                   Assert.Equal(3, oMain.cbOrdnungFilter.Items.Count)
                   Assert.Equal(4, oMain.cbArtenFilter.Items.Count)
                   ' Until the species database is loaded there is nothing to save, so only Laden
                   ' is enabled.
                   Assert.False(oMain.btnArtenDatenbankSpeichern.Enabled)
                   Assert.True(oMain.btnArtenDatenbankLaden.Enabled)
                   Assert.Equal("Datei", GetRessoureString("szPrintAnhangDatei"))
                   ' With a fresh user's settings the classification path ends in the
                   ' Klassifikation folder.
                   Assert.EndsWith("\Klassifikation\", sKlassifikationPath)
                   UI.Lade(oMain)
                   Assert.Equal("Mammalia", oMain.tvVertebrata.Nodes(0).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheLogonSettingsOpenBothDatabasesAtStart()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start(Sub()
                                                        VertebrataApp.My.Settings.bOrdnungDatabaseLogon = True
                                                        VertebrataApp.My.Settings.bArtenDatabaseLogon = True
                                                    End Sub)
                   ' Both logon flags are set in the hook before start, so both databases are open
                   ' without any click.
                   Assert.True(bOrdnungDatenbankOpen AndAlso bArtenDatenbankOpen)
                   ' An open database disables its own Laden button.
                   Assert.False(oMain.btnOrdnungDatenbankLaden.Enabled OrElse oMain.btnArtenDatenbankLaden.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheOptionsSavedOnExitAreInForceAtTheNextStart()
        UI.Run(Sub()
                   Dim oMain As MainForm = UI.Start(AddressOf UI.NeuerBenutzer)
                   UI.Antworte(Sub(oForm)
                                   Dim oDialog As DialogOption = CType(oForm, DialogOption)
                                   oDialog.cbCulture.SelectedItem = TNLS.en
                                   oDialog.cbKlassifikationLanguage.SelectedItem = TStatus.Deutsch
                                   oDialog.lblDirectory.Text = UI.sDatenbank
                                   oDialog.CheckBox1.Checked = True
                                   oDialog.CheckBox2.Checked = True
                                   oDialog.btnOK.PerformClick()
                               End Sub)
                   oMain.mnuSystemOptionen.PerformClick()
                   ' Beenden runs after the options are confirmed, so the chosen English UI,
                   ' German ranks and both logon boxes are what gets saved.
                   oMain.mnuSystemBeenden.PerformClick()
                   ' The application framework saves the settings on exit; the next run reads them from the file.
                   VertebrataApp.My.Settings.Save()
                   VertebrataApp.My.Settings.Reload()
                   ' Only the reloaded settings can produce English resource strings together with
                   ' German rank names here.
                   UI.Neustart()
                   Assert.Equal({"Load", "Ordnung"}, {GetRessoureString("szDialogLadenLoad"), oOrdnungList.GetKlassifikationName(21)})
                   Assert.True(bOrdnungDatenbankOpen AndAlso bArtenDatenbankOpen)
                   ' The classification path now lies under the folder chosen in the dialog.
                   Assert.StartsWith(UI.sDatenbank, sKlassifikationPath)
               End Sub)
    End Sub

    <Fact>
    Public Sub EveryDialogFormCanBeCreated()
        UI.Run(Sub()
                   UI.Start()
                   ' Each form is created once, its caption checked, and then disposed without
                   ' being shown.
                   For Each oForm As Form In New Form() {New DialogArt, New DialogAboutBox, New DialogKlassifikationEdit, New DialogLaden,
                                                         New DialogOption, New DialogOrdnungSuchen, New DialogProperties, New DialogArtNew,
                                                         New DialogImportDatabase}
                       Assert.NotEqual("", oForm.Text)
                       oForm.Dispose()
                   Next
               End Sub)
    End Sub

End Class

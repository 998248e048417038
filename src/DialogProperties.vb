''' <summary>
''' A modal dialog that summarizes the current classification and shows its creation and
''' modification dates, its comment, a caption for each rank and a per-rank count taken from the
''' given tree nodes. XML_Properties is the entry point: it fills every label from oHierarchie,
''' oOrdnungList and GetTagCounts, then shows the form. The OK button only closes it.
''' </summary>
Public Class DialogProperties

    Sub New()
        Me.InitializeComponent()
        Dim helpProvider As New CustomHelpProvider
        helpProvider.HelpNamespace = szHelpEnzyclopady
        ' With the TopicId navigator, the keyword set next is read as a topic id in the
        ' szHelpEnzyclopady help file.
        helpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TopicId)
        helpProvider.SetHelpKeyword(Me, "3346")
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Close()
    End Sub

    ''' <summary>
    ''' aNodes is only read here, and only by the GetTagCounts calls below.
    ''' </summary>
    Public Sub XML_Properties(ByRef aNodes As TreeNodeCollection)



        lblKlasse.Text = oHierarchie.HierarchieShortName.ToUpper
        lblCreationDate.Text = oHierarchie.CurrentKlassifikationCreationDate
        lblModifikationDate.Text = oHierarchie.CurrentKlassifikationModifikationDate
        lblKommentar.Text = oHierarchie.CurrentKlassifikationComment

        ' The captions show the rank names in the language nlsKlassifikation chooses.
        For Each oCaption In {New With {.oLabel = Label1, .iRang = 10}, New With {.oLabel = Label21, .iRang = 11}, New With {.oLabel = Label4, .iRang = 12},
                              New With {.oLabel = Label23, .iRang = 20}, New With {.oLabel = Label25, .iRang = 21}, New With {.oLabel = Label24, .iRang = 22},
                              New With {.oLabel = Label19, .iRang = 23}, New With {.oLabel = Label5, .iRang = 24}, New With {.oLabel = Label31, .iRang = 30},
                              New With {.oLabel = Label33, .iRang = 31}, New With {.oLabel = Label29, .iRang = 32}, New With {.oLabel = Label30, .iRang = 40},
                              New With {.oLabel = Label34, .iRang = 41}, New With {.oLabel = Label27, .iRang = 42}}
            oCaption.oLabel.Text = oOrdnungList.GetKlassifikationName(oCaption.iRang) & ":"
        Next
        ' The rank codes here match those in the caption loop, so each count lines up with its
        ' caption, for example code 21 for both Label25 and lblOrdnung.
        lblKlasse1.Text = GetTagCounts(10, aNodes)
        lblUnterklasse.Text = GetTagCounts(11, aNodes)
        lblTeilklasse.Text = GetTagCounts(12, aNodes)
        lblÜberordnung.Text = GetTagCounts(20, aNodes)
        lblOrdnung.Text = GetTagCounts(21, aNodes)
        lblUnterordnung.Text = GetTagCounts(22, aNodes)
        lblTeilordnung.Text = GetTagCounts(23, aNodes)
        lblKleinordnung.Text = GetTagCounts(24, aNodes)

        lblÜberfamilie.Text = GetTagCounts(30, aNodes)
        lblFamilie.Text = GetTagCounts(31, aNodes)
        lblUnterfamilie.Text = GetTagCounts(32, aNodes)

        lblGattungsgruppe.Text = GetTagCounts(40, aNodes)
        lblGattung.Text = GetTagCounts(41, aNodes)
        lblUntergattung.Text = GetTagCounts(42, aNodes)

        ' All labels are filled before this modal call, which returns only after the form closes.
        ShowDialog()

    End Sub

End Class

Public NotInheritable Class DialogAboutBox

    ''' <summary>
    ''' Text comes from the assembly attributes, so changing them in the project updates this
    ''' dialog.
    ''' </summary>
    Private Sub DialogAboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Das Formular mit Hilfe von Informationen gesteuert wird, die in der Assemblymappe angegeben sind.
        ' Ändern Sie im Menü "Projekt" die Assemblyattribute.

        ' Alle Informationen werden über die Mappe Zugriff auf Assemblyinformationen geladen.
        Me.lblProductName.Text = My.Application.Info.ProductName
        ' Prints all four version parts, e.g. 1.2.0.0.
        Me.lblVersion.Text = My.Application.Info.Version.ToString
        Me.lblCopyright.Text = My.Application.Info.Copyright
        Me.lblHersteller.Text = My.Application.Info.CompanyName
        Me.txtDescription.Text = GetRessoureString("szAboutDescription")
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Any launch failure is caught, so the dialog shows no error.
            Process.Start("https://www.homepage.example")
        Catch ex As Exception

        End Try
    End Sub
End Class

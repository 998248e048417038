''' <summary>
''' Zeigt die Datensätze eines Imports; Importieren gibt DialogResult.Yes, Abbrechen No.
''' </summary>
Public Class DialogImportDatabase

    Public Sub StartDialog(ByVal ImportList As List(Of String))
        lbImport.Items.Clear()
        lbImport.Items.AddRange(ImportList.ToArray)
    End Sub

End Class

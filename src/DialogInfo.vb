''' <summary>
''' Die Meldungen des Programms, mit dem Titel szVertebrataMessageTitle.
''' </summary>
Public Module DialogInfo

    Public Function ShowInfo(ByVal sMeldung As String) As DialogResult
        Return MessageBox.Show(sMeldung, szVertebrataMessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Function

    ''' <summary>
    ''' Here the close button is disabled, so only Yes or No comes back.
    ''' </summary>
    Public Function ShowInfoYesNo(ByVal sMeldung As String) As DialogResult
        Return MessageBox.Show(sMeldung, szVertebrataMessageTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
    End Function

    ''' <summary>
    ''' Escape or the close button also returns Cancel, so a caller cannot tell these apart from the
    ''' Cancel button.
    ''' </summary>
    Public Function ShowInfoYesNoCancel(ByVal sMeldung As String) As DialogResult
        Return MessageBox.Show(sMeldung, szVertebrataMessageTitle, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
    End Function

End Module

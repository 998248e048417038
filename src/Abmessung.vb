''' <summary>
''' Plain data holders: one record of file fields (ID, FileName, FileType, FileDate, Kommentar,
''' LongFileName) kept as strings, an old/new name pair, and an Abmessung text paired with its
''' PrintAbmessung text, each with a List subclass for collections.
''' </summary>
Public Class TAnhang
    Public Property ID As String
    Public Property FileName As String
    Public Property FileType As String
    Public Property FileDate As String
    Public Property Kommentar As String
    Public Property LongFileName As String
End Class
Public Class LTAnhang : Inherits List(Of TAnhang)
End Class

Public Class TNameString
    Public Property OldName As String
    Public Property NewName As String
End Class
Public Class LTNameString : Inherits List(Of TNameString)
End Class

Public Class TAbmessung
    Public Property Abmessung As String
    Public Property PrintAbmessung As String
    ''' <summary>
    ''' The first argument goes to Abmessung and the second to PrintAbmessung, unchecked.
    ''' </summary>
    Public Sub New(ByVal a As String, ByVal b As String)
        Me.Abmessung = a
        Me.PrintAbmessung = b
    End Sub
End Class
Public Class LTAbmessung : Inherits List(Of TAbmessung)
End Class

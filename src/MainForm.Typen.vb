' Declares small data types nested in MainForm, including a structure whose field order mirrors
' the Win32 ICONINFO layout so it can be marshaled to native icon calls.
Imports Ionic.Zip
Imports System.Environment
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Public Structure S2String
        Public a As String
        Public b As String
    End Structure

#Region "Treeview Drag-Drop"

    Friend Class OrdnungString
        Public Property Klassifikation As String
        Public Property LatName As String
        Public Property DeutscherName As String
    End Class

#End Region

#Region "Möglichkeit dem TextBox Icons anzuzeigen"

    ''' <summary>
    ''' Sequential layout keeps fields in declared order, so reordering or retyping them would break
    ''' marshaling.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Private Structure IconInfo

        Public fIcon As Boolean
        Public xHotspot As Integer
        Public yHotspot As Integer
        Public hbmMask As IntPtr
        Public hbmColor As IntPtr

    End Structure

#End Region

End Class

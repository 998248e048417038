' Declares the main form's state rather than its behaviour: tree-node references, integer counters
' and flags for tagging and drag and drop, a node map string with a fixed size constant, the Arten
' data objects behind the grid, print components and WithEvents controls. It also imports four
' Win32 functions from gdi32 and user32 for copying pixel blocks and for creating and releasing
' native icon and GDI handles. No field is initialised here, so each starts at its language
' default (Nothing, 0 or DateTime.MinValue) until assigned.
Imports System.Text
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

	'------------------------------------------------------------------------------------------------------------
	' Konstanten, Typen, Variablen
	'------------------------------------------------------------------------------------------------------------
	' Combination Key Masks (defined here as .NET does not appear to provide them)
	Private Const CtrlMask As Byte = 8
	Dim oNode As TreeNode
	Dim oCutNode As TreeNode
	Dim img As Bitmap
	Dim oCursorNormal, oCursorNone As Cursor
	Dim iTag As Integer
	Dim iDragAndDrop As Integer
	Dim iDragAndDropBackup As Integer
	Dim m_GlobalTime As System.DateTime
	Dim NodeCount As Integer
	Dim FolderCount As Integer
	Dim NodeMap As String
	''' <summary>
	''' A Const without As takes its type, Integer, from the literal 128.
	''' </summary>
	Const MAPSIZE = 128

	Dim NewNodeMap As StringBuilder
	Dim sSearch As String
	Dim Print_Image As Image

	Dim oSearchResultNode As TreeNode
	Dim sSearchReturn As String
	''' <summary>
	''' These three names are Public, so any code holding a reference to the form can read or set
	''' them directly.
	''' </summary>
	Public sNewPictureName As String
	Public sNewAnhangName As String
	Public sNewVerbreitungskarteName As String

	Dim sOrdnungFilename As String							' Dateiname der Ordnungsdatei
	Dim sArtenFilename As String
	Dim oArtenDataSet As DataSet	' für das DataGridView
	''' <summary>
	''' Unlike the other Arten objects, this table is Public and so reachable from outside the form.
	''' </summary>
	Public oArtenDataTable As DataTable	' für das DataGridView
	Dim drvArten As DataRowView
	Dim dvArten As DataView
	Dim bsArten As BindingSource

	Dim HelpProvider2 As CustomHelpProvider

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' WithEvents lets methods attach to these controls' events through Handles clauses, and Friend
	''' limits access to the same assembly.
	''' </summary>
	Friend WithEvents Column8 As DataGridViewTextBoxColumn
	Friend WithEvents Column9 As DataGridViewTextBoxColumn
	Friend WithEvents LongFileName As DataGridViewTextBoxColumn
	Friend WithEvents Column1 As DataGridViewTextBoxColumn
	Friend WithEvents Column2 As DataGridViewTextBoxColumn
	Friend WithEvents Column3 As DataGridViewTextBoxColumn
	Friend WithEvents Column4 As DataGridViewTextBoxColumn
	Friend WithEvents WikipediaToolStripMenuItem As ToolStripMenuItem
	Friend WithEvents mnuWikipediaEnglisch As ToolStripMenuItem
	Friend WithEvents mnuWikipediaDeutsch As ToolStripMenuItem
	Friend WithEvents wikiMenuItem As ToolStripMenuItem
	Friend WithEvents mnuKlassifikationWikiEnglisch As ToolStripMenuItem
	Friend WithEvents mnuKlassifikationWikiDeutsch As ToolStripMenuItem
	Friend WithEvents GroupBox10 As GroupBox
	Friend WithEvents rbCopyrightKarte As RichTextBox
	Friend WithEvents btnOrdnungFilterDelete As ToolStripButton
	Friend WithEvents btnArtenFilterDelete As ToolStripButton
	Friend WithEvents ToolStripSeparator37 As ToolStripSeparator
	Friend WithEvents oPrintDialog As PrintDialog
	Friend WithEvents oPrintDocument As PrintDocument
	Friend WithEvents SplitContainer2 As SplitContainer
	Friend WithEvents lblComment As Label
	Friend WithEvents txtKlassifikationGlobal As TextBox
	Friend WithEvents btnArtenPreview As ToolStripButton
	Friend WithEvents mnuArtenContextPreview As ToolStripMenuItem
	Friend WithEvents ToolStripSeparator42 As ToolStripSeparator
	Friend WithEvents mnuArtenPreview As ToolStripMenuItem
	Friend WithEvents ToolStripSeparator45 As ToolStripSeparator

#Region "Vars"

	''' <summary>
	''' Copies a rectangle of pixels between two device contexts using the raster operation in
	''' dwRop; SetLastError lets Marshal.GetLastWin32Error report why a False result failed.
	''' </summary>
	<System.Runtime.InteropServices.DllImport("GDI32.DLL", EntryPoint:="BitBlt", SetLastError:=True, CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
Public Shared Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
	End Function

	''' <summary>
	''' Builds an icon or cursor from a pointer to an ICONINFO structure and returns its handle, or
	''' IntPtr.Zero on failure; that handle must later be released with DestroyIcon.
	''' </summary>
	<System.Runtime.InteropServices.DllImport("user32.dll")> _
Private Shared Function CreateIconIndirect(ByVal iconInfo As IntPtr) As IntPtr
	End Function

	<System.Runtime.InteropServices.DllImport("user32.dll", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
Public Shared Function DestroyIcon(ByVal handle As IntPtr) As Boolean
	End Function

	''' <summary>
	''' Frees a GDI object such as an HBITMAP from Bitmap.GetHbitmap, because the garbage collector
	''' does not release these handles.
	''' </summary>
	<System.Runtime.InteropServices.DllImport("gdi32.dll")> _
Public Shared Function DeleteObject(ByVal hObject As IntPtr) As Boolean
	End Function

#End Region

End Class

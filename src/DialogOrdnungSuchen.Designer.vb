<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogOrdnungSuchen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogOrdnungSuchen))
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbSearchstring = New System.Windows.Forms.ComboBox()
        Me.mnuContextSearch = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClearAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnSuchen = New System.Windows.Forms.Button()
        Me.ButtonList = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtItemsFound = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnTreeView = New System.Windows.Forms.Button()
        Me.lbSearchList = New System.Windows.Forms.ListBox()
        Me.GroupBox1.SuspendLayout()
        Me.mnuContextSearch.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbSearchstring)
        Me.GroupBox1.Controls.Add(Me.btnSuchen)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cbSearchstring
        '
        Me.cbSearchstring.BackColor = My.MySettings.Default.BackgroundColor
        Me.cbSearchstring.ContextMenuStrip = Me.mnuContextSearch
        Me.cbSearchstring.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.cbSearchstring, "cbSearchstring")
        Me.cbSearchstring.Name = "cbSearchstring"
        Me.cbSearchstring.Sorted = True
        '
        'mnuContextSearch
        '
        Me.mnuContextSearch.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDelete, Me.mnuClearAll})
        Me.mnuContextSearch.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.mnuContextSearch, "mnuContextSearch")
        '
        'mnuDelete
        '
        Me.mnuDelete.Name = "mnuDelete"
        resources.ApplyResources(Me.mnuDelete, "mnuDelete")
        '
        'mnuClearAll
        '
        Me.mnuClearAll.Name = "mnuClearAll"
        resources.ApplyResources(Me.mnuClearAll, "mnuClearAll")
        '
        'btnSuchen
        '
        Me.btnSuchen.FlatAppearance.BorderSize = 0
        resources.ApplyResources(Me.btnSuchen, "btnSuchen")
        Me.btnSuchen.ImageList = Me.ButtonList
        Me.btnSuchen.Name = "btnSuchen"
        Me.btnSuchen.UseVisualStyleBackColor = True
        '
        'ButtonList
        '
        Me.ButtonList.ImageStream = CType(resources.GetObject("ButtonList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ButtonList.TransparentColor = System.Drawing.Color.Magenta
        Me.ButtonList.Images.SetKeyName(0, "Control_TreeView.bmp")
        Me.ButtonList.Images.SetKeyName(1, "search.bmp")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtItemsFound)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.btnTreeView)
        Me.GroupBox2.Controls.Add(Me.lbSearchList)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'txtItemsFound
        '
        resources.ApplyResources(Me.txtItemsFound, "txtItemsFound")
        Me.txtItemsFound.Name = "txtItemsFound"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'btnTreeView
        '
        resources.ApplyResources(Me.btnTreeView, "btnTreeView")
        Me.btnTreeView.ImageList = Me.ButtonList
        Me.btnTreeView.Name = "btnTreeView"
        Me.btnTreeView.UseVisualStyleBackColor = True
        '
        'lbSearchList
        '
        Me.lbSearchList.BackColor = My.MySettings.Default.BackgroundColor
        Me.lbSearchList.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbSearchList.FormattingEnabled = True
        resources.ApplyResources(Me.lbSearchList, "lbSearchList")
        Me.lbSearchList.Name = "lbSearchList"
        Me.lbSearchList.Sorted = True
        '
        'DialogOrdnungSuchen
        '
        Me.AcceptButton = Me.btnSuchen
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogOrdnungSuchen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.mnuContextSearch.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbSearchstring As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbSearchList As System.Windows.Forms.ListBox
    Friend WithEvents mnuContextSearch As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClearAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnTreeView As System.Windows.Forms.Button
    Friend WithEvents ButtonList As System.Windows.Forms.ImageList
    Friend WithEvents btnSuchen As System.Windows.Forms.Button
    Friend WithEvents txtItemsFound As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class

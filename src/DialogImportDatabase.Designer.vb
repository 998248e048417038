<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogImportDatabase
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblImport = New System.Windows.Forms.Label()
        Me.lbImport = New System.Windows.Forms.ListBox()
        Me.btnImportieren = New System.Windows.Forms.Button()
        Me.btnAbbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblImport
        '
        Me.lblImport.Location = New System.Drawing.Point(12, 9)
        Me.lblImport.Name = "lblImport"
        Me.lblImport.Size = New System.Drawing.Size(360, 20)
        Me.lblImport.Text = "Diese Datensätze werden importiert:"
        '
        'lbImport
        '
        Me.lbImport.Location = New System.Drawing.Point(12, 32)
        Me.lbImport.Name = "lbImport"
        Me.lbImport.Size = New System.Drawing.Size(360, 238)
        Me.lbImport.TabIndex = 0
        '
        'btnImportieren
        '
        Me.btnImportieren.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnImportieren.Location = New System.Drawing.Point(196, 280)
        Me.btnImportieren.Name = "btnImportieren"
        Me.btnImportieren.Size = New System.Drawing.Size(85, 23)
        Me.btnImportieren.TabIndex = 1
        Me.btnImportieren.Text = "Importieren"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnAbbrechen.Location = New System.Drawing.Point(287, 280)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(85, 23)
        Me.btnAbbrechen.TabIndex = 2
        Me.btnAbbrechen.Text = "Abbrechen"
        '
        'DialogImportDatabase
        '
        Me.AcceptButton = Me.btnImportieren
        Me.CancelButton = Me.btnAbbrechen
        Me.ClientSize = New System.Drawing.Size(384, 315)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblImport, Me.lbImport, Me.btnImportieren, Me.btnAbbrechen})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogImportDatabase"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Importieren"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblImport As System.Windows.Forms.Label
    Friend WithEvents lbImport As System.Windows.Forms.ListBox
    Friend WithEvents btnImportieren As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
End Class

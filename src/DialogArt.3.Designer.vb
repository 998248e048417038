Partial Public Class DialogArt
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonImages As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AnlagenArtenToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnAnlageInsert As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAnlageLöschen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAnlagePreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAnlageAuschecken As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuAnhang As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuAnhangAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAnhangDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAnhangPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAnhangExtract As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAnlageZipFileLöschen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents rbArtenCopyrightBild As System.Windows.Forms.RichTextBox
    Friend WithEvents rbArtenCopyrightKarte As System.Windows.Forms.RichTextBox
    Friend WithEvents rbArtenReferenzen As System.Windows.Forms.RichTextBox
    Friend WithEvents munRichTextBox As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuRTFUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRTFRedo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuRTFCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRTFCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRTFPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRTFLöschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtArtenIUCN As System.Windows.Forms.TextBox
    Friend WithEvents btnIUCNNormal As System.Windows.Forms.Button
    Friend WithEvents btnIUCNMap As System.Windows.Forms.Button
    Friend WithEvents btnDeleteAbmessung As System.Windows.Forms.ToolStripButton
    Friend WithEvents comAbmessung As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dateiname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dateityp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateiDatum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kommentar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogArtNew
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
        Me.lblGattungText = New System.Windows.Forms.Label()
        Me.lblGattung = New System.Windows.Forms.Label()
        Me.lblArt = New System.Windows.Forms.Label()
        Me.txtArt = New System.Windows.Forms.TextBox()
        Me.lblDeutsch = New System.Windows.Forms.Label()
        Me.txtDeutsch = New System.Windows.Forms.TextBox()
        Me.lblEnglisch = New System.Windows.Forms.Label()
        Me.txtEnglisch = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblGattungText
        '
        Me.lblGattungText.Location = New System.Drawing.Point(12, 15)
        Me.lblGattungText.Size = New System.Drawing.Size(110, 20)
        Me.lblGattungText.Text = "Gattung:"
        '
        'lblGattung
        '
        Me.lblGattung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGattung.Location = New System.Drawing.Point(128, 15)
        Me.lblGattung.Name = "lblGattung"
        Me.lblGattung.Size = New System.Drawing.Size(240, 20)
        '
        'lblArt
        '
        Me.lblArt.Location = New System.Drawing.Point(12, 45)
        Me.lblArt.Size = New System.Drawing.Size(110, 20)
        Me.lblArt.Text = "Art (lateinisch):"
        '
        'txtArt
        '
        Me.txtArt.Location = New System.Drawing.Point(128, 42)
        Me.txtArt.Name = "txtArt"
        Me.txtArt.Size = New System.Drawing.Size(240, 20)
        Me.txtArt.TabIndex = 0
        '
        'lblDeutsch
        '
        Me.lblDeutsch.Location = New System.Drawing.Point(12, 75)
        Me.lblDeutsch.Size = New System.Drawing.Size(110, 20)
        Me.lblDeutsch.Text = "Deutscher Name:"
        '
        'txtDeutsch
        '
        Me.txtDeutsch.Location = New System.Drawing.Point(128, 72)
        Me.txtDeutsch.Name = "txtDeutsch"
        Me.txtDeutsch.Size = New System.Drawing.Size(240, 20)
        Me.txtDeutsch.TabIndex = 1
        '
        'lblEnglisch
        '
        Me.lblEnglisch.Location = New System.Drawing.Point(12, 105)
        Me.lblEnglisch.Size = New System.Drawing.Size(110, 20)
        Me.lblEnglisch.Text = "Englischer Name:"
        '
        'txtEnglisch
        '
        Me.txtEnglisch.Location = New System.Drawing.Point(128, 102)
        Me.txtEnglisch.Name = "txtEnglisch"
        Me.txtEnglisch.Size = New System.Drawing.Size(240, 20)
        Me.txtEnglisch.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(212, 140)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(293, 140)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Abbrechen"
        '
        'DialogArtNew
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(384, 176)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblGattungText, Me.lblGattung, Me.lblArt, Me.txtArt, Me.lblDeutsch, Me.txtDeutsch, Me.lblEnglisch, Me.txtEnglisch, Me.btnOK, Me.btnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogArtNew"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Neue Art"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblGattungText As System.Windows.Forms.Label
    Friend WithEvents lblGattung As System.Windows.Forms.Label
    Friend WithEvents lblArt As System.Windows.Forms.Label
    Friend WithEvents txtArt As System.Windows.Forms.TextBox
    Friend WithEvents lblDeutsch As System.Windows.Forms.Label
    Friend WithEvents txtDeutsch As System.Windows.Forms.TextBox
    Friend WithEvents lblEnglisch As System.Windows.Forms.Label
    Friend WithEvents txtEnglisch As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class

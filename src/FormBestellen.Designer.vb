<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBestellen
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelProgramm = New System.Windows.Forms.Label
        Me.LabelRechnungsnummer = New System.Windows.Forms.Label
        Me.TextBoxRechnungsnummer = New System.Windows.Forms.TextBox
        Me.LabelKey = New System.Windows.Forms.Label
        Me.TextBoxKey = New System.Windows.Forms.TextBox
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonAbbrechen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LabelProgramm
        '
        Me.LabelProgramm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelProgramm.Location = New System.Drawing.Point(12, 12)
        Me.LabelProgramm.Name = "LabelProgramm"
        Me.LabelProgramm.Size = New System.Drawing.Size(316, 40)
        '
        'LabelRechnungsnummer
        '
        Me.LabelRechnungsnummer.Location = New System.Drawing.Point(12, 64)
        Me.LabelRechnungsnummer.Name = "LabelRechnungsnummer"
        Me.LabelRechnungsnummer.Size = New System.Drawing.Size(100, 20)
        Me.LabelRechnungsnummer.Text = "Invoice number"
        '
        'TextBoxRechnungsnummer
        '
        Me.TextBoxRechnungsnummer.Location = New System.Drawing.Point(118, 62)
        Me.TextBoxRechnungsnummer.Name = "TextBoxRechnungsnummer"
        Me.TextBoxRechnungsnummer.Size = New System.Drawing.Size(210, 20)
        Me.TextBoxRechnungsnummer.TabIndex = 0
        '
        'LabelKey
        '
        Me.LabelKey.Location = New System.Drawing.Point(12, 92)
        Me.LabelKey.Name = "LabelKey"
        Me.LabelKey.Size = New System.Drawing.Size(100, 20)
        Me.LabelKey.Text = "Key"
        '
        'TextBoxKey
        '
        Me.TextBoxKey.Location = New System.Drawing.Point(118, 90)
        Me.TextBoxKey.Name = "TextBoxKey"
        Me.TextBoxKey.Size = New System.Drawing.Size(210, 20)
        Me.TextBoxKey.TabIndex = 1
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(172, 124)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 24)
        Me.ButtonOK.TabIndex = 2
        Me.ButtonOK.Text = "OK"
        '
        'ButtonAbbrechen
        '
        Me.ButtonAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonAbbrechen.Location = New System.Drawing.Point(253, 124)
        Me.ButtonAbbrechen.Name = "ButtonAbbrechen"
        Me.ButtonAbbrechen.Size = New System.Drawing.Size(75, 24)
        Me.ButtonAbbrechen.TabIndex = 3
        Me.ButtonAbbrechen.Text = "Cancel"
        '
        'FormBestellen
        '
        Me.AcceptButton = Me.ButtonOK
        Me.CancelButton = Me.ButtonAbbrechen
        Me.ClientSize = New System.Drawing.Size(340, 160)
        Me.Controls.Add(Me.LabelProgramm)
        Me.Controls.Add(Me.LabelRechnungsnummer)
        Me.Controls.Add(Me.TextBoxRechnungsnummer)
        Me.Controls.Add(Me.LabelKey)
        Me.Controls.Add(Me.TextBoxKey)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonAbbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormBestellen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Order - Insert Key"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelProgramm As System.Windows.Forms.Label
    Friend WithEvents LabelRechnungsnummer As System.Windows.Forms.Label
    Friend WithEvents TextBoxRechnungsnummer As System.Windows.Forms.TextBox
    Friend WithEvents LabelKey As System.Windows.Forms.Label
    Friend WithEvents TextBoxKey As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbrechen As System.Windows.Forms.Button
End Class

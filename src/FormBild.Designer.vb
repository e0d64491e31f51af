<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBild
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBoxDatei = New System.Windows.Forms.TextBox
        Me.ButtonDatei = New System.Windows.Forms.Button
        Me.PictureBoxVorschau = New System.Windows.Forms.PictureBox
        Me.CheckBoxTransparent = New System.Windows.Forms.CheckBox
        Me.CheckBoxAutogröße = New System.Windows.Forms.CheckBox
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonAbbrechen = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        CType(Me.PictureBoxVorschau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxDatei
        '
        Me.TextBoxDatei.Location = New System.Drawing.Point(12, 14)
        Me.TextBoxDatei.Name = "TextBoxDatei"
        Me.TextBoxDatei.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxDatei.TabIndex = 0
        '
        'ButtonDatei
        '
        Me.ButtonDatei.Location = New System.Drawing.Point(268, 12)
        Me.ButtonDatei.Name = "ButtonDatei"
        Me.ButtonDatei.Size = New System.Drawing.Size(30, 24)
        Me.ButtonDatei.TabIndex = 1
        Me.ButtonDatei.Text = "..."
        '
        'PictureBoxVorschau
        '
        Me.PictureBoxVorschau.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxVorschau.Location = New System.Drawing.Point(12, 44)
        Me.PictureBoxVorschau.Name = "PictureBoxVorschau"
        Me.PictureBoxVorschau.Size = New System.Drawing.Size(286, 160)
        Me.PictureBoxVorschau.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxVorschau.TabStop = False
        '
        'CheckBoxTransparent
        '
        Me.CheckBoxTransparent.Location = New System.Drawing.Point(12, 212)
        Me.CheckBoxTransparent.Name = "CheckBoxTransparent"
        Me.CheckBoxTransparent.Size = New System.Drawing.Size(286, 20)
        Me.CheckBoxTransparent.TabIndex = 2
        Me.CheckBoxTransparent.Text = "Transparent (colour of the upper left corner)"
        '
        'CheckBoxAutogröße
        '
        Me.CheckBoxAutogröße.Location = New System.Drawing.Point(12, 236)
        Me.CheckBoxAutogröße.Name = "CheckBoxAutogröße"
        Me.CheckBoxAutogröße.Size = New System.Drawing.Size(286, 20)
        Me.CheckBoxAutogröße.TabIndex = 3
        Me.CheckBoxAutogröße.Text = "Size as set under Size"
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Location = New System.Drawing.Point(142, 266)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 24)
        Me.ButtonOK.TabIndex = 4
        Me.ButtonOK.Text = "OK"
        '
        'ButtonAbbrechen
        '
        Me.ButtonAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonAbbrechen.Location = New System.Drawing.Point(223, 266)
        Me.ButtonAbbrechen.Name = "ButtonAbbrechen"
        Me.ButtonAbbrechen.Size = New System.Drawing.Size(75, 24)
        Me.ButtonAbbrechen.TabIndex = 5
        Me.ButtonAbbrechen.Text = "Cancel"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Images|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        '
        'FormBild
        '
        Me.AcceptButton = Me.ButtonOK
        Me.CancelButton = Me.ButtonAbbrechen
        Me.ClientSize = New System.Drawing.Size(310, 302)
        Me.Controls.Add(Me.TextBoxDatei)
        Me.Controls.Add(Me.ButtonDatei)
        Me.Controls.Add(Me.PictureBoxVorschau)
        Me.Controls.Add(Me.CheckBoxTransparent)
        Me.Controls.Add(Me.CheckBoxAutogröße)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonAbbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormBild"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Image"
        CType(Me.PictureBoxVorschau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxDatei As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDatei As System.Windows.Forms.Button
    Friend WithEvents PictureBoxVorschau As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxTransparent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAutogröße As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbrechen As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class

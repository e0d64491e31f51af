<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormHintergrund
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RadioButtonFarbe = New System.Windows.Forms.RadioButton
        Me.PictureBoxFarbe = New System.Windows.Forms.PictureBox
        Me.RadioButtonFarbverlauf = New System.Windows.Forms.RadioButton
        Me.PictureBoxFarbüberlauf = New System.Windows.Forms.PictureBox
        Me.ComboBoxRichtung = New System.Windows.Forms.ComboBox
        Me.RadioButtonBild = New System.Windows.Forms.RadioButton
        Me.TextBoxDatei = New System.Windows.Forms.TextBox
        Me.ButtonDatei = New System.Windows.Forms.Button
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonAbbrechen = New System.Windows.Forms.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        CType(Me.PictureBoxFarbe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxFarbüberlauf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadioButtonFarbe
        '
        Me.RadioButtonFarbe.Location = New System.Drawing.Point(12, 14)
        Me.RadioButtonFarbe.Name = "RadioButtonFarbe"
        Me.RadioButtonFarbe.Size = New System.Drawing.Size(90, 20)
        Me.RadioButtonFarbe.TabIndex = 0
        Me.RadioButtonFarbe.Text = "Colour"
        '
        'PictureBoxFarbe
        '
        Me.PictureBoxFarbe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxFarbe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxFarbe.Location = New System.Drawing.Point(110, 12)
        Me.PictureBoxFarbe.Name = "PictureBoxFarbe"
        Me.PictureBoxFarbe.Size = New System.Drawing.Size(40, 22)
        Me.PictureBoxFarbe.TabStop = False
        '
        'RadioButtonFarbverlauf
        '
        Me.RadioButtonFarbverlauf.Location = New System.Drawing.Point(12, 44)
        Me.RadioButtonFarbverlauf.Name = "RadioButtonFarbverlauf"
        Me.RadioButtonFarbverlauf.Size = New System.Drawing.Size(90, 20)
        Me.RadioButtonFarbverlauf.TabIndex = 1
        Me.RadioButtonFarbverlauf.Text = "Gradient"
        '
        'PictureBoxFarbüberlauf
        '
        Me.PictureBoxFarbüberlauf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxFarbüberlauf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxFarbüberlauf.Location = New System.Drawing.Point(110, 42)
        Me.PictureBoxFarbüberlauf.Name = "PictureBoxFarbüberlauf"
        Me.PictureBoxFarbüberlauf.Size = New System.Drawing.Size(40, 22)
        Me.PictureBoxFarbüberlauf.TabStop = False
        '
        'ComboBoxRichtung
        '
        Me.ComboBoxRichtung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRichtung.Items.AddRange(New Object() {"Horizontal", "Vertical", "Diagonal forward", "Diagonal backward"})
        Me.ComboBoxRichtung.Location = New System.Drawing.Point(160, 42)
        Me.ComboBoxRichtung.Name = "ComboBoxRichtung"
        Me.ComboBoxRichtung.Size = New System.Drawing.Size(140, 21)
        Me.ComboBoxRichtung.TabIndex = 2
        '
        'RadioButtonBild
        '
        Me.RadioButtonBild.Location = New System.Drawing.Point(12, 74)
        Me.RadioButtonBild.Name = "RadioButtonBild"
        Me.RadioButtonBild.Size = New System.Drawing.Size(90, 20)
        Me.RadioButtonBild.TabIndex = 3
        Me.RadioButtonBild.Text = "Image"
        '
        'TextBoxDatei
        '
        Me.TextBoxDatei.Location = New System.Drawing.Point(110, 74)
        Me.TextBoxDatei.Name = "TextBoxDatei"
        Me.TextBoxDatei.Size = New System.Drawing.Size(190, 20)
        Me.TextBoxDatei.TabIndex = 4
        '
        'ButtonDatei
        '
        Me.ButtonDatei.Location = New System.Drawing.Point(306, 72)
        Me.ButtonDatei.Name = "ButtonDatei"
        Me.ButtonDatei.Size = New System.Drawing.Size(30, 24)
        Me.ButtonDatei.TabIndex = 5
        Me.ButtonDatei.Text = "..."
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Location = New System.Drawing.Point(180, 112)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 24)
        Me.ButtonOK.TabIndex = 6
        Me.ButtonOK.Text = "OK"
        '
        'ButtonAbbrechen
        '
        Me.ButtonAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonAbbrechen.Location = New System.Drawing.Point(261, 112)
        Me.ButtonAbbrechen.Name = "ButtonAbbrechen"
        Me.ButtonAbbrechen.Size = New System.Drawing.Size(75, 24)
        Me.ButtonAbbrechen.TabIndex = 7
        Me.ButtonAbbrechen.Text = "Cancel"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Images|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        '
        'FormHintergrund
        '
        Me.AcceptButton = Me.ButtonOK
        Me.CancelButton = Me.ButtonAbbrechen
        Me.ClientSize = New System.Drawing.Size(350, 148)
        Me.Controls.Add(Me.RadioButtonFarbe)
        Me.Controls.Add(Me.PictureBoxFarbe)
        Me.Controls.Add(Me.RadioButtonFarbverlauf)
        Me.Controls.Add(Me.PictureBoxFarbüberlauf)
        Me.Controls.Add(Me.ComboBoxRichtung)
        Me.Controls.Add(Me.RadioButtonBild)
        Me.Controls.Add(Me.TextBoxDatei)
        Me.Controls.Add(Me.ButtonDatei)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonAbbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormHintergrund"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Background"
        CType(Me.PictureBoxFarbe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxFarbüberlauf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadioButtonFarbe As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBoxFarbe As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButtonFarbverlauf As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBoxFarbüberlauf As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxRichtung As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButtonBild As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxDatei As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDatei As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbrechen As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class

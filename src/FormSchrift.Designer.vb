<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSchrift
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonSchrift = New System.Windows.Forms.Button
        Me.LabelBeispiel = New System.Windows.Forms.Label
        Me.LabelFarbe = New System.Windows.Forms.Label
        Me.PictureBoxFarbe = New System.Windows.Forms.PictureBox
        Me.CheckBoxFarbverlauf = New System.Windows.Forms.CheckBox
        Me.PictureBoxFarbverlauf = New System.Windows.Forms.PictureBox
        Me.ComboBoxFarbverlauf = New System.Windows.Forms.ComboBox
        Me.CheckBoxSchatten = New System.Windows.Forms.CheckBox
        Me.PictureBoxSchatten = New System.Windows.Forms.PictureBox
        Me.ComboBoxSchatten = New System.Windows.Forms.ComboBox
        Me.NumericUpDownSchatten = New System.Windows.Forms.NumericUpDown
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonAbbrechen = New System.Windows.Forms.Button
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        CType(Me.PictureBoxFarbe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxFarbverlauf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSchatten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSchatten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonSchrift
        '
        Me.ButtonSchrift.Location = New System.Drawing.Point(12, 12)
        Me.ButtonSchrift.Name = "ButtonSchrift"
        Me.ButtonSchrift.Size = New System.Drawing.Size(90, 24)
        Me.ButtonSchrift.TabIndex = 0
        Me.ButtonSchrift.Text = "Font ..."
        '
        'LabelBeispiel
        '
        Me.LabelBeispiel.BackColor = System.Drawing.Color.White
        Me.LabelBeispiel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelBeispiel.Location = New System.Drawing.Point(110, 12)
        Me.LabelBeispiel.Name = "LabelBeispiel"
        Me.LabelBeispiel.Size = New System.Drawing.Size(260, 50)
        Me.LabelBeispiel.TabIndex = 1
        Me.LabelBeispiel.Text = "AaBbCc 123"
        Me.LabelBeispiel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelFarbe
        '
        Me.LabelFarbe.Location = New System.Drawing.Point(12, 76)
        Me.LabelFarbe.Name = "LabelFarbe"
        Me.LabelFarbe.Size = New System.Drawing.Size(90, 20)
        Me.LabelFarbe.TabIndex = 2
        Me.LabelFarbe.Text = "Colour"
        '
        'PictureBoxFarbe
        '
        Me.PictureBoxFarbe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxFarbe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxFarbe.Location = New System.Drawing.Point(110, 74)
        Me.PictureBoxFarbe.Name = "PictureBoxFarbe"
        Me.PictureBoxFarbe.Size = New System.Drawing.Size(40, 22)
        Me.PictureBoxFarbe.TabIndex = 3
        Me.PictureBoxFarbe.TabStop = False
        '
        'CheckBoxFarbverlauf
        '
        Me.CheckBoxFarbverlauf.Location = New System.Drawing.Point(12, 106)
        Me.CheckBoxFarbverlauf.Name = "CheckBoxFarbverlauf"
        Me.CheckBoxFarbverlauf.Size = New System.Drawing.Size(90, 20)
        Me.CheckBoxFarbverlauf.TabIndex = 4
        Me.CheckBoxFarbverlauf.Text = "Gradient"
        '
        'PictureBoxFarbverlauf
        '
        Me.PictureBoxFarbverlauf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxFarbverlauf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxFarbverlauf.Location = New System.Drawing.Point(110, 104)
        Me.PictureBoxFarbverlauf.Name = "PictureBoxFarbverlauf"
        Me.PictureBoxFarbverlauf.Size = New System.Drawing.Size(40, 22)
        Me.PictureBoxFarbverlauf.TabIndex = 5
        Me.PictureBoxFarbverlauf.TabStop = False
        '
        'ComboBoxFarbverlauf
        '
        Me.ComboBoxFarbverlauf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFarbverlauf.Items.AddRange(New Object() {"Horizontal", "Vertical", "Diagonal forward", "Diagonal backward"})
        Me.ComboBoxFarbverlauf.Location = New System.Drawing.Point(160, 104)
        Me.ComboBoxFarbverlauf.Name = "ComboBoxFarbverlauf"
        Me.ComboBoxFarbverlauf.Size = New System.Drawing.Size(140, 21)
        Me.ComboBoxFarbverlauf.TabIndex = 6
        '
        'CheckBoxSchatten
        '
        Me.CheckBoxSchatten.Location = New System.Drawing.Point(12, 136)
        Me.CheckBoxSchatten.Name = "CheckBoxSchatten"
        Me.CheckBoxSchatten.Size = New System.Drawing.Size(90, 20)
        Me.CheckBoxSchatten.TabIndex = 7
        Me.CheckBoxSchatten.Text = "Shadow"
        '
        'PictureBoxSchatten
        '
        Me.PictureBoxSchatten.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxSchatten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxSchatten.Location = New System.Drawing.Point(110, 134)
        Me.PictureBoxSchatten.Name = "PictureBoxSchatten"
        Me.PictureBoxSchatten.Size = New System.Drawing.Size(40, 22)
        Me.PictureBoxSchatten.TabIndex = 8
        Me.PictureBoxSchatten.TabStop = False
        '
        'ComboBoxSchatten
        '
        Me.ComboBoxSchatten.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSchatten.Items.AddRange(New Object() {"Right down", "Left down", "Right up", "Left up"})
        Me.ComboBoxSchatten.Location = New System.Drawing.Point(160, 134)
        Me.ComboBoxSchatten.Name = "ComboBoxSchatten"
        Me.ComboBoxSchatten.Size = New System.Drawing.Size(140, 21)
        Me.ComboBoxSchatten.TabIndex = 9
        '
        'NumericUpDownSchatten
        '
        Me.NumericUpDownSchatten.DecimalPlaces = 1
        Me.NumericUpDownSchatten.Location = New System.Drawing.Point(310, 134)
        Me.NumericUpDownSchatten.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSchatten.Name = "NumericUpDownSchatten"
        Me.NumericUpDownSchatten.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDownSchatten.TabIndex = 10
        Me.NumericUpDownSchatten.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Location = New System.Drawing.Point(214, 176)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 24)
        Me.ButtonOK.TabIndex = 11
        Me.ButtonOK.Text = "OK"
        '
        'ButtonAbbrechen
        '
        Me.ButtonAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonAbbrechen.Location = New System.Drawing.Point(295, 176)
        Me.ButtonAbbrechen.Name = "ButtonAbbrechen"
        Me.ButtonAbbrechen.Size = New System.Drawing.Size(75, 24)
        Me.ButtonAbbrechen.TabIndex = 12
        Me.ButtonAbbrechen.Text = "Cancel"
        '
        'FormSchrift
        '
        Me.AcceptButton = Me.ButtonOK
        Me.CancelButton = Me.ButtonAbbrechen
        Me.ClientSize = New System.Drawing.Size(384, 212)
        Me.Controls.Add(Me.ButtonSchrift)
        Me.Controls.Add(Me.LabelBeispiel)
        Me.Controls.Add(Me.LabelFarbe)
        Me.Controls.Add(Me.PictureBoxFarbe)
        Me.Controls.Add(Me.CheckBoxFarbverlauf)
        Me.Controls.Add(Me.PictureBoxFarbverlauf)
        Me.Controls.Add(Me.ComboBoxFarbverlauf)
        Me.Controls.Add(Me.CheckBoxSchatten)
        Me.Controls.Add(Me.PictureBoxSchatten)
        Me.Controls.Add(Me.ComboBoxSchatten)
        Me.Controls.Add(Me.NumericUpDownSchatten)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonAbbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSchrift"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Font"
        CType(Me.PictureBoxFarbe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxFarbverlauf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSchatten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSchatten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonSchrift As System.Windows.Forms.Button
    Friend WithEvents LabelBeispiel As System.Windows.Forms.Label
    Friend WithEvents LabelFarbe As System.Windows.Forms.Label
    Friend WithEvents PictureBoxFarbe As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxFarbverlauf As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBoxFarbverlauf As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxFarbverlauf As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxSchatten As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBoxSchatten As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxSchatten As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownSchatten As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbrechen As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class

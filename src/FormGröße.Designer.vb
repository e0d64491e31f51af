<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGröße
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelBreite = New System.Windows.Forms.Label
        Me.NumericUpDownBreite = New System.Windows.Forms.NumericUpDown
        Me.LabelHöhe = New System.Windows.Forms.Label
        Me.NumericUpDownHöhe = New System.Windows.Forms.NumericUpDown
        Me.LabelBildgröße = New System.Windows.Forms.Label
        Me.NumericUpDownBildgröße = New System.Windows.Forms.NumericUpDown
        Me.LabelTextrand = New System.Windows.Forms.Label
        Me.NumericUpDownTextrand = New System.Windows.Forms.NumericUpDown
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonAbbrechen = New System.Windows.Forms.Button
        CType(Me.NumericUpDownBreite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHöhe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownBildgröße, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownTextrand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelBreite
        '
        Me.LabelBreite.Location = New System.Drawing.Point(12, 16)
        Me.LabelBreite.Name = "LabelBreite"
        Me.LabelBreite.Size = New System.Drawing.Size(120, 20)
        Me.LabelBreite.Text = "Card width (mm)"
        '
        'NumericUpDownBreite
        '
        Me.NumericUpDownBreite.DecimalPlaces = 1
        Me.NumericUpDownBreite.Location = New System.Drawing.Point(140, 14)
        Me.NumericUpDownBreite.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumericUpDownBreite.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownBreite.Name = "NumericUpDownBreite"
        Me.NumericUpDownBreite.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDownBreite.TabIndex = 0
        '
        'LabelHöhe
        '
        Me.LabelHöhe.Location = New System.Drawing.Point(12, 44)
        Me.LabelHöhe.Name = "LabelHöhe"
        Me.LabelHöhe.Size = New System.Drawing.Size(120, 20)
        Me.LabelHöhe.Text = "Card height (mm)"
        '
        'NumericUpDownHöhe
        '
        Me.NumericUpDownHöhe.DecimalPlaces = 1
        Me.NumericUpDownHöhe.Location = New System.Drawing.Point(140, 42)
        Me.NumericUpDownHöhe.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumericUpDownHöhe.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownHöhe.Name = "NumericUpDownHöhe"
        Me.NumericUpDownHöhe.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDownHöhe.TabIndex = 1
        '
        'LabelBildgröße
        '
        Me.LabelBildgröße.Location = New System.Drawing.Point(12, 72)
        Me.LabelBildgröße.Name = "LabelBildgröße"
        Me.LabelBildgröße.Size = New System.Drawing.Size(120, 20)
        Me.LabelBildgröße.Text = "Image size (mm)"
        '
        'NumericUpDownBildgröße
        '
        Me.NumericUpDownBildgröße.DecimalPlaces = 1
        Me.NumericUpDownBildgröße.Location = New System.Drawing.Point(140, 70)
        Me.NumericUpDownBildgröße.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumericUpDownBildgröße.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownBildgröße.Name = "NumericUpDownBildgröße"
        Me.NumericUpDownBildgröße.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDownBildgröße.TabIndex = 2
        '
        'LabelTextrand
        '
        Me.LabelTextrand.Location = New System.Drawing.Point(12, 100)
        Me.LabelTextrand.Name = "LabelTextrand"
        Me.LabelTextrand.Size = New System.Drawing.Size(120, 20)
        Me.LabelTextrand.Text = "Text margin (mm)"
        '
        'NumericUpDownTextrand
        '
        Me.NumericUpDownTextrand.DecimalPlaces = 1
        Me.NumericUpDownTextrand.Location = New System.Drawing.Point(140, 98)
        Me.NumericUpDownTextrand.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownTextrand.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownTextrand.Name = "NumericUpDownTextrand"
        Me.NumericUpDownTextrand.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDownTextrand.TabIndex = 3
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Location = New System.Drawing.Point(54, 128)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 24)
        Me.ButtonOK.TabIndex = 4
        Me.ButtonOK.Text = "OK"
        '
        'ButtonAbbrechen
        '
        Me.ButtonAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonAbbrechen.Location = New System.Drawing.Point(135, 128)
        Me.ButtonAbbrechen.Name = "ButtonAbbrechen"
        Me.ButtonAbbrechen.Size = New System.Drawing.Size(75, 24)
        Me.ButtonAbbrechen.TabIndex = 5
        Me.ButtonAbbrechen.Text = "Cancel"
        '
        'FormGröße
        '
        Me.AcceptButton = Me.ButtonOK
        Me.CancelButton = Me.ButtonAbbrechen
        Me.ClientSize = New System.Drawing.Size(224, 164)
        Me.Controls.Add(Me.LabelBreite)
        Me.Controls.Add(Me.NumericUpDownBreite)
        Me.Controls.Add(Me.LabelHöhe)
        Me.Controls.Add(Me.NumericUpDownHöhe)
        Me.Controls.Add(Me.LabelBildgröße)
        Me.Controls.Add(Me.NumericUpDownBildgröße)
        Me.Controls.Add(Me.LabelTextrand)
        Me.Controls.Add(Me.NumericUpDownTextrand)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonAbbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGröße"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Size"
        CType(Me.NumericUpDownBreite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownHöhe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownBildgröße, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownTextrand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelBreite As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownBreite As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelHöhe As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownHöhe As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelBildgröße As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownBildgröße As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelTextrand As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownTextrand As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbrechen As System.Windows.Forms.Button
End Class

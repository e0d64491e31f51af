<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDrucken
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelSeiteRandLinks = New System.Windows.Forms.Label
        Me.NumericUpDownSeiteRandLinks = New System.Windows.Forms.NumericUpDown
        Me.LabelSeiteRandOben = New System.Windows.Forms.Label
        Me.NumericUpDownSeiteRandOben = New System.Windows.Forms.NumericUpDown
        Me.LabelSeiteAbstandRechts = New System.Windows.Forms.Label
        Me.NumericUpDownSeiteAbstandRechts = New System.Windows.Forms.NumericUpDown
        Me.LabelSeiteAbstandUnten = New System.Windows.Forms.Label
        Me.NumericUpDownSeiteAbstandUnten = New System.Windows.Forms.NumericUpDown
        Me.LabelÜberdruckX = New System.Windows.Forms.Label
        Me.NumericUpDownÜberdruckX = New System.Windows.Forms.NumericUpDown
        Me.LabelÜberdruckY = New System.Windows.Forms.Label
        Me.NumericUpDownÜberdruckY = New System.Windows.Forms.NumericUpDown
        Me.LabelDruckAusgleichX = New System.Windows.Forms.Label
        Me.NumericUpDownDruckAusgleichX = New System.Windows.Forms.NumericUpDown
        Me.LabelDruckAusgleichY = New System.Windows.Forms.Label
        Me.NumericUpDownDruckAusgleichY = New System.Windows.Forms.NumericUpDown
        Me.CheckBoxSchnittmarken = New System.Windows.Forms.CheckBox
        Me.ButtonVorschau = New System.Windows.Forms.Button
        Me.ButtonDrucken = New System.Windows.Forms.Button
        Me.ButtonSchließen = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        CType(Me.NumericUpDownSeiteRandLinks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSeiteRandOben, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSeiteAbstandRechts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSeiteAbstandUnten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownÜberdruckX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownÜberdruckY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownDruckAusgleichX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownDruckAusgleichY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelSeiteRandLinks
        '
        Me.LabelSeiteRandLinks.Location = New System.Drawing.Point(12, 16)
        Me.LabelSeiteRandLinks.Name = "LabelSeiteRandLinks"
        Me.LabelSeiteRandLinks.Size = New System.Drawing.Size(130, 20)
        Me.LabelSeiteRandLinks.Text = "Left margin (mm)"
        '
        'NumericUpDownSeiteRandLinks
        '
        Me.NumericUpDownSeiteRandLinks.DecimalPlaces = 1
        Me.NumericUpDownSeiteRandLinks.Location = New System.Drawing.Point(150, 14)
        Me.NumericUpDownSeiteRandLinks.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDownSeiteRandLinks.Name = "NumericUpDownSeiteRandLinks"
        Me.NumericUpDownSeiteRandLinks.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDownSeiteRandLinks.TabIndex = 0
        '
        'LabelSeiteRandOben
        '
        Me.LabelSeiteRandOben.Location = New System.Drawing.Point(12, 44)
        Me.LabelSeiteRandOben.Name = "LabelSeiteRandOben"
        Me.LabelSeiteRandOben.Size = New System.Drawing.Size(130, 20)
        Me.LabelSeiteRandOben.Text = "Top margin (mm)"
        '
        'NumericUpDownSeiteRandOben
        '
        Me.NumericUpDownSeiteRandOben.DecimalPlaces = 1
        Me.NumericUpDownSeiteRandOben.Location = New System.Drawing.Point(150, 42)
        Me.NumericUpDownSeiteRandOben.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDownSeiteRandOben.Name = "NumericUpDownSeiteRandOben"
        Me.NumericUpDownSeiteRandOben.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDownSeiteRandOben.TabIndex = 1
        '
        'LabelSeiteAbstandRechts
        '
        Me.LabelSeiteAbstandRechts.Location = New System.Drawing.Point(12, 72)
        Me.LabelSeiteAbstandRechts.Name = "LabelSeiteAbstandRechts"
        Me.LabelSeiteAbstandRechts.Size = New System.Drawing.Size(130, 20)
        Me.LabelSeiteAbstandRechts.Text = "Gap right (mm)"
        '
        'NumericUpDownSeiteAbstandRechts
        '
        Me.NumericUpDownSeiteAbstandRechts.DecimalPlaces = 1
        Me.NumericUpDownSeiteAbstandRechts.Location = New System.Drawing.Point(150, 70)
        Me.NumericUpDownSeiteAbstandRechts.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDownSeiteAbstandRechts.Name = "NumericUpDownSeiteAbstandRechts"
        Me.NumericUpDownSeiteAbstandRechts.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDownSeiteAbstandRechts.TabIndex = 2
        '
        'LabelSeiteAbstandUnten
        '
        Me.LabelSeiteAbstandUnten.Location = New System.Drawing.Point(12, 100)
        Me.LabelSeiteAbstandUnten.Name = "LabelSeiteAbstandUnten"
        Me.LabelSeiteAbstandUnten.Size = New System.Drawing.Size(130, 20)
        Me.LabelSeiteAbstandUnten.Text = "Gap below (mm)"
        '
        'NumericUpDownSeiteAbstandUnten
        '
        Me.NumericUpDownSeiteAbstandUnten.DecimalPlaces = 1
        Me.NumericUpDownSeiteAbstandUnten.Location = New System.Drawing.Point(150, 98)
        Me.NumericUpDownSeiteAbstandUnten.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDownSeiteAbstandUnten.Name = "NumericUpDownSeiteAbstandUnten"
        Me.NumericUpDownSeiteAbstandUnten.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDownSeiteAbstandUnten.TabIndex = 3
        '
        'LabelÜberdruckX
        '
        Me.LabelÜberdruckX.Location = New System.Drawing.Point(12, 128)
        Me.LabelÜberdruckX.Name = "LabelÜberdruckX"
        Me.LabelÜberdruckX.Size = New System.Drawing.Size(130, 20)
        Me.LabelÜberdruckX.Text = "Bleed X (mm)"
        '
        'NumericUpDownÜberdruckX
        '
        Me.NumericUpDownÜberdruckX.DecimalPlaces = 1
        Me.NumericUpDownÜberdruckX.Location = New System.Drawing.Point(150, 126)
        Me.NumericUpDownÜberdruckX.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDownÜberdruckX.Name = "NumericUpDownÜberdruckX"
        Me.NumericUpDownÜberdruckX.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDownÜberdruckX.TabIndex = 4
        '
        'LabelÜberdruckY
        '
        Me.LabelÜberdruckY.Location = New System.Drawing.Point(12, 156)
        Me.LabelÜberdruckY.Name = "LabelÜberdruckY"
        Me.LabelÜberdruckY.Size = New System.Drawing.Size(130, 20)
        Me.LabelÜberdruckY.Text = "Bleed Y (mm)"
        '
        'NumericUpDownÜberdruckY
        '
        Me.NumericUpDownÜberdruckY.DecimalPlaces = 1
        Me.NumericUpDownÜberdruckY.Location = New System.Drawing.Point(150, 154)
        Me.NumericUpDownÜberdruckY.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDownÜberdruckY.Name = "NumericUpDownÜberdruckY"
        Me.NumericUpDownÜberdruckY.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDownÜberdruckY.TabIndex = 5
        '
        'LabelDruckAusgleichX
        '
        Me.LabelDruckAusgleichX.Location = New System.Drawing.Point(12, 184)
        Me.LabelDruckAusgleichX.Name = "LabelDruckAusgleichX"
        Me.LabelDruckAusgleichX.Size = New System.Drawing.Size(130, 20)
        Me.LabelDruckAusgleichX.Text = "Printer offset X (mm)"
        '
        'NumericUpDownDruckAusgleichX
        '
        Me.NumericUpDownDruckAusgleichX.DecimalPlaces = 1
        Me.NumericUpDownDruckAusgleichX.Location = New System.Drawing.Point(150, 182)
        Me.NumericUpDownDruckAusgleichX.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDownDruckAusgleichX.Name = "NumericUpDownDruckAusgleichX"
        Me.NumericUpDownDruckAusgleichX.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDownDruckAusgleichX.TabIndex = 6
        '
        'LabelDruckAusgleichY
        '
        Me.LabelDruckAusgleichY.Location = New System.Drawing.Point(12, 212)
        Me.LabelDruckAusgleichY.Name = "LabelDruckAusgleichY"
        Me.LabelDruckAusgleichY.Size = New System.Drawing.Size(130, 20)
        Me.LabelDruckAusgleichY.Text = "Printer offset Y (mm)"
        '
        'NumericUpDownDruckAusgleichY
        '
        Me.NumericUpDownDruckAusgleichY.DecimalPlaces = 1
        Me.NumericUpDownDruckAusgleichY.Location = New System.Drawing.Point(150, 210)
        Me.NumericUpDownDruckAusgleichY.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDownDruckAusgleichY.Name = "NumericUpDownDruckAusgleichY"
        Me.NumericUpDownDruckAusgleichY.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDownDruckAusgleichY.TabIndex = 7
        '
        'CheckBoxSchnittmarken
        '
        Me.CheckBoxSchnittmarken.Location = New System.Drawing.Point(12, 240)
        Me.CheckBoxSchnittmarken.Name = "CheckBoxSchnittmarken"
        Me.CheckBoxSchnittmarken.Size = New System.Drawing.Size(208, 20)
        Me.CheckBoxSchnittmarken.TabIndex = 8
        Me.CheckBoxSchnittmarken.Text = "Crop marks"
        '
        'ButtonVorschau
        '
        Me.ButtonVorschau.Location = New System.Drawing.Point(12, 268)
        Me.ButtonVorschau.Name = "ButtonVorschau"
        Me.ButtonVorschau.Size = New System.Drawing.Size(75, 24)
        Me.ButtonVorschau.TabIndex = 9
        Me.ButtonVorschau.Text = "Preview"
        '
        'ButtonDrucken
        '
        Me.ButtonDrucken.Location = New System.Drawing.Point(93, 268)
        Me.ButtonDrucken.Name = "ButtonDrucken"
        Me.ButtonDrucken.Size = New System.Drawing.Size(75, 24)
        Me.ButtonDrucken.TabIndex = 10
        Me.ButtonDrucken.Text = "Print"
        '
        'ButtonSchließen
        '
        Me.ButtonSchließen.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonSchließen.Location = New System.Drawing.Point(174, 268)
        Me.ButtonSchließen.Name = "ButtonSchließen"
        Me.ButtonSchließen.Size = New System.Drawing.Size(75, 24)
        Me.ButtonSchließen.TabIndex = 11
        Me.ButtonSchließen.Text = "Close"
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Business Cards"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(800, 600)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'FormDrucken
        '
        Me.AcceptButton = Me.ButtonDrucken
        Me.CancelButton = Me.ButtonSchließen
        Me.ClientSize = New System.Drawing.Size(262, 304)
        Me.Controls.Add(Me.LabelSeiteRandLinks)
        Me.Controls.Add(Me.NumericUpDownSeiteRandLinks)
        Me.Controls.Add(Me.LabelSeiteRandOben)
        Me.Controls.Add(Me.NumericUpDownSeiteRandOben)
        Me.Controls.Add(Me.LabelSeiteAbstandRechts)
        Me.Controls.Add(Me.NumericUpDownSeiteAbstandRechts)
        Me.Controls.Add(Me.LabelSeiteAbstandUnten)
        Me.Controls.Add(Me.NumericUpDownSeiteAbstandUnten)
        Me.Controls.Add(Me.LabelÜberdruckX)
        Me.Controls.Add(Me.NumericUpDownÜberdruckX)
        Me.Controls.Add(Me.LabelÜberdruckY)
        Me.Controls.Add(Me.NumericUpDownÜberdruckY)
        Me.Controls.Add(Me.LabelDruckAusgleichX)
        Me.Controls.Add(Me.NumericUpDownDruckAusgleichX)
        Me.Controls.Add(Me.LabelDruckAusgleichY)
        Me.Controls.Add(Me.NumericUpDownDruckAusgleichY)
        Me.Controls.Add(Me.CheckBoxSchnittmarken)
        Me.Controls.Add(Me.ButtonVorschau)
        Me.Controls.Add(Me.ButtonDrucken)
        Me.Controls.Add(Me.ButtonSchließen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDrucken"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print"
        CType(Me.NumericUpDownSeiteRandLinks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSeiteRandOben, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSeiteAbstandRechts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSeiteAbstandUnten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownÜberdruckX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownÜberdruckY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDruckAusgleichX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDruckAusgleichY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelSeiteRandLinks As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeiteRandLinks As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelSeiteRandOben As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeiteRandOben As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelSeiteAbstandRechts As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeiteAbstandRechts As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelSeiteAbstandUnten As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeiteAbstandUnten As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelÜberdruckX As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownÜberdruckX As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelÜberdruckY As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownÜberdruckY As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelDruckAusgleichX As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownDruckAusgleichX As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelDruckAusgleichY As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownDruckAusgleichY As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxSchnittmarken As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonVorschau As System.Windows.Forms.Button
    Friend WithEvents ButtonDrucken As System.Windows.Forms.Button
    Friend WithEvents ButtonSchließen As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
End Class

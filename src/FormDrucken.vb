' ====================================================================
' Drucken: Seiteneinstellungen, Vorschau und Ausdruck eines Bogens Visitenkarten
' --------------------------------------------------------------------
Public Class FormDrucken

    ' Die Einstellungen der Seite, je ein NumericUpDown mit demselben Namen
    Private ReadOnly Felder() As String = {"SeiteRandLinks", "SeiteRandOben", "SeiteAbstandRechts", "SeiteAbstandUnten", "ÜberdruckX", "ÜberdruckY", "DruckAusgleichX", "DruckAusgleichY"}

    Private Sub FormDrucken_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Return
        For Each feld As String In Felder
            CType(Controls("NumericUpDown" & feld), NumericUpDown).Value = My.Settings(feld)
        Next
        CheckBoxSchnittmarken.Checked = My.Settings.Schnittmarken
    End Sub

    Private Sub übernehmen()
        For Each feld As String In Felder
            My.Settings(feld) = CSng(CType(Controls("NumericUpDown" & feld), NumericUpDown).Value)
        Next
        My.Settings.Schnittmarken = CheckBoxSchnittmarken.Checked
    End Sub

    Private Sub ButtonVorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVorschau.Click
        übernehmen()
        prg.vorschau = True
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub ButtonDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDrucken.Click
        übernehmen()
        prg.vorschau = False
        ' Vorschau und Druckdialog lassen (unter Mono) ihren PrintController im Dokument: der Druck und die nächste Vorschau beginnen mit einem eigenen
        PrintDocument1.PrintController = New Printing.StandardPrintController
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then PrintDocument1.Print()
        PrintDocument1.PrintController = New Printing.StandardPrintController
    End Sub

    Private Sub ButtonSchließen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSchließen.Click
        übernehmen()
    End Sub

    ' ====================================================================
    ' Eine Seite: so viele Karten, wie ab den Rändern mit den Abständen auf das Blatt passen
    ' --------------------------------------------------------------------
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim s = My.Settings, g As Graphics = e.Graphics
        ' Welt-Einheit Millimeter (Display ist 1/100 Zoll)
        g.PageUnit = GraphicsUnit.Display
        g.ScaleTransform(100 / 25.4F, 100 / 25.4F)
        Dim x0 As Single = s.SeiteRandLinks, y0 As Single = s.SeiteRandOben
        ' Auf Papier beginnt der Drucker am Rand, den er nicht bedrucken kann
        If Not prg.vorschau Then
            x0 += s.DruckAusgleichX - e.PageSettings.HardMarginX * 0.254F
            y0 += s.DruckAusgleichY - e.PageSettings.HardMarginY * 0.254F
        End If
        Dim schrittX As Single = s.Breite + s.SeiteAbstandRechts, schrittY As Single = s.Höhe + s.SeiteAbstandUnten
        Dim spalten As Integer = Int((e.PageBounds.Width * 0.254F - s.SeiteRandLinks + s.SeiteAbstandRechts) / schrittX)
        Dim zeilen As Integer = Int((e.PageBounds.Height * 0.254F - s.SeiteRandOben + s.SeiteAbstandUnten) / schrittY)

        ' Die Schnittmarken zuerst, damit die Karten sie dort decken, wo sie aneinander stoßen
        If s.Schnittmarken Then
            Using stift As New Pen(Color.Black, 0.1F)
                Dim a As Single = Math.Max(s.ÜberdruckX, s.ÜberdruckY) + 0.5F
                For sp As Integer = 0 To spalten - 1
                    For ze As Integer = 0 To zeilen - 1
                        For Each hx As Integer In {-1, 1}
                            For Each hy As Integer In {-1, 1}
                                Dim cx As Single = x0 + sp * schrittX + If(hx > 0, s.Breite, 0), cy As Single = y0 + ze * schrittY + If(hy > 0, s.Höhe, 0)
                                g.DrawLine(stift, cx + hx * a, cy, cx + hx * (a + 3), cy)
                                g.DrawLine(stift, cx, cy + hy * a, cx, cy + hy * (a + 3))
                            Next
                        Next
                    Next
                Next
            End Using
        End If

        ' Eine Karte mit 12 Pixeln je mm (gut 300 dpi), so oft sie passt
        Using karte As Bitmap = prg.Kartenbild(12, New SizeF(s.ÜberdruckX, s.ÜberdruckY))
            For sp As Integer = 0 To spalten - 1
                For ze As Integer = 0 To zeilen - 1
                    g.DrawImage(karte, x0 + sp * schrittX - s.ÜberdruckX, y0 + ze * schrittY - s.ÜberdruckY, s.Breite + 2 * s.ÜberdruckX, s.Höhe + 2 * s.ÜberdruckY)
                Next
            Next
        End Using

        If Not prg.vollversion Then
            Using schrift As New Font(FontFamily.GenericSansSerif, 10)
                prg.schreibeText(g, "Shareware - " & s.Programmname, schrift, Brushes.Gray, x0, y0 + zeilen * schrittY)
            End Using
        End If
    End Sub

End Class

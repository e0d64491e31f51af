' ====================================================================
' Schrift eines Textblocks: Schriftart, Farbe, Farbverlauf und Schatten.
' FormMain füllt die Felder vor dem Öffnen und übernimmt sie nach OK.
' --------------------------------------------------------------------
Public Class FormSchrift

    Public fnt As Font

    Private Sub FormSchrift_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then zeigeBeispiel()
    End Sub

    Private Sub zeigeBeispiel()
        LabelBeispiel.Font = fnt
        LabelBeispiel.ForeColor = PictureBoxFarbe.BackColor
    End Sub

    Private Sub ButtonSchrift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSchrift.Click
        FontDialog1.Font = fnt
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fnt = FontDialog1.Font
            zeigeBeispiel()
        End If
    End Sub

    ' Ein Klick auf ein Farbfeld öffnet die Farbauswahl mit seiner Farbe
    Private Sub PictureBoxFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxFarbe.Click, PictureBoxFarbverlauf.Click, PictureBoxSchatten.Click
        ColorDialog1.Color = sender.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            sender.BackColor = ColorDialog1.Color
            zeigeBeispiel()
        End If
    End Sub

End Class

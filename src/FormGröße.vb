' ====================================================================
' Größe der Karte und des Bildes, Abstand des Textes vom Rand (alles in mm).
' OK speichert und baut die Karte neu auf.
' --------------------------------------------------------------------
Public Class FormGröße

    Private Sub FormGröße_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Return
        NumericUpDownBreite.Value = My.Settings.Breite
        NumericUpDownHöhe.Value = My.Settings.Höhe
        NumericUpDownBildgröße.Value = My.Settings.Bildgröße
        NumericUpDownTextrand.Value = My.Settings.Textrand
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        My.Settings.Breite = NumericUpDownBreite.Value
        My.Settings.Höhe = NumericUpDownHöhe.Value
        My.Settings.Bildgröße = NumericUpDownBildgröße.Value
        My.Settings.Textrand = NumericUpDownTextrand.Value
        prg.createBitmaps()
        prg.createVisitenkarte()
    End Sub

End Class

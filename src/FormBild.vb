' ====================================================================
' Bild auf der Karte: Datei mit Vorschau, Transparenz und Autogröße.
' OK übernimmt das Bild, Abbrechen nimmt es von der Karte.
' --------------------------------------------------------------------
Public Class FormBild

    ''' <summary>
    ''' Refilling TextBoxDatei fires its TextChanged handler whenever the stored path differs from
    ''' the current text, which reloads the preview.
    ''' </summary>
    Private Sub FormBild_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Return
        TextBoxDatei.Text = My.Settings.Bildpfad
        CheckBoxTransparent.Checked = My.Settings.BildTransparent
        CheckBoxAutogröße.Checked = My.Settings.BildAutogröße
    End Sub

    ' Die Vorschau folgt der Datei; eine unlesbare Datei zeigt kein Bild
    Private Sub TextBoxDatei_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDatei.TextChanged
        Try
            PictureBoxVorschau.Image = Image.FromFile(TextBoxDatei.Text)
        Catch
            PictureBoxVorschau.Image = Nothing
        End Try
    End Sub

    Private Sub ButtonDatei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDatei.Click
        ' Only a confirmed file choice changes the text, and the preview then follows through
        ' TextChanged.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then TextBoxDatei.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' The path is stored even when the preview could not load it.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        My.Settings.Bildpfad = TextBoxDatei.Text
        My.Settings.BildTransparent = CheckBoxTransparent.Checked
        My.Settings.BildAutogröße = CheckBoxAutogröße.Checked
    End Sub

    ''' <summary>
    ''' Only the path is cleared here, and the transparency and autosize settings keep their stored
    ''' values.
    ''' </summary>
    Private Sub ButtonAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbrechen.Click
        My.Settings.Bildpfad = ""
    End Sub

End Class

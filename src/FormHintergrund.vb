' ====================================================================
' Hintergrund der Karte: Farbe, Farbverlauf oder Bild. OK speichert in My.Settings,
' Abbrechen lässt die Einstellungen, wie sie waren.
' --------------------------------------------------------------------
Public Class FormHintergrund

    ''' <summary>
    ''' Each opening reloads every control from the settings, so edits left from a cancelled visit
    ''' are dropped.
    ''' </summary>
    Private Sub FormHintergrund_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Return
        ' HintergrundArt holds 0 for colour, 1 for gradient and 2 for picture, and any other value
        ' leaves all three buttons unchecked.
        RadioButtonFarbe.Checked = My.Settings.HintergrundArt = 0
        RadioButtonFarbverlauf.Checked = My.Settings.HintergrundArt = 1
        RadioButtonBild.Checked = My.Settings.HintergrundArt = 2
        PictureBoxFarbe.BackColor = My.Settings.Hintergrundfarbe
        PictureBoxFarbüberlauf.BackColor = My.Settings.HintergrundFarbüberlauf
        ComboBoxRichtung.SelectedIndex = My.Settings.HintergrundFarbüberlaufRichtung
        TextBoxDatei.Text = My.Settings.HintergrundFile
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' The picture button is tested first, then the gradient, and with neither checked mode 0
        ' is stored.
        My.Settings.HintergrundArt = If(RadioButtonBild.Checked, 2, If(RadioButtonFarbverlauf.Checked, 1, 0))
        My.Settings.Hintergrundfarbe = PictureBoxFarbe.BackColor
        My.Settings.HintergrundFarbüberlauf = PictureBoxFarbüberlauf.BackColor
        My.Settings.HintergrundFarbüberlaufRichtung = ComboBoxRichtung.SelectedIndex
        My.Settings.HintergrundFile = TextBoxDatei.Text
    End Sub

    ''' <summary>
    ''' One handler serves both colour boxes, and sender is late-bound, so the clicked box's colour
    ''' is read and replaced. Cancel leaves it unchanged.
    ''' </summary>
    Private Sub PictureBoxFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxFarbe.Click, PictureBoxFarbüberlauf.Click
        ColorDialog1.Color = sender.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then sender.BackColor = ColorDialog1.Color
    End Sub

    Private Sub ButtonDatei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDatei.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Choosing a file also selects picture mode, so OK then stores HintergrundArt 2.
            TextBoxDatei.Text = OpenFileDialog1.FileName
            RadioButtonBild.Checked = True
        End If
    End Sub

End Class

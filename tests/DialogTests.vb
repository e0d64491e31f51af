Imports System.IO

' Schrift, Hintergrund, Bild und Größe: die Dialoge über die Knöpfe von FormMain
<Collection("Oberfläche")>
Public Class DialogTests

    <Fact>
    Public Sub Große_Schrift_mit_Farbe_Verlauf_und_Schatten()
        Dim f As FormMain = Neu()
        ' Width of block 1 before the change; the bigger 24 pt bold font must widen it.
        Dim breite As Single = prg.recText1.Width
        Auf(Sub()
                Antworte(Of FormSchrift)(Sub(d)
                                             ' The dialog opens showing the current setting, so
                                             ' the test first checks that it received
                                             ' Einstellungen.Font.
                                             Assert.Equal(Einstellungen.Font, d.fnt)
                                             d.fnt = New Font("Times New Roman", 24, FontStyle.Bold)
                                             d.PictureBoxFarbe.BackColor = Color.Lime
                                             d.CheckBoxFarbverlauf.Checked = True
                                             d.PictureBoxFarbverlauf.BackColor = Color.Blue
                                             d.ComboBoxFarbverlauf.SelectedIndex = 1
                                             d.CheckBoxSchatten.Checked = True
                                             d.PictureBoxSchatten.BackColor = Color.Yellow
                                             d.ComboBoxSchatten.SelectedIndex = 3
                                             d.NumericUpDownSchatten.Value = 5
                                             d.ButtonOK.PerformClick()
                                         End Sub)
                f.ButtonSchriftart.PerformClick()
            End Sub)
        Assert.Equal(24, Einstellungen.Font.Size)
        Assert.Equal(Color.Lime.ToArgb(), Einstellungen.FontFarbe.ToArgb())
        Assert.True(Einstellungen.FontFarbverlauf And Einstellungen.FontSchatten)
        Assert.Equal(1, Einstellungen.FontFarbverlaufRichtung)
        Assert.Equal(3, Einstellungen.FontSchattenRichtung)
        Assert.Equal(5, Einstellungen.FontSchattenStärke)
        Assert.True(prg.recText1.Width > breite)
        ' oben grün, unten blau, der Schatten gelb
        Dim r As RectangleF = prg.recText1
        ' Both bands span the full text width: the top quarter is searched for green and the
        ' bottom third for blue, so each end of the vertical gradient is tested on its own.
        Dim oben As New RectangleF(r.X, r.Y, r.Width, r.Height / 4), unten As New RectangleF(r.X, r.Bottom - r.Height / 3, r.Width, r.Height / 3)
        Assert.True(Zähle(oben, Function(c) c.G > 150 And c.B < 100 And c.R < 100) > 0)
        Assert.True(Zähle(unten, Function(c) c.B > 150 And c.G < 100 And c.R < 100) > 0)
        ' The search area is moved one card unit up and to the left of the text rectangle to catch
        ' yellow shadow pixels that the text itself does not cover.
        Assert.True(Zähle(New RectangleF(r.X - 1, r.Y - 1, r.Width, r.Height), Function(c) c.R > 200 And c.G > 200 And c.B < 80) > 0)
    End Sub

    <Fact>
    Public Sub Kleine_Schrift_Abbrechen_lässt_alles_wie_es_war()
        Dim f As FormMain = Neu()
        Dim vorher As RectangleF = prg.recText2
        Auf(Sub()
                ' The shadow direction is set before the dialog opens, so the dialog can be
                ' checked to load FontKleinSchattenRichtung into its combo box.
                Einstellungen.FontKleinSchattenRichtung = 2
                Antworte(Of FormSchrift)(Sub(d)
                                             Assert.Equal(Einstellungen.FontKlein, d.fnt)
                                             Assert.Equal(2, d.ComboBoxSchatten.SelectedIndex)
                                             d.fnt = New Font("Times New Roman", 30)
                                             d.PictureBoxFarbe.BackColor = Color.Red
                                             d.ButtonAbbrechen.PerformClick()
                                         End Sub)
                f.ButtonSchriftartKlein.PerformClick()
            End Sub)
        ' Abbrechen throws away the 30 pt font and the red colour: the small font keeps 6.75 pt
        ' and black, and block 2 keeps the same rectangle.
        Assert.Equal(6.75F, Einstellungen.FontKlein.Size)
        Assert.Equal(Color.Black.ToArgb(), Einstellungen.FontKleinFarbe.ToArgb())
        Assert.Equal(vorher, prg.recText2)
    End Sub

    <Fact>
    Public Sub Farbverlauf_als_Hintergrund()
        Dim f As FormMain = Neu()
        Auf(Sub()
                ' Transparency 256 hides the pattern, as the test with TrackBarTransparenz also
                ' shows, so only the background colours are measured.
                Einstellungen.MusterTransparenz = 256
                Antworte(Of FormHintergrund)(Sub(d)
                                                 d.RadioButtonFarbverlauf.Checked = True
                                                 d.PictureBoxFarbe.BackColor = Color.Red
                                                 d.PictureBoxFarbüberlauf.BackColor = Color.Blue
                                                 d.ComboBoxRichtung.SelectedIndex = 0
                                                 d.ButtonOK.PerformClick()
                                             End Sub)
                f.ButtonHintergrund.PerformClick()
            End Sub)
        ' Choosing the gradient option stores background type 1; with direction 0 the card is red
        ' near its left edge at x 3 and blue near its right edge at x 82.
        Assert.Equal(1, Einstellungen.HintergrundArt)
        Assert.True(Punkt(3, 30).R > 200 And Punkt(3, 30).B < 60)
        Assert.True(Punkt(82, 30).B > 200 And Punkt(82, 30).R < 60)
    End Sub

    <Fact>
    Public Sub Bild_erscheint_an_seiner_Stelle_und_Abbrechen_nimmt_es_weg()
        Dim f As FormMain = Neu()
        ' A solid 40×20-pixel magenta image, so its pixels are easy to tell apart from the card's.
        Dim datei As String = Path.Combine(Path.GetTempPath(), "test_bild.png")
        Using b As New Bitmap(40, 20)
            Using g As Graphics = Graphics.FromImage(b)
                g.Clear(Color.Magenta)
            End Using
            b.Save(datei, Imaging.ImageFormat.Png)
        End Using
        Dim magenta As Func(Of Color, Boolean) = Function(c) c.R > 240 And c.G < 20 And c.B > 240
        Auf(Sub()
                Antworte(Of FormBild)(Sub(d)
                                          d.TextBoxDatei.Text = datei
                                          Assert.NotNull(d.PictureBoxVorschau.Image)
                                          d.CheckBoxAutogröße.Checked = True
                                          d.ButtonOK.PerformClick()
                                      End Sub)
                f.ButtonBild.PerformClick()
            End Sub)
        ' With automatic size the 40×20-pixel image is placed at (10, 10) as a 20×10 rectangle in
        ' card units.
        Assert.Equal(New RectangleF(10, 10, 20, 10), prg.recBild)
        ' Points just inside opposite corners are magenta, while points one unit outside the left
        ' and right edges are not, so the image covers exactly its rectangle.
        Assert.True(magenta(Punkt(11, 11)) And magenta(Punkt(29, 19)))
        Assert.False(magenta(Punkt(9, 11)) Or magenta(Punkt(31, 11)))

        Auf(Sub()
                Antworte(Of FormBild)(Sub(d) d.ButtonAbbrechen.PerformClick())
                f.ButtonBild.PerformClick()
            End Sub)
        ' Abbrechen in the image dialog clears the image path and the image disappears from the
        ' card.
        Assert.Equal("", Einstellungen.Bildpfad)
        Assert.False(magenta(Punkt(11, 11)))
    End Sub

    <Fact>
    Public Sub Ein_unlesbares_Bild_lässt_die_Karte_ohne_Bild()
        Dim f As FormMain = Neu()
        Dim datei As String = Path.Combine(Path.GetTempPath(), "test_kaputt.png")
        ' A text file with a .png name, so loading it as an image fails.
        File.WriteAllText(datei, "kein Bild")
        Auf(Sub()
                Antworte(Of FormBild)(Sub(d)
                                          d.TextBoxDatei.Text = datei
                                          d.ButtonOK.PerformClick()
                                      End Sub)
                f.ButtonBild.PerformClick()
            End Sub)
        ' The path is kept but recBild stays empty, and the card bitmap is still created, so a
        ' broken image does not stop the card from being drawn.
        Assert.Equal(datei, Einstellungen.Bildpfad)
        Assert.Equal(RectangleF.Empty, prg.recBild)
        Assert.NotNull(prg.BmpText)
    End Sub

    <Fact>
    Public Sub Neue_Kartengröße_ändert_das_Format()
        Dim f As FormMain = Neu()
        ' The default card is landscape; 54 × 85 makes it portrait, and the height-to-width ratio
        ' of BmpText must match 85/54 ≈ 1.57 to one decimal place.
        Assert.True(prg.BmpText.Width > prg.BmpText.Height)
        Auf(Sub()
                Antworte(Of FormGröße)(Sub(d)
                                           d.NumericUpDownBreite.Value = 54
                                           d.NumericUpDownHöhe.Value = 85
                                           d.ButtonOK.PerformClick()
                                       End Sub)
                f.ButtonGröße.PerformClick()
            End Sub)
        Assert.Equal(54, Einstellungen.Breite)
        Assert.Equal(85.0 / 54, prg.BmpText.Height / prg.BmpText.Width, 1)
    End Sub

End Class

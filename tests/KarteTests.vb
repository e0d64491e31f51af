Imports System.Threading

' Die Karte: Text, Ausrichtung, Verschieben, Muster und Schnitt (FormMain und prg)
<Collection("Oberfläche")>
Public Class KarteTests

    <Fact>
    Public Sub Getippter_Text_erscheint_nach_der_Pause()
        Dim f As FormMain = Neu()
        ' Width of block 1 before typing, to show that the card is only redrawn after a pause.
        Dim vorher As Single = Auf(Function() prg.recText1.Width)
        Auf(Sub()
                f.TextBoxFirma.Focus()
                f.TextBoxFirma.Text = "Eine viel längere Firma GmbH"
            End Sub)
        ' The typed text reaches the settings at once, but recText1 keeps its old width until the
        ' 1.5 s wait has passed.
        Assert.Equal("Eine viel längere Firma GmbH", Einstellungen.Firma)
        Assert.Equal(vorher, Auf(Function() prg.recText1.Width))
        Thread.Sleep(1500)
        Assert.True(Auf(Function() prg.recText1.Width) > vorher)
    End Sub

    ' Anteil: 0 links, 1 rechts, 0.5 mittig; gruppe: beide Blöcke zusammen in der Mitte
    <Theory>
    <InlineData(1, 0, 0, False)>
    <InlineData(2, 1, 1, False)>
    <InlineData(3, 0.5, 0.5, True)>
    <InlineData(4, 0, 1, False)>
    <InlineData(5, 1, 0, False)>
    <InlineData(6, 0.5, 0.5, False)>
    Public Sub Ausrichtung_setzt_die_Blöcke(ByVal preset As Integer, ByVal anteil1 As Single, ByVal anteil2 As Single, ByVal gruppe As Boolean)
        Dim f As FormMain = Neu()
        Auf(Sub()
                Einstellungen.Autoausrichtung = False
                ' Buttons ButtonA1 to ButtonA6 are found by name anywhere on the form;
                ' Autoausrichtung is turned off first, so the assert shows that pressing a preset
                ' turns it back on.
                CType(f.Controls.Find("ButtonA" & preset, True)(0), Button).PerformClick()
            End Sub)
        Dim r1 As RectangleF = prg.recText1, r2 As RectangleF = prg.recText2
        Assert.True(Einstellungen.Autoausrichtung)
        ' X = 4 + (77 − width) × share: a 4-unit margin and a 77-unit text area (85 − 2 × 4); a
        ' 37-wide block with share 0.5 gives 4 + 40 × 0.5 = 24.
        Assert.Equal(4 + (77 - r1.Width) * anteil1, r1.X, 2)
        Assert.Equal(4 + (77 - r2.Width) * anteil2, r2.X, 2)
        If gruppe Then
            ' Grouped: both blocks together are centred on the 54-unit height, and block 2 starts
            ' right at block 1's bottom.
            Assert.Equal((54 - r1.Height - r2.Height) / 2, r1.Y, 2)
            Assert.Equal(r1.Bottom, r2.Y, 2)
        Else
            ' Otherwise block 1 sits at the top margin of 4 and block 2 ends at the bottom margin,
            ' 54 − 4 = 50.
            Assert.Equal(4, r1.Y, 2)
            Assert.Equal(50, r2.Bottom, 2)
        End If
        ' The computed positions are written back into the settings.
        Assert.Equal(r1.X, Einstellungen.FontPositionX, 2)
        Assert.Equal(r2.Y, Einstellungen.FontKleinPositionY, 2)
    End Sub

    <Fact>
    Public Sub Block_1_ziehen_verschiebt_ihn_und_schaltet_die_Ausrichtung_ab()
        Dim f As FormMain = Neu()
        Dim x0 As Single = Einstellungen.FontPositionX
        Dim p As Point = Auf(Function()
                                 f.PictureBox1.Refresh()
                                 ' A point 3 units inside block 1's top-left corner, turned into
                                 ' pixels as card units × Zoom × mmX or mmY plus the offset diffX
                                 ' or diffY; CInt rounds the card coordinate before scaling.
                                 Return New Point(prg.diffX + CInt(prg.recText1.X + 3) * prg.Zoom * prg.mmX, prg.diffY + CInt(prg.recText1.Y + 3) * prg.Zoom * prg.mmY)
                             End Function)
        Auf(Sub() Ereignis(f.PictureBox1, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)))
        ' Grabbing block 1 sets verschieben to 1 and creates the drag bitmap; releasing the mouse
        ' resets verschieben to 0.
        Assert.Equal(1, prg.verschieben)
        Assert.NotNull(prg.bmpverschieben)
        Auf(Sub()
                Ereignis(f.PictureBox1, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, p.X - 40, p.Y + 20, 0))
                Ereignis(f.PictureBox1, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, p.X - 40, p.Y + 20, 0))
            End Sub)
        Assert.Equal(0, prg.verschieben)
        Assert.False(Einstellungen.Autoausrichtung)
        ' Moving 40 pixels left shifts the block by 40 / (Zoom × mmX) card units; with Zoom 2 and
        ' mmX 4 that is 5 units.
        Assert.Equal(x0 - 40 / prg.Zoom / prg.mmX, Einstellungen.FontPositionX, 3)
        Assert.Equal(Einstellungen.FontPositionX, prg.recText1.X, 3)
    End Sub

    <Fact>
    Public Sub Daneben_klicken_greift_nichts()
        Dim f As FormMain = Neu()
        ' A point 3 pixels inside the card's corner hits neither block, so nothing is grabbed and
        ' the alignment stays on.
        Auf(Sub() Ereignis(f.PictureBox1, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, prg.diffX + 3, prg.diffY + 3, 0)))
        Assert.Equal(0, prg.verschieben)
        Assert.True(Einstellungen.Autoausrichtung)
    End Sub

    <Fact>
    Public Sub Muster_und_Schnitt_mit_Pfeilen_und_Klick_wählen()
        Dim f As FormMain = Neu()
        Auf(Sub()
                f.ButtonMusterVor.PerformClick()
                Assert.Equal(2, Einstellungen.MusterBild)
                f.ButtonMusterZurück.PerformClick()
                Assert.Equal(1, Einstellungen.MusterBild)
                f.ButtonSchnittVor.PerformClick()
                Assert.Equal(3, Einstellungen.MusterSchnitt)
                f.ButtonSchnittZurück.PerformClick()
                Assert.Equal(2, Einstellungen.MusterSchnitt)
                ' die Kachel links neben der Mitte (wie sie der Benutzer gezeichnet sieht)
                f.PanelMusterBild.Refresh()
                Dim mitte As Integer = f.PanelUnten.Width \ 2
                f.TrackBarHelligkeit.Value = 5
                ' The tile at 75 pixels left of centre holds pattern 0, one before the current
                ' pattern 1; picking a pattern also resets the brightness slider from 5 to 10.
                Ereignis(f.PanelMusterBild, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, mitte - 75, 40, 0))
                Assert.Equal(0, Einstellungen.MusterBild)
                Assert.Equal(10, f.TrackBarHelligkeit.Value)
                ' The tile 80 pixels right of centre steps the cut from 2 to 3.
                Ereignis(f.PanelMusterSchnitt, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, mitte + 80, 40, 0))
                Assert.Equal(3, Einstellungen.MusterSchnitt)
                ' die Mitte selbst wechselt nichts
                Ereignis(f.PanelMusterSchnitt, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, mitte, 40, 0))
                Assert.Equal(3, Einstellungen.MusterSchnitt)
            End Sub)
    End Sub

    <Fact>
    Public Sub Pfeil_halten_wechselt_weiter()
        Dim f As FormMain = Neu()
        Auf(Sub()
                f.ButtonSchnittZurück.Focus()
                Ereignis(f.ButtonSchnittZurück, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            End Sub)
        ' Holding the back arrow for 2.6 s repeats the step until the cut reaches 0; after MouseUp
        ' the value is set to 3 and must stay 3 for 0.7 s, so the repeating has stopped.
        Thread.Sleep(2600)
        Auf(Sub()
                Ereignis(f.ButtonSchnittZurück, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                Assert.Equal(0, Einstellungen.MusterSchnitt)
                Einstellungen.MusterSchnitt = 3
            End Sub)
        Thread.Sleep(700)
        Assert.Equal(3, Einstellungen.MusterSchnitt)
    End Sub

    ' Schnitt 0 links schwarz, rechts weiß: das Muster (Grau 128) nur links, rechts der Hintergrund
    <Fact>
    Public Sub Der_Schnitt_deckt_das_Muster_ab_und_die_Regler_wirken()
        Dim f As FormMain = Neu()
        Auf(Sub()
                ' A 20×20 cut mask with the left half black and the right half white.
                Dim schnitt As New Bitmap(20, 20)
                Using g As Graphics = Graphics.FromImage(schnitt)
                    g.Clear(Color.White)
                    g.FillRectangle(Brushes.Black, 0, 0, 10, 20)
                End Using
                prg.Schnitt(0) = schnitt
                Einstellungen.MusterSchnitt = 0
                Einstellungen.Hintergrundfarbe = Color.Red
                prg.createVisitenkarte()
            End Sub)
        ' The left side shows the grey pattern, with green about 128, and the right side shows
        ' pure red background.
        Assert.InRange(CInt(Punkt(20, 30).G), 120, 136)
        Assert.Equal(Color.Red.ToArgb(), Punkt(70, 30).ToArgb())

        Auf(Sub()
                f.TrackBarHelligkeit.Value = 5
                Ereignis(f.TrackBarHelligkeit, "Scroll", EventArgs.Empty)
            End Sub)
        ' Slider value 5 becomes brightness 0.5 and lightens the grey to a green of about 170–190.
        Assert.Equal(0.5F, Einstellungen.MusterHelligkeit)
        Assert.InRange(CInt(Punkt(20, 30).G), 170, 190)

        Auf(Sub()
                ' At transparency 256 the pattern disappears, so even with a hue shift of 90 the
                ' left side is pure red.
                f.TrackBarTransparenz.Value = 256
                Ereignis(f.TrackBarTransparenz, "Scroll", EventArgs.Empty)
                f.TrackBarFarbverschiebung.Value = 90
                Ereignis(f.TrackBarFarbverschiebung, "Scroll", EventArgs.Empty)
            End Sub)
        Assert.Equal(90, Einstellungen.MusterFarbverschiebung)
        Assert.Equal(Color.Red.ToArgb(), Punkt(20, 30).ToArgb())
    End Sub

    <Fact>
    Public Sub Farbverlauf_im_Hintergrund()
        Neu()
        Auf(Sub()
                Einstellungen.MusterTransparenz = 256
                Einstellungen.HintergrundArt = 1
                Einstellungen.Hintergrundfarbe = Color.Red
                Einstellungen.HintergrundFarbüberlauf = Color.Blue
                prg.createVisitenkarte()
            End Sub)
        ' Background type 1 draws a gradient from red at the left edge to blue at the right.
        Assert.True(Punkt(1, 30).R > 200 And Punkt(1, 30).B < 50)
        Assert.True(Punkt(84, 30).B > 200 And Punkt(84, 30).R < 50)
    End Sub

    <Fact>
    Public Sub Ein_leeres_Feld_gibt_keine_Zeile()
        Dim f As FormMain = Neu()
        Dim vorher As Single = prg.recText2.Height
        Auf(Sub()
                Einstellungen.Fax = ""
                prg.createVisitenkarte()
            End Sub)
        ' An empty fax field drops one of block 2's eight lines, so its height becomes 7/8; for
        ' example 24 becomes 21.
        Assert.Equal(vorher * 7 / 8, prg.recText2.Height, 3)
    End Sub

End Class

' Draws two horizontal picture pickers: one for the prg.Muster images on PanelMusterBild and one
' for the prg.Schnitt images on PanelMusterSchnitt. Each picker centres on the index stored in
' My.Settings, with as many neighbours on each side as the width allows. Each Paint handler stores
' that neighbour count in anzahlMusterbuttons, and the matching MouseDown handler reuses it to map
' a click back to a tile, so hit-testing follows the most recent paint of either panel. A valid
' click stores the new index, invalidates the panel and calls prg.createVisitenkarte. The menu and
' button handlers close the form or open FormDrucken modally.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ButtonMusterVor As System.Windows.Forms.Button
    Friend WithEvents ButtonMusterZurück As System.Windows.Forms.Button
    Friend WithEvents TimerMuster As System.Windows.Forms.Timer
    Friend WithEvents TrackBarHelligkeit As System.Windows.Forms.TrackBar
    Friend WithEvents LabelHelligkeit As System.Windows.Forms.Label
    Friend WithEvents ButtonSchnittVor As System.Windows.Forms.Button
    Friend WithEvents ButtonSchnittZurück As System.Windows.Forms.Button
    Friend WithEvents ButtonBild As System.Windows.Forms.Button
    Friend WithEvents LabelTransparenz As System.Windows.Forms.Label
    Friend WithEvents TrackBarTransparenz As System.Windows.Forms.TrackBar
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HomepageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NachUpdatesSuchenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TimerRefresh As System.Windows.Forms.Timer
    Friend WithEvents LinkLabelMusterladen As System.Windows.Forms.LinkLabel
    Friend WithEvents SupportanfrageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LernvideoAnsehenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonLernvideo As System.Windows.Forms.Button
    Friend WithEvents PanelLinks As System.Windows.Forms.Panel
    Friend WithEvents PanelMitte As System.Windows.Forms.Panel
    Friend WithEvents PanelRechts As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TrackBarFarbverschiebung As System.Windows.Forms.TrackBar
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Neighbour tiles per side, written by whichever picker painted last and read by both
    ''' MouseDown handlers; it is 0 until the first paint, so earlier clicks select nothing.
    ''' </summary>
    Private anzahlMusterbuttons As Integer

    '##################################################################
    '# Die Paint-Prozedur für den Musterpanel (Vorderseite) bilden
    Private Sub PanelMusterBild_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelMusterBild.MouseDown
        ' -1 means no tile was hit and fails the >= 0 test below, so clicks on the centre image,
        ' on the gaps or outside the tile row change nothing.
        Dim gefunden As Integer = -1

        ' Bei welcher Kachel wurde geklickt:
        If e.Y > (18 - 1) And e.Y < (50 + 18) Then
            ' nach links
            For i As Integer = 1 To anzahlMusterbuttons
                ' Left tile i is the open interval starting at PanelUnten.Width \ 2 - 100 - (i -
                ' 1) * 70 and 50 pixels wide, the same positions the Paint handler draws at. With
                ' PanelUnten 1000 wide, i = 1 covers x 401..449 and i = 2 covers x 331..379.
                If e.X > PanelUnten.Width \ 2 - 100 - (i - 1) * 70 And e.X < PanelUnten.Width \ 2 - 100 + 50 - (i - 1) * 70 Then
                    gefunden = My.Settings.MusterBild - i
                End If
            Next i
            ' Nach rechts
            For i As Integer = 1 To anzahlMusterbuttons
                ' Right tile i starts at PanelUnten.Width \ 2 + 55 + (i - 1) * 70; with a width of
                ' 1000, i = 1 covers x 556..604 and selects the index one after the current one.
                If e.X > PanelUnten.Width \ 2 + 55 + (i - 1) * 70 And e.X < PanelUnten.Width \ 2 + 55 + 50 + (i - 1) * 70 Then
                    gefunden = My.Settings.MusterBild + i
                End If
            Next i
            ' Nur wechseln, wenn angeklickt wurde 
            If gefunden >= 0 And gefunden <= prg.Muster.GetUpperBound(0) And My.Settings.MusterBild <> gefunden Then
                ' Colour shift, transparency and brightness go back to 1.0 together with their
                ' trackbars, so a newly chosen pattern never inherits the adjustments made to the
                ' previous one.
                My.Settings.MusterFarbverschiebung = 1.0
                TrackBarFarbverschiebung.Value = 1
                My.Settings.MusterTransparenz = 1.0
                TrackBarTransparenz.Value = 1
                My.Settings.MusterHelligkeit = 1.0
                TrackBarHelligkeit.Value = 10
                ' The queued repaint reads My.Settings.MusterBild, so the index must be stored
                ' before Invalidate runs.
                My.Settings.MusterBild = gefunden
                ' Bild neu zeichnen
                PanelMusterBild.Invalidate()

                ' Das neue Bild anzeigen
                prg.createVisitenkarte()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Paints the gradient background, then the neighbour tiles, then the selected image enlarged
    ''' in the centre with a two-colour frame. The tile count comes from this panel's width, while
    ''' the x positions are measured from the centre of PanelUnten.
    ''' </summary>
    Private Sub PanelMusterBild_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelMusterBild.Paint
        ' Hintergrund füllen
        Dim rect As Rectangle
        rect.Width = PanelMusterBild.Width
        rect.Height = PanelMusterBild.Height
        ' The brush rectangle starts at 0,0 and spans the whole panel, so the vertical gradient
        ' stays continuous even when only the clip rectangle is refilled.
        Dim brush As New Drawing2D.LinearGradientBrush(rect, Color.FromArgb(250, 220, 100), Color.FromArgb(250, 190, 0), Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(brush, e.ClipRectangle)
        brush.Dispose()

        ' In Pixeln Rechnen
        e.Graphics.PageUnit = GraphicsUnit.Pixel

        ' Wie viele Musterbuttons passen links und rechts vom Panel + 10 Pixel für Rand
        anzahlMusterbuttons = (rect.Width \ 2 - 80 - 30) \ 70
        ' Die Bilder links und rechts per Grafiken einblenden:
        For i As Integer = 1 To anzahlMusterbuttons
            ' nach links
            If My.Settings.MusterBild - i >= 0 Then
                ' For a 1000-pixel panel the count is (500 - 80 - 30) \ 70 = 5 tiles per side.
                ' Left tiles step 70 pixels outward from PanelUnten.Width \ 2 - 100 and are 50 x
                ' 50 at y 18, and indices below 0 are skipped.
                e.Graphics.DrawImage(prg.Muster(My.Settings.MusterBild - i), PanelUnten.Width \ 2 - 100 - (i - 1) * 70, 18, 50, 50)
            End If
            ' Right tiles are drawn only while the index stays within prg.Muster, so fewer appear
            ' near the end of the list.
            If My.Settings.MusterBild + i <= prg.Muster.GetUpperBound(0) Then
                e.Graphics.DrawImage(prg.Muster(My.Settings.MusterBild + i), PanelUnten.Width \ 2 + 55 + (i - 1) * 70, 18, 50, 50)
            End If
        Next i
        ' The current image is drawn 70 x 70 from y 8 to 78, inside the orange frame spanning
        ' 5..80; My.Settings.MusterBild must be a valid index here.
        e.Graphics.DrawImage(prg.Muster(My.Settings.MusterBild), PanelUnten.Width \ 2 - 35, 8, 70, 70)

        ' Den ausgewählten Button umlinien (Zahlen bei 1024 x768):   
        e.Graphics.DrawRectangle(Pens.Orange, PanelUnten.Width \ 2 - 38, 5, 75, 75)
        ' The yellow frame lies one pixel outside the orange one on each side, which gives a
        ' two-pixel border.
        e.Graphics.DrawRectangle(Pens.Yellow, PanelUnten.Width \ 2 - 38 - 1, 5 - 1, 77, 77)
    End Sub

    '##################################################################
    '# Die Paint-Routine für die Muster aus dem Schnitt
    Private Sub PanelMusterSchnitt_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelMusterSchnitt.MouseDown
        ' Same hit-test as the pattern picker, but against My.Settings.MusterSchnitt and
        ' prg.Schnitt; no trackbar settings are reset.
        Dim gefunden As Integer = -1

        ' Bei welcher Kachel wurde geklickt:
        If e.Y > (18 - 1) And e.Y < (50 + 18) Then
            ' nach links
            For i As Integer = 1 To anzahlMusterbuttons
                If e.X > PanelUnten.Width \ 2 - 100 - (i - 1) * 70 And e.X < PanelUnten.Width \ 2 - 100 + 50 - (i - 1) * 70 Then
                    gefunden = My.Settings.MusterSchnitt - i
                End If
            Next i
            ' Nach rechts
            For i As Integer = 1 To anzahlMusterbuttons
                If e.X > PanelUnten.Width \ 2 + 55 + (i - 1) * 70 And e.X < PanelUnten.Width \ 2 + 55 + 50 + (i - 1) * 70 Then
                    gefunden = My.Settings.MusterSchnitt + i
                End If
            Next i
            ' Nur wechseln, wenn angeklickt wurde 
            If gefunden >= 0 And gefunden <= prg.Schnitt.GetUpperBound(0) Then
                ' Only the Schnitt index changes, and the repaint reads it back from My.Settings.
                My.Settings.MusterSchnitt = gefunden
                ' Bild neu zeichnen
                PanelMusterSchnitt.Invalidate()

                ' Das neue Bild anzeigen
                prg.createVisitenkarte()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same layout as the pattern picker, except that the centre Schnitt image is drawn 70 x 50 at
    ''' y 18, level with the neighbour tiles instead of being enlarged to a square.
    ''' </summary>
    Private Sub PanelMusterSchnitt_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelMusterSchnitt.Paint
        ' Hintergrund füllen
        Dim rect As Rectangle
        rect.Width = PanelMusterSchnitt.Width
        rect.Height = PanelMusterSchnitt.Height
        Dim brush As New Drawing2D.LinearGradientBrush(rect, Color.FromArgb(250, 220, 100), Color.FromArgb(250, 190, 0), Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(brush, e.ClipRectangle)
        brush.Dispose()

        ' In Pixeln Rechnen
        e.Graphics.PageUnit = GraphicsUnit.Pixel

        ' Wie viele Musterbuttons passen links und rechts vom Panel + 10 Pixel für Rand
        anzahlMusterbuttons = (rect.Width \ 2 - 80 - 30) \ 70
        ' Die Bilder links und rechts per Grafiken einblenden:
        For i As Integer = 1 To anzahlMusterbuttons
            ' nach links
            If My.Settings.MusterSchnitt - i >= 0 Then
                e.Graphics.DrawImage(prg.Schnitt(My.Settings.MusterSchnitt - i), PanelUnten.Width \ 2 - 100 - (i - 1) * 70, 18, 50, 50)
            End If
            If My.Settings.MusterSchnitt + i <= prg.Schnitt.GetUpperBound(0) Then
                e.Graphics.DrawImage(prg.Schnitt(My.Settings.MusterSchnitt + i), PanelUnten.Width \ 2 + 55 + (i - 1) * 70, 18, 50, 50)
            End If
        Next i
        ' Das eigentlich Bild in die Mitte:
        e.Graphics.DrawImage(prg.Schnitt(My.Settings.MusterSchnitt), PanelUnten.Width \ 2 - 35, 18, 70, 50)

        ' Den ausgewählten Button umlinien (Zahlen bei 1024 x768):   
        e.Graphics.DrawRectangle(Pens.Orange, PanelUnten.Width \ 2 - 38, 5, 75, 75)
        e.Graphics.DrawRectangle(Pens.Yellow, PanelUnten.Width \ 2 - 38 - 1, 5 - 1, 77, 77)
    End Sub
    '#################################################################
    Private Sub BeendenToolStripMenuItem_Click( _
    ByVal sender As System.Object, ByVal e As _
     System.EventArgs) Handles BeendenToolStripMenuItem.Click
        ' Mit "Me" ist die eigene Form gemeint
        Me.Close()
    End Sub
    Private Sub DruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripMenuItem.Click
        ' ShowDialog blocks until the print form closes; ButtonDrucken opens the same FormDrucken
        ' the same way.
        FormDrucken.ShowDialog()
    End Sub

    Private Sub ButtonDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDrucken.Click
        FormDrucken.ShowDialog()
    End Sub

    Private Sub FontDialog1_Apply(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


End Class

' Handles the main window's interaction for composing a business card: startup from settings and
' license state, font dialogs, dragging the text blocks and the image on the preview, and stepping
' through pattern and cut choices. Nearly every handler writes into My.Settings and then calls
' prg.createVisitenkarte, so My.Settings is the state shared between these handlers and the
' rendering in prg. A drag spans three events: MouseDown records the hit element in
' prg.verschieben and the press point, MouseMove updates the offset and repaints, and MouseUp
' converts the pixel offset to millimetres and stores it. Paint writes prg.diffX/diffY, which the
' mouse handlers read to map pointer positions onto the card, and the settings are saved when the
' form closes.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' x_diff/y_diff hold the current drag offset in screen pixels relative to the press point
    ''' x_merken/y_merken. Paint reads the offset and MouseUp reads the press point.
    ''' </summary>
    Private x_diff, y_diff, x_merken, y_merken As Integer

    ''' <summary>
    ''' Loads the large-font settings into the shared FormSchrift dialog so it opens with the
    ''' current values. On OK the edited values are written back and the card is rebuilt; on cancel
    ''' the settings stay as they were.
    ''' </summary>
    Private Sub ButtonSchriftart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSchriftart.Click

        FormSchrift.fnt = My.Settings.Font
        FormSchrift.CheckBoxSchatten.Checked = My.Settings.FontSchatten
        FormSchrift.CheckBoxFarbverlauf.Checked = My.Settings.FontFarbverlauf

        FormSchrift.PictureBoxFarbe.BackColor = My.Settings.FontFarbe
        FormSchrift.PictureBoxFarbverlauf.BackColor = My.Settings.FontFarbverlaufFarbe
        FormSchrift.PictureBoxSchatten.BackColor = My.Settings.FontSchattenFarbe

        ' SelectedIndex accepts only -1 or an index within the combo's items, so a stored
        ' direction outside that range throws ArgumentOutOfRangeException here.
        FormSchrift.ComboBoxFarbverlauf.SelectedIndex = My.Settings.FontFarbverlaufRichtung
        FormSchrift.ComboBoxSchatten.SelectedIndex = My.Settings.FontSchattenRichtung

        ' NumericUpDown.Value throws ArgumentOutOfRangeException when the stored strength lies
        ' outside the control's Minimum..Maximum.
        FormSchrift.NumericUpDownSchatten.Value = My.Settings.FontSchattenStärke

        If FormSchrift.ShowDialog() = Windows.Forms.DialogResult.OK Then

            My.Settings.Font = FormSchrift.fnt
            My.Settings.FontSchatten = FormSchrift.CheckBoxSchatten.Checked
            My.Settings.FontFarbverlauf = FormSchrift.CheckBoxFarbverlauf.Checked
            My.Settings.FontSchatten = FormSchrift.CheckBoxSchatten.Checked

            My.Settings.FontFarbe = FormSchrift.PictureBoxFarbe.BackColor
            My.Settings.FontFarbverlaufFarbe = FormSchrift.PictureBoxFarbverlauf.BackColor
            My.Settings.FontSchattenFarbe = FormSchrift.PictureBoxSchatten.BackColor

            My.Settings.FontFarbverlaufRichtung = FormSchrift.ComboBoxFarbverlauf.SelectedIndex
            My.Settings.FontSchattenRichtung = FormSchrift.ComboBoxSchatten.SelectedIndex
            My.Settings.FontSchattenStärke = FormSchrift.NumericUpDownSchatten.Value

            ' The card is rebuilt only on OK, after every font setting has been stored.
            prg.createVisitenkarte()
        End If

    End Sub


    ''' <summary>
    ''' Saving here persists everything the handlers changed during the session, including dragged
    ''' positions and the start counter. Nothing in this form saves before closing.
    ''' </summary>
    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.Save()
    End Sub


    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs before any use of prg, since the checks below read prg.Muster.
        init()

        ToolTip1.Active = False

        ' Anzahl Muster prüfen
        If prg.Muster.GetUpperBound(0) < My.Settings.MusterMax Then
            ' The link for loading more patterns appears when the highest index of prg.Muster is
            ' below MusterMax. For example, an upper bound of 9 (ten patterns) with MusterMax 20
            ' shows it.
            LinkLabelMusterladen.Visible = True
        End If

        ' A stored pattern index beyond the array, such as 12 when the upper bound is 9, falls
        ' back to the first pattern so that later indexing stays in range.
        If My.Settings.MusterBild > prg.Muster.GetUpperBound(0) Then
            My.Settings.MusterBild = 0
        End If

        Text = My.Settings.Programmname & "  Version " & My.Settings.Programmversion

        ' Starts as shareware. Only a non-empty Rechnungsnummer whose prg.Lizenz check returns
        ' True switches to the full version and calls prg.freischalten.
        prg.vollversion = False
        If Not My.Settings.Rechnungsnummer = "" Then
            If prg.Lizenz(My.Settings.Rechnungsnummer, My.Settings.Key, My.Settings.Code) Then
                prg.vollversion = True
                prg.freischalten()
            End If
        End If

        If Not prg.vollversion Then
            Text = Text & " (Shareware)"
        End If

        ' DPI ermitteln
        Dim grafik As Graphics = Me.CreateGraphics
        ' Pixels per millimetre: dots per inch divided by 25.4 mm per inch, so 96 dpi gives about
        ' 3.78 px/mm. The mouse handlers divide pixel distances by these values to get
        ' millimetres.
        prg.mmX = grafik.DpiX / 25.4F
        prg.mmY = grafik.DpiY / 25.4F
        ' The Graphics from CreateGraphics is needed only for the DPI and is disposed at once.
        grafik.Dispose()

        ' Trackbars positionieren
        TrackBarHelligkeit.Value = My.Settings.MusterHelligkeit * 10
        ' Brightness is stored as a fraction and shown on the trackbar multiplied by 10, so 1.5
        ' becomes 15; TrackBarHelligkeit_Scroll divides by 10 again. Each assignment throws if the
        ' value lies outside the trackbar's range.
        TrackBarTransparenz.Value = My.Settings.MusterTransparenz
        TrackBarFarbverschiebung.Value = My.Settings.MusterFarbverschiebung

        ' The bitmaps are created before the first card build.
        prg.createBitmaps()
        prg.createVisitenkarte()

        ' Counts each start. The new count is only persisted by the Save in FormClosing.
        My.Settings.ProgrammStartAnzahl += 1

    End Sub


    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub


    ''' <summary>
    ''' The hit-test on press decides which element, if any, is dragged until MouseUp.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown

        ' Converts the pointer from pixels to card millimetres: subtract the card's left offset
        ' from Paint, then divide by zoom and by pixels per mm. With e.X=200, diffX=40, Zoom=2 and
        ' mmX=4, this gives 160/2/4 = 20 mm.
        Dim x As Single = (e.X - prg.diffX) / prg.Zoom / prg.mmX
        Dim y As Single = (e.Y - prg.diffY) / prg.Zoom / prg.mmY

        ' Clears the previous drag offset so the next paint does not place the moving bitmap at an
        ' old position.
        x_diff = 0
        y_diff = 0

        prg.verschieben = 0

        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' Regions are tested in the order text1, image, text2 with strict comparisons. Where
            ' they overlap, text1 wins over the image and the image over text2, and a press
            ' exactly on an edge hits nothing. The codes are 1 for text1, 3 for the image, 2 for
            ' text2 and 0 for none.
            If x > prg.recText1.X And x < prg.recText1.Right And y > prg.recText1.Y And y < prg.recText1.Bottom Then

                prg.verschieben = 1
                x_merken = e.X
                y_merken = e.Y

            ElseIf x > prg.recBild.X And x < prg.recBild.Right And y > prg.recBild.Y And y < prg.recBild.Bottom Then

                prg.verschieben = 3
                x_merken = e.X
                y_merken = e.Y

            ElseIf x > prg.recText2.X And x < prg.recText2.Right And y > prg.recText2.Y And y < prg.recText2.Bottom Then

                prg.verschieben = 2
                x_merken = e.X
                y_merken = e.Y

            Else

                prg.verschieben = 0

            End If

            ' Cursor.Clip keeps the pointer inside a rectangle within the preview while dragging.
            ' MouseUp releases it with Cursor.Clip = Nothing.
            If prg.verschieben > 0 Then

                ' Cursor fesseln
                Dim p As Point = PictureBox1.PointToScreen(New Point)
                ' The rectangle starts diffX+25 px right of and 30 px below the box's screen
                ' origin. Its width is the box width minus diffX on both sides minus 30, and its
                ' height is the box height minus 50.
                Dim cursor_ansicht As New Rectangle(p.X + prg.diffX + 25, PictureBox1.PointToScreen(New Point).Y + 30, PictureBox1.Width - prg.diffX * 2 - 30, PictureBox1.Height - 50)
                Cursor.Clip = cursor_ansicht

            End If

        End If

        ' The card is rebuilt on every press, including when nothing was hit.
        prg.createVisitenkarte()

    End Sub


    ''' <summary>
    ''' With no button held, this gives hover feedback using the same region order as MouseDown.
    ''' With the left button held during a drag, it updates the offset instead.
    ''' </summary>
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove

        Dim x As Single = (e.X - prg.diffX) / prg.Zoom / prg.mmX
        Dim y As Single = (e.Y - prg.diffY) / prg.Zoom / prg.mmY

        If e.Button = Windows.Forms.MouseButtons.None Then

            If x > prg.recText1.X And x < prg.recText1.Right And y > prg.recText1.Y And y < prg.recText1.Bottom Then

                PictureBox1.Cursor = Cursors.Hand

            ElseIf x > prg.recBild.X And x < prg.recBild.Right And y > prg.recBild.Y And y < prg.recBild.Bottom Then

                PictureBox1.Cursor = Cursors.Hand

            ElseIf x > prg.recText2.X And x < prg.recText2.Right And y > prg.recText2.Y And y < prg.recText2.Bottom Then

                PictureBox1.Cursor = Cursors.Hand

            Else

                PictureBox1.Cursor = Cursors.Default

            End If


        ElseIf e.Button = Windows.Forms.MouseButtons.Left And prg.verschieben > 0 Then

            ' The offset from the press point is kept in pixels. Refresh paints synchronously, so
            ' the dragged bitmap follows the pointer immediately.
            x_diff = e.X - x_merken
            y_diff = e.Y - y_merken
            PictureBox1.Refresh()

        End If

    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        If prg.verschieben > 0 Then

            ' A manual drag turns automatic alignment off; the ButtonA1..ButtonA6 handlers turn it
            ' back on.
            My.Settings.Autoausrichtung = False
            Select Case prg.verschieben

                Case 1
                    ' The pixel offset is converted to millimetres as in MouseDown and added to
                    ' the stored position. A 40 px drag at Zoom 2 and 4 px/mm moves the text by 5
                    ' mm.
                    My.Settings.FontPositionX += (e.X - x_merken) / prg.Zoom / prg.mmX
                    My.Settings.FontPositionY += (e.Y - y_merken) / prg.Zoom / prg.mmY

                Case 2
                    My.Settings.FontKleinPositionX += (e.X - x_merken) / prg.Zoom / prg.mmX
                    My.Settings.FontKleinPositionY += (e.Y - y_merken) / prg.Zoom / prg.mmY

                Case 3
                    My.Settings.BildPositionX += (e.X - x_merken) / prg.Zoom / prg.mmX
                    My.Settings.BildPositionY += (e.Y - y_merken) / prg.Zoom / prg.mmY


            End Select

            ' Ends the drag and releases the cursor clip set in MouseDown before rebuilding.
            prg.verschieben = 0
            Cursor.Clip = Nothing

            prg.createVisitenkarte()

        End If
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint

        If Not IsNothing(prg.BmpText) Then

            ' The card is centred with integer division and shifted 2 px up and left. For a 500 px
            ' box and a 301 px bitmap, this gives 250 - 150 - 2 = 98.
            e.Graphics.DrawImage(prg.BmpText, PictureBox1.Width \ 2 - prg.BmpText.Width \ 2 - 2, PictureBox1.Height \ 2 - prg.BmpText.Height \ 2 - 2)
            e.Graphics.DrawRectangle(Pens.Black, PictureBox1.Width \ 2 - prg.BmpText.Width \ 2 - 2, PictureBox1.Height \ 2 - prg.BmpText.Height \ 2 - 2, prg.BmpText.Width, prg.BmpBack.Height)

            ' Stored here so that the mouse handlers map the pointer with the same offset the card
            ' was drawn at.
            prg.diffX = PictureBox1.Width \ 2 - prg.BmpText.Width \ 2 - 2
            prg.diffY = PictureBox1.Height \ 2 - prg.BmpText.Height \ 2 - 2

            ' After switching to millimetre units, coordinates are in mm, so the pixel offsets
            ' below are divided by the pixels-per-mm values.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter
            ' For text drags (1 and 2), the moving bitmap is drawn at the card origin plus the
            ' drag offset. For the image drag (3), the stored image position scaled by Zoom is
            ' added as well.
            If prg.verschieben = 1 Then
                e.Graphics.DrawImage(prg.bmpverschieben, prg.diffX / prg.mmX + x_diff / prg.mmX, prg.diffY / prg.mmY + y_diff / prg.mmX)
            ElseIf prg.verschieben = 2 Then
                e.Graphics.DrawImage(prg.bmpverschieben, prg.diffX / prg.mmX + x_diff / prg.mmX, prg.diffY / prg.mmY + y_diff / prg.mmX)
            ElseIf prg.verschieben = 3 Then
                e.Graphics.DrawImage(prg.bmpverschieben, prg.diffX / prg.mmX + x_diff / prg.mmX + My.Settings.BildPositionX * prg.Zoom, prg.diffY / prg.mmY + y_diff / prg.mmX + My.Settings.BildPositionY * prg.Zoom)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Each change while the box has focus restarts TimerRefresh, so the timer fires only after
    ''' typing pauses for its interval. Changes made from code while the box lacks focus do not
    ''' start it.
    ''' </summary>
    Private Sub TextBoxFirma_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxFirma.TextChanged
        If TextBoxFirma.Focused Then
            TimerRefresh.Stop()
            TimerRefresh.Start()
        End If
    End Sub

    ''' <summary>
    ''' Same restart pattern as TextBoxFirma, for the name field.
    ''' </summary>
    Private Sub TextBoxName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxName.TextChanged
        If TextBoxName.Focused Then
            TimerRefresh.Stop()
            TimerRefresh.Start()
        End If

    End Sub

    Private Sub TextBoxZusatz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxZusatz.TextChanged
        If TextBoxZusatz.Focused Then
            TimerRefresh.Stop()
            TimerRefresh.Start()
        End If
    End Sub

    Private Sub TextBoxStraße_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxStraße.TextChanged
        If TextBoxStraße.Focused Then
            TimerRefresh.Stop()
            TimerRefresh.Start()
        End If

    End Sub

    ''' <summary>
    ''' Same restart pattern as TextBoxFirma; all ten address fields share TimerRefresh, so typing
    ''' in any of them delays the same tick.
    ''' </summary>
    Private Sub TextBoxOrt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOrt.TextChanged
        If TextBoxOrt.Focused Then
            TimerRefresh.Stop()
            TimerRefresh.Start()
        End If


    End Sub

    Private Sub TextBoxTelefon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxTelefon.TextChanged
        If TextBoxTelefon.Focused Then
            TimerRefresh.Stop()
            TimerRefresh.Start()
        End If
    End Sub

    Private Sub TextBoxMobil_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMobil.TextChanged
        If TextBoxMobil.Focused Then
            TimerRefresh.Stop()
            TimerRefresh.Start()
        End If
    End Sub

    Private Sub TextBoxFax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxFax.TextChanged
        If TextBoxFax.Focused Then
            TimerRefresh.Stop()
            TimerRefresh.Start()
        End If
    End Sub

    Private Sub TextBoxMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMail.TextChanged
        If TextBoxMail.Focused Then
            TimerRefresh.Stop()
            TimerRefresh.Start()
        End If
    End Sub

    Private Sub TextBoxHomepage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxHomepage.TextChanged
        If TextBoxHomepage.Focused Then
            TimerRefresh.Stop()
            TimerRefresh.Start()
        End If
    End Sub


    ''' <summary>
    ''' Mirrors ButtonSchriftart_Click for the FontKlein settings of the second text block, using
    ''' the same FormSchrift instance.
    ''' </summary>
    Private Sub ButtonSchriftartKlein_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSchriftartKlein.Click

        FormSchrift.fnt = My.Settings.FontKlein
        FormSchrift.CheckBoxSchatten.Checked = My.Settings.FontKleinSchatten
        FormSchrift.CheckBoxFarbverlauf.Checked = My.Settings.FontKleinFarbverlauf

        FormSchrift.PictureBoxFarbe.BackColor = My.Settings.FontKleinFarbe
        FormSchrift.PictureBoxFarbverlauf.BackColor = My.Settings.FontKleinFarbverlaufFarbe
        FormSchrift.PictureBoxSchatten.BackColor = My.Settings.FontKleinSchattenFarbe

        FormSchrift.ComboBoxFarbverlauf.SelectedIndex = My.Settings.FontKleinFarbverlaufRichtung
        FormSchrift.ComboBoxSchatten.SelectedIndex = My.Settings.FontKleinSchattenRichtung

        FormSchrift.NumericUpDownSchatten.Value = My.Settings.FontKleinSchattenStärke

        If FormSchrift.ShowDialog() = Windows.Forms.DialogResult.OK Then

            My.Settings.FontKlein = FormSchrift.fnt
            My.Settings.FontKleinSchatten = FormSchrift.CheckBoxSchatten.Checked
            My.Settings.FontKleinFarbverlauf = FormSchrift.CheckBoxFarbverlauf.Checked
            My.Settings.FontKleinSchatten = FormSchrift.CheckBoxSchatten.Checked

            My.Settings.FontKleinFarbe = FormSchrift.PictureBoxFarbe.BackColor
            My.Settings.FontKleinFarbverlaufFarbe = FormSchrift.PictureBoxFarbverlauf.BackColor
            My.Settings.FontKleinSchattenFarbe = FormSchrift.PictureBoxSchatten.BackColor

            My.Settings.FontKleinFarbverlaufRichtung = FormSchrift.ComboBoxFarbverlauf.SelectedIndex
            My.Settings.FontKleinSchattenRichtung = FormSchrift.ComboBoxSchatten.SelectedIndex
            My.Settings.FontKleinSchattenStärke = FormSchrift.NumericUpDownSchatten.Value

            prg.createVisitenkarte()
        End If

    End Sub

    Private Sub ButtonGröße_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGröße.Click
        ' Opened modally; this handler does not rebuild the card after the dialog closes.
        FormGröße.ShowDialog()
    End Sub

    Private Sub ButtonVorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVorschau.Click
        ' The flag is set before the preview dialog opens, and it is not reset here.
        prg.vorschau = True
        FormDrucken.PrintPreviewDialog1.ShowDialog()

    End Sub

    Private Sub ButtonA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonA1.Click

        ' Each alignment button stores its code from 1 to 6 and re-enables automatic alignment,
        ' undoing the False left by a manual drag.
        My.Settings.Textausrichtung = 1
        My.Settings.Autoausrichtung = True
        prg.createVisitenkarte()

    End Sub

    Private Sub ButtonA2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonA2.Click

        My.Settings.Textausrichtung = 2
        My.Settings.Autoausrichtung = True
        prg.createVisitenkarte()

    End Sub

    Private Sub ButtonA3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonA3.Click
        My.Settings.Textausrichtung = 3
        My.Settings.Autoausrichtung = True
        prg.createVisitenkarte()

    End Sub

    Private Sub ButtonA4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonA4.Click
        My.Settings.Textausrichtung = 4
        My.Settings.Autoausrichtung = True
        prg.createVisitenkarte()

    End Sub

    Private Sub ButtonA5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonA5.Click
        My.Settings.Textausrichtung = 5
        My.Settings.Autoausrichtung = True
        prg.createVisitenkarte()

    End Sub

    Private Sub ButtonA6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonA6.Click
        My.Settings.Textausrichtung = 6
        My.Settings.Autoausrichtung = True
        prg.createVisitenkarte()

    End Sub


    Private Sub ButtonMusterVor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMusterVor.Click

        ' Steps to the next pattern, but not past the last one. The second check also pulls down
        ' an index that is already out of range, so 15 with an upper bound of 9 becomes 9.
        If My.Settings.MusterBild < prg.Muster.GetUpperBound(0) Then
            My.Settings.MusterBild += 1
        End If

        If My.Settings.MusterBild > prg.Muster.GetUpperBound(0) Then
            My.Settings.MusterBild = prg.Muster.GetUpperBound(0)
        End If

        ' Invalidate repaints the pattern preview panel with the new selection.
        PanelMusterBild.Invalidate()

        prg.createVisitenkarte()

    End Sub

    Private Sub ButtonMusterZurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMusterZurück.Click
        ' Steps back, stopping at 0. A negative stored index is raised to 0.
        If My.Settings.MusterBild > 0 Then
            My.Settings.MusterBild -= 1
        End If
        If My.Settings.MusterBild < 0 Then
            My.Settings.MusterBild = 0
        End If

        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()

    End Sub

    Private Sub ButtonMusterVor_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonMusterVor.MouseDown
        ' Holding the button starts the repeat timer, and MouseUp or MouseLeave stops it. The
        ' Click on release adds one more step.
        TimerMuster.Start()
    End Sub

    Private Sub TimerMuster_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMuster.Tick
        ' One timer serves all four step buttons, so the held button is found by focus; pressing a
        ' button gives it focus. Each branch stops at the array bounds but does not pull an
        ' already out-of-range index back.
        If ButtonMusterVor.Focused Then
            If My.Settings.MusterBild < prg.Muster.GetUpperBound(0) Then
                My.Settings.MusterBild += 1
            End If

            PanelMusterBild.Invalidate()
            prg.createVisitenkarte()

        ElseIf ButtonMusterZurück.Focused Then

            If My.Settings.MusterBild > 0 Then
                My.Settings.MusterBild -= 1
            End If
            PanelMusterBild.Invalidate()
            prg.createVisitenkarte()
        ElseIf ButtonSchnittVor.Focused Then
            If My.Settings.MusterSchnitt < prg.Schnitt.GetUpperBound(0) Then
                My.Settings.MusterSchnitt += 1
            End If

            PanelMusterSchnitt.Invalidate()
            prg.createVisitenkarte()

        ElseIf ButtonSchnittZurück.Focused Then

            If My.Settings.MusterSchnitt > 0 Then
                My.Settings.MusterSchnitt -= 1
            End If
            PanelMusterSchnitt.Invalidate()
            prg.createVisitenkarte()

        End If

    End Sub

    Private Sub ButtonMusterVor_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMusterVor.MouseLeave
        ' Stops repeating as soon as the pointer leaves, even while the button is still held.
        TimerMuster.Stop()
    End Sub

    Private Sub ButtonMusterVor_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonMusterVor.MouseUp
        TimerMuster.Stop()
    End Sub

    Private Sub ButtonMusterZurück_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonMusterZurück.MouseDown
        TimerMuster.Start()
    End Sub

    Private Sub ButtonMusterZurück_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMusterZurück.MouseLeave
        TimerMuster.Stop()
    End Sub

    Private Sub ButtonMusterZurück_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonMusterZurück.MouseUp
        TimerMuster.Stop()
    End Sub

    Private Sub PanelUnten_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelUnten.Paint

    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()

    End Sub

    Private Sub TrackBarHelligkeit_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarHelligkeit.Scroll

        ' The trackbar integer is divided by 10, so 15 becomes a brightness of 1.5.
        My.Settings.MusterHelligkeit = TrackBarHelligkeit.Value / 10
        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()

    End Sub


    Private Sub ButtonSchnittZurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSchnittZurück.Click
        ' Mirrors ButtonMusterZurück_Click for the cut index: steps back to no lower than 0.
        If My.Settings.MusterSchnitt > 0 Then
            My.Settings.MusterSchnitt -= 1
        End If
        If My.Settings.MusterSchnitt < 0 Then
            My.Settings.MusterSchnitt = 0
        End If

        PanelMusterSchnitt.Invalidate()
        prg.createVisitenkarte()

    End Sub

    Private Sub ButtonSchnittVor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSchnittVor.Click
        ' Mirrors ButtonMusterVor_Click for the cut index, clamped to the upper bound of
        ' prg.Schnitt.
        If My.Settings.MusterSchnitt < prg.Schnitt.GetUpperBound(0) Then
            My.Settings.MusterSchnitt += 1
        End If

        If My.Settings.MusterSchnitt > prg.Schnitt.GetUpperBound(0) Then
            My.Settings.MusterSchnitt = prg.Schnitt.GetUpperBound(0)
        End If

        PanelMusterSchnitt.Invalidate()
        prg.createVisitenkarte()

    End Sub


    Private Sub ButtonSchnittZurück_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonSchnittZurück.MouseDown
        ' Starts the shared timer; its Tick steps the cut back while this button has focus.
        TimerMuster.Start()
    End Sub

    Private Sub ButtonSchnittVor_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonSchnittVor.MouseDown
        TimerMuster.Start()
    End Sub


    Private Sub ButtonSchnittVor_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSchnittVor.MouseLeave
        ' Stops the shared repeat timer when the pointer leaves the forward cut button.
        TimerMuster.Stop()
    End Sub

End Class

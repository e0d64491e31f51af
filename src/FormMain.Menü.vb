Imports System.IO

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Releasing the button stops TimerMuster, so its ticks run only while the button is held down.
    ''' </summary>
    Private Sub ButtonSchnittVor_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonSchnittVor.MouseUp
        TimerMuster.Stop()
    End Sub

    ''' <summary>
    ''' Leaving the button also stops the timer, so dragging the pointer off the button while it is
    ''' pressed does not leave the timer running without a later MouseUp.
    ''' </summary>
    Private Sub ButtonSchnittZurück_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSchnittZurück.MouseLeave
        TimerMuster.Stop()
    End Sub

    Private Sub ButtonSchnittZurück_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonSchnittZurück.MouseUp
        TimerMuster.Stop()
    End Sub

    ''' <summary>
    ''' ShowDialog is modal, so this handler does not return until the order form is closed.
    ''' </summary>
    Private Sub ButtonBestellen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBestellen.Click
        FormBestellen.ShowDialog()
    End Sub

    ''' <summary>
    ''' The setting is written before the repaint and rebuild, because those read My.Settings rather
    ''' than the track bar, and swapping the order would draw the previous transparency.
    ''' </summary>
    Private Sub TrackBarTransparenz_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarTransparenz.Scroll
        My.Settings.MusterTransparenz = TrackBarTransparenz.Value
        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()
    End Sub

    Private Sub TrackBarFarbe_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Process.Start hands the address to the shell's default handler, and any failure, such as no
    ''' registered browser, is ignored without a message.
    ''' </summary>
    Private Sub HomepageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomepageToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start("www.vendor.example")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub HilfeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HilfeToolStripMenuItem1.Click
        ' The help file is the one set as HelpProvider1's HelpNamespace, so changing that property
        ' changes what this menu opens.
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub

    Private Sub NachUpdatesSuchenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NachUpdatesSuchenToolStripMenuItem.Click
        Try
            ' The query string carries the product name and the Programmversion setting, so the
            ' page receives the version that is stored in settings rather than the assembly
            ' version.
            System.Diagnostics.Process.Start("http://www.vendor.example/steuerung.aspx?seite=update&programm=" & My.Application.Info.ProductName & "&version=" & My.Settings.Programmversion)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Writes the settings file field by field. The BinaryWriter overload is chosen by each
    ''' setting's type: Single and Integer take 4 bytes, Boolean takes 1, and a String is
    ''' length-prefixed. The exact sequence is the file format, so any addition, removal or type
    ''' change must be mirrored at the same position in LadenToolStripMenuItem_Click.
    ''' </summary>
    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click
        Dim SaveFileDialog1 As New SaveFileDialog()
        SaveFileDialog1.Filter = "SYDENOR-Fixvis Datendatei *.Fixvis|*.Fixvis"
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim binWriter As BinaryWriter
            Dim fs As FileStream
            Try
                ' FileMode.Create truncates an existing file of the same name, so saving over an
                ' old file replaces it completely.
                fs = New FileStream(SaveFileDialog1.FileName, FileMode.Create, FileAccess.Write)
                binWriter = New BinaryWriter(fs)

                binWriter.Write(My.Settings.Bildgröße)
                binWriter.Write(My.Settings.Bildpfad)
                binWriter.Write(My.Settings.Breite)
                binWriter.Write(My.Settings.DruckAusgleichX)
                binWriter.Write(My.Settings.DruckAusgleichY)
                binWriter.Write(My.Settings.Fax)
                binWriter.Write(My.Settings.Firma)
                ' Each font is stored as name, size and four separate style flags, because a Font
                ' object cannot be written directly. Load rebuilds the FontStyle from these flags
                ' in this order.
                binWriter.Write(My.Settings.Font.Name)
                binWriter.Write(My.Settings.Font.Size)
                binWriter.Write(My.Settings.Font.Bold)
                binWriter.Write(My.Settings.Font.Italic)
                binWriter.Write(My.Settings.Font.Underline)
                binWriter.Write(My.Settings.Font.Strikeout)
                binWriter.Write(My.Settings.FontKlein.Name)
                binWriter.Write(My.Settings.FontKlein.Size)
                binWriter.Write(My.Settings.FontKlein.Bold)
                binWriter.Write(My.Settings.FontKlein.Italic)
                binWriter.Write(My.Settings.FontKlein.Underline)
                binWriter.Write(My.Settings.FontKlein.Strikeout)
                ' Colours are stored as their 32-bit ARGB integer, and Load turns them back with
                ' Color.FromArgb.
                binWriter.Write(My.Settings.Hintergrundfarbe.ToArgb)
                binWriter.Write(My.Settings.Höhe)
                binWriter.Write(My.Settings.Homepage)

                binWriter.Write(My.Settings.Mail)
                binWriter.Write(My.Settings.Mobil)

                binWriter.Write(My.Settings.MusterBild)
                binWriter.Write(My.Settings.MusterHelligkeit)
                binWriter.Write(My.Settings.MusterSchnitt)
                binWriter.Write(My.Settings.MusterTransparenz)

                binWriter.Write(My.Settings.Name)
                binWriter.Write(My.Settings.Ort)
                binWriter.Write(My.Settings.Schnittmarken)
                binWriter.Write(My.Settings.SeiteAbstandRechts)
                binWriter.Write(My.Settings.SeiteAbstandUnten)
                binWriter.Write(My.Settings.SeiteRandLinks)
                binWriter.Write(My.Settings.SeiteRandOben)
                binWriter.Write(My.Settings.Straße)
                binWriter.Write(My.Settings.Telefon)
                binWriter.Write(My.Settings.Textausrichtung)
                binWriter.Write(My.Settings.FontFarbe.ToArgb)
                binWriter.Write(My.Settings.FontKleinFarbe.ToArgb)
                binWriter.Write(My.Settings.Textrand)
                binWriter.Write(My.Settings.ÜberdruckX)
                binWriter.Write(My.Settings.ÜberdruckY)
                binWriter.Write(My.Settings.Zusatz)
                ' Programmversion sits right after Zusatz and acts as the format marker. Load
                ' reads it as thisVersion and reads everything written after it only when that
                ' string is longer than 3 characters.
                binWriter.Write(My.Settings.Programmversion)
                binWriter.Write(My.Settings.HintergrundFile)
                binWriter.Write(My.Settings.HintergrundFarbüberlauf.ToArgb)
                binWriter.Write(My.Settings.FontFarbverlaufFarbe.ToArgb)
                binWriter.Write(My.Settings.FontKleinFarbverlaufFarbe.ToArgb)
                binWriter.Write(My.Settings.FontSchattenFarbe.ToArgb)
                binWriter.Write(My.Settings.FontKleinSchattenFarbe.ToArgb)
                binWriter.Write(My.Settings.FontFarbverlaufRichtung)
                binWriter.Write(My.Settings.FontKleinFarbverlaufRichtung)
                binWriter.Write(My.Settings.FontSchattenRichtung)
                binWriter.Write(My.Settings.FontKleinSchattenRichtung)
                binWriter.Write(My.Settings.FontSchattenStärke)
                binWriter.Write(My.Settings.FontKleinSchattenStärke)
                binWriter.Write(My.Settings.HintergrundArt)
                binWriter.Write(My.Settings.HintergrundFarbüberlaufRichtung)
                binWriter.Write(My.Settings.FontPositionX)
                binWriter.Write(My.Settings.FontPositionY)
                binWriter.Write(My.Settings.FontKleinPositionX)
                binWriter.Write(My.Settings.FontKleinPositionY)
                binWriter.Write(My.Settings.BildPositionX)
                binWriter.Write(My.Settings.BildPositionY)
                binWriter.Write(My.Settings.FontFarbverlauf)
                binWriter.Write(My.Settings.FontKleinFarbverlauf)
                binWriter.Write(My.Settings.FontSchatten)
                binWriter.Write(My.Settings.FontKleinSchatten)
                binWriter.Write(My.Settings.Autoausrichtung)
                binWriter.Write(My.Settings.BildTransparent)
                binWriter.Write(My.Settings.BildAutogröße)
                binWriter.Write(My.Settings.Sonstiges1)
                binWriter.Write(My.Settings.Sonstiges2)
                binWriter.Write(My.Settings.Sonstiges3)
                binWriter.Write(My.Settings.Sonstiges4)
                binWriter.Write(My.Settings.Sonstiges5)
                binWriter.Write(My.Settings.Sonstiges6)
                ' MusterFarbverschiebung is the last field, and Load reads it only when the
                ' version string starts with "3".
                binWriter.Write(My.Settings.MusterFarbverschiebung)
                ' Closing the FileStream writes out its buffered bytes, and this line is reached
                ' only when every Write succeeded.
                fs.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                ' fs is still Nothing if the FileStream constructor itself threw, for example on a
                ' locked or read-only target, so the check avoids a second exception inside the
                ' Catch.
                If fs IsNot Nothing Then fs.Close()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Reads a .Fixvis file back into My.Settings in exactly the order the save handler writes it,
    ''' then syncs three track bars and redraws. A read at the wrong position does not fail cleanly;
    ''' it shifts every later value.
    ''' </summary>
    Private Sub LadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LadenToolStripMenuItem.Click
        Dim OpenFileDialog1 As New OpenFileDialog()
        OpenFileDialog1.Filter = "SYDENOR-Fixvis Datendatei *.Fixvis|*.Fixvis"
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim binReader As BinaryReader
            Dim fs As FileStream
            Dim thisVersion As String
            Try

                fs = New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
                binReader = New BinaryReader(fs)

                My.Settings.Bildgröße = binReader.ReadSingle()
                My.Settings.Bildpfad = binReader.ReadString
                My.Settings.Breite = binReader.ReadSingle()
                My.Settings.DruckAusgleichX = binReader.ReadSingle()
                My.Settings.DruckAusgleichY = binReader.ReadSingle()
                My.Settings.Fax = binReader.ReadString
                My.Settings.Firma = binReader.ReadString
                Dim thisFont As String
                thisFont = binReader.ReadString
                Dim thisFontsize As Single
                thisFontsize = binReader.ReadSingle
                Dim isBold, isItalic, isunderline, isstrikeout As Boolean
                isBold = binReader.ReadBoolean
                isItalic = binReader.ReadBoolean
                isunderline = binReader.ReadBoolean
                isstrikeout = binReader.ReadBoolean
                Dim tFontStyle As FontStyle
                ' The flags are combined by addition, which matches Or only because each FontStyle
                ' flag is a distinct bit and each one is added at most once. tFontStyle starts as
                ' 0, which is FontStyle.Regular.
                If isBold Then tFontStyle += FontStyle.Bold
                If isItalic Then tFontStyle += FontStyle.Italic
                If isstrikeout Then tFontStyle += FontStyle.Strikeout
                If isunderline Then tFontStyle += FontStyle.Underline
                My.Settings.Font = New Font(thisFont, thisFontsize, tFontStyle)

                ' The reset is required before building the small font. Without it the first
                ' font's flags would be added again, and Bold (1) added twice gives 2, which is
                ' Italic.
                tFontStyle = FontStyle.Regular
                thisFont = binReader.ReadString
                thisFontsize = binReader.ReadSingle
                isBold = binReader.ReadBoolean
                isItalic = binReader.ReadBoolean
                isunderline = binReader.ReadBoolean
                isstrikeout = binReader.ReadBoolean
                If isBold Then tFontStyle += FontStyle.Bold
                If isItalic Then tFontStyle += FontStyle.Italic
                If isstrikeout Then tFontStyle += FontStyle.Strikeout
                If isunderline Then tFontStyle += FontStyle.Underline
                My.Settings.FontKlein = New Font(thisFont, thisFontsize, tFontStyle)

                Dim thisARGB As Integer
                thisARGB = binReader.ReadInt32
                My.Settings.Hintergrundfarbe = Color.FromArgb(thisARGB)
                My.Settings.Höhe = binReader.ReadSingle()
                My.Settings.Homepage = binReader.ReadString

                My.Settings.Mail = binReader.ReadString
                My.Settings.Mobil = binReader.ReadString

                My.Settings.MusterBild = binReader.ReadInt32
                ' A stored pattern index beyond the patterns currently in prg.Muster falls back to
                ' 0. For example, a file saved with pattern 12 while only indices 0 to 5 are
                ' loaded selects pattern 0.
                If My.Settings.MusterBild > prg.Muster.GetUpperBound(0) Then My.Settings.MusterBild = 0
                My.Settings.MusterHelligkeit = binReader.ReadSingle
                My.Settings.MusterSchnitt = binReader.ReadInt32
                My.Settings.MusterTransparenz = binReader.ReadSingle

                My.Settings.Name = binReader.ReadString
                My.Settings.Ort = binReader.ReadString
                My.Settings.Schnittmarken = binReader.ReadBoolean
                My.Settings.SeiteAbstandRechts = binReader.ReadSingle()
                My.Settings.SeiteAbstandUnten = binReader.ReadSingle()
                My.Settings.SeiteRandLinks = binReader.ReadSingle()
                My.Settings.SeiteRandOben = binReader.ReadSingle()
                My.Settings.Straße = binReader.ReadString
                My.Settings.Telefon = binReader.ReadString
                My.Settings.Textausrichtung = binReader.ReadInt32

                thisARGB = binReader.ReadInt32
                My.Settings.FontFarbe = Color.FromArgb(thisARGB)
                thisARGB = binReader.ReadInt32
                My.Settings.FontKleinFarbe = Color.FromArgb(thisARGB)
                My.Settings.Textrand = binReader.ReadSingle
                My.Settings.ÜberdruckX = binReader.ReadSingle
                My.Settings.ÜberdruckY = binReader.ReadSingle
                My.Settings.Zusatz = binReader.ReadString
                ' The inner Try lets shorter files load. If the stream ends after Zusatz,
                ' ReadString raises an end-of-stream error that is swallowed, and every setting
                ' after Zusatz keeps its current value. A failure partway through the block keeps
                ' the values already assigned.
                Try
                    thisVersion = binReader.ReadString
                    ' Example: a version string of "3.1.0" has 5 characters, so the extended block
                    ' is read, and because it starts with "3" MusterFarbverschiebung is read too.
                    ' A string of 3 or fewer characters takes the Else branch.
                    If Len(thisVersion) > 3 Then
                        My.Settings.HintergrundFile = binReader.ReadString
                        thisARGB = binReader.ReadInt32
                        My.Settings.HintergrundFarbüberlauf = Color.FromArgb(thisARGB)
                        thisARGB = binReader.ReadInt32
                        My.Settings.FontFarbverlaufFarbe = Color.FromArgb(thisARGB)
                        thisARGB = binReader.ReadInt32
                        My.Settings.FontKleinFarbverlaufFarbe = Color.FromArgb(thisARGB)
                        thisARGB = binReader.ReadInt32
                        My.Settings.FontSchattenFarbe = Color.FromArgb(thisARGB)
                        thisARGB = binReader.ReadInt32
                        My.Settings.FontKleinSchattenFarbe = Color.FromArgb(thisARGB)
                        My.Settings.FontFarbverlaufRichtung = binReader.ReadInt32
                        My.Settings.FontKleinFarbverlaufRichtung = binReader.ReadInt32
                        My.Settings.FontSchattenRichtung = binReader.ReadInt32
                        My.Settings.FontKleinSchattenRichtung = binReader.ReadInt32
                        My.Settings.FontSchattenStärke = binReader.ReadSingle
                        My.Settings.FontKleinSchattenStärke = binReader.ReadSingle
                        My.Settings.HintergrundArt = binReader.ReadInt32
                        My.Settings.HintergrundFarbüberlaufRichtung = binReader.ReadInt32
                        My.Settings.FontPositionX = binReader.ReadSingle
                        My.Settings.FontPositionY = binReader.ReadSingle
                        My.Settings.FontKleinPositionX = binReader.ReadSingle
                        My.Settings.FontKleinPositionY = binReader.ReadSingle
                        My.Settings.BildPositionX = binReader.ReadSingle
                        My.Settings.BildPositionY = binReader.ReadSingle
                        My.Settings.FontFarbverlauf = binReader.ReadBoolean
                        My.Settings.FontKleinFarbverlauf = binReader.ReadBoolean
                        My.Settings.FontSchatten = binReader.ReadBoolean
                        My.Settings.FontKleinSchatten = binReader.ReadBoolean
                        My.Settings.Autoausrichtung = binReader.ReadBoolean
                        My.Settings.BildTransparent = binReader.ReadBoolean
                        My.Settings.BildAutogröße = binReader.ReadBoolean
                        My.Settings.Sonstiges1 = binReader.ReadString
                        My.Settings.Sonstiges2 = binReader.ReadString
                        My.Settings.Sonstiges3 = binReader.ReadString
                        My.Settings.Sonstiges4 = binReader.ReadString
                        My.Settings.Sonstiges5 = binReader.ReadString
                        My.Settings.Sonstiges6 = binReader.ReadString
                        ' Comparing a String with the Integer 3 converts the string to a number. A
                        ' non-numeric first character therefore raises a cast error, which the
                        ' inner Catch swallows, leaving MusterFarbverschiebung unchanged.
                        If Strings.Left(thisVersion, 1) = 3 Then My.Settings.MusterFarbverschiebung = binReader.ReadInt32
                    Else
                        ' For files without the extended block, only these mode switches are
                        ' reset. Colours, positions, directions and the Sonstiges texts from that
                        ' block keep whatever values are currently in My.Settings.
                        My.Settings.HintergrundArt = 0
                        My.Settings.FontFarbverlauf = False
                        My.Settings.FontKleinFarbverlauf = False
                        My.Settings.FontSchatten = False
                        My.Settings.FontKleinSchatten = False
                        My.Settings.Autoausrichtung = True
                        My.Settings.BildTransparent = False
                        My.Settings.BildAutogröße = True
                    End If
                Catch ex2 As Exception
                End Try

                ' This close is reached only when all reads, including the swallowed inner ones,
                ' got this far. The outer Catch closes the stream on the other paths.
                fs.Close()

                ' The track bars are synced after the file is closed. A stored value outside a
                ' track bar's Minimum to Maximum range throws, which lands in the outer Catch: a
                ' message is shown, but the settings already read stay applied.
                TrackBarFarbverschiebung.Value = My.Settings.MusterFarbverschiebung

                ' MusterHelligkeit is a Single and the track bar holds tenths, so 1.5 becomes
                ' position 15.
                TrackBarHelligkeit.Value = My.Settings.MusterHelligkeit * 10
                TrackBarTransparenz.Value = My.Settings.MusterTransparenz

            Catch ex3 As Exception
                MessageBox.Show(ex3.Message)
                If fs IsNot Nothing Then fs.Close()
            End Try
            ' These calls sit outside the Try, so the display is refreshed after both a full load
            ' and a failed one, showing whatever settings were read before the error.
            Refresh()
            PanelMusterBild.Invalidate()
            PanelMusterSchnitt.Invalidate()
            prg.createVisitenkarte()
        End If
    End Sub

    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        FormInfo.ShowDialog()
    End Sub

    ''' <summary>
    ''' The timer stops itself on its first tick, so each Start produces exactly one redraw after
    ''' the interval, not a repeating one.
    ''' </summary>
    Private Sub TimerRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRefresh.Tick
        TimerRefresh.Stop()
        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()
    End Sub

    ''' <summary>
    ''' Downloads missing pattern images for indices 1 to MusterMax. A pattern counts as present
    ''' when its small file exists, and the full-size file is not checked. Names use four digits, so
    ''' i = 7 gives SF_Muster0007.jpg and SF_MusterKlein0007.jpg.
    ''' </summary>
    Private Sub LinkLabelMusterladen_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelMusterladen.LinkClicked
        Cursor = Cursors.WaitCursor
        Dim locmusterklein As String = ""
        Dim locmuster As String = ""
        Dim i As Integer
        Try

            ' prg.PfadMuster is concatenated directly with the file name, so it must already end
            ' with a path separator.
            For i = 1 To My.Settings.MusterMax
                locmusterklein = prg.PfadMuster & "SF_MusterKlein" & i.ToString("0000") & ".jpg"
                locmuster = prg.PfadMuster & "SF_Muster" & i.ToString("0000") & ".jpg"
                If Not File.Exists(locmusterklein) Then
                    ' The arguments are: no credentials, the progress dialog shown, a 500 ms
                    ' connection timeout, overwrite allowed, and an exception if the user cancels.
                    ' A cancel therefore ends the whole loop through the outer Catch, just like a
                    ' network error.
                    My.Computer.Network.DownloadFile("http://www.vendor.example/download/Grafikpaket/Muster2/SF_Muster" & i.ToString("0000") & ".jpg", locmuster, "", "", True, 500, True, FileIO.UICancelOption.ThrowException)
                    My.Computer.Network.DownloadFile("http://www.vendor.example/download/Grafikpaket/Muster2/SF_MusterKlein" & i.ToString("0000") & ".jpg", locmusterklein, "", "", True, 500, True, FileIO.UICancelOption.ThrowException)
                    Try
                        ' ReDim Preserve keeps entries 0 to i - 1 and adds slot i. The loaded
                        ' bitmap is then selected as MusterBild and drawn at once, so each pattern
                        ' becomes visible while the rest are still downloading.
                        ReDim Preserve prg.Muster(i)
                        prg.Muster(i) = New Bitmap(locmusterklein)
                        My.Settings.MusterBild = i
                        PanelMusterBild.Refresh()
                        prg.createVisitenkarte()
                    Catch exfehler As Exception
                        ' If the small image can't be opened as a bitmap, the array is shrunk
                        ' again and the error goes on to the outer Catch like a failed download:
                        ' the loop stops, so no later pattern leaves this index empty, and the
                        ' pair is deleted so a retry fetches it again.
                        ReDim Preserve prg.Muster(i - 1)
                        Throw
                    End Try
                End If
            Next i

            ' The link is hidden only when the loop finishes without an error, so after any
            ' failure it stays visible and can start a retry.
            LinkLabelMusterladen.Visible = False
        Catch ex As Exception
            ' locmusterklein and locmuster still hold the names from the iteration that failed.
            ' Deleting them also removes a full-size file whose small partner never arrived, and
            ' any error during deletion is ignored.
            MessageBox.Show(ex.Message, "Fehler beim Download", MessageBoxButtons.OK)
            Try
                If File.Exists(locmusterklein) Then File.Delete(locmusterklein)
                If File.Exists(locmuster) Then File.Delete(locmuster)
            Catch
            End Try
        End Try
        ' The wait cursor is reset after both the success and the error path, because every
        ' exception is caught above.
        Cursor = Cursors.Default
    End Sub

    Private Sub SupportanfrageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportanfrageToolStripMenuItem.Click
        Try
            ' The mailto address opens the default mail client, and a missing client is ignored
            ' silently.
            System.Diagnostics.Process.Start("mailto:info@vendor.example")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LernvideoAnsehenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LernvideoAnsehenToolStripMenuItem.Click
        ' The video is kept in the application directory and downloaded at most once. Its
        ' existence there is the only test of whether it is available.
        If File.Exists(My.Application.Info.DirectoryPath & "\Video.wmv") Then
            Try
                Process.Start(My.Application.Info.DirectoryPath & "\Video.wmv")
            Catch
            End Try
        Else
            If MessageBox.Show("Das Video muss erst vom Internet geladen werden. Das kann mehrere Minuten dauern. Wollen Sie dies?", "Lernvideo laden", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Try
                    ' The download uses the same progress dialog, timeout and cancel behaviour as
                    ' the pattern download, and the video is started right after the file is
                    ' complete.
                    My.Computer.Network.DownloadFile("http://www.vendor.example/download/Cast/SFFixvis.wmv", My.Application.Info.DirectoryPath & "\Video.wmv", "", "", True, 500, True, FileIO.UICancelOption.ThrowException)
                    Process.Start(My.Application.Info.DirectoryPath & "\Video.wmv")
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Fehler beim Download", MessageBoxButtons.OK)
                    ' A partial file is removed, because otherwise the next call would find it
                    ' through File.Exists and try to play an incomplete video.
                    If File.Exists(My.Application.Info.DirectoryPath & "\Video.wmv") Then File.Delete(My.Application.Info.DirectoryPath & "\Video.wmv")
                End Try
            End If
        End If
    End Sub

    Private Sub ButtonLernvideo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonLernvideo.Click
        ' PerformClick runs the menu item's Click handler, so the button and the menu share one
        ' copy of the check, download and playback logic.
        LernvideoAnsehenToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' The rebuild runs only once prg.BmpText exists, so resize events that occur before it is set
    ''' are skipped. Any exception from prg.createBitmaps or prg.createVisitenkarte is swallowed,
    ''' leaving the previous picture in place.
    ''' </summary>
    Private Sub PictureBox1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Resize
        Try
            If Not IsNothing(prg.BmpText) Then
                prg.createBitmaps()
                prg.createVisitenkarte()
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class

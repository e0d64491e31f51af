' Event handlers of the main form open the image and background settings dialogs and then rebuild
' output through prg, repaint the pattern panels when the window is resized, and write the
' colour-shift slider into the user settings. Every handler that changes the appearance ends with
' prg.createVisitenkarte.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ' ====================================================================
    ' Button Bild wird geklickt --> Fenster Bild-Einstellungen anzeigen
    ' --------------------------------------------------------------------
    Private Sub ButtonBild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBild.Click
        My.Forms.FormBild.ShowDialog()
        ' ShowDialog blocks until the dialog closes, and its result is ignored, so createBitmaps
        ' and then createVisitenkarte run even when the dialog was cancelled.
        prg.createBitmaps()
        prg.createVisitenkarte()

    End Sub

    ' ====================================================================
    ' Button Hintergrund wird geklickt --> Fenster Hintergrund-Einstellungen anzeigen
    ' --------------------------------------------------------------------
    Private Sub ButtonHintergrund_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHintergrund.Click

        My.Forms.FormHintergrund.ShowDialog()
        prg.createBitmaps()
        prg.createVisitenkarte()

    End Sub

    ' ====================================================================
    ' Hauptfenster vergrößern/verkleinern --> Objekte neu positionieren
    ' --------------------------------------------------------------------
    Private Sub FormMain_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ' Refresh repaints at once rather than queueing, so both panels redraw while resizing.
        PanelMusterBild.Refresh()
        PanelMusterSchnitt.Refresh()

    End Sub

    ' ====================================================================
    ' TrackBarFarbverschiebung wurde geändert --> Settings.MusterFarbverschiebung neu zuweisen
    '  --------------------------------------------------------------------
    Private Sub TrackBarFarbverschiebung_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarFarbverschiebung.Scroll

        My.Settings.MusterFarbverschiebung = TrackBarFarbverschiebung.Value
        ' Unlike the dialog handlers, no createBitmaps call happens here; only a deferred repaint
        ' is queued.
        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()

    End Sub
End Class

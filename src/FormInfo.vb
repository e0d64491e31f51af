' ====================================================================
' Info: Name und Version des Programms, Shareware oder Vollversion
' --------------------------------------------------------------------
Public Class FormInfo

    Private Sub FormInfo_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Return
        LabelProgramm.Text = My.Settings.Programmname & "  Version " & My.Settings.Programmversion
        ' vollversion is read each time the form becomes visible, so a licence accepted meanwhile
        ' shows on the next opening.
        LabelStatus.Text = If(prg.vollversion, "Full version", "Shareware")
    End Sub

End Class

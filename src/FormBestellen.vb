' ====================================================================
' Bestellen: Rechnungsnummer und Key eingeben; OK prüft die Lizenz.
' --------------------------------------------------------------------
Public Class FormBestellen

    ''' <summary>
    ''' The fields are refilled from the settings each time the form becomes visible, so a reused
    ''' dialog starts from stored values, not from earlier typing.
    ''' </summary>
    Private Sub FormBestellen_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Return
        LabelProgramm.Text = My.Settings.Programmname & "  -  " & My.Settings.Preis & " EUR"
        TextBoxRechnungsnummer.Text = My.Settings.Rechnungsnummer
        TextBoxKey.Text = My.Settings.Key
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' Ohne Rechnungsnummer wird nicht geprüft, wie beim Start
        If TextBoxRechnungsnummer.Text = "" Then
            MessageBox.Show("Please enter the invoice number.", Text)
            Return
        End If
        ' Both values are stored before the check, so they remain in My.Settings even when the key
        ' is rejected, and the next start checks them again.
        My.Settings.Rechnungsnummer = TextBoxRechnungsnummer.Text
        My.Settings.Key = TextBoxKey.Text
        If prg.Lizenz(My.Settings.Rechnungsnummer, My.Settings.Key, My.Settings.Code) Then
            prg.vollversion = True
            prg.freischalten()
            ' On a modal dialog this closes the form, while a rejected key leaves it open.
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            MessageBox.Show("The key is not valid.", Text)
        End If
    End Sub

End Class

' Bestellen mit Key (die Lizenzprüfung lehnt ab) und Info
<Collection("Oberfläche")>
Public Class BestellenTests

    ' Bestellen über den Knopf: Rechnungsnummer und Key eintragen, OK; gibt die Meldung zurück
    Private Function Bestellen(ByVal f As FormMain, ByVal rechnung As String, ByVal key As String) As String
        ' Stays Nothing unless the message answer runs, so a test comparing it to the expected
        ' text also fails when no message box appeared at all.
        Dim meldung As String = Nothing
        Auf(Sub()
                Antworte(Of FormBestellen)(Sub(d)
                                               Assert.Contains("9.90", d.LabelProgramm.Text)
                                               d.TextBoxRechnungsnummer.Text = rechnung
                                               d.TextBoxKey.Text = key
                                               ' The message answer is registered before OK is
                                               ' clicked, because the message is raised by OK
                                               ' itself; the order dialog's answer is likewise
                                               ' registered before ButtonBestellen opens it.
                                               AntworteMeldung(Sub(t) meldung = t)
                                               d.ButtonOK.PerformClick()
                                               d.ButtonAbbrechen.PerformClick()
                                           End Sub)
                f.ButtonBestellen.PerformClick()
            End Sub)
        Return meldung
    End Function

    <Fact>
    Public Sub Ein_Key_wird_abgelehnt_und_das_Programm_bleibt_Shareware()
        Dim f As FormMain = Neu()
        Dim meldung As String = Bestellen(f, "R-2026-1", "ABCD-EFGH")
        Assert.Equal("The key is not valid.", meldung)
        ' The invoice number is saved to the settings even though the key is refused, and the
        ' program stays in shareware mode with the title ending in "(Shareware)".
        Assert.Equal("R-2026-1", Einstellungen.Rechnungsnummer)
        Assert.False(prg.vollversion)
        Assert.EndsWith("(Shareware)", Auf(Function() f.Text))

        ' Quitting and starting again checks that the refused key leaves the invoice number
        ' persisted and the program still in shareware mode, with the order button visible.
        Auf(Sub() f.BeendenToolStripMenuItem.PerformClick())
        Assert.True(Beendet())
        f = Start()
        Assert.Equal("R-2026-1", Einstellungen.Rechnungsnummer)
        Assert.EndsWith("(Shareware)", Auf(Function() f.Text))
        Assert.True(Auf(Function() f.ButtonBestellen.Visible))
    End Sub

    <Fact>
    Public Sub Ohne_Rechnungsnummer_kommt_eine_Meldung()
        Dim meldung As String = Bestellen(Neu(), "", "ABCD-EFGH")
        Assert.Equal("Please enter the invoice number.", meldung)
        ' Without an invoice number the dialog stops with a message, and Einstellungen.Key is left
        ' empty rather than taking the typed key.
        Assert.Equal("", Einstellungen.Key)
    End Sub

    <Fact>
    Public Sub Info_zeigt_Version_und_Shareware()
        Dim f As FormMain = Neu()
        Dim texte As String = Nothing
        Dim passt As Boolean
        Auf(Sub()
                Antworte(Of FormInfo)(Sub(d)
                                          texte = d.LabelProgramm.Text & " / " & d.LabelStatus.Text
                                          ' PreferredSize.Width no larger than the label's Width
                                          ' means the name-and-version text fits without being
                                          ' clipped.
                                          passt = d.LabelProgramm.PreferredSize.Width <= d.LabelProgramm.Width
                                          d.ButtonOK.PerformClick()
                                      End Sub)
                f.InfoToolStripMenuItem.PerformClick()
            End Sub)
        Assert.Equal("SYDENOR-Business Card  Version 11.00 / Shareware", texte)
        Assert.True(passt, "Die Zeile mit Name und Version passt nicht in ihr Feld")
    End Sub

End Class

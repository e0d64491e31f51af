Imports System.IO

' Start, Speichern, Laden und Beenden (FormMain, wie der erste Stand es hat)
<Collection("Oberfläche")>
Public Class StartTests

    <Fact>
    Public Sub Start_zeigt_Namen_Version_und_Shareware()
        Dim f As FormMain = Neu()
        Assert.Equal("SYDENOR-Business Card  Version 11.00 (Shareware)", Auf(Function() f.Text))
        Assert.True(Auf(Function() f.LinkLabelMusterladen.Visible))
        Assert.NotNull(prg.BmpText)
    End Sub

    ''' <summary>
    ''' Neu runs between saving and loading and resets the settings to their defaults, so the
    ''' asserted values can only come from the file.
    ''' </summary>
    <Fact>
    Public Sub Speichern_und_Laden_bringen_die_Felder_zurück()
        Dim f As FormMain = Neu()
        Dim datei As String = Path.Combine(Path.GetTempPath(), "test_entwurf.Fixvis")
        ' The file is deleted first, so the existence check proves that this save wrote it.
        File.Delete(datei)
        Auf(Sub()
                Einstellungen.Firma = "Muster GmbH"
                Einstellungen.Breite = 90
                Einstellungen.FontFarbe = Color.Red
                ' This is registered before the click so that the timer fills in the modal file
                ' dialog and confirms it.
                AntworteDatei(datei)
                f.SpeichernToolStripMenuItem.PerformClick()
            End Sub)
        Assert.True(File.Exists(datei))
        Neu()
        Auf(Sub()
                AntworteDatei(datei)
                f.LadenToolStripMenuItem.PerformClick()
            End Sub)
        Assert.Equal("Muster GmbH", Einstellungen.Firma)
        Assert.Equal("Muster GmbH", Auf(Function() f.TextBoxFirma.Text))
        Assert.Equal(90, Einstellungen.Breite)
        ' The colors are compared as ARGB because Color equality also compares names, and a loaded
        ' color need not be the named Red.
        Assert.Equal(Color.Red.ToArgb(), Einstellungen.FontFarbe.ToArgb())
    End Sub

    <Fact>
    Public Sub Eine_zu_kurze_Datei_meldet_den_Fehler_und_behält_das_Gelesene()
        Dim f As FormMain = Neu()
        Dim datei As String = Path.Combine(Path.GetTempPath(), "test_kurz.Fixvis")
        ' Only a Single and a length-prefixed string are written, so loading runs out of data
        ' right after the image path.
        Using w As New BinaryWriter(File.Create(datei))
            w.Write(33.0F)
            w.Write("bild.png")
        End Using
        Dim meldung As String = Nothing
        Auf(Sub()
                AntworteDatei(datei)
                AntworteMeldung(Sub(t) meldung = t)
                f.LadenToolStripMenuItem.PerformClick()
            End Sub)
        Assert.NotNull(meldung)
        Assert.Equal(33.0F, Einstellungen.Bildgröße)
        Assert.Equal("bild.png", Einstellungen.Bildpfad)
        ' Breite is expected to keep 85, the value left by Neu's reset, because reading stopped
        ' before it.
        Assert.Equal(85.0F, Einstellungen.Breite)
    End Sub

    <Fact>
    Public Sub Beenden_speichert_die_Einstellungen_für_den_nächsten_Start()
        Dim f As FormMain = Neu()
        Auf(Sub()
                ' Wie beim ersten Start: ohne Datei der Einstellungen (Mono legt sie unter dem Namen der Tests ab)
                For Each datei As String In Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories)
                    If datei.Contains("SFBusinessCard.Tests") Then File.Delete(datei)
                Next
                Einstellungen.Reload()
                Einstellungen.Ort = "Bonn"
                f.BeendenToolStripMenuItem.PerformClick()
            End Sub)
        ' Beendet waits up to 20 seconds for the UI thread to end after the quit item is clicked.
        Assert.True(Beendet())
        ' A fresh instance, separate from the Default one the program used, reads what was stored
        ' when quitting.
        Dim gespeichert As New SF_BusinessCard.My.MySettings()
        Assert.Equal("Bonn", gespeichert.Ort)
        Assert.Equal("11.00", gespeichert.Programmversion)
        Assert.Equal("Company", gespeichert.Firma)
        Assert.Equal(Color.White, gespeichert.Hintergrundfarbe)
        ' The old UI thread has ended, so Start launches the program again, and the new window
        ' must show the saved Ort.
        f = Start()
        Assert.Equal("Bonn", Auf(Function() f.TextBoxOrt.Text))
    End Sub

End Class

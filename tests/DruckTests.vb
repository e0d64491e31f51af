Imports System.Drawing.Printing
Imports System.IO
Imports System.Threading

' Vorschau und Druck über FormDrucken; der Drucker ist der PDF-Drucker von CUPS (README)
<Collection("Oberfläche")>
Public Class DruckTests

    ' Die Seite, wie FormDrucken.PrintDocument1 sie zeichnet (1 Pixel = 1/100 Zoll)
    Private Function Seite() As Bitmap
        ' The page is drawn through a PreviewPrintController into memory instead of the printer;
        ' the old controller is put back afterwards so later real prints still reach the printer.
        Return Auf(Function()
                       Dim d As PrintDocument = SF_BusinessCard.My.MyProject.Forms.FormDrucken.PrintDocument1
                       Dim alt As PrintController = d.PrintController, vorschau As New PreviewPrintController
                       d.PrintController = vorschau
                       d.Print()
                       d.PrintController = alt
                       Dim seiten() As PreviewPageInfo = vorschau.GetPreviewPageInfo()
                       ' Ten cards fit on one sheet, so exactly one page is expected.
                       Assert.Single(seiten)
                       Return CType(seiten(0).Image, Bitmap)
                   End Function)
    End Function

    Private Function Punkt(ByVal bogen As Bitmap, ByVal x As Single, ByVal y As Single) As Color
        ' Converts millimetres to page pixels of 1/100 inch: for example 12.5 mm × 100 / 25.4 ≈
        ' 49.2, which rounds to pixel 49.
        Return bogen.GetPixel(CInt(x * 100 / 25.4), CInt(y * 100 / 25.4))
    End Function

    <Fact>
    Public Sub Vorschau_zeigt_den_Bogen()
        Dim f As FormMain = Neu()
        Dim gezeigt As Boolean = False
        Auf(Sub()
                ' vorschau is cleared first so that the final assert proves the preview button set
                ' it.
                prg.vorschau = False
                Antworte(Of PrintPreviewDialog)(Sub(d)
                                                    ' The preview must show the same PrintDocument that
                                                    ' FormDrucken prints with.
                                                    gezeigt = d.Document Is SF_BusinessCard.My.MyProject.Forms.FormDrucken.PrintDocument1
                                                    d.Close()
                                                End Sub)
                f.ButtonVorschau.PerformClick()
            End Sub)
        Assert.True(gezeigt)
        Assert.True(prg.vorschau)
    End Sub

    ' A4 mit den Standardwerten: 2 Spalten und 5 Zeilen ab 15/9 mm, Abstände 10 und 2 mm
    <Fact>
    Public Sub Zehn_Karten_an_ihren_Plätzen_mit_Schnittmarken_und_Hinweis()
        Neu()
        Auf(Sub()
                prg.vorschau = True
                Einstellungen.MusterTransparenz = 256
                Einstellungen.Hintergrundfarbe = Color.Blue
                prg.createVisitenkarte()
            End Sub)
        Dim bogen As Bitmap = Seite()
        Dim blau As Func(Of Color, Boolean) = Function(c) c.B > 200 And c.R < 60
        For sp As Integer = 0 To 1
            For ze As Integer = 0 To 4
                ' Each sample lies 5 mm right of and 27 mm below a card's corner; columns are 95
                ' mm apart (85 card + 10 gap) and rows 56 mm (54 + 2), so column 1, row 4 is
                ' sampled at (115, 260) mm.
                Assert.True(blau(Punkt(bogen, 15 + 5 + sp * 95, 9 + 27 + ze * 56)))
            Next
        Next
        ' 105 mm falls in the 10 mm gap between the first column's right edge at 100 and the
        ' second column's left edge at 110.
        Assert.False(blau(Punkt(bogen, 105, 36)))
        ' 293 mm lies below the last row, which ends at 9 + 4 × 56 + 54 = 287 mm.
        Assert.False(blau(Punkt(bogen, 20, 9 + 5 * 56 + 4)))
        ' 208 mm lies to the right of the second column, which ends at 110 + 85 = 195 mm.
        Assert.False(blau(Punkt(bogen, 15 + 2 * 95 + 3, 36)))
        ' Schnittmarken links der ersten Karte, der Hinweis unter dem Bogen
        Assert.True(Punkt(bogen, 12.5, 9).GetBrightness() < 0.6)
        Dim grau As Integer = 0
        ' The band 15–60 mm wide and 289–293 mm high is scanned in 0.25 mm steps; one pixel darker
        ' than brightness 0.8 is enough to count as the notice text.
        For x As Single = 15 To 60 Step 0.25
            For y As Single = 289 To 293 Step 0.25
                If Punkt(bogen, x, y).GetBrightness() < 0.8 Then grau += 1
            Next
        Next
        Assert.True(grau > 0)

        Auf(Sub() Einstellungen.Schnittmarken = False)
        ' With cut marks turned off, the same point stays almost white.
        Assert.True(Punkt(Seite(), 12.5, 9).GetBrightness() > 0.95)
    End Sub

    ' Die PDFs, die der PDF-Drucker bisher geschrieben hat; wartet bis zu sekunden, bis es mehr als vorher sind
    Private Function PDFs(Optional ByVal vorher As Integer = 0, Optional ByVal sekunden As Integer = 0) As Integer
        Dim ordner As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Checks the folder sekunden × 2 + 1 times, 500 ms apart, and stops as soon as more than
        ' vorher files exist; with sekunden 0 it counts once, and with 30 it waits up to about 30
        ' s.
        For i As Integer = 0 To sekunden * 2
            If i > 0 Then Thread.Sleep(500)
            ' Assigning to the function name sets its return value, so the last count is returned
            ' even when it never rose.
            PDFs = If(Directory.Exists(ordner), Directory.GetFiles(ordner, "*.pdf").Length, 0)
            If PDFs > vorher Then Exit For
        Next
    End Function

    ' Im Druckdialog Drucken und im Dialog des Druckers OK
    Private Sub Drucke(ByVal d As FormDrucken)
        ' Answers any form other than FormDrucken that has an AcceptButton, which is how the
        ' printer's own dialog is confirmed; it is registered before Drucken is clicked.
        Antworte(Function(x) TypeOf x IsNot FormDrucken AndAlso x.AcceptButton IsNot Nothing, Sub(x) x.AcceptButton.PerformClick())
        d.ButtonDrucken.PerformClick()
    End Sub

    <Fact>
    Public Sub Drucken_schreibt_ein_PDF()
        Dim f As FormMain = Neu()
        Dim vorher As Integer = PDFs()
        Auf(Sub()
                Antworte(Of FormDrucken)(Sub(d)
                                             Drucke(d)
                                             ' Printing from the dialog leaves the program outside
                                             ' preview mode.
                                             Assert.False(prg.vorschau)
                                             d.ButtonSchließen.PerformClick()
                                         End Sub)
                f.ButtonDrucken.PerformClick()
            End Sub)
        Assert.True(PDFs(vorher, 30) > vorher)
    End Sub

    ' Vorschau (Hauptfenster), Druck, Vorschau (Druckdialog) in einem Lauf: ein Druck ein PDF, keine Vorschau druckt
    <Fact>
    Public Sub Vorschau_und_Druck_in_beliebiger_Reihenfolge()
        Dim f As FormMain = Neu()
        Dim vorher As Integer = PDFs()
        Dim schließe As Action(Of PrintPreviewDialog) = Sub(v)
                                                           ' Refresh makes the preview control draw its pages
                                                           ' before the dialog is closed, so the preview really
                                                           ' runs the PrintDocument.
                                                           v.PrintPreviewControl.Refresh()
                                                           v.Close()
                                                       End Sub
        Auf(Sub()
                Antworte(schließe)
                f.ButtonVorschau.PerformClick()
                Antworte(Of FormDrucken)(Sub(d)
                                             Drucke(d)
                                             d.ButtonSchließen.PerformClick()
                                         End Sub)
                f.ButtonDrucken.PerformClick()
            End Sub)
        ' Exactly one new PDF: the preview before the print produced no file of its own.
        Assert.Equal(vorher + 1, PDFs(vorher, 30))
        Auf(Sub()
                Antworte(Of FormDrucken)(Sub(d)
                                             Antworte(schließe)
                                             d.ButtonVorschau.PerformClick()
                                             d.ButtonSchließen.PerformClick()
                                         End Sub)
                f.ButtonDrucken.PerformClick()
            End Sub)
        ' Waits up to 10 s for a second new file and expects none, so the preview opened from the
        ' print dialog did not print.
        Assert.Equal(vorher + 1, PDFs(vorher + 1, 10))
    End Sub

End Class

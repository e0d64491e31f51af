Imports System.Drawing.Printing
Imports System.IO
Imports System.Threading

' Vorschau und Druck über FormDrucken; der Drucker ist der PDF-Drucker von CUPS (README)
<Collection("Oberfläche")>
Public Class DruckTests

    ' Die Seite, wie FormDrucken.PrintDocument1 sie zeichnet (1 Pixel = 1/100 Zoll)
    Private Function Seite() As Bitmap
        Return Auf(Function()
                       Dim d As PrintDocument = SF_BusinessCard.My.MyProject.Forms.FormDrucken.PrintDocument1
                       Dim alt As PrintController = d.PrintController, vorschau As New PreviewPrintController
                       d.PrintController = vorschau
                       d.Print()
                       d.PrintController = alt
                       Dim seiten() As PreviewPageInfo = vorschau.GetPreviewPageInfo()
                       Assert.Single(seiten)
                       Return CType(seiten(0).Image, Bitmap)
                   End Function)
    End Function

    Private Function Punkt(ByVal bogen As Bitmap, ByVal x As Single, ByVal y As Single) As Color
        Return bogen.GetPixel(CInt(x * 100 / 25.4), CInt(y * 100 / 25.4))
    End Function

    <Fact>
    Public Sub Vorschau_zeigt_den_Bogen()
        Dim f As FormMain = Neu()
        Dim gezeigt As Boolean = False
        Auf(Sub()
                prg.vorschau = False
                Antworte(Of PrintPreviewDialog)(Sub(d)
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
                Assert.True(blau(Punkt(bogen, 15 + 5 + sp * 95, 9 + 27 + ze * 56)))
            Next
        Next
        Assert.False(blau(Punkt(bogen, 105, 36)))
        Assert.False(blau(Punkt(bogen, 20, 9 + 5 * 56 + 4)))
        Assert.False(blau(Punkt(bogen, 15 + 2 * 95 + 3, 36)))
        ' Schnittmarken links der ersten Karte, der Hinweis unter dem Bogen
        Assert.True(Punkt(bogen, 12.5, 9).GetBrightness() < 0.6)
        Dim grau As Integer = 0
        For x As Single = 15 To 60 Step 0.25
            For y As Single = 289 To 293 Step 0.25
                If Punkt(bogen, x, y).GetBrightness() < 0.8 Then grau += 1
            Next
        Next
        Assert.True(grau > 0)

        Auf(Sub() Einstellungen.Schnittmarken = False)
        Assert.True(Punkt(Seite(), 12.5, 9).GetBrightness() > 0.95)
    End Sub

    <Fact>
    Public Sub Drucken_schreibt_ein_PDF()
        Dim f As FormMain = Neu()
        Dim ordner As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim vorher As Integer = If(Directory.Exists(ordner), Directory.GetFiles(ordner, "*.pdf").Length, 0)
        Auf(Sub()
                Antworte(Of FormDrucken)(Sub(d)
                                             Antworte(Function(x) TypeOf x IsNot FormDrucken AndAlso x.AcceptButton IsNot Nothing, Sub(x) x.AcceptButton.PerformClick())
                                             d.ButtonDrucken.PerformClick()
                                             Assert.False(prg.vorschau)
                                             d.ButtonSchließen.PerformClick()
                                         End Sub)
                f.ButtonDrucken.PerformClick()
            End Sub)
        For i As Integer = 1 To 60
            If Directory.Exists(ordner) AndAlso Directory.GetFiles(ordner, "*.pdf").Length > vorher Then Exit For
            Thread.Sleep(500)
        Next
        Assert.True(Directory.GetFiles(ordner, "*.pdf").Length > vorher)
    End Sub

End Class

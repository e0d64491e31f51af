' ====================================================================
' Die Visitenkarte: Muster und Schnitte laden, die Vorschau und den Druck zeichnen.
' Alle Maße der Karte sind Millimeter; Zoom ist der Maßstab der Vorschau.
' --------------------------------------------------------------------
Module prg

    Public Muster() As Bitmap
    Public Schnitt() As Bitmap
    Public PfadMuster As String
    Public mmX, mmY As Single
    Public Zoom As Single = 1
    Public diffX, diffY As Integer
    Public recText1, recText2, recBild As RectangleF
    ' 0 nichts, 1 Textblock 1, 2 Textblock 2, 3 Bild
    Public verschieben As Integer
    Public BmpBack, BmpText, bmpverschieben As Bitmap
    Public vorschau, vollversion As Boolean

    Private Bild, HintergrundBild, MusterFertig As Bitmap

    ' ====================================================================
    ' Muster (kleine Bilder) und Schnitte aus dem Ordner Muster neben dem Programm laden
    ' --------------------------------------------------------------------
    Public Sub init()
        PfadMuster = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Muster") & IO.Path.DirectorySeparatorChar
        Muster = ladeReihe("SF_MusterKlein")
        Schnitt = ladeReihe("SF_Schnitt")
    End Sub

    Private Function ladeReihe(ByVal name As String) As Bitmap()
        Dim liste As New List(Of Bitmap)
        Do While IO.File.Exists(PfadMuster & name & liste.Count.ToString("0000") & ".jpg")
            liste.Add(ladeBild(PfadMuster & name & liste.Count.ToString("0000") & ".jpg"))
        Loop
        Return liste.ToArray()
    End Function

    ' Eine leere oder unlesbare Datei ergibt kein Bild (Nothing)
    Private Function ladeBild(ByVal datei As String) As Bitmap
        Try
            Using b As New Bitmap(datei)
                Return New Bitmap(b)
            End Using
        Catch
            Return Nothing
        End Try
    End Function

    ' ====================================================================
    ' Zoom der Vorschau berechnen, Bild und Hintergrundbild laden
    ' --------------------------------------------------------------------
    Public Sub createBitmaps()
        Dim pb As PictureBox = FormMain.PictureBox1
        Zoom = Math.Min((pb.Width - 40) / (My.Settings.Breite * mmX), (pb.Height - 40) / (My.Settings.Höhe * mmY))
        Bild = ladeBild(My.Settings.Bildpfad)
        If Bild IsNot Nothing And My.Settings.BildTransparent Then Bild.MakeTransparent(Bild.GetPixel(0, 0))
        HintergrundBild = ladeBild(My.Settings.HintergrundFile)
    End Sub

    ' ====================================================================
    ' Die Vorschau neu aufbauen: BmpBack (Hintergrund und Muster), BmpText (mit Bild und Text)
    ' und beim Verschieben bmpverschieben (nur das gegriffene Element)
    ' --------------------------------------------------------------------
    Public Sub createVisitenkarte()
        MusterFertig = bereiteMuster()

        BmpBack = neueBitmap(My.Settings.Breite, My.Settings.Höhe)
        Using g As Graphics = kartenGrafik(BmpBack)
            zeichneHintergrund(g, SizeF.Empty)
        End Using
        BmpText = BmpBack.Clone()
        Using g As Graphics = kartenGrafik(BmpText)
            zeichneInhalt(g, verschieben)
        End Using

        If verschieben = 1 Or verschieben = 2 Then
            bmpverschieben = Verschiebebild(New RectangleF(0, 0, My.Settings.Breite, My.Settings.Höhe))
        ElseIf verschieben = 3 Then
            bmpverschieben = Verschiebebild(recBild)
        End If

        FormMain.PictureBox1.Refresh()
    End Sub

    ' Das gegriffene Element allein, im Ausschnitt r der Karte. PictureBox1_Paint zeichnet es in mm
    ' in natürlicher Größe; mit einem Pixel je mm des Bildschirms (25,4 dpi) steht es unter Mono,
    ' das die Auflösung eines Bildes übergeht, wie unter Windows richtig.
    Private Function Verschiebebild(ByVal r As RectangleF) As Bitmap
        Dim bmp As New Bitmap(Math.Max(1, CInt(r.Width * Zoom)), Math.Max(1, CInt(r.Height * Zoom)))
        bmp.SetResolution(25.4F, 25.4F)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            g.ScaleTransform(Zoom, Zoom)
            g.TranslateTransform(-r.X, -r.Y)
            zeichneElement(g, verschieben)
        End Using
        Return bmp
    End Function

    ' Eine Bitmap für breite x höhe mm in der Größe der Vorschau, mit der Auflösung des Bildschirms
    Private Function neueBitmap(ByVal breite As Single, ByVal höhe As Single) As Bitmap
        Dim bmp As New Bitmap(Math.Max(1, CInt(breite * mmX * Zoom)), Math.Max(1, CInt(höhe * mmY * Zoom)))
        bmp.SetResolution(mmX * 25.4F, mmY * 25.4F)
        Return bmp
    End Function

    ' Eine Grafik, die in Millimetern der Karte zeichnet
    Private Function kartenGrafik(ByVal bmp As Bitmap) As Graphics
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.PageUnit = GraphicsUnit.Pixel
        g.ScaleTransform(mmX * Zoom, mmY * Zoom)
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Return g
    End Function

    ' ====================================================================
    ' Die ganze Karte als Bild mit pxProMm Pixeln je mm, in jeder Auflösung; der Hintergrund reicht
    ' rand mm über die Karte hinaus (Überdruck). Der Druck setzt dieses Bild auf die Seite.
    ' --------------------------------------------------------------------
    Public Function Kartenbild(ByVal pxProMm As Single, ByVal rand As SizeF) As Bitmap
        Dim bmp As New Bitmap(CInt((My.Settings.Breite + 2 * rand.Width) * pxProMm), CInt((My.Settings.Höhe + 2 * rand.Height) * pxProMm))
        Using g As Graphics = Graphics.FromImage(bmp)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            g.ScaleTransform(pxProMm, pxProMm)
            g.TranslateTransform(rand.Width, rand.Height)
            zeichneHintergrund(g, rand)
            zeichneInhalt(g, 0)
        End Using
        Return bmp
    End Function

    Private Sub zeichneHintergrund(ByVal g As Graphics, ByVal rand As SizeF)
        Dim s = My.Settings
        Dim r As New RectangleF(-rand.Width, -rand.Height, s.Breite + 2 * rand.Width, s.Höhe + 2 * rand.Height)
        If s.HintergrundArt = 2 And HintergrundBild IsNot Nothing Then
            g.DrawImage(HintergrundBild, r)
        ElseIf s.HintergrundArt = 1 Then
            Using br As New Drawing2D.LinearGradientBrush(r, s.Hintergrundfarbe, s.HintergrundFarbüberlauf, CType(s.HintergrundFarbüberlaufRichtung, Drawing2D.LinearGradientMode))
                g.FillRectangle(br, r)
            End Using
        Else
            Using br As New SolidBrush(s.Hintergrundfarbe)
                g.FillRectangle(br, r)
            End Using
        End If
        If MusterFertig IsNot Nothing Then g.DrawImage(MusterFertig, r)
    End Sub

    ' Bild und Textblöcke, ohne das Element, das gerade verschoben wird
    Private Sub zeichneInhalt(ByVal g As Graphics, ByVal ohne As Integer)
        Ausrichten()
        For Each n As Integer In {3, 1, 2}
            If n <> ohne Then zeichneElement(g, n)
        Next
    End Sub

    ' ====================================================================
    ' Das große Muster mit Gamma, Farbverschiebung und Transparenz; der Schnitt deckt es ab,
    ' wo er hell ist, und lässt es sehen, wo er dunkel ist
    ' --------------------------------------------------------------------
    Private Function bereiteMuster() As Bitmap
        Dim s = My.Settings
        Dim bmp As Bitmap = ladeBild(PfadMuster & "SF_Muster" & s.MusterBild.ToString("0000") & ".jpg")
        If bmp Is Nothing Or s.MusterSchnitt < 0 Or s.MusterSchnitt > Schnitt.GetUpperBound(0) Then Return Nothing

        Dim maske As New Bitmap(bmp.Width, bmp.Height)
        Using g As Graphics = Graphics.FromImage(maske)
            g.DrawImage(Schnitt(s.MusterSchnitt), 0, 0, bmp.Width, bmp.Height)
        End Using

        Dim gamma(255) As Byte
        For i As Integer = 0 To 255
            gamma(i) = CByte(255 * (i / 255) ^ s.MusterHelligkeit)
        Next
        ' Drehung des Farbtons um MusterFarbverschiebung Grad bei gleicher Helligkeit
        Dim w As Double = s.MusterFarbverschiebung * Math.PI / 180, c As Double = Math.Cos(w), sn As Double = Math.Sin(w)
        Dim m(,) As Double = {{0.213 + c * 0.787 - sn * 0.213, 0.715 - c * 0.715 - sn * 0.715, 0.072 - c * 0.072 + sn * 0.928}, _
                              {0.213 - c * 0.213 + sn * 0.143, 0.715 + c * 0.285 + sn * 0.14, 0.072 - c * 0.072 - sn * 0.283}, _
                              {0.213 - c * 0.213 - sn * 0.787, 0.715 - c * 0.715 + sn * 0.715, 0.072 + c * 0.928 + sn * 0.072}}
        Dim deckkraft As Double = (256 - s.MusterTransparenz) / 255

        Dim pm() As Byte = pixel(bmp, Nothing), pk() As Byte = pixel(maske, Nothing)
        For i As Integer = 0 To pm.Length - 1 Step 4
            Dim rgb() As Integer = {gamma(pm(i + 2)), gamma(pm(i + 1)), gamma(pm(i))}
            For k As Integer = 0 To 2
                pm(i + 2 - k) = CByte(Math.Max(0, Math.Min(255, m(k, 0) * rgb(0) + m(k, 1) * rgb(1) + m(k, 2) * rgb(2))))
            Next
            pm(i + 3) = CByte(pm(i + 3) * (1 - (CInt(pk(i)) + pk(i + 1) + pk(i + 2)) / 765) * deckkraft)
        Next
        pixel(bmp, pm)
        Return bmp
    End Function

    ' Die Pixel einer Bitmap als BGRA lesen oder, mit daten, zurückschreiben
    Private Function pixel(ByVal bmp As Bitmap, ByVal daten() As Byte) As Byte()
        Dim bd As Imaging.BitmapData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), Imaging.ImageLockMode.ReadWrite, Imaging.PixelFormat.Format32bppArgb)
        If daten Is Nothing Then
            ReDim daten(bd.Stride * bd.Height - 1)
            Runtime.InteropServices.Marshal.Copy(bd.Scan0, daten, 0, daten.Length)
        Else
            Runtime.InteropServices.Marshal.Copy(daten, 0, bd.Scan0, daten.Length)
        End If
        bmp.UnlockBits(bd)
        Return daten
    End Function

    ' ====================================================================
    ' Textblöcke: 1 Firma und Name, 2 der restliche Text; leere Felder ergeben keine Zeile
    ' --------------------------------------------------------------------
    Private Function Zeilen(ByVal block As Integer) As String()
        Dim s = My.Settings
        Dim felder() As String
        If block = 1 Then
            felder = {s.Firma, s.Name}
        Else
            felder = {s.Zusatz, s.Straße, s.Ort, s.Telefon, s.Mobil, s.Fax, s.Mail, s.Homepage}
        End If
        Return Array.FindAll(felder, Function(f) f <> "")
    End Function

    ' Die Einstellungen von Block 1 heißen Font..., die von Block 2 FontKlein...
    Private Function Einstellung(ByVal block As Integer, ByVal name As String) As Object
        Return My.Settings.Item("Font" & If(block = 1, "", "Klein") & name)
    End Function

    ' Text in Pixeln messen und in mm umrechnen; die zehnfache Schrift misst genauer
    Private Messen As Graphics = Graphics.FromImage(New Bitmap(1, 1))

    Private Function Textbreite(ByVal zeile As String, ByVal fnt As Font) As Single
        Messen.PageUnit = GraphicsUnit.Pixel
        Using f As New Font(fnt.FontFamily, fnt.SizeInPoints * 10, fnt.Style)
            Return Messen.MeasureString(zeile, f).Width * 2.54F / Messen.DpiX
        End Using
    End Function

    Private Function Zeilenhöhe(ByVal fnt As Font) As Single
        Messen.PageUnit = GraphicsUnit.Pixel
        Return fnt.GetHeight(Messen) * 25.4F / Messen.DpiY
    End Function

    Private Function BlockGröße(ByVal block As Integer) As SizeF
        Dim fnt As Font = Einstellung(block, "")
        Dim größe As New SizeF(0, 0)
        For Each zeile As String In Zeilen(block)
            größe.Width = Math.Max(größe.Width, Textbreite(zeile, fnt))
            größe.Height += Zeilenhöhe(fnt)
        Next
        Return größe
    End Function

    ' Wo ein Block und seine Zeilen stehen: 0 links, 1 rechts, 0.5 mittig
    Private Function Anteil(ByVal block As Integer) As Single
        Select Case My.Settings.Textausrichtung
            Case 2
                Return 1
            Case 3, 6
                Return 0.5
            Case 4
                Return block - 1
            Case 5
                Return 2 - block
            Case Else
                Return 0
        End Select
    End Function

    ' Mit Autoausrichtung die Blöcke nach Textausrichtung innerhalb des Textrands setzen
    Private Sub Ausrichten()
        Dim s = My.Settings
        Dim g1 As SizeF = BlockGröße(1), g2 As SizeF = BlockGröße(2)
        If s.Autoausrichtung Then
            s.FontPositionX = s.Textrand + (s.Breite - 2 * s.Textrand - g1.Width) * Anteil(1)
            s.FontKleinPositionX = s.Textrand + (s.Breite - 2 * s.Textrand - g2.Width) * Anteil(2)
            If s.Textausrichtung = 3 Then
                s.FontPositionY = (s.Höhe - g1.Height - g2.Height) / 2
                s.FontKleinPositionY = s.FontPositionY + g1.Height
            Else
                s.FontPositionY = s.Textrand
                s.FontKleinPositionY = s.Höhe - s.Textrand - g2.Height
            End If
        End If
        recText1 = New RectangleF(s.FontPositionX, s.FontPositionY, g1.Width, g1.Height)
        recText2 = New RectangleF(s.FontKleinPositionX, s.FontKleinPositionY, g2.Width, g2.Height)

        recBild = RectangleF.Empty
        If Bild IsNot Nothing Then
            Dim größe As New SizeF(Bild.Width / mmX, Bild.Height / mmY)
            If s.BildAutogröße Then größe = New SizeF(größe.Width * s.Bildgröße / Math.Max(größe.Width, größe.Height), größe.Height * s.Bildgröße / Math.Max(größe.Width, größe.Height))
            recBild = New RectangleF(New PointF(s.BildPositionX, s.BildPositionY), größe)
        End If
    End Sub

    ' 1 und 2 die Textblöcke (mit Schatten und Farbverlauf), 3 das Bild
    Private Sub zeichneElement(ByVal g As Graphics, ByVal n As Integer)
        If n = 3 Then
            If Bild IsNot Nothing Then g.DrawImage(Bild, recBild)
            Return
        End If
        Dim r As RectangleF = If(n = 1, recText1, recText2)
        If r.Height = 0 Then Return

        If Einstellung(n, "Schatten") Then
            ' Richtung 0 rechts unten, 1 links unten, 2 rechts oben, 3 links oben; Stärke in 1/10 mm
            Dim d As Single = Einstellung(n, "SchattenStärke") / 10, richtung As Integer = Einstellung(n, "SchattenRichtung")
            Using br As New SolidBrush(Einstellung(n, "SchattenFarbe"))
                schreibe(g, n, br, If(richtung Mod 2 = 0, d, -d), If(richtung < 2, d, -d))
            End Using
        End If
        Dim pinsel As Brush
        If Einstellung(n, "Farbverlauf") Then
            Dim farbe As Color = Einstellung(n, "Farbe"), farbe2 As Color = Einstellung(n, "FarbverlaufFarbe")
            pinsel = New Drawing2D.LinearGradientBrush(r, farbe, farbe2, CType(Einstellung(n, "FarbverlaufRichtung"), Drawing2D.LinearGradientMode))
        Else
            pinsel = New SolidBrush(Einstellung(n, "Farbe"))
        End If
        schreibe(g, n, pinsel, 0, 0)
        pinsel.Dispose()
    End Sub

    Private Sub schreibe(ByVal g As Graphics, ByVal n As Integer, ByVal br As Brush, ByVal dx As Single, ByVal dy As Single)
        Dim r As RectangleF = If(n = 1, recText1, recText2)
        Dim fnt As Font = Einstellung(n, "")
        Dim y As Single = r.Y + dy
        For Each zeile As String In Zeilen(n)
            schreibeText(g, zeile, fnt, br, r.X + dx + (r.Width - Textbreite(zeile, fnt)) * Anteil(n), y)
            y += Zeilenhöhe(fnt)
        Next
    End Sub

    ' Text als Umriss in mm zeichnen, so steht er in jeder Grafik richtig (auch im Druck). Der Umriss
    ' entsteht hundertfach vergrößert, damit die Abstände der Zeichen genau bleiben.
    Public Sub schreibeText(ByVal g As Graphics, ByVal text As String, ByVal fnt As Font, ByVal br As Brush, ByVal x As Single, ByVal y As Single)
        Using pfad As New Drawing2D.GraphicsPath, m As New Drawing2D.Matrix(0.01F, 0, 0, 0.01F, x, y)
            pfad.AddString(text, fnt.FontFamily, fnt.Style, fnt.SizeInPoints * 2540 / 72, New PointF(0, 0), StringFormat.GenericDefault)
            pfad.Transform(m)
            g.FillPath(br, pfad)
        End Using
    End Sub

    ' ====================================================================
    ' Die Lizenz wurde geprüft: das Fenster zeigt die Vollversion
    ' --------------------------------------------------------------------
    Public Sub freischalten()
        FormMain.Text = My.Settings.Programmname & "  Version " & My.Settings.Programmversion
        FormMain.ButtonBestellen.Visible = False
    End Sub

End Module

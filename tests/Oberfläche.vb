Imports System.Reflection
Imports System.Threading

' Startet das Programm über My.Application auf einem eigenen Thread der Oberfläche, führt die
' Schritte der Tests dort aus und beantwortet Dialoge, sobald sie sichtbar sind.
Friend Module Oberfläche

    Private ui As Thread
    Private haupt As FormMain

    Public ReadOnly Property Einstellungen As SF_BusinessCard.My.MySettings
        Get
            Return SF_BusinessCard.My.MySettings.Default
        End Get
    End Property

    ' Das laufende Hauptfenster; startet das Programm, wenn es (noch) nicht läuft
    Public Function Start() As FormMain
        If ui Is Nothing OrElse Not ui.IsAlive Then
            ' Monos Dateidialog öffnet im zuletzt benutzten Ordner, gibt es den nicht mehr, im
            ' Desktop-Ordner; fehlt auch der, lehnt er jeden eingetragenen Dateinamen ab
            IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
            haupt = Nothing
            Dim bereit As New ManualResetEvent(False)
            ui = New Thread(Sub()
                                Dim gestartet As EventHandler = Sub()
                                                                    For Each f As Form In Application.OpenForms
                                                                        If TypeOf f Is FormMain AndAlso f.Visible Then haupt = f
                                                                    Next
                                                                    If haupt IsNot Nothing AndAlso haupt.IsHandleCreated Then bereit.Set()
                                                                End Sub
                                AddHandler Application.Idle, gestartet
                                SF_BusinessCard.My.MyProject.Application.Run(New String() {})
                            End Sub)
            ui.SetApartmentState(ApartmentState.STA)
            ui.IsBackground = True
            ui.Start()
            Assert.True(bereit.WaitOne(60000), "Das Hauptfenster startet nicht")
        End If
        Return haupt
    End Function

    ' Wartet, bis das Programm beendet ist
    Public Function Beendet() As Boolean
        Return ui.Join(20000)
    End Function

    ' Startet mit den Standard-Einstellungen und neu gezeichneter Karte
    Public Function Neu() As FormMain
        Start()
        Auf(Sub()
                Einstellungen.Reset()
                prg.init()
                haupt.TrackBarHelligkeit.Value = 10
                haupt.TrackBarTransparenz.Value = 1
                haupt.TrackBarFarbverschiebung.Value = 1
                prg.createBitmaps()
                prg.createVisitenkarte()
            End Sub)
        Return haupt
    End Function

    Public Sub Auf(ByVal schritt As Action)
        haupt.Invoke(schritt)
    End Sub

    Public Function Auf(Of T)(ByVal schritt As Func(Of T)) As T
        Return haupt.Invoke(schritt)
    End Function

    ' Löst ein Ereignis eines Steuerelements aus, wie es ein Benutzer täte (OnMouseDown, OnScroll ...)
    Public Sub Ereignis(ByVal ziel As Object, ByVal name As String, ByVal e As EventArgs)
        ziel.GetType().GetMethod("On" & name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(ziel, {e})
    End Sub

    ' Beantwortet (auf dem Thread der Oberfläche) den nächsten sichtbaren Dialog, den erkennen findet
    Public Sub Antworte(ByVal erkennen As Func(Of Form, Boolean), ByVal antwort As Action(Of Form))
        Dim uhr As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler uhr.Tick, Sub()
                                 Dim gefunden As Form = Nothing
                                 For Each f As Form In Application.OpenForms
                                     If f.Visible AndAlso erkennen(f) Then gefunden = f
                                 Next
                                 If gefunden Is Nothing Then Return
                                 uhr.Dispose()
                                 antwort(gefunden)
                             End Sub
        uhr.Start()
    End Sub

    Public Sub Antworte(Of T As Form)(ByVal antwort As Action(Of T))
        Antworte(Function(f) TypeOf f Is T, Sub(f) antwort(f))
    End Sub

    ' Schließt die nächste MessageBox und gibt ihren Text an merken
    Public Sub AntworteMeldung(ByVal merken As Action(Of String))
        Antworte(Function(f) f.GetType().Name = "MessageBoxForm", _
                 Sub(f)
                     merken(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                     f.Close()
                 End Sub)
    End Sub

    ' Der Dateidialog (Mono): Dateiname eintragen und bestätigen
    Public Sub AntworteDatei(ByVal datei As String)
        Antworte(Function(f) f.AcceptButton IsNot Nothing AndAlso f.Controls.OfType(Of ComboBox)().Any(), _
                 Sub(f)
                     f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = datei
                     f.AcceptButton.PerformClick()
                 End Sub)
    End Sub

    ' Wie viele Pixel der Vorschau in r (mm der Karte) die Bedingung erfüllen
    Public Function Zähle(ByVal r As RectangleF, ByVal prüfe As Func(Of Color, Boolean)) As Integer
        Return Auf(Function()
                       Dim n As Integer = 0
                       For x As Integer = Math.Max(0, r.Left * prg.mmX * prg.Zoom) To Math.Min(prg.BmpText.Width - 1, r.Right * prg.mmX * prg.Zoom)
                           For y As Integer = Math.Max(0, r.Top * prg.mmY * prg.Zoom) To Math.Min(prg.BmpText.Height - 1, r.Bottom * prg.mmY * prg.Zoom)
                               If prüfe(prg.BmpText.GetPixel(x, y)) Then n += 1
                           Next
                       Next
                       Return n
                   End Function)
    End Function

    ' Farbe der Vorschau an einer Stelle der Karte (in mm)
    Public Function Punkt(ByVal x As Single, ByVal y As Single) As Color
        Return Auf(Function() prg.BmpText.GetPixel(CInt(x * prg.mmX * prg.Zoom), CInt(y * prg.mmY * prg.Zoom)))
    End Function

End Module

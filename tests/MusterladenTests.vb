Imports System.IO

' Muster nachladen über den Link, vom Muster-Server (stubs/Musterserver) über den Proxy
<Collection("Oberfläche")>
Public Class MusterladenTests

    <Fact>
    Public Sub Zwei_Muster_kommen_an_das_dritte_fehlt()
        Dim f As FormMain = Neu()
        Dim ordner As String = Path.Combine(Path.GetTempPath(), "test_musterserver")
        Directory.CreateDirectory(ordner)
        For Each nr As String In {"0003", "0004"}
            Using b As New Bitmap(50, 50)
                b.Save(Path.Combine(ordner, "SF_Muster" & nr & ".jpg"), Imaging.ImageFormat.Jpeg)
                b.Save(Path.Combine(ordner, "SF_MusterKlein" & nr & ".jpg"), Imaging.ImageFormat.Jpeg)
            End Using
        Next
        Dim server As Net.Sockets.TcpListener = Musterserver.Starten(0, ordner)
        ' Port 0 lets the system choose a free port, so the actual port is read from
        ' LocalEndpoint, and every web request is routed through the stub as its proxy.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & CType(server.LocalEndpoint, Net.IPEndPoint).Port)
        Dim meldung As String = Nothing
        Try
            Auf(Sub()
                    Assert.True(f.LinkLabelMusterladen.Visible)
                    ' This is registered before the click so that its polling timer closes the
                    ' message box for the missing sample while the invoked step is still running.
                    AntworteMeldung(Sub(t) meldung = t)
                    Ereignis(f.LinkLabelMusterladen, "LinkClicked", New LinkLabelLinkClickedEventArgs(f.LinkLabelMusterladen.Links(0)))
                End Sub)
            ' The stub serves only 0003 and 0004, each as a full-size and a small image, so
            ' loading is expected to stop with a message at 0005.
            Assert.Equal(4, prg.Muster.GetUpperBound(0))
            Assert.Equal(4, Einstellungen.MusterBild)
            Assert.True(File.Exists(prg.PfadMuster & "SF_Muster0004.jpg"))
            Assert.NotNull(meldung)
            Assert.False(File.Exists(prg.PfadMuster & "SF_Muster0005.jpg"))
            Assert.True(Auf(Function() f.LinkLabelMusterladen.Visible))
        Finally
            server.Stop()
            ' 0005 is included in case it was written, and File.Delete does not throw for a
            ' missing file.
            For Each nr As String In {"0003", "0004", "0005"}
                File.Delete(prg.PfadMuster & "SF_Muster" & nr & ".jpg")
                File.Delete(prg.PfadMuster & "SF_MusterKlein" & nr & ".jpg")
            Next
        End Try
    End Sub

End Class

' STAND-IN for one member of Mono's Visual Basic run-time: My.Computer.Network.DownloadFile with
' showUI True throws NullReferenceException in Mono's progress dialog. This Network downloads
' with WebClient (which honours http_proxy), without the progress dialog, and throws as the
' original does when the download fails.
Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property Network As New Netzwerk

    End Class

    Friend Class Netzwerk

        ' WebClient mit der Wartezeit connectionTimeout (ms)
        Private Class Abruf
            Inherits Net.WebClient
            Public Wartezeit As Integer

            Protected Overrides Function GetWebRequest(ByVal address As Uri) As Net.WebRequest
                Dim anfrage As Net.WebRequest = MyBase.GetWebRequest(address)
                anfrage.Timeout = Wartezeit
                Return anfrage
            End Function
        End Class

        Public Sub DownloadFile(ByVal address As String, ByVal destinationFileName As String, ByVal userName As String, ByVal password As String, ByVal showUI As Boolean, ByVal connectionTimeout As Integer, ByVal overwrite As Boolean, ByVal onUserCancel As FileIO.UICancelOption)
            If Not overwrite And IO.File.Exists(destinationFileName) Then Throw New IO.IOException("The file '" & destinationFileName & "' already exists.")
            Using wc As New Abruf With {.Wartezeit = connectionTimeout}
                If userName <> "" Then wc.Credentials = New Net.NetworkCredential(userName, password)
                wc.DownloadFile(address, destinationFileName)
            End Using
        End Sub

    End Class

End Namespace

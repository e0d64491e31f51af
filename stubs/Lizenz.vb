' STAND-IN for the maker's licence check, which can't be had here: it refuses every key, so the
' program always stays shareware.
Partial Module prg

    Public Function Lizenz(ByVal Rechnungsnummer As String, ByVal Key As String, ByVal Code As String) As Boolean
        Return False
    End Function

End Module

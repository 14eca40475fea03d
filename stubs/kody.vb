' STAND-IN for the maker's licence tables: the multi-licence code lists (kody.PlnimSnLJ ...
' PlnimSnLA fill Form1.poleKoduLJ ... poleKoduLA) and the key mappings prevadecMuj and
' prevadecMujKlicSeriove. They are not to be had, and this stand-in knows no key: the lists stay
' empty, and no character maps to anything a key could map to, so PorovnaniKlice refuses every key
' on every machine.
Module kody

    Public Sub PlnimSnLJ()
    End Sub

    Public Sub PlnimSnLD()
    End Sub

    Public Sub PlnimSnLT()
    End Sub

    Public Sub PlnimSnLC()
    End Sub

    Public Sub PlnimSnLP()
    End Sub

    Public Sub PlnimSnLS()
    End Sub

    Public Sub PlnimSnLE()
    End Sub

    Public Sub PlnimSnLO()
    End Sub

    Public Sub PlnimSnLV()
    End Sub

    Public Sub PlnimSnLL()
    End Sub

    Public Sub PlnimSnLN()
    End Sub

    Public Sub PlnimSnLA()
    End Sub

    ''' <summary>
    ''' A character of the board text: unknown to the stand-in, so it maps to "?".
    ''' </summary>
    Public Function prevadecMuj(ByVal znak As String) As String
        Return "?"
    End Function

    ''' <summary>
    ''' A pair of key characters: unknown to the stand-in, so it maps to nothing.
    ''' </summary>
    Public Function prevadecMujKlicSeriove(ByVal dvojice As String) As String
        Return ""
    End Function

End Module

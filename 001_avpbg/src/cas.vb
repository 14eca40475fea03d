''' <summary>
''' Today's date and the current time as text, shared by avp-bg and SpotrebaPC-ProvozPC. The date
''' "dd.MM.yyyy" keys the day total ("&lt;date&gt; 23:59:59c") and the skip-today setting; the time
''' "HH:mm" makes the minute stamps.
''' </summary>
Public Module cas

    Public Function CasTedMujDatum() As String
        Return Format(Now, "dd.MM.yyyy")
    End Function

    Public Function CasTedMujHM() As String
        Return Format(Now, "HH:mm")
    End Function

End Module

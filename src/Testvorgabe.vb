''' <summary>
''' Reorders the first grenze entries of vor into mix and opens the Bewertung dialog at mix(1).
''' </summary>
Module Testvorgabe

    Public Sub Vorgabe()
        If grenze >= 3 And vor(1) = 1 Then vor(1) = 3 : vor(3) = 1
        k = grenze / 10
        lauf = 0
        For i = 1 To 10
            For j = 0 To k
                ' For grenze 25, m runs 1, 11, 21, 2, 12, 22, skipping values above grenze.
                m = j * 10 + i
                If m <= grenze Then lauf = lauf + 1 : mix(lauf) = vor(m)
            Next
        Next
        If grenze >= 1 Then
            lauf = 1
            item = mix(lauf)
            zurueck = False
            abbruch = False
            Bewertung.ShowDialog()
            Bewertung.ShowDialog()
            Bewertung.Button7.Visible = False
        End If
    End Sub

End Module

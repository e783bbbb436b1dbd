Public Class Hauptmenue

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Profiletest.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Die gespeicherten Profile: Überblick ab druckprofile(0), Detail ab 100, Lehrberufe ab 200,
        ' jeweils mit der Zeilenanzahl an der ersten Stelle
        drucktext = ""
        For o = 0 To 200 Step 100
            For i = 1 To druckprofile(o)
                drucktext = drucktext & druckprofile(o + i)
            Next
        Next
        Ausdrucken()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Kontrollmenue.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

End Class

''' <summary>
''' Prints the list that the check menu's Button9 puts on Bildschirmausgabe and checks that the
''' pages of the PDF that appears afterwards carry runs of the shown text.
''' </summary>
Public Class BildschirmausgabeTests

    <Fact>
    Sub Ausdrucken_druckt_den_gezeigten_Text_ueber_mehrere_Seiten()
        Dim vorher = PdfDateien()
        Dim gezeigt = ""
        AufUiThread(
            Sub()
                Dim antworten = Schueler(Nothing)
                Formulare.Kontrollmenue.Show()
                Formulare.Kontrollmenue.Button9.PerformClick()
                gezeigt = Formulare.Bildschirmausgabe.TextBox1.Text
                Formulare.Bildschirmausgabe.Button1.PerformClick()
                antworten.Stop()
                Angezeigt()
            End Sub)
        Dim seiten = GedruckteSeiten(vorher)
        ' The shown list must spread over at least two pages and over no more than twenty.
        Assert.InRange(seiten.Length, 2, 20)
        GedrucktBisZumRand(gezeigt, seiten)
    End Sub

End Class

Public Class ProfiletestTests

    ''' <summary>The rating of each overview area's topics; 2 and 6 score best, then 4 and 5, then 1, 8 and 12.</summary>
    Private Shared ReadOnly Wertung As Integer() = {0, 3, 1, 5, 2, 2, 1, 5, 3, 4, 4, 5, 3}
    Private Shared ReadOnly Hauptinteressen As Integer() = {2, 6, 4, 5, 1, 8, 12}

    Private Shared Function Ueberblicksthemen(bereich As Integer) As IEnumerable(Of Integer)
        Return Spalten(AddressOf ZuordnungUB, bereich, 11, ZuordnungUB(bereich, 3))
    End Function

    Private Shared Function Detailthemen(bereich As Integer) As IEnumerable(Of Integer)
        Return Spalten(AddressOf ZuordnungSB, bereich, 6, ZuordnungSB(bereich, 3))
    End Function

    ''' <summary>The overview area that asks this topic, or 0 for a topic of no overview area.</summary>
    Private Shared Function Ueberblicksbereich(item As Integer) As Integer
        Return Enumerable.Range(1, 12).FirstOrDefault(Function(a) Ueberblicksthemen(a).Contains(item))
    End Function

    ''' <summary>An overview topic gets its area's rating, any other topic its number modulo 5, plus 1.</summary>
    Private Shared Function Bewertet(item As Integer) As Integer
        Dim bereich = Ueberblicksbereich(item)
        Return If(bereich > 0, Wertung(bereich), item Mod 5 + 1)
    End Function

    ''' <summary>Ten times the mean rating, rounded as the program rounds: a half to the even number.</summary>
    Private Shared Function Punkte(themen As IEnumerable(Of Integer)) As Integer
        Return CInt(Math.Round(themen.Sum(AddressOf Bewertet) * 10D / themen.Count(), MidpointRounding.ToEven))
    End Function

    Private Shared Function Balken(text As String, punkte As Integer) As String
        Return text & Format(punkte / 10, "0.0") & " [" & New String("*"c, 50 - punkte)
    End Function

    ''' <summary>Clicks the Profiletest buttons with these captions on a UI thread of their own; see Durchklicken.</summary>
    Private Shared Function Klicken(bewertung As Func(Of Integer, Integer), ParamArray knoepfe As String()) As String()
        Dim zeilen As String() = Nothing
        AufUiThread(Sub() zeilen = Durchklicken(bewertung, knoepfe))
        Return zeilen
    End Function

    ''' <summary>Opens Profiletest, clicks the buttons with these captions one after another, answering
    ''' as a pupil with bewertung, and returns what Bildschirmausgabe showed after the last of them.</summary>
    Private Shared Function Durchklicken(bewertung As Func(Of Integer, Integer), knoepfe As String()) As String()
        Dim antworten = Schueler(bewertung)
        For Each knopf In knoepfe
            If Formulare.Bildschirmausgabe.Visible Then Angezeigt()
            Formulare.Profiletest.Show()
            Formulare.Profiletest.Controls.OfType(Of Button).Single(Function(b) b.Text.Trim() = knopf).PerformClick()
        Next
        antworten.Stop()
        Return If(Formulare.Bildschirmausgabe.Visible, Angezeigt(), Nothing)
    End Function

    <Fact>
    Sub Ueberblickstest_zeigt_die_12_Bereiche_mit_Mittelwert_und_Balken_und_speichert_das_Profil()
        Neustart()
        Dim zurueckAuf = 0, danach = -1, anzeige = ""
        Dim zeilen As String() = Nothing
        AufUiThread(
            Sub()
                ' "Beurteilung zurück" once, as soon as two topics are rated
                Dim zurueck = Dialoge(
                    Sub(f)
                        If TypeOf f IsNot Bewertung OrElse lauf < 3 OrElse zurueckAuf > 0 Then Return
                        CType(f, Bewertung).Button6.PerformClick()
                        zurueckAuf = item : danach = itw(item) : anzeige = CType(f, Bewertung).Label3.Text
                    End Sub)
                zeilen = Durchklicken(AddressOf Bewertet, {"Überblickstest (Schule)"})
                zurueck.Stop()
            End Sub)
        Assert.Equal(0, danach)
        Assert.Equal("Item " & (Gefragt.IndexOf(zurueckAuf) + 1) & " von 134", anzeige)
        Assert.Equal(135, Gefragt.Count)
        Assert.Equal(Enumerable.Range(1, 12).Select(Function(a) Balken("   " & Ueberblicksbereichstext(a), 10 * Wertung(a))), zeilen.Skip(3).Take(12))
        Assert.Equal({"F Ä C H E R I N T E R E S S E N T E S T   -  Ü B E R B L I C K", "Muster Max     " & Date.Today, ""}, zeilen.Take(3))
        Assert.Equal({"", profilbeschreibung1, profilbeschreibung2, profilbeschreibung3}, zeilen.Skip(15))
        Assert.Equal("19", druckprofile(0))
        Assert.Equal(zeilen.Select(Function(z) z & vbCrLf), druckprofile.Skip(1).Take(19))
        Assert.Equal(Hauptinteressen, ubn.Skip(1).Take(ubg))
    End Sub

    <Fact>
    Sub Hauptinteressen_reichen_bis_zur_Stufe_an_der_sechs_Bereiche_erreicht_sind()
        Neustart()
        ' Büro-Handel scores 3.1, a tenth worse than the sixth best area's 3.0
        Dim vierer = Ueberblicksthemen(9).First()
        Klicken(Function(t) If(t = vierer, 4, If(Ueberblicksthemen(9).Contains(t), 3, Bewertet(t))), "Überblickstest (Schule)")
        Assert.Equal(31, ubw(9))
        Assert.Equal(Hauptinteressen, ubn.Skip(1).Take(ubg))
    End Sub

    <Fact>
    Sub Ueberblickstest_Schulvorschlaege_nennt_die_Schulformen_der_Hauptinteressen()
        Neustart()
        Assert.Null(Klicken(AddressOf Bewertet, "Überblickstest - Schulvorschläge"))
        Assert.Equal({"Es sind noch keine Daten zum Überblicks - Test vorhanden!"}, Meldungen)
        Dim erwartet As New List(Of String) From {" S C H U L V O R S C H L Ä G E  -  Ü B E R B L I C K S T E S T", "Muster Max      " & Date.Today, ""}
        For Each bereich In Hauptinteressen
            erwartet.AddRange({"", " Überblicksbereich: " & Ueberblicksbereichstext(bereich)})
            erwartet.AddRange(Spalten(AddressOf ZuordnungUB, bereich, 41, ZuordnungUB(bereich, 4)).Select(Function(l) "  " & Schulformtext(l, 0)))
        Next
        Assert.Equal(erwartet, Klicken(AddressOf Bewertet, "Überblickstest (Schule)", "Überblickstest - Schulvorschläge"))
    End Sub

    ''' <summary>The detail areas of the main interests, best first, as the detail profile lists them.</summary>
    Private Shared Function Detailbereiche() As Integer()
        Return Hauptinteressen.SelectMany(Function(b) Spalten(AddressOf ZuordnungUB, b, 6, ZuordnungUB(b, 5))).
            OrderBy(Function(d) Punkte(Detailthemen(d))).ToArray()
    End Function

    <Fact>
    Sub Detailtest_fragt_die_offenen_Themen_der_Hauptinteressen_und_reiht_ihre_Detailbereiche()
        Neustart()
        Assert.Null(Klicken(AddressOf Bewertet, "Detailtest (Schule)"))
        Assert.Equal({"Zuerst muss der Überblickstest durchgeführt werden!"}, Meldungen)
        Assert.Empty(Gefragt)
        Dim zeilen = Klicken(AddressOf Bewertet, "Überblickstest (Schule)", "Detailtest (Schule)")
        Dim bereiche = Detailbereiche()
        Dim offen = bereiche.SelectMany(AddressOf Detailthemen).Where(Function(t) Ueberblicksbereich(t) = 0)
        ' item 189 belongs to Medien-Internet and to Bildnerische Gestaltung, and is asked once
        Assert.Equal(2, offen.Count(Function(t) t = 189))
        Assert.Equal(offen.Distinct().OrderBy(Function(t) t), Gefragt.Skip(134).OrderBy(Function(t) t))
        Assert.Equal(3 + 19 + 4, zeilen.Length)
        Assert.Equal("F Ä C H E R I N T E R E S S E N T E S T  -  D E T A I L E R G E B N I S S E", zeilen(0))
        Assert.Equal(bereiche.Select(Function(d) Balken(" " & Spezialbereichstext(d), Punkte(Detailthemen(d)))), zeilen.Skip(3).Take(19))
        Assert.Equal("26", druckprofile(100))
    End Sub

    <Fact>
    Sub Detailtest_Schulvorschlaege_nennt_die_besten_Detailbereiche_mit_Schulformen_und_Zweigen()
        Neustart()
        Assert.Null(Klicken(AddressOf Bewertet, "Überblickstest (Schule)", "Detailtest - Schulvorschläge"))
        Assert.Equal({"Es sind noch keine Daten zum Detail - Test vorhanden!"}, Meldungen)
        Dim zeilen = Klicken(AddressOf Bewertet, "Detailtest (Schule)", "Detailtest - Schulvorschläge")
        ' the better half of the 19 detail areas (9.5, rounded to 10), and those that tie with the last of them
        Dim bereiche = Detailbereiche()
        Dim anzahl = 10
        While Punkte(Detailthemen(bereiche(anzahl - 1))) = Punkte(Detailthemen(bereiche(anzahl)))
            anzahl += 1
        End While
        Dim erwartet As New List(Of String) From {" S C H U L V O R S C H L Ä G E  -  D E T A I L T E S T", "Muster Max      " & Date.Today, ""}
        For Each bereich In bereiche.Take(anzahl)
            erwartet.AddRange({"", " Detailbereich: " & Spezialbereichstext(bereich)})
            For Each l In Spalten(AddressOf ZuordnungSB, bereich, 41, ZuordnungSB(bereich, 4))
                erwartet.AddRange(Enumerable.Range(0, Schulenanzahl(l) + 1).Select(Function(i) "   " & Schulformtext(l, i)))
            Next
        Next
        Assert.Equal(erwartet, zeilen)
    End Sub

    <Fact>
    Sub Lehrberufstest_fragt_jedes_offene_Thema_einmal_und_zeigt_die_15_Lehrberufsbereiche()
        Neustart()
        Dim zeilen = Klicken(AddressOf Bewertet, "Überblickstest (Schule)", "Lehrberufstest")
        Dim themen = Enumerable.Range(1, 15).Select(Function(b) Spalten(AddressOf ZuordnungLB, b, 11, 10)).ToArray()
        Dim offen = themen.SelectMany(Function(t) t).Where(Function(t) Not Gefragt.Take(134).Contains(t)).ToArray()
        ' topics such as 308 stand in two apprenticeship areas and are asked once
        Assert.Equal(2, offen.Count(Function(t) t = 308))
        Assert.Equal(offen.Distinct().OrderBy(Function(t) t), Gefragt.Skip(134).OrderBy(Function(t) t))
        Assert.Equal("F Ä C H E R I N T E R E S S E N T E S T  -  L E H R B E R U F E", zeilen(0))
        Assert.Equal(Enumerable.Range(1, 15).Select(Function(b) Balken("   " & Lehrberufstext(b), Punkte(themen(b - 1)))), zeilen.Skip(3).Take(15))
        Assert.Equal("22", druckprofile(200))
    End Sub

    <Fact>
    Sub Vorgabe_fragt_die_Themen_nach_der_letzten_Stelle_ihrer_Position_verschraenkt()
        Neustart()
        Klicken(AddressOf Bewertet, "Überblickstest (Schule)")
        ' positions 1, 11, … 131, then 2, 12, … 132, and so on; topic 1 changes places with topic 3
        Dim vor = Enumerable.Range(1, 12).SelectMany(AddressOf Ueberblicksthemen).ToArray()
        vor(0) = 3 : vor(2) = 1
        Dim erwartet = Enumerable.Range(1, 10).SelectMany(Function(i) Enumerable.Range(0, 14).Select(Function(j) j * 10 + i)).
            Where(Function(m) m <= 134).Select(Function(m) vor(m - 1))
        Assert.Equal(erwartet, Gefragt)
    End Sub

    <Fact>
    Sub Punkte_runden_eine_halbe_Stelle_zur_geraden_Zahl()
        Neustart()
        ' six of Allgemeinbildung's 24 topics rated 2, the others 1: a mean of 1.25 shows as 1.2
        Dim zweier = Ueberblicksthemen(1).Take(6).ToArray()
        Dim zeilen = Klicken(Function(t) If(zweier.Contains(t), 2, If(Ueberblicksthemen(1).Contains(t), 1, Bewertet(t))), "Überblickstest (Schule)")
        Assert.Equal(Balken("   " & Ueberblicksbereichstext(1), 12), zeilen(3))
    End Sub

End Class

''' <summary>
''' Checks the lists that the check menu's buttons put on Bildschirmausgabe against the program's
''' text tables and assignment tables. Liste makes one click on a UI thread of its own, with the
''' pupil answerer filling any input boxes, and returns the shown lines, or Nothing when no window
''' opened. Each test builds the expected lines from tables such as ZuordnungUB, Schulformtext and
''' Itemtext, spaced as the window spaces them, so any differing line or line count fails.
''' </summary>
Public Class KontrollmenueTests

    ''' <summary>Clicks the check menu's button with this caption and returns what Bildschirmausgabe shows.</summary>
    Private Function Liste(knopf As String, ParamArray eingaben As String()) As String()
        Dim zeilen As String() = Nothing
        AufUiThread(
            Sub()
                ' Nothing as the rating, since these buttons open no Bewertung; the eingaben
                ' answer the input boxes in order, and an empty list falls back to the answerer's
                ' default name.
                Dim antworten = Schueler(Nothing, eingaben)
                Formulare.Kontrollmenue.Show()
                ' Timed from just before the click, so a list that takes more than ten seconds to
                ' build fails.
                Dim dauer = Stopwatch.StartNew()
                ' Captions are trimmed before they are compared, and Single fails if no button, or
                ' more than one, carries the caption.
                Formulare.Kontrollmenue.Controls.OfType(Of Button).Single(Function(b) b.Text.Trim() = knopf).PerformClick()
                ' PerformClick returns only after the handler, and any modal dialog it opened, has
                ' finished, so the answering timer can be stopped here.
                antworten.Stop()
                ' When the click only showed a message box, the window never opened and zeilen
                ' stays Nothing.
                If Formulare.Bildschirmausgabe.Visible Then
                    Assert.InRange(dauer.Elapsed.TotalSeconds, 0, 10)
                    zeilen = Angezeigt()
                End If
            End Sub)
        Return zeilen
    End Function

    <Fact>
    Sub Alle_Bereiche_zeigt_die_Ueberblicksbereiche_mit_ihren_Detailbereichen()
        Dim erwartet As New List(Of String)
        ' Row j of ZuordnungUB holds the count of its detail areas in column 5 and their numbers
        ' from column 6 on; the 12 headings and their detail areas make 47 lines.
        For j = 1 To 12
            erwartet.Add(j & "   " & Ueberblicksbereichstext(j))
            erwartet.AddRange(Spalten(AddressOf ZuordnungUB, j, 6, ZuordnungUB(j, 5)).Select(Function(l) "    " & l & "   " & Spezialbereichstext(l)))
        Next
        Assert.Equal(47, erwartet.Count)
        Assert.Equal(erwartet, Liste("Alle Bereiche"))
    End Sub

    <Fact>
    Sub Alle_Schulen_zeigt_jede_Schulform_mit_ihren_Ausbildungszweigen()
        Dim erwartet As New List(Of String)
        ' Each of the 141 school forms is followed by Schulenanzahl(j) branch lines; 768 lines in
        ' all means 627 branch lines.
        For j = 1 To 141
            erwartet.Add(" " & j & " " & Schulformtext(j, 0))
            For i = 1 To Schulenanzahl(j)
                erwartet.Add("      " & i & Schulformtext(j, i))
            Next
        Next
        Assert.Equal(768, erwartet.Count)
        Assert.Equal(erwartet, Liste("Alle Schulen"))
    End Sub

    <Fact>
    Sub Alle_Items_zeigt_die_713_Themen()
        Assert.Equal(Enumerable.Range(1, 713).Select(Function(j) " " & j & "   " & Itemtext(j)), Liste("Alle Items"))
    End Sub

    <Theory>
    <InlineData("Überblicksbereiche + Schulen")>
    <InlineData("Überblicksbereiche + Items")>
    <InlineData("Spezialbereiche + Schulen")>
    <InlineData("Spezialbereiche + Items")>
    <InlineData("Lehrberufsbereiche + Items")>
    Sub Bereiche_mit_dem_was_die_Tabellen_ihnen_zuordnen(knopf As String)
        Dim erwartet As New List(Of String)
        ' Column 4 counts the school forms listed from column 41, and column 3 counts the topics
        ' listed from column 11 in ZuordnungUB or from column 6 in ZuordnungSB; ZuordnungLB always
        ' gives 10 topics from column 11.
        Select Case knopf
            Case "Überblicksbereiche + Schulen"
                For j = 1 To 12
                    ' Only this list puts one space between number and text instead of three.
                    erwartet.Add(j & " " & Ueberblicksbereichstext(j))
                    erwartet.AddRange(Spalten(AddressOf ZuordnungUB, j, 41, ZuordnungUB(j, 4)).Select(Function(l) "    " & l & "   " & Schulformtext(l, 0)))
                Next
            Case "Überblicksbereiche + Items"
                For j = 1 To 12
                    erwartet.Add(j & "   " & Ueberblicksbereichstext(j))
                    erwartet.AddRange(Spalten(AddressOf ZuordnungUB, j, 11, ZuordnungUB(j, 3)).Select(Function(l) "    " & l & "   " & Itemtext(l)))
                Next
            Case "Spezialbereiche + Schulen"
                For j = 1 To 35
                    ' Detail area headings carry no number here, and each school form is followed
                    ' by its branches, indented by four spaces.
                    erwartet.Add(Spezialbereichstext(j))
                    For Each l In Spalten(AddressOf ZuordnungSB, j, 41, ZuordnungSB(j, 4))
                        erwartet.Add("  " & l & " " & Schulformtext(l, 0))
                        erwartet.AddRange(Enumerable.Range(1, Schulenanzahl(l)).Select(Function(i) "    " & Schulformtext(l, i)))
                    Next
                Next
                ' Elektrotechnik lists all three of its school forms, the Polytechnische Schule with its 7 branches too
                Assert.Equal(1160, erwartet.Count)
            Case "Spezialbereiche + Items"
                For j = 1 To 35
                    erwartet.Add(j & "   " & Spezialbereichstext(j))
                    erwartet.AddRange(Spalten(AddressOf ZuordnungSB, j, 6, ZuordnungSB(j, 3)).Select(Function(l) "    " & l & "   " & Itemtext(l)))
                Next
            Case "Lehrberufsbereiche + Items"
                For j = 1 To 15
                    erwartet.Add(j & "   " & Lehrberufstext(j))
                    erwartet.AddRange(Spalten(AddressOf ZuordnungLB, j, 11, 10).Select(Function(l) "    " & l & "   " & Itemtext(l)))
                Next
        End Select
        Assert.Equal(erwartet, Liste(knopf))
    End Sub

    <Fact>
    Sub Schulen_und_Items_zeigt_die_Themen_eines_Ausbildungszweigs()
        Liste("Alle Bereiche")
        ' The two input boxes get school form 1 and then branch 1.
        Dim zeilen = Liste("Schulen + Items", "1", "1")
        Assert.Equal("  1   " & Schulformtext(1, 0), zeilen(0))
        Assert.Equal("     1 " & Schulformtext(1, 1), zeilen(1))
        ' After the two heading lines come the branch's 41 topics, each taken from Schulitem(1, 1,
        ' k) with its text.
        Assert.Equal(Enumerable.Range(1, 41).Select(Function(k) "     " & Schulitem(1, 1, k) & "   " & Itemtext(Schulitem(1, 1, k))), zeilen.Skip(2))
    End Sub

    <Fact>
    Sub Schulen_und_Items_meldet_einen_Zweig_den_die_Tabelle_nicht_hat()
        ' School form 3 with branch 1 only shows a message box, so no list opens.
        Assert.Null(Liste("Schulen + Items", "3", "1"))
        Assert.Equal({"Schule nicht erfasst!"}, Meldungen)
        ' a branch number past the table's is passed over, as a school number past it is
        Assert.Null(Liste("Schulen + Items", "1", "201"))
        ' Each Liste call clears Meldungen, so an empty list means the second call showed no
        ' message box at all.
        Assert.Empty(Meldungen)
    End Sub

End Class

''' <summary>
''' This is the menu for the overview test, the detail test and the apprenticeship test. It also
''' shows school suggestions drawn from the stored scores.
''' </summary>
Public Class Profiletest

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Überblicktest

        ' *********************************
        ' Liste der nicht belegten Fächer
        '**********************************
        grenze = 0
        For i = 1 To ubz
            m = i : l = 3 : n = ZuordnungUB(m, l)
            o = 11 : p = o + n - 1
            For j = o To p
                k = ZuordnungUB(m, j)
                ' An item value of 0 marks a subject not yet answered.
                If itw(k) = 0 Then
                    grenze = grenze + 1
                    vor(grenze) = k
                End If
            Next
        Next

        '*************************************************************
        ' Testvorgabe Aufruf aus Modul Testvorgabe
        '*************************************************************
        Vorgabe()

        ' **********************************************
        ' Die Summen wieder auf Null setzen
        '***********************************************
        For j = 1 To ubz : ubw(j) = 0 : Next

        '***********************
        ' Auswertung
        '***********************
        For i = 1 To ubz
            m = i : l = 3 : n = ZuordnungUB(m, l)
            o = 11 : p = o + n - 1
            For j = o To p
                k = ZuordnungUB(m, j)
                ' Summe der beantworteten Items
                ubw(m) = ubw(m) + itw(k)
            Next
            ' The score is ten times the mean item value, e.g. a sum of 12 over n = 4 items gives
            ' 120 / 4 = 30, which prints as 3.0. CInt rounds halves to the even number.
            r = ubw(m) * 10 : s = r / n
            ' Prozent Wert runden
            ubw(m) = CInt(s)
        Next

        '*****************************************
        ' Ausgabe des Druckprofiles
        ' In Ausgabefeld zeichnen
        '*****************************************
        ausgabe(1) = "F Ä C H E R I N T E R E S S E N T E S T   -  Ü B E R B L I C K"
        ausgabe(2) = wer & "     " & Date.Today
        ausgabe(3) = ""
        ' There are three header lines and one bar per area. The four description lines are added
        ' after this.
        Zeilenanzahl = 3 + ubz

        ' Diagramm zeichnen, Prozentsätze in Zahlen angeben
        For i = 1 To ubz
            s = ubw(i) / 10
            ausgabe(i + 3) = "   " & Ueberblicksbereichstext(i) & Format(s, "0.0") & " ["
            ' A lower score draws a longer bar, e.g. 30 gives 20 stars. A score above 50 gives a
            ' negative count, so the loop runs zero times and no stars are drawn.
            p = 50 - ubw(i)
            For j = 1 To p
                ausgabe(i + 3) = ausgabe(i + 3) & "*"
            Next
        Next

        ' Hinweis für die Überblicksbereiche
        ausgabe(Zeilenanzahl + 1) = ""
        ausgabe(Zeilenanzahl + 2) = profilbeschreibung1
        ausgabe(Zeilenanzahl + 3) = profilbeschreibung2
        ausgabe(Zeilenanzahl + 4) = profilbeschreibung3

        Zeilenanzahl = Zeilenanzahl + 4
        ' in Druckseparatefelder eintragen
        druckprofile(0) = Zeilenanzahl
        For i = 1 To Zeilenanzahl
            druckprofile(i) = ausgabe(i) & vbCrLf
        Next
        ' Anzeige des Druckprofiles
        Bildschirmausgabe.Show()

        Bildschirmausgabe.Show()

        '**************************************************
        ' Hauptinteressen
        ' Sortieren der jeweils drei besten Interessenbereiche
        ' Wo mindestens 6 sind mit denselben Werten
        ' dann müssen weitere genommen werden.
        '**************************************************
        l = 10
        ' The level starts at 10 and rises by one until at least six areas score at or below it.
        ' This needs at least six areas (ubz of 6 or more), or the loop never ends.
        Do
            m = 0
            For i = 1 To ubz
                If ubw(i) <= l Then
                    m = m + 1
                End If
            Next
            l = l + 1
        Loop Until m >= 6
        n = 1
        For i = 1 To ubz
            ' By now l has been raised once more after the count reached six, so the areas below l
            ' are those at the level where six areas were reached.
            If ubw(i) < l Then
                ubn(n) = i : n = n + 1
            End If
        Next
        ubg = n - 1
        ' Sortieren von ubg-größtes Element bis kleinstes
        For i = 1 To ubg
            For j = 2 To ubg
                If ubw(ubn(j)) < ubw(ubn(j - 1)) Then
                    k = ubn(j)
                    ubn(j) = ubn(j - 1) : ubn(j - 1) = k
                End If
            Next
        Next

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '**************************************************
        ' Detailtest
        '**************************************************
        ' Falls Test für Ist-Zustand nicht durchgeführt
        If itw(1) = 0 Then
            MessageBox.Show("Zuerst muss der Überblickstest durchgeführt werden!")
            Exit Sub
        End If

        ' Alle hauptinteressen
        sbg = 0
        ' In ZuordnungUB, column 5 holds the number of detail areas and the area numbers start at
        ' column 6. For items, column 3 holds the count and they start at column 11.
        For i = 1 To ubg
            m = ubn(i) : l = 5 : n = ZuordnungUB(m, l)
            o = 6 : p = o + n - 1
            For j = o To p
                sbg = sbg + 1
                sbn(sbg) = ZuordnungUB(m, j)
            Next
        Next

        ' ***********************************************
        ' Liste der nicht belegten Fächer aufstellen
        ' vor(i) enthält die nicht belegten Items
        '************************************************
        grenze = 0
        For i = 1 To sbg
            m = sbn(i) : l = 3 : n = ZuordnungSB(m, l)
            o = 6 : p = o + n - 1
            For j = o To p
                k = ZuordnungSB(m, j) ' SB-Nr/Item holen
                If itw(k) = 0 Then
                    grenze = grenze + 1 : vor(grenze) = k
                End If
            Next
        Next
        ' *****************************************************
        ' Liste der nicht belegten eliminieren
        ' Doppelbelegungen rauslöschen
        '******************************************************
        If grenze > 1 Then
            ' A duplicate is overwritten by the last entry and the list shrinks, so the order of
            ' vor is not kept. j runs down, so the entry moved in has already been compared.
            For i = 1 To grenze - 1
                For j = grenze To i + 1 Step -1
                    If vor(i) = vor(j) Then
                        vor(j) = vor(grenze) : grenze = grenze - 1
                    End If
                Next
            Next
        End If
        '*************************************************
        ' Testvorgabe und Zuweisung der Items
        '*************************************************
        Vorgabe()

        ' ************************************************
        ' Die Summen der Spezialbereiche berechnen
        '**************************************************
        For i = 1 To sbz : sbw(i) = 0 : Next

        For i = 1 To sbg
            m = sbn(i) : l = 3 : n = ZuordnungSB(m, l)
            o = 6 : p = o + n - 1
            For j = o To p
                k = ZuordnungSB(m, j) ' SB-Nr/Item holen
                ' Zusammenzählen der Punkte
                sbw(m) = sbw(m) + itw(k)
            Next
            ' Umrechnen in Prozentanteil aller Gebiete formatieren
            ' und auswerten
            r = sbw(m) * 10 : s = r / n : sbw(m) = CInt(s)
        Next

        ' *********************************************
        ' Die Hauptinteressen absteigend sortieren
        ' Größtes Element zuerst
        '**********************************************
        For i = 1 To sbg
            For j = 2 To sbg
                If sbw(sbn(j)) < sbw(sbn(j - 1)) Then

                    k = sbn(j)
                    sbn(j) = sbn(j - 1) : sbn(j - 1) = k
                End If
            Next
        Next
        ' *****************************************
        ' Ausgabe des Druckprofiles
        ' In Ausgabefeld zeichnen
        '*****************************************
        ausgabe(1) = "F Ä C H E R I N T E R E S S E N T E S T  -  D E T A I L E R G E B N I S S E"
        ausgabe(2) = wer & "     " & Date.Today
        ausgabe(3) = ""
        Zeilenanzahl = 3 + sbg
        ' Diagramm zeichnen, Prozentsätze in Zahlen angeben
        For i = 1 To sbg
            s = sbw(sbn(i)) / 10
            ausgabe(i + 3) = " " & Spezialbereichstext(sbn(i)) & Format(s, "0.0") & " ["
            p = 50 - sbw(sbn(i))
            For j = 1 To p
                ausgabe(i + 3) = ausgabe(i + 3) & "*"
            Next
        Next

        ' Hinweis für die Überblicksbereiche
        ausgabe(Zeilenanzahl + 1) = ""
        ausgabe(Zeilenanzahl + 2) = profilbeschreibung1
        ausgabe(Zeilenanzahl + 3) = profilbeschreibung2
        ausgabe(Zeilenanzahl + 4) = profilbeschreibung3
        Zeilenanzahl = Zeilenanzahl + 4
        ' in Druckseparatefeld eintragen
        druckprofile(100) = Zeilenanzahl
        For i = 1 To Zeilenanzahl
            druckprofile(100 + i) = ausgabe(i) & vbCrLf
        Next

        ' Anzeige des Druckprofiles
        Bildschirmausgabe.Show()
        Bildschirmausgabe.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub Profiletest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Namen abfragen
        If wer = "" Then wer = InputBox("Bitte Familiennamen und Vornamen oder ein Kennwort eingeben!")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Überblickstest
        If ubw(1) = 0 Then
            MessageBox.Show("Es sind noch keine Daten zum Überblicks - Test vorhanden!")
        Else
            ' Gruppenvorschlag
            
            ' ----------------------------------------------------------------
            ' Schaltfläche Gruppenvorschlag
            ' Arrays in Variablenglobal.vb
            '-----------------------------------------------------------------

            vorschlag(1) = " S C H U L V O R S C H L Ä G E  -  Ü B E R B L I C K S T E S T"
            vorschlag(2) = wer & "      " & Date.Today()
            vorschlag(3) = ""
            p = 3
            For j = 1 To ubg

                ' Überblicksbereiche in Druckdatei eintragen
                p = p + 1 : vorschlag(p) = ""
                ' Überblicksbereich
                p = p + 1 : vorschlag(p) = " Überblicksbereich: " & Ueberblicksbereichstext(ubn(j))

                ' Column 4 holds the number of school forms, and the form numbers start at column
                ' 41.
                m = 41 : o = 4
                n = m + ZuordnungUB(ubn(j), o) - 1
                For k = m To n
                    '  Liste der zugehörigen Schulformen
                    l = ZuordnungUB(ubn(j), k)
                    p = p + 1 : vorschlag(p) = "  " & Schulformtext(l, 0)
                Next
            Next

            ' ausgabe and Zeilenanzahl are shared, so each button overwrites the result shown by
            ' the one before.
            Zeilenanzahl = p
            For k = 1 To Zeilenanzahl
                ausgabe(k) = vorschlag(k)
            Next
            Bildschirmausgabe.Show()
            Bildschirmausgabe.Show()
        End If
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        '  Detailtest
        If sbw(sbn(1)) = 0 Then
            MessageBox.Show("Es sind noch keine Daten zum Detail - Test vorhanden!")
        Else
            ' Gruppenvorschlag
            ' ----------------------------------------------------------------
            ' Schaltfläche Gruppenvorschlag
            ' Arrays ausgabe... in Variablenglobal.vb
            '-----------------------------------------------------------------
            ' Zunächst die höchsten Detailbereiche suchen
            r = CInt(sbg / 2)
            zurueck = False
            Do
                ' While the area at r ties with the next one, widen r so tied areas are listed
                ' together. r stops growing at sbg, the last area of the detail test.
                If sbw(sbn(r)) = sbw(sbn(r + 1)) Then
                    If r < sbg Then
                        r = r + 1 : zurueck = True
                    Else : zurueck = False
                    End If
                Else : zurueck = False
                End If
            Loop Until zurueck = False

            vorschlag(1) = " S C H U L V O R S C H L Ä G E  -  D E T A I L T E S T"
            vorschlag(2) = wer & "      " & Date.Today()
            vorschlag(3) = ""
            p = 3

            For j = 1 To r

                ' Überblicksbereiche in Druckdatei eintragen
                p = p + 1 : vorschlag(p) = ""
                ' Detailbereich
                p = p + 1 : vorschlag(p) = " Detailbereich: " & Spezialbereichstext(sbn(j))

                m = 41 : o = 4
                n = m + ZuordnungSB(sbn(j), o) - 1
                For k = m To n
                    '  Liste der zugehörigen Schulformen
                    l = ZuordnungSB(sbn(j), k)
                    p = p + 1 : vorschlag(p) = "   " & Schulformtext(l, 0)
                    ' Schulenanzahl gives how many extra lines of Schulformtext follow under form
                    ' l in columns 1 onward. Column 0 is the form name itself.
                    If Zuordnungstabelle.Schulenanzahl(l) > 0 Then
                        For i = 1 To Zuordnungstabelle.Schulenanzahl(l)
                            p = p + 1 : vorschlag(p) = "   " & Schulformtext(l, i)

                        Next
                    End If

                Next
            Next

            Zeilenanzahl = p

            For k = 1 To Zeilenanzahl
                ausgabe(k) = vorschlag(k)
            Next
            Bildschirmausgabe.Show()
            Bildschirmausgabe.Show()

        End If

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' *********************************
        ' Lehrberufe
        ' Liste der nicht belegten Berufe
        '**********************************
        grenze = 0
        For i = 1 To lbz
            ' Each apprenticeship has exactly 10 items, starting at column 11 of ZuordnungLB.
            m = i : n = 10
            o = 11 : p = o + n - 1
            For j = o To p
                k = ZuordnungLB(m, j)
                If itw(k) = 0 Then
                    grenze = grenze + 1
                    vor(grenze) = k
                End If
            Next
        Next
        ' *****************************************************
        ' Liste der nicht belegten eliminieren
        ' Doppelbelegungen rauslöschen
        '******************************************************
        If grenze > 1 Then
            For i = 1 To grenze - 1
                For j = grenze To i + 1 Step -1
                    If vor(i) = vor(j) Then
                        vor(j) = vor(grenze) : grenze = grenze - 1
                    End If
                Next
            Next
        End If
        '*************************************************
        ' Testvorgabe und Zuweisung der Berufsitems
        '*************************************************
        Vorgabe()

        ' **********************************************
        ' Die Summen wieder auf Null setzen
        '***********************************************
        For j = 1 To lbz : lbw(j) = 0 : Next
        '***********************
        ' Auswertung
        '***********************
        For i = 1 To lbz
            m = i : l = 3 : n = 10 : o = 11 : p = o + n - 1
            For j = o To p
                k = ZuordnungLB(m, j)
                ' Summe der beantworteten Items
                lbw(m) = lbw(m) + itw(k)
            Next
            r = lbw(m) * 10 : s = r / n
            lbw(m) = CInt(s)
        Next

        '*****************************************
        ' Ausgabe des Druckprofiles
        ' In Ausgabefeld zeichnen
        '*****************************************
        ausgabe(1) = "F Ä C H E R I N T E R E S S E N T E S T  -  L E H R B E R U F E"
        ausgabe(2) = wer & "     " & Date.Today
        ausgabe(3) = ""
        Zeilenanzahl = 3 + lbz
        ' Diagramm zeichnen, Prozentsätze in Zahlen angeben
        For i = 1 To lbz
            s = lbw(i) / 10
            ausgabe(i + 3) = "   " & Lehrberufstext(i) & Format(s, "0.0") & " ["
            p = 50 - lbw(i)
            For j = 1 To p
                ausgabe(i + 3) = ausgabe(i + 3) & "*"
            Next
        Next

        ' Hinweis für die Überblicksbereiche
        ausgabe(Zeilenanzahl + 1) = ""
        ausgabe(Zeilenanzahl + 2) = profilbeschreibung1
        ausgabe(Zeilenanzahl + 3) = profilbeschreibung2
        ausgabe(Zeilenanzahl + 4) = profilbeschreibung3

        Zeilenanzahl = Zeilenanzahl + 4
        ' in Druckseparatefelder eintragen
        druckprofile(200) = Zeilenanzahl
        For i = 1 To Zeilenanzahl
            druckprofile(200 + i) = ausgabe(i) & vbCrLf
        Next

        ' Anzeige des Druckprofiles
        Bildschirmausgabe.Show()
        Bildschirmausgabe.Show()

    End Sub
End Class

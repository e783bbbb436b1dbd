''' <summary>
''' Builds text listings of the program's shared lookup tables on button clicks and hands them to
''' the Bildschirmausgabe form. Each handler writes numbered, indented lines into the shared array
''' ausgabe from index 1 and leaves the line count in Zeilenanzahl before calling
''' Bildschirmausgabe.Show(). Most listings read assignment tables such as ZuordnungUB or
''' ZuordnungSB. Their rows keep an entry count in one column and the referenced indices in
''' consecutive columns from a fixed start, and the handler then looks up the texts of those
''' indices. Button8 instead asks for a school and branch number and lists that pair's items, and
''' Button10 ends the program.
''' </summary>
Public Class Kontrollmenue
    ''' <summary>
    ''' Loop counters and column bounds shared by all handlers; each handler sets the ones it uses
    ''' before reading them, so no value carries over between clicks.
    ''' </summary>
    Dim i As Integer
    Dim j As Integer
    Dim k As Integer
    Dim l As Integer
    Dim n As Integer
    Dim m As Integer
    Dim o As Integer

    Private Sub Kontrollmenue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The counter is raised before each write, so entries start at index 1 and the final value
        ' equals the number of lines written.
        Zeilenanzahl = 0

        For j = 1 To ubz

            Zeilenanzahl = Zeilenanzahl + 1
            ausgabe(Zeilenanzahl) = j & "   " & Ueberblicksbereichstext(j)

            ' Row j keeps in column o = 5 how many entries follow, stored from column 6 on; a
            ' count of 3 gives n = 6 + 3 - 1 = 8, reading columns 6, 7 and 8, while a count of 0
            ' gives n = 5 and the inner loop does not run.
            m = 6
            o = 5
            n = m + ZuordnungUB(j, o) - 1

            For k = m To n

                ' l is an index into Spezialbereichstext, so the line shows that special area's
                ' number and text indented under its overview area.
                l = ZuordnungUB(j, k)
                Zeilenanzahl = Zeilenanzahl + 1
                ausgabe(Zeilenanzahl) = "    " & l & "   " & Spezialbereichstext(l)

            Next

        Next

        Bildschirmausgabe.Show()
        Bildschirmausgabe.Show()

    End Sub

    ''' <summary>
    ''' End stops the whole application at once.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        End

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Here the counter is raised after each write, starting at 1, so it ends one past the last
        ' line; the decrement after the loops brings it back to the line count.
        Zeilenanzahl = 1

        For j = 1 To suz
            ' Column 0 of Schulformtext holds the school's own text, columns 1 to Schulenanzahl(j)
            ' hold its branches.
            ausgabe(Zeilenanzahl) = " " & j & " " & Schulformtext(j, 0)
            Zeilenanzahl = Zeilenanzahl + 1
            If Schulenanzahl(j) > 0 Then

                For i = 1 To Schulenanzahl(j)
                    ausgabe(Zeilenanzahl) = "      " & i & Schulformtext(j, i)
                    Zeilenanzahl = Zeilenanzahl + 1
                Next
            End If
        Next
        Zeilenanzahl = Zeilenanzahl - 1

        Bildschirmausgabe.Show()
        Bildschirmausgabe.Show()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Line index and item number coincide here, so the count can simply be set to itz
        ' afterwards.
        For j = 1 To itz
            ausgabe(j) = " " & j & "   " & Itemtext(j)
        Next
        Zeilenanzahl = itz
        Bildschirmausgabe.Show()
        Bildschirmausgabe.Show()

    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click

        Zeilenanzahl = 0

        For j = 1 To ubz

            Zeilenanzahl = Zeilenanzahl + 1
            ausgabe(Zeilenanzahl) = j & " " & Ueberblicksbereichstext(j)

            ' Same row layout as in Button1_Click, but the count sits in column 4 and the school
            ' indices start at column 41.
            m = 41
            o = 4
            n = m + ZuordnungUB(j, o) - 1

            For k = m To n

                l = ZuordnungUB(j, k)
                Zeilenanzahl = Zeilenanzahl + 1
                ausgabe(Zeilenanzahl) = "    " & l & "   " & Schulformtext(l, 0)

            Next

        Next

        Bildschirmausgabe.Show()
        Bildschirmausgabe.Show()

    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Zeilenanzahl = 0

        For j = 1 To ubz

            Zeilenanzahl = Zeilenanzahl + 1
            ausgabe(Zeilenanzahl) = j & "   " & Ueberblicksbereichstext(j)

            ' Count in column 3 and item indices from column 11 of ZuordnungUB.
            m = 11
            o = 3
            n = m + ZuordnungUB(j, o) - 1

            For k = m To n

                l = ZuordnungUB(j, k)
                Zeilenanzahl = Zeilenanzahl + 1
                ausgabe(Zeilenanzahl) = "    " & l & "   " & Itemtext(l)

            Next

        Next

        Bildschirmausgabe.Show()
        Bildschirmausgabe.Show()

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        Zeilenanzahl = 0

        For j = 1 To sbz

            Zeilenanzahl = Zeilenanzahl + 1
            ausgabe(Zeilenanzahl) = Spezialbereichstext(j)

            ' Schools assigned to the special area are read from column 41 on; under each school
            ' its branches from Schulformtext are listed too, without numbers.
            m = 41
            o = 4
            n = m + ZuordnungSB(j, o) - 1

            For k = m To n

                l = ZuordnungSB(j, k)
                Zeilenanzahl = Zeilenanzahl + 1
                ausgabe(Zeilenanzahl) = "  " & l & " " & Schulformtext(l, 0)

                If Schulenanzahl(l) > 0 Then
                    For i = 1 To Schulenanzahl(l)
                        Zeilenanzahl = Zeilenanzahl + 1
                        ausgabe(Zeilenanzahl) = "    " & Schulformtext(l, i)
                    Next
                End If

            Next

        Next

        Bildschirmausgabe.Show()
        Bildschirmausgabe.Show()

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Zeilenanzahl = 0

        For j = 1 To sbz

            Zeilenanzahl = Zeilenanzahl + 1
            ausgabe(Zeilenanzahl) = j & "   " & Spezialbereichstext(j)

            ' Count in column 3 and item indices from column 6 of ZuordnungSB.
            m = 6
            o = 3
            n = m + ZuordnungSB(j, o) - 1

            For k = m To n

                l = ZuordnungSB(j, k)
                Zeilenanzahl = Zeilenanzahl + 1
                ausgabe(Zeilenanzahl) = "    " & l & "   " & Itemtext(l)

            Next

        Next

        Bildschirmausgabe.Show()
        Bildschirmausgabe.Show()

    End Sub


    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        ' Val returns 0 for input that is not a number; the range check below rejects a school
        ' number of 0 and a branch number outside the table's columns 0 to 200.
        q = Val(InputBox("Schulnummer eingeben! (z.B. '18' ist HTL für Elektronik)"))
        t = Val(InputBox("Ausbildungszweig-Nummer eingeben! (z.B. HTL Elektornik: '5' ist Ausb. Telekommunikation)"))

        If q > 0 And q <= suz And t >= 0 And t <= 200 Then

            ' p is the number of items stored for this school and branch; 0 means none, reported
            ' by a message instead of a listing.
            p = ZuordnungSU(q, t)

            If p = 0 Then
                MessageBox.Show("Schule nicht erfasst!")
            Else

                ' The first two lines are the school and branch headers, so item lines follow from
                ' index 3; with p = 4 the count ends at 6.
                Zeilenanzahl = 1
                ausgabe(Zeilenanzahl) = "  " & q & "   " & Schulformtext(q, 0)
                Zeilenanzahl = Zeilenanzahl + 1
                ausgabe(Zeilenanzahl) = "     " & t & " " & Schulformtext(q, t)

                For k = 1 To p
                    ' Schulitem(q, t, k) gives the k-th item index for that school and branch.
                    l = Schulitem(q, t, k)
                    Zeilenanzahl = Zeilenanzahl + 1
                    ausgabe(Zeilenanzahl) = "     " & l & "   " & Itemtext(l)
                Next

                Bildschirmausgabe.Show()
                Bildschirmausgabe.Show()

            End If
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        Zeilenanzahl = 0

        For j = 1 To lbz

            Zeilenanzahl = Zeilenanzahl + 1
            ausgabe(Zeilenanzahl) = j & "   " & Lehrberufstext(j)

            ' ZuordnungLB has no count column here: every profession reads exactly ten entries,
            ' columns 11 to 20, so each takes 11 lines.
            For k = 11 To 20
                l = ZuordnungLB(j, k)
                Zeilenanzahl = Zeilenanzahl + 1
                ausgabe(Zeilenanzahl) = "    " & l & "   " & Itemtext(l)
            Next

        Next

        Bildschirmausgabe.Show()
        Bildschirmausgabe.Show()

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class

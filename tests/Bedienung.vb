<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user does: on a UI thread of its own, with a timer that
''' answers the modal dialogs (Bewertung, InputBox, MessageBox, PrintDialog) while they are open.
''' </summary>
Module Bedienung

    ''' <summary>The texts of the message boxes that the program showed.</summary>
    Public Meldungen As New List(Of String)
    ''' <summary>The topics that Bewertung asked, in the order it asked them.</summary>
    Public Gefragt As New List(Of Integer)

    Public ReadOnly Property Formulare As WindowsApplication1.My.MyProject.MyForms
        Get
            Return WindowsApplication1.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Forgets all ratings and profiles, as a new start of the program does.</summary>
    Sub Neustart()
        For Each feld As Array In {itw, ubw, sbw, lbw, ubn, sbn, druckprofile}
            Array.Clear(feld, 0, feld.Length)
        Next
        wer = ""
    End Sub

    ''' <summary>Runs body on an STA thread, closes the forms it left open and passes on its failure.</summary>
    Sub AufUiThread(body As Action)
        Dim fehler As Exception = Nothing
        Dim faden As New Thread(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    fehler = ex
                Finally
                    For Each f In Application.OpenForms.Cast(Of Form).ToList()
                        f.Close()
                    Next
                End Try
            End Sub)
        faden.SetApartmentState(ApartmentState.STA)
        faden.Start()
        Assert.True(faden.Join(TimeSpan.FromMinutes(3)), "Zeitlimit überschritten")
        If fehler IsNot Nothing Then Throw New Exception(fehler.ToString())
    End Sub

    ''' <summary>Passes each visible modal form to antwort until the returned timer is stopped.</summary>
    Function Dialoge(antwort As Action(Of Form)) As Windows.Forms.Timer
        Dim uhr As New Windows.Forms.Timer With {.Interval = 10}
        AddHandler uhr.Tick,
            Sub()
                uhr.Stop()
                Try
                    For Each f In Application.OpenForms.Cast(Of Form).ToList()
                        If f.Modal AndAlso f.Visible Then antwort(f)
                    Next
                Finally
                    uhr.Start()
                End Try
            End Sub
        uhr.Start()
        Return uhr
    End Function

    ''' <summary>
    ''' Answers as a pupil: each topic in Bewertung gets the rating bewertung(item), by button on
    ''' even positions and by digit key on odd ones, then "weiter zur Auswertung"; each InputBox
    ''' gets the next of eingaben and OK; a message box is noted in Meldungen; each dialog is closed with
    ''' its OK button.
    ''' </summary>
    Function Schueler(bewertung As Func(Of Integer, Integer), ParamArray eingaben As String()) As Windows.Forms.Timer
        Meldungen.Clear()
        Gefragt.Clear()
        Dim antworten As New Queue(Of String)(If(eingaben.Length = 0, {"Muster Max"}, eingaben))
        Return Dialoge(
            Sub(f)
                Dim bogen = TryCast(f, Bewertung)
                If bogen Is Nothing Then
                    ' a dialog whose buttons are not made yet is answered at a later tick
                    Dim ok = If(f.AcceptButton, f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = "OK"))
                    If ok Is Nothing Then Return
                    ' Mono's InputBox is a plain Form with one TextBox; its message box keeps the text in msgbox_text.
                    If f.GetType() Is GetType(Form) Then f.Controls.OfType(Of TextBox).Single().Text = antworten.Dequeue()
                    Dim meldung = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If meldung IsNot Nothing Then Meldungen.Add(CStr(meldung.GetValue(f)))
                    ok.PerformClick()
                ElseIf bogen.Button7.Visible Then
                    bogen.Button7.PerformClick()
                Else
                    Gefragt.Add(item)
                    If lauf Mod 2 = 0 Then
                        bogen.Controls.OfType(Of Button).Single(Function(b) b.Name = "Button" & bewertung(item)).PerformClick()
                    Else
                        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).
                            Invoke(bogen, {New KeyPressEventArgs(CStr(bewertung(item))(0))})
                    End If
                End If
            End Sub)
    End Function

    ''' <summary>The entries of one row of a table such as ZuordnungUB, from column ab on.</summary>
    Function Spalten(tabelle As Func(Of Integer, Integer, Integer), zeile As Integer, ab As Integer, anzahl As Integer) As IEnumerable(Of Integer)
        Return Enumerable.Range(ab, anzahl).Select(Function(spalte) tabelle(zeile, spalte))
    End Function

    ''' <summary>The lines that Bildschirmausgabe shows; the window is then left through "Zurück zum Menue".</summary>
    Function Angezeigt() As String()
        Dim fenster = Formulare.Bildschirmausgabe
        Assert.True(fenster.Visible, "Bildschirmausgabe ist nicht offen")
        Dim zeilen = fenster.TextBox1.Text.Split({vbCrLf}, StringSplitOptions.None)
        fenster.Button2.PerformClick()
        Assert.True(fenster.IsDisposed, "Zurück zum Menue schließt das Fenster nicht")
        Assert.Equal("", zeilen.Last())
        Return zeilen.Take(zeilen.Length - 1).ToArray()
    End Function

    ''' <summary>The PDF files that the cups-pdf printer has written so far.</summary>
    Function PdfDateien() As String()
        Dim ordner = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Return If(Directory.Exists(ordner), Directory.GetFiles(ordner, "*.pdf"), New String() {})
    End Function

    ''' <summary>The text's non-empty lines, with each run of blanks made one.</summary>
    Function Zeilen(inhalt As String) As String()
        Return inhalt.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).
            Select(Function(z) System.Text.RegularExpressions.Regex.Replace(z, "\s+", " ").Trim()).Where(Function(z) z <> "").ToArray()
    End Function

    ''' <summary>
    ''' Checks that each printed page holds a run of the shown lines, the first page from the first
    ''' line on and each further page from after the run before it, and returns how many lines were
    ''' printed. Mono draws a printout's units as points, 1.4 times too large, so the ends of long
    ''' lines and the last lines of a full page run past the paper's edges.
    ''' </summary>
    Function GedrucktBisZumRand(gezeigt As String, seiten As IEnumerable(Of String)) As Integer
        Dim soll = Zeilen(gezeigt)
        Dim weiter = 0, gedruckt = 0
        For Each seite In seiten
            Dim ist = Zeilen(seite)
            Dim von = If(gedruckt = 0, 0, Enumerable.Range(weiter, soll.Length - weiter).First(Function(z) soll(z).StartsWith(ist(0))))
            For i = 0 To ist.Length - 1
                Assert.StartsWith(ist(i), soll(von + i))
                Assert.InRange(ist(i).Length, Math.Min(soll(von + i).Length, 30), soll(von + i).Length)
            Next
            weiter = von + ist.Length
            gedruckt += ist.Length
        Next
        Return gedruckt
    End Function

    ''' <summary>Waits for the PDF printed since vorher was taken and returns the text of its pages.</summary>
    Function GedruckteSeiten(vorher As String()) As String()
        For versuch = 1 To 120
            Thread.Sleep(500)
            Dim neu = PdfDateien().Except(vorher).ToArray()
            If neu.Length = 1 Then
                Dim leser = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & neu(0) & """ -") With {
                    .UseShellExecute = False, .RedirectStandardOutput = True})
                Dim text = leser.StandardOutput.ReadToEnd()
                leser.WaitForExit()
                ' the font's ligatures ﬀ, ﬁ, ﬂ, ﬃ and ﬄ are made letters again; pdftotext ends each page with a form feed
                For Each ligatur In {"ff", "fi", "fl", "ffi", "ffl"}.Select(Function(buchstaben, i) New With {.Zeichen = ChrW(&HFB00 + i), buchstaben})
                    text = text.Replace(ligatur.Zeichen, ligatur.buchstaben)
                Next
                If leser.ExitCode = 0 AndAlso text.EndsWith(ChrW(12)) Then Return text.Split(ChrW(12)).Reverse().Skip(1).Reverse().ToArray()
            End If
        Next
        Throw New Exception("Kein neues PDF gedruckt")
    End Function

End Module

''' <summary>
''' Starts the program as a user would and checks the main menu's buttons. The first test runs the
''' assembly's entry point on a UI thread, and a timer that ticks once the message loop runs clicks
''' through the menu and then closes it, so the entry point returns. The second test rates every
''' overview topic 2, shows the profile, prints the stored profile from the main menu and compares
''' the new PDF with the shown lines.
''' </summary>
Public Class StartTests

    <Fact>
    Sub Start_oeffnet_das_Hauptmenue_dessen_Knoepfe_Profiletest_und_Kontrollmenue_oeffnen()
        Neustart()
        Dim hauptform As Form = Nothing
        Dim geoeffnet As New List(Of Form)
        AufUiThread(
            Sub()
                Dim antworten = Schueler(Function(it) 3)
                Dim uhr As New Windows.Forms.Timer With {.Interval = 200}
                AddHandler uhr.Tick,
                    Sub()
                        uhr.Stop()
                        ' Read on the first tick, after the entry point has made its main form.
                        hauptform = WindowsApplication1.My.MyProject.Application.ApplicationContext.MainForm
                        Formulare.Hauptmenue.Button1.PerformClick()
                        Formulare.Hauptmenue.Button3.PerformClick()
                        geoeffnet.AddRange(Application.OpenForms.Cast(Of Form))
                        Formulare.Hauptmenue.Button4.PerformClick()
                    End Sub
                uhr.Start()
                ' as the user starts it: the program's Sub Main, which returns when the program ends
                GetType(Hauptmenue).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
                antworten.Stop()
            End Sub)
        Assert.IsType(Of Hauptmenue)(hauptform)
        Assert.Contains(geoeffnet, Function(f) TypeOf f Is Profiletest)
        Assert.Contains(geoeffnet, Function(f) TypeOf f Is Kontrollmenue)
        ' The answerer typed its default name into the InputBox, and the program kept it in wer.
        Assert.Equal("Muster Max", wer)
        Assert.True(hauptform.IsDisposed)
    End Sub

    <Fact>
    Sub Profile_drucken_druckt_das_gespeicherte_Ueberblicksprofil()
        Neustart()
        Dim vorher = PdfDateien()
        Dim profil As String() = Nothing
        AufUiThread(
            Sub()
                Dim antworten = Schueler(Function(it) 2)
                Formulare.Hauptmenue.Show()
                Formulare.Hauptmenue.Button1.PerformClick()
                Formulare.Profiletest.Button1.PerformClick()
                profil = Angezeigt()
                antworten.Stop()
                Formulare.Hauptmenue.Button2.PerformClick()
            End Sub)
        Dim seiten = GedruckteSeiten(vorher)
        Assert.Single(seiten)
        ' The overview profile makes 17 non-empty lines, and all of them fit on one page.
        Assert.Equal(17, GedrucktBisZumRand(String.Join(vbLf, profil), seiten))
        Assert.StartsWith("Allgemeinbildung 2.0 [****", Zeilen(seiten(0))(2))
    End Sub

End Class

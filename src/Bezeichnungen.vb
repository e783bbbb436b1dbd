''' <summary>
''' Supplies fixed display labels for three numbered categories: twelve overview areas, thirty-five
''' special areas and fifteen apprenticeship fields. Each function builds its list afresh on every
''' call and returns the entry at the given position. Positions start at 1, and slot 0 is never
''' filled. Within a list every label is padded with trailing spaces to one common width, so labels
''' written one after another line up as columns in a fixed-width font.
''' </summary>
Module Bezeichnungen
    Public Function Ueberblicksbereichstext(ByVal index As Integer) As String
        ' Dim with bound VariablenGlobal.ubz creates slots 0 through ubz, so ubz must be at least
        ' 12 or the assignments below throw. All labels here are 32 characters long; for example,
        ' "Landwirtschaft-Forstwirtschaft" has 30 letters plus 2 spaces.
        Dim ubzliste(VariablenGlobal.ubz) As String
        ubzliste(1) = "Allgemeinbildung                "
        ubzliste(2) = "Bau-Holz                        "
        ubzliste(3) = "Chemie                          "
        ubzliste(4) = "Elektro-Elektronik              "
        ubzliste(5) = "Computer-Datenverarbeitung      "
        ubzliste(6) = "Erziehung-Sozialwesen           "
        ubzliste(7) = "Fremdenverkehr-Ernährung        "
        ubzliste(8) = "Kunst-Gestaltung                "
        ubzliste(9) = "Büro-Handel                     "
        ubzliste(10) = "Landwirtschaft-Forstwirtschaft  "
        ubzliste(11) = "Maschinenbau-Metallbearbeitung  "
        ubzliste(12) = "Textil-Bekleidung               "

        ' Index 0, or any index above 12 that is still within the bound, returns Nothing. An index
        ' outside 0 to ubz throws IndexOutOfRangeException.
        Return ubzliste(index)

    End Function

    Public Function Spezialbereichstext(ByVal index As Integer) As String
        ' The bound VariablenGlobal.sbz must be at least 35. Every label is padded to 33
        ' characters; "Ernährung-wirtschaftliche Berufe" is 32 characters plus one space.
        Dim sbzliste(VariablenGlobal.sbz) As String
        sbzliste(1) = "Gymnasium                        "
        sbzliste(2) = "Realgymnasium                    "
        sbzliste(3) = "Wirtschaftskundl. Realgymnasium  "
        sbzliste(4) = "Bautechnik                       "
        sbzliste(5) = "Holzverarbeitung                 "
        sbzliste(6) = "Allgemeine Chemie                "
        sbzliste(7) = "Textilchemie                     "
        sbzliste(8) = "Elektrotechnik                   "
        sbzliste(9) = "Elektronik                       "
        sbzliste(10) = "Computertechnik-Informatik       "
        sbzliste(11) = "Medien-Internet                  "
        sbzliste(12) = "Angewandte Datenverarbeitung     "
        sbzliste(13) = "Kindererziehung                  "
        sbzliste(14) = "Sozialarbeit                     "
        sbzliste(15) = "Gesundheits- und Krankenpflege   "
        sbzliste(16) = "Fremdenverkehr                   "
        sbzliste(17) = "Ernährung-wirtschaftliche Berufe "
        sbzliste(18) = "Hauswirtschaft                   "
        sbzliste(19) = "Bildnerische Gestaltung          "
        sbzliste(20) = "Handwerkliche Gestaltung         "
        sbzliste(21) = "Handel                           "
        sbzliste(22) = "Büroarbeit                       "
        sbzliste(23) = "Landwirtschaft                   "
        sbzliste(24) = "Landtechnik                      "
        sbzliste(25) = "Lebensmittel                     "
        sbzliste(26) = "Forstwirtschaft                  "
        sbzliste(27) = "Maschinenbau                     "
        sbzliste(28) = "Feinwerktechnik                  "
        sbzliste(29) = "Metallbearbeitung                "
        sbzliste(30) = "Glasbearbeitung                  "
        sbzliste(31) = "Kunststoffverarbeitung           "
        sbzliste(32) = "Textilerzeugung                  "
        sbzliste(33) = "Bekleidung                       "
        sbzliste(34) = "Textilentwurf                    "
        sbzliste(35) = "Leder                            "
        ' Same lookup rule as above: slot 0 and unset slots return Nothing, and positions past sbz
        ' throw.
        Return sbzliste(index)

    End Function

    Public Function Lehrberufstext(ByVal index As Integer) As String
        ' The bound VariablenGlobal.lbz must be at least 15. Labels are padded to 28 characters;
        ' "Gesundheit-Schönheitspflege" is 27 characters plus one space.
        Dim lbzliste(VariablenGlobal.lbz) As String
        lbzliste(1) = "Verkauf                     "
        lbzliste(2) = "Büro-Handel                 "
        lbzliste(3) = "Techn. Zeichner             "
        lbzliste(4) = "Ernährung-Fremdenverkehr    "
        lbzliste(5) = "Gesundheit-Schönheitspflege "
        lbzliste(6) = "Textil                      "
        lbzliste(7) = "Gestaltung-Farbe-Druck      "
        lbzliste(8) = "Gartenbau-Landwirtschaft    "
        lbzliste(9) = "Chemie-Labor                "
        lbzliste(10) = "Mechaniker                  "
        lbzliste(11) = "Metallbearbeitung           "
        lbzliste(12) = "Elektriker                  "
        lbzliste(13) = "Holzbearbeitung             "
        lbzliste(14) = "Bau-Stein-Beton             "
        lbzliste(15) = "Computer-Telekommunikation  "
        Return lbzliste(index)

    End Function

End Module

' Declares the program-wide shared state: counters used as loop variables, capacity limits with
' the arrays sized from them, the item order, and the profile legend text.
Imports System.Math
Imports System.IO.Directory
Module VariablenGlobal

    Public i, j, k, l, m, n, o, p, q, t, wert, item As Integer
    'maximale Anzahl der Zielgruppen(Spalten) 
    Public ubz = 12 ' Übergruppen
    Public sbz = 35 ' Untergruppen
    Public lbz = 15
    'maximale Anzahl der Ausprägungen 
    Public suz = 141
    Public itz = 713 ' Zahlen/Items
    ''' <summary>
    ''' Array bounds are upper indices, so itw holds 714 elements, 0 to itz.
    ''' </summary>
    Public itw(itz) As Integer ' Zahlen/Items Wert
    Public suw(suz) As Integer ' Zeile/Merkmal in itw
    Public sbw(sbz) As Integer
    Public ubw(ubz) As Integer
    Public lbw(lbz) As Integer
    Public ubn(ubz) As Integer
    Public sbn(sbz + 1) As Integer
    Public r, s As Single
    Public vor(160) As Integer ' bis 400
    Public einzel(suz, 2) As Integer
    Public ausgabe(2000) As String
    Public druckprofile(300) As String
    Public Menue, c, d As Char
    Public vorschlag(2000) As String
    ''' <summary>
    ''' Vorgabe fills mix from vor in presentation order, starting at index 1.
    ''' </summary>
    Public mix(itz) As Integer
    Public ubg As Integer
    Public sbg As Integer
    Public Zeilenanzahl As Integer
    Public drucktext As String
    ''' <summary>
    ''' grenze limits which vor entries Vorgabe copies; lauf counts entries placed in mix.
    ''' </summary>
    Public grenze, lauf As Integer
    Public abbruch, zurueck As Boolean
    Public eingabe As String ' Eingabe
    Public profilbeschreibung1 As String = "Ein längerer Balken bedeutet größeres Interesse,"
    Public profilbeschreibung2 As String = "ein kürzerer Balken bedeutet weniger Interesse für den Bereich."
    Public profilbeschreibung3 As String = "Der Zahlenwert ist die durchschnittliche Bewertung (1,0 bis 5,0)."
    Public text, wer, was, rückfragetext As String

End Module

''' <summary>
''' Converts dates between the Julian, Gregorian, French Republican, Jewish and Islamic calendars.
''' It also computes Easter, Pesach and Ramadan, medieval computus values, moon phases and sunrise
''' and sunset times. Most conversions go through one integer day number: JuGrTage turns a JJJJMMTT
''' Julian or Gregorian date into that number, and JuGrTageDatum turns it back. The constructor
''' fills the lookup tables and range constants that the methods index directly, so a CalFunc
''' instance must be constructed before any call. Results are packed integers (JJJJMMTT, TTMM,
''' MMTT), and errors come back as negative values or as a status element in a caller-supplied
''' array.
''' </summary>
Public Module CalendarDLL

    ''' <summary>
    ''' All state lives in instance fields. The tables are written only by the constructor, and
    ''' after that only the sun-time fields JDDate, Longitude and Phi change between calls. Most
    ''' public date routines check their input first and return a negative code instead of throwing.
    ''' </summary>
    Public Class CalFunc

' CalendarDLL - Version 2.10
' ***************************************************************************************

    Public ReadOnly CalendarDLLVers As String = "2.10"

    '
    ' Neumonde im 19-Jahres-Zyklus (Format TTMM)
    '
    Private NeuMoZy19(18, 12) As Short
    ' Festzahlen nach Goldener Zahl (Zeile) und Sonntagsbuchstabe (Spalte)
    Private Festzahlen(18, 6) As Byte
    ' Epakten der 19 Jahre eines Zyklus
    Private Epakte(18) As Byte
    '
    ' Monatslängen im jüdischen Gemeinjahr (regelmäßig, vollständig, mangelhaft)
    Private RGJahr(), VGJahr(), MGJahr() As Byte
    ' Monatslängen im jüdischen Schaltjahr (regelmäßig, vollständig, mangelhaft)
    Private RSJahr(), VSJahr(), MSJahr() As Byte
    ' Tage in den Monaten Jan. bis Dez.
    Private TagiMonat() As Byte
    ' Resttage bis zum Jahresende ab Monatsbeginn (Normaljahr)
    Private ReJaTage() As Short
    ' Summe der Tage vor dem Monat (Normaljahr)
    Private SuMoTage() As Short
    ' Monatsnamen abgekürzt
    Private MonNamK() As String
    '  Anfangs- und Enddatum im FRK
    Private BeginnFRK As Integer
    Private EndeFRK As Integer
    ''' <summary>
    ''' The same FRK range as JJJJMMTT dates. GregToFranz compares raw Gregorian input against these
    ''' before it computes any day number.
    ''' </summary>
    Private FRKBeginn As Integer
    Private FRKEnde As Integer
    '  Beginn Greg. Kal.
    Private GregKalBeginnDat As Integer
    ' Beginn Islamischer Kal.
    Private HedschraTag As Integer
    ''' <summary>
    ''' Compared directly with JJJJMMTT input in JuGrToMoham. HedschraTag, by contrast, is on the
    ''' day-number scale and counts as day 1 of the Islamic count.
    ''' </summary>
    Private IslamKalBeginnDat As Integer
    ''' <summary>
    ''' Islamic month lengths indexed by month − 1. MohamToJuGr uses them to reject day 30 in months
    ''' 2, 4, … 10, and checks month 12 separately against the leap-year rule.
    ''' </summary>
    Private IslamMoLa() As Byte
    Private IslKalBegJahr As Short
    Private IslMaxJahr As Short
    '  höchste Jüdische Jahreszahl intern
    Private JuedMaxJahrIntern As Short
    ''' <summary>
    ''' JJJJMMTT bounds on Jewish input to JuedToJuGr: JuedKalADat and JuedMaxToJul apply when the
    ''' result is Julian, JuedKalAGregDat and JuedMaxToGreg when it is Gregorian.
    ''' </summary>
    Private JuedKalADat As Integer
    '  größte Greg.Jahresanzahl intern
    Private JuedGregMaxJahrIntern As Short
    ''' <summary>
    ''' Lowest Jewish year Luach accepts. JuedKalJulA is the lowest Julian or Gregorian year
    ''' JuGrToJued accepts.
    ''' </summary>
    Private JuedKalAJahr As Short
    Private JuedKalJulA As Short
    Private JuedKalAGregDat As Integer
    Private JuedMaxToGreg As Integer
    Private JuedMaxToJul As Integer
    Private JuedMoLa() As Byte
    ''' <summary>
    ''' Upper JJJJMMTT bound for Julian input in JulToGreg.
    ''' </summary>
    Private JulEndToGreg As Integer
    ''' <summary>
    ''' Highest year accepted by MittAltKal.
    ''' </summary>
    Private JulMaxJahrMittAlt As Short
    ''' <summary>
    ''' Upper JJJJMMTT bound shared by GregPlausi, GregToJul and JuGrToMoham.
    ''' </summary>
    Private KalEndeDatum As Integer
    '  Maximaler Fehlercode (Luach)
    Private LuachMaxErr As Short
    '  Max. Jahr im Julianischen/Gregorianischen Kalender
    Private MaxJuGrJahr As Short
    '  max.Jahr Mondberechnung
    Private MaxMondJahr As Short
    '  max Ramadanjahr
    Private MaxRamadanJahr As Short
    '  kleinstes Jahr v.Chr. im Julianischen Kalender
    Private MinJulJahr As Short
    '  Maxtage in Jul. o. Greg.
    Private MaxTageGreg As Integer
    ''' <summary>
    ''' Upper day-number bounds that JuGrTageDatum checks for Julian and for Gregorian output.
    ''' </summary>
    Private MaxTageJul As Integer
    ''' <summary>
    ''' Mean lunation in days. MittAltKal divides a day difference by it to obtain a moon age.
    ''' </summary>
    Private MondMonat As Single
    ''' <summary>
    ''' Earliest year for Julian Easter in JuGrOstern, and the lower year bound of MittAltKal.
    ''' </summary>
    Private NicaJahr As Short
    '  Maximaler Fehlercode (PLAUSIBI-Check)
    Private PlausiMaxErr As Short
    '  1 Tag in sek
    Private SekimTag As Integer
    '  Tagesnummern von Stichtagen
    Private TagNo010101 As Integer
    ''' <summary>
    ''' Anchors for the Gregorian branch of JuGrTageDatum, which counts years from 1581 for early
    ''' dates and from 1601 for later ones.
    ''' </summary>
    Private TagNo1011581 As Integer
    Private TagNo1011601 As Integer
    ''' <summary>
    ''' First Gregorian day. JuGrTage counts Gregorian days from it, and JuGrTageDatum, MohamToJuGr
    ''' and others reject Gregorian day numbers below it.
    ''' </summary>
    Private TagNo15101582 As Integer
    ''' <summary>
    ''' Reference day that MittAltKal measures the moon age from.
    ''' </summary>
    Private TagNo2303323 As Integer

    ' Konstanten für Sonnenauf- und -untergang
    Private Const Mnull As Double = 357.5291
    Private Const M1 As Double = 0.98560028
    Private Const C1 As Double = 1.9148
    Private Const C2 As Double = 0.02
    Private Const C3 As Double = 0.0003
    ''' <summary>
    ''' D1, D3 and D5 are the coefficients of sin λ, sin³ λ and sin⁵ λ in Delta_Sun.
    ''' </summary>
    Private Const D1 As Double = 22.8008
    Private Const D3 As Double = 0.5999
    Private Const D5 As Double = 0.0493
    Private Const hnull As Double = -0.83
    ''' <summary>
    ''' LambdaSun adds this and 180 to the mean anomaly and the equation of centre.
    ''' </summary>
    Private Const PiSun As Double = 102.9372
    ''' <summary>
    ''' The sun helpers keep every angle in degrees and convert only inside the Math.Sin, Math.Cos
    ''' and Math.Tan calls.
    ''' </summary>
    Private Const GrdToRad As Double = 0.017453292519943295
    Private Const RadToGrd As Double = 57.29577951308232
    ''' <summary>
    ''' M_MeanAnomaly subtracts this epoch from JDDate, so the mean anomaly grows with the days
    ''' since it.
    ''' </summary>
    Private Const JD2000 As Double = 2451545.0
    ''' <summary>
    ''' Written by SunRise_Time and SunSet_Time and read by the private sun helpers instead of
    ''' parameters. Those helpers therefore give meaningful values only after one of the two public
    ''' methods has stored the current inputs.
    ''' </summary>
    Private JDDate As Double
    Private Longitude As Double
    Private Phi As Double


    ''' <summary>
    ''' Fills every lookup table and range constant. The other methods index these arrays without
    ''' bounds checks, so the sizes set here define the valid index ranges: 0..11 for Gregorian and
    ''' Islamic months, 0..13 for Jewish month tables, and 0..18 for golden-number rows.
    ''' </summary>
    Public Sub New()

        ' Neumonde im 19-Jahres-Zyklus
        ' Zeile = Jahr im Zyklus, Wert = Tag * 100 + Monat des Neumonds
        NeuMoZy19(0, 0) = 2301
        NeuMoZy19(0, 1) = 2102
        NeuMoZy19(0, 2) = 2303
        NeuMoZy19(0, 3) = 2104
        NeuMoZy19(0, 4) = 2105
        NeuMoZy19(0, 5) = 1906
        NeuMoZy19(0, 6) = 1907
        NeuMoZy19(0, 7) = 1708
        NeuMoZy19(0, 8) = 1609
        NeuMoZy19(0, 9) = 1510
        NeuMoZy19(0, 10) = 1411
        NeuMoZy19(0, 11) = 1312
        ' A zero fills the thirteenth slot in years that list only twelve new moons. MittAltKal
        ' matches Mod 100 against a month 1..12, so a zero never matches.
        NeuMoZy19(0, 12) = 0
        NeuMoZy19(1, 0) = 1201
        NeuMoZy19(1, 1) = 1002
        NeuMoZy19(1, 2) = 1203
        NeuMoZy19(1, 3) = 1004
        NeuMoZy19(1, 4) = 1005
        NeuMoZy19(1, 5) = 806
        NeuMoZy19(1, 6) = 807
        NeuMoZy19(1, 7) = 608
        NeuMoZy19(1, 8) = 509
        NeuMoZy19(1, 9) = 410
        NeuMoZy19(1, 10) = 311
        NeuMoZy19(1, 11) = 212
        NeuMoZy19(1, 12) = 0
        NeuMoZy19(2, 0) = 101
        NeuMoZy19(2, 1) = 3101
        NeuMoZy19(2, 2) = 103
        NeuMoZy19(2, 3) = 3103
        NeuMoZy19(2, 4) = 2904
        NeuMoZy19(2, 5) = 2905
        NeuMoZy19(2, 6) = 2706
        NeuMoZy19(2, 7) = 2707
        NeuMoZy19(2, 8) = 2508
        NeuMoZy19(2, 9) = 2409
        NeuMoZy19(2, 10) = 2310
        NeuMoZy19(2, 11) = 2211
        NeuMoZy19(2, 12) = 2112
        NeuMoZy19(3, 0) = 2001
        NeuMoZy19(3, 1) = 1802
        NeuMoZy19(3, 2) = 2003
        NeuMoZy19(3, 3) = 1804
        NeuMoZy19(3, 4) = 1805
        NeuMoZy19(3, 5) = 1606
        NeuMoZy19(3, 6) = 1607
        NeuMoZy19(3, 7) = 1408
        NeuMoZy19(3, 8) = 1309
        NeuMoZy19(3, 9) = 1210
        NeuMoZy19(3, 10) = 1111
        NeuMoZy19(3, 11) = 1012
        NeuMoZy19(3, 12) = 0
        NeuMoZy19(4, 0) = 901
        NeuMoZy19(4, 1) = 702
        NeuMoZy19(4, 2) = 903
        NeuMoZy19(4, 3) = 704
        NeuMoZy19(4, 4) = 705
        NeuMoZy19(4, 5) = 506
        NeuMoZy19(4, 6) = 507
        NeuMoZy19(4, 7) = 308
        NeuMoZy19(4, 8) = 209
        NeuMoZy19(4, 9) = 210
        NeuMoZy19(4, 10) = 3110
        NeuMoZy19(4, 11) = 3011
        NeuMoZy19(4, 12) = 2912
        NeuMoZy19(5, 0) = 2801
        NeuMoZy19(5, 1) = 2602
        NeuMoZy19(5, 2) = 2803
        NeuMoZy19(5, 3) = 2604
        NeuMoZy19(5, 4) = 2605
        NeuMoZy19(5, 5) = 2406
        NeuMoZy19(5, 6) = 2407
        NeuMoZy19(5, 7) = 2208
        NeuMoZy19(5, 8) = 2109
        NeuMoZy19(5, 9) = 2010
        NeuMoZy19(5, 10) = 1911
        NeuMoZy19(5, 11) = 1812
        NeuMoZy19(5, 12) = 0
        NeuMoZy19(6, 0) = 1701
        NeuMoZy19(6, 1) = 1502
        NeuMoZy19(6, 2) = 1703
        NeuMoZy19(6, 3) = 1504
        NeuMoZy19(6, 4) = 1505
        NeuMoZy19(6, 5) = 1306
        NeuMoZy19(6, 6) = 1307
        NeuMoZy19(6, 7) = 1108
        NeuMoZy19(6, 8) = 1009
        NeuMoZy19(6, 9) = 910
        NeuMoZy19(6, 10) = 811
        NeuMoZy19(6, 11) = 712
        NeuMoZy19(6, 12) = 0
        NeuMoZy19(7, 0) = 601
        NeuMoZy19(7, 1) = 402
        NeuMoZy19(7, 2) = 603
        NeuMoZy19(7, 3) = 504
        NeuMoZy19(7, 4) = 405
        NeuMoZy19(7, 5) = 306
        NeuMoZy19(7, 6) = 207
        NeuMoZy19(7, 7) = 108
        NeuMoZy19(7, 8) = 3008
        NeuMoZy19(7, 9) = 2909
        NeuMoZy19(7, 10) = 2810
        NeuMoZy19(7, 11) = 2711
        NeuMoZy19(7, 12) = 2612
        NeuMoZy19(8, 0) = 2501
        NeuMoZy19(8, 1) = 2302
        NeuMoZy19(8, 2) = 2503
        NeuMoZy19(8, 3) = 2304
        NeuMoZy19(8, 4) = 2305
        NeuMoZy19(8, 5) = 2106
        NeuMoZy19(8, 6) = 2107
        NeuMoZy19(8, 7) = 1908
        NeuMoZy19(8, 8) = 1809
        NeuMoZy19(8, 9) = 1710
        NeuMoZy19(8, 10) = 1611
        NeuMoZy19(8, 11) = 1512
        NeuMoZy19(8, 12) = 0
        NeuMoZy19(9, 0) = 1401
        NeuMoZy19(9, 1) = 1202
        NeuMoZy19(9, 2) = 1403
        NeuMoZy19(9, 3) = 1204
        NeuMoZy19(9, 4) = 1205
        NeuMoZy19(9, 5) = 1006
        NeuMoZy19(9, 6) = 1007
        NeuMoZy19(9, 7) = 808
        NeuMoZy19(9, 8) = 709
        NeuMoZy19(9, 9) = 610
        NeuMoZy19(9, 10) = 511
        NeuMoZy19(9, 11) = 412
        NeuMoZy19(9, 12) = 0
        NeuMoZy19(10, 0) = 301
        NeuMoZy19(10, 1) = 202
        NeuMoZy19(10, 2) = 303
        NeuMoZy19(10, 3) = 204
        NeuMoZy19(10, 4) = 105
        NeuMoZy19(10, 5) = 3105
        NeuMoZy19(10, 6) = 2906
        NeuMoZy19(10, 7) = 2907
        NeuMoZy19(10, 8) = 2708
        NeuMoZy19(10, 9) = 2609
        NeuMoZy19(10, 10) = 2510
        NeuMoZy19(10, 11) = 2411
        NeuMoZy19(10, 12) = 2312
        NeuMoZy19(11, 0) = 2201
        NeuMoZy19(11, 1) = 2002
        NeuMoZy19(11, 2) = 2203
        NeuMoZy19(11, 3) = 2004
        NeuMoZy19(11, 4) = 2005
        NeuMoZy19(11, 5) = 1806
        NeuMoZy19(11, 6) = 1807
        NeuMoZy19(11, 7) = 1608
        NeuMoZy19(11, 8) = 1509
        NeuMoZy19(11, 9) = 1410
        NeuMoZy19(11, 10) = 1311
        NeuMoZy19(11, 11) = 1212
        NeuMoZy19(11, 12) = 0
        NeuMoZy19(12, 0) = 1101
        NeuMoZy19(12, 1) = 902
        NeuMoZy19(12, 2) = 1103
        NeuMoZy19(12, 3) = 904
        NeuMoZy19(12, 4) = 905
        NeuMoZy19(12, 5) = 706
        NeuMoZy19(12, 6) = 707
        NeuMoZy19(12, 7) = 508
        NeuMoZy19(12, 8) = 409
        NeuMoZy19(12, 9) = 310
        NeuMoZy19(12, 10) = 211
        NeuMoZy19(12, 11) = 112
        NeuMoZy19(12, 12) = 3112
        NeuMoZy19(13, 0) = 3001
        NeuMoZy19(13, 1) = 2802
        NeuMoZy19(13, 2) = 3003
        NeuMoZy19(13, 3) = 2804
        NeuMoZy19(13, 4) = 2805
        NeuMoZy19(13, 5) = 2606
        NeuMoZy19(13, 6) = 2607
        NeuMoZy19(13, 7) = 2408
        NeuMoZy19(13, 8) = 2309
        NeuMoZy19(13, 9) = 2210
        NeuMoZy19(13, 10) = 2111
        NeuMoZy19(13, 11) = 2012
        NeuMoZy19(13, 12) = 0
        NeuMoZy19(14, 0) = 1901
        NeuMoZy19(14, 1) = 1702
        NeuMoZy19(14, 2) = 1903
        NeuMoZy19(14, 3) = 1704
        NeuMoZy19(14, 4) = 1705
        NeuMoZy19(14, 5) = 1506
        NeuMoZy19(14, 6) = 1507
        NeuMoZy19(14, 7) = 1308
        NeuMoZy19(14, 8) = 1209
        NeuMoZy19(14, 9) = 1110
        NeuMoZy19(14, 10) = 1011
        NeuMoZy19(14, 11) = 912
        NeuMoZy19(14, 12) = 0
        NeuMoZy19(15, 0) = 801
        NeuMoZy19(15, 1) = 602
        NeuMoZy19(15, 2) = 803
        NeuMoZy19(15, 3) = 604
        NeuMoZy19(15, 4) = 605
        NeuMoZy19(15, 5) = 406
        NeuMoZy19(15, 6) = 407
        NeuMoZy19(15, 7) = 208
        NeuMoZy19(15, 8) = 109
        NeuMoZy19(15, 9) = 110
        NeuMoZy19(15, 10) = 3010
        NeuMoZy19(15, 11) = 2911
        NeuMoZy19(15, 12) = 2812
        NeuMoZy19(16, 0) = 2701
        NeuMoZy19(16, 1) = 2502
        NeuMoZy19(16, 2) = 2703
        NeuMoZy19(16, 3) = 2504
        NeuMoZy19(16, 4) = 2505
        NeuMoZy19(16, 5) = 2306
        NeuMoZy19(16, 6) = 2307
        NeuMoZy19(16, 7) = 2108
        NeuMoZy19(16, 8) = 2009
        NeuMoZy19(16, 9) = 1910
        NeuMoZy19(16, 10) = 1811
        NeuMoZy19(16, 11) = 1712
        NeuMoZy19(16, 12) = 0
        NeuMoZy19(17, 0) = 1601
        NeuMoZy19(17, 1) = 1402
        NeuMoZy19(17, 2) = 1603
        NeuMoZy19(17, 3) = 1404
        NeuMoZy19(17, 4) = 1405
        NeuMoZy19(17, 5) = 1206
        NeuMoZy19(17, 6) = 1207
        NeuMoZy19(17, 7) = 1008
        NeuMoZy19(17, 8) = 909
        NeuMoZy19(17, 9) = 810
        NeuMoZy19(17, 10) = 711
        NeuMoZy19(17, 11) = 612
        NeuMoZy19(17, 12) = 0
        NeuMoZy19(18, 0) = 501
        NeuMoZy19(18, 1) = 302
        NeuMoZy19(18, 2) = 503
        NeuMoZy19(18, 3) = 404
        NeuMoZy19(18, 4) = 305
        NeuMoZy19(18, 5) = 206
        NeuMoZy19(18, 6) = 107
        NeuMoZy19(18, 7) = 3007
        NeuMoZy19(18, 8) = 2808
        NeuMoZy19(18, 9) = 2709
        NeuMoZy19(18, 10) = 2610
        NeuMoZy19(18, 11) = 2511
        NeuMoZy19(18, 12) = 2412

        ' Festzahlen-Tabelle
        ' Zeile = Goldene Zahl - 1, Spalte = Sonntagsbuchstabe - 1
        Festzahlen(0, 0) = 19 : Festzahlen(0, 1) = 20 : Festzahlen(0, 2) = 21
        Festzahlen(0, 3) = 22 : Festzahlen(0, 4) = 16 : Festzahlen(0, 5) = 17
        Festzahlen(0, 6) = 18
        Festzahlen(1, 0) = 5 : Festzahlen(1, 1) = 6 : Festzahlen(1, 2) = 7
        Festzahlen(1, 3) = 8 : Festzahlen(1, 4) = 9 : Festzahlen(1, 5) = 10
        Festzahlen(1, 6) = 11
        Festzahlen(2, 0) = 26 : Festzahlen(2, 1) = 27 : Festzahlen(2, 2) = 28
        Festzahlen(2, 3) = 29 : Festzahlen(2, 4) = 30 : Festzahlen(2, 5) = 24
        Festzahlen(2, 6) = 25
        Festzahlen(3, 0) = 19 : Festzahlen(3, 1) = 13 : Festzahlen(3, 2) = 14
        Festzahlen(3, 3) = 15 : Festzahlen(3, 4) = 16 : Festzahlen(3, 5) = 17
        Festzahlen(3, 6) = 18
        Festzahlen(4, 0) = 5 : Festzahlen(4, 1) = 6 : Festzahlen(4, 2) = 7
        Festzahlen(4, 3) = 8 : Festzahlen(4, 4) = 2 : Festzahlen(4, 5) = 3
        Festzahlen(4, 6) = 4
        Festzahlen(5, 0) = 26 : Festzahlen(5, 1) = 27 : Festzahlen(5, 2) = 21
        Festzahlen(5, 3) = 22 : Festzahlen(5, 4) = 23 : Festzahlen(5, 5) = 24
        Festzahlen(5, 6) = 25
        Festzahlen(6, 0) = 12 : Festzahlen(6, 1) = 13 : Festzahlen(6, 2) = 14
        Festzahlen(6, 3) = 15 : Festzahlen(6, 4) = 16 : Festzahlen(6, 5) = 10
        Festzahlen(6, 6) = 11
        Festzahlen(7, 0) = 33 : Festzahlen(7, 1) = 34 : Festzahlen(7, 2) = 35
        Festzahlen(7, 3) = 29 : Festzahlen(7, 4) = 30 : Festzahlen(7, 5) = 31
        Festzahlen(7, 6) = 32
        Festzahlen(8, 0) = 19 : Festzahlen(8, 1) = 20 : Festzahlen(8, 2) = 21
        Festzahlen(8, 3) = 22 : Festzahlen(8, 4) = 23 : Festzahlen(8, 5) = 24
        Festzahlen(8, 6) = 18
        Festzahlen(9, 0) = 12 : Festzahlen(9, 1) = 13 : Festzahlen(9, 2) = 7
        Festzahlen(9, 3) = 8 : Festzahlen(9, 4) = 9 : Festzahlen(9, 5) = 10
        Festzahlen(9, 6) = 11
        Festzahlen(10, 0) = 26 : Festzahlen(10, 1) = 27 : Festzahlen(10, 2) = 28
        Festzahlen(10, 3) = 29 : Festzahlen(10, 4) = 30 : Festzahlen(10, 5) = 31
        Festzahlen(10, 6) = 32
        Festzahlen(11, 0) = 19 : Festzahlen(11, 1) = 20 : Festzahlen(11, 2) = 21
        Festzahlen(11, 3) = 15 : Festzahlen(11, 4) = 16 : Festzahlen(11, 5) = 17
        Festzahlen(11, 6) = 18
        Festzahlen(12, 0) = 5 : Festzahlen(12, 1) = 6 : Festzahlen(12, 2) = 7
        Festzahlen(12, 3) = 8 : Festzahlen(12, 4) = 9 : Festzahlen(12, 5) = 10
        Festzahlen(12, 6) = 4
        Festzahlen(13, 0) = 26 : Festzahlen(13, 1) = 27 : Festzahlen(13, 2) = 28
        Festzahlen(13, 3) = 29 : Festzahlen(13, 4) = 23 : Festzahlen(13, 5) = 24
        Festzahlen(13, 6) = 25
        Festzahlen(14, 0) = 12 : Festzahlen(14, 1) = 13 : Festzahlen(14, 2) = 14
        Festzahlen(14, 3) = 15 : Festzahlen(14, 4) = 16 : Festzahlen(14, 5) = 17
        Festzahlen(14, 6) = 18
        Festzahlen(15, 0) = 5 : Festzahlen(15, 1) = 6 : Festzahlen(15, 2) = 7
        Festzahlen(15, 3) = 1 : Festzahlen(15, 4) = 2 : Festzahlen(15, 5) = 3
        Festzahlen(15, 6) = 4
        Festzahlen(16, 0) = 26 : Festzahlen(16, 1) = 20 : Festzahlen(16, 2) = 21
        Festzahlen(16, 3) = 22 : Festzahlen(16, 4) = 23 : Festzahlen(16, 5) = 24
        Festzahlen(16, 6) = 25
        Festzahlen(17, 0) = 12 : Festzahlen(17, 1) = 13 : Festzahlen(17, 2) = 14
        Festzahlen(17, 3) = 15 : Festzahlen(17, 4) = 9 : Festzahlen(17, 5) = 10
        Festzahlen(17, 6) = 11
        Festzahlen(18, 0) = 33 : Festzahlen(18, 1) = 34 : Festzahlen(18, 2) = 28
        Festzahlen(18, 3) = 29 : Festzahlen(18, 4) = 30 : Festzahlen(18, 5) = 31
        Festzahlen(18, 6) = 32

        ' Indexed by golden number − 1 in MittAltKal, like the rows of NeuMoZy19 and Festzahlen.
        Epakte(0) = 30 : Epakte(1) = 11 : Epakte(2) = 22
        Epakte(3) = 3 : Epakte(4) = 14 : Epakte(5) = 25
        Epakte(6) = 6 : Epakte(7) = 17 : Epakte(8) = 28
        Epakte(9) = 9 : Epakte(10) = 20 : Epakte(11) = 1
        Epakte(12) = 12 : Epakte(13) = 23 : Epakte(14) = 4
        Epakte(15) = 15 : Epakte(16) = 26 : Epakte(17) = 7
        Epakte(18) = 18

        ' Monatslängen im regelmäßigen jüdischen Gemeinjahr
        RGJahr = New Byte(12) {}
        ' Index 0 is zero so that Jued1TaMo, which adds entries 0..MoNo − 1, yields the days
        ' before month MoNo. MoNo = 1 adds nothing and stays on New Year's day.
        RGJahr(0) = 0
        RGJahr(1) = 30
        RGJahr(2) = 29
        RGJahr(3) = 30
        RGJahr(4) = 29
        RGJahr(5) = 30
        RGJahr(6) = 29
        RGJahr(7) = 30
        RGJahr(8) = 29
        RGJahr(9) = 30
        RGJahr(10) = 29
        RGJahr(11) = 30
        RGJahr(12) = 29

        ' Monatslängen im vollständigen jüdischen Gemeinjahr
        VGJahr = New Byte(12) {}
        VGJahr(0) = 0
        VGJahr(1) = 30
        ' A full year differs from a regular one only here: month 2 has 30 days instead of 29.
        VGJahr(2) = 30
        VGJahr(3) = 30
        VGJahr(4) = 29
        VGJahr(5) = 30
        VGJahr(6) = 29
        VGJahr(7) = 30
        VGJahr(8) = 29
        VGJahr(9) = 30
        VGJahr(10) = 29
        VGJahr(11) = 30
        VGJahr(12) = 29

        ' Monatslängen im mangelhaften jüdischen Gemeinjahr
        MGJahr = New Byte(12) {}
        MGJahr(0) = 0
        MGJahr(1) = 30
        MGJahr(2) = 29
        ' A deficient year differs from a regular one only here: month 3 has 29 days instead of
        ' 30.
        MGJahr(3) = 29
        MGJahr(4) = 29
        MGJahr(5) = 30
        MGJahr(6) = 29
        MGJahr(7) = 30
        MGJahr(8) = 29
        MGJahr(9) = 30
        MGJahr(10) = 29
        MGJahr(11) = 30
        MGJahr(12) = 29

        ' Monatslängen im regelmäßigen jüdischen Schaltjahr
        RSJahr = New Byte(13) {}
        ' Leap-year tables have one more month. Compared with RGJahr, an extra 30-day month sits
        ' at index 6, and indices 7..13 repeat RGJahr(6..12).
        RSJahr(0) = 0
        RSJahr(1) = 30
        RSJahr(2) = 29
        RSJahr(3) = 30
        RSJahr(4) = 29
        RSJahr(5) = 30
        RSJahr(6) = 30
        RSJahr(7) = 29
        RSJahr(8) = 30
        RSJahr(9) = 29
        RSJahr(10) = 30
        RSJahr(11) = 29
        RSJahr(12) = 30
        RSJahr(13) = 29

        ' Monatslängen im vollständigen jüdischen Schaltjahr
        VSJahr = New Byte(13) {}
        VSJahr(0) = 0
        VSJahr(1) = 30
        VSJahr(2) = 30
        VSJahr(3) = 30
        VSJahr(4) = 29
        VSJahr(5) = 30
        VSJahr(6) = 30
        VSJahr(7) = 29
        VSJahr(8) = 30
        VSJahr(9) = 29
        VSJahr(10) = 30
        VSJahr(11) = 29
        VSJahr(12) = 30
        VSJahr(13) = 29

        ' Monatslängen im mangelhaften jüdischen Schaltjahr
        MSJahr = New Byte(13) {}
        MSJahr(0) = 0
        MSJahr(1) = 30
        MSJahr(2) = 29
        MSJahr(3) = 29
        MSJahr(4) = 29
        MSJahr(5) = 30
        MSJahr(6) = 30
        MSJahr(7) = 29
        MSJahr(8) = 30
        MSJahr(9) = 29
        MSJahr(10) = 30
        MSJahr(11) = 29
        MSJahr(12) = 30
        MSJahr(13) = 29

        ' Anzahl der Tage in den Monaten
        TagiMonat = New Byte(11) {}
        ' February holds 28 days. Each caller adds the leap day itself by its own calendar's rule.
        TagiMonat(0) = 31
        TagiMonat(1) = 28
        TagiMonat(2) = 31
        TagiMonat(3) = 30
        TagiMonat(4) = 31
        TagiMonat(5) = 30
        TagiMonat(6) = 31
        TagiMonat(7) = 31
        TagiMonat(8) = 30
        TagiMonat(9) = 31
        TagiMonat(10) = 30
        TagiMonat(11) = 31

        ' Resttage bis zum Jahresende nach Monaten
        ReJaTage = New Short(11) {}
        ' ReJaTage(m) = 365 − SuMoTage(m), the days from the first of month m + 1 through 31
        ' December. The BC paths use it to count backwards from a year's end.
        ReJaTage(0) = 365
        ReJaTage(1) = 334
        ReJaTage(2) = 306
        ReJaTage(3) = 275
        ReJaTage(4) = 245
        ReJaTage(5) = 214
        ReJaTage(6) = 184
        ReJaTage(7) = 153
        ReJaTage(8) = 122
        ReJaTage(9) = 92
        ReJaTage(10) = 61
        ReJaTage(11) = 31

        ' Summe der Tage vor dem Monat im Normaljahr
        SuMoTage = New Short(11) {}
        ' Cumulative days before each month in a common year, e.g. SuMoTage(2) = 59 for 1 March.
        ' Callers add the leap correction themselves.
        SuMoTage(0) = 0
        SuMoTage(1) = 31
        SuMoTage(2) = 59
        SuMoTage(3) = 90
        SuMoTage(4) = 120
        SuMoTage(5) = 151
        SuMoTage(6) = 181
        SuMoTage(7) = 212
        SuMoTage(8) = 243
        SuMoTage(9) = 273
        SuMoTage(10) = 304
        SuMoTage(11) = 334

        ' Monatsnamen
        MonNamK = New String(11) {}
        ' Indexed by month − 1. JuGrAllgemKal uses these when its MonNam argument is non-zero.
        MonNamK(0) = "Jan"
        MonNamK(1) = "Feb"
        MonNamK(2) = "Mrz"
        MonNamK(3) = "Apr"
        MonNamK(4) = "Mai"
        MonNamK(5) = "Jun"
        MonNamK(6) = "Jul"
        MonNamK(7) = "Aug"
        MonNamK(8) = "Sep"
        MonNamK(9) = "Okt"
        MonNamK(10) = "Nov"
        MonNamK(11) = "Dez"

        '  Tagesnummern des gültigen Französischen-Republikanischen-Kalenders
        BeginnFRK = 2375840
        EndeFRK = 2380699
        FRKBeginn = 17920922
        FRKEnde = 18051231

        '  Greg. Beginn 15.10.1582 intern
        GregKalBeginnDat = 15821015
        '  Hedschra-Tag
        HedschraTag = 1948440
        IslamKalBeginnDat = 6220716
        '  Islamische Monate: ungerade Monate haben 30, gerade 29 Tage
        IslamMoLa = New Byte(11) {}
        IslamMoLa(0) = 30
        IslamMoLa(1) = 29
        IslamMoLa(2) = 30
        IslamMoLa(3) = 29
        IslamMoLa(4) = 30
        IslamMoLa(5) = 29
        IslamMoLa(6) = 30
        IslamMoLa(7) = 29
        IslamMoLa(8) = 30
        IslamMoLa(9) = 29
        IslamMoLa(10) = 30
        IslamMoLa(11) = 29
        ' erstes jul./greg. Jahr des Islamischen Kalenders
        IslKalBegJahr = 623
        '  höchstes islamisches Jahr intern
        IslMaxJahr = 3483
        '  höchste Jüdische Jahreszahl intern
        JuedMaxJahrIntern = 7762
        JuedKalADat = 41610101
        '  größte Greg.Jahresanzahl intern
        JuedGregMaxJahrIntern = 4001
        JuedKalAJahr = 4161
        JuedKalJulA = 401
        JuedKalAGregDat = 53430119
        JuedMaxToGreg = 77610322
        JuedMaxToJul = 77610420
        ' Monatslängen
        JuedMoLa = New Byte(13) {}
        ' Base lengths of Jewish months 1..14, indexed by month − 1. Callers lengthen month 2 in
        ' full years and shorten month 3 in deficient years. Month 6 is used only in common years,
        ' months 7 and 8 only in leap years.
        JuedMoLa(0) = 30
        JuedMoLa(1) = 29
        JuedMoLa(2) = 30
        JuedMoLa(3) = 29
        JuedMoLa(4) = 30
        JuedMoLa(5) = 29
        JuedMoLa(6) = 30
        JuedMoLa(7) = 29
        JuedMoLa(8) = 30
        JuedMoLa(9) = 29
        JuedMoLa(10) = 30
        JuedMoLa(11) = 29
        JuedMoLa(12) = 30
        JuedMoLa(13) = 29
        JulEndToGreg = 40001203
        JulMaxJahrMittAlt = 1700
        KalEndeDatum = 40011231
        '  Maximaler Fehlercode (Luach)
        LuachMaxErr = -4
        '  Max. Jahr im Julianischen/Gregorianischen Kalender
        MaxJuGrJahr = 4001
        '  max.Jahr Mondberechnung
        MaxMondJahr = 2100
        '  max.Ramadanjahr
        MaxRamadanJahr = 4000
        '  kleinstes Jahr v.Chr. im Julianischen Kalender
        MinJulJahr = 4713
        '  Maxtage in Jul. o. Greg.
        MaxTageGreg = 3182760
        MaxTageJul = 3182788
        MondMonat = 29.53059F
        NicaJahr = 326
        '  Maximaler Fehlercode (PLAUSIBI-Check)
        PlausiMaxErr = -7
        '  1 Tag in sek
        SekimTag = 86400
        '  Tagesnummern von Stichtagen
        TagNo010101 = 1721424
        TagNo1011581 = 2298519
        TagNo1011601 = 2305824
        TagNo15101582 = 2299161
        ' Bezugstag für das Mondalter
        TagNo2303323 = 1839115

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and the first failure wins. The date composed as JJJJMMTT is
    ''' compared with the calendar bounds before the month is checked, so 15821301 passes the lower
    ''' bound and then fails with -4. For 29 February the divisible-by-4 test comes first: 29.2.1901
    ''' gives -5, 29.2.1900 gives -6 and 29.2.2000 gives 0. TagiMonat is indexed only after the
    ''' month is known to be 1..12.
    ''' </summary>
    Public Function GregPlausi(Tag As Short, Monat As Short, Jahr As Short) As Short
    '
    '  Gregorianischer Datumscheck
    '  Parameter: GregPlausi(Tag,Monat,Jahr)
    '  Returncodes:
    '     0 - o.k.
    ' -1  ungültiger Datumsaufbau / kein positiver Wert
    ' -2  zu kleine Jahreszahl
    ' -3  zu große Jahreszahl
    ' -4  Monat mehr als 12
    ' -5  Februar,Tag 29, aber kein Schaltjahr
    ' -6  Februar,Tag 29, Jahr durch 100 teilbar
    ' -7  zu großer Tag
    '

        ' Negativer Datumsaufbau
        If Jahr <= 0 Or Monat <= 0 Or Tag <= 0 Then
            Return -1
        End If

        ' Zu kleine Jahreszahl
        If Jahr * 10000 + Monat * 100 + Tag < GregKalBeginnDat Then
            Return -2
        End If

        ' Zu große Jahreszahl
        If Jahr * 10000 + Monat * 100 + Tag > KalEndeDatum Then
            Return -3
        End If

        ' Monat mehr als 12
        If Monat > 12 Then
            Return -4
        End If

        ' Februar,Tag 29 und Jahr nicht durch 4 teilbar
        If Monat = 2 And Tag = 29 And Not (Jahr Mod 4 = 0) Then
            Return -5
        End If

        ' Februar,Tag 29 und Jahr durch 400 teilbar => kein Fehler
        If Monat = 2 And Tag = 29 And Jahr Mod 400 = 0 Then
            ' Returning here keeps the century rule below from rejecting 1600 or 2000.
            Return 0
        End If

        ' Februar,Tag 29 und Jahr durch 100 teilbar => Fehler
        If Monat = 2 And Tag = 29 And Jahr Mod 100 = 0 Then
            Return -6
        End If

        ' Februar, Tag 29, Jahr durch 4 teilbar => kein Fehler
        If Monat = 2 And Tag = 29 Then Return 0
        '  zu großer Tag
        If Tag > TagiMonat(Monat - 1) Then
            Return -7
        End If
        '  o.k
        Return 0

    End Function

    '
    ' Tagesnummer berechnen
    '
    Public Function JuGrTage(Datin As Integer, JulGreg As Boolean) As Integer
        ' aufgeteiltes Datum
        Dim Jahr, Monat, Tag As Short
        ' Tagesnummer
        Dim RT As Integer
        ' Plausicheck Gregorianisches Datum
        Dim rc As Short
        ' Schalttag
        Dim AD As Short
        ' Returns a day number on a scale where Julian 1.1.1 is TagNo010101, or a negative code
        ' with the same meanings as in GregPlausi. With JulGreg True the input is Julian, and a
        ' negative Datin marks a BC date. With False it is Gregorian, must pass GregPlausi, and is
        ' counted from TagNo15101582.
        If JulGreg Then
            '  negative Datumseingabe (v.Chr.) mit True gekennzeichnet
            Dim BCEKz As Boolean = False
            If Datin < 0 Then
                ' A BC date arrives negated, e.g. -11231 for 31 December of 1 BC. The sign is
                ' removed so the same split works, and BCEKz carries it into the checks below.
                Datin = -Datin : BCEKz = True
            End If
            ' Datum aufteilen
            Jahr = CShort(Datin \ 10000)
            ' Datin \ 10000 is the year, and the last four digits split into month (\ 100) and day
            ' (Mod 100).
            Tag = CShort(Datin Mod 10000)
            Monat = CShort(Tag \ 100)
            Tag = CShort(Tag Mod 100)
            ' Plausicheck
            If Jahr <= 0 Or Monat <= 0 Or Tag <= 0 Then
                'Negativer Datumsaufbau
                Return -1
            End If
            If Monat > 12 Then
                'Monat mehr als 12
                Return -4
            End If
            ' AD years are leap when divisible by 4. BC years are leap when year − 1 is, so 1, 5
            ' and 9 BC are leap years in this numbering.
            If Not BCEKz Then
                'Monat 2, Tag 29 und Jahr nicht durch 4 teilbar
                If Monat = 2 And Tag = 29 And (Not (Jahr Mod 4 = 0)) Then Return -5
                ' zu große Jahreszahl
                If Jahr > MaxJuGrJahr Then
                    Return -3
                End If
            Else
                'Monat 2, Tag 29 und (Jahr - 1) nicht durch 4 teilbar
                If Monat = 2 And Tag = 29 And (Not ((Jahr - 1) Mod 4 = 0)) Then Return -5
                ' zu kleine Jahreszahl
                If Jahr > MinJulJahr Then
                    ' For BC dates a larger year lies further back, so exceeding MinJulJahr is the
                    ' lower limit.
                    Return -2
                End If
            End If

            ' zu großer Tag
            If Monat = 2 And Tag = 29 Then
                'kein Fehler
            ElseIf Tag > TagiMonat(Monat - 1) Then
                Return -7
            End If
            If Not BCEKz Then
                ' Bisherige Jahre * 365 + Schalttage + Tage vor dem Monat
                RT = (Jahr - 1) * 365 + (Jahr - 1) \ 4 + SuMoTage(Monat - 1)
                ' Schaltjahr und Monat > Feb, dann 1 Tag dazu
                If Jahr Mod 4 = 0 And Monat > 2 Then RT = RT + 1
                ' Example 1.3.4: RT = 3·365 + 0 + 59 = 1154, plus 1 for the leap year gives 1155,
                ' so the result is TagNo010101 + 1155. 1.1.1 gives exactly TagNo010101.
                Return TagNo010101 + RT + Tag - 1
            End If
            ' Datum ist negativ (v.Chr.)
            If BCEKz Then
                ' BC dates count back from TagNo010101: RT is the whole later years plus the days
                ' from the given month to the year's end. Example 31.12.1 BC: RT = 0 + 0 + 31 + 1
                ' = 32, the leap correction makes 31, and the result is TagNo010101 − 1. 1.1.1 BC
                ' gives TagNo010101 − 366.
                RT = (Jahr - 1) * 365 + (Jahr - 1) \ 4 + ReJaTage(Monat - 1) + 1
                If (Jahr - 1) Mod 4 = 0 And Monat > 2 Then RT = RT - 1
                Return TagNo010101 - (RT - Tag + 1)
            End If

        Else
            ' Datum splitten
            Jahr = CShort(Datin \ 10000)
            ' The Gregorian branch splits Datin again. GregPlausi also enforces the lower limit
            ' 15.10.1582, so every date below is at least that day.
            Tag = CShort(Datin Mod 10000)
            Monat = CShort(Tag \ 100)
            Tag = CShort(Tag Mod 100)

            '  PlausiCheck
            rc = GregPlausi(Tag, Monat, Jahr)
            If rc < 0 Then Return rc
            '  15.10.1582 - 31.12.1582
            If Datin < 15830101 Then
                ' Dates in the rest of 1582 are counted from TagNo15101582: 16 days lead to 31
                ' October, so 1 November is +17 and 1 December is +47.
                RT = 0
                If Monat = 10 Then RT = TagNo15101582 + (Tag - 15)
                If Monat = 11 Then RT = TagNo15101582 + 16 + Tag
                If Monat = 12 Then RT = TagNo15101582 + 46 + Tag
                Return (RT)
            End If

            '  ab 1.1.1583
            RT = (Jahr - 1583) * 365 + (Jahr - 1581) \ 4 - (Jahr - 1501) \ 100 + (Jahr - 1201) \ 400 + SuMoTage(Monat - 1)
            ' Schalttag ermitteln
            AD = 0
            ' RT so far holds whole years since 1583, leap days by the 4, 100 and 400 rules, and
            ' the days before the month. AD adds the current year's leap day, but only after
            ' February.
            If Jahr Mod 4 = 0 And Monat > 2 Then AD = 1
            If Jahr Mod 100 = 0 And Monat > 2 Then AD = 0
            If Jahr Mod 400 = 0 And Monat > 2 Then AD = 1
            ' The 77 covers 16.10. to 31.12.1582. Example 1.1.1583: every year term is zero, so
            ' the result is TagNo15101582 + 1 + 77, the 78th day after 15 October and one day
            ' after the 1582 branch's 31 December (+77).
            RT = RT + Tag + AD + TagNo15101582 + 77
            Return RT
        End If
    End Function

    ''' <summary>
    ''' Turns a day number on JuGrTage's scale back into a JJJJMMTT date, negated for BC in the
    ''' Julian case. Julian output splits the count into 4-year blocks of 1461 days. Gregorian
    ''' output first splits it into 400-year cycles of 146097 days and centuries of 36524 days.
    ''' Jahre400 ends up holding completed years. A remainder of zero at any level means the last
    ''' day of the preceding block.
    ''' </summary>
    Public Function JuGrTageDatum(Tagesno As Integer, JulGreg As Boolean) As Integer
    '  wandelt eine TagesNo in ein jul. oder greg. Datum
    '

        Dim MoLa() As Short
        Dim Jahre100 As Integer
        Dim ii As Short
        Dim Jahre400, Monat As Integer
        Dim Rstat1 As Short
        Dim Tag, t1, SumJahre, Rest2, t2, Rest, Jahre4, JaTage, Rest3 As Integer
        Dim jaProRunde400 As Short = 1461
        Dim TageJh100 As Integer = 36524
        Dim TageJh400 As Integer = 146097
        Dim SchaltKz As Boolean
        Dim ErsteJahre As Integer
        MoLa = New Short(11) {}

        '  Plausicheck
        If JulGreg Then
            If (Tagesno > MaxTageJul) Or (Tagesno < 0) Then Return -1
        Else
            If (Tagesno > MaxTageGreg) Or (Tagesno < 0) Then Return -1
            ' gregorianisch  < Nulltag
            If Tagesno < TagNo15101582 Then Return -2
            ' gregorianisch  Nulltag
            If Tagesno = TagNo15101582 Then Return 15821015
        End If

        If JulGreg Then
            ' Datum in Julianischen Tagen
            Monat = 0 : Tag = 0
            Jahre400 = 0
            ' SchaltKz serves as the BC flag here. It stays True for day numbers below
            ' TagNo010101.
            SchaltKz = True
            If Tagesno >= TagNo010101 Then
                ' positive Tagesnummer, auf 1.1.1 beziehen
                Tagesno = Tagesno - TagNo010101 + 1
                SchaltKz = False
            End If
            If Not SchaltKz Then
                ' Each 1461-day block is four Julian years, the fourth one a leap year.
                Jahre400 = (Tagesno \ jaProRunde400) * 4
                Rest3 = Tagesno Mod jaProRunde400
                ' A remainder of 0 is the block's last day, 31 December of its leap year. Count
                ' 1461 gives 31.12.4.
                If Rest3 = 0 Then
                    Jahre400 = Jahre400 - 1
                    Monat = 12
                    Tag = 31
                Else
                    Jahre4 = Rest3 \ 365
                    Jahre400 = Jahre400 + Jahre4
                    JaTage = Rest3 Mod 365
                    ' JaTage = 0 is the last day of year Jahre4. If that is the block's fourth
                    ' year, day 365 is 30 December of a leap year. Example count 1460: Jahre4 = 4,
                    ' JaTage = 0, result 30.12.4. Count 365 gives 31.12.1.
                    If JaTage = 0 Then
                        Jahre400 = Jahre400 - 1
                        Monat = 12
                        Tag = 31
                        If Jahre4 = 4 Then Tag = 30
                    Else
                        ' Schaltjahr?
                        Rstat1 = 0
                        ' The year being filled is Jahre400 + 1. When it is divisible by 4, every
                        ' month start from March on moves up by one.
                        If (Jahre400 + 1) Mod 4 = 0 Then Rstat1 = 1
                        MoLa(0) = 0 : MoLa(1) = 31
                        For ii = 2 To 11
                            MoLa(ii) = SuMoTage(ii) + Rstat1
                        Next ii
                        ' Searches from December down for the first month start below JaTage.
                        ' Count 1 gives month 1, day 1 because MoLa(0) = 0.
                        For ii = 11 To 0 Step -1
                            If JaTage > MoLa(ii) Then
                                Monat = ii + 1
                                Tag = JaTage - MoLa(ii)
                                Exit For
                            End If
                        Next ii
                    End If
                End If
            Else
                '  Negative TageNo (v.Chr.)
                Tagesno = TagNo010101 - Tagesno
                ' Tagesno now counts days back from TagNo010101, so 1 is 31.12.1 BC. The 366 days
                ' of 1 BC are peeled off first. The older years then fall into 1461-day blocks
                ' whose leap year is the oldest: 2, 3, 4 and 5 BC.
                If Tagesno - 366 > 0 Then
                    Tagesno = Tagesno - 366 : Jahre400 = 1
                Else
                    ' Days inside 1 BC go straight to the month search with Jahre400 = 0.
                    JaTage = Tagesno
                    GoTo cont1
                End If

                Jahre400 = Jahre400 + (Tagesno \ jaProRunde400) * 4
                Rest3 = Tagesno Mod jaProRunde400
                ' A remainder of 0 ends exactly on a block's far boundary, 1 January of its oldest
                ' year. Example: 366 + 1461 days back gives Jahre400 = 5, so 1.1.5 BC.
                If Rest3 = 0 Then
                    Monat = 1 : Tag = 1
                    GoTo cont2
                End If
                Jahre400 = Jahre400 + Rest3 \ 365
                JaTage = Rest3 Mod 365
cont1:
                ' Rest3 = 1460 counts four whole years but lands inside the leap year at the
                ' block's far end. Stepping back one year with JaTage = 365 lets the month search
                ' find 2 January of that leap year.
                If JaTage = 0 And (Jahre400 - 1) Mod 4 = 0 Then
                    ' vorheriges Schaltjahr
                    Jahre400 = Jahre400 - 1 : JaTage = 365
                End If

                If JaTage = 0 Then
                    Monat = 1 : Tag = 1
                    GoTo cont2
                End If

                Rstat1 = 0
                ' Rstat1 = 1 adds one day to the remaining-day totals of January and February,
                ' which are the months before the leap day.
                If Jahre400 = 1 Or Jahre400 Mod 4 = 0 Then Rstat1 = 1

                For ii = 0 To 11
                    MoLa(ii) = ReJaTage(ii)
                Next ii
                If Rstat1 = 1 Then
                    MoLa(0) = MoLa(0) + 1 : MoLa(1) = MoLa(1) + 1
                End If

                ' The target month is the latest one, counted from December back, whose
                ' remaining-days total still covers JaTage. The day is counted down from that
                ' total. Example: one day back, 1 ≤ 31 for December, so Tag = 31 − 1 + 1 = 31,
                ' giving −11231.
                For ii = 11 To 0 Step -1
                    If JaTage <= MoLa(ii) Then
                        Monat = ii + 1
                        Exit For
                    End If
                Next ii
                Tag = MoLa(Monat - 1) - JaTage + 1
            End If
            ' Turns completed years into the year number. The GoTo cont2 exits skip this because
            ' they already hold the year itself.
            Jahre400 = Jahre400 + 1
cont2:
            If Not SchaltKz Then
                JuGrTageDatum = Jahre400 * 10000 + Monat * 100 + Tag
            Else    ' Datum negativ (v.Chr.)
                ' BC results are negated, matching the input convention of JuGrTage.
                JuGrTageDatum = -(Jahre400 * 10000 + Monat * 100 + Tag)
            End If

        Else
            ' TagesNo in greg. Datum
            If Tagesno < 0 Then Return -3
            ' > Maxtage  nicht gültig
            If Tagesno > MaxTageGreg Then Return -1
            ' gregorianisch  < Nulltag
            If Tagesno < TagNo15101582 Then Return -2
            ' gregorianisch  Nulltag
            If Tagesno = TagNo15101582 Then Return 15821015
            Monat = 0 : Tag = 0
            Jahre400 = 0

            ' Early dates count from 1581, later ones from 1601, and the + 11 makes 1 January of
            ' year t1 count as day 1. Example 1.1.1583: ErsteJahre = 642 + 78 + 11 = 731 = 2·365 +
            ' 1, which the 1461 split turns into year 1581 + 2, month 1, day 1.
            If Tagesno < TagNo1011601 Then
                ErsteJahre = Tagesno - TagNo1011581 + 11
                t1 = 1581
                SumJahre = 0
            Else
                ErsteJahre = Tagesno - TagNo1011601 + 11
                '  ab 1601
                t1 = 1601
                ' t2 counts whole 146097-day cycles as 400 years each. A remainder of 0 is the
                ' last day of a cycle, 31 December.
                t2 = (ErsteJahre \ TageJh400) * 400
                Rest = ErsteJahre Mod TageJh400
                Jahre400 = t2
                If Rest = 0 Then
                    Jahre400 = Jahre400 - 1
                    Monat = 12
                    Tag = 31
                    GoTo cont3
                End If

                Jahre100 = (ErsteJahre \ TageJh100) * 100
                ' SumJahre counts whole 36524-day centuries within the cycle, and Rest2 = 0 is a
                ' century's last day. When SumJahre reaches 400 the remainder was 146096, one day
                ' short of the cycle, so the date is day 365 of the final leap year, 30 December.
                SumJahre = (Rest \ TageJh100) * 100
                Rest2 = Rest Mod TageJh100
                Jahre400 = Jahre100
                If Rest2 = 0 Then
                    Jahre400 = Jahre400 - 1
                    Monat = 12
                    If SumJahre = 400 Then
                        Tag = 30
                        GoTo cont3
                    End If
                    Tag = 31
                    GoTo cont3
                End If
                SumJahre = SumJahre + t2
                ErsteJahre = Rest2
            End If
            ' From here the 4-year split runs on ErsteJahre, which now holds only the days within
            ' the current century. SumJahre contributes the years already counted.
            Jahre400 = (ErsteJahre \ jaProRunde400) * 4 + SumJahre
            Rest3 = ErsteJahre Mod jaProRunde400
            If Rest3 = 0 Then
                Jahre400 = Jahre400 - 1
                Monat = 12
                Tag = 31
            Else
                Jahre4 = Rest3 \ 365
                Jahre400 = Jahre400 + Jahre4
                JaTage = Rest3 Mod 365
                If JaTage = 0 Then
                    Jahre400 = Jahre400 - 1
                    Monat = 12
                    Tag = 31
                    If Jahre4 = 4 Then Tag = 30
                Else
                    Rstat1 = 0
                    ' t1 is 1581 or 1601, so Jahre400 + 1 has the same remainder mod 4 as the real
                    ' year t1 + Jahre400. For 1601 it also matches mod 100 and mod 400, and the
                    ' 1581 range never reaches a century year.
                    If (Jahre400 + 1) Mod 4 = 0 Then Rstat1 = 1
                    If (Jahre400 + 1) Mod 100 = 0 Then Rstat1 = 0
                    If (Jahre400 + 1) Mod 400 = 0 Then Rstat1 = 1
                    '  Summen der Monatslängen in MoLa
                    MoLa(0) = 0 : MoLa(1) = 31
                    For ii = 2 To 11
                        MoLa(ii) = SuMoTage(ii) + Rstat1
                    Next ii
                    For ii = 11 To 0 Step -1
                        If JaTage > MoLa(ii) Then
                            Monat = ii + 1
                            Tag = JaTage - MoLa(ii)
                            Exit For
                        End If
                    Next ii
                End If
            End If
cont3:
            ' No + 1 here, unlike the Julian branch: Jahre400 counts from year t1 itself.
            JuGrTageDatum = (t1 + Jahre400) * 10000 + Monat * 100 + Tag
        End If
    End Function

    ''' <summary>
    ''' Weekday as the day number Mod 7, giving 0..6. A negative code from JuGrTage passes through
    ''' unchanged. Pesach, Ramadan and MittAltKal pass these values on or map them to their own
    ''' codes.
    ''' </summary>
    Public Function JuGrWochenTag(Datum As Integer, JulGreg As Boolean) As Short
    '  Wochentag jul./gregorianisches Datum
    ' Param Datum
    ' Ret: Wochentag
        Dim r As Integer = JuGrTage(Datum, JulGreg)
        If r < 0 Then
            Return CShort(r)
        Else
            Return CShort(r Mod 7)
        End If
    End Function


    ''' <summary>
    ''' Returns 28..31 or a negative code: -2 for a year out of range, -1 for a bad month, -3 for a
    ''' Gregorian month before October 1582. Julian BC years are passed as negative numbers and are
    ''' leap when −Jahr − 1 is divisible by 4, so −1 and −5 get a 29-day February. Year 0 returns
    ''' -2.
    ''' </summary>
    Public Function JuGrMonatsTage(Monat As Short, Jahr As Short, JulGreg As Boolean) As Short
    '
    '  Ermittle Anzahl Tage im Monat
    '  Parameter: (Monat,Jahr,JulGreg)
    '  Return: Anzahl Tage im angegebenen Monat
    '

        If JulGreg Then
            ' zu großes Jahr
            If Jahr = 0 Or Jahr > MaxJuGrJahr Then Return -2
            If Jahr < 0 Then
                If Jahr < -MinJulJahr Then
                    ' zu kleines Jahr
                    Return -2
                End If
                ' ungültiger Monat
                If Monat < 1 Or Monat > 12 Then Return -1
                ' Schaltjahr v.Chr.
                If (-Jahr - 1) Mod 4 = 0 And Monat = 2 Then Return 29
            Else
                ' ungültiger Monat
                If Monat < 1 Or Monat > 12 Then Return -1
                ' Schaltjahr
                If Jahr Mod 4 = 0 And Monat = 2 Then Return 29
            End If
        Else
            If Jahr > MaxJuGrJahr Or Jahr < 0 Then Return -2
            If Jahr < 1582 Then Return -2
            If Monat < 1 Or Monat > 12 Then Return -1
            If Jahr = 1582 And Monat < 10 Then Return -3
            If Monat = 2 Then
                ' The 400 test runs before the 100 test, and both before the 4 test: 2000 gives
                ' 29, 1900 gives 28 and 2024 gives 29.
                If Jahr Mod 400 = 0 Then Return 29
                If Jahr Mod 100 = 0 Then Return 28
                If Jahr Mod 4 = 0 Then Return 29
            End If
        End If
        Return TagiMonat(Monat - 1)
    End Function

    ''' <summary>
    ''' Returns Easter Sunday as TTMM (day·100 + month), or -1, -2 or -3 for a negative year, a year
    ''' too early for the chosen calendar, or a year above MaxJuGrJahr.
    ''' </summary>
    Public Function JuGrOstern(Jahr As Short, JulGreg As Boolean) As Short
    '
    '  berechnet das Datum von Ostern
    '  Parameter: (Jahr,JulGreg)
    '  Return: Datum von Ostern im Format TTMM
    '

        ' Plausicheck
        If Jahr < 0 Then Return -1
        If Jahr > MaxJuGrJahr Then Return -3
        If JulGreg Then
            If Jahr < NicaJahr Then Return -2
        Else
            If Jahr < 1583 Then Return -2
        End If
        ' Grundzahlen berechnen
        Dim A1, A2, A3, A4, A5, A6, A7, ABJahr, MoJahr As Integer
        If JulGreg = True Then
            ' Julianischer Kalender
            A1 = Jahr Mod 4 : A2 = Jahr Mod 7 : A3 = Jahr Mod 19
            A4 = (19 * A3 + 15) Mod 30
            A5 = (2 * A1 + 4 * A2 - A4 + 34) Mod 7
            A6 = (A4 + A5 + 114) \ 31 : A7 = (A4 + A5 + 114) Mod 31
        Else
            ' Gregorianischer Kalender, Ostern nach Meeus
            ' Goldene Zahl des Jahres im Zyklus
            A1 = Jahr Mod 19
            ' Jahrhundert
            ABJahr = Jahr \ 100
            A2 = Jahr Mod 100
            A3 = ABJahr \ 4
            A4 = ABJahr Mod 4
            A5 = (ABJahr + 8) \ 25
            A6 = (ABJahr - A5 + 1) \ 3
            ' MoJahr is the lunar offset corrected by the century terms A3 and A6. A7 below is the
            ' further offset to a Sunday, and Mx takes seven days off in the cases the 451 test
            ' selects.
            MoJahr = (19 * A1 + ABJahr - A3 - A6 + 15) Mod 30
            Dim R1, R2 As Integer
            R1 = A2 \ 4 : R2 = A2 Mod 4
            A7 = (32 + 2 * (R1 + A4) - MoJahr - R2) Mod 7
            Dim Mx, Mz, My As Integer
            Mx = (A1 + 11 * MoJahr + 22 * A7) \ 451
            Mz = MoJahr + A7 - 7 * Mx + 114
            My = (MoJahr + A7 - 7 * Mx + 114) Mod 31
            ' Example 2024: A1 = 10, MoJahr = 4, A7 = 5, Mx = 0, so Mz = 123. That gives month 123
            ' \ 31 = 3 and day 123 Mod 31 + 1 = 31, returned as 3103.
            A6 = Mz \ 31 : A7 = My
        End If
        ' Callers split the TTMM value with \ 100 for the day and Mod 100 for the month.
        Return CShort((A7 + 1) * 100 + A6)
    End Function

    Public Function JuGrTagImJahr(Tag As Short, Monat As Short, Jahr As Short, JulGreg As Boolean) As Short
    '
    '  ermittelt den Tag des Jahres aus Monat und Tag
    '  Parameter: (Tag,Monat,Jahr,JulGreg)
    '  Return: Tag des Jahres (z.B. für 03.05.1957 ist Return 123)
    '

        ' Parameter plausibilisieren
        If JulGreg = True Then
            ' Every validation failure collapses to -1; the specific code is not passed on.
            If JulPlausi(Tag, Monat, Jahr) < 0 Then Return -1
        Else
            If GregPlausi(Tag, Monat, Jahr) < 0 Then Return -1
        End If

        Dim TaJaRet As Short
        ' Starts from the days before the month and adds one after 29 February when JuGrMonatsTage
        ' reports a 29-day February for the calendar. Example 1.3.2024 Gregorian: 59 + 1 + 1 = 61.
        TaJaRet = SuMoTage(Monat - 1)

        ' nach dem 29.02. im Schaltjahr 1 Tag dazu
        If (Monat * 100 + Tag) > 229 And JuGrMonatsTage(2, Jahr, JulGreg) = 29 Then
            TaJaRet = CShort(TaJaRet + 1)
        End If

        Return CShort(TaJaRet + Tag)
    End Function

    ''' <summary>
    ''' Inverse of JuGrTagImJahr, returning MMTT. It builds month-end totals, raises them by one
    ''' from February's end on in a leap year, and takes the first month whose end is not below
    ''' TagesNo. Day 366 in a common year returns -1.
    ''' </summary>
    Public Function JuGrDatTagImJahr(TagesNo As Short, Jahr As Short, JulGreg As Boolean) As Short
    '
    '  Umrechnen Anzahl Tage vom Jahresanfang -> Datum
    '  Parameter: (TagesNo,Jahr,JulGreg)
    '  Return: Jahresdatum im Format MMTT
    '

        Dim ii As Short
        Dim SumMoTage(11) As Short

        ' ungültiges Datum
        If TagesNo > 366 Then Return -1
        ' Im Januar
        If TagesNo <= 31 Then Return CShort(100 + TagesNo)

        For ii = 0 To 10
            ' SumMoTage(i) becomes the day of the year of the last day of month i + 1 (31, 59, 90,
            ' …). Index 11 stays 0 and is never read.
            SumMoTage(ii) = SuMoTage(ii + 1)
        Next ii

        ' Schaltjahr ?
        Dim JuGrMoTa As Short
        JuGrMoTa = JuGrMonatsTage(2, Jahr, JulGreg)
        If JuGrMoTa = 29 Then
            ' dann ab März jede Summe um 1 höher
            For ii = 1 To 10
                SumMoTage(ii) = CShort(SumMoTage(ii) + 1)
            Next ii
        End If

        ' ungültiges Datum
        If TagesNo = 366 And Not (JuGrMoTa = 29) Then Return -1

        ' Ermittle Monats-Nr
        For ii = 1 To 10
            ' Example day 61 in 2024: the leap totals are 31, 60, 91, …, the loop stops at ii = 2,
            ' and the result is 300 + 61 − 60 = 301. When no total matches, the loop ends with ii
            ' = 11, which yields December.
            If SumMoTage(ii) >= TagesNo Then Exit For
        Next ii
        ' Ergebnis: Monat * 100 + Tag
        Return CShort((ii + 1) * 100 + TagesNo - SumMoTage(ii - 1))
    End Function

    ''' <summary>
    ''' Easter is always a Sunday, so its day of the year Mod 7 is the day of the year of the first
    ''' Sunday, with 7 when the remainder is 0. The method fills Kalender from index 0 with every
    ''' seventh day from there. SonnTagsNoO receives Easter's zero-based index in that array. Any
    ''' failing helper call makes the method return -1.
    ''' </summary>
    Public Function JuGrAllgemKal(Jahr As Short, JulGreg As Boolean, ByRef SonnTagsNoO As Short, ByRef Kalender() As String, MonNam As Byte) As Short
    '
    '  erstellt die Liste aller Sonntage eines Jahres
    '  Parameter: (Jahr,JulGreg,SonnTagsNoO(ByRef), Kalender()(ByRef), MonNam)
    '
    '  Jeder Sonntag ist in der Form TT-MM bzw. TT-Mon (MonNam <> 0) enthalten
    '  Das Array Kalender() muss 53 Elemente haben
    '  SonnTagsNoO liefert die Nummer des Ostersonntags unter den Sonntagen des Jahres
    '

        Dim VorNull As String
        Dim LeerNachT As String = " "
        VorNull = "0"
        Dim II As Short
        Dim SchaltKz As Boolean
        Dim AnzahlTage, MoncalZ As Short
        Dim JContemp As String
        Dim DatMMTT, MonatNr As Short
        Dim MoName As String
        Dim TagNr As Short
        Dim TagStr As String
        Dim OsMonat, OsTag, TaSoDat, OStern, osm As Short
        Dim SaOnIy As String = "-"

        ' Array-Länge prüfen
        If Kalender.Length <> 53 Then
            Return -1
        End If

        ' Ostersonntag
        OStern = JuGrOstern(Jahr, JulGreg)
        If OStern < 0 Then
            Return -1
        End If

        OsTag = CShort(OStern \ 100)
        OsMonat = CShort(OStern Mod 100)
        ' Schaltjahr?
        SchaltKz = False
        If JuGrMonatsTage(2, Jahr, JulGreg) = 29 Then SchaltKz = True
        TaSoDat = JuGrTagImJahr(OsTag, OsMonat, Jahr, JulGreg)
        If TaSoDat < 0 Then
            Return -1
        End If

        TagNr = OsTag : MonatNr = OsMonat
        ' erster Sonntag des Jahres und Nummer des Ostersonntags
        osm = CShort(TaSoDat Mod 7)
        SonnTagsNoO = CShort(TaSoDat \ 7)
        ' Example 2024 Gregorian: Easter 31.3 is day 91, and 91 Mod 7 = 0, so the first Sunday is
        ' day 7 and Easter's index is 13 − 1 = 12. Both statements after Then belong to the
        ' single-line If.
        If osm = 0 Then osm = 7 : SonnTagsNoO = CShort(SonnTagsNoO - 1)

        AnzahlTage = 365 : If SchaltKz Then AnzahlTage = 366
        MoncalZ = 0
        ' Cleared first so that slots after the last Sunday hold empty strings. The first Sunday
        ' falls on day 1..7, so at most 53 entries are written.
        For II = 0 To Kalender.Length - 1 Step 1
            Kalender(II) = ""
        Next II

        For II = osm To AnzahlTage Step 7
            DatMMTT = JuGrDatTagImJahr(II, Jahr, JulGreg)
            If DatMMTT < 0 Then
                Return -1
            End If

            MonatNr = CShort(DatMMTT \ 100)
            TagNr = CShort(DatMMTT Mod 100)

            ' zweistellig
            TagStr = TagNr.ToString()
            If MonNam = 0 Then
                MoName = MonatNr.ToString()
            Else
                MoName = MonNamK(MonatNr - 1)
            End If

            ' Days get a leading space and numeric months a leading zero, giving " 7-01", or "
            ' 7-Jan" with month names.
            If TagStr.Length = 1 Then TagStr = LeerNachT & TagStr
            If MoName.Length = 1 Then MoName = VorNull & MoName

            JContemp = TagStr & SaOnIy & MoName
            Kalender(MoncalZ) = JContemp
            MoncalZ = CShort(MoncalZ + 1)
        Next II

        Return 0
    End Function

    ''' <summary>
    ''' Converts a Gregorian JJJJMMTT date to a republican date year·10000 + month·100 + day through
    ''' the day count from BeginnFRK. The first 1096 days are years 1 to 3, year 3 having 366 days.
    ''' After that, blocks of 1461 days each end in a leap year (7, 11). Months have 30 days, and
    ''' month 13 holds the 5 or 6 extra days. An invalid Gregorian date with code c returns -10 + c.
    ''' </summary>
    Public Function GregToFranz(GregDat As Integer) As Integer
    '  wandelt ein greg. Datum in ein Datum des Französischen Revolutionskalenders (JJMMTT)

        Dim MoLa() As Short
        Dim WoAn, TaNo As Integer
        Dim JaNo, MoNrF, TagF As Short
        Dim RestTage, Jahr, MoNr, MoTa As Integer
        Dim ii As Short
        Dim WarJahr, Monat, Tag, JahreT1, RestJahr, Jahre4TT As Integer
        Dim SchalttagFranz As Short
        Dim jaProRunde400 As Short = 1461
        SchalttagFranz = 1096
        MoLa = New Short(12) {}

        ' Plausicheck
        If GregDat < 0 Then Return -1

        Jahr = GregDat \ 10000
        MoTa = GregDat Mod 10000
        MoNr = MoTa \ 100
        MoTa = MoTa Mod 100

        ' 22.09.1792 bis 31.12.1805 im gültigen FRK?
        If Jahr < 1792 Or Jahr > 1805 Then Return -2
        ' Kalender beginnt am 22.9.1792
        If GregDat < FRKBeginn Then Return -3
        If GregDat > FRKEnde Then Return -4

        TaNo = JuGrTage(GregDat, False)
        'kein gültiges Gregorianisches Datum
        If TaNo < 0 Then Return -10 + TaNo

        ' TaNo zu groß und nicht im FRK
        If TaNo > EndeFRK Then Return -5
        ' TaNo zu klein und nicht im FRK
        If TaNo < BeginnFRK Then Return -6

        Monat = 0 : Tag = 0 : WarJahr = 0
        ' A 1-based count: BeginnFRK itself is day 1 and becomes 1.1.1, returned as 10101.
        RestTage = TaNo - BeginnFRK + 1
        Jahre4TT = RestTage - SchalttagFranz
        ' erster Schalttag im FRK schon erreicht?
        If Jahre4TT >= 0 Then WarJahr = 3 Else Jahre4TT = RestTage

        ' Past day 1096, WarJahr starts at 3 and Jahre4TT counts the days after the end of year 3.
        ' A remainder of 0 is a block's last day: RestTage = 1096 gives year 3, month 13, day 6.
        WarJahr = WarJahr + (Jahre4TT \ jaProRunde400) * 4
        Jahre4TT = Jahre4TT Mod jaProRunde400
        If Jahre4TT = 0 Then
            ' letzter Ergänzungstag
            WarJahr = WarJahr - 1 : Monat = 13 : Tag = 5
            If (WarJahr + 1 = 3 Or WarJahr + 1 = 7 Or WarJahr + 1 = 11) Then Tag = 6
        Else
            ' JahreT1 counts whole years in the block. RestJahr = 0 is the year's last day, the
            ' fifth extra day: RestTage 365 gives year 1, month 13, day 5.
            JahreT1 = Jahre4TT \ 365 : WarJahr = WarJahr + JahreT1
            RestJahr = Jahre4TT Mod 365
            If RestJahr = 0 Then
                ' Jahresende
                WarJahr = WarJahr - 1 : Monat = 13 : Tag = 5
            Else
                ' Monate zu 30 Tagen
                MoLa(0) = 0 : MoLa(1) = 30
                For ii = 2 To 12
                    MoLa(ii) = CShort(MoLa(ii - 1) + 30)
                Next ii
                '  Monat und Tag ermitteln
                For ii = 12 To 0 Step -1
                    ' The first 30-day month start below RestJahr fixes the month: RestJahr 31
                    ' gives month 2, day 1.
                    If RestJahr > MoLa(ii) Then
                        Monat = ii + 1 : Tag = RestJahr - MoLa(ii)
                        Exit For
                    End If
                Next ii
            End If

        End If

        ' WarJahr counts completed years, hence the + 1.
        WoAn = (WarJahr + 1) * 10000 + Monat * 100 + Tag

        ' wenn negativ, Fehlercode
        If WoAn < 0 Then Return -20 + WoAn

        ' Französisches Datum ausgeben
        JaNo = CShort(WoAn \ 10000) : TagF = CShort(WoAn Mod 10000)
        MoNrF = CShort(TagF \ 100) : TagF = CShort(TagF Mod 100)
        Return JaNo * 10000 + MoNrF * 100 + TagF
    End Function

    ''' <summary>
    ''' Maps a Gregorian date to the Julian date with the same day number. Error codes are offset by
    ''' source: -10 + c from JuGrTage, -20 + c from JuGrTageDatum.
    ''' </summary>
    Public Function GregToJul(GregDat As Integer) As Integer
    ' wandelt ein greg. Datum in ein jul. Datum

        Dim JuGrDat, TaNo As Integer

        ' vor 15.10.1582 ?
        If GregDat < GregKalBeginnDat Then Return -1
        ' Datum nicht im Greg. Datumsbereich?
        If GregDat > KalEndeDatum Then Return -2
        TaNo = JuGrTage(GregDat, False)
        ' kein gültiges Gregorianisches Datum
        If TaNo < 0 Then Return -10 + TaNo

        JuGrDat = JuGrTageDatum(TaNo, True)
        ' kein gültiges Julianisches Datum
        If JuGrDat < 0 Then Return -20 + JuGrDat
        Return JuGrDat
    End Function

    ''' <summary>
    ''' Inverse of GregToFranz. It accepts months 1..13, years 1..14 and days 1..30, with extra days
    ''' up to 5, or 6 in years 3, 7 and 11. It then builds the day number from BeginnFRK and
    ''' converts it to Gregorian with JuGrTageDatum.
    ''' </summary>
    Public Function FranzToGreg(DatIn As Integer) As Integer
    ' wandelt ein Datum des Französischen Revolutionskalenders (JJMMTT) in ein greg. Datum

        Dim JahrI, RestDat, MoNr, Tag As Integer
        Dim Anzahl4 As Short
        Dim TaNo As Integer

        ' Plausicheck
        If DatIn < 0 Then Return -1
        If DatIn < 10101 Then Return -8
        If DatIn > 140410 Then Return -5

        JahrI = DatIn \ 10000
        RestDat = DatIn Mod 10000
        MoNr = RestDat \ 100
        ' DatIn Mod 100 equals RestDat Mod 100, so this is the day part.
        Tag = DatIn Mod 100

        ' Monatsangabe 1 - 13
        If MoNr > 13 Then Return -2
        ' Jahr: 1 - 14
        If JahrI > 14 Then Return -3
        ' Tag bis 30
        If Tag > 30 Then Return -4
        ' Monat 13: Ergänzungstage
        If MoNr = 13 Then
            ' bis Tag 5, im Schaltjahr Tag 6
            If Tag > 6 Then
                Return -6
            End If
            If Tag = 6 Then
                Select Case JahrI
                    Case 3, 7, 11
                        'ok
                    Case Else
                        Return -7
                End Select
            End If
        End If

        ' Tagesnummer ermitteln
        TaNo = BeginnFRK
        ' Example 1.1.4 (40101): BeginnFRK + 3·365 + 0 + 0 + 1 leap day = BeginnFRK + 1096, which
        ' GregToFranz maps back to 1.1.4.
        TaNo = TaNo + (JahrI - 1) * 365 + (MoNr - 1) * 30 + Tag - 1
        ' Anzahl der Schalttage seit BeginnFRK
        Anzahl4 = 0
        ' One extra day for each of the leap years 3, 7 and 11 that lie wholly before the given
        ' year.
        If JahrI > 3 Then Anzahl4 = 1
        If JahrI > 7 Then Anzahl4 = 2
        If JahrI > 11 Then Anzahl4 = 3
        TaNo = TaNo + Anzahl4

        Return JuGrTageDatum(TaNo, False)

    End Function

    ''' <summary>
    ''' Converts a Julian or Gregorian date to a Jewish JJJJMMTT date. Gregorian input is first
    ''' mapped to its Julian equivalent. Luach then supplies the New Year of the Jewish year
    ''' beginning in the previous Julian year and of the one beginning in the current one. The date
    ''' is assigned to one of the two, and its days since that New Year are walked through the month
    ''' lengths. Months follow this class's numbering: 6 only in common years, 7 and 8 only in leap
    ''' years.
    ''' </summary>
    Public Function JuGrToJued(Datum As Integer, JulGreg As Boolean) As Integer
    ' wandelt ein jul./greg. Datum in ein jüdisches Datum (JJJJMMTT)

        Dim Rman As Byte
        Dim TaNo As Integer
        Dim ii As Byte
        Dim Jahr, JaNo As Short
        Dim Monat, TagAus As Byte
        Dim ALua(), NeuaLua() As Short
        Dim LuachTab() As Short = New Short(10) {}

        ALua = New Short(10) {}
        NeuaLua = New Short(10) {}

        ' Plausicheck
        If Datum < 0 Then Return PlausiMaxErr - 1

        Jahr = CShort(Datum \ 10000)
        Dim Mona As Short
        Dim rc, JaTam, StJahr, NeuJahr, RetJued, ValDate As Integer
        Dim Tag As Short = CShort(Datum Mod 10000)
        Mona = CShort(Tag \ 100)
        Tag = CShort(Tag Mod 100)

        '  julianisches Jahr ab 401 erforderlich
        If Jahr < JuedKalJulA Then Return PlausiMaxErr - 2

        ' gültiges Datum Greg/Jul?
        If JulGreg Then
            rc = JulPlausi(Tag, Mona, Jahr)
        Else
            rc = GregPlausi(Tag, Mona, Jahr)
        End If
        If rc < 0 Then Return rc
        If Not JulGreg Then
            Datum = GregToJul(Datum)
        End If

        Jahr = CShort(Datum \ 10000)
        Tag = CShort(Datum Mod 10000)
        Mona = CShort(Tag \ 100)
        Tag = CShort(Tag Mod 100)

        ' Luach-Tabellen des laufenden und des folgenden jüdischen Jahres
        Luach(CShort(Jahr + 3760), ALua, True)
        ' Both tables are built with JulGreg True, so element 10 holds New Year as a Julian TTMM
        ' that can be compared with the Julian Datum. A positive status in either table aborts
        ' with PlausiMaxErr − 3.
        Luach(CShort(Jahr + 3761), NeuaLua, True)
        If ALua(0) > 0 Or NeuaLua(0) > 0 Then Return PlausiMaxErr - 3
        ' Element 10 is TTMM: Mod 100 gives the month and \ 100 the day, rearranged into JJJJMMTT.
        ' Jewish year Jahr + 3760 begins in Julian year Jahr − 1, and year Jahr + 3761 begins in
        ' Julian year Jahr.
        StJahr = (Jahr - 1) * 10000 + (ALua(10) Mod 100) * 100 + ALua(10) \ 100
        NeuJahr = Jahr * 10000 + (NeuaLua(10) Mod 100) * 100 + NeuaLua(10) \ 100
        ' Datum nach dem jüdischen Neujahr?
        If Datum >= NeuJahr Then
            JaNo = CShort(Jahr + 3761)
            LuachTab = NeuaLua
            ValDate = NeuJahr
        Else
            '  Jahreszahl des Datums vor Neujahr
            JaNo = CShort(Jahr + 3760)
            LuachTab = ALua
            ValDate = StJahr
        End If

        ' JaTam is the chosen New Year as a Julian date, so RaJTag below is the zero-based day
        ' within the Jewish year.
        JaTam = (JaNo - 3761) * 10000 + (LuachTab(10) Mod 100) * 100 + LuachTab(10) \ 100

        TaNo = JuGrTage(Datum, True)
        If TaNo < 0 Then Return PlausiMaxErr - 4
        RetJued = JuGrTage(JaTam, True)
        If RetJued < 0 Then Return PlausiMaxErr - 4
        Dim RaJTag As Integer = TaNo - RetJued

        ' jüdische Monate bestimmen
        For ii = 0 To 13
            ' Each pass subtracts a month's length while the remaining days cover it. An early
            ' Exit For leaves ii at the month index and RaJTag at day − 1. Months 2 and 3 follow
            ' the year type in LuachTab(2), index 5 counts only in common years and indices 6 and
            ' 7 only in leap years.
            Select Case ii
                Case 0
                    If RaJTag >= JuedMoLa(0) Then
                        RaJTag = RaJTag - JuedMoLa(0)
                    Else
                        Exit For
                    End If
                Case 1
                    ' vollständiges Jahr: Monat 2 hat 30 Tage
                    Rman = 0
                    ' Type 2 (full) lengthens month 2 to 30 days.
                    If LuachTab(2) = 2 Then Rman = 1
                    If RaJTag >= JuedMoLa(1) + Rman Then
                        RaJTag = RaJTag - CByte(JuedMoLa(1) + Rman)
                    Else
                        Exit For
                    End If
                Case 2
                    ' mangelhaftes Jahr: Monat 3 hat 29 Tage
                    Rman = 0
                    ' Type 3 (deficient) shortens month 3 to 29 days.
                    If LuachTab(2) = 3 Then Rman = 1
                    If RaJTag >= JuedMoLa(2) - Rman Then
                        RaJTag = RaJTag - CByte(JuedMoLa(2) - Rman)
                    Else
                        Exit For
                    End If
                Case 3, 4
                    If RaJTag >= JuedMoLa(ii) Then
                        RaJTag = RaJTag - JuedMoLa(ii)
                    Else
                        Exit For
                    End If
                Case 5
                    ' nur im Gemeinjahr
                    If LuachTab(1) <> 1 Then
                        If RaJTag >= JuedMoLa(5) Then
                            RaJTag = RaJTag - JuedMoLa(5)
                        Else
                            Exit For
                        End If
                    End If
                Case 6, 7
                    ' nur im Schaltjahr
                    If LuachTab(1) <> 0 Then
                        If RaJTag >= JuedMoLa(ii) Then
                            RaJTag = RaJTag - JuedMoLa(ii)
                        Else
                            Exit For
                        End If
                    End If
                Case 8, 9, 10, 11, 12, 13
                    If RaJTag >= JuedMoLa(ii) Then
                        RaJTag = RaJTag - JuedMoLa(ii)
                    Else
                        Exit For
                    End If
            End Select
        Next ii
        '  ii = Monat-1 ; RaJTag = Monatstag-1
        Monat = CByte(ii + 1) : TagAus = CByte(RaJTag + 1)

        ' Example: 40 days after New Year in a regular year. Month 1 takes 30, the remaining 10 is
        ' below 29, so the result is month 2, day 11.
        Return JaNo * 10000 + Monat * 100 + TagAus
    End Function

    ''' <summary>
    ''' Converts a Julian or Gregorian date to an Islamic JJJJMMTT date with a fixed 30-year cycle
    ''' of 10631 days and 11 leap years. The date becomes a day number, which is counted from
    ''' HedschraTag as day 1 and split into whole cycles and a remainder. The remainder is then
    ''' located with cumulative tables: MoHaMonate holds the year ends within a cycle, and MoHaTa
    ''' holds the month starts within a year, ending at 355.
    ''' </summary>
    Public Function JuGrToMoham(Datum As Integer, JulGreg As Boolean) As Integer
    ' wandelt ein jul./greg. Datum in ein islamisches Datum (JJJJMMTT)

        Dim MoHaTa(), MoHaMonate() As Short
        Dim i, Jue, Monat, Tag As Integer
        Dim Schaltja As Boolean
        Dim T0, T1 As Integer
        Dim MohamMagnum As Short = 10631
        Dim TgsiDatum As Integer

        ' Tage bis zum Beginn der Jahre im 30-Jahres-Zyklus
        MoHaMonate = New Short() {0, 354, 709, 1063, 1417, 1772, 2126, 2481, 2835, 3189, 3544, 3898, 4252, 4607, 4961, 5315, 5670, 6024, 6379, 6733, 7087, 7442, 7796, 8150, 8505, 8859, 9214, 9568, 9922, 10277, 10631}

        ' Tage bis zum Beginn der Monate
        MoHaTa = New Short() {0, 30, 59, 89, 118, 148, 177, 207, 236, 266, 295, 325, 355}

        '  Datum vor Beginn des Islamischen Kalenders
        If Datum < IslamKalBeginnDat Then Return -1

        '  Datum zu groß
        If Datum > KalEndeDatum Then Return -3

        TgsiDatum = 0
        TgsiDatum = JuGrTage(Datum, JulGreg)
        If TgsiDatum < 0 Then Return -2
        ' T1 = 1 on HedschraTag itself.
        T1 = TgsiDatum - HedschraTag + 1
        ' 30-Jahres-Zyklen und Rest
        T0 = T1 \ MohamMagnum : T1 = T1 Mod MohamMagnum
        ' A remainder of 0 is the last day of a cycle. That is year 30·T0, which is not in the
        ' leap list, so the date is 29 of month 12.
        Tag = 29 : Monat = 12
        Jue = 30 * T0
        If T1 <> 0 Then
            ' Jahr im Zyklus
            i = 0
            ' Finds the first year whose cumulative end is not below T1. Subtracting the previous
            ' end leaves the 1-based day of year i. Example T1 = 355: MoHaMonate(1) = 354, so i =
            ' 2 and the day is 1.
            Do
                i = i + 1
            Loop While T1 > MoHaMonate(i)
            T1 = T1 - MoHaMonate(i - 1)

            Schaltja = False
            Select Case i
                Case 2, 5, 7, 10, 13, 16, 18, 21, 24, 26, 29
                    Schaltja = True
            End Select

            If Schaltja Then Tag = Tag + 1

            Jue = 30 * T0 + i

            If T1 <> 0 Then
                ' Monat und Tag
                i = 0
                ' Same search over month starts. MoHaTa(12) = 355 lets day 355 of a leap year come
                ' out as the 30th of month 12. Example day 31: 30 < 31 ≤ 59, so month 2, day 1.
                Do
                    i = i + 1
                Loop While T1 > MoHaTa(i)
                T1 = T1 - MoHaTa(i - 1)
                Monat = i
                Tag = T1
            End If
        End If
        Return Jue * 10000 + Monat * 100 + Tag
    End Function

    ''' <summary>
    ''' Plain Mod 7 of the day number. Luach adds 2 and maps 8 to 1 to get its 1..7 codes.
    ''' </summary>
    Public Function WochenTag(TagesNo As Integer) As Short
    ' Wochentag einer Tagesnummer
        Return CShort(TagesNo Mod 7)
    End Function

    ''' <summary>
    ''' Same checks in the same order as GregPlausi, but without a lower date bound and with only
    ''' the every-fourth-year rule, so 29.2.1900 is valid here. For a valid date the final Return
    ''' gives Retcode's default Short value 0.
    ''' </summary>
    Public Function JulPlausi(Tag As Short, Monat As Short, Jahr As Short) As Short
    '
    '  Julianischer Datumscheck
    '  Parameter: JulPlausi(Tag,Monat,Jahr)
    '  Returncodes:
    '     0 - o.k.
    ' -1  ungültiger Datumsaufbau / kein positiver Wert
    ' -3  zu große Jahreszahl
    ' -4  Monat mehr als 12
    ' -5  Februar,Tag 29, aber kein Schaltjahr
    ' -7  zu großer Tag
    '

        ' Negativer Datumsaufbau
        If Jahr <= 0 Or Monat <= 0 Or Tag <= 0 Then
            Return -1
        End If

        ' Zu große Jahreszahl
        If Jahr > MaxJuGrJahr Then
            Return -3
        End If

        ' Monat mehr als 12
        If Monat > 12 Then
            Return -4
        End If

        ' Februar,Tag 29 und Jahr nicht durch 4 teilbar
        If Monat = 2 And Tag = 29 And Not (Jahr Mod 4 = 0) Then
            Return -5
        End If

        ' Februar, Tag 29, Jahr durch 4 teilbar => kein Fehler
        If Monat = 2 And Tag = 29 Then Return 0

        ' zu großer Tag
        If Tag > TagiMonat(Monat - 1) Then
            Return -7
        End If

        ' o.k
        Dim Retcode As Short
        Return Retcode

    End Function

    ''' <summary>
    ''' Julian to Gregorian through the shared day number. Julian input before 5.10.1582 returns -1,
    ''' and Julian 5.10.1582 maps to the first Gregorian day. Errors -10 + c and -20 + c are offset
    ''' as in GregToJul.
    ''' </summary>
    Public Function JulToGreg(JulDat As Integer) As Integer
    ' wandelt ein jul. Datum in ein greg. Datum

        Dim GregDat, TaNo As Integer

        ' vor Beginn des Gregorianischen Kalenders?
        If JulDat < 15821005 Then Return -1

        ' Datum nicht im Julianischen Datumsbereich?
        If JulDat > JulEndToGreg Then Return -2

        TaNo = JuGrTage(JulDat, True)
        ' kein gültiges Julianisches Datum
        If TaNo < 0 Then Return -10 + TaNo

        GregDat = JuGrTageDatum(TaNo, False)
        ' kein gültiges Gregorianisches Datum
        If GregDat < 0 Then Return -20 + GregDat

        Return GregDat
    End Function

    ''' <summary>
    ''' Converts an Islamic JJJJMMTT date to Julian or Gregorian. After checking month, day and the
    ''' leap-only day 30 of month 12, it builds a day offset from the 30-year cycle. It maps that
    ''' offset onto Julian years through 1461-day blocks and a mean year of 365.2422 days, then adds
    ''' the day within that year to the day number of the preceding 31 December. Gregorian results
    ''' before 15.10.1582 return -6.
    ''' </summary>
    Public Function MohamToJuGr(DatIn As Integer, JulGreg As Boolean) As Integer
    ' wandelt ein islamisches Datum (JJJJMMTT) in ein jul./greg. Datum

        If DatIn < 0 Then Return -1
        Dim Schaltsu0, SonntagsNu, Schaltsu0b As Integer
        Dim Schaltja As Boolean
        Dim Ablauf As Integer
        ' Datum aufteilen
        Dim Jahr As Short = CShort(DatIn \ 10000)
        Dim SonntagsNo As Integer
        Dim MonatT As Short = CShort(DatIn Mod 10000)
        Dim MoHaMonatsT As Short
        Dim T1, JahreT, JahreT0, Jahr0T, UJ21 As Integer
        Dim Tag As Short = CShort(MonatT Mod 100)
        MonatT = CShort(MonatT \ 100)
        If Jahr = 0 Or Jahr > IslMaxJahr Then Return -1
        ' Jahr im 30-Jahres-Zyklus
        UJ21 = Jahr Mod 30
        Schaltja = False
        ' (11·y + 3) Mod 30 > 18 selects the same cycle years 2, 5, 7, 10, 13, 16, 18, 21, 24, 26
        ' and 29 as JuGrToMoham. Year 30 of a cycle gives y = 0 and is common.
        If (11 * UJ21 + 3) Mod 30 > 18 Then Schaltja = True

        ' Datum prüfen
        If MonatT < 1 Or MonatT > 12 Then Return -2
        If Tag < 1 Or Tag > 30 Then Return -3

        ' Länge des Monats prüfen
        MoHaMonatsT = IslamMoLa(MonatT - 1)
        ' Month 12 is left out here because whether its day 30 exists depends on the leap year;
        ' the next line checks that.
        If Tag > MoHaMonatsT And MonatT < 12 Then Return -4
        If MonatT = 12 And Tag = 30 And Not Schaltja Then Return -5

        ' Tag im islamischen Jahr
        T1 = Tag + CInt(Int(29.5001 * (MonatT - 1) + 0.99))
        JahreT = CInt(Int(Jahr / 30))
        ' Schalttage im Zyklus
        Schaltsu0 = CInt(Int((11 * UJ21 + 3) / 30))
        Dim TaNo As Integer
        ' A cycle has 10631 = 7·1461 + 404 days. Schaltsu0b counts the seven whole 4-year blocks
        ' of each cycle as 28 Julian years, so only the 404 excess days per cycle enter T0,
        ' together with the current cycle's years and leap days.
        Dim T0 As Integer = 404 * JahreT + 354 * UJ21 + 208 + Schaltsu0
        ' Vier Jahre = 1461 Tage
        JahreT0 = CInt(Int(T0 / 1461))
        Jahr0T = T0 Mod 1461
        Schaltsu0b = 621 + 4 * (7 * JahreT + JahreT0)
        SonntagsNo = CInt(Int(Jahr0T / 365.2422))
        SonntagsNu = CInt(Int(365.2422 * SonntagsNo))

        ' Ablauf is the day within Julian year GregJahr, where 1 means 1 January. That fits adding
        ' it to the day number of the preceding 31 December below.
        Ablauf = Jahr0T - SonntagsNu + T1 - 1
        Dim GregJahr As Integer = Schaltsu0b + SonntagsNo

        ' Übertrag ins nächste Jahr
        If (Ablauf > 366 And (GregJahr Mod 4 = 0)) Then Ablauf = Ablauf - 366 : GregJahr = GregJahr + 1
        ' Carries an overflow into the next Julian year, using 366 or 365 days according to the
        ' Julian leap rule on GregJahr.
        If (Ablauf > 365 And (GregJahr Mod 4 > 0)) Then Ablauf = Ablauf - 365 : GregJahr = GregJahr + 1

        ' (GregJahr − 1)·10000 + 1231 is 31 December of the previous year, so TaNo + Ablauf is the
        ' target day number.
        TaNo = JuGrTage((GregJahr - 1) * 10000 + 1200 + 31, True)
        If JulGreg Then Return JuGrTageDatum(TaNo + Ablauf, True)
        If TaNo + Ablauf >= TagNo15101582 Then Return JuGrTageDatum(TaNo + Ablauf, False)
        Return -6

    End Function

    ''' <summary>
    ''' Converts a Jewish JJJJMMTT date to Julian or Gregorian. Luach supplies the year's leap flag,
    ''' type and New Year, and the month number is mapped to its position in that year's month
    ''' sequence. Jued1TaMo adds the month lengths from New Year, the day is added, and the day
    ''' number becomes a Julian date, then a Gregorian one if requested. Errors are LuachMaxErr
    ''' minus 1..5 or the negated Luach status.
    ''' </summary>
    Public Function JuedToJuGr(Datum As Integer, JulGreg As Boolean) As Integer
    ' wandelt ein jüdisches Datum (JJJJMMTT) in ein jul./greg. Datum

        Dim Jahre, MoJu As Short
        Dim TRANS_LUACH(10) As Short

        If Datum < 0 Then Return LuachMaxErr - 5

        '  Plausicheck Datumsbereich
        If JulGreg Then
            If Datum > JuedMaxToJul Then Return LuachMaxErr - 1
            If Datum < JuedKalADat Then Return LuachMaxErr - 1
        Else
            If Datum > JuedMaxToGreg Then Return LuachMaxErr - 1
            If Datum < JuedKalAGregDat Then Return LuachMaxErr - 1
        End If

        Jahre = CShort(Datum \ 10000)
        Dim RT3, RT4 As Integer
        Dim Monat, TgsiNo As Short
        Dim JaTamAus, JetzTag As Integer
        Dim Tag As Short = CShort(Datum Mod 10000)
        Monat = CShort(Tag \ 100)
        Tag = CShort(Tag Mod 100)

        Luach(Jahre, TRANS_LUACH, True)
        If TRANS_LUACH(0) > 0 Then Return -TRANS_LUACH(0)

        MoJu = Monat
        ' In a leap year month 6 does not exist and months 7..14 become positions 6..13. In a
        ' common year months 7 and 8 do not exist and 9..14 become 7..12, so month 9 of a common
        ' year is position 7.
        If TRANS_LUACH(1) = 1 Then
            ' Schaltjahr: Monat 6 gibt es nicht
            If Monat = 6 Then Return LuachMaxErr - 2
            If Monat > 6 Then MoJu = CShort(MoJu - 1)
        End If
        If TRANS_LUACH(1) = 0 Then
            ' Gemeinjahr: Monate 7 und 8 gibt es nicht
            If Monat = 7 Or Monat = 8 Then Return LuachMaxErr - 3
            If Monat > 8 Then MoJu = CShort(Monat - 2)
        End If

        ' Tagesanzahl des Monats
        TgsiNo = JuedMoLa(Monat - 1)
        ' Month 2 has 30 days in full years (type 2) and month 3 has 29 in deficient years (type
        ' 3). All other months take their JuedMoLa length.
        If Monat < 4 Then
            If TRANS_LUACH(2) = 3 And Monat = 3 Then TgsiNo = CShort(TgsiNo - 1)
            If TRANS_LUACH(2) = 2 And Monat = 2 Then TgsiNo = CShort(TgsiNo + 1)
        End If

        If Tag > TgsiNo Then Return LuachMaxErr - 4
        ' jul. Datum des jüdischen Neujahrs
        JaTamAus = (Jahre - 3761) * 10000 + (TRANS_LUACH(10) Mod 100) * 100 + TRANS_LUACH(10) \ 100
        ' TRANS_LUACH(10) is a Julian TTMM because Luach ran with JulGreg True. Jewish year Jahre
        ' begins in Julian year Jahre − 3761.
        JetzTag = JuGrTage(JaTamAus, True)
        ' RT3 is the day number of the mapped month's first day, and Tag − 1 more days give the
        ' date.
        RT3 = Jued1TaMo(JetzTag, CByte(MoJu), CByte(TRANS_LUACH(1)), CByte(TRANS_LUACH(2)))
        RT4 = JuGrTageDatum(RT3 + Tag - 1, True)
        If Not JulGreg Then
            RT4 = JulToGreg(RT4)
        End If
        Return RT4
    End Function

    ''' <summary>
    ''' Adds entries 0..MoNo − 1 of the table chosen by leap flag and year type to TaNo. Entry 0 is
    ''' zero, so MoNo = 1 returns TaNo, and MoNo = 3 in a regular common year returns TaNo + 59.
    ''' Out-of-range flags or months return -1.
    ''' </summary>
    Public Function Jued1TaMo(TaNo As Integer, MoNo As Byte, SaKZ As Byte, VoKZ As Byte) As Integer
        ' Tagesnummer des ersten Tages eines jüdischen Monats
        ' SaKZ: Schaltkennzeichen, VoKZ: Jahresart (1 regelmäßig, 2 vollständig, 3 mangelhaft)

        Dim TRANS_LUACH(10) As Short
        Dim JaTam As Integer
        Dim Zaeler As Byte

        JaTam = TaNo

        ' Parameter prüfen
        If SaKZ > 1 Or VoKZ > 3 Then Return -1
        If VoKZ = 0 Then Return -1
        If MoNo < 1 Or MoNo > 13 Then Return -1

        If SaKZ = 0 Then
            ' Gemeinjahr
            Select Case VoKZ
                Case 1
                    For Zaeler = 1 To MoNo
                        JaTam = JaTam + RGJahr(Zaeler - 1)
                    Next

                Case 2

                    For Zaeler = 1 To MoNo
                        JaTam = JaTam + VGJahr(Zaeler - 1)
                    Next

                Case 3
                    For Zaeler = 1 To MoNo
                        JaTam = JaTam + MGJahr(Zaeler - 1)
                    Next
            End Select

        Else    ' Schaltjahr
            Select Case VoKZ
                Case 1
                    For Zaeler = 1 To MoNo
                        JaTam = JaTam + RSJahr(Zaeler - 1)
                    Next

                Case 2

                    For Zaeler = 1 To MoNo
                        JaTam = JaTam + VSJahr(Zaeler - 1)
                    Next

                Case 3
                    For Zaeler = 1 To MoNo
                        JaTam = JaTam + MSJahr(Zaeler - 1)
                    Next
            End Select
        End If
        Return JaTam
    End Function

    ''' <summary>
    ''' Computes Pesach in a Julian or Gregorian year from the Jewish year Jahr + 3760 by a closed
    ''' formula. Mz is a fractional day count from 1 March. Its fractional part and the weekday
    ''' value WoTag decide whether the date moves by one or two days, and the Gregorian case adds a
    ''' century correction. Errors: -1 for a year out of range, -2 for Gregorian before 1583, -3 for
    ''' a day count that is not positive.
    ''' </summary>
    Public Function Pesach(Jahr As Short, JulGreg As Boolean) As Integer
        '  Datum des Pesachfestes
        '  Return: (jüd. Jahr) * 100000 + Monat * 1000 + Tag * 10 + Wochentag (jul./greg. Datum) bzw. Fehlercode
        Dim GoldZ As Integer
        Dim Korr As Short
        Dim Rest4, WoTag As Integer
        Dim Mz, MzRest As Double
        Dim TagNr, Jahrhundert As Short
        Dim PMonat, PTag As Short
        Dim JuedJahr, WoTagP As Short
        Dim JahrG As Short = Jahr

        If JahrG < 400 Or JahrG > JuedGregMaxJahrIntern Then Return -1
        If JahrG < 1583 And Not JulGreg Then Return -2

        JuedJahr = CShort(JahrG + 3760)
        GoldZ = (12 * JuedJahr + 17) Mod 19
        Rest4 = JuedJahr Mod 4
        Mz = 32.0440931611436 + GoldZ + GoldZ * 0.5542417966211826 + Rest4 / 4
        Mz = Mz - JuedJahr * 0.0031777940220922675
        MzRest = Mz - Int(Mz)
        ' WoTag is derived from the integer part of Mz. The three rules below test it together
        ' with the golden number and the fractional part MzRest.
        WoTag = CInt((3 * JuedJahr + 5 * Rest4 + Int(Mz) + 5) Mod 7)
        ' Verschiebungsregeln
        If WoTag = 2 Or WoTag = 4 Or WoTag = 6 Then Mz = Mz + 1
        If WoTag = 1 And GoldZ > 6 And MzRest >= 0.6328703703703704 Then Mz = Mz + 2
        If WoTag = 0 And GoldZ > 11 And MzRest >= 0.8977237654320988 Then Mz = Mz + 1

        ' Korrektur für den Gregorianischen Kalender
        Jahrhundert = CShort(Int(JahrG / 100))
        ' The correction grows with the century. For 2024: century 20, so Int(55 / 4) = 13 days
        ' are added for Gregorian output.
        Korr = CShort(Int((3 * Jahrhundert - 5) / 4))
        If Not JulGreg Then Mz = Mz + Korr

        ' Tag ab 1. März
        TagNr = CShort(Int(Mz))
        ' Day 1 is 1 March: days 1..31 are March, 32..61 April, 62..92 May, and so on. TagNr 45 is
        ' 14 April.
        If TagNr > 153 Then
            PMonat = 8 : PTag = CShort(TagNr - 153)
        End If
        If TagNr > 122 And TagNr <= 153 Then
            PMonat = 7 : PTag = CShort(TagNr - 122)
        End If
        If TagNr > 92 And TagNr <= 122 Then
            PMonat = 6 : PTag = CShort(TagNr - 92)
        End If
        If TagNr > 61 And TagNr <= 92 Then
            PMonat = 5 : PTag = CShort(TagNr - 61)
        End If
        If TagNr > 31 And TagNr <= 61 Then
            PMonat = 4 : PTag = CShort(TagNr - 31)
        End If
        If TagNr > 0 And TagNr <= 31 Then
            PMonat = 3 : PTag = TagNr
        End If
        If TagNr <= 0 Then Return -3

        WoTagP = JuGrWochenTag(Jahr * 10000 + PMonat * 100 + PTag, JulGreg)
        ' Packs (Jahr + 3760)·100000 + month·1000 + day·10 + weekday. For 14 April 2024 this gives
        ' 578404140 plus the weekday value.
        Return (Jahr + 3760) * 100000 + PMonat * 1000 + PTag * 10 + WoTagP
    End Function

    ''' <summary>
    ''' Finds the Islamic year containing 1 January of Jahr. It then converts the 1st of month 9 of
    ''' that year, or of the next year if that date has already passed, back to the requested
    ''' calendar. The result is the Islamic year·100000 + month·1000 + day·10 + weekday, where
    ''' month, day and weekday belong to the Julian or Gregorian date. Helper failures are offset by
    ''' -10, -20, -30 or -40.
    ''' </summary>
    Public Function Ramadan(Jahr As Short, JulGreg As Boolean) As Integer
        '  Beginn des Ramadan (1. Tag des 9. Monats) im jul./greg. Jahr
        '  Return: islam. Jahr * 100000 + Monat * 1000 + Tag * 10 + Wochentag (jul./greg. Datum) bzw. Fehlercode
        If Jahr < IslKalBegJahr Then Return -1
        If Jahr > MaxRamadanJahr Then Return -2

        Dim IslJahr, IslMon As Short
        Dim IslDat As Integer = JuGrToMoham(Jahr * 10000 + 100 + 1, JulGreg)
        If IslDat < 0 Then Return IslDat - 10
        IslJahr = CShort(IslDat \ 10000)
        IslMon = CShort(IslDat Mod 10000)
        Dim IslTag As Short = CShort(IslMon Mod 100)
        IslMon = CShort(IslMon \ 100)

        Dim RJahr, RMon, RTag As Short
        Dim RDat As Integer
        Dim RamJahr As Short = IslJahr
        ' The test uses ≤ 901, so the current year is kept when 1 January falls on or before the
        ' first day of month 9.
        If IslMon * 100 + IslTag <= 901 Then
            ' Ramadan im laufenden islamischen Jahr
            RDat = MohamToJuGr(IslJahr * 10000 + 900 + 1, JulGreg)
            If RDat < 0 Then Return RDat - 20
        Else
            ' Ramadan im folgenden islamischen Jahr
            RDat = MohamToJuGr((IslJahr + 1) * 10000 + 900 + 1, JulGreg)
            If RDat < 0 Then Return RDat - 30
            RamJahr = CShort(RamJahr + 1)
        End If

        Dim WoTag As Short = JuGrWochenTag(RDat, JulGreg)
        If WoTag < 0 Then Return WoTag - 40

        RJahr = CShort(RDat \ 10000)
        RTag = CShort(RDat Mod 10000)
        RMon = CShort(RTag \ 100)
        RTag = CShort(RTag Mod 100)
        Return RamJahr * 100000 + RMon * 1000 + RTag * 10 + WoTag
    End Function

    Public Sub Luach(Jahr As Short, ByRef ALua() As Short, JulGreg As Boolean)
        '  Kenndaten des jüdischen Jahres
        '  ALua(0)  Status (0 = o.k.)
        '  ALua(1)  Schaltjahr (1) oder Gemeinjahr (0)
        '  ALua(2)  Jahresart: 1 regelmäßig, 2 vollständig, 3 mangelhaft
        '  ALua(3)  Wochentag des Neujahrs
        '  ALua(4)  Wochentag des Pesachfestes
        '  ALua(5)  Jahreslänge in Tagen
        '  ALua(6)  Nummer des 19-Jahres-Zyklus, ALua(7) Jahr im Zyklus
        '  ALua(8)  Nummer des 28-Jahres-Zyklus, ALua(9) Jahr im Zyklus
        '  ALua(10) Neujahrsdatum (TTMM, jul./greg.)
        ALua(0) = 1
        ' Status stays 1 for years outside JuedKalAJahr..JuedMaxJahrIntern. Each later failure
        ' returns with the status reached so far: 2 or 3 for a failed Pesach, 2 for an unexpected
        ' year length, 4 for a Gregorian request before 1583.
        If Jahr < JuedKalAJahr Or Jahr > JuedMaxJahrIntern Then Return

        ALua(1) = 0
        Dim DatPesach As Integer
        Dim JahresLaenge As Short
        Dim ZyklJahr As Byte = CByte(Jahr Mod 19)
        ' Leap years are the positions Jahr Mod 19 = 0, 3, 6, 8, 11, 14 and 17, seven in every
        ' nineteen.
        Select Case ZyklJahr
            Case 0, 3, 6, 8, 11, 14, 17
                ALua(1) = 1
        End Select
        ALua(6) = CShort(Jahr \ 19 + 1)
        ALua(7) = CShort(ZyklJahr + 1)
        ALua(8) = CShort(Jahr \ 28 + 1)
        ALua(9) = CShort(Jahr Mod 28 + 1)

        ' Pesach im laufenden Jahr
        Dim PesachErg As Long
        Dim GregJahr As Short = CShort(Jahr - 3760)
        ' Pesach is computed in the Julian calendar here. Only the final New Year date honours
        ' JulGreg.
        PesachErg = Pesach(GregJahr, True)
        ALua(0) = 2
        If PesachErg < 0 Then Return
        PesachErg = PesachErg Mod 100000
        Dim PMon As Short = CShort(PesachErg \ 1000)
        Dim PTag As Short
        Dim WoTagKz As Byte
        Dim NeuJahrDat As Integer
        Dim NjMonat, NjTag As Short
        Dim Rest As Short = CShort(PesachErg Mod 1000)
        PTag = CShort(Rest \ 10)
        ' Pesach's weekday 0..6 becomes 2..7, and 8 wraps to 1.
        WoTagKz = CByte(Rest Mod 10 + 2)
        If WoTagKz = 8 Then WoTagKz = 1
        ALua(4) = WoTagKz
        DatPesach = GregJahr * 10000 + PMon * 100 + PTag
        Dim TaNoAlt As Integer
        ' Neujahr des folgenden Jahres: 163 Tage nach Pesach
        Dim TaNoNeu As Integer = JuGrTage(JuGrTageDatum(JuGrTage(DatPesach, True) + 163, True), True)

        ' Pesach im Vorjahr
        GregJahr = CShort(GregJahr - 1)
        ' The earlier Pesach plus 163 days gives the New Year that starts Jewish year Jahr. The
        ' one already computed, TaNoNeu, starts year Jahr + 1.
        PesachErg = Pesach(GregJahr, True)
        ALua(0) = 3
        If PesachErg < 0 Then Return
        PesachErg = PesachErg Mod 100000
        PMon = CShort(PesachErg \ 1000)
        Rest = CShort(PesachErg Mod 1000)
        PTag = CShort(Rest \ 10)
        DatPesach = GregJahr * 10000 + PMon * 100 + PTag
        TaNoAlt = JuGrTage(JuGrTageDatum(JuGrTage(DatPesach, True) + 163, True), True)

        ' Jahreslänge
        JahresLaenge = CShort(TaNoNeu - TaNoAlt)
        ' The year length is the gap between the two New Years. 353 and 383 give type 3, 354 and
        ' 384 type 1, 355 and 385 type 2, the 38x values being leap years. Any other length
        ' returns with status 2.
        ALua(5) = JahresLaenge
        ' New Year's weekday uses the same 0..6 to 2..7, 1 mapping as Pesach's.
        Dim WoTagNj As Byte = CByte(WochenTag(TaNoAlt))
        WoTagNj = CByte(WoTagNj + 2)
        If WoTagNj = 8 Then WoTagNj = 1
        ALua(3) = WoTagNj
        ALua(0) = 2
        Select Case JahresLaenge
            Case 353, 383
                ALua(2) = 3
            Case 354, 384
                ALua(2) = 1
            Case 355, 385
                ALua(2) = 2
            Case Else
                Return
        End Select

        ALua(0) = 4
        If GregJahr < 1583 And Not JulGreg Then Return
        ' DatPesach still holds the earlier Pesach, so this is the New Year that starts Jewish
        ' year Jahr, now in the requested calendar.
        NeuJahrDat = JuGrTageDatum(JuGrTage(DatPesach, True) + 163, JulGreg)
        NjTag = CShort(NeuJahrDat Mod 10000)
        NjMonat = CShort(NjTag \ 100)
        NjTag = CShort(NjTag Mod 100)
        ' Stored as TTMM, so 5 September becomes 509. Callers read the month with Mod 100 and the
        ' day with \ 100.
        ALua(10) = CShort(NjTag * 100 + NjMonat)
        ALua(0) = 0
    End Sub

    Public Sub MittAltKal(Monat As Short, Jahr As Short, ByRef WA() As Byte)
        '
        '  Kalenderdaten des mittelalterlichen (julianischen) Kalenders
        '  WA() muss 12 Elemente haben:
        '   0 = Status: 0 o.k., 1 Jahr falsch, 2 Monat falsch, 3 Fehler Ostern, 4 Fehler Wochentag
        '   1 = Goldene Zahl
        '   2 = Sonnenzirkel
        '   3,4 = Tage der Neumonde im Monat
        '   5 = Mondalter
        '   6,7 = Ostersonntag (Tag, Monat)
        '   8 = Sonntagsbuchstabe
        '   9 = Sonntagsbuchstabe nach dem Schalttag
        '  10 = Festzahl
        '  11 = Epakte
        '

        Dim Festzahl As Byte
        Dim MonatTag As Double
        Dim II, ZaehlerEk As Short
        Dim M_Diff As Double
        Dim GoldZahl As Byte
        Dim OstSonTa As Integer
        Dim NumWoTa() As Byte
        Dim WoSoJaTa, JatamTort As Integer
        Dim YC As Short

        ' Sonntagsbuchstaben nach Wochentag
        NumWoTa = New Byte() {7, 6, 5, 4, 3, 2, 1}

        ' Ergebniszahlen initialisieren
        For II = 0 To 11
            WA(II) = 0
        Next
        ' WA(0) is raised step by step to 1, 2, 3 and 4 ahead of each check, so an early Return
        ' leaves the code of the failing step. It becomes 0 only after every value is filled.
        WA(0) = 1

        ' Checke Jahr
        If Jahr < NicaJahr Or Jahr > JulMaxJahrMittAlt Then Return
        ' Checke Monat
        WA(0) = 2
        If Monat < 1 Or Monat > 12 Then Return

        ' Goldene Zahl
        GoldZahl = CByte((Jahr + 1) Mod 19)
        ' Golden number 1..19: (Jahr + 1) Mod 19 with 0 mapped to 19, so 1000 gives 13.
        If GoldZahl = 0 Then GoldZahl = 19
        WA(1) = GoldZahl

        ' Sonnenzirkel
        Festzahl = CByte((Jahr + 9) Mod 28)
        ' Solar cycle 1..28 from (Jahr + 9) Mod 28 in the same way, so 1000 gives 1009 Mod 28 = 1.
        If Festzahl = 0 Then Festzahl = 28
        WA(2) = Festzahl

        ' Neumonde im Monat
        ZaehlerEk = 0
        For II = 0 To 12
            ' Each entry's Mod 100 is a month. Matches write their day into WA(3) and then WA(4),
            ' so a month with two listed new moons fills both.
            If NeuMoZy19(GoldZahl - 1, II) Mod 100 = Monat Then
                WA(3 + ZaehlerEk) = CByte(NeuMoZy19(GoldZahl - 1, II) \ 100)
                ZaehlerEk = CByte(ZaehlerEk + 1)
            End If
        Next II

        ' Mondalter
        JatamTort = JuGrTage(Jahr * 10000 + Monat * 100 + WA(3), True)
        WoSoJaTa = TagNo2303323
        M_Diff = (JatamTort - WoSoJaTa) / MondMonat
        MonatTag = M_Diff - Int(M_Diff)
        WA(5) = CByte(MonatTag * MondMonat)

        ' Ostersonntag
        OstSonTa = JuGrOstern(Jahr, True)
        WA(0) = 3
        If OstSonTa < 0 Then Return
        WA(6) = CByte(OstSonTa \ 100)
        WA(7) = CByte(OstSonTa Mod 100)

        ' Sonntagsbuchstabe aus dem Wochentag des 1. Januar
        YC = JuGrWochenTag(Jahr * 10000 + 100 + 1, True)
        WA(0) = 4
        If YC < 0 Then Return
        ' NumWoTa maps the weekday value 0..6 of 1 January to the letter numbers 7 down to 1.
        WA(8) = NumWoTa(YC)

        ' im Schaltjahr zweiter Sonntagsbuchstabe
        WA(9) = WA(8)
        ' In a leap year the letter after the leap day is the previous one, wrapping from 1 to 7.
        ' WA(9), not WA(8), then selects the Festzahlen column.
        If JuGrMonatsTage(2, Jahr, True) = 29 Then
            If WA(9) = 1 Then
                WA(9) = 7
            Else
                WA(9) = CByte(WA(9) - 1)
            End If
        End If
        WA(10) = Festzahlen(GoldZahl - 1, WA(9) - 1)
        WA(11) = Epakte(GoldZahl - 1)

        WA(0) = 0
    End Sub

    ''' <summary>
    ''' Returns the moment of lunar phase k as a day value on the scale of JDEm, with the fractional
    ''' part of k choosing the phase. The mean phase JDEm is corrected by Arg_Summe, the terms
    ''' common to all phases, and by Korr, the phase-specific periodic terms; quarters also add or
    ''' subtract AweB. Only fractional parts of exactly 0, 0.25, 0.5 or 0.75 set Ergebnis; any other
    ''' k returns 0.
    ''' </summary>
    Private Function JDE_AlleMonde(k As Double) As Double
    '  Mondphasen nach J. Meeus
    '  k = Lunation seit 2000: ganzzahlig Neumond, +0.25 erstes Viertel, +0.5 Vollmond, +0.75 letztes Viertel

        Dim arg_A(13) As Double
        Dim Exz, ArgF As Double
        Dim ii As Short
        Dim JDEm As Double
        Dim Ergebnis As Double = 0
        Dim SonneM, MondM, Omega, Arg_Summe As Double
        ' Tz expresses k in units of 1236.85 lunations.
        Dim Tz As Double = k / 1236.85

        ' mittlere Phase
        JDEm = 2451550.09766 + 29.530588861 * k + Tz * Tz * (0.00015437 + Tz * (-0.00000015 + 0.00000000073 * Tz))
        ' Exzentrizität der Erdbahn
        Exz = 1 - 0.002516 * Tz - 0.0000074 * Tz * Tz
        ' mittlere Anomalie der Sonne
        SonneM = 2.5534 + 29.1053567 * k + Tz * (-0.0000014 * Tz - 0.00000011 * Tz * Tz)
        ' mittlere Anomalie des Mondes
        MondM = 201.5643 + 385.81693528 * k + Tz * Tz * (0.0107582 + Tz * (0.00001238 - 0.000000058 * Tz))
        ' Argument der Breite des Mondes
        ArgF = 160.7108 + 390.67050284 * k + Tz * Tz * (-0.0016118 - Tz * (0.00000227 + 0.000000011 * Tz))
        ' Länge des aufsteigenden Knotens
        Omega = 124.7746 - 1.56375588 * k + Tz * Tz * (0.0020672 + Tz * 0.00000215)

        ' auf 0..360 Grad reduzieren
        If SonneM >= 360 Then
            Do
                SonneM = SonneM - 360
            Loop Until SonneM < 360
        End If

        If MondM >= 360 Then
            Do
                MondM = MondM - 360
            Loop Until MondM < 360
        End If

        If ArgF >= 360 Then
            Do
                ArgF = ArgF - 360
            Loop Until ArgF < 360
        End If

        If Omega >= 360 Then
            Do
                Omega = Omega - 360
            Loop Until Omega < 360
        End If

        If SonneM <= -360 Then
            Do
                SonneM = SonneM + 360
            Loop Until SonneM > -360
        End If

        If MondM <= -360 Then
            Do
                MondM = MondM + 360
            Loop Until MondM > -360
        End If

        If ArgF <= -360 Then
            Do
                ArgF = ArgF + 360
            Loop Until ArgF > -360
        End If

        If Omega <= -360 Then
            Do
                Omega = Omega + 360
            Loop Until Omega > -360
        End If

        ' After the loops each angle lies in (−360, 360), and adding 360 to negative ones brings
        ' all of them into 0..360 before conversion to radians.
        If SonneM < 0 Then SonneM = 360 + SonneM
        If MondM < 0 Then MondM = 360 + MondM
        If ArgF < 0 Then ArgF = 360 + ArgF
        If Omega < 0 Then Omega = 360 + Omega
        ' Grad in Radiant
        SonneM = SonneM * Math.PI / 180
        MondM = MondM * Math.PI / 180
        ArgF = ArgF * Math.PI / 180
        Omega = Omega * Math.PI / 180

        ' Argumente der Zusatzkorrekturen
        arg_A(0) = 299.77 + 0.107408 * k - 0.009173 * Tz * Tz
        arg_A(1) = 251.88 + 0.016321 * k
        arg_A(2) = 251.83 + 26.651886 * k
        arg_A(3) = 349.42 + 36.412478 * k
        arg_A(4) = 84.66 + 18.206239 * k
        arg_A(5) = 141.74 + 53.303771 * k
        arg_A(6) = 207.14 + 2.453732 * k
        arg_A(7) = 154.84 + 7.30686 * k
        arg_A(8) = 34.52 + 27.261239 * k
        arg_A(9) = 207.19 + 0.121824 * k
        arg_A(10) = 291.34 + 1.844379 * k
        arg_A(11) = 161.72 + 24.198154 * k
        arg_A(12) = 239.56 + 25.513099 * k
        arg_A(13) = 331.55 + 3.592518 * k
        ' Same reduction to 0..360 degrees for the 14 additional-correction arguments.
        For ii = 0 To 13
            If (arg_A(ii) >= 360) Then
                Do
                    arg_A(ii) = arg_A(ii) - 360
                Loop Until arg_A(ii) < 360
            End If
        Next
        For ii = 0 To 13
            If (arg_A(ii) <= -360) Then
                Do
                    arg_A(ii) = arg_A(ii) + 360
                Loop Until arg_A(ii) > -360
            End If
        Next
        For ii = 0 To 13
            If (arg_A(ii) < 0) Then arg_A(ii) = 360 + arg_A(ii)
        Next
        For ii = 0 To 13
            arg_A(ii) = arg_A(ii) * Math.PI / 180
        Next

        ' Zusatzkorrekturen für alle Phasen
        Arg_Summe = 0.000325 * Math.Sin(arg_A(0)) + 0.000165 * Math.Sin(arg_A(1)) + 0.000164 * Math.Sin(arg_A(2)) + 0.000126 * Math.Sin(arg_A(3)) + 0.00011 * Math.Sin(arg_A(4)) + 0.000062 * Math.Sin(arg_A(5)) + 0.00006 * Math.Sin(arg_A(6)) + 0.000056 * Math.Sin(arg_A(7)) + 0.000047 * Math.Sin(arg_A(8)) + 0.000042 * Math.Sin(arg_A(9)) + 0.00004 * Math.Sin(arg_A(10)) + 0.000037 * Math.Sin(arg_A(11)) + 0.000035 * Math.Sin(arg_A(12)) + 0.000023 * Math.Sin(arg_A(13))

        ' periodische Korrekturen je Phase
        Dim Korr As Double = 0
        ' Int rounds down, so k − Int(k) lies in 0..1 for negative k as well. Int(k) + 0.25 from
        ' the public callers is therefore still read as a first quarter.
        If Math.Abs(k - Int(k)) = 0 Then
            Korr = -0.4072 * Math.Sin(MondM) + 0.17241 * Exz * Math.Sin(SonneM) + 0.01608 * Math.Sin(2 * MondM) + 0.01039 * Math.Sin(2 * ArgF) + 0.00739 * Exz * Math.Sin(MondM - SonneM) - 0.00514 * Exz * Math.Sin(MondM + SonneM) + 0.00208 * Exz * Exz * Math.Sin(2 * SonneM) - 0.00111 * Math.Sin(MondM - 2 * ArgF) - 0.00057 * Math.Sin(MondM + 2 * ArgF) + 0.00056 * Exz * Math.Sin(2 * MondM + SonneM) - 0.00042 * Math.Sin(3 * MondM) + 0.00042 * Exz * Math.Sin(SonneM + 2 * ArgF) + 0.00038 * Exz * Math.Sin(SonneM - 2 * ArgF) - 0.00024 * Exz * Math.Sin(2 * MondM - SonneM) - 0.00017 * Math.Sin(Omega) - 0.00007 * Math.Sin(MondM + 2 * SonneM) + 0.00004 * Math.Sin(2 * MondM - 2 * ArgF) + 0.00004 * Math.Sin(3 * SonneM) + 0.00003 * Math.Sin(MondM + SonneM - 2 * ArgF) + 0.00003 * Math.Sin(2 * MondM + 2 * ArgF) - 0.00003 * Math.Sin(MondM + SonneM + 2 * ArgF) + 0.00003 * Math.Sin(MondM - SonneM + 2 * ArgF) - 0.00002 * Math.Sin(MondM - SonneM - 2 * ArgF) - 0.00002 * Math.Sin(3 * MondM + SonneM) + 0.00002 * Math.Sin(4 * MondM)
        End If
        If Math.Abs(k - Int(k)) = 0.5 Then
            Korr = -0.40614 * Math.Sin(MondM) + 0.17302 * Exz * Math.Sin(SonneM) + 0.01614 * Math.Sin(2 * MondM) + 0.01043 * Math.Sin(2 * ArgF) + 0.00734 * Exz * Math.Sin(MondM - SonneM) - 0.00515 * Exz * Math.Sin(MondM + SonneM) + 0.00209 * Exz * Exz * Math.Sin(2 * SonneM) - 0.00111 * Math.Sin(MondM - 2 * ArgF) - 0.00057 * Math.Sin(MondM + 2 * ArgF) + 0.00056 * Exz * Math.Sin(2 * MondM + SonneM) - 0.00042 * Math.Sin(3 * MondM) + 0.00042 * Exz * Math.Sin(SonneM + 2 * ArgF) + 0.00038 * Exz * Math.Sin(SonneM - 2 * ArgF) - 0.00024 * Exz * Math.Sin(2 * MondM - SonneM) - 0.00017 * Math.Sin(Omega) - 0.00007 * Math.Sin(MondM + 2 * SonneM) + 0.00004 * Math.Sin(2 * MondM - 2 * ArgF) + 0.00004 * Math.Sin(3 * SonneM) + 0.00003 * Math.Sin(MondM + SonneM - 2 * ArgF) + 0.00003 * Math.Sin(2 * MondM + 2 * ArgF) - 0.00003 * Math.Sin(MondM + SonneM + 2 * ArgF) + 0.00003 * Math.Sin(MondM - SonneM + 2 * ArgF) - 0.00002 * Math.Sin(MondM - SonneM - 2 * ArgF) - 0.00002 * Math.Sin(3 * MondM + SonneM) + 0.00002 * Math.Sin(4 * MondM)
        End If
        If (Math.Abs(k - Int(k)) = 0.25 Or Math.Abs(k - Int(k)) = 0.75) Then
            Korr = -0.62801 * Math.Sin(MondM) + 0.17172 * Exz * Math.Sin(SonneM) - 0.01183 * Exz * Math.Sin(MondM + SonneM) + 0.00862 * Math.Sin(2 * MondM) + 0.00804 * Math.Sin(2 * ArgF) + 0.00454 * Exz * Math.Sin(MondM - SonneM) + 0.00204 * Exz * Exz * Math.Sin(2 * SonneM) - 0.0018 * Math.Sin(MondM - 2 * ArgF) - 0.0007 * Math.Sin(MondM + 2 * ArgF) - 0.0004 * Exz * Math.Sin(3 * MondM) - 0.00034 * Exz * Math.Sin(2 * MondM - SonneM) + 0.00032 * Exz * Math.Sin(SonneM + 2 * ArgF) + 0.00032 * Exz * Math.Sin(SonneM - 2 * ArgF) - 0.00028 * Exz * Exz * Math.Sin(MondM + 2 * SonneM) + 0.00027 * Exz * Math.Sin(2 * MondM + SonneM) - 0.00017 * Math.Sin(Omega) - 0.00005 * Math.Sin(MondM - SonneM - 2 * ArgF) + 0.00004 * Math.Sin(2 * MondM + 2 * ArgF) - 0.00004 * Math.Sin(MondM + SonneM + 2 * ArgF) + 0.00004 * Math.Sin(MondM - 2 * SonneM) + 0.00003 * Math.Sin(MondM + SonneM - 2 * ArgF) + 0.00003 * Math.Sin(3 * SonneM) + 0.00002 * Math.Sin(2 * MondM - 2 * ArgF) + 0.00002 * Math.Sin(MondM - SonneM + 2 * ArgF) - 0.00002 * Math.Sin(3 * MondM + SonneM)
        End If

        ' Zusatzkorrektur W für die Viertel
        Dim AweB As Double = 0
        If (Math.Abs(k - Int(k)) = 0.25 Or Math.Abs(k - Int(k)) = 0.75) Then
            AweB = 0.00306 - 0.00038 * Exz * Math.Cos(SonneM) + 0.00026 * Math.Cos(MondM) - 0.00002 * Math.Cos(MondM - SonneM) + 0.00002 * Math.Cos(MondM + SonneM) + 0.00002 * Math.Cos(2 * ArgF)
        End If

        ' The first quarter adds AweB and the last quarter subtracts it.
        If Math.Abs(k - Int(k)) = 0 Or Math.Abs(k - Int(k)) = 0.5 Then Ergebnis = JDEm + Arg_Summe + Korr
        If Math.Abs(k - Int(k)) = 0.25 Then Ergebnis = JDEm + Arg_Summe + Korr + AweB
        If Math.Abs(k - Int(k)) = 0.75 Then Ergebnis = JDEm + Arg_Summe + Korr - AweB
        Return Ergebnis
    End Function

    ''' <summary>
    ''' Returns the Delta T value in seconds for a year. It uses quadratics in centuries from 2000
    ''' before 948 and from 948 to 1600, a linear ramp from 1601 to 1619, the table for 1620..2000,
    ''' and a quadratic plus a linear term after 2000.
    ''' </summary>
    Private Function CorrTD(Jahr As Short) As Double
    '  Differenz Dynamische Zeit - Weltzeit (Delta T) in Sekunden

        Dim WarStraffahrt() As Single
        Dim WertX As Double
        Dim Ablat As Short
        Dim aufd As Double

        ' Delta T von 1620 bis 2000 in 2-Jahres-Schritten
        WarStraffahrt = New Single() {121, 112, 103, 95, 88, 82, 77, 72, 68, 63, 60, 56, 53, 51, 48, 46, 44, 42, 40, 38, 35, 33, 31, 29, 26, 24, 22, 20, 18, 16, 14, 12, 11, 10, 9, 8, 7, 7, 7, 7, 7, 7, 8, 8, 9, 9, 9, 9, 9, 10, 10, 10, 10, 10, 10, 10, 10, 11, 11, 11, 11, 11, 12, 12, 12, 12, 13, 13, 13, 14, 14, 14, 14, 15, 15, 15, 15, 15, 16, 16, 16, 16, 16, 16, 16, 16, 15, 15, 14, 13, 13.1, 12.5, 12.2, 12, 12, 12, 12, 12, 12, 11.9, 11.6, 11, 10.2, 9.2, 8.2, 7.1, 6.2, 5.6, 5.4, 5.3, 5.4, 5.6, 5.9, 6.2, 6.5, 6.8, 7.1, 7.3, 7.5, 7.6, 7.7, 7.3, 6.2, 5.2, 2.7, 1.4, -1.2, -2.8, -3.8, -4.8, -5.5, -5.3, -5.6, -5.7, -5.9, -6, -6.3, -6.5, -6.2, -4.7, -2.8, -0.1, 2.6, 5.3, 7.7, 10.4, 13.3, 16, 18.2, 20.2, 21.1, 22.4, 23.5, 23.8, 24.3, 24, 23.9, 23.9, 23.7, 24, 24.3, 25.3, 26.2, 27.3, 28.2, 29.1, 30, 30.7, 31.4, 32.2, 33.1, 34, 35, 36.5, 38.3, 40.2, 42.2, 44.5, 46.5, 48.5, 50.5, 52.2, 53.8, 54.9, 55.8, 56.9, 58.3, 60, 61.6, 63, 65}

        WertX = 0
        '  vor 948
        If Jahr < 948 Then
            aufd = (Jahr - 2000) / 100
            WertX = 2177 + aufd * (497 + 44.1 * aufd)
        End If
        '  948 bis 1600
        If Jahr >= 948 And Jahr < 1601 Then
            aufd = (Jahr - 2000) / 100
            WertX = 102 + aufd * (102 + 25.3 * aufd)
        End If

        ' 1601 bis 1619
        If Jahr > 1600 And Jahr < 1620 Then
            aufd = Jahr - 1600
            ' Example 1610: 98.8 + 1.17·10 = 110.5.
            WertX = 98.8 + 1.17 * aufd
        End If
        ' Werte von 1620 bis 2000 aus der Tabelle
        ' - bei gerader Jahreszahl unmittelbar übernehmen
        ' - bei ungerader Jahreszahl den Durchschnitt der Werte
        If Jahr > 1619 And Jahr < 2001 Then
            ' The table advances in two-year steps, and odd years average two neighbours: 1621
            ' gives (121 + 112) / 2 = 116.5.
            Ablat = CShort((Jahr - 1620) \ 2)
            If Jahr Mod 2 = 1 Then
                WertX = (WarStraffahrt(Ablat) + WarStraffahrt(Ablat + 1)) / 2.0
            Else
                WertX = WarStraffahrt(Ablat)
            End If
        End If

        '  nach 2000
        If Jahr > 2000 Then
            aufd = (Jahr - 2000) / 100
            WertX = 102 + aufd * (102 + 25.3 * aufd) + 0.37 * (Jahr - 2100)
        End If

        Return WertX
    End Function

    Public Function NeuMond(Datum As Double) As Double
    '  Neumond nach J. Meeus
    '  Datum: Jahr mit Bruchteil
    ' -1 Datum nach MaxMondJahr

        If Int(Datum) > MaxMondJahr Then Return -1
        ' k is the whole lunation number at or before the fractional year: 2024.5 gives
        ' 24.5·12.3685 = 303.03, so k = 303. CorrTD's seconds become days through SekimTag. CShort
        ' rounds, so 2024.6 uses the value for 2025.
        Dim k As Double = (Datum - 2000) * 12.3685
        k = Int(k)
        Return JDE_AlleMonde(k) - CorrTD(CShort(Datum)) / SekimTag
    End Function

    Public Function VollMond(Datum As Double) As Double
    '  Vollmond nach J. Meeus
    '  Datum: Jahr mit Bruchteil
    ' -1 Datum nach 2100

        If Int(Datum) > 2100 Then Return -1
        Dim k As Double = (Datum - 2000) * 12.3685
        ' + 0.5 selects the full-moon corrections. The limit 2100 is the same value as
        ' MaxMondJahr.
        k = Int(k) + 0.5
        Return JDE_AlleMonde(k) - CorrTD(CShort(Datum)) / SekimTag

    End Function

    Public Function Zu4Mond(Datum As Double) As Double
    '  erstes Viertel nach J. Meeus
    '  Datum: Jahr mit Bruchteil
    ' -1 Datum nach 2100

        If Int(Datum) > 2100 Then Return -1
        Dim k As Double = (Datum - 2000) * 12.3685
        ' + 0.25 selects the first-quarter corrections, to which AweB is added.
        k = Int(k) + 0.25
        Return JDE_AlleMonde(k) - CorrTD(CShort(Datum)) / SekimTag

    End Function

    Public Function Ab4Mond(Datum As Double) As Double
        '  letztes Viertel nach J. Meeus
        '  Datum: Jahr mit Bruchteil
        ' -1 Datum nach 2100

        If Int(Datum) > 2100 Then Return -1
        Dim k As Double = (Datum - 2000) * 12.3685
        ' + 0.75 selects the last-quarter corrections, from which AweB is subtracted.
        k = Int(k) + 0.75
        Return JDE_AlleMonde(k) - CorrTD(CShort(Datum)) / SekimTag

    End Function

    ''' <summary>
    ''' The inputs are stored in the shared fields first, because RiseSet1 and RiseSet2 read JDDate,
    ''' Longitude and Phi rather than parameters. The result is in hours: 6 plus the longitude and
    ''' equation-of-time term, minus the half-day-arc term.
    ''' </summary>
    Public Function SunRise_Time(JD As Double, Longi As Double, Lati As Double) As Double
        ' Sonnenaufgang
        JDDate = JD : Longitude = Longi : Phi = Lati
        Dim SunRT As Double
        SunRT = 6 + RiseSet1() - RiseSet2()
        Return SunRT
    End Function

    Public Function SunSet_Time(JD As Double, Longi As Double, Lati As Double) As Double
        ' Sonnenuntergang
        JDDate = JD : Longitude = Longi : Phi = Lati
        ' Uses the same two terms as sunrise, so the two times differ by 11.95 + 2·RiseSet2()
        ' hours.
        Return 17.95 + RiseSet1() + RiseSet2()
    End Function

    Private Function RiseSet1() As Double
        '  Längenkorrektur und Zeitgleichung
        Dim Lambda As Double = LambdaSun()
        Dim MeanAnomaly As Double = M_MeanAnomaly()
        ' Longitude / 15 turns degrees into hours. The two sine terms depend on the mean anomaly
        ' and the true longitude of the sun.
        Return Longitude / 15 + 0.126666 * Math.Sin(GrdToRad * MeanAnomaly) - 0.165 * Math.Sin(2 * GrdToRad * Lambda)
    End Function

    Private Function RiseSet2() As Double
        '  halber Tagbogen
        Dim Lambda As Double = LambdaSun()
        ' A series in tan φ and sin λ, plus Delta_H converted from degrees to hours by / 15.
        Return 1.516666 * (Math.Tan(GrdToRad * Phi)) * Math.Sin(GrdToRad * Lambda) + 0.0366666 * Math.Tan(GrdToRad * Phi) * (3 + Math.Tan(GrdToRad * Phi) * Math.Tan(GrdToRad * Phi)) * Math.Sin(GrdToRad * Lambda) * Math.Sin(GrdToRad * Lambda) * Math.Sin(GrdToRad * Lambda) + Delta_H() / 15
    End Function

    Private Function Delta_Sun() As Double
        '  Deklination der Sonne
        Dim Umm, del1, del2, del3 As Double
        ' Umm is sin³ λ, so the result is D1·sin λ + D3·sin³ λ + D5·sin⁵ λ in degrees.
        Umm = Math.Sin(GrdToRad * LambdaSun()) * Math.Sin(GrdToRad * LambdaSun()) * Math.Sin(GrdToRad * LambdaSun())
        del1 = D1 * Math.Sin(GrdToRad * LambdaSun())
        del2 = D3 * Umm
        del3 = D5 * Umm * Math.Sin(GrdToRad * LambdaSun()) * Math.Sin(GrdToRad * LambdaSun())
        Return del1 + del2 + del3
    End Function

    ''' <summary>
    ''' Divides 0.83 degrees by √(cos² φ − sin² δ). Where that radicand is zero or negative, the
    ''' division gives infinity or Math.Sqrt gives NaN.
    ''' </summary>
    Private Function Delta_H() As Double
        '  Korrektur für Refraktion und Sonnenradius
        Return 0.83 / Math.Sqrt(Math.Cos(GrdToRad * Phi) * Math.Cos(GrdToRad * Phi) - Math.Sin(GrdToRad * Delta_Sun()) * Math.Sin(GrdToRad * Delta_Sun()))
    End Function

    Private Function C_EquationOfCenter(MeanAnomaly As Double) As Double
        ' Mittelpunktsgleichung
        Dim C1s, C2s, C3s As Double
        C1s = C1 * Math.Sin(GrdToRad * MeanAnomaly)
        C2s = C2 * Math.Sin(2 * GrdToRad * MeanAnomaly)
        C3s = C3 * Math.Sin(3 * GrdToRad * MeanAnomaly)
        ' The three terms sum to at most 1.9351 in absolute value, so Mod 360 leaves the result
        ' unchanged.
        Return (C1s + C2s + C3s) Mod 360
    End Function

    ''' <summary>
    ''' 0.98560028 degrees per day since JD2000, plus Mnull, taken Mod 360. VB's Mod keeps the sign,
    ''' so dates before JD2000 can give a negative angle; every caller only takes sines of it.
    ''' </summary>
    Private Function M_MeanAnomaly() As Double
        '  Mittlere Anomalie der Sonne
        Return (Mnull + M1 * (JDDate - JD2000)) Mod 360
    End Function

    Private Function LambdaSun() As Double
        '  wahre Länge der Sonne
        Dim g As Double
        g = M_MeanAnomaly()
        ' Not reduced to 0..360. Every caller only takes sines of this value.
        Return g + PiSun + C_EquationOfCenter(g) + 180
    End Function

    ''' <summary>
    ''' Splits a Julian day value into year, month and day through the ByRef parameters. The + 0.5
    ''' makes whole days start at the integer, and values from 2299161 (the value of TagNo15101582)
    ''' get the Gregorian century correction Alpha. The 30.6001 arithmetic counts months from March,
    ''' so January and February come out as 14 and 15 and belong to the following year. The
    ''' time-of-day fraction is dropped from the day.
    ''' </summary>
    Public Sub DateOfJulianDay(JulianDay As Double, ByRef aJahr As Short, ByRef aMonat As Short, ByRef aTag As Short)
    ' Datum aus dem Julianischen Tag
        JulianDay = JulianDay + 0.5
        Dim ATage As Integer
        Dim Alpha As Double
        Dim BTage, Jahrdivi, IJahr, II As Integer
        Dim Rest As Double
        ' ganze Tage und Tagesbruchteil
        Dim gesamttage As Integer = CInt(Math.Floor(JulianDay))
        Rest = JulianDay - gesamttage
        ' ab 15.10.1582 gregorianisch
        If gesamttage < 2299161 Then
            ATage = gesamttage
        Else
            Alpha = Math.Floor((gesamttage - 1867216.25) / 36524.25)
            ATage = CInt(gesamttage + 1 + Alpha - Math.Floor(Alpha / 4))
        End If
        BTage = ATage + 1524
        Jahrdivi = CInt(Math.Floor((BTage - 122.1) / 365.25))
        IJahr = CInt(Math.Floor(365.25 * Jahrdivi))
        II = CInt(Math.Floor((BTage - IJahr) / 30.6001))
        ' Example JD 2451545.0: Z = 2451545, Alpha = 15, ATage = 2451558, BTage = 2453082,
        ' Jahrdivi = 6715, IJahr = 2452653, II = 14. The day is Int(429 − 428 + 0.5) = 1, the
        ' month 1 and the year 6715 − 4715 = 2000.
        aTag = CShort(Int(BTage - IJahr - Int(30.6001 * II) + Rest))
        If II < 14 Then aMonat = CShort(II - 1)
        ' II of 14 or 15 gives January or February, which also take their year as Jahrdivi − 4715
        ' below.
        If II = 14 Or II = 15 Then aMonat = CShort(II - 13)
        If aMonat > 2 Then aJahr = CShort(Jahrdivi - 4716)
        If aMonat = 1 Or aMonat = 2 Then aJahr = CShort(Jahrdivi - 4715)
    End Sub

    ''' <summary>
    ''' Inverse of DateOfJulianDay. January and February count as months 13 and 14 of the previous
    ''' year, bjul applies the Gregorian century correction (0 for Julian input), and atag may carry
    ''' a day fraction.
    ''' </summary>
    Public Function CalcJulianDay(jahr As Short, monat As Short, atag As Double, JulGreg As Boolean) As Double
    '  Julianischer Tag aus einem jul. (JulGreg = True) oder greg. Datum
        If monat = 1 Or monat = 2 Then jahr = CShort(jahr - 1) : monat = CShort(monat + 12)
        ' Korrektur für den Gregorianischen Kalender
        Dim ajul, bjul As Integer
        If Not JulGreg Then
            ajul = CInt(Math.Floor(jahr / 100))
            bjul = CInt(2 - ajul + Math.Floor(ajul / 4))
        Else
            bjul = 0
        End If

        ' Example 1.5 January 2000 Gregorian: jahr 1999, monat 13, bjul = 2 − 19 + 4 = −13, so
        ' 2452653 + 428 + 1.5 − 13 − 1524.5 = 2451545.0, which DateOfJulianDay maps back to
        ' 1.1.2000.
        Return Math.Floor(365.25 * (jahr + 4716)) + Math.Floor(30.6001 * (monat + 1)) + atag + bjul - 1524.5

    End Function

    End Class

End Module

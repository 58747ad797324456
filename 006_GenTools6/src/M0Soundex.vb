Module M0Soundex
    ' ===================================================================
    '
    '           M 0 - C o m m o n    S o u n d - E x      
    '
    '           Register
    '
    ' ===================================================================
    '
    Public ReadOnly M0SoundexVers As String = "1.00"    ' 08.09.2012
    '
    'V-01.00 01.2009  Neuberechnung
    '
    ' =====================================================================
    '
    '      S o u n d - E x
    '
    ' -------------------------------------------------------------------------
    '
    '     SoundexN      = 4-stellige Zieffernstring (_N)
    '     SoundexD      = 4-stellige Zieffernstring (_D)
    '     Err     = Fehlercode
    '               1  : Ergebnis = Leerstring
    '               2: : Erster Buchstabe des Eingabestings ungültig
    '               3: : Zusätztliche Buchstabe des Eingabestings ungültig
    '
    Public Sub Soundex(ByVal InputName As String,
                       ByRef SoundexN As String, ByRef SoundexD As String,
                       ByRef Err As Short)
        '
        Dim GuelInLan As Char() = New Char(0 To 29) {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M",
                                                      "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "Ä", "Ö", "Ü", "É"}
        ' InpLan runs parallel to GuelInLan and folds Ä, Ö, Ü, É to A, O, U, E for the leading
        ' letter.
        Dim InpLan As Char() = New Char(0 To 29) {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M",
                                                   "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "A", "O", "U", "E"}
        Dim InpChA As Char() = New Char(0 To 39) {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t",
                                                   "u", "v", "w", "x", "y", "z", "ä", "ö", "ü", "ß", "é", "è", "à", "â", "ô", "ê", "û", " ", "-", "'"}
        ' InpNum runs parallel to InpChA, so both must keep 40 entries in the same order.
        Dim InpNum As Char() = New Char(0 To 39) {"8", "1", "2", "3", "8", "1", "2", "9", "8", "2", "2", "4", "5", "5", "8", "1", "2", "6", "2", "3",
                                                   "8", "1", "9", "2", "8", "2", "8", "8", "8", "2", "8", "8", "8", "8", "8", "8", "8", "7", "7", "7"}
        '   1:BFPV, 2:CGJKQSXZß, 3:DT, 4:L, 5:MN, 6:R, 8:AEIOUY und Umlaute, 9:HW, 7: Ignorieren!
        '
        Dim InpInpB(), InpInpC() As Char
        Dim i, j, lao, lae, lai, lag, lane As Short
        Dim xGto As Short
        Dim lanG, InpInpG As String
        '
        ' -------------------------------------------------------------------------------------------------
        ' Settings
        '
        lanG = "Xxxx"                                           ' G: geprüft
        ' The outputs are cleared before any check, so every error leaves both empty. Err stays 0
        ' on success.
        SoundexN = ""
        SoundexD = ""
        Err = 0
        InpInpB = lanG.ToCharArray
        InpInpC = lanG.ToCharArray
        '
        lao = Len(GuelInLan)                                    ' O: Anzahl gültige Anfangsbuchstaben
        lae = Len(InpChA)                                       ' E: Anzahl gültige Zeichen
        lai = Len(InputName)                                    ' I: inputlength
        InpInpG = InputName.ToUpper
        '
        If lai = 0 Then                                   ' Prüfung Input-string auf Länge 0
            Err = 1                                             ' Err       1              
            Exit Sub
        End If
        '
        '------------------------------------------------------------------------------------------
        ' Prim/Sek.  Ermittle und sichere Primär- oder Sekundär-Buchstaben des Eingabestrings
        xGto = 0
        ' The first character must be one of the 30 letters. xGto reaches lao only when none
        ' matched.
        For i = 0 To lao - 1
            If InpInpG(0) = GuelInLan(i) Then                ' i=0 Erster Buchstabe
                InpInpB(0) = InpLan(i)
                InpInpC(0) = InpLan(i)
                Exit For
            Else
                xGto = xGto + 1
            End If
        Next i
        '
        If xGto = lao Then                        ' Fehler "kein Buchstabe"
            Err = 2                                         ' Err       2
            Exit Sub
        End If
        '
        '-----------------------------------------------------------------------------------------------------
        ' GültIn   Prüfe ob der Inputstring nur gültige Zeichen enthält, oder unzulässige Zeichen verwendempt
        Dim InpChS() As Char = InputName.ToLower.ToCharArray
        ' Later characters may also be ß, accented vowels, space, hyphen or apostrophe. Anything
        ' else gives Err 3 and both outputs stay empty.
        For lag = 1 To lai - 1                          ' 1. Buchstabe überspringen
            xGto = 0                                    ' Grenzwert setzten
            For lane = 0 To lae - 1                     ' Bereich Original-Vektor
                If InpChS(lag) = InpChA(lane) Then
                    Exit For
                End If
                xGto = xGto + 1                         ' Grenzwert erh.
            Next lane
            If xGto = lae Then                  'keine Übereinstimmung gef.
                Err = 3                                 ' Err       3
                Exit Sub
            End If
        Next lag
        '
        ' Inputstring übersetzen (Primär/Sekundär)
        For lag = 0 To lai - 1                              ' Bereich Original-Vektor
            For lane = 0 To lae - 1                     ' Bereich Original-Vektor
                If InpChS(lag) = InpChA(lane) Then         ' Sound-Ex übersetzung
                    InpChS(lag) = InpNum(lane)
                    Exit For
                End If
            Next lane
        Next lag
        '
        '----------------------------------------------------------------------------------------------------------
        ' 2.0    Sound-Ex Ersetzungsaktion
        Dim Spu() As Char = New Char(0 To lai - 1) {}
        For j = 0 To lai - 1
            Spu(j) = InpChS(j)
        Next j
        '
        ' 2.1    alle Zeichen als relevant markieren
        For j = 0 To lai - 1
            Spu(j) = "1"
        Next j
        '
        ' 2.2    2.3 stummes "H" entfernen
        For j = 1 To lai - 1
            ' Codes 8, 9 and 7 are never kept after the first position. They still count as
            ' neighbours below, so a vowel between two equal codes keeps both.
            If InpChS(j) = "8"c Or InpChS(j) = "9"c Or InpChS(j) = "7"c Then         ' 2teZH
                Spu(j) = "0"
            End If
        Next j
        '
        ' 2.3    Nachbar Primär-Regel
        For j = 0 To lai - 2
            ' Compares codes, so different letters of one group merge. Tymczak gives T522, with
            ' the Z after C dropped.
            If InpChS(j) = InpChS(j + 1) Then
                Spu(j + 1) = "0"
            End If
        Next j
        '
        '2.3    Schonbar-Kombinationen
        Dim Spur() As Char = New Char(0 To lai - 1) {}
        For j = 0 To lai - 1                           ' 2teZH
            Spur(j) = Spu(j)                            ' Bearbeitungsfeld Eingang fülln
        Next j
        '
        ' Sch Regel
        Dim replS As Boolean = False                            ' Str_004-3: Schultern
        ' Two equal codes with only H or W (code 9) between them keep just the first, and only in
        ' SoundexD. Ashcraft gives A226 as SoundexN and A261 as SoundexD.
        For j = 0 To lai - 3
            If InpChS(j) = InpChS(j + 2) Then
                If InpChS(j + 1) = "9" Then                     ' Str_004-2: Ersetzungsfilter
                    Spur(j + 2) = "0"                           ' Str_004-1: Relevanzfilter
                    replS = True                                ' Str_004-Result
                End If
            End If
        Next j
        '
        If replS Then                                           ' Str_004x: Schultern
            InpInpC(1) = "0"
            InpInpC(2) = "0"
            InpInpC(3) = "0"
            lag = 1                                             ' Zähler
            For j = 1 To lai - 1
                If Spur(j) = "1" Then
                    InpInpC(lag) = InpChS(j)
                    lag = lag + 1
                    If lag = 4 Then Exit For
                End If
            Next j
        Else
            ' Without such a pair, SoundexD ends up empty, since a String built from Nothing is
            ' empty.
            InpInpC = Nothing
        End If

        ' Short names are padded with '0'; Lee gives L000.
        InpInpB(1) = "0"
        InpInpB(2) = "0"
        InpInpB(3) = "0"
        lag = 1                                                 ' Zähler
        For j = 1 To lai - 1
            If Spu(j) = "1" Then
                InpInpB(lag) = InpChS(j)
                lag = lag + 1
                ' Stops after three codes.
                If lag = 4 Then Exit For
            End If
        Next j

        SoundexN = New String(InpInpB)
        SoundexD = New String(InpInpC)

    End Sub
End Module

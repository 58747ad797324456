Public Module M0RoemZahlen
#Region "Modul-Definitionen"
    ' ==========================================================================================
    '
    '                         M 0 - C o m m o n    R o e m i s c h e    Z a h l e n   
    '
    '     Vers.0.0a       -     M O D U L U S 
    '
    '                       C o d e      -      M o d u l u s 
    '
    ' ==========================================================================================
    '
    Public ReadOnly M0RoemZahlenVers As String = "1.00"    ' 08.09.2012
    '
    '  01.00   03.2010    Ausgabeversion
    '
    ' --------------------------------------------------------------------------------------------------

#End Region
#Region "    Public Functions"

    ' ===================================================================
    '
    '                   B e r e c h n e   R o e m i s c h e   Z a h l 
    '
    ' ===================================================================
    '
    ' Modul prüft zunächst auf Gültigkeit.
    ' Rückgabe bei ungültig
    '    = -1        : Länge 0 oder mehr als 20 Zeichen
    '    = -10       : Nicht-römisches Zahlzeichen
    '    = -2 .. -9  : unzulässige Zeichenkombination
    '
    '------------------------------------------------------------
    '
    Public Function RoemToDez(ByVal RoemZ As String) As Integer
        '
        Dim j, k, l, m, LastZ, xs As Short
        ' mDez is returned as Integer. The largest value that passes the checks is 9999,
        ' MMMMMMMMMCMXCIX.
        Dim mDez As Long
        Dim jDez(0 To 6) As Short             ' Dezimale Zahl array
        Dim MD(0 To 6) As Short              ' Multiplikatoren 
        ' The arrays have 21 slots so that Zah(j) can hold the end marker even at the 20-character
        ' maximum.
        Dim Rom() As Char = New Char(0 To 20) {}         ' Römische Zahl array
        Dim Z() As Short = New Short(0 To 20) {}         ' komprimierte Zichen
        Dim Zah() As Short = New Short(0 To 20) {}         ' Gewertete Zichen
        '
        ' -------------------------------------------------------------------------------------------------------
        '   Allg  Definitionen
        '
        jDez(0) = 0
        jDez(1) = 1
        jDez(2) = 2
        jDez(3) = 3
        jDez(4) = 4
        jDez(5) = 5
        jDez(6) = 6

        ' MD is indexed like RoeZZei, so Zah values map straight to MD. A smaller index means a
        ' larger value, and all order tests below compare indices, not values.
        MD(0) = 1000                                  ' Mulplikatorentabelle für Wertigkeiten
        MD(1) = 500                                    ' D
        MD(2) = 100                                    ' C
        MD(3) = 50                                     ' L
        MD(4) = 10                                     ' X
        MD(5) = 5                                      ' V
        MD(6) = 1                                      ' I
        '
        '   Eingabe bereinigen & prüfen
        '
        '------------------------------------------------------------------------------------------------------
        ' Wert überprüfen
        Rom = RoemZ.ToCharArray                  ' römische Zahl dem Char-Array übertragen
        ' The length is taken before uppercasing. A Nothing argument already throws at
        ' ToCharArray.
        j = Len(Rom)
        If ((j > 20) Or (j = 0)) Then Return (-1)
        '
        '------------------------------------------------------------------------------------------------------
        ' Jetzt die Zahl umwerten
        Rom = RoemZ.ToUpper.ToCharArray                  ' römische Zahl dem Char-Array übertragen
        ' The input is uppercased first, so lower-case numerals are accepted.
        For k = 0 To CShort(j - 1)                  ' Zahl abarbeiten
            m = 0                                           ' 
            '
            ' 1. Schritt:        Römische Ziffer umwerten
            Do                                          ' Identifikation Römischer Ziffer
                If Rom(k) = RoeZZei(m) Then Exit Do
                ' Any character that is not one of the seven symbols returns -10 before any
                ' combination test runs.
                If m = 6 Then Return (-10)
                m = m + 1
            Loop While m <= 6
            ' Zah(k) becomes the symbol's index, since jDez(m) = m.
            Zah(k) = jDez(m)
        Next
        '
        ' 2. Schritt:       Gültige Zahlzeichen prüfen
        '
        '------------------------------------------------------------------------------------------------------
        ' Prüfungen 1/8     wenn X gleich LEN(RoemZ) dann CHR <= 3
        xs = 0
        ' xs counts symbols equal to the first one. When j = xs, the string is a single repeated
        ' symbol.
        For k = 0 To j - 1                              ' Zulässige Kombination
            If Zah(k) = Zah(0) Then xs += 1
        Next k
        ' More than three of one symbol is rejected except for M (index 0): IIII gives -2, MMMM
        ' passes. More than nine M's give -3.
        If j = xs And xs > 3 And Zah(0) > 0 Then Return (-2)                            ' Q999
        If j = xs And j > 9 Then Return (-3)                            ' Q999
        '
        '------------------------------------------------------------------------------------------------------
        ' Prüfungen 8/8     wenn füherer < zweiter dann f. DIV 10 = 0
        Zah(j) = 99                                     ' Z. C. Stringende markieren
        For k = 2 To j - 1                              ' Zulässige Kombination
            ' Rejects a symbol larger than both symbols before it: IIX (6,6,4) and XIC (4,6,2)
            ' both return -4.
            If (Zah(k) < Zah(k - 1) And Zah(k - 1) < Zah(CShort(k - 2))) Or
               (Zah(k) < Zah(CShort(k - 1)) And Zah(k) < Zah(CShort(k - 2))) Then Return (-4)       ' Q911
        Next k
        '
        '------------------------------------------------------------------------------------------------------
        ' Prüfungen 2-7/8  Wenn x > 1 oder v > 1 dann nicht m
        xs = 0                                           ' Mehrfach D's in der Zahl?
        ' D, L and V may occur only once each: DD gives -5, LL gives -6, VV gives -7.
        For k = 0 To j - 1
            If Zah(k) = 1 Then xs += 1                   ' D Ziffer = 1
        Next k
        If xs > 1 Then Return (-5)                       ' Q951 - keine gekürzten große Zahl (Fz=3)
        '
        xs = 0
        For k = 0 To j - 1                              ' Mehrfach L's in der Zahl?
            If Zah(k) = 3 Then xs += 1
        Next k
        If xs > 1 Then Return (-6)                      ' Q999 - keine gekürzten große Zahl (Fz=3)
        '
        xs = 0
        For k = 0 To j - 1                              ' Mehrfach V's in der Zahl?
            If Zah(k) = 5 Then xs += 1
        Next k
        If xs > 1 Then Return (-7)                      '   -    keine gekürzten große Zahl (Fz=3)
        '
        ' Prüfung bestanden!
        ' -------------------------------------------------------------------------------------------------------
        ' Jetzt wird ausgewertet
        k = 0                                           ' Zählvariable Alle Zahlzeichen; Start
        l = 0                                           ' Zählvariable Komprimierte Zahlzeichen; Start
        ' This is the result only for a single symbol. Longer strings are summed from Z.
        mDez = MD(Zah(0))                               ' Dezimale Zahlenwert mit 1.Zahlzeichen belegen
        If (j > 1) Then                                  ' mehr als 1 Zahlzeichen?
            Do
                '
                '   Mehrere gleiche Zahlzeichen?
                '
                LastZ = Zah(k)                          ' Zahlzeichen merken
                m = k                                   ' Zählvariable weitergaben
                xs = 0                                  ' Zählvariable Anzahl gleiche Zahlzeichen; Nullsetzen
                ' Counts the run of equal symbols starting at k into xs, and leaves m on the first
                ' differing index, possibly the end marker.
                Do
                    m = m + 1                           ' Laufvar eins weitersetzen
                    xs = xs + 1                         ' Zahl gleiche Zahlzeichen weiterzählen
                    If LastZ <> Zah(m) Then Exit Do    ' Letztes gleiches Zahlzeichens --> Laufvariable m
                Loop

                ' A larger symbol follows the run, making a subtractive pair; XC gives 100 - 10 =
                ' 90. Only a single symbol may be subtracted, and k skips both symbols.
                If Zah(m) < LastZ Then                      ' Folgezahl ist kleiner?
                    If xs > 1 Then Return (-8)         ' Q940 - keine gekürzten große Zahl (Fz=3)
                    Z(l) = MD(Zah(m)) - (xs * MD(LastZ))   ' Wrtdifferenz der MD-Werte
                    l = l + 1                               ' Zählvariable weiterzählen
                    k = k + xs + 1                      ' Zählvariable weitersetzten
                Else                                            ' -no: aufwärtszählen
                    ' Additive run. A run longer than three returns -9 unless it is M, e.g. XIIII.
                    If xs > 3 And LastZ > 0 Then Return (-9) ' Q999 - keine gekürzten große Zahl (Fz=3)
                    Z(l) = xs * MD(LastZ)                  ' Wert berechnen
                    l = l + 1                               ' Zählvariable weiterzählen
                    k = k + xs                              ' Zählvariable weitersetzen
                End If

            Loop While k <= j - 1                   ' Alle Zahlzeichen verarbeitet?
            '
            ' die komprimierten Wert zusammenaddieren,
            '
            mDez = 0                                    ' Startwert
            ' Example MCMXC: Z = 1000, 900, 90, and the sum is 1990.
            For k = 0 To l - 1
                mDez = mDez + Z(k)
            Next k
        End If

        Return (mDez)                                   ' Rückgabe der Dezimalen Zahl
        '
    End Function

    '   ===================================================================
    '
    '                  R o e m m i s c h e    Z a h l  Z e i c h e n 
    '
    '     Zahlzeichen    M     D     C     L     X     V     I     Summe
    '                   ----- ----- ----- ----- ----- ----- ----- -----
    '     Wertigkeit    1000   500   100    50    10     5     1  = 1666
    '
    '------------------------------------------------------------
    Private RoeZZei() As Char = New Char() {"M", "D", "C", "L", "X", "V", "I"}
    '------------------------------------------------------------
    ' Int-Module
    '     CreateRoemZ      : erzeugt den römischen Zahlstring
    '------------------------------------------------------------

    Public Sub CreateRoemZ(ByVal Ziff As Short, ByVal Ez As Short, ByVal Fz As Short, ByVal Nz As Short, ByRef RoeZStr() As Char)

        ' Ez, Fz and Nz index RoeZZei for the one-, five- and ten-symbol of the digit's place. For
        ' the tens place (4,3,2), 4 gives XL and 9 gives XC. Ziff 0 or above 9 appends nothing.
        Dim k As Short
        '
        '   B.0.0  Vielfachzeichen  (Ziffer=1-3)
        If Ziff <= 3 Then
            For k = 1 To Ziff
                ' Every append builds a new array through a string, so the caller's ByRef array is
                ' replaced, not filled in place.
                RoeZStr = (New String(RoeZStr) & RoeZZei(Ez)).ToCharArray
            Next k
        End If
        '
        '   B.0.1  Vielfache+1 (Ziffer=4) MD
        If Ziff = 4 Then
            RoeZStr = (New String(RoeZStr) & RoeZZei(Ez)).ToCharArray
            RoeZStr = (New String(RoeZStr) & RoeZZei(Fz)).ToCharArray
        End If
        '
        '    .2  5     iii  (Ziffer=5) MD
        If Ziff = 5 Then
            RoeZStr = (New String(RoeZStr) & RoeZZei(Fz)).ToCharArray
        End If
        '
        '    .3   6     vi   (Ziffer=6)  Ez=iii  Fz=v       Fez-MD
        '         7     vii  (Ziffer=7)  Ez=iii  Fz=v       Fez-MD
        '         8     viii (Ziffer=8)  Ez=iii  Fz=v       Fez-MD
        '
        If Ziff = 6 Or Ziff = 7 Or Ziff = 8 Then
            RoeZStr = (New String(RoeZStr) & RoeZZei(Fz)).ToCharArray
            For k = 1 To Ziff - 5
                RoeZStr = (New String(RoeZStr) & RoeZZei(Ez)).ToCharArray
            Next k
        End If
        '
        '   B.0.4    9      ix   (Ziffer=9)  Ez=iii  Nz=I     Fez-MD
        If Ziff = 9 Then
            RoeZStr = (New String(RoeZStr) & RoeZZei(Ez)).ToCharArray
            RoeZStr = (New String(RoeZStr) & RoeZZei(Nz)).ToCharArray
        End If

    End Sub

    Public Function DezToRoem(ByVal DezZahl As Integer) As String
        '
        Dim DezZ, Div As Integer
        Dim l, j As Short
        Dim xCD() As Char = New Char(0 To 20) {}
        Dim xCdRoe() As Short = New Short(0 To 3) {}
        '
        '------------------------------------------------------------------------------------------------------
        '   Prüfung Zahlenwert
        If DezZahl > 9999 Or DezZahl < 1 Then Return ("")
        '
        '------------------------------------------------------------------------------------------------------
        ' Römische Zahlzeichen berechnen
        ' Zahlenwert in Tausender, Hunderter, Zehner, Einer aufteilen 
        ' -------------------------------------------------------------------------------------------------------
        ' Hilfsstringfeld löschen
        For l = 0 To 3
            xCdRoe(l) = 0
        Next
        ' -------------------------------------------------------------------------------------------------------
        ' Zahlenwert in Tausender, Hunderter, Zehner, Einer aufteilen 
        ' und Hilfstringfeld füllen
        Div = 1000
        ' Only 1..9999 reach this point; any other value returns an empty string. xCdRoe(3) gets
        ' the thousands down to xCdRoe(0) for the units, so 1994 gives 1, 9, 9, 4.
        DezZ = DezZahl
        For l = 0 To 3
            xCdRoe(3 - l) = DezZ \ Div
            DezZ = DezZ Mod Div
            Div = Div \ 10
        Next
        '
        ' -------------------------------------------------------------------------------------------------------
        ' Römische Zahlzeichen berechnen
        ' 
        Dim LU() As Char = "".ToCharArray
        ' The highest place goes first. Thousands have no five-symbol, so they are M repeated up
        ' to nine times, which RoemToDez also accepts. 1994 gives M + CM + XC + IV = MCMXCIV.
        For l = 3 To 0 Step -1
            Dim Ziff = xCdRoe(l)                               ' aktuelle Ziffer
            Select Case l                                    ' Römische Zeichen berechnen
                Case 0
                    ' Units use I, V, X; tens use X, L, C; hundreds use C, D, M.
                    If Ziff > 0 Then Call CreateRoemZ(Ziff, 6, 5, 4, LU)
                Case 1
                    If Ziff > 0 Then Call CreateRoemZ(Ziff, 4, 3, 2, LU)
                Case 2
                    If Ziff > 0 Then Call CreateRoemZ(Ziff, 2, 1, 0, LU)
                Case 3
                    If Ziff > 0 Then
                        For j = 1 To Ziff
                            LU = (New String(LU) & RoeZZei(0)).ToCharArray
                        Next j
                    End If
            End Select
        Next l

        Return New String(LU)

    End Function
#End Region

End Module

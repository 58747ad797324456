Imports System.Globalization

Partial Public Module AltDeuLexDLL
    Partial Public Class AltDeuLexFunc

        '   If you make changes  in AltDetLex.vb ( - e.g. insert new entries -  you HAVE TO generate the AltDeutDLL.dll local on your machine. Compare MAnzAltDeuLexTabs,
        '   The main source file AltDeutLex.vb delivered with the lab class is just an exzerpt of the original file.

        'Alphabet: ( Buchstabe: Nummer   A:0   B:1   C:2   D:3   E:4   F:5   G:6   H:7   I:8   J:9   K:10   L:11   M:12   N:13   O:14   P:15   Q:16   R:17   S:18   T:19   U:20
        'V:21   W:22   X:  Z:23 


        'Interne Funktionen, nicht verfügbar für $The normal User:


        Private Function GetInternItem(ByVal Buchstabe As Short, ByVal Entry As Short, ByVal FieldNo As Byte) As String

            ' Buchstabe is the table index 0..23 from the alphabet list above. Any other value
            ' yields "". Entry and FieldNo must lie inside that table's bounds, and callers use
            ' fields 0 to 4.
            If Buchstabe = 0 Then Return A_LaBegr(Entry, FieldNo)
            If Buchstabe = 1 Then Return B_LaBegr(Entry, FieldNo)
            If Buchstabe = 2 Then Return C_LaBegr(Entry, FieldNo)
            If Buchstabe = 3 Then Return D_LaBegr(Entry, FieldNo)
            If Buchstabe = 4 Then Return E_LaBegr(Entry, FieldNo)
            If Buchstabe = 5 Then Return F_LaBegr(Entry, FieldNo)
            If Buchstabe = 6 Then Return G_LaBegr(Entry, FieldNo)
            If Buchstabe = 7 Then Return H_LaBegr(Entry, FieldNo)
            If Buchstabe = 8 Then Return I_LaBegr(Entry, FieldNo)
            If Buchstabe = 9 Then Return J_LaBegr(Entry, FieldNo)
            If Buchstabe = 10 Then Return K_LaBegr(Entry, FieldNo)
            If Buchstabe = 11 Then Return L_LaBegr(Entry, FieldNo)
            If Buchstabe = 12 Then Return M_LaBegr(Entry, FieldNo)
            If Buchstabe = 13 Then Return N_LaBegr(Entry, FieldNo)
            If Buchstabe = 14 Then Return O_LaBegr(Entry, FieldNo)
            If Buchstabe = 15 Then Return P_LaBegr(Entry, FieldNo)
            If Buchstabe = 16 Then Return Q_LaBegr(Entry, FieldNo)
            If Buchstabe = 17 Then Return R_LaBegr(Entry, FieldNo)
            If Buchstabe = 18 Then Return S_LaBegr(Entry, FieldNo)
            If Buchstabe = 19 Then Return T_LaBegr(Entry, FieldNo)
            If Buchstabe = 20 Then Return U_LaBegr(Entry, FieldNo)
            If Buchstabe = 21 Then Return V_LaBegr(Entry, FieldNo)
            If Buchstabe = 22 Then Return W_LaBegr(Entry, FieldNo)
            If Buchstabe = 23 Then Return Z_LaBegr(Entry, FieldNo)
            Return ""
        End Function

        Private Sub GetAnzItems()
            ' GetLength(0) is the number of entries (rows). It is narrowed to Short, so a table
            ' with more than 32767 rows throws on overflow.
            AnzEntrs(0) = A_LaBegr.GetLength(0)
            AnzEntrs(1) = B_LaBegr.GetLength(0)
            AnzEntrs(2) = C_LaBegr.GetLength(0)
            AnzEntrs(3) = D_LaBegr.GetLength(0)
            AnzEntrs(4) = E_LaBegr.GetLength(0)
            AnzEntrs(5) = F_LaBegr.GetLength(0)
            AnzEntrs(6) = G_LaBegr.GetLength(0)
            AnzEntrs(7) = H_LaBegr.GetLength(0)
            AnzEntrs(8) = I_LaBegr.GetLength(0)
            AnzEntrs(9) = J_LaBegr.GetLength(0)
            AnzEntrs(10) = K_LaBegr.GetLength(0)
            AnzEntrs(11) = L_LaBegr.GetLength(0)
            AnzEntrs(12) = M_LaBegr.GetLength(0)
            AnzEntrs(13) = N_LaBegr.GetLength(0)
            AnzEntrs(14) = O_LaBegr.GetLength(0)
            AnzEntrs(15) = P_LaBegr.GetLength(0)
            AnzEntrs(16) = Q_LaBegr.GetLength(0)
            AnzEntrs(17) = R_LaBegr.GetLength(0)
            AnzEntrs(18) = S_LaBegr.GetLength(0)
            AnzEntrs(19) = T_LaBegr.GetLength(0)
            AnzEntrs(20) = U_LaBegr.GetLength(0)
            AnzEntrs(21) = V_LaBegr.GetLength(0)
            AnzEntrs(22) = W_LaBegr.GetLength(0)
            AnzEntrs(23) = Z_LaBegr.GetLength(0)
            Dim i As Short

            TotEntrs = 0
            ' Only the first MAnzAltDeuLexTabs counts go into the total.
            For i = 0 To MAnzAltDeuLexTabs - 1
                TotEntrs += AnzEntrs(i)
            Next
        End Sub


        Public Function MGetAltDeu(ByRef Ix As Short, ByVal ALetr As Char, ByVal SrchStr As String, _
         ByRef ADeuW As String, ByRef NDeuW As String, _
         ByRef ADeuBem As String, ByRef Bem As String, ByRef NyI As String) As Short

            'MGetAltDeu: Translate from Old German to New German
            'Find first occurance of entry with certain first chars begining
            'with Letter ALetr.
            '
            'Input
            'ALetr      First letter of the searched entry, e.g. "S" for words begining with "S"
            'SrchStr    String with the entry. May be Substring (beginning) of an existing entry
            'Ix         Start index in the table of the letter ALetr, normally 0

            'Output
            'Ix         Index of the entry found
            'ADeuW      Entry, e.g. Systemmanager,
            'NDeuW      New German translation for Entry e.g.  System (Computer)
            'ADeuBem    comment in Old German for further explanation, comment
            'Bem        comment in New German for further explanation, comment
            'NyI        fifth field of the entry
            '           The output values are only set if an entry has been found

            'Rückgabewert:
            '    0: Entry gefunden
            '    1: Keine Übereinstimmung ergeben oder Ix zu hoch für den Buchstaben
            '    2: Buchstabe ist nicht im Bereich A..Z


            Dim i1 As Short, Zwber As Short
            Dim AnzEntrs2 As Short    'Anzahl von Einträgen mit selbem Buchstab
            Dim SrchLg As Short  'Länge des Suchbegriffs
            Dim SrchStrU, ALexE As String
            Dim k As Short
            ' Counts are re-read from the tables on every call, so they always reflect the current
            ' arrays.
            GetAnzItems()

            Zwber = Asc(ALetr)
            ' Asc gives the character code in the current ANSI code page, where Ä, Ö and Ü are
            ' 196, 214 and 220. Words starting with an umlaut share the table of their base
            ' letter.
            If Zwber = 196 Then Zwber = 65 '  "Ä" auf "A" abbilden
            If Zwber = 214 Then Zwber = 79 '  "Ö" auf "O" abbilden
            If Zwber = 220 Then Zwber = 85 '  "Ü" auf "U" abbilden
            ' Only upper-case letters pass here, because ALetr is not upper-cased first. A
            ' lower-case "s" (115) returns 2.
            If Zwber < 65 Or Zwber > 90 Then
                Return 2 ' Buchstabe ist nicht im Bereich A..Z
            End If
            i1 = Zwber - 65
            ' Indexes past the last table fold into the last one. With 24 tables, "X" (88-65=23)
            ' and "Z" (90-65=25) both land on index 23, the Z table.
            If i1 > MAnzAltDeuLexTabs - 1 Then i1 = MAnzAltDeuLexTabs - 1

            AnzEntrs2 = AnzEntrs(i1)
            ' Ix equal to the count is allowed; the loop then runs zero times and the result is 1.
            If Ix > AnzEntrs2 Then Return 1
            SrchLg = SrchStr.Length
            SrchStrU = SrchStr.ToUpper

            'aktuellen Cursorstand vergleichen:
            For k = Ix To AnzEntrs2 - 1
                ALexE = GetInternItem(i1, k, 0)
                ' Shorter entries cannot start with SrchStr. Skipping them also keeps Substring
                ' from throwing.
                If ALexE.Length < SrchLg Then Continue For
                ' Both sides are upper-cased and compared as text, so the match ignores case. An
                ' empty SrchStr (SrchLg=0) matches the first entry at Ix.
                ALexE = ALexE.Substring(0, CInt(SrchLg)).ToUpper
                If StrComp(ALexE, SrchStrU, CompareMethod.Text) = 0 Then
                    'also mit dem aktuellen Buchstaben
                    ADeuW = GetInternItem(i1, k, 0)
                    NDeuW = GetInternItem(i1, k, 1)
                    ADeuBem = GetInternItem(i1, k, 2)
                    Bem = GetInternItem(i1, k, 3)
                    NyI = GetInternItem(i1, k, 4)
                    ' Store the hit index so the caller can pass Ix+1 to find the next entry with
                    ' the same beginning.
                    Ix = k 'bei dieser Indexposition ist der Eintrag gefunden.
                    Return 0
                End If
            Next k

            Return 1
        End Function


        Public Function MAltDeuAlphaReih(ByRef iX As Short, ByVal ALetr As Char, _
                                    ByRef ErrStr As String) As Short

            'Check the alphabetical order of the entries for Letter ALetr (A, B, C, ...)
            'starting at index item iX in the list.

            'input:
            'iX index in the list. Here the first item starts with iX = 0
            'ALetr  Buchstabe for which entries are found. "A"-"Z"

            'Output:
            'iX     if the order is wrong: index of the first word out of order plus 1,
            '       unchanged otherwise
            'ErrStr:
            '       for (fehlerhaft ungeordnete Liste): first word out of order,
            '       "Invalid Input" if the letter is not in the range A to Z, "" otherwise.

            '       Return value
            'Kon=0  Success
            'Kon=2  Failure: Not alphabetically ordered, or the letter was not in the allowed range A to Z
            'Kon=3  iX is too large for the letter supplied

            Dim i1, i2 As Short, Kon As Short


            Dim ALexE, VglLexE As String, MeldTxt1 As String
            'CompareMethod.Binary ohne Umlaute.
            'StrComp(VglLexE, ALexE, CultureInfo.CurrentCulture()) wurde ohne Erfolg versucht. 
            Dim Culture_Info1 As New System.Globalization.CultureInfo("de-DE")
            Dim MyStr(MaxString - 1) As String
            Dim k As Short

            VglLexE = ""
            MeldTxt1 = "Invalid Input"
            GetAnzItems()
            ErrStr = ""
            Dim AnzEntrs2 As Short

            i1 = Asc(ALetr)
            If i1 = 196 Then i1 = 65 '  "Ä" auf "A" abbilden
            If i1 = 214 Then i1 = 79 '  "Ö" auf "O" abbilden
            If i1 = 220 Then i1 = 85 '  "Ü" auf "U" abbilden
            If i1 < 65 Or i1 > 90 Then
                ErrStr = MeldTxt1
                Return 2 ' Buchstabe ist nicht im Bereich A..Z
            End If


            i2 = i1 - 65
            If i2 > MAnzAltDeuLexTabs - 1 Then i2 = MAnzAltDeuLexTabs - 1

            AnzEntrs2 = AnzEntrs(i2)
            ' Also returns 3 for an empty table (count 0, iX 0).
            If (iX > AnzEntrs2 - 1) Then
                Return 3
            End If
            ' When starting in the middle, the previous entry is the reference, so a resumed check
            ' still compares across the resume point.
            If (iX = 0) Then
                VglLexE = ""
            Else
                VglLexE = GetInternItem(i2, iX - 1, 0)
            End If


            For k = iX To AnzEntrs2 - 1

                ALexE = GetInternItem(i2, k, 0)

                ' The comparison is case-sensitive and uses German (de-DE) collation, so umlauts
                ' sort next to their base letters. Equal neighbours (duplicates) compare as 0 and
                ' pass.
                Kon = String.Compare(VglLexE, ALexE, False, Culture_Info1)

                If Kon = 1 Then
                    ErrStr = ALexE
                    ' Resuming with this iX continues after the out-of-order word, comparing
                    ' against it.
                    iX = k + 1
                    Return 2
                Else
                    VglLexE = ALexE
                End If
            Next k

            Return 0

        End Function


        Public Function MAltDeuAnzInLetr(ByVal ALetr As String) As String


            'erlaubt Abfrage der Anzahl der Einträge in den Alt/Neu-Tabellen zur Überprüfung eventuell auftretender
            'Fehler in der Take over Prozedur (Dateien von SystemVerwaltung einlesen)

            'Liegt ALetr nicht im Bereich A..Z, wird "" zurückgegeben.

            Dim i1, i3 As Short
            GetAnzItems()
            ' Unlike the other lookups, this one upper-cases first, so lower-case letters are
            ' accepted. Only the first character is used. An empty string makes Asc throw.
            i3 = Asc(ALetr.ToUpper)
            If i3 = 196 Then i3 = 65 '  "Ä" auf "A" abbilden
            If i3 = 214 Then i3 = 79 '  "Ö" auf "O" abbilden
            If i3 = 220 Then i3 = 85 '  "Ü" auf "U" abbilden
            If i3 < 65 Or i3 > 90 Then
                Return "" ' Buchstabe ist nicht im Bereich A..Z
            End If


            i1 = i3 - 65
            If i1 > MAnzAltDeuLexTabs - 1 Then i1 = MAnzAltDeuLexTabs - 1

            ' The count is returned as text, and "" signals an invalid letter.
            Return AnzEntrs(i1).ToString

        End Function

        Public Sub MAltDeuInfo(ByRef vers As String, ByRef NEntr As String, _
                       ByRef NArrays As Short, ByRef StrL As Short, ByRef MaxStrEntrs As Short)

            GetAnzItems()
            ' The total covers all tables and is freshly recomputed.
            NEntr = TotEntrs.ToString
            vers = AltDeuLexDLLVers
            NArrays = MAnzAltDeuLexTabs
            StrL = MaxString
            MaxStrEntrs = MaxEntries
        End Sub


    End Class

End Module

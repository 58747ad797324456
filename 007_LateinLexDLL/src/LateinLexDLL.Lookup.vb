Partial Public Module LateinLexDLL

    Partial Public Class LateinLexFunc

        ' Konstanten ----------------------------------------------------------------------------------


        ' Datenstruktur für Lateinisches Wörterbuch * - Array nach Buchstaben

        ' lokale Entry- Counters: ---------------------------------------------------------------------
        '  --------------------------------------------------------------------------------------------


        ' Funktionsimplementierungen: ================================================================ 
        Private Function GetInternItem(ByVal Buchstabe As Int16, _
                                       ByVal Entry As Int16) As String

            ' Modulvariablen auswerten:
            Select Case Buchstabe
                ' The index order is the Latin alphabet without J, W, X and Y, matching the letter
                ' mapping used by the public methods.
                Case 0
                    Return A_LaBegr(Entry)
                Case 1
                    Return B_LaBegr(Entry)
                Case 2
                    Return C_LaBegr(Entry)
                Case 3
                    Return D_LaBegr(Entry)
                Case 4
                    Return E_LaBegr(Entry)
                Case 5
                    Return F_LaBegr(Entry)
                Case 6
                    Return G_LaBegr(Entry)
                Case 7
                    Return H_LaBegr(Entry)
                Case 8
                    Return I_LaBegr(Entry)
                Case 9
                    Return K_LaBegr(Entry)
                Case 10
                    Return L_LaBegr(Entry)
                Case 11
                    Return M_LaBegr(Entry)
                Case 12
                    Return N_LaBegr(Entry)
                Case 13
                    Return O_LaBegr(Entry)
                Case 14
                    Return P_LaBegr(Entry)
                Case 15
                    Return Q_LaBegr(Entry)
                Case 16
                    Return R_LaBegr(Entry)
                Case 17
                    Return S_LaBegr(Entry)
                Case 18
                    Return T_LaBegr(Entry)
                Case 19
                    Return U_LaBegr(Entry)
                Case 20
                    Return V_LaBegr(Entry)
                Case 21
                    Return Z_LaBegr(Entry)
                Case Else
                    Return "" ' impossibile
            End Select

        End Function

        '!!! Diese Funktion muss immer aufgerufen werden, um AnzEntrs aufzufrischen!
        Private Sub GetAnzItems()

            ' GetLength counts every slot in a list. A list longer than 32767 makes the Int16
            ' conversion overflow.
            AnzEntrs(0) = CType(A_LaBegr.GetLength(0), Int16)
            AnzEntrs(1) = CType(B_LaBegr.GetLength(0), Int16)
            AnzEntrs(2) = CType(C_LaBegr.GetLength(0), Int16)
            AnzEntrs(3) = CType(D_LaBegr.GetLength(0), Int16)
            AnzEntrs(4) = CType(E_LaBegr.GetLength(0), Int16)
            AnzEntrs(5) = CType(F_LaBegr.GetLength(0), Int16)
            AnzEntrs(6) = CType(G_LaBegr.GetLength(0), Int16)
            AnzEntrs(7) = CType(H_LaBegr.GetLength(0), Int16)
            AnzEntrs(8) = CType(I_LaBegr.GetLength(0), Int16)
            AnzEntrs(9) = CType(K_LaBegr.GetLength(0), Int16)
            AnzEntrs(10) = CType(L_LaBegr.GetLength(0), Int16)
            AnzEntrs(11) = CType(M_LaBegr.GetLength(0), Int16)
            AnzEntrs(12) = CType(N_LaBegr.GetLength(0), Int16)
            AnzEntrs(13) = CType(O_LaBegr.GetLength(0), Int16)
            AnzEntrs(14) = CType(P_LaBegr.GetLength(0), Int16)
            AnzEntrs(15) = CType(Q_LaBegr.GetLength(0), Int16)
            AnzEntrs(16) = CType(R_LaBegr.GetLength(0), Int16)
            AnzEntrs(17) = CType(S_LaBegr.GetLength(0), Int16)
            AnzEntrs(18) = CType(T_LaBegr.GetLength(0), Int16)
            AnzEntrs(19) = CType(U_LaBegr.GetLength(0), Int16)
            AnzEntrs(20) = CType(V_LaBegr.GetLength(0), Int16)
            AnzEntrs(21) = CType(Z_LaBegr.GetLength(0), Int16)

            ' totEntries berechnen:
            TotEntrs = 0
            ' The sum is held in Int16, so all lists together must stay at or below 32767 entries.
            For x As Int16 = 0 To MAnzLatLexTabs - 1
                TotEntrs = TotEntrs + AnzEntrs(x)
            Next x

        End Sub

        Public Function MGetLateinWort( _
            ByRef Ix As Int16, _
            ByVal ALetr As String, _
            ByVal SrchStr As String, _
            ByRef LatW As String, _
            ByRef DeuW As String, _
            ByRef LatB As String, _
            ByRef Bem As String, _
            ByRef NyI As String) _
            As Int16

            GetAnzItems() ' Array AnzEntrs holen
            ' J in the search term is turned into I, matching the letter mapping that files J
            ' words under I.
            SrchStr = SrchStr.Replace("J", "I")
            SrchStr = SrchStr.Replace("j", "i")

            ' Übergabe Reihenindex, LatLetter,SrchString
            Dim x As Int16, If1 As Int16, If2 As Int16, If3 As Int16, If4 As Int16, If5 As Int16
            Dim VStr2$
            Dim LLetter As Int16 = Asc(ALetr.ToUpper)
            If LLetter > 73 Then LLetter = LLetter - 1 '"I" als 74/"J" nicht berücksichtigen
            Dim LetrIX As Int16 = LLetter - 65
            ' W, X, Y and Z all end up past the last list and are clamped into the Z list.
            ' Example: "Z" is 90, becomes 89, giving 24, clamped to 21.
            If LetrIX > MAnzLatLexTabs - 1 Then LetrIX = MAnzLatLexTabs - 1
            ' mögliche Werte: 0(A),1(B),...,21(Z) !!!
            Dim Entrs As Int16 = AnzEntrs(LetrIX) ' Vergleichsfeld

            ' Ix equal to Entrs also returns 1, because the loop then runs zero times.
            If Ix > Entrs Then  '"End Of Range"
                Return 1
            End If

            Dim lengt As Int16 = SrchStr.Length ' ab jetzt immer Großschrift vergleichen
            Dim vSrchStr$ = SrchStr.ToUpper

            ' The search resumes at row Ix. On a hit, Ix holds the matching row itself, so passing
            ' it back unchanged returns the same entry again.
            For x = Ix To Entrs - 1
                VStr2 = GetInternItem(LetrIX, x)
                ' Every entry must hold at least five "$" separators (Latin, German, grammar,
                ' remark, NyI). If one is missing, IndexOf gives -1 and Substring throws.
                If1 = VStr2.IndexOf("$"c)
                VStr2 = VStr2.Substring(0, If1)  'nur abgleichen, was vor d. $ steht
                ' Only entries whose Latin part is at least as long as the search term are
                ' compared, so a longer term never matches a shorter word.
                If VStr2.Length >= lengt Then
                    ' Only the prefix is compared, without regard to case. An empty search term
                    ' matches the first entry from Ix on.
                    VStr2 = VStr2.Substring(0, lengt).ToUpper 'gleichtiefen Ausschnitt vergleichen
                    If StrComp(VStr2, vSrchStr, CompareMethod.Text) = 0 Then ' Match!
                        LatW = GetInternItem(LetrIX, x).Substring(0, If1)
                        If2 = GetInternItem(LetrIX, x).IndexOf("$"c, If1 + 1)
                        ' Each field lies between two "$". Example: for "a$b$c$d$e$", If1=1 and
                        ' If2=3, so the German field is Substring(2, 1) = "b".
                        DeuW = GetInternItem(LetrIX, x).Substring(If1 + 1, If2 - If1 - 1)
                        If3 = GetInternItem(LetrIX, x).IndexOf("$"c, If2 + 1)
                        LatB = GetInternItem(LetrIX, x).Substring(If2 + 1, If3 - If2 - 1)
                        If4 = GetInternItem(LetrIX, x).IndexOf("$"c, If3 + 1)
                        Bem = GetInternItem(LetrIX, x).Substring(If3 + 1, If4 - If3 - 1)
                        If5 = GetInternItem(LetrIX, x).IndexOf("$"c, If4 + 1)
                        NyI = GetInternItem(LetrIX, x).Substring(If4 + 1, If5 - If4 - 1)
                        Ix = x ' passend für "Suche weiter!"
                        Return 0
                    End If
                End If ' length >= lengt

            Next x

            '!!! hier NICHT zurueck auf die Ziffer 0  springen lassen, da aufrufende Funktion
            'AND-Bedingung hat, die die Verarbeitung der Records beim Bearbeiten anderer
            'Buchstaben stoppt

            Return 1 '"Keine Match im ganzen Array!"

        End Function

        Public Function MLateinAlphaReih( _
            ByRef iX As Int16, _
            ByVal ALetr As Char, _
            ByRef ErrStr As String) _
            As Int16

            ' Übergabe: Reihennummer iX im relevanten Letter array bzw. letzte Pos. Reihenfolgefehler
            ' und Rückmeldung in ErrStr: 0 = keine Fehler erkannt
            ' 1 = außerhalb Arraybereich
            ' 2 = Reihenfolgefehler erkannt & zurückgemeldet bzw. Parameterfehler


            ' 1. Übergabeparameterchecks
            ':::=============================================================================
            Dim LatE As String ' LateinerEintrag
            Dim PreviousLatE As String = "" ' vorheriger Eintrag
            Dim CurLatE As String ' aktueller Eintrag
            Dim iR As Int16 ' Reihenzähler
            Dim If1 As Int16 ' Felder ohne $-Zeichen!
            Dim ErrMelding$ = "Invalid Input"
            GetAnzItems() ' Array AnzEntrs holen
            ' No ToUpper is applied here, so lowercase letters fall above 90 after the shift and
            ' are rejected with 2.
            Dim LLetter As Int16 = Asc(ALetr)
            If LLetter > 73 Then LLetter = LLetter - 1 '"I" als 74/"J" nicht berücksichtigen
            If LLetter < 65 Or LLetter > 90 Then ' A- Z gefordert!
                ErrStr = "Invalid Input"
                Return 2
            End If
            Dim LetrIX As Int16 = LLetter - 65
            If LetrIX > MAnzLatLexTabs - 1 Then LetrIX = MAnzLatLexTabs - 1
            ' mögliche Werte: 0(A),1(B),...,21(Z) !!!
            Dim Entrs As Int16 = AnzEntrs(LetrIX) ' Vergleichsfeld
            ' Unlike MGetLateinWort, iX equal to Entrs already counts as out of range.
            If iX > Entrs - 1 Then ' außerhalb Arraybereich
                Return 1
            End If

            ' vorherige Reihenzähler Kenntnis verschaffen
            ':::=================================================================================
            If iX = 0 Then
                PreviousLatE = ""
            Else
                ' A check resumed mid-list first compares against the row before iX, so an error
                ' at the boundary is still found.
                LatE = GetInternItem(LetrIX, iX - 1) ' Reihenzähler iX von 0 .. max BEGINNEND: siehe oben!
                If1 = LatE.IndexOf("$"c)
                PreviousLatE = LatE.Substring(0, If1)
            End If

            ' Reihenfolgesanalyse auf eigentliche Wörter loslassen
            ':::=================================================================================
            For iR = iX To Entrs - 1 ' notfalls mehrere durchlaufen!!
                LatE = GetInternItem(LetrIX, iR) ' Reihenzähler iX von 0 .. max BEGINNEND: siehe oben!
                If1 = LatE.IndexOf("$"c)
                CurLatE = LatE.Substring(0, If1) 'nur abgleichen, was vor d. $ steht
                ' alle internen Entries durchlaufen, nur Lateinvokabeln vergleichen
                ': hier incl. Akzentzeichen noch!
                If String.Compare(PreviousLatE, CurLatE) = 1 Then ' 1 statt -1 -Vergleich
                    ErrStr = CurLatE
                    ' iX points past the faulty row, so the next call continues from there and
                    ' compares that row with its successor.
                    iX = iR + 1 '  nächste Reihennummer zurückmelden!
                    Return 2
                End If
                PreviousLatE = CurLatE

            Next iR

            Return 0 ' Rückmeldung Erfolg denn keine weiteren Items gefunden !!!

        End Function

        Public Function MLateinAnzInLetr(ByVal ALetr As Char) As Int16

            ' Übergabeparameterchecks:
            GetAnzItems() ' Array AnzEntrs holen
            Dim LLetter As Int16 = Asc(ALetr)
            If LLetter > 73 Then LLetter = LLetter - 1 '"I" als 74/"J" nicht berücksichtigen
            ' A non-letter or a lowercase letter gives -1 instead of a count.
            If LLetter < 65 Or LLetter > 90 Then ' A- Z gefordert!
                Return -1
            End If
            Dim LetrIX As Int16 = LLetter - 65
            If LetrIX > MAnzLatLexTabs - 1 Then LetrIX = MAnzLatLexTabs - 1
            ' mögliche Werte: 0(A),1(B),...,21(Z) !!!
            Return AnzEntrs(LetrIX) ' Anzahl an "Lexikon" - Daten

        End Function

        ''' <summary>
        ''' Only NEntr is freshly counted. The other figures are returned as the fields hold them.
        ''' </summary>
        Public Sub MLateinInfo(ByRef Vers As String, _
        ByRef NEntr As Int16, ByRef NArrays As Int16, _
        ByRef StrL As Int16, ByRef MaxStrEntrs As Int16)

            GetAnzItems() ' Entries gezählt!
            NEntr = TotEntrs
            Vers = LateinLexDLLVers
            NArrays = MAnzLatLexTabs
            StrL = MaxString
            MaxStrEntrs = MaxEntries

        End Sub
        ' =====================================================================================

    End Class
End Module

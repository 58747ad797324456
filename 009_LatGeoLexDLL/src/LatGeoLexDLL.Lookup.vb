Option Strict
Public Module LatGeoLexDLL
    Partial Public Class LatGeoLexFunc
#Region "B-TO-Z"
#End Region 'B-TO-Z
        ''' <summary>
        ''' Table numbers follow the letter order A-I, K-W, Z, with no J, X or Y table. Any other
        ''' table number returns an empty string. Entry is not range-checked, so an index at or past
        ''' the table length throws.
        ''' </summary>
        Private Function GetInternItem(ByVal Buchstabe As Short, _
            ByVal Entry As Short) As String
            'this function is defined in the DLL MODULE
            Select Case Buchstabe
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
                    Return W_LaBegr(Entry)
                Case 22
                    Return Z_LaBegr(Entry)
                Case Else
                    Return ""
            End Select
        End Function

        ''' <summary>
        ''' Every table array must be assigned before this runs. The counts are Short, so each table
        ''' and the total must stay within Short range.
        ''' </summary>
        Private Sub GetAnzItems()
            AnzEntrs(0) = CShort(A_LaBegr.GetLength(0))
            AnzEntrs(1) = CShort(B_LaBegr.GetLength(0))
            AnzEntrs(2) = CShort(C_LaBegr.GetLength(0))
            AnzEntrs(3) = CShort(D_LaBegr.GetLength(0))
            AnzEntrs(4) = CShort(E_LaBegr.GetLength(0))
            AnzEntrs(5) = CShort(F_LaBegr.GetLength(0))
            AnzEntrs(6) = CShort(G_LaBegr.GetLength(0))
            AnzEntrs(7) = CShort(H_LaBegr.GetLength(0))
            AnzEntrs(8) = CShort(I_LaBegr.GetLength(0))
            AnzEntrs(9) = CShort(K_LaBegr.GetLength(0))
            AnzEntrs(10) = CShort(L_LaBegr.GetLength(0))
            AnzEntrs(11) = CShort(M_LaBegr.GetLength(0))
            AnzEntrs(12) = CShort(N_LaBegr.GetLength(0))
            AnzEntrs(13) = CShort(O_LaBegr.GetLength(0))
            AnzEntrs(14) = CShort(P_LaBegr.GetLength(0))
            AnzEntrs(15) = CShort(Q_LaBegr.GetLength(0))
            AnzEntrs(16) = CShort(R_LaBegr.GetLength(0))
            AnzEntrs(17) = CShort(S_LaBegr.GetLength(0))
            AnzEntrs(18) = CShort(T_LaBegr.GetLength(0))
            AnzEntrs(19) = CShort(U_LaBegr.GetLength(0))
            AnzEntrs(20) = CShort(V_LaBegr.GetLength(0))
            AnzEntrs(21) = CShort(W_LaBegr.GetLength(0))
            AnzEntrs(22) = CShort(Z_LaBegr.GetLength(0))
            TotEntrs = 0
            Dim index As Short
            For index = 0 To CShort(MAnzLatGeoLexTabs - 1)
                TotEntrs = CShort(TotEntrs + AnzEntrs(index))
            Next index
        End Sub

        ''' <summary>
        ''' Ix is the start index on entry and the index of the hit on return. When SynoSw is True,
        ''' DeuW is also an input. Passing the returned Ix back unchanged finds the same entry
        ''' again, so the caller advances it to continue.
        ''' </summary>
        Public Function MGetLatOrte(ByRef Ix As Short, _
              ByVal ALetr As Char, ByVal SrchStr As String, ByVal SynoSw As Boolean, _
              ByRef LatW As String, ByRef DeuW As String, ByRef Quer As String, _
              ByRef Bem As String, ByRef NyI As String) As Short
            '------------------------------------------------------------------------------
            'function: Finds geographic name according to srchstring and linguistic vocabulary
            '      if synoSw=True the complete name and the german name (DeuW) must match,
            '      the search then continues in the following letter tables
            '      else the first entry starting with srchstring is found and returned
            '    Return: 0=found, 1=not found, 2=letter not in interval A..Z
            '------------------------------------------------------------------------------
            GetAnzItems()
            Dim z, p, q, r, s, Zi, IxA As Short
            Dim strA As String
            Dim SrchLen As Short
            Dim MatchString As String 'substring to be compared
            Dim Aktstring As String
#Region "GET LETTER NO"
            Dim AIx As Short = CShort(Asc(ALetr))
            'check invalid letters
            If AIx > CShort(Asc("I")) Then AIx = CShort(AIx - 1)
            If AIx < CShort(Asc("A")) Or AIx > CShort(Asc("Z")) Then
                Return 2 'letter not in interval A..Z
            End If
            IxA = CShort(AIx - Asc("A"))
            'check max letter no
            If (IxA > MAnzLatGeoLexTabs - 1) Then IxA = CShort(MAnzLatGeoLexTabs - 1)
#End Region 'GET LETTER NO
            Zi = AnzEntrs(IxA)
            If SynoSw = False Then
                If Ix > Zi Then Return 1
            Else
                'synoSw=True
                If (Ix > Zi) Then
                    If IxA > MAnzLatGeoLexTabs - 1 Then IxA = CShort(0)
                    Zi = AnzEntrs(IxA) 'get total no of entries
                End If
            End If
            'prepare search string
            SrchLen = CShort(SrchStr.Length)
            MatchString = SrchStr.ToUpper
            ' With SynoSw False, one pass over the table ends the search. With SynoSw True, the
            ' loop leaves through a match or once every table has been visited, moving on table
            ' by table and wrapping from the last table back to A.
            Dim s0 As Short = Ix
            Dim IxStart As Short = IxA
            While True
                For s = s0 To CShort(Zi - 1)
                    Aktstring = GetInternItem(IxA, s)
                    p = CShort(Aktstring.IndexOf("$"c))
                    ' Only the Latin name, up to the first '$', is compared.
                    Aktstring = Aktstring.Substring(0, p).ToUpper
                    'compare is case independent
                    If Aktstring.Length >= SrchLen Then
                        'if shorter then compare only valid part of string
                        If SynoSw = False Then Aktstring = Aktstring.Substring(0, SrchLen)
                        'if complete synoInput assume right selection, otherwise take entry
                        If StrComp(Aktstring, MatchString, CompareMethod.Text) = 0 Then
                            If SynoSw Then
                                'check if second part (german) is also identical
                                q = CShort(GetInternItem(IxA, s).IndexOf("$"c, p + 1))
                                strA = GetInternItem(IxA, s).Substring(p + 1, q - p - 1)
                                ' This German comparison is case-sensitive, unlike the Latin one.
                                If DeuW <> strA Then Continue For
                            End If
                            ' Example: "ABC$DEF$GHI$JKL$MNO$" gives p=3, q=7, r=11, z=15, czw=19.
                            ' That yields LatW "ABC", DeuW "DEF", Quer "GHI", Bem "JKL" and NyI
                            ' "MNO".
                            LatW = GetInternItem(IxA, s).Substring(0, p)
                            q = CShort(GetInternItem(IxA, s).IndexOf("$"c, p + 1))
                            DeuW = GetInternItem(IxA, s).Substring(p + 1, q - p - 1)
                            r = CShort(GetInternItem(IxA, s).IndexOf("$"c, q + 1))
                            Quer = GetInternItem(IxA, s).Substring(q + 1, r - q - 1)
                            z = CShort(GetInternItem(IxA, s).IndexOf("$"c, r + 1))
                            Bem = GetInternItem(IxA, s).Substring(r + 1, z - r - 1)
                            Dim czw As Short = CShort(GetInternItem(IxA, s).IndexOf("$"c, z + 1))
                            NyI = GetInternItem(IxA, s).Substring(z + 1, czw - z - 1)
                            Ix = s
                            Return 0
                        End If
                    End If
                Next
                If SynoSw = False Then Exit While 'Entry not found
                IxA = CShort(IxA + 1)
                If IxA > (MAnzLatGeoLexTabs - 1) Then IxA = CShort(0)
                If IxA = IxStart Then Exit While 'all tables searched
                Zi = AnzEntrs(IxA)
                s0 = 0
            End While
            Return 1
        End Function
        ''' <summary>
        ''' On error, ErrStr receives the Latin name of the offending entry. On success, ErrStr is
        ''' left unchanged.
        ''' </summary>
        Public Function MLatOrteAlphaReih(ByRef iX As Short, _
                                      ByVal ALetr As Char, ByRef ErrStr As String) As Short
            '=======================================================================================
            'function checks if the entries are ordered lexicographically
            'Parameters: iX= index of first problematic value, ErrS the associated data
            'iX is array index+1 
            'Return: 0=OK, 1=iX beyond the entries, 2=Error
            '=======================================================================================
            Dim S0, S1 As String
            Dim Alerr As String = ""
            Dim Aktstring As String
            Dim ErrStr0 As String = "Invalid Input"
            Dim z, p, q As Short

            GetAnzItems()
            q = CShort(Asc(ALetr))
            If q > CShort(Asc("I")) Then q = CShort(q - 1)
            If q < Asc("A") Or q > Asc("Z") Then ErrStr = ErrStr0 : Return 2
            z = CShort(q - Asc("A"))

            If (z > MAnzLatGeoLexTabs - 1) Then z = CShort(MAnzLatGeoLexTabs - 1)
            q = AnzEntrs(z)
            ' An empty table always returns 1.
            If iX > q - 1 Then Return 1 'empty line
            If iX = 0 Then
                Alerr = "" 'Startstring
            Else
                ' Passing back the iX returned on error continues after the offending entry,
                ' comparing against it.
                S0 = GetInternItem(z, CShort(iX - 1)) 'get alphabetically predecessor
                p = CShort(S0.IndexOf("$"c))
                Alerr = S0.Substring(0, p)
            End If
            ' The For bound is evaluated once, so reusing q for the '$' position below does not
            ' change how many entries are checked.
            For p = iX To CShort(q - 1)
                S1 = GetInternItem(z, p)
                q = CShort(S1.IndexOf("$"c))
                Aktstring = S1.Substring(0, q)
                ' String.Compare without options is culture-sensitive and case-sensitive, so the
                ' accepted order depends on the current culture.
                If String.Compare(Alerr, Aktstring) = 1 Then 'compare true if Alerr>Aktstring
                    ErrStr = Aktstring : iX = CShort(p + 1)
                    Return 2
                End If
                Alerr = Aktstring
            Next p

            Return 0
        End Function
        ''' <summary>
        ''' An entry with an empty cross-reference is skipped. On return, iX and jX point at the
        ''' failing entry. The caller must move jX past it before calling again, or the same entry
        ''' is reported again.
        ''' </summary>
        Public Function MLatOrteCheckChain(ByRef iX As Short, _
                    ByRef jX As Short _
                    , ByRef ErrOrt As String, ByRef SuchOrt As String, ByRef Errtext As String) As Short
            '==============================================================================
            'Procedure checks AllLatGeoLexValues if referenced checkcode (1st geogr name) can be found
            'returns IX= index, jX= arraypos of first entry that can't be found in the list
            'Returns: 0=OK 1=Error, 2=entry references itself, 3= endless loop (2 entries shift position eternally)
            'ErrOrt= 1st Geog Name of the entry, SuchOrt= referenced name that was not found
            'call sequence: repeated calls to this procedure with new ix jX until Return=0
            '=============================================================================
            Dim c As String 'ort1
            Dim q As String '2nd geog name
            Dim SO2, OrgOrt As String
            Dim z, n, r, Zi, AnzIx, eN, AnzEintr, anzOrte, Llen, i, k As Short
            Dim Aktstr, Txt4, Txt As String
            ' Upper limit of chain steps per entry before 3 is returned.
            Dim max As Short = 30

            GetAnzItems()
            For z = iX To CShort(MAnzLatGeoLexTabs - 1)
                AnzIx = AnzEntrs(z)
                If jX <= AnzIx - 1 Then
                    For n = jX To CShort(AnzIx - 1)
                        ' Once an entry has been visited, all later tables start at index 0.
                        jX = 0

                        Aktstr = GetInternItem(z, n)
                        r = CShort(Aktstr.IndexOf("$"c))
                        eN = CShort(Aktstr.IndexOf("$"c, r + 1))
                        Llen = CShort(Aktstr.IndexOf("$"c, eN + 1))
                        q = Aktstr.Substring(eN + 1, Llen - eN - 1)

                        If q = "" Then Continue For
                        'Now work on Orts
                        c = Aktstr.Substring(0, r)
                        Txt = Aktstr.Substring(r + 1, eN - r - 1)
                        If q = c Then
                            iX = z
                            jX = n
                            ErrOrt = q
                            SuchOrt = ""
                            Errtext = Txt
                            Return 2
                        End If
                        AnzEintr = 0
                        Do
                            ' The cross-reference must start with a letter. k is one-based here,
                            ' so "K" (75) gives 74-64=10, which is table index 9.
                            i = CShort(Asc(q.ToUpper.Chars(0)))
                            If i > CShort(Asc("I")) Then i = CShort(i - 1)
                            k = CShort(i - 64)
                            If k > MAnzLatGeoLexTabs Then k = MAnzLatGeoLexTabs
                            Zi = CShort(k - 1)
                            anzOrte = AnzEntrs(Zi)
                            SO2 = "" : Txt4 = ""
                            ' k is reused as the loop counter. After a full pass without a match
                            ' it equals anzOrte, which the test below relies on. An empty table
                            ' leaves k at 0, which also equals anzOrte.
                            For k = 0 To CShort(anzOrte - 1)

                                Aktstr = GetInternItem(Zi, k)
                                r = CShort(Aktstr.IndexOf("$"c))
                                eN = CShort(Aktstr.IndexOf("$"c, r + 1))
                                Llen = CShort(Aktstr.IndexOf("$"c, eN + 1))

                                OrgOrt = Aktstr.Substring(0, r)
                                Txt4 = Aktstr.Substring(r + 1, eN - r - 1)
                                SO2 = Aktstr.Substring(eN + 1, Llen - eN - 1)

                                ' A target counts only if its German name equals the German name
                                ' of the referencing entry.
                                If q = OrgOrt And Txt = Txt4 Then Exit For
                            Next k
                            If k = anzOrte Or SO2 = "" Then
                                iX = z
                                jX = n
                                ErrOrt = c
                                SuchOrt = q
                                Errtext = Txt
                                Return 1
                            End If
                            AnzEintr = CShort(AnzEintr + 1)
                            ' Aktstr, eN and Llen still hold the matched target entry, so this
                            ' reads its cross-reference. The loop repeats only while that
                            ' reference points back to the starting name c.
                            q = Aktstr.Substring(eN + 1, Llen - eN - 1)
                            If AnzEintr > max Then
                                iX = z : jX = n
                                ErrOrt = c : SuchOrt = ""
                                Errtext = Txt
                                Return 3
                            End If
                        Loop While q = c And Txt = Txt4

                    Next n
                End If  'if jX<=Ix!!
                jX = 0
            Next z 'AnzC

            Return 0
        End Function

        ''' <summary>
        ''' Refreshes the counts first so NEntr reflects the current tables.
        ''' </summary>
        Public Sub MLatOrteInfo(ByRef Vers As String, ByRef NEntr As Short _
                                  , ByRef NArrays As Short, ByRef StrL As Short _
                                  , ByRef MaxStrEntrs As Short)
            '---------------------------------------------------------------------------------
            'function returns version, entries, stringlength, arrays, maxEntries/array
            '---------------------------------------------------------------------------------
            GetAnzItems()
            NEntr = TotEntrs
            Vers = LatGeoLexDLLVers
            NArrays = MAnzLatGeoLexTabs
            StrL = MaxString
            MaxStrEntrs = MaxEntries
        End Sub
        Public Function MLatOrteAnzInLetr(ByVal ALetr As Char) As Short
            '--------------------------------------------------------------------------------
            'function calculates the number of geogr entries for the given letter
            'Returns -1 if no valid letter
            '--------------------------------------------------------------------------------
            GetAnzItems()
            Dim r As Short
            Dim w As Short = CShort(Asc(ALetr))
            'check invalid letters
            If w > Asc("I") Then w = CShort(w - 1)
            If w < Asc("A") Or w > Asc("Z") Then Return -1 'letter not in interval A..Z
            r = CShort(w - Asc("A"))
            If (r > MAnzLatGeoLexTabs - 1) Then r = CShort(MAnzLatGeoLexTabs - 1)
            Return AnzEntrs(r)
        End Function

    End Class 'End of LatGeoLexFunc

End Module 'END LatGeoLexDLL

' Looks up rows in twelve per-month two-dimensional string tables, indexed 0 for January through
' 11 for December, where each row has ten fields numbered 0 to 9. GetInternItem and GetAnzItems
' are the only code that maps a month index to its table, and the public methods reach the data
' through them. MHeiligeTagesH fetches a row directly, matches field 5 exactly within one month,
' or runs a case-insensitive prefix search forward through the months, then copies all ten fields
' of the row it lands on into its ByRef outputs.
Partial Public Module HeiligeLexDLL

    Partial Public Class HeiligeLexFunc

        ''' <summary>
        ''' A month outside 0 to 11 yields an empty string rather than an error; Entry and Field go
        ''' straight to the array, so they must lie within that month's bounds.
        ''' </summary>
        Private Function GetInternItem(ByVal Monat As Short, ByVal Entry As Short, ByVal Field As Byte) As String
            Select Case Monat
                Case 0 : Return (A_JanHeil(Entry, Field))
                Case 1 : Return (A_FebHeil(Entry, Field))
                Case 2 : Return (A_MarHeil(Entry, Field))
                Case 3 : Return (A_AprHeil(Entry, Field))
                Case 4 : Return (A_MaiHeil(Entry, Field))
                Case 5 : Return (A_JunHeil(Entry, Field))
                Case 6 : Return (A_JulHeil(Entry, Field))
                Case 7 : Return (A_AugHeil(Entry, Field))
                Case 8 : Return (A_SepHeil(Entry, Field))
                Case 9 : Return (A_OktHeil(Entry, Field))
                Case 10 : Return (A_NovHeil(Entry, Field))
                Case 11 : Return (A_DezHeil(Entry, Field))
                Case Else : Return ("")
            End Select
        End Function

        ''' <summary>
        ''' Adds the row counts of all twelve months; every index passed here is valid, so
        ''' GetAnzItems never adds its -1.
        ''' </summary>
        Private Function GetTotalItems() As Short
            Dim TotItems As Short = 0
            Dim mon As Short = 0
            While mon <= 11
                TotItems = TotItems + GetAnzItems(mon)
                mon = mon + 1
            End While
            Return (TotItems)
        End Function

        ''' <summary>
        ''' The row count is the length of dimension 0 of the month's table; -1 marks an invalid
        ''' month, and callers check the month before using the count as a loop bound.
        ''' </summary>
        Private Function GetAnzItems(ByVal Monat As Short) As Short
            Select Case Monat
                Case 0 : Return (A_JanHeil.GetLength(0))
                Case 1 : Return (A_FebHeil.GetLength(0))
                Case 2 : Return (A_MarHeil.GetLength(0))
                Case 3 : Return (A_AprHeil.GetLength(0))
                Case 4 : Return (A_MaiHeil.GetLength(0))
                Case 5 : Return (A_JunHeil.GetLength(0))
                Case 6 : Return (A_JulHeil.GetLength(0))
                Case 7 : Return (A_AugHeil.GetLength(0))
                Case 8 : Return (A_SepHeil.GetLength(0))
                Case 9 : Return (A_OktHeil.GetLength(0))
                Case 10 : Return (A_NovHeil.GetLength(0))
                Case 11 : Return (A_DezHeil.GetLength(0))
                Case Else : Return (-1)
            End Select
        End Function

        Public Function MHeiligeMonatsZeilen(ByVal monat As Short) As Short
            If monat < 0 Or monat > 11 Then Return (-1)
            Return (GetAnzItems(monat))
        End Function

        ''' <summary>
        ''' Result codes are 0 for found with outputs filled, 1 for no match or a row past the end,
        ''' 2 for a bad month in mode 0, 3 for a bad month, row or empty name in mode 4, and 4 for
        ''' an unknown mode. On a match, monix and ix are set to the row found, so a caller can
        ''' continue the search from ix + 1.
        ''' </summary>
        Public Function MHeiligeTagesH(ByVal ausw As Short, ByRef monix As Short, ByRef ix As Short, ByRef name As String, ByRef neudat As String, ByRef datbis As String, ByRef ubique As String, ByRef btm As String, ByRef tag As String, ByRef monat As String, ByRef name2 As String, ByRef namel As String, ByRef comment As String, ByVal srchname As String) As Byte
            Dim itm As String
            Dim ff As Byte

            Dim monm As Short
            Dim i, j As Short

            If ausw = 0 Then
                monm = monix
                If monm > 11 Or monm < 0 Then Return (2)
                ' Mode 0 reads row ix of month monix directly, with no search.
                If ix > GetAnzItems(monix) - 1 Then Return (1)
                GoTo GotIt

            ElseIf ausw > 4 Then
                Return (4)
            ElseIf ausw = 4 Then
                If monix > 11 Or monix < 0 Then Return (3)
                Dim AnzItems As Short = GetAnzItems(monix)
                If ix > AnzItems - 1 Then Return (3)
                Dim tx As String = srchname
                monm = monix
                If tx = "" Then Return (3)
                ' In mode 4, an ix of 0 means scan the whole month for an exact, case-sensitive
                ' match on field 5 and return the first hit in ix; any other ix only checks that
                ' one row.
                If ix = 0 Then
                    For i = 0 To AnzItems - 1
                        If GetInternItem(monix, i, 5) = tx Then
                            ix = i
                            GoTo GotIt
                        End If
                    Next
                    Return (1)
                ElseIf ix >= 0 And ix <= AnzItems - 1 Then
                    If GetInternItem(monix, ix, 5) = tx Then
                        GoTo GotIt
                    Else
                        Return (1)
                    End If
                End If
            End If

            ' Modes 1 to 3 compare the start of field 0, 7 or 8 with srchname, ignoring case, from
            ' row ix of month monix onward to the end of December, without wrapping back to
            ' January.
            If ausw > 0 And ausw < 4 Then
                Dim strt As Short = ix
                Dim ss As String = srchname.ToUpper
                Dim sl As Short = ss.Length
                ff = 0
                Select Case ausw
                    Case 1 : ff = 0
                    Case 2 : ff = 7
                    Case 3 : ff = 8
                End Select
                For monm = monix To 11
                    For j = strt To GetAnzItems(monm) - 1
                        itm = GetInternItem(monm, j, ff)
                        ' Truncating to the search length lets a prefix match: "Maria" becomes
                        ' "Ma" for a search of "ma", and both upper-case to "MA". An empty search
                        ' string matches the first row scanned.
                        If itm.Length > sl Then itm = itm.Substring(0, sl)
                        If itm.ToUpper = ss Then
                            ix = j : monix = monm
                            GoTo GotIt
                        End If
                    Next
                    ' Months after the start month are scanned from their first entry, 0.
                    strt = 0
                Next
            End If

            Return (1)

GotIt:
            ' Every path that jumps here has set monm, so monm and ix name the row whose ten
            ' fields are copied out.
            name = GetInternItem(monm, ix, 0)
            neudat = GetInternItem(monm, ix, 1)
            datbis = GetInternItem(monm, ix, 2)
            ubique = GetInternItem(monm, ix, 3)
            btm = GetInternItem(monm, ix, 4)
            tag = GetInternItem(monm, ix, 5)
            monat = GetInternItem(monm, ix, 6)
            name2 = GetInternItem(monm, ix, 7)
            namel = GetInternItem(monm, ix, 8)
            comment = GetInternItem(monm, ix, 9)
            Return (0)
        End Function

        ''' <summary>
        ''' Reports the version string, the total row count across all months, and the MaxHeilString
        ''' and MaxEntries values as they stand.
        ''' </summary>
        Public Sub MHeiligeInfo(ByRef Vers As String, ByRef NEntr As Short, ByRef StrL As Short, ByRef MaxStrEntrs As Short)
            Vers = HeiligeLexDLLVers
            NEntr = GetTotalItems()
            StrL = MaxHeilString
            MaxStrEntrs = MaxEntries
        End Sub
    End Class

End Module

' Builds a church-year calendar for one year into a Windows Forms ListBox. The Catholic form has
' German and Latin names on each row; the Protestant form has German names only. KathKal and
' ProtKal set the shared state (Kathol, JahrIn, JGSw, LisBoxKal) and load the base rows from the
' DLL's general calendar. They then label each row with a Sunday name by its position relative to
' the FDOps row and to the year end. Next they insert movable feasts through GetKathProtSonnTagIx
' and InsertKathProtKal, and fixed feasts through InsertFixFeierTage and GetNextInListIx, before
' rewriting each date with a month name. The helpers work on the list and flags left by the last
' entry point, and until that final rewrite every row begins with the "DD-MM" date all parsing
' relies on.
Option Explicit On 

Module M0KathProtJaKa
    '--------------------------------------------------------------------------------------
    ' M0KathProtJaKa - Module für katholischen und protestantischen Jahreskalender
    '-------------------------------------------------------------------------------------------
    Public ReadOnly M0KathProtJaKaVers As String = "1.20"                ' vom 14.04.2015 - Revision 2015_002a
    'Version M0KathProtJaKa.vb mit den Teilmodulen:
    '           Begin Verison M0KathProtKal.vb  vers = "1.00"   vom 05.08.2014  -  Revision 2014_017d
    '           Begin Verison M0ProtKal.vb      vers = "1.03"   vom 18.04.2015  -  Revision 2015_003a

    'Interne Variablen -----------------------------------------------------------------
    Private Kathol As Boolean

    'GobaleVariablen ------------------------------------
    Private Resu As Short
    ''' <summary>
    ''' GetKathProtSonnTagIx runs its loop on the shared I, and KathKal and ProtKal use J and K as
    ''' running name indices across their labelling loops; JahrIn holds the year of the current run.
    ''' </summary>
    Private I, J, K As Short, M As Short, JahrIn As Short
    ''' <summary>
    ''' Holds the JulGreg flag given to KathKal or ProtKal and is passed to every DLL call, so
    ''' weekday and day-number lookups follow the same choice as the base calendar.
    ''' </summary>
    Private JGSw As Boolean

    'Arbeitsarrays für Festtage  -------------------------
    Private DeuArray() As String
    ''' <summary>
    ''' Filled by KathKal and ProtKal with the fixed-feast tables; InsertFixFeierTage receives them
    ''' as parameters of the same names.
    ''' </summary>
    Private LatArray() As String
    Private DatArray() As Short

    'Strings zur Vorbereitung von Kalendereinträgen im Kalendarray -----------------
    Private LisBoxKal As ListBox

    ''' <summary>
    ''' Declared As Object, so JuGrAllgemKal, JuGrWochenTag and the other calls are bound and their
    ''' arguments converted at run time; one instance serves both calendar builders.
    ''' </summary>
    Private DLLObj As Object = New CalendarDLL.CalendarDLL.CalFunc

    'Werte zum Aufbau von Kalendereinträgen im Kalendarray -----------------
    Private LatTrenner As String = " | "
    ''' <summary>
    ''' These values build each row's prefix: day padded with FillTag, TMTrenn, month padded with
    ''' FillMon, a space, the weekday text and DatTrenner, e.g. day 3 and month 5 give " 3-05".
    ''' GetNextInListIx, InsertKathProtKal and the final rewrite read the day at columns 0-1 and the
    ''' month at 3-4, so this layout must stay fixed.
    ''' </summary>
    Private DatTrenner As String = " - "
    ''' <summary>
    ''' GetKathProtSonnTagIx reads the label from this column, so it must match the length of the
    ''' date, weekday and DatTrenner prefix; the Catholic rewrite also pads to this value plus
    ''' MaxChrFeiTagStr plus one.
    ''' </summary>
    Private SoBeginnTxtCol As Short = 11           ' hier beginnt der Text hinter dem Datum
    Private FillTag As String = " "
    Private FillMon As String = "0"
    Private TMTrenn As String = "-"
    ''' <summary>
    ''' Compared with month*100+day values read from the last three rows to find the row where the
    ''' year-end labels stop.
    ''' </summary>
    Private WeihDat As Short = 1225                ' Datum Weihnachtstag (Monat * 100 + Tag)
    ''' <summary>
    ''' Upper bound 52 gives 53 slots; JuGrAllgemKal fills them and the builders copy rows up to the
    ''' first empty string.
    ''' </summary>
    Private KalendStruk(52) As String
    '-----------------------------------------------------------------------------------

    '*******************************************************************************************************************
    '   Feste Feiertage einfügen, die an einem bestimmten Tag und Monat feststehen
    Public Sub InsertFixFeierTage(ByVal I As Short, ByVal DeuArray() As String, ByVal LatArray() As String, ByVal DatArray() As Short)
        ' Parameters I, DeuArray, LatArray and DatArray shadow the module fields of the same
        ' names. DatArray holds day*100+month, but the weekday call receives
        ' year*10000+month*100+day and GetNextInListIx receives (day, month). Depending on the
        ' result, the name is merged into an existing row (0), inserted before the first later row
        ' (1) or appended (2), which keeps the list sorted by date.
        Dim Rudi As Short, Res As Short, FTStr As String, FMStr As String
        Dim Guldi As String, NextIx As Short
        Dim FTagMon As Short, LatTx As String, Lati As String

        ' Example: 305 gives FTStr "3" padded to " 3", FMStr "5" padded to "05", and the weekday
        ' lookup gets JahrIn*10000 + 503.
        FTagMon = DatArray(I)
        FTStr = CStr(FTagMon \ 100)
        FMStr = CStr(FTagMon Mod 100)
        If FTStr.Length = 1 Then FTStr = FillTag & FTStr
        If FMStr.Length = 1 Then FMStr = FillMon & FMStr
        If Kathol Then
            Lati = FTStr & TMTrenn & FMStr & " " & C_ChrWoTg(CInt(DLLObj.JuGrWochenTag(JahrIn * 10000 + (FTagMon Mod 100) * 100 + (FTagMon \ 100), JGSw))) & DatTrenner & DeuArray(I) & LatTrenner
            Res = GetNextInListIx(CShort(FTagMon \ 100), CShort(FTagMon Mod 100), NextIx)
            If Res = 0 Then ' Datum in Liste gefunden
                Guldi = LisBoxKal.Items(NextIx).ToString()
                ' The existing row keeps its text before LatTrenner, and its Latin part is
                ' replaced by the bracketed German fixed-feast name, so the row still contains
                ' LatTrenner for the alignment step at the end of KathKal.
                Rudi = CShort(Guldi.IndexOf(LatTrenner))
                LatTx = Guldi.Substring(0, Rudi)
                LisBoxKal.Items.RemoveAt(NextIx)
                LisBoxKal.Items.Insert(NextIx, LatTx & LatTrenner & "[" & DeuArray(I) & "]")
            End If
            ' NextIx is the first row with a later date, so inserting there keeps ascending order.
            If Res = 1 Then LisBoxKal.Items.Insert(NextIx, Lati & LatArray(I))                              ' Datum einfügen
            If Res = 2 Then LisBoxKal.Items.Add(Lati & LatArray(I))                                         ' Datum am Ende einfügen
        Else
            Lati = FTStr & TMTrenn & FMStr & " " & C_ChrWoTg(CInt(DLLObj.JuGrWochenTag(JahrIn * 10000 + (FTagMon Mod 100) * 100 + (FTagMon \ 100), JGSw))) & DatTrenner & DeuArray(I)
            Res = GetNextInListIx(CShort(FTagMon \ 100), CShort(FTagMon Mod 100), NextIx)
            If Res = 0 Then ' Datum in Liste gefunden
                Guldi = LisBoxKal.Items(NextIx).ToString()
                ' Protestant rows have no Latin part, so the whole existing row is kept and the
                ' name is appended in brackets.
                LatTx = Guldi.Substring(0)
                LisBoxKal.Items.RemoveAt(NextIx)
                LisBoxKal.Items.Insert(NextIx, LatTx & " [" & DeuArray(I) & "]")
            End If
            If Res = 1 Then LisBoxKal.Items.Insert(NextIx, Lati)                                            ' Datum einfügen
            If Res = 2 Then LisBoxKal.Items.Add(Lati)                                                       ' Datum am Ende einfügen
        End If
    End Sub
    '*******************************************************************************************************************


    '**************************************************************************************************************************
    '   Suche den Index des gleichen oder nächsten größeren Tages in der Liste oder gib 2 zurück - zum Einfügen in die Liste an der Stelle Ix
    Public Function GetNextInListIx(ByVal Tag As Short, ByVal Monat As Short, ByRef Ix As Short) As Short
        ' Scans linearly and assumes LisBoxKal is sorted ascending with every row starting
        ' "DD-MM"; each row is turned into month*100+day and compared with the target. Example:
        ' day 3 month 5 is 503, so rows " 1-05" (501) and " 8-05" (508) give Ix at the 508 row and
        ' result 1. On an empty list, or when all rows are earlier, it returns 2 and leaves Ix as
        ' the caller passed it.
        Dim TagMon As Short, MonTag As Short, LiDat As String, LiTag As String, I As Short

        TagMon = CShort((Monat * 100) + Tag)
        For I = 0 To LisBoxKal.Items.Count - 1
            LiDat = LisBoxKal.Items(I).ToString()
            LiTag = LiDat.Substring(0, 5).ToString
            ' CShort accepts a space-padded day such as " 3", so single-digit days parse without
            ' trimming.
            MonTag = CShort(CShort(LiTag.Substring(3, 2)) * 100 + CShort(LiTag.Substring(0, 2)))          ' Monat und Tag extrahieren und zu MonTag verkamben
            If MonTag = TagMon Then                                                         'Monat und Tag in Liste schon vorhanden -> Ix dieses Eintrages
                Ix = I
                Return 0                                                                    ' 0 = Tag wurde in Liste gefunden
            End If
            If MonTag > TagMon Then                                                         ' MonTag nicht in Liste gefunden und erster größerer Tag
                Ix = I                                                                      ' Ix ist Listenelement mit der nächsten größeren MonTag
                Return 1                                                                    ' 1 = Kein Eintrag mit MonTag in Liste - fügen sie hier ein
            End If
        Next I
        Return 2                                                                            ' Listenende erreicht - Am Ende der Liste einfügen
    End Function
    '**************************************************************************************************************************


    '*******************************************************************************************
    '               Gib den Index der SoNo zurück, oder "-1" wenn nicht gefunden
    ' Mit Parameter No als Präfix für katholische  Daten, z.B. 2. Advent
    Public Function GetKathProtSonnTagIx(ByVal SoTabIx As Short, ByVal No As String) As Short
        ' Builds the wanted label from No plus the name at SoTabIx and returns the first row whose
        ' text from column SoBeginnTxtCol matches, or -1. Catholic rows still carry LatTrenner and
        ' the Latin name, so only a prefix of SoTag's length is compared and a label that merely
        ' begins with SoTag also matches; Protestant rows must match to the end.
        Dim SoTag As String, LiTag As String
        If Kathol Then
            SoTag = No & M0ChrisFeiertage.SonnBezDeu(SoTabIx)
        Else
            SoTag = No & M0ChrisFeiertage.PSoNamen(SoTabIx)
        End If
        For I = 0 To LisBoxKal.Items.Count - 1
            If Kathol Then
                LiTag = LisBoxKal.Items(I).ToString()
                If LiTag.Substring(SoBeginnTxtCol, SoTag.Length) = SoTag Then
                    Return I
                End If
            Else
                LiTag = LisBoxKal.Items(I).ToString()
                If LiTag.Substring(SoBeginnTxtCol) = SoTag Then
                    Return I
                End If
            End If
        Next I
        Return -1
    End Function
    '*******************************************************************************************


    Public Function InsertKathProtKal(ByVal RefSoNo As Short, ByVal Decr As Short, ByVal BewIx As Short) As Short
        ' Builds a movable-feast row Decr days before the date in row RefSoNo and inserts it at
        ' RefSoNo, directly ahead of that row. The reference date becomes a day number via
        ' JuGrTagImJahr, Decr is subtracted, e.g. 100 - 3 = 97, and JuGrDatTagImJahr turns that
        ' back into month*100+day. BewIx picks the name from BewDeuNamen and BewLatNamen or from
        ' PFVarN. Returns -1 if a DLL call fails; otherwise nothing is assigned and the result is
        ' 0.
        Dim SoTagJnr As Short, TagBew As Short, MonBew As Short, FMStr As String, MonBewStr As String
        Dim LiKal As String

        LiKal = LisBoxKal.Items(RefSoNo).ToString()
        TagBew = CShort(LiKal.Substring(0, 2))
        MonBew = CShort(LiKal.Substring(3, 2))
        Resu = DLLObj.JuGrTagImJahr(TagBew, MonBew, JahrIn, JGSw)
        If Resu < 0 Then Return -1
        SoTagJnr = DLLObj.JuGrDatTagImJahr(CShort(Resu - Decr), JahrIn, JGSw)

        ' SoTagJnr Mod 100 is the day and SoTagJnr \ 100 the month, padded like InsertFixFeierTage
        ' so the new row parses like the others.
        FMStr = CStr(SoTagJnr Mod 100)
        MonBewStr = CStr(SoTagJnr \ 100)
        If FMStr.Length = 1 Then FMStr = " " & FMStr
        If MonBewStr.Length = 1 Then MonBewStr = "0" & MonBewStr
        Resu = DLLObj.JuGrWochenTag(JahrIn * 10000 + SoTagJnr, JGSw)
        If Resu < 0 Then Return -1
        If Kathol Then
            LiKal = FMStr & TMTrenn & MonBewStr & " " & C_ChrWoTg(CInt(Resu)) & DatTrenner & M0ChrisFeiertage.BewDeuNamen(BewIx) _
                     & LatTrenner & M0ChrisFeiertage.BewLatNamen(BewIx)
        Else
            LiKal = FMStr & TMTrenn & MonBewStr & " " & C_ChrWoTg(CInt(Resu)) & DatTrenner & M0ChrisFeiertage.PFVarN(BewIx)
        End If
        LisBoxKal.Items.Insert(RefSoNo, LiKal)
    End Function


    '******************************************************************************************************************
    '           Gib 0 zurück oder -1 bei Fehler im Allgemeinkalender
    Public Function KathKal(ByVal Jahr As Short, ByVal JulGreg As Boolean, ByRef LI_KathKal As System.Windows.Forms.ListBox) As Short
        ' Returns -1 if the base calendar fails; otherwise nothing is assigned and the result is
        ' 0. JuGrAllgemKal also returns FDOps, the row index around which the OsternIndex-based
        ' names are laid out.
        Dim Rudi As Short, Zeile As Short, LiNr As Short, Opi As Short, FDOps As Short, FestNr As Short
        Dim MonTxt As String, TM As Short, RefIx As Short, Resu As Short, SoNr As Short
        Dim AdvNr As String, Li0 As String, WocheKoepf As Short, DatTxt As String
        Dim MTXT As String, LatStr As String, LiRes As String, Li As String

        ' The helpers read Kathol, JahrIn, JGSw and LisBoxKal, so these must be set before any
        ' helper is called.
        Kathol = True
        JahrIn = Jahr : JGSw = JulGreg
        LisBoxKal = LI_KathKal
        LI_KathKal.Items.Clear()

        Resu = DLLObj.JuGrAllgemKal(Jahr, JulGreg, FDOps, KalendStruk, 0)
        If Resu < 0 Then Return -1

        For Zeile = 0 To KalendStruk.Length - 1
            If KalendStruk(Zeile) = "" Then Exit For
            LI_KathKal.Items.Add(KalendStruk(Zeile))
        Next

        '-----------------------------------------------------------------------------
        'Einfügen der Sonntage und der Bewegl. Feste im Kopfbereich-----
        LiNr = 0
        SoNr = 0       ' Initialisieren vor der Schleife
        AdvNr = ""
        Li0 = LI_KathKal.Items(LiNr).ToString()       ' erster Eintrag
        ' The day in the first row decides the numbering: if it is 7, that row is already "1."
        ' with SonnBezDeu(1); otherwise it gets SonnBezDeu(0) unnumbered and the second row starts
        ' "1.".
        WocheKoepf = CShort(Li0.Substring(0, 2))
        If WocheKoepf = 7 Then SoNr += 1 : AdvNr = "1."
        Li = LI_KathKal.Items(LiNr).ToString() & " " & C_ChrWoTg(6) & DatTrenner & AdvNr & M0ChrisFeiertage.SonnBezDeu(SoNr) & LatTrenner & M0ChrisFeiertage.SonnBezLat(SoNr)
        LI_KathKal.Items.RemoveAt(LiNr)
        LI_KathKal.Items.Insert(LiNr, Li)
        LiNr += 1
        If AdvNr = "" Then
            AdvNr = "1." : SoNr = 1
        Else : AdvNr = "2."
        End If
        ' K becomes 1 or 2, so the loop continues the count with 2 or 3. K is also the index of
        ' the Latin name: SonnBezLat(1) is the first Sunday after Epiphany.
        K = CShort(AdvNr.Substring(0, 1))                            ' 1.Advent oder 2. Advent erfahren
        Li = LI_KathKal.Items(LiNr).ToString() & " " & C_ChrWoTg(6) & DatTrenner & AdvNr & M0ChrisFeiertage.SonnBezDeu(SoNr) & LatTrenner & M0ChrisFeiertage.SonnBezLat(K)
        LI_KathKal.Items.RemoveAt(LiNr)
        LI_KathKal.Items.Insert(LiNr, Li)
        LiNr += 1
        ' A VB For variable ends one past its bound, so when this loop ran, Zeile and thus LiNr
        ' are FDOps-9 afterwards.
        For Zeile = LiNr To FDOps - 10
            K += 1
            Li = LI_KathKal.Items(Zeile).ToString & " " & C_ChrWoTg(6) & DatTrenner & K.ToString & "." _
                    & M0ChrisFeiertage.SonnBezDeu(SoNr) & LatTrenner & M0ChrisFeiertage.SonnBezLat(K)
            LI_KathKal.Items.RemoveAt(Zeile)
            LI_KathKal.Items.Insert(Zeile, Li)
        Next Zeile
        LiNr = Zeile

        '---------------------- Feste Kirchenfeste einfügen
        J = CShort(M0ChrisFeiertage.OsternIndex - 9)
        K = CShort(M0ChrisFeiertage.OsternIndexLat - 9)
        For Zeile = LiNr To FDOps + 8
            Li = LI_KathKal.Items(Zeile).ToString & " " & C_ChrWoTg(6) & DatTrenner & M0ChrisFeiertage.SonnBezDeu(J) _
                        & LatTrenner & M0ChrisFeiertage.SonnBezLat(K)
            LI_KathKal.Items.RemoveAt(Zeile)
            LI_KathKal.Items.Insert(Zeile, Li)
            J += 1 : K += 1
        Next Zeile
        LiNr = Zeile

        '---------------------------Suchen des Weihnachtstages ab 1225 am Ende der Liste
        For Zeile = LI_KathKal.Items.Count - 3 To LI_KathKal.Items.Count - 1
            Li = LI_KathKal.Items(Zeile).ToString
            DatTxt = Li.Substring(0, 2)      ' Monat und Tag extrahieren und zu MonTag verkamben
            MonTxt = Li.Substring(3, 2)
            J = CShort(CShort(MonTxt) * 100 + CShort(DatTxt))
            If J >= WeihDat Then Exit For
        Next Zeile
        Opi = CShort(Zeile - 5)
        ' Numbering resumes at 2 with the German name at OsternIndex+9 and Latin names from
        ' OsternIndexLat+9 onward.
        J = 2
        K = CShort(M0ChrisFeiertage.OsternIndexLat + 9)
        For Zeile = LiNr To Opi - 1
            Li = LI_KathKal.Items(Zeile).ToString & " " & C_ChrWoTg(6) & DatTrenner & J.ToString() _
                    & "." & M0ChrisFeiertage.SonnBezDeu(M0ChrisFeiertage.OsternIndex + 9) & LatTrenner & M0ChrisFeiertage.SonnBezLat(K)
            LI_KathKal.Items.RemoveAt(Zeile)
            LI_KathKal.Items.Insert(Zeile, Li)
            J += 1 : K += 1
        Next Zeile
        LiNr = Zeile

        ' Row Opi continues the running number and is paired with the sixth-from-last Latin name.
        Li = LI_KathKal.Items(LiNr).ToString & " " & C_ChrWoTg(6) & DatTrenner & J.ToString() _
                    & "." & M0ChrisFeiertage.SonnBezDeu(M0ChrisFeiertage.OsternIndex + 9) & LatTrenner & M0ChrisFeiertage.SonnBezLat(M0ChrisFeiertage.SonnBezLat.Length() - 6)
        LI_KathKal.Items.RemoveAt(LiNr)
        LI_KathKal.Items.Insert(LiNr, Li)
        LiNr += 1
        J = 1
        ' Rows Opi+1 to Opi+4 are numbered 1.-4. with the second-to-last German name, the matching
        ' AdvSonntBez entry and the fifth- to second-to-last Latin names; row Opi+5 then gets the
        ' last German and Latin names.
        K = CShort(M0ChrisFeiertage.SonnBezLat.Length() - 5)
        For Zeile = LiNr To Opi + 4
            Li = LI_KathKal.Items(Zeile).ToString & " " & C_ChrWoTg(6) & DatTrenner & J.ToString() _
                    & "." & M0ChrisFeiertage.SonnBezDeu(M0ChrisFeiertage.SonnBezDeu.Length() - 2) & " (" & M0ChrisFeiertage.AdvSonntBez(J - 1) & ")" _
                    & LatTrenner & M0ChrisFeiertage.SonnBezLat(K)
            LI_KathKal.Items.RemoveAt(Zeile)
            LI_KathKal.Items.Insert(Zeile, Li)
            J += 1 : K += 1
        Next Zeile
        LiNr = Zeile
        Li = LI_KathKal.Items(LiNr).ToString & " " & C_ChrWoTg(6) & DatTrenner & M0ChrisFeiertage.SonnBezDeu(M0ChrisFeiertage.SonnBezDeu.Length() - 1) _
                    & LatTrenner & M0ChrisFeiertage.SonnBezLat(M0ChrisFeiertage.SonnBezLat.Length() - 1)
        LI_KathKal.Items.RemoveAt(LiNr)
        LI_KathKal.Items.Insert(LiNr, Li)


        '----------------------------------------------------------------------------------------------------------
        'Einfügen der kathol. beweglichen Feiertage
        For FestNr = 0 To M0ChrisFeiertage.BewDeuNamen.Length() - 1
            Select Case FestNr
                Case 0
                    RefIx = GetKathProtSonnTagIx(CShort(M0ChrisFeiertage.OsternIndex - 6), "")
                    Rudi = 4 : InsertKathProtKal(RefIx, Rudi, FestNr)                                  ' Bewegl. Fest einfügen
                Case 1
                    RefIx = GetKathProtSonnTagIx(CShort(M0ChrisFeiertage.OsternIndex + 6), "")
                    Rudi = 3 : InsertKathProtKal(RefIx, Rudi, FestNr)
                Case 2
                    RefIx = GetKathProtSonnTagIx(CShort(M0ChrisFeiertage.OsternIndex + 9), "2.")
                    Rudi = 3 : InsertKathProtKal(RefIx, Rudi, FestNr)
                Case 3
                    RefIx = GetKathProtSonnTagIx(M0ChrisFeiertage.OsternIndex, "")
                    Rudi = 3 : InsertKathProtKal(RefIx, Rudi, FestNr)
                Case 4
                    RefIx = GetKathProtSonnTagIx(M0ChrisFeiertage.OsternIndex, "")
                    Rudi = 2 : InsertKathProtKal(RefIx, Rudi, FestNr)
                Case 5
                    ' The reference here is the first row on or after day 16 of month 12; the
                    ' result code is discarded, so if no such row exists RefIx keeps the previous
                    ' case's value.
                    GetNextInListIx(16, 12, RefIx)
                    Rudi = 4 : InsertKathProtKal(RefIx, Rudi, FestNr)
                Case 6
                    RefIx = GetKathProtSonnTagIx(CShort(M0ChrisFeiertage.OsternIndex - 5), "")
                    Rudi = 4 : InsertKathProtKal(RefIx, Rudi, FestNr)
                Case 7
                    RefIx = GetKathProtSonnTagIx(CShort(M0ChrisFeiertage.OsternIndex + 8), "")
                    Rudi = 4 : InsertKathProtKal(RefIx, Rudi, FestNr)
                Case 8
                    GetNextInListIx(17, 9, RefIx)
                    Rudi = 4 : InsertKathProtKal(RefIx, Rudi, FestNr)
            End Select
        Next FestNr

        '*******************************************************************************************************
        'Einfügen der Allgemeinen Feiertage in Kathol. Liste
        DeuArray = M0ChrisFeiertage.FixDeuNorm                      ' Index für Deutsche Feste
        LatArray = M0ChrisFeiertage.FixLatNorm                   'Index für Lateinische Feste
        DatArray = M0ChrisFeiertage.FixDeuNormDat       ' Index datum für alle Feste
        For Zeile = 0 To M0ChrisFeiertage.FixDeuNorm.Length() - 1
            InsertFixFeierTage(Zeile, DeuArray, LatArray, DatArray)
        Next Zeile
        'Feiertage vor 1969 bzw. ab 1969
        If JahrIn < 1969 Then
            DeuArray = M0ChrisFeiertage.FixDeuV1969
            LatArray = M0ChrisFeiertage.FixLatV1969                   'Index für Lateinische Feste
            DatArray = M0ChrisFeiertage.FixDeuV1969Dat                       ' Index datum für alle Feste
            For Zeile = 0 To M0ChrisFeiertage.FixDeuV1969.Length() - 1
                InsertFixFeierTage(Zeile, DeuArray, LatArray, DatArray)
            Next Zeile
        Else
            DeuArray = M0ChrisFeiertage.FixDeuN1969
            LatArray = M0ChrisFeiertage.FixLatN1969                  'Index für Lateinische Feste
            DatArray = M0ChrisFeiertage.FixDeuN1969Dat                       ' Index datum für alle Feste
            For Zeile = 0 To M0ChrisFeiertage.FixDeuN1969.Length() - 1
                InsertFixFeierTage(Zeile, DeuArray, LatArray, DatArray)
            Next Zeile
        End If

        '*************************************************************************
        'Datum mit Monatsnamen darstellen und lateinischen Text ausrichten
        For Zeile = 0 To LI_KathKal.Items.Count - 1                 ' Durchsuchen LI_KathKal
            Li = LI_KathKal.Items(Zeile).ToString()
            J = CShort(Li.IndexOf(LatTrenner))
            LatStr = Li.Substring(0, J)
            LiRes = Li.Substring(J + 3)    ' LiRes enthält den Text hinter LatTrenner
            Li = LatStr.PadRight(SoBeginnTxtCol + M0ChrisFeiertage.MaxChrFeiTagStr + 1)
            MTXT = Li.Substring(0, 2)     ' lese Tag- und Monats-Strings
            TM = CShort(Li.Substring(3, 2))
            LI_KathKal.Items.RemoveAt(Zeile)
            LI_KathKal.Items.Insert(Zeile, " " & MTXT & ". " & C_MonatsNameK(TM - 1) & Li.Substring(5, Li.Length - 5) & LiRes)     'Zeige Monat mit Namen
        Next Zeile
    End Function

    '******************************************************************************************************************


    '******************************************************************************************************************
    '           Gib 0 zurück
    '                     oder -1 bei Fehler im Allgemeinkalender
    Public Function ProtKal(ByVal Jahr As Short, ByVal JulGreg As Boolean, ByRef LI_ProtKal As System.Windows.Forms.ListBox) As Short
        ' Follows the same steps as KathKal with PSoNamen and POsternIndex and no Latin part.
        ' Returns -1 if the base calendar fails or no row lies on or after day 30 of month 9;
        ' otherwise nothing is assigned and the result is 0.
        Dim Resu As Short, FDStd, FDOps As Short, Rudi As Short, RefIx As Short, TM As Short
        Dim SoNoSch As Short = 0, SoNr As Short = 0, AdvNr As String = "", F As Short, Zeile As Short
        Dim Li0 As String, WocheKoepf As Short, Li As String, DatTxt As String, MonTxt As String, MTXT As String
        Kathol = False
        JahrIn = Jahr : JGSw = JulGreg

        LisBoxKal = LI_ProtKal
        LI_ProtKal.Items.Clear()

        Resu = DLLObj.JuGrAllgemKal(Jahr, JulGreg, FDOps, KalendStruk, 0)

        If Resu < 0 Then Return -1

        For Zeile = 0 To KalendStruk.Length - 1
            If KalendStruk(Zeile) = "" Then Exit For
            LI_ProtKal.Items.Add(KalendStruk(Zeile))
        Next

        ' Sonderfälle im julianischen Kalender für 1724 und 1744
        If JulGreg = False Then
            If Jahr = 1724 Then FDOps = 14
            If Jahr = 1744 Then FDOps = 12
        End If

        '-----------------------------------------------------------------------------
        'Einfügen der Protestantischen Sonntage und der Bewegl. Feste im Kopfbereich-----
        Li0 = LI_ProtKal.Items(SoNoSch).ToString()       ' erster Eintrag
        WocheKoepf = CShort(Li0.Substring(0, 2))
        If WocheKoepf = 7 Then SoNr += 1
        If SoNr = 1 Then AdvNr = "1."

        Li = LI_ProtKal.Items(SoNoSch).ToString() & " " & C_ChrWoTg(6) & DatTrenner & AdvNr & M0ChrisFeiertage.PSoNamen(SoNr)
        LI_ProtKal.Items.RemoveAt(SoNoSch)
        LI_ProtKal.Items.Insert(SoNoSch, Li)
        SoNoSch += 1
        If AdvNr = "" Then
            AdvNr = "1." : SoNr = 1
        Else
            AdvNr = "2."
        End If
        Li = LI_ProtKal.Items(SoNoSch).ToString() & " " & C_ChrWoTg(6) & DatTrenner & AdvNr & M0ChrisFeiertage.PSoNamen(SoNr)
        LI_ProtKal.Items.RemoveAt(SoNoSch)
        LI_ProtKal.Items.Insert(SoNoSch, Li)
        SoNoSch += 1
        K = CShort(AdvNr.Substring(0, 1))
        For Zeile = SoNoSch To FDOps - 10
            K += 1
            Li = LI_ProtKal.Items(Zeile).ToString() & " " & C_ChrWoTg(6) & DatTrenner & K.ToString() & "." & M0ChrisFeiertage.PSoNamen(SoNr)
            LI_ProtKal.Items.RemoveAt(Zeile)
            LI_ProtKal.Items.Insert(Zeile, Li)
        Next Zeile
        SoNoSch = Zeile

        '---------------------- Feste Kirchenfeste einfügen
        J = CShort(M0ChrisFeiertage.POsternIndex - 9)
        For Zeile = SoNoSch To FDOps + 8
            Li = LI_ProtKal.Items(Zeile).ToString() & " " & C_ChrWoTg(6) & DatTrenner & M0ChrisFeiertage.PSoNamen(J)
            LI_ProtKal.Items.RemoveAt(Zeile)
            LI_ProtKal.Items.Insert(Zeile, Li)
            J += 1 : K += 1
        Next Zeile
        SoNoSch = Zeile

        '---------------------------Suchen des Weihnachtstages ab 1225 am Ende der Liste
        For Zeile = LI_ProtKal.Items.Count - 3 To LI_ProtKal.Items.Count - 1
            Li = LI_ProtKal.Items(Zeile).ToString
            DatTxt = Li.Substring(0, 2)      ' Monat und Tag extrahieren und zu MonTag verkamben
            MonTxt = Li.Substring(3, 2)
            J = CShort(CShort(MonTxt) * 100 + CShort(DatTxt))
            If J >= WeihDat Then Exit For
        Next Zeile
        ' FDStd is five rows before the year-end match. Here numbering restarts at 1, row FDStd
        ' gets PSoNamen(POsternIndex+10), rows FDStd+1 to FDStd+4 are numbered 1.-4. with the
        ' second-to-last name, and row FDStd+5 gets the last one.
        FDStd = CShort(Zeile - 5)
        J = 1
        K = CShort(M0ChrisFeiertage.OsternIndexLat + 9)
        For Zeile = SoNoSch To FDStd - 1
            Li = LI_ProtKal.Items(Zeile).ToString() & " " & C_ChrWoTg(6) & DatTrenner & J.ToString() _
                     & "." & M0ChrisFeiertage.PSoNamen(M0ChrisFeiertage.POsternIndex + 9)
            LI_ProtKal.Items.RemoveAt(Zeile)
            LI_ProtKal.Items.Insert(Zeile, Li)
            J += 1 : K += 1
        Next Zeile
        SoNoSch = Zeile
        Li = LI_ProtKal.Items(SoNoSch).ToString() & " " & C_ChrWoTg(6) & DatTrenner & M0ChrisFeiertage.PSoNamen(M0ChrisFeiertage.POsternIndex + 10)
        LI_ProtKal.Items.RemoveAt(SoNoSch)
        LI_ProtKal.Items.Insert(SoNoSch, Li)
        SoNoSch += 1
        J = 1
        K = CShort(M0ChrisFeiertage.SonnBezLat.Length() - 5)
        For Zeile = SoNoSch To FDStd + 4
            Li = LI_ProtKal.Items(Zeile).ToString() & " " & C_ChrWoTg(6) & DatTrenner & J.ToString() _
                     & "." & M0ChrisFeiertage.PSoNamen(M0ChrisFeiertage.PSoNamen.Length() - 2)
            LI_ProtKal.Items.RemoveAt(Zeile)
            LI_ProtKal.Items.Insert(Zeile, Li)
            J += 1 : K += 1
        Next Zeile
        SoNoSch = Zeile
        Li = LI_ProtKal.Items(SoNoSch).ToString() & " " & C_ChrWoTg(6) & DatTrenner & M0ChrisFeiertage.PSoNamen(M0ChrisFeiertage.PSoNamen.Length() - 1)
        LI_ProtKal.Items.RemoveAt(SoNoSch)
        LI_ProtKal.Items.Insert(SoNoSch, Li)

        '----------------------------------------------------------------------------------------------------------
        'Einfügen der protestant. beweglichen Feiertage
        For F = 0 To M0ChrisFeiertage.PFVarN.Length() - 1
            Select Case F
                Case 0
                    RefIx = GetKathProtSonnTagIx(M0ChrisFeiertage.POsternIndex, "")
                    Rudi = 2 : InsertKathProtKal(RefIx, Rudi, F)
                Case 1
                    RefIx = GetKathProtSonnTagIx(CShort(M0ChrisFeiertage.POsternIndex + 6), "")
                    Rudi = 3 : InsertKathProtKal(RefIx, Rudi, F)
                Case 2
                    ' PFVarN(2) is appended in brackets to the row on day 30 of month 9 or,
                    ' failing that, the next later row; with no such row the build stops with -1.
                    Resu = GetNextInListIx(30, 9, RefIx)
                    If Resu = 2 Then Return -1    ' Wenn am Ende der Kalender-Liste, dann Abbruch mit -1
                    If Resu = 0 Or Resu = 1 Then Li = LisBoxKal.Items(RefIx).ToString()
                    LisBoxKal.Items.RemoveAt(RefIx)
                    LisBoxKal.Items.Insert(RefIx, Li & " [" & M0ChrisFeiertage.PFVarN(2) & "]")
                Case 3
                    ' The row labelled PSoNamen(POsternIndex+10) above serves as reference.
                    RefIx = GetKathProtSonnTagIx(CShort(M0ChrisFeiertage.POsternIndex + 10), "")
                    Rudi = 4 : InsertKathProtKal(RefIx, Rudi, F)
            End Select
        Next F

        '************************************************************************************************************************
        'Einfügen der Allgemeinen Feiertage in Protest. Liste
        DeuArray = M0ChrisFeiertage.PFFixN
        DatArray = M0ChrisFeiertage.PFFixDat
        For Zeile = 0 To M0ChrisFeiertage.PFFixN.Length() - 1                        ' Index datum für alle Feste
            InsertFixFeierTage(Zeile, DeuArray, Nothing, DatArray)
        Next Zeile

        '*************************************************************************
        'Datum mit Monatsnamen darstellen
        For Zeile = 0 To LI_ProtKal.Items.Count - 1                 ' Durchsuchen LI_ProtKal
            Li = LI_ProtKal.Items(Zeile).ToString()
            MTXT = Li.Substring(0, 2)     ' lese Tag- und Monats-Strings
            TM = CShort(Li.Substring(3, 2))
            LI_ProtKal.Items.RemoveAt(Zeile)
            LI_ProtKal.Items.Insert(Zeile, " " & MTXT & ". " & C_MonatsNameK(TM - 1) & Li.Substring(5, Li.Length - 5))
        Next Zeile

    End Function
End Module

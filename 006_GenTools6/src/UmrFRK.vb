'--------------------------------------------------------------------
' Module Umrechnung französ. Revolutionskalender
' [UmrFRK.vb]
'
'--------------------------------------------------------------------
' Legt die benoetigten CalendarDLL-Variablen an
'--------------------------------------------------------------------
Imports System.Math
'--------------------------------------------------------------------
Public Class UmrFRK
    ''' <summary>
    ''' Version string shown in the window title after the form identifier.
    ''' </summary>
    Public ReadOnly UmrFRKVers As String = "1.20"
' Umrechnung Franz. Revol.-Kalender <-> Julian./Gregorian. Kalender

' DLL-Variablen anlegen
    Dim DLLObj As Object = New CalendarDLL.CalendarDLL.CalFunc
    ''' <summary>
    ''' Last French Revolutionary date in the list boxes, coded as year*10000 + month*100 + day, so
    ''' year 1, month 1, day 1 is 10101. The style buttons reuse it to recompute without reading the
    ''' lists again.
    ''' </summary>
    Dim DatumInt As Integer
    ''' <summary>
    ''' Last Gregorian or Julian date from the lower list boxes, in the same year*10000 + month*100
    ''' + day form.
    ''' </summary>
    Dim DatumIntG As Integer
    Dim ALuach(10) As Short
    Dim MonatIn As Short
    Dim TagIn As Short
    Dim JahrIn As Short
    ''' <summary>
    ''' The lower lists start at 22 September 1792 (17920922). Load composes DatumIntG from these
    ''' three fields before any handler runs.
    ''' </summary>
    Dim JahrInG As Short = 1792
    Dim MonatInG As Short = 9
    Dim TagInG As Short = 22
    ''' <summary>
    ''' False means Gregorian and True means Julian. Abs(CShort(JulGreg)) turns this into index 0 or
    ''' 1, because CShort(True) is -1.
    ''' </summary>
    Dim JulGreg As Boolean
'--------------------------------------------------------------------

    Private Sub UmrJul_Load(ByVal sender As Object, _
                            ByVal e As System.EventArgs) Handles MyBase.Load
'--------------------------------------------------------------------
' Initialisiert Formular
'--------------------------------------------------------------------
        Dim i As Short

        ' Sets the window icon, a title built from the form identifier and version, and the arrow
        ' image.
        Me.Icon = My.Resources.Wappen
        Me.Text = UF_FormId + " V" + UmrFRKVers
        PB_DoPfeil.Image = My.Resources.DoPfeilx

        ' With the defaults this gives 1792*10000 + 9*100 + 22 = 17920922.
        DatumIntG = JahrInG * 10000 + MonatInG * 100 + TagInG

        JulGreg = False
        ' Index 0 picks the Gregorian style text, since JulGreg was just set to False.
        L_JulGreg.Text = C_KalStil(Abs(CShort(JulGreg)))

        ' The French side starts at day 1, month 1, year 1, which is 10101 in the shared integer
        ' form.
        TagIn = 1
        MonatIn = 1
        JahrIn = 1
        DatumInt = 10101

        PB_Pfeil1.Image = My.Resources.PfeilW
        PB_Pfeil2.Image = My.Resources.PfeilW

        ' LB_Tage füllen
        For i = 1 To 31
            ' Fills 31 day entries for now. The first month or year selection below clears and
            ' refills this list with 30, 5 or 6 entries.
            LB_Tage.Items.Add(i.ToString)
        Next
        ' LB_Monate füllen
        For i = 0 To 12
            ' Thirteen month names, indices 0 to 12. Selected index + 1 gives month 1 to 13, and
            ' the 13th has only 5 or 6 days.
            LB_Monate.Items.Add(FRKMoNamen(i))
        Next
        For i = 1 To 14
            ' French years 1 to 14, so LB_Jahre index + 1 is the year number.
            LB_Jahre.Items.Add(i.ToString)
        Next

        ' The loop bound comes from the DLL's day count for September 1792 in the current style.
        ' The DLL object is late-bound, so member names are resolved at run time.
        For i = 1 To DLLObj.JuGrMonatsTage(MonatInG, JahrInG, JulGreg)
            LB_TageG.Items.Add(i.ToString)
        Next
        For i = 0 To 11
            LB_MonateG.Items.Add(C_MonatsNameL(i))
        Next
        ' Gregorian/Julian years 1792 to 1805. LB_JahreG index 0 is 1792, matching JahrInG.
        For i = 1792 To 1805
            LB_JahreG.Items.Add(i.ToString)
        Next

        ' Each change of SelectedIndex here raises that list's SelectedIndexChanged handler, so
        ' these lines run the first conversions. The year is set before the month, so the day list
        ' is rebuilt while MonatIn is still 1.
        LB_Jahre.SelectedIndex = JahrIn - 1
        LB_Monate.SelectedIndex = MonatIn - 1
        LB_Tage.SelectedIndex = TagIn - 1
        LB_JahreG.SelectedIndex = 0
        LB_MonateG.SelectedIndex = MonatInG - 1
        ' Day 22 is index 21. This works because the month list just rebuilt the day list with
        ' September's length.
        LB_TageG.SelectedIndex = TagInG - 1

        If LargeFont Then
            ' With large fonts every list grows by half its height, using integer division, so a
            ' height of 101 becomes 101 + 50 = 151.
            LB_Tage.Size = New Size(LB_Tage.Size.Width, LB_Tage.Size.Height + LB_Tage.Size.Height \ 2)
            LB_TageG.Size = New Size(LB_TageG.Size.Width, LB_TageG.Size.Height + LB_TageG.Size.Height \ 2)
            LB_Monate.Size = New Size(LB_Monate.Size.Width, LB_Monate.Size.Height + LB_Monate.Size.Height \ 2)
            LB_MonateG.Size = New Size(LB_MonateG.Size.Width, LB_MonateG.Size.Height + LB_MonateG.Size.Height \ 2)
            LB_Jahre.Size = New Size(LB_Jahre.Size.Width, LB_Jahre.Size.Height + LB_Jahre.Size.Height \ 2)
            LB_JahreG.Size = New Size(LB_JahreG.Size.Width, LB_JahreG.Size.Height + LB_JahreG.Size.Height \ 2)
        End If

    End Sub
'--------------------------------------------------------------------

    Private Sub LB_Jahre_SelectedIndexChanged(ByVal sender As System.Object, _
                                              ByVal e As System.EventArgs) _
                                              Handles LB_Jahre.SelectedIndexChanged
'--------------------------------------------------------------------
' Leitet Reaktion nach Waehlen eines Jahres
'--------------------------------------------------------------------
        Dim MoAnz As Short
        ' Rebuilds the French day list for the chosen year, clamps the day, validates the date and
        ' converts it to the lower calendar.
        Dim i As Short
        Dim amm As Integer
        Dim aUStatus As Integer

        ' LB_Jahre holds years 1 to 14 in order, so index + 1 is the year.
        JahrIn = LB_Jahre.SelectedIndex + 1

        ' Anzahl Tage ermitteln
        MoAnz = 30
        ' Wenn Monat = 13, Anz = 5
        If MonatIn = 13 Then MoAnz = 5

        ' The list is refilled for every year because whether month 13 has a 6th day depends on
        ' the year.
        LB_Tage.Items.Clear()
        For i = 1 To MoAnz
            LB_Tage.Items.Add(i.ToString)
        Next
        If MonatIn = 13 Then
            ' Probes day 6 of month 13 in this year, e.g. year 3 gives 30000 + 1300 + 6 = 31306. A
            ' status other than -7 from the DLL adds the 6th day.
            aUStatus = DLLObj.FranzToGreg(JahrIn * 10000 + 1300 + 6)
            If aUStatus <> -7 Then LB_Tage.Items.Add("6")
        End If

        ' Clamps the kept day to the new list length. With TagIn 30 and month 13 having 5 days,
        ' TagIn becomes 5, index 4.
        If TagIn > LB_Tage.Items.Count Then TagIn = LB_Tage.Items.Count
        LB_Tage.SelectedIndex = TagIn - 1

        ' Recomposes the date from the possibly clamped day, e.g. year 2, month 13, day 5 gives
        ' 21305.
        amm = JahrIn * 10000 + MonatIn * 100 + TagIn
        DatumInt = amm
        ' A date past the allowed end clears only the upper output and stops. CheckOKLim has
        ' already put its message in the status label.
        If Not CheckOKLim(amm, 0) Then ClearAll(CType(0, Byte)) : Exit Sub

        CalcFRKToJulGreg(DatumInt)

    End Sub
'--------------------------------------------------------------------

    Private Sub LB_JahreG_SelectedIndexChanged(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
                                               Handles LB_JahreG.SelectedIndexChanged
'--------------------------------------------------------------------
' Leitet Reaktion nach Waehlen eines Jahres
'--------------------------------------------------------------------
        Dim amm As Integer
        Dim i As Short

        ' The item text itself is the year, so it is parsed instead of offset from the index.
        JahrInG = CShort(LB_JahreG.Items(LB_JahreG.SelectedIndex))

        ' Anzahl Tage ermitteln
        If MonatInG = 2 Then
            LB_TageG.Items.Clear()
            For i = 1 To DLLObj.JuGrMonatsTage(MonatInG, JahrInG, JulGreg)
                LB_TageG.Items.Add(i.ToString)
            Next
            If TagInG > LB_TageG.Items.Count Then TagInG = LB_TageG.Items.Count
            LB_TageG.SelectedIndex = TagInG - 1

        End If

        ' For months other than February the day list is unchanged, because only February's length
        ' depends on the year.
        amm = JahrInG * 10000 + MonatInG * 100 + TagInG
        DatumIntG = amm
        ' Case 1 checks against the lower limits for the current style and clears only the lower
        ' output on failure.
        If Not CheckOKLim(amm, 1) Then ClearAll(CType(1, Byte)) : Exit Sub

        CalcJulGregToFRK(DatumIntG)

    End Sub
'--------------------------------------------------------------------

    Private Sub LB_Monate_SelectedIndexChanged(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
                                               Handles LB_Monate.SelectedIndexChanged
'--------------------------------------------------------------------
' Leitet Reaktion nach Waehlen eines Monats
'--------------------------------------------------------------------
        Dim MoAnz As Short
        Dim i As Short
        Dim amm As Integer
        Dim aUStatus As Integer

        ' Month 13 gets 5 days, plus a 6th when the DLL accepts day 6 of that month in the current
        ' year. All other months get 30.
        MonatIn = LB_Monate.SelectedIndex + 1

        ' Anzahl Tage ermitteln
        MoAnz = 30
        ' Wenn Monat = 13, Anz = 5
        If MonatIn = 13 Then MoAnz = 5

        LB_Tage.Items.Clear()
        For i = 1 To MoAnz
            LB_Tage.Items.Add(i.ToString)
        Next
        If MonatIn = 13 Then
            aUStatus = DLLObj.FranzToGreg(JahrIn * 10000 + 1300 + 6)
            If aUStatus <> -7 Then LB_Tage.Items.Add("6")
        End If

        ' Switching from a 30-day month to month 13 pulls a day of 30 back to 5 or 6, so the
        ' selected index stays valid.
        If TagIn > LB_Tage.Items.Count Then TagIn = LB_Tage.Items.Count
        LB_Tage.SelectedIndex = TagIn - 1

        amm = JahrIn * 10000 + MonatIn * 100 + TagIn
        DatumInt = amm
        If Not CheckOKLim(amm, 0) Then ClearAll(CType(0, Byte)) : Exit Sub

        CalcFRKToJulGreg(DatumInt)

    End Sub
'--------------------------------------------------------------------

    Private Sub LB_MonateG_SelectedIndexChanged(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) _
                                                Handles LB_MonateG.SelectedIndexChanged
'--------------------------------------------------------------------
' Leitet Reaktion nach Waehlen eines Monats
'--------------------------------------------------------------------
        Dim amm As Integer
        Dim i As Short

        ' Unlike the year handler, the day list is rebuilt for every month, because month lengths
        ' differ.
        MonatInG = LB_MonateG.SelectedIndex + 1

        ' Anzahl Tage ermitteln
        LB_TageG.Items.Clear()
        For i = 1 To DLLObj.JuGrMonatsTage(MonatInG, JahrInG, JulGreg)
            LB_TageG.Items.Add(i.ToString)
        Next
        ' E.g. moving from 31 March to April clamps TagInG to 30.
        If TagInG > LB_TageG.Items.Count Then TagInG = LB_TageG.Items.Count
        LB_TageG.SelectedIndex = TagInG - 1

        amm = JahrInG * 10000 + MonatInG * 100 + TagInG
        DatumIntG = amm
        If Not CheckOKLim(amm, 1) Then ClearAll(CType(1, Byte)) : Exit Sub

        CalcJulGregToFRK(DatumIntG)

    End Sub
'--------------------------------------------------------------------

    Private Sub LB_Tage_SelectedIndexChanged(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) _
                                             Handles LB_Tage.SelectedIndexChanged
'--------------------------------------------------------------------
' Leitet Reaktion nach Waehlen eines Tages
'--------------------------------------------------------------------
        Dim amm As Integer

        ' The day list always starts at 1, so index + 1 is the day number.
        TagIn = LB_Tage.SelectedIndex + 1

        amm = JahrIn * 10000 + MonatIn * 100 + TagIn
        DatumInt = amm
        If Not CheckOKLim(amm, 0) Then ClearAll(CType(0, Byte)) : Exit Sub

        CalcFRKToJulGreg(DatumInt)

    End Sub
'--------------------------------------------------------------------

    Private Sub LB_TageG_SelectedIndexChanged(ByVal sender As System.Object, _
                                              ByVal e As System.EventArgs) _
                                              Handles LB_TageG.SelectedIndexChanged
'--------------------------------------------------------------------
' Leitet Reaktion nach Waehlen eines Tages
'--------------------------------------------------------------------
        Dim amm As Integer

        ' Only the lower date changes here. The upper French date keeps its last value.
        TagInG = LB_TageG.SelectedIndex + 1

        amm = JahrInG * 10000 + MonatInG * 100 + TagInG
        DatumIntG = amm
        If Not CheckOKLim(amm, 1) Then ClearAll(CType(1, Byte)) : Exit Sub

        CalcJulGregToFRK(DatumIntG)

    End Sub
'--------------------------------------------------------------------

    Private Sub CalcFRKToJulGreg(ByVal DatumJMT As Integer)
'--------------------------------------------------------------------
' Umrechnung Datum: Franz. Rev.-Kal -> Julian./Gregorian. Kalender
'--------------------------------------------------------------------
        Dim aYY As Integer
        ' Converts the stored French date to the chosen Gregorian or Julian style and fills the
        ' upper output labels, text box and weekday.
        Dim aMM As Short
        Dim aDD As Short
        Dim aJJ As Short
        Dim aUStatus As Integer
        Dim aWDay As Short
        Dim aTag As Short
        Dim aMon As Short
        Dim aJahr As Short

' Anfangs Label-Statuszeile leeren
        L_Status.Text = ""
        ' Clears the status line first, so a message from an earlier validation does not stay
        ' visible after a successful conversion.
        L_Status.BackColor = Color.FromKnownColor(KnownColor.Control)

' Umrechnung von Datum in Int.
        aYY = DLLObj.FranzToGreg(DatumJMT)
        ' The DLL returns the Gregorian date as an integer, or a negative status that is reported
        ' as an internal error.
        If aYY < 0 Then InternErr(Me, C_Err01, C_Err21, "[1] " _
                                  + aYY.ToString(), False)

        If JulGreg Then
            ' The DLL converts French to Gregorian only, so Julian output needs a second step from
            ' Gregorian to Julian.
            aYY = DLLObj.GregToJul(aYY)
        End If

' Umrechnung von Int. in Datum
        aUStatus = DatIntToTMJ(aYY, aDD, aMM, aJJ)
        ' Splits the target date into day, month and year. A negative status is reported as an
        ' internal error.
        If aUStatus < 0 Then InternErr(Me, C_Err01, C_Err20, "[2] " _
                                    + aUStatus.ToString(), False)

        ' Splits the input French date too, so the heading can repeat it.
        Call DatIntToTMJ(DatumJMT, aTag, aMon, aJahr)

' Wochentag ermitteln
        aWDay = DLLObj.JuGrWochenTag(aYY, JulGreg)

' Ausgabe-Textboxen fuellen
        L_UmrDatum1.Text = C_Der + aTag.ToString _
                           + ". " + FRKMoNamen(aMon - 1) _
                           + " " + aJahr.ToString() + C_im _
                           + UF_frk + C_Kalender

        ' The style text uses the same 0/1 index derived from JulGreg.
        L_UmrDatum2.Text = C_istim + C_KalStilL(Abs(CShort(JulGreg))) _
                           + CStr(C_Kalender) + C_derK

        ' Gregorian/Julian month names are indexed 0 to 11, hence aMM - 1.
        TB_DatOut.Text = aDD.ToString + ". " _
                         + C_MonatsNameL(aMM - 1) + " " + aJJ.ToString

        L_WochTag.Text = CStr(C_WoTag) + C_WochenTag(aWDay) + CStr(".")

    End Sub
'--------------------------------------------------------------------

    Private Sub CalcJulGregToFRK(ByVal DatumJMT As Integer)
'--------------------------------------------------------------------
' Umrechnung Datum: Julian./Gregorian Kalender -> Franz. Rev.-Kal
'--------------------------------------------------------------------
        Dim aGreg As Integer = DatumJMT
        ' Converts the stored Gregorian or Julian date to the French calendar and fills the lower
        ' output controls, mirroring CalcFRKToJulGreg in the opposite direction.
        Dim aYY As Integer
        Dim aMM As Short
        Dim aDD As Short
        Dim aJJ As Short
        Dim aUStatus As Integer
        Dim aWDay As Short
        Dim aTag As Short
        Dim aMon As Short
        Dim aJahr As Short

' Anfangs Label-Statuszeile leeren
        L_Status.Text = ""
        ' Clearing the status here is why the style buttons re-run the French check after calling
        ' this method.
        L_Status.BackColor = Color.FromKnownColor(KnownColor.Control)

' Umrechnung von Datum in Int.
        If JulGreg Then
            ' The DLL converts to French only from Gregorian, so a Julian input is first turned
            ' into Gregorian. A Gregorian input stays in aGreg unchanged.
            aGreg = DLLObj.JulToGreg(DatumJMT)
        End If
        ' A negative result is a status code, not a date.
        aYY = DLLObj.GregToFranz(aGreg)

        If aYY < 0 Then InternErr(Me, C_Err01, C_Err30, "[3] " _
                                      + aYY.ToString(), False)

' Umrechnung von Int. in Datum
        aUStatus = DatIntToTMJ(aYY, aDD, aMM, aJJ)
        If aUStatus < 0 Then InternErr(Me, C_Err01, C_Err20, "[4] " _
                                    + aUStatus.ToString(), False)

        ' The input date is split separately for the heading. It is still in the selected style.
        Call DatIntToTMJ(DatumJMT, aTag, aMon, aJahr)

' Wochentag ermitteln
        aWDay = DLLObj.JuGrWochenTag(DatumJMT, JulGreg)

' Ausgabe-Textboxen fuellen
        L_UmrDatumG1.Text = C_Der + aTag.ToString _
                            + ". " + C_MonatsNameL(aMon - 1) _
                            + " " + aJahr.ToString() + CStr(C_im) _
                            + C_KalStil(Abs(CShort(JulGreg))) _
                            + C_Kalender

        L_UmrDatumG2.Text = C_istim + UF_frk + C_Kalender + C_derK

        ' French month names are indexed 0 to 12 for months 1 to 13.
        TB_DatOutG.Text = aDD.ToString + ". " _
                         + FRKMoNamen(aMM - 1) + " " + aJJ.ToString

        L_WochTagG.Text = C_WoTag + C_WochenTag(aWDay) + CStr(".")

    End Sub
'--------------------------------------------------------------------

    Private Sub ClearAll(ByVal KalSW As Byte)
'--------------------------------------------------------------------
' Leert die Textboxen
'--------------------------------------------------------------------
        If KalSW = 0 Then
            ' KalSW 0 clears the French-to-Gregorian/Julian output. Any other value clears the
            ' opposite direction.
            L_UmrDatum1.Text = ""
            L_UmrDatum2.Text = ""
            TB_DatOut.Text = ""
            L_WochTag.Text = ""
        Else
            L_UmrDatumG1.Text = ""
            L_UmrDatumG2.Text = ""
            TB_DatOutG.Text = ""
            L_WochTagG.Text = ""
        End If

    End Sub
'--------------------------------------------------------------------

    Private Sub BN_Gregor_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles BN_Gregor.Click
'--------------------------------------------------------------------
' Button: Gregorian. Kal. gedrueckt
'--------------------------------------------------------------------
        JulGreg = False
        ' Gregorian mode: the group title and style label use index 0. Both stored dates are then
        ' checked and converted again.
        GB_DatumG.Text = C_GregJulKalL(Abs(CShort(JulGreg)))
        L_JulGreg.Text = C_KalStil(Abs(CShort(JulGreg)))
        L_Status.BackColor = Color.FromKnownColor(KnownColor.Control)
        L_Status.Text = ""

        BN_Julian.BackColor = BtnOffColor
        BN_Gregor.BackColor = BtnOnColor

        ' A failing French date still has the lower panel recomputed for the new style, and
        ' its message is shown last.
        If Not CheckOKLim(DatumInt, 0) Then
            ClearAll(CType(0, Byte))
            If CheckOKLim(DatumIntG, 1) Then Call CalcJulGregToFRK(DatumIntG) Else ClearAll(CType(1, Byte))
            ' CalcJulGregToFRK has just cleared the status line, so the French check runs again to
            ' put its message back.
            Call CheckOKLim(DatumInt, 0)
            Exit Sub
        End If
        ' The French date passed, so the upper output is recomputed in the new style before the
        ' lower date is checked.
        Call CalcFRKToJulGreg(DatumInt)

        ' The lower date is checked against Gregorian limits. Only a lower bound applies in this
        ' mode.
        If Not CheckOKLim(DatumIntG, 1) Then ClearAll(CType(1, Byte)) : Exit Sub
        Call CalcJulGregToFRK(DatumIntG)

    End Sub
'--------------------------------------------------------------------

    Private Sub BN_Julian_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles BN_Julian.Click
'--------------------------------------------------------------------
' Button: Julian. Kal. gedrueckt
'--------------------------------------------------------------------
        JulGreg = True
        ' Julian mode: the same recompute sequence as the Gregorian button, but the lower date
        ' must fall within the Julian range.
        GB_DatumG.Text = C_GregJulKalL(Abs(CShort(JulGreg)))
        L_JulGreg.Text = C_KalStil(Abs(CShort(JulGreg)))
        L_Status.BackColor = Color.FromKnownColor(KnownColor.Control)
        L_Status.Text = ""

        BN_Gregor.BackColor = BtnOffColor
        BN_Julian.BackColor = BtnOnColor

        If Not CheckOKLim(DatumInt, 0) Then
            ClearAll(CType(0, Byte))
            If CheckOKLim(DatumIntG, 1) Then Call CalcJulGregToFRK(DatumIntG) Else ClearAll(CType(1, Byte))
            ' Repeated for the same reason as in the Gregorian handler: the lower conversion wipes
            ' the status line.
            Call CheckOKLim(DatumInt, 0)
            Exit Sub
        End If
        Call CalcFRKToJulGreg(DatumInt)

        If Not CheckOKLim(DatumIntG, 1) Then ClearAll(CType(1, Byte)) : Exit Sub
        Call CalcJulGregToFRK(DatumIntG)

    End Sub
'--------------------------------------------------------------------

    Private Function CheckOKLim(ByVal TestDat As Integer, _
                                ByVal theCase As Byte) As Boolean
'--------------------------------------------------------------------
' Ueberprueft ob Wert oberhalb FRKEndeDat und damit unzulaessig ist
'--------------------------------------------------------------------
        Select Case JulGreg
            ' Returns True when the date is allowed. On failure it writes the error to L_Status
            ' and returns False. theCase 0 is a French date; theCase 1 is a Gregorian or Julian
            ' date in the current style.
            Case False
                Select Case theCase
                    Case 0
                        ' A French date has only an upper limit, FRKEndeDat, in both styles.
                        ' Comparing the coded integers compares year, then month, then day.
                        If TestDat > FRKEndeDat Then _
                                      UserErr(L_Status, C_ErrDatum, C_Err27, 0) : CheckOKLim = False : Exit Function
                        CheckOKLim = True
                        Exit Function
                    Case 1
                        ' In Gregorian mode the lower date only has to be on or after
                        ' FRKBeginnGregDat. No upper limit is checked.
                        If TestDat < FRKBeginnGregDat Then _
                                      UserErr(L_Status, C_ErrDatum, C_Err28, 0) : CheckOKLim = False : Exit Function
                        CheckOKLim = True
                        Exit Function
                End Select
            Case True
                Select Case theCase
                    Case 0
                        If TestDat > FRKEndeDat Then _
                                      UserErr(L_Status, C_ErrDatum, C_Err27, 0) : CheckOKLim = False : Exit Function
                        CheckOKLim = True
                        Exit Function
                    Case 1
                        ' In Julian mode the lower date has to lie within FRKBeginnJulDat to
                        ' FRKEndeJulDat, inclusive.
                        If TestDat < FRKBeginnJulDat _
                            Or TestDat > FRKEndeJulDat Then _
                                      UserErr(L_Status, C_ErrDatum, C_Err29, 0) : CheckOKLim = False : Exit Function

                        CheckOKLim = True
                        Exit Function
                End Select
        End Select

    End Function
'--------------------------------------------------------------------

    Private Sub UmrFRK_Shown(ByVal sender As Object,
                             ByVal e As System.EventArgs) Handles Me.Shown
        ' Sets captions and colors once the form is visible. The Gregorian button starts
        ' highlighted, matching JulGreg False from Load.
        L_HeaderL.Text = UF_HeaderL
        L_HeaderR.Text = UF_HeaderR
        GB_Datum.Text = UF_DatumGB

        BN_Gregor.Text = C_GregBtn
        BN_Julian.Text = C_JulBtn
        GB_DatumG.Text = C_GregJulKalL(Abs(CShort(JulGreg)))
        L_JulGreg.BackColor = TxtBoxOutColor

        L_Tag.Text = C_Tag
        L_Monat.Text = C_Monat
        L_Jahr.Text = C_Jahr

        L_TagG.Text = C_Tag
        L_MonatG.Text = C_Monat
        L_JahrG.Text = C_Jahr

        ' These button colors must match JulGreg. The style buttons swap them whenever the mode
        ' changes.
        BN_Gregor.BackColor = BtnOnColor
        BN_Julian.BackColor = BtnOffColor
        LB_Tage.BackColor = TxtBoxInpColor
        LB_Monate.BackColor = TxtBoxInpColor
        LB_Jahre.BackColor = TxtBoxInpColor
        LB_TageG.BackColor = TxtBoxInpColor
        LB_MonateG.BackColor = TxtBoxInpColor
        LB_JahreG.BackColor = TxtBoxInpColor
        TB_DatOut.BackColor = TxtBoxOutColor
        TB_DatOutG.BackColor = TxtBoxOutColor
    End Sub
End Class

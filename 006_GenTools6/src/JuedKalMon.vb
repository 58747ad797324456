''' <summary>
''' Shows one month of the Jewish calendar beside the Julian or Gregorian month or months it
''' overlaps. A year confirmed with Enter, a pick in the month list, or a calendar-style button each
''' lead to CalcAndPaint. CalcAndPaint gets year data and date conversions from the calendar
''' library, fills the labels, and draws up to three sheets on a Graphics taken from P_Canvas. It
''' caches the weekday, day-count and day-range values in fields so that P_Canvas_Paint can redraw
''' the same sheets without calling the library again. JahrInValid and JulGreg are shared by every
''' handler and gate every calculation and drawing.
''' </summary>
Public Class JuedKalMon

    Public ReadOnly JuedKalMonVers As String = "1.22"

    ''' <summary>
    ''' Declared As Object, so calls such as Luach or JuedToJuGr are late-bound and resolved by name
    ''' at run time.
    ''' </summary>
    Dim DLLObj As Object = New CalendarDLL.CalendarDLL.CalFunc
    Dim KalBlatt As Graphics

    Private Const Xf1024K As Int16 = 15
    Private Const X11024K As Int16 = 268
    Private Const X21024K As Int16 = 498
    Private Const YA1024K As Int16 = 0
    Private Const Xf1024G As Int16 = 40
    Private Const X11024G As Int16 = 388
    Private Const X21024G As Int16 = 618
    Private Const YA1024G As Int16 = 8

    ''' <summary>
    ''' Month images indexed by MonatSelect - 1; the order matches the 14 entries added to
    ''' LB_Monate, with index 5 the single Adar and 6 and 7 the two Adar months.
    ''' </summary>
    Dim JudMo(13) As Image


    ''' <summary>
    ''' Set False as soon as the year box is edited or an Enter check starts, and True only after
    ''' every range check passes; painting, month changes and the calendar buttons draw nothing
    ''' while it is False.
    ''' </summary>
    Dim JahrInValid As Boolean
    ''' <summary>
    ''' True means Julian (set by BN_Julian) and False means Gregorian (set by BN_Gregor); the
    ''' library calls take it as their calendar flag.
    ''' </summary>
    Dim JulGreg As Boolean
    Dim JGJahr, JGMonat, JGTag, TageImMonat As Int16
    Dim GregWochTag, GregWochTag2, GregTage, GregTage2, ATag, ETag, TagRest, dGregM2 As Int16
    Dim SheetWoTag, JahrIn, MonatSelect As Int16
    Dim Xcoord1, Xcoord2, Ycoord1, Ycoord2 As Int16
    Dim Xcoordf, Ycoordf As Int16


    ''' <summary>
    ''' Only Enter is inspected: when BeepOn is off it is marked handled so it is not processed
    ''' further, and all other keys pass through unchanged.
    ''' </summary>
    Private Sub JuedKalMon_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Hier reagiere ich nur auf Return.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If Not BeepOn Then
                e.Handled = True
            End If
        End If
    End Sub


    Private Sub JuedKalMon_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Icon = My.Resources.Resources.Wappen
        Me.Text = JU_FormId.ToString & " V" & JuedKalMonVers

        ' Adds 14 entries, indices 0 to 13, so MonatSelect = SelectedIndex + 1 runs from 1 to 14
        ' and MonatSelect - 1 indexes both JuedMoNamen and JudMo.
        For i As Int16 = 0 To 13
            LB_Monate.Items.Add(JuedMoNamen(i))
        Next


        JudMo(0) = My.Resources.Resources.Tishrei
        JudMo(1) = My.Resources.Resources.Cheshvan
        JudMo(2) = My.Resources.Resources.Kislev
        JudMo(3) = My.Resources.Resources.Tevet
        JudMo(4) = My.Resources.Resources.Shvat
        JudMo(5) = My.Resources.Resources.Adar
        JudMo(6) = My.Resources.Resources.Adar1
        JudMo(7) = My.Resources.Resources.Adar2
        JudMo(8) = My.Resources.Resources.Nisan
        JudMo(9) = My.Resources.Resources.Iyyar
        JudMo(10) = My.Resources.Resources.SIVAN
        JudMo(11) = My.Resources.Resources.Tamuz
        JudMo(12) = My.Resources.Resources.Av
        JudMo(13) = My.Resources.Resources.Elul


        KalBlatt = P_Canvas.CreateGraphics

        ' Datum initialisieren:
        ' Heute-Datum.
        Dim theDate As Date = Date.Today
        Dim Jahr As Integer = theDate.Year
        Dim Monat As Integer = theDate.Month
        Dim Tag As Integer = theDate.Day
        ' Packs today's date as YYYYMMDD, e.g. 5 March 2024 becomes 20240305, and converts it with
        ' the Gregorian flag (False).
        Dim IHeute As Integer = DLLObj.JuGrToJued(Jahr * 10000 + Monat * 100 + Tag, False)

        Dim CurDate As String = DatIntToStr(IHeute, 1)

        TB_JahrInp.Text = CurDate.Substring(6, 4)
        JahrIn = TB_JahrInp.Text
        JahrInValid = True
        JulGreg = False
        ' In VB a True Boolean is -1, so -JulGreg gives 1 for Julian and 0 for Gregorian as the
        ' index into C_KalStil.
        L_JulGreg.Text = C_KalStil(-JulGreg)
        ' Setting SelectedIndex raises SelectedIndexChanged, which then draws today's month; it
        ' comes last because it needs JahrIn, JahrInValid, JulGreg and KalBlatt already set.
        LB_Monate.SelectedIndex = CShort(CurDate.Substring(3, 2)) - 1


        Xcoord1 = 268 : Xcoord2 = 498 : Ycoord1 = 0 : Ycoord2 = 0
        Xcoordf = 15 : Ycoordf = 0

        If LargeFont Then
            ' Layout for 1024x768
            Xcoord1 = 388 : Xcoord2 = 618 : Ycoord1 = 8 : Ycoord2 = 8
            Xcoordf = 40 : Ycoordf = 8

            ' Grows the list height by half, e.g. 200 becomes 300 pixels.
            LB_Monate.Size = New System.Drawing.Size(LB_Monate.Size.Width, LB_Monate.Size.Height + LB_Monate.Size.Height \ 2)

            L_JGTage.Location = New System.Drawing.Point(L_JGTage.Location.X - 20, L_JGTage.Location.Y)
            L_GMon1.Location = New System.Drawing.Point(L_GMon1.Location.X - 8, L_GMon1.Location.Y)
            L_GMon2.Location = New System.Drawing.Point(L_GMon2.Location.X - 75, L_GMon2.Location.Y)
            L_JuedMoJahr.Location = New System.Drawing.Point(L_JuedMoJahr.Location.X - 5, L_JuedMoJahr.Location.Y)

        End If
    End Sub


    Private Sub TB_JahrInp_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_JahrInp.KeyUp

        If e.KeyValue = Keys.Enter Then

            ' Marking the year invalid first means that any early exit below leaves it invalid, so
            ' nothing is drawn for a rejected year.
            JahrInValid = False

            ClearAll()
            Try
                ' Text is converted to Int16 implicitly; non-numeric text or a value beyond 32767
                ' throws, and the bare Catch reports that as an invalid character.
                JahrIn = TB_JahrInp.Text

                ' Accepted years run from JuedKalAJahr to JuedLimJahr - 1, and in Gregorian mode
                ' they must also be above Jued1582.
                If JahrIn < JuedKalAJahr Then
                    UserErr(L_Status, C_ErrJahrInp, JU_ErrJuedJahr, 0)
                    Exit Sub
                End If
                If JahrIn <= Jued1582 And JulGreg = False Then
                    UserErr(L_Status, C_ErrJahrInp, JU_ErrGregJahr, 0)
                    Exit Sub
                End If
                If JahrIn > JuedLimJahr - 1 Then
                    UserErr(L_Status, C_ErrJahrInp, JU_ErrJuedJahrUeber, 0)
                    Exit Sub
                End If

                JahrInValid = True
                TB_JahrInp.BackColor = TxtBoxInpColor

                CalcAndPaint()

            Catch
                UserErr(L_Status, C_ErrJahrInp, C_ErrInvalChar, 0)

            End Try
        Else
            ' Any key other than Enter invalidates the year until Enter confirms it again, so
            ' typing one digit blocks month changes.
            TB_JahrInp.BackColor = Color.White
            JahrInValid = False
            Exit Sub
        End If
    End Sub


    Private Sub TB_JahrInp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_JahrInp.Click
        JahrInValid = False
        TB_JahrInp.BackColor = Color.White
        TB_JahrInp.Focus()
    End Sub


    Private Sub CalcAndPaint()

        Dim Luach(10) As Int16
        Dim JuedJNr, JulGrIChr, JuedBegInChr As Integer

        If JahrInValid = False Then Exit Sub
        ' The library fills the 11-element array in place; the array is a reference type, so its
        ' writes are visible here. Luach(0) carries an error code.
        Call DLLObj.Luach(JahrIn, Luach, JulGreg)

        ' Reported without leaving, so the calculation continues with whatever the array holds.
        If Luach(0) > 0 Then InternErr(Me, C_Err01, JU_Luach, Luach(0).ToString, False)

        JuedJNr = (JahrIn - 3761) * 10000 + (Luach(10) Mod 100) * 100 + Luach(10) \ 100

        ' Luach(1) = 1 selects the JU_SchJ text and rejects list entry 6 (the single Adar);
        ' Luach(1) = 0 rejects entries 7 and 8 (the two Adar months).
        If Luach(1) = 1 AndAlso MonatSelect = 6 Then
            ' Adar in Schaltjahr
            UserErr(L_Status, JU_Err1, "", 0)
            Exit Sub
        End If
        If Luach(1) = 0 AndAlso (MonatSelect = 7 Or MonatSelect = 8) Then
            ' Adar A,B in Gemeinjahr
            UserErr(L_Status, JU_Err2, "", 0)
            Exit Sub
        End If

        ' Months 2 and 3 take the table length adjusted by the year type in Luach(2): type 3
        ' shortens month 3 and type 2 lengthens month 2, so a table value of 30 would become 29 or
        ' 31.
        TageImMonat = JuedMoLa(MonatSelect - 1)

        If MonatSelect < 4 Then
            If Luach(2) = 3 And MonatSelect = 3 Then TageImMonat = TageImMonat - 1
            If Luach(2) = 2 And MonatSelect = 2 Then TageImMonat = TageImMonat + 1
        End If

        Dim JLuach0, Gemein As String
        If Luach(1) = 0 Then
            Gemein = JU_GemJ
        Else
            Gemein = JU_SchJ
        End If

        JLuach0 = ""
        Select Case Luach(2)
            Case 1
                JLuach0 = JU_RegJ
            Case 2
                JLuach0 = JU_VolJ
            Case 3
                JLuach0 = JU_ManJ
            Case Else
                InternErr(Me, C_Err01, JU_Luach2, Luach(2).ToString, False)
        End Select

        Dim Rosh, Pesach As String
        Rosh = Luach(3).ToString & JU_WoTTxt
        Pesach = Luach(4).ToString & JU_WoTTxt
        ' A weekday number of 7 is shown as the Sabbath text instead of a number.
        If Luach(3) = 7 Then Rosh = JU_SabTxt
        If Luach(4) = 7 Then Pesach = JU_SabTxt

        Dim DatumStr As String
        Dim DatumInt As Integer = DLLObj.JuedToJuGr(JahrIn * 10000 + 1 * 100 + 1, JulGreg)
        If DatumInt < 0 Then
            InternErr(Me, C_Err01, C_Err42, "JuedToJuGr:  " & DatumInt.ToString & " [OutJuGr1Jan]", False)
            Exit Sub
        End If
        DatumStr = DatIntToStr(DatumInt, 1)

        ' First day of the selected month, e.g. month 3 of 5784 gives 57840301; this date anchors
        ' the sheet and both civil sheets.
        JuedBegInChr = DLLObj.JuedToJuGr(JahrIn * 10000 + MonatSelect * 100 + 1, JulGreg)
        If JuedBegInChr < 0 Then
            InternErr(Me, C_Err01, C_Err42, "JuedToJuGr:  " & JuedBegInChr.ToString & " [DatumMonBegInChr]", False)
            Exit Sub
        End If

        L_JahrEigen.Text = CStr(JahrIn) & JU_Beg.ToString & DatumStr & ", " & _
                            Gemein & ", " & CStr(Luach(5)) & " T., " & JLuach0 & ", " & JU_MonatsTage & CStr(TageImMonat) & " T., " & vbCrLf & _
                            JU_Machsor & CStr(Luach(6)) & "/" & CStr(Luach(7)) & ", " & JU_SonnZyk & CStr(Luach(8)) & "/" & CStr(Luach(9)) & ", " & JU_RoshTxt & Rosh & "," & vbCrLf & _
                            JU_PesTxt & Pesach & vbCrLf & JU_MoBeg & C_KalStil(-JulGreg) & C_Kalender & ":"


        TB_MonBeg.Text = DatIntToStr(JuedBegInChr, 1)
        TB_MonBeg.Visible = True


        JulGrIChr = DLLObj.JuGrTage(JuedBegInChr, JulGreg)
        ' Turns the library's day count into the weekday slot of the first cell, e.g. a count of
        ' 700 gives 701 Mod 7 = 1.
        SheetWoTag = (JulGrIChr + 1) Mod 7

        ' Monatsblatt:
        CalSheet(KalBlatt, SheetWoTag, TageImMonat, 1, TageImMonat, Xcoordf, Ycoordf, Me.BackColor, Color.Khaki, Color.Beige, 2, False, theFont)

        L_JuedMon.Text = JU_ImJued
        L_JuedMoJahr.Text = JuedMoNamen(MonatSelect - 1).ToString & "  " & JahrIn.ToString

        PictureBox1.Image = JudMo(MonatSelect - 1)

        'Nun ins gregorianische Datum zurückübersetzen:
        L_JGTage.Text = C_ETGregKalK.ToString & C_KalStilL(-JulGreg) & C_Kalender
        ' Splits the civil start date into day, month and year fields that the rest of this method
        ' uses.
        Call DatIntToTMJ(JuedBegInChr, JGTag, JGMonat, JGJahr)

        ' Was liegt denn nun auf dem 1.Tag des aktuellen Monats?
        GregWochTag = DLLObj.JuGrWochenTag(JGJahr * 10000 + JGMonat * 100 + 1, JulGreg)

        ' Wieviele Tage dauert der aktuelle Monat?
        GregTage = DLLObj.JuGrMonatsTage(JGMonat, JGJahr, JulGreg)

        ' The civil range starts at the civil day on which the Jewish month begins; when that is
        ' day 1, with 31 civil and 30 Jewish days, it is Min(31, 30) = 30.
        ETag = Math.Min(JGTag + GregTage - 1, JGTag + TageImMonat - 1)
        ATag = JGTag

        'Rahmen von 0 fängt den Fehler, daß Kalendarien zwei Datumszahlen auf einem Feld haben können.
        CalSheet(KalBlatt, GregWochTag, GregTage, ATag, ETag, Xcoord1, Ycoord1, BackColor, Color.Khaki, Color.White, 0, False, theFont)


        L_GMon1.Text = C_MonatsNameL(JGMonat - 1) & _
            "  " & JGJahr.ToString


        'TagRest gibt den Anteil des Gregorianischen Folgemonats am Jüdischen Monat.
        TagRest = Math.Max(0, TageImMonat - (GregTage - JGTag) - 1)

        If TagRest <> 0 Then
            ' Ist noch ein greg. Rest im Monatsblatt zu füllen?

            ' Welcher Monat folgt?
            dGregM2 = JGMonat + 1
            ' Wir müssen den Monat++ und das Jahr bei Bedarf korrigieren
            If dGregM2 > 12 Then
                ' The year field itself is incremented, so the label below and any later repaint
                ' show the following year; CalcAndPaint resets it from the start date on every
                ' run.
                JGJahr += 1
                dGregM2 = 1
            End If

            ' Was liegt denn nun auf dem 1.Tag des Folgemonats?
            GregWochTag2 = DLLObj.JuGrWochenTag(JGJahr * 10000 + dGregM2 * 100 + 1, JulGreg)

            ' Wieviele Tage dauert der Folgemonat?
            GregTage2 = DLLObj.JuGrMonatsTage(dGregM2, JGJahr, JulGreg)

            ' Fills days 1 through TagRest of the following civil month in the third position.
            CalSheet(KalBlatt, GregWochTag2, GregTage2, 1, TagRest, Xcoord2, Ycoord2, BackColor, Color.Khaki, Color.White, 0, False, theFont)

            L_GMon2.Text = C_MonatsNameL(dGregM2 - 1) & _
                "  " & JGJahr.ToString

        End If

    End Sub


    ''' <summary>
    ''' Clears first so that a blocked state leaves an empty canvas, then repeats the argument lists
    ''' from CalcAndPaint using the cached fields rather than recalculating.
    ''' </summary>
    Private Sub P_Canvas_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles P_Canvas.Paint

        ' Das Zeichenblatt muß gelöscht werden. Auch wenn nicht genug Infos für Gregorian. Datum vorliegen
        KalBlatt.Clear(Me.BackColor)

        ' Darf noch zeichnen?
        If JahrIn > JuedLimJahr Then Exit Sub
        ' Same guards as the input handlers: no drawing for an unconfirmed year, or for a
        ' Gregorian year at or below Jued1582.
        If JahrInValid = False Then Exit Sub
        ' Jüdisches Datum und gregorianischer Monat überlappen sich.
        ' Für die Darstellung brauchen wirs gregorianische Datum.
        If JulGreg = False And JahrIn <= Jued1582 Then Exit Sub

        ' Grund-Monatsblatt:
        CalSheet(KalBlatt, SheetWoTag, TageImMonat, 1, TageImMonat, Xcoordf, Ycoordf, _
                 Me.BackColor, Color.Khaki, Color.Beige, 2, False, theFont)

        ' Das erste Monatsblatt wird immer eingezeichnet
        CalSheet(KalBlatt, GregWochTag, GregTage, ATag, ETag, Xcoord1, Ycoord1, _
                 Me.BackColor, Color.Khaki, Color.White, 0, False, theFont)

        ' Das zweite Monatsblatt nur, wenn der greg. Monat beim letzten Juedd.Tag
        ' noch drüberhinaus geht:
        If TagRest <> 0 Then
            ' TagRest is 0 when the Jewish month ends inside the first civil month, so the third
            ' sheet is drawn only when there is an overflow.
            CalSheet(KalBlatt, GregWochTag2, GregTage2, 1, TagRest, Xcoord2, Ycoord2, _
                     Me.BackColor, Color.Khaki, Color.White, 0, False, theFont)

        End If

    End Sub


    Private Sub LB_Monate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_Monate.SelectedIndexChanged

        ' Stored before validation, so a later Enter or calendar button uses the newly chosen
        ' month.
        MonatSelect = LB_Monate.SelectedIndex + 1

        If Not JahrInValid Then
            UserErr(L_Status, C_ErrInvalidYear, "", 0)
            Exit Sub
        End If
        If JulGreg = False And JahrIn <= Jued1582 Then
            UserErr(L_Status, C_ErrJahrInp, JU_ErrGregJahr, 0)
            Exit Sub
        End If

        ClearAll()
        CalcAndPaint()

    End Sub

    Private Sub BN_Gregor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Gregor.Click

        JulGreg = False
        L_JulGreg.Text = C_KalStil(-JulGreg)
        MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_JuedGregPeriod)

        L_Status.BackColor = System.Drawing.SystemColors.Control

        BN_Julian.BackColor = BtnOffColor
        BN_Gregor.BackColor = BtnOnColor

        ClearAll()

        ' Gregorian output needs a confirmed year above Jued1582; otherwise the canvas stays
        ' cleared and the status line reports why.
        If JahrInValid And JahrIn > Jued1582 Then
            CalcAndPaint()
            Exit Sub

        End If
        If Not JahrInValid Then
            UserErr(L_Status, C_ErrInvalidYear, "", 0)
            Exit Sub
        End If
        If JahrIn <= Jued1582 Or JahrIn > JuedLimJahr Then
            UserErr(L_Status, C_ErrJahrInp, JU_ErrGregJahr, 0)
            Exit Sub
        End If

    End Sub

    Private Sub BN_Julian_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Julian.Click

        JulGreg = True
        L_JulGreg.Text = C_KalStil(-JulGreg)
        MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_JuedJulPeriod)

        L_Status.BackColor = System.Drawing.SystemColors.Control

        BN_Gregor.BackColor = BtnOffColor
        BN_Julian.BackColor = BtnOnColor

        ClearAll()

        ' Julian mode has no lower bound here beyond the checks done when the year was entered.
        If JahrInValid And JahrIn <= JuedLimJahr Then
            CalcAndPaint()
            Exit Sub

        End If
        If Not JahrInValid Then
            UserErr(L_Status, C_ErrInvalidYear, "", 0)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs before every recalculation so that output from the previous month does not remain when
    ''' CalcAndPaint exits early on an error.
    ''' </summary>
    Private Sub ClearAll()

        L_Status.Text = ""
        L_Status.BackColor = System.Drawing.SystemColors.Control

        KalBlatt.Clear(Me.BackColor)

        PictureBox1.Image = Nothing

        TB_MonBeg.Visible = False
        TB_MonBeg.Text = ""

        L_JuedMon.Text = ""
        L_JGTage.Text = ""
        L_JahrEigen.Text = ""
        L_JuedMoJahr.Text = ""

        L_GMon1.Text = ""
        L_GMon2.Text = ""

    End Sub

    Private Sub TB_JahrInp_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_JahrInp.MouseHover

        Dim Hint As String = ""

        ' The tooltip is set only when ShowHint is on, with the text matching the current calendar
        ' mode.
        If ShowHint = True Then
            Hint = Hint_JuedGregPeriod
            If JulGreg = True Then Hint = Hint_JuedJulPeriod
            MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint)
        End If

    End Sub

    Private Sub JuedKalMon_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        L_Header.Text = JU_Header
        GB_Input.Text = JU_Input
        L_Monat.Text = C_Monat
        L_Jahr.Text = C_Jahr
        BN_Gregor.Text = C_GregBtn
        BN_Julian.Text = C_JulBtn

        '----- JulGreg -----
        L_JulGreg.BackColor = TxtBoxOutColor
        '----- MonBeg -----
        TB_MonBeg.BackColor = TxtBoxOutColor
        '----- LBMonate, JahrInp -----
        LB_Monate.BackColor = TxtBoxInpColor
        TB_JahrInp.BackColor = TxtBoxInpColor
        '----- Btn -----
        BN_Julian.BackColor = BtnOffColor
        ' Marks Gregorian as the active button, matching JulGreg = False set in Load.
        BN_Gregor.BackColor = BtnOnColor

    End Sub

End Class

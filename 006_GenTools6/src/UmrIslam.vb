' Converts dates between the Islamic calendar and the Julian or Gregorian calendar, with one input
' panel for each direction. Each panel keeps its own day, month and year fields. A date is encoded
' as year*10000 + month*100 + day and passed to the CalFunc object; DatIntToTMJ splits the result
' back into parts, and CalcIslamToJulGreg or CalcJulGregToIslam display it. A typed year only
' counts once Enter accepts it, which sets a validity flag, and the list-box handlers refuse to
' recalculate while that flag is False. The JulGreg flag, set by the two style buttons, chooses
' Julian (True) or Gregorian (False) for both directions and for the date limits that are checked.
#Region " Imports "

Imports CalendarDLL.CalendarDLL

#End Region ' Imports

Public Class UmrIslam

#Region " Constants "

    ''' <summary>
    ''' Version string appended to the form title in UmrIslam_Load.
    ''' </summary>
    Public ReadOnly UmrIslamVers As String = "1.20"

#End Region ' Constants

#Region " Instance Variables "

    ''' <summary>
    ''' Declared As Object, so calls to JuGrToMoham, MohamToJuGr, JuGrMonatsTage and JuGrWochenTag
    ''' are bound at run time and their results are converted implicitly to the target variables.
    ''' </summary>
    Private DLLObj As Object = New CalFunc ' Objekt der Klasse aus Funktions-DLL
    ''' <summary>
    ''' Fields without G belong to the Islamic panel and fields ending in G to the Julian/Gregorian
    ''' panel; dates are encoded as year*10000+month*100+day, e.g. 1445/9/1 gives 14450901.
    ''' </summary>
    Private DatumInt, DatumIntG As Integer ' Eingangsdatum
    Private JahrIn, JahrInG As Short ' Eingangsjahr im Klartext
    Private MonatIn, MonatInG As Short ' Eingangsmonat im Klartext
    Private TagIn, TagInG As Short ' Eingangstag im Klartext
    ''' <summary>
    ''' Shared by both panels; in VB -JulGreg gives 1 for True and 0 for False, and the code uses
    ''' that value to index the style-name arrays such as C_KalStil.
    ''' </summary>
    Private JulGreg As Boolean ' True = Julianisches Datum
    ''' <summary>
    ''' Becomes True only after Enter in the year box passes every range check; any other key or a
    ''' mouse click in the box sets it back to False, and CheckValidYear reads it before list-box
    ''' changes are converted.
    ''' </summary>
    Private JahrInValid As Boolean
    Private JahrInValidG As Boolean

#End Region ' Instance Variables

#Region " Activation & Initial Access "

    ''' <summary>
    ''' Marks Enter as handled at form level unless BeepOn is set; the year boxes react to Enter
    ''' through their own KeyUp handlers, which are separate events.
    ''' </summary>
    Private Sub UmrIslam_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) AndAlso BeepOn = False Then
            e.Handled = True
        End If
    End Sub

#Region " Initial Sub "

    ' Initialisierung bei Programmtart

    Private Sub UmrIslam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim MonatLa As Short
        Dim MoCnt As Short
        Dim TagCnt As Short
        Dim WochenTag As Integer

        Icon = My.Resources.Wappen ' aus My Project > Resources
        Text = UI_FormId & " V" & UmrIslamVers

        ' The start date is today's Gregorian date; JulGreg still holds its default False at this
        ' point, so the first conversion below uses the Gregorian style.
        Dim Heute As Date = Today
        JahrInG = CShort(Heute.Year)
        MonatInG = CShort(Heute.Month)
        TagInG = CShort(Heute.Day)
        DatumIntG = JahrInG * 10000 + MonatInG * 100 + TagInG
        ' Gives the Islamic date for today, which is split into TagIn/MonatIn/JahrIn so that both
        ' panels start on the same day.
        DatumInt = DLLObj.JuGrToMoham(DatumIntG, JulGreg)
        DatIntToTMJ(DatumInt, TagIn, MonatIn, JahrIn)
        TB_JahrInp.Text = JahrIn.ToString
        JulGreg = False ' Analoge Anzeige wie Gregorian.
        ' -JulGreg is 0 for False, so index 0 of C_KalStil is shown.
        L_JulGreg.Text = C_KalStil(-JulGreg)
        ' Both years count as valid at startup because they come from today's date and not from
        ' typed input.
        JahrInValid = True ' wird durch KeyUp gestuert
        JahrInValidG = True

        PB_DoPfeil.Image = My.Resources.DoPfeilx
        PB_Pfeil1.Image = My.Resources.PfeilW
        PB_Pfeil2.Image = My.Resources.PfeilW

        ' Vorbesetzen Monat ListBox IslamKal
        For MoCnt = 0 To 11
            LB_Monate.Items.Add(IslamMoNamen(MoCnt))
        Next
        ' The day count comes from the IslamMoLa table by zero-based month index; for month 12 the
        ' converter decides below whether a day 30 exists.
        MonatLa = IslamMoLa(MonatIn - 1)
        'Test anderer Kalenderstil
        If MonatIn = 12 Then
            ' Converts day 30 of month 12 of this year; the code treats a result of -5 as having
            ' no value and adds one day to the list for any other result.
            WochenTag = DLLObj.MohamToJuGr(JahrIn * 10000 + MonatIn * 100 + 30, JulGreg) ' Korrektur 2. Mo.Dez, wenn 30.Mol in JulGreg kein Monatst.
            If WochenTag <> -5 Then ' Erg ohne Wert -5
                MonatLa += 1 ' 30 ist Monatstag, also schon 31 Tage
            End If
        End If
        ' Vorbesetzen Tage ListBox IslamKal
        For TagCnt = 1 To MonatLa
            LB_Tage.Items.Add(TagCnt.ToString)
        Next
        ' Vorbesetzen Monat ListBox GregKal
        For MoCnt = 0 To 11
            LB_MonateG.Items.Add(C_MonatsNameL(MoCnt))
        Next
        ' Vorbesetzen Tage ListBox GregKal
        For TagCnt = 1 To DLLObj.JuGrMonatsTage(MonatInG, JahrInG, JulGreg)
            LB_TageG.Items.Add(TagCnt.ToString)
        Next

        ' Setting SelectedIndex raises the SelectedIndexChanged handlers below, which pass the
        ' validity checks set above and fill the result fields.
        LB_Monate.SelectedIndex = MonatIn - 1
        LB_Tage.SelectedIndex = TagIn - 1
        LB_MonateG.SelectedIndex = MonatInG - 1
        LB_TageG.SelectedIndex = TagInG - 1

        ' Makes each list box 1.5 times as tall with integer division, e.g. a height of 95 becomes
        ' 95 + 47 = 142.
        If LargeFont = True Then
            LB_Tage.Size = New Size(LB_Tage.Size.Width, LB_Tage.Size.Height + LB_Tage.Size.Height \ 2)
            LB_TageG.Size = New Size(LB_TageG.Size.Width, LB_TageG.Size.Height + LB_TageG.Size.Height \ 2)
            LB_Monate.Size = New Size(LB_Monate.Size.Width, LB_Monate.Size.Height + LB_Monate.Size.Height \ 2)
            LB_MonateG.Size = New Size(LB_MonateG.Size.Width, LB_MonateG.Size.Height + LB_MonateG.Size.Height \ 2)
        End If

    End Sub

#End Region ' Initial Sub

#End Region ' Activation & Initial Access

#Region " Input Sub "

    Private Sub TB_JahrInp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_JahrInp.KeyUp
        If e.KeyValue = Keys.Enter Then
            '
            ' Enter wurde gedrückt
            '
            JahrInValid = False
            Call ClearStatus()
            Try
                '
                ' Eingabe Jahr
                '
                JahrIn = TB_JahrInp.Text
                If JahrIn < 1 Then ' Prüfen auf kleiner Eingang
                    UserErr(L_Status, C_ErrJahrInp, "", 0)
                    Exit Sub
                End If

                If JahrIn > IslMaxJahr Then
                    UserErr(L_Status, C_ErrJahrInp, C_Err11, 0)
                    Exit Sub
                End If

                ' In Gregorian style, years before IslGregBeg - 1 are refused; the exact day is
                ' checked again further down against IslamGregBeginnDat.
                If JulGreg = False And JahrIn < IslGregBeg - 1 Then
                    UserErr(L_Status, C_ErrJahrInp, C_Err41, 0)
                    Exit Sub
                End If

                JahrInValid = True
                TB_JahrInp.BackColor = TxtBoxInpColor
                '
                ' Abgleich der Monats- und Tageseingabe
                '
                Dim WochenTag As Integer
                Dim LoopCnt As Short
                ' Re-encodes the stored month and day with the new year, e.g. year 1445, month 9,
                ' day 1 gives 14450901.
                Dim DatumJMT As Integer = JahrIn * 10000 + MonatIn * 100 + TagIn
                If DatumJMT < IslamGregBeginnDat And JulGreg = False Then
                    UserErr(L_Status, C_Err34, "", 0) ' Islamisch/Julian wird in Gregorianisch aufgeloest.
                    Exit Sub
                End If

                Dim MonatLa As Short

                ' Only the day list of month 12 is rebuilt here, because the code lets its length
                ' depend on the year; the other months keep the list already shown.
                If MonatIn = 12 Then
                    'Test anderer Kalenderstil
                    ' 2.Dez Problem
                    WochenTag = DLLObj.MohamToJuGr(JahrIn * 10000 + MonatIn * 100 + 30, JulGreg)
                    ' Here any negative result, not only -5, gives a 29-day month.
                    If WochenTag < 0 Then
                        MonatLa = 29
                    Else
                        MonatLa = 30
                    End If
                    'Ende Test
                    LB_Tage.Items.Clear()
                    For LoopCnt = 1 To MonatLa
                        LB_Tage.Items.Add(LoopCnt.ToString)
                    Next
                    ' Only possible when MonatLa is 29 and day 30 was selected, so the day falls
                    ' back to 29.
                    If TagIn > MonatLa Then
                        TagIn = 29
                    End If
                    ' If the index changes, LB_Tage_SelectedIndexChanged also runs a conversion
                    ' before the one below.
                    LB_Tage.SelectedIndex = TagIn - 1
                End If
                '
                '
                DatumInt = JahrIn * 10000 + MonatIn * 100 + TagIn
                Call CalcIslamToJulGreg(DatumInt)
            Catch
                UserErr(L_Status, C_ErrJahrInp, C_ErrInvalChar, 0)
            End Try
        Else
            ' Any key other than Enter marks the year as unconfirmed and removes the input colour
            ' until Enter is pressed again.
            TB_JahrInp.BackColor = System.Drawing.Color.White
            JahrInValid = False
        End If
    End Sub

    ''' <summary>
    ''' Same flow as TB_JahrInp_KeyUp for the Julian/Gregorian panel, with MaxJuGrJahr and
    ''' MinGregJahr as the year limits.
    ''' </summary>
    Private Sub TB_JahrInpG_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_JahrInpG.KeyUp
        If e.KeyValue = Keys.Enter Then
            '
            ' Enter wurde gedrückt
            '
            JahrInValidG = False
            Call ClearStatus()
            Try
                '
                ' Eingabe Jahr
                '
                JahrInG = TB_JahrInpG.Text
                If JahrInG < 1 Then ' Prüfen auf kleiner Eingang
                    UserErr(L_Status, C_ErrJahrInp, "", 0)
                    Exit Sub
                End If
                If JahrInG > MaxJuGrJahr Then
                    UserErr(L_Status, C_ErrJahrInp, C_Err07, 0)
                    Exit Sub
                End If

                If JulGreg = False And JahrInG < MinGregJahr Then
                    UserErr(L_Status, C_ErrJahrInp, C_Err40, 0)
                    Exit Sub
                End If

                JahrInValidG = True
                TB_JahrInpG.BackColor = TxtBoxInpColor
                '
                ' Abgleich der Monats- und Tageseingabe
                '
                Dim LoopCnt As Short
                Dim DatumJMT As Integer = JahrIn * 10000 + MonatIn * 100 + TagIn
                ' In the Julian and Gregorian calendars only February changes length with the
                ' year, so only its day list is rebuilt; e.g. day 29 in a common year is clamped
                ' to 28.
                If MonatInG = 2 Then
                    '
                    ' Abkällen des Schaltjahres Grg
                    '
                    LB_TageG.Items.Clear()
                    For LoopCnt = 1 To DLLObj.JuGrMonatsTage(MonatInG, JahrInG, JulGreg)
                        LB_TageG.Items.Add(LoopCnt.ToString)
                    Next
                    '
                    If TagInG > LB_TageG.Items.Count Then
                        TagInG = CShort(LB_TageG.Items.Count)
                    End If
                    LB_TageG.SelectedIndex = TagInG - 1
                End If
                '
                '
                DatumJMT = JahrInG * 10000 + MonatInG * 100 + TagInG
                If DatumJMT < GregKalBeginnDat And JulGreg = False Then
                    UserErr(L_Status, C_Err35, "", 0) ' Gregorianisches Datum vor Begin der Kalenderrechnung
                    Exit Sub
                End If
                ' Checked in both styles; dates before IslamKalBeginnDat are refused in every
                ' case.
                If DatumJMT < IslamKalBeginnDat Then
                    UserErr(L_Status, C_ErrDatum, C_Err19, 0) ' Datum im islam.Kalender vor Beginn Kalenderrechung
                    Exit Sub
                End If
                '
                '
                DatumIntG = DatumJMT
                Call CalcJulGregToIslam(DatumIntG)
            Catch
                UserErr(L_Status, C_ErrJahrInp, C_ErrInvalChar, 0)
            End Try
        Else
            TB_JahrInpG.BackColor = System.Drawing.Color.White
            JahrInValidG = False
        End If
    End Sub

#End Region ' Input Sub

#Region " ListBox SelectedIndexChanged Sub "

    ''' <summary>
    ''' Refuses the change and restores the previous month while the year is unconfirmed; otherwise
    ''' it rebuilds the day list, clamps the day and converts.
    ''' </summary>
    Private Sub LB_Monate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_Monate.SelectedIndexChanged
        Dim MonatsTageDat As Integer
        Dim MonatsLa As Short
        Dim LoopCnt As Short
        Dim DatumJMT As Integer

        If CheckValidYear() = False Then
            LB_Monate.SelectedIndex = MonatIn - 1
            Exit Sub
        End If
        Call ClearStatus()
        MonatIn = CShort(LB_Monate.SelectedIndex + 1)
        MonatsLa = IslamMoLa(MonatIn - 1)

        ' Test anderer Kalenderstil
        If MonatIn = 12 Then
            ' Same day-30 test as in UmrIslam_Load: any result other than -5 adds a 30th day to
            ' month 12.
            MonatsTageDat = DLLObj.MohamToJuGr(JahrIn * 10000 + MonatIn * 100 + 30, JulGreg) ' 30 ist Monatstag, also schon 31 Tage, wenn nicht -5
            If MonatsTageDat <> -5 Then
                MonatsLa += 1
            End If
        End If
        ' Test anderer Kalenderstil
        LB_Tage.Items.Clear()
        For LoopCnt = 1 To MonatsLa
            LB_Tage.Items.Add(LoopCnt.ToString)
        Next

        ' Keeps the day inside the new month, e.g. day 30 moved into a 29-day month becomes 29.
        If TagIn > MonatsLa Then
            TagIn = MonatsLa
        End If
        LB_Tage.SelectedIndex = TagIn - 1

        DatumJMT = JahrIn * 10000 + MonatIn * 100 + TagIn

        ' In Gregorian style nothing before IslamGregBeginnDat is converted; the result fields
        ' keep the previous output and only the status shows the error.
        If DatumJMT < IslamGregBeginnDat And JulGreg = False Then
            UserErr(L_Status, C_Err34, "", 0)
            Exit Sub
        End If

        DatumInt = DatumJMT
        Call CalcIslamToJulGreg(DatumInt)
    End Sub

    ''' <summary>
    ''' Month change for the Julian/Gregorian panel; the day list length comes from the converter
    ''' for the new month, year and style.
    ''' </summary>
    Private Sub LB_MonateG_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_MonateG.SelectedIndexChanged
        Dim DatumJMT As Integer
        Dim LoopCnt As Short

        If CheckValidYearG() = False Then
            LB_MonateG.SelectedIndex = MonatInG - 1
            Exit Sub
        End If
        Call ClearStatus()
        MonatInG = CShort(LB_MonateG.SelectedIndex + 1)

        ' The date is checked with the day carried over from the previous month, before the day
        ' list is rebuilt.
        DatumJMT = JahrInG * 10000 + MonatInG * 100 + TagInG

        If DatumJMT < GregKalBeginnDat And JulGreg = False Then
            UserErr(L_Status, C_Err35, "", 0)
            Exit Sub
        End If

        LB_TageG.Items.Clear()
        For LoopCnt = 1 To DLLObj.JuGrMonatsTage(MonatInG, JahrInG, JulGreg)
            LB_TageG.Items.Add(LoopCnt.ToString)
        Next

        ' Clamps the day to the new month, e.g. 31 moved to April becomes 30.
        If TagInG > LB_TageG.Items.Count Then
            TagInG = CShort(LB_TageG.Items.Count)
        End If
        DatumIntG = JahrInG * 10000 + MonatInG * 100 + TagInG

        LB_TageG.SelectedIndex = TagInG - 1
        Call CalcJulGregToIslam(DatumIntG)
    End Sub

    ''' <summary>
    ''' The day comes straight from the selected index plus one; month and year stay as stored.
    ''' </summary>
    Private Sub LB_Tage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_Tage.SelectedIndexChanged
        Dim DatumJMT As Integer

        If CheckValidYear() = False Then
            LB_Tage.SelectedIndex = TagIn - 1
            Exit Sub
        End If
        TagIn = CShort(LB_Tage.SelectedIndex + 1)
        Call ClearStatus()

        DatumJMT = JahrIn * 10000 + MonatIn * 100 + TagIn
        If DatumJMT < IslamGregBeginnDat And JulGreg = False Then
            UserErr(L_Status, C_Err34, "", 0)
            Exit Sub
        End If

        DatumInt = DatumJMT
        Call CalcIslamToJulGreg(DatumInt)
    End Sub

    ''' <summary>
    ''' Unlike the month handler, this also checks IslamKalBeginnDat in Julian style.
    ''' </summary>
    Private Sub LB_TageG_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_TageG.SelectedIndexChanged
        Dim DatumJMT As Integer

        If CheckValidYearG() = False Then
            LB_TageG.SelectedIndex = TagInG - 1
            Exit Sub
        End If
        Call ClearStatus()
        TagInG = CShort(LB_TageG.SelectedIndex + 1)

        DatumJMT = JahrInG * 10000 + MonatInG * 100 + TagInG
        If DatumJMT < GregKalBeginnDat And JulGreg = False Then
            UserErr(L_Status, C_ErrDatum, C_Err09, 0) ' Islamisches Datum vor Beginn Kalenderrechung
            Exit Sub
        End If

        If DatumJMT < IslamKalBeginnDat Then
            UserErr(L_Status, C_ErrDatum, C_Err19, 0) ' Datum vor Beginn islam. Kalenderrechnung
            Exit Sub
        End If

        DatumIntG = DatumJMT
        Call CalcJulGregToIslam(DatumIntG)
    End Sub

#End Region ' ListBox SelectedIndexChanged Sub

#Region " Calculation Subs "

#Region " CalcIslamToJulGreg Sub "

    ''' <summary>
    ''' Takes an encoded Islamic date and fills the Islamic panel's result fields with the Julian or
    ''' Gregorian date chosen by JulGreg.
    ''' </summary>
    Private Sub CalcIslamToJulGreg(ByVal DatumJMT As Integer)

        Dim RetCodeInt As Integer
        Dim DatumU As Integer
        Dim WochenTag As Short
        Dim TagU As Short
        Dim MonatU As Short
        Dim JahrU As Short
        Dim TagE As Short
        Dim MonatE As Short
        Dim JahrE As Short

        DatumU = DLLObj.MohamToJuGr(DatumJMT, JulGreg)
        RetCodeInt = DatIntToTMJ(DatumU, TagU, MonatU, JahrU)
        ' A negative return from DatIntToTMJ is reported through InternErr, but the labels below
        ' are still filled.
        If RetCodeInt < 0 Then
            InternErr(Me, C_Err01, C_Err20, RetCodeInt.ToString, False)
        End If

        ' The weekday comes from the converted Julian/Gregorian date, just as CalcJulGregToIslam
        ' uses its Julian/Gregorian input date.
        WochenTag = DLLObj.JuGrWochenTag(DatumU, JulGreg)
        ' Splits the input date back into parts for the header text.
        DatIntToTMJ(DatumJMT, TagE, MonatE, JahrE)
        '
        '
        L_UmrDatum1.Text = C_Der & TagE.ToString & ". " & IslamMoNamen(MonatE - 1) & " " & JahrE.ToString & C_im & UI_islamisch & C_Kalender
        ' C_KalStilL(-JulGreg) picks index 1 for Julian and 0 for Gregorian.
        L_UmrDatum2.Text = C_istim & C_KalStilL(-JulGreg) & C_Kalender & C_derK
        '
        TB_DatOut.Text = TagU.ToString & ". " & C_MonatsNameL(MonatU - 1) & " " & JahrU.ToString
        ' The value from JuGrWochenTag is used directly as the index into C_WochenTag.
        L_WochTag.Text = C_WoTag & C_WochenTag(WochenTag) & "."

    End Sub

#End Region ' CalcIslamToJulGreg Sub

#Region " CalcJulGregToIslam Sub "

    ''' <summary>
    ''' Reverse of CalcIslamToJulGreg: takes an encoded Julian/Gregorian date and fills the second
    ''' panel with its Islamic equivalent.
    ''' </summary>
    Private Sub CalcJulGregToIslam(ByVal DatumJMT As Integer)

        Dim RetCodeInt As Integer
        Dim DatumU As Integer
        Dim WochenTag As Short
        Dim TagU As Short
        Dim MonatU As Short
        Dim JahrU As Short
        Dim TagE As Short
        Dim MonatE As Short
        Dim JahrE As Short

        DatumU = DLLObj.JuGrToMoham(DatumJMT, JulGreg)
        RetCodeInt = DatIntToTMJ(DatumU, TagU, MonatU, JahrU)
        If RetCodeInt < 0 Then
            InternErr(Me, C_Err01, C_Err20, RetCodeInt.ToString, False)
        End If

        ' The weekday is taken from the input date here, because the input is already the
        ' Julian/Gregorian date.
        WochenTag = DLLObj.JuGrWochenTag(DatumJMT, JulGreg)
        DatIntToTMJ(DatumJMT, TagE, MonatE, JahrE)
        '
        '
        L_UmrDatumG1.Text = C_Der & TagE.ToString & ". " & C_MonatsNameK(MonatE - 1) & " " & JahrE.ToString & C_im & C_KalStil(-JulGreg) & C_Kalender
        L_UmrDatumG2.Text = C_istim & UI_islamisch & C_Kalender & C_derK
        '
        TB_DatOutG.Text = TagU.ToString & ". " & IslamMoNamen(MonatU - 1) & " " & JahrU.ToString
        L_WochTagG.Text = C_WoTag & C_WochenTag(WochenTag) & "."

    End Sub

#End Region ' CalcJulGregToIslam Sub

#End Region ' Calculation Subs

#Region " GB_JulGreg Sub "

    ''' <summary>
    ''' Switches both panels to Gregorian, then recomputes each panel whose year is confirmed and
    ''' whose date is not before that panel's Gregorian lower limit.
    ''' </summary>
    Private Sub BN_Gregor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Gregor.Click

        JulGreg = False
        L_JulGreg.Text = C_KalStil(-JulGreg)
        MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_IslamToGreg)
        MainForm.T_ToolTip.SetToolTip(TB_JahrInpG, Hint_IslamGregToIslam)
        GB_DatumG.Text = C_GregJulKalL(-JulGreg)
        L_Status.BackColor = System.Drawing.SystemColors.Control
        BN_Julian.BackColor = BtnOffColor
        BN_Gregor.BackColor = BtnOnColor
        Call ClearAll()
        If CheckValidYear() = True Then
            If JahrIn * 10000 + MonatIn * 100 + TagIn >= IslamGregBeginnDat Then
                ' Uses the stored DatumInt rather than re-encoding it from the day, month and year
                ' fields.
                Call CalcIslamToJulGreg(DatumInt)
            Else
                UserErr(L_Status, C_Err34, "", 0)
            End If
        End If
        Call ClearAllG()
        If CheckValidYearG() = True Then
            If JahrInG * 10000 + MonatInG * 100 + TagInG >= GregKalBeginnDat Then
                Call CalcJulGregToIslam(DatumIntG)
            Else
                UserErr(L_Status, C_Err35, "", 0)
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches to Julian; the Islamic date is re-encoded from its fields and only the
    ''' Julian/Gregorian panel is still checked against IslamKalBeginnDat.
    ''' </summary>
    Private Sub BN_Julian_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Julian.Click

        JulGreg = True
        L_JulGreg.Text = C_KalStil(-JulGreg)
        MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_IslamToJul)
        MainForm.T_ToolTip.SetToolTip(TB_JahrInpG, Hint_IslamJulToIslam)
        GB_DatumG.Text = C_GregJulKalL(-JulGreg)
        L_Status.BackColor = System.Drawing.SystemColors.Control
        BN_Gregor.BackColor = BtnOffColor
        BN_Julian.BackColor = BtnOnColor
        Call ClearAll()
        If CheckValidYear() = True Then
            DatumInt = JahrIn * 10000 + MonatIn * 100 + TagIn
            Call CalcIslamToJulGreg(DatumInt)
        End If
        Call ClearAllG()
        If CheckValidYearG() = True Then
            DatumIntG = JahrInG * 10000 + MonatInG * 100 + TagInG
            If DatumIntG >= IslamKalBeginnDat Then
                Call CalcJulGregToIslam(DatumIntG)
            Else
                UserErr(L_Status, C_ErrDatum, C_Err19, 0)
            End If
        End If
    End Sub

#End Region ' GB_JulGreg Sub

#Region " Helper Sub "

    ''' <summary>
    ''' Called before each new check or conversion so that an earlier error message and its colour
    ''' disappear.
    ''' </summary>
    Private Sub ClearStatus()

        L_Status.Text = ""
        L_Status.BackColor = System.Drawing.SystemColors.Control

    End Sub

    ''' <summary>
    ''' Empties only the Islamic panel's result fields; ClearAllG does the same for the other panel.
    ''' </summary>
    Private Sub ClearAll()

        L_UmrDatum1.Text = ""
        L_UmrDatum2.Text = ""
        TB_DatOut.Text = ""
        L_WochTag.Text = ""

    End Sub

    Private Sub ClearAllG()

        L_UmrDatumG1.Text = ""
        L_UmrDatumG2.Text = ""
        TB_DatOutG.Text = ""
        L_WochTagG.Text = ""

    End Sub

    ''' <summary>
    ''' On failure it reports the error and moves the focus to the year box, so the user can confirm
    ''' the year with Enter.
    ''' </summary>
    Private Function CheckValidYear() As Boolean

        If JahrInValid = True Then
            Return True
        End If

        UserErr(L_Status, C_ErrInvalidYearI, "", 0)
        TB_JahrInp.Focus()

        Return False

    End Function

    Private Function CheckValidYearG() As Boolean

        If JahrInValidG = True Then
            Return True
        End If

        UserErr(L_Status, C_ErrInvalidYearJG, "", 0)
        TB_JahrInpG.Focus()

        Return False

    End Function


    ''' <summary>
    ''' A click in the box counts as starting a new edit: the year stays unconfirmed until Enter
    ''' passes the checks again.
    ''' </summary>
    Private Sub TB_JahrInp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_JahrInp.MouseClick
        ' fuer die genauere Aufloesung des invaliden Zustandes
        ' wird ermittelt, wie die Eingabe aussGeht.
        JahrInValid = False
        TB_JahrInp.BackColor = System.Drawing.Color.White
        TB_JahrInp.Focus()
    End Sub

    Private Sub TB_JahrInpG_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_JahrInpG.MouseClick
        ' fuer die genauere Aufloesung des invaliden Zustandes
        ' wird ermittelt, wie die Eingabe aussGeht.
        JahrInValidG = False
        TB_JahrInpG.BackColor = System.Drawing.Color.White
        TB_JahrInpG.Focus()
    End Sub

    ''' <summary>
    ''' The tooltip text follows the style that is active at hover time, Julian by default and
    ''' Gregorian when JulGreg is False.
    ''' </summary>
    Private Sub TB_JahrInp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInp.MouseHover

        If ShowHint Then
            Dim InsHint As String
            '
            InsHint = Hint_IslamToJul ' Initialisieren auf Julian
            If JulGreg = False Then ' Abweichung von 'Greg'
                InsHint = Hint_IslamToGreg
            End If
            '
            MainForm.T_ToolTip.SetToolTip(TB_JahrInp, InsHint)
        End If
    End Sub

    Private Sub TB_JahrInpG_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInpG.MouseHover

        If ShowHint Then
            Dim InsHint As String
            '
            InsHint = Hint_IslamJulToIslam ' Initialisieren auf Julian
            If JulGreg = False Then ' Abweichung von 'Greg'
                InsHint = Hint_IslamGregToIslam
            End If
            '
            MainForm.T_ToolTip.SetToolTip(TB_JahrInpG, InsHint)
        End If
    End Sub

    ''' <summary>
    ''' Sets captions and colours once the form is visible; TB_JahrInpG is filled here, while
    ''' TB_JahrInp was already filled in UmrIslam_Load.
    ''' </summary>
    Private Sub UmrIslam_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        L_HeaderL.Text = UI_HeaderL
        L_HeaderR.Text = UI_HeaderR

        GB_Datum.Text = UI_DatumGB
        GB_DatumG.Text = C_GregJulKalL(-JulGreg)
        L_JulGreg.Text = C_KalStil(-JulGreg)
        L_JulGreg.BackColor = TxtBoxOutColor
        BN_Gregor.Text = C_GregBtn
        BN_Julian.Text = C_JulBtn
        L_Tag.Text = C_Tag
        L_Monat.Text = C_Monat
        L_Jahr.Text = C_Jahr
        L_TagG.Text = C_Tag
        L_MonatG.Text = C_Monat
        L_JahrG.Text = C_Jahr

        TB_JahrInpG.Text = JahrInG.ToString
        ' Matches the start state, since JulGreg is False until the Julian button is pressed.
        BN_Gregor.BackColor = BtnOnColor
        BN_Julian.BackColor = BtnOffColor

        LB_Tage.BackColor = TxtBoxInpColor
        LB_Monate.BackColor = TxtBoxInpColor
        TB_JahrInp.BackColor = TxtBoxInpColor
        LB_TageG.BackColor = TxtBoxInpColor
        LB_MonateG.BackColor = TxtBoxInpColor
        TB_JahrInpG.BackColor = TxtBoxInpColor
        TB_DatOut.BackColor = TxtBoxOutColor
        TB_DatOutG.BackColor = TxtBoxOutColor

    End Sub

#End Region ' Helper Sub

End Class

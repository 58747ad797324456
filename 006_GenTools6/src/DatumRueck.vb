''' <summary>
''' Takes a reference date and a distance, given in years plus either months and days or weeks and
''' days, and shows the date that far after it and the date that far before it, in the Gregorian or
''' Julian calendar. Each input field has a validity flag. Typing anything but Tab clears it, a
''' mouse click clears it, and Enter parses and range-checks the text and sets it again. Once all
''' four flags are set, the field handlers and the calendar buttons call CalcBothAndOut in months
''' mode or CalcBothAndOutWoch in weeks mode, chosen by MonWoch. Day counts and month lengths come
''' from the calendar object in DllObj. Results are built as yyyymmdd integers and formatted by
''' DatIntToStr into the two output boxes.
''' </summary>
Public Class DatumRueck

    Public ReadOnly DatumRueckVers As String = "1.50"
    ''' <summary>
    ''' Declared As Object, so JulPlausi, GregPlausi, JuGrTage, JuGrTageDatum and JuGrMonatsTage are
    ''' bound at run time; where JulGreg is passed to them it selects the calendar.
    ''' </summary>
    Private DllObj As Object = New CalendarDLL.CalendarDLL.CalFunc()

    Private DatumIO As Boolean    'Flag für Bezugsdatum OK
    Private AlterTIO As Boolean   'Flag für Alter Tage-Eing. OK
    Private AlterMIO As Boolean   'Flag für Alter Monate-Eing. OK
    Private AlterJIO As Boolean   'Flag für Alter Jahre-Eing. OK
    Private JulGreg As Boolean    'Julianisch oder gregorianisch
    ''' <summary>
    ''' True means the middle field holds months (0..12) and the day field 0..31; False means weeks
    ''' (0..52) and days 0..7. Every recalculation branches on this flag.
    ''' </summary>
    Private MonWoch As Boolean    'Flag für Monate oder/und Wochen
    ''' <summary>
    ''' Starts False, so the first CheckedChanged of the radio buttons after Load only sets it True
    ''' and changes nothing else.
    ''' </summary>
    Private DoIt As Boolean

    Private TagIn As Short        'Tag von
    Private MonatIn As Short      'Monat von
    Private JahrIn As Short       'Jahr von
    Private TagInA As Short       'Alter in Tagen
    ''' <summary>
    ''' In weeks mode this field holds the number of weeks, not months.
    ''' </summary>
    Private MonatInA As Short     'Alter in Monaten
    Private JahrInA As Short      'Alter in Jahren
    ''' <summary>
    ''' Upper bound used by TB_JahrIn_KeyUp, so the years field accepts 0 to 999.
    ''' </summary>
    Private JahrInMax As Short = 999  'Höchstmögliches Alter in Jahren


    Private Sub DatumRueck_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Stellt bei gedrückter Entertaste das Fehler-Beep ab
        If e.KeyChar = Convert.ToChar(Keys.Enter) AndAlso BeepOn = False Then
            e.Handled = True
        End If
    End Sub

    Private Sub DatumRueck_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '===========================================================================
        ' Initialisiert die Eingabefelder und die Felder für den Bildschirmaufbau

        Dim JGTMJ As Date

        ' Datenfelder Titelzeile eintragen
        Me.Text = DR_FormId & " V" & DatumRueckVers

        ' Datenfelder initialisieren
        JGTMJ = Today
        ' The reference date starts as today. With all distances zero and all flags set, the
        ' CalcBothAndOut call at the end shows today in both outputs.
        JahrIn = CShort(JGTMJ.Year)
        MonatIn = CShort(JGTMJ.Month)
        TagIn = CShort(JGTMJ.Day)
        TB_Bezugsdatum.Text = TagIn.ToString("00") & "." & MonatIn.ToString("00") & "." & JahrIn.ToString
        TB_TagIn.Text = "0"
        TB_MonatIn.Text = "0"
        TB_JahrIn.Text = "0"
        JahrInA = 0
        MonatInA = 0
        TagInA = 0
        JulGreg = False
        ' CShort(True) is -1 in VB, so -CShort(JulGreg) maps False to 0 and True to 1 as the index
        ' into C_KalStil.
        L_JulGreg.Text = C_KalStil(-CShort(JulGreg))
        AlterTIO = True
        AlterMIO = True
        AlterJIO = True
        ' All four flags start True, so the initial values count as confirmed and the first Enter
        ' in any field can calculate at once.
        DatumIO = True
        MonWoch = True
        DoIt = False

        ' Icon bestimmen
        Me.Icon = My.Resources.Wappen
        ' Ausgabefelder löschen
        TB_AlterMinusOut.Text = ""
        TB_AlterPlusOut.Text = ""

        ' BackColor zuweisen
        BN_Gregor.BackColor = BtnOnColor
        BN_Julian.BackColor = BtnOffColor
        L_JulGreg.BackColor = TxtBoxOutColor
        TB_Bezugsdatum.BackColor = TxtBoxInpColor
        TB_TagIn.BackColor = TxtBoxInpColor
        TB_MonatIn.BackColor = TxtBoxInpColor
        TB_JahrIn.BackColor = TxtBoxInpColor
        TB_AlterPlusOut.BackColor = TxtBoxOutColor
        TB_AlterMinusOut.BackColor = TxtBoxOutColor

        ' Überschriften einsetzen
        L_Header.Text = DR_Header
        BN_Gregor.Text = C_GregBtn
        BN_Julian.Text = C_JulBtn
        GB_Input.Text = DR_GBInput
        L_Bezugsdatum.Text = DR_Bezugsdatum
        L_AlterIn.Text = DR_AlterInM
        L_AlterPlus.Text = DR_AlterPlus
        L_AlterMinus.Text = DR_AlterMinus
        L_AlterIn.Text = DR_AlterInM
        RB_Monate.Text = DR_Monate
        RB_Wochen.Text = DR_Wochen

        'Cursor ins Bezugsdatumseingabefeld
        TB_Bezugsdatum.Focus()

        ' The radio button that is not selected gets the tab stop, so tabbing reaches the other
        ' mode; the mode handler swaps these settings.
        RB_Monate.TabStop = False
        RB_Wochen.TabStop = True

        CalcBothAndOut()

    End Sub

    Private Sub TB_Bezugsdatum_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_Bezugsdatum.KeyUp
        '================================================================================================================
        Dim DatumZus As String
        Dim Test As Integer

        ' IO Bezugsdatum ? eingeben oder editieren
        If e.KeyValue = Keys.Tab Then Exit Sub
        ' Tab only moves focus and leaves the flag alone. Any other key marks the reference date
        ' unconfirmed until Enter validates it, which blocks every calculation in the meantime.
        DatumIO = False
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""

        ' Keys other than Enter only turn the box white as an editing marker; TxtBoxInpColor is
        ' restored once the value passes all checks.
        If e.KeyValue <> Keys.Enter Then
            TB_Bezugsdatum.BackColor = Color.White
            Exit Sub
        End If

        DatumZus = TB_Bezugsdatum.Text
        ' ZerlDatumString fills TagIn, MonatIn and JahrIn from the text; a negative result is
        ' reported as unreadable input.
        Test = ZerlDatumString(DatumZus, TagIn, MonatIn, JahrIn)
        If Test < 0 Then
            UserErr(L_Status, C_ErrInvalDatInp, "", 0)
            TB_Bezugsdatum.Focus()
            Exit Sub
        End If

        ' The year must lie in 0 to MaxJuGrJahr - 1.
        If JahrIn < 0 Or JahrIn > MaxJuGrJahr - 1 Then
            UserErr(L_Status, C_Err31, "", 0)
            TB_Bezugsdatum.Focus()
            Exit Sub
        End If

        ' Plausicheck Jahr, Monat, Tag
        If JulGreg = False AndAlso (JahrIn * 10000 + MonatIn * 100 + TagIn) < GregKalBeginnDat Then
            UserErr(L_Status, C_ErrDatum, C_Err09, 0)
            TB_Bezugsdatum.Focus()
            Exit Sub
        End If

        ' The check matches the current calendar; a negative result from JulPlausi or GregPlausi
        ' rejects the day/month/year combination.
        If JulGreg = True Then
            Test = DllObj.JulPlausi(TagIn, MonatIn, JahrIn)
        Else
            Test = DllObj.GregPlausi(TagIn, MonatIn, JahrIn)
        End If

        If Test < 0 Then
            UserErr(L_Status, C_ErrInvalDatInp, "", 0)
            TB_Bezugsdatum.Focus()
            Exit Sub
        End If

        TB_Bezugsdatum.BackColor = TxtBoxInpColor
        DatumIO = True

        ' Calculation runs only if the three distance fields are confirmed as well.
        If AlterJIO = True And AlterMIO = True And AlterTIO = True Then
            If MonWoch = True Then
                CalcBothAndOut()
            Else
                CalcBothAndOutWoch()
            End If
        Else
            ' Cursor korrigieren
            If AlterTIO = False Then
                ' The checks run in the order days, months, years. When several fields are
                ' unconfirmed, the last Focus call wins, so the years field gets the cursor.
                TB_TagIn.Focus()
            End If
            If AlterMIO = False Then
                TB_MonatIn.Focus()
            End If
            If AlterJIO = False Then
                TB_JahrIn.Focus()
            End If

            UserErr(L_Status, DR_Err02, "", 0)
            Exit Sub
        End If

        ' On success both calculations end by focusing the reference date, so this line moves the
        ' cursor on to the years field for the next entry.
        TB_JahrIn.Focus()

    End Sub

    Private Sub TB_JahrIn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_JahrIn.KeyUp
        '================================================================================================================
        ' IO Abstandsjahre eingeben oder editieren
        If e.KeyValue = Keys.Tab Then Exit Sub
        ' Same edit/confirm protocol as the reference date: Tab is ignored, other keys clear
        ' AlterJIO, and Enter validates.
        AlterJIO = False
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""

        If e.KeyValue <> Keys.Enter Then
            TB_JahrIn.BackColor = Color.White
            Exit Sub
        End If

        Try
            ' CShort throws for non-numeric text and for values outside the Short range; both
            ' cases end in C_ErrInp.
            JahrInA = CShort(TB_JahrIn.Text)
        Catch
            UserErr(L_Status, C_ErrInp, "", 0)
            TB_JahrIn.Focus()
            Exit Sub
        End Try

        ' Prüfung Abstandsjahre
        If JahrInA < 0 Or JahrInA > JahrInMax Then
            UserErr(L_Status, DR_Err05, "", 0)
            TB_JahrIn.Focus()
            Exit Sub
        End If

        AlterJIO = True
        TB_JahrIn.BackColor = TxtBoxInpColor
        ' Berechnung vornehmen

        If AlterMIO = True And AlterTIO = True And DatumIO = True Then
            If MonWoch = True Then
                CalcBothAndOut()
            Else
                CalcBothAndOutWoch()
            End If
        Else
            ' Focus is checked in the order reference date, months, days; the last unconfirmed
            ' field in that order gets the cursor.
            If DatumIO = False Then
                TB_Bezugsdatum.Focus()
            End If
            If AlterMIO = False Then
                TB_MonatIn.Focus()
            End If
            If AlterTIO = False Then
                TB_TagIn.Focus()
            End If
            UserErr(L_Status, DR_Err02, "", 0)
            Exit Sub
        End If

        ' After a successful calculation the cursor moves on to the middle field.
        TB_MonatIn.Focus()

    End Sub

    Private Sub TB_MonatIn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_MonatIn.KeyUp
        '================================================================================================================
        'IO Abstandsmonate eingeben oder editieren
        If e.KeyValue = Keys.Tab Then Exit Sub
        AlterMIO = False
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""

        If e.KeyValue <> Keys.Enter Then
            TB_MonatIn.BackColor = Color.White
            Exit Sub
        End If

        Try
            MonatInA = CShort(TB_MonatIn.Text)
        Catch
            UserErr(L_Status, C_ErrInp, "", 0)
            TB_MonatIn.Focus()
            Exit Sub
        End Try

        ' The range depends on the mode: weeks 0..52 when MonWoch is False, months 0..12
        ' otherwise. Combinations longer than a year (12 months with days, 52 weeks with more than
        ' 2 days) are refused later by the calculations.
        If MonWoch = False Then
            If MonatInA < 0 Or MonatInA > 52 Then
                UserErr(L_Status, DR_Err11, "", 0)
                TB_MonatIn.Focus()
                Exit Sub
            End If
        Else
            If MonatInA < 0 Or MonatInA > 12 Then
                UserErr(L_Status, DR_Err06, "", 0)
                TB_MonatIn.Focus()
                Exit Sub
            End If
        End If

        AlterMIO = True
        TB_MonatIn.BackColor = TxtBoxInpColor

        ' Berechnung vornehmen
        If AlterJIO = True And AlterTIO = True And DatumIO = True Then
            If MonWoch = True Then
                CalcBothAndOut()
            Else
                CalcBothAndOutWoch()
            End If
        Else
            ' IO-Cursor korrigieren
            If DatumIO = False Then
                TB_Bezugsdatum.Focus()
            End If
            If AlterJIO = False Then
                TB_JahrIn.Focus()
            End If
            If AlterTIO = False Then
                TB_TagIn.Focus()
            End If
            UserErr(L_Status, DR_Err02, "", 0)
            Exit Sub
        End If

        ' After success the cursor moves on to the day field.
        TB_TagIn.Focus()

    End Sub

    Private Sub TB_TagIn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_TagIn.KeyUp
        '===============================================================================================================
        'Abstandstage eingeben oder editieren
        If e.KeyValue = Keys.Tab Then Exit Sub
        AlterTIO = False
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""

        If e.KeyValue <> Keys.Enter Then
            TB_TagIn.BackColor = Color.White
            Exit Sub
        End If

        Try
            TagInA = CShort(TB_TagIn.Text)
        Catch
            UserErr(L_Status, C_ErrInp, "", 0)
            TB_TagIn.Focus()
            Exit Sub
        End Try

        ' Days are limited to 0..7 in weeks mode and 0..31 in months mode.
        If MonWoch = False Then
            If TagInA < 0 Or TagInA > 7 Then
                UserErr(L_Status, DR_Err12, "", 0)
                TB_TagIn.Focus()
                Exit Sub
            End If
        Else
            If TagInA < 0 Or TagInA > 31 Then
                UserErr(L_Status, DR_Err07, "", 0)
                TB_TagIn.Focus()
                Exit Sub
            End If
        End If

        AlterTIO = True
        TB_TagIn.BackColor = TxtBoxInpColor


        ' Berechnung vornehmen
        If AlterJIO = True And AlterMIO = True And DatumIO = True Then
            If MonWoch = True Then
                CalcBothAndOut()
            Else
                CalcBothAndOutWoch()
            End If
        Else
            ' Cursorpositionierung
            If DatumIO = False Then
                TB_Bezugsdatum.Focus()
            End If
            If AlterJIO = False Then
                TB_JahrIn.Focus()
            End If
            If AlterMIO = False Then
                TB_MonatIn.Focus()
            End If
            UserErr(L_Status, DR_Err02, "", 0)
            Exit Sub
        End If

        ' The day field is the last input, so the cursor is put back here after the calculation
        ' has focused the reference date.
        TB_TagIn.Focus()

    End Sub

    Private Sub BN_Gregor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Gregor.Click
        'Gregorianisch
        JulGreg = False
        ' Index 0 into C_KalStil selects Gregorian. The tooltip below is set even when ShowHint is
        ' off.
        L_JulGreg.Text = C_KalStil(-CShort(JulGreg))
        MainForm.T_ToolTip.SetToolTip(TB_Bezugsdatum, Hint_GregVonBisDatum)
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""
        BN_Gregor.BackColor = BtnOnColor
        BN_Julian.BackColor = BtnOffColor

        ' Berechnung vornehmen
        If AlterJIO = True And AlterMIO = True And AlterTIO = True And DatumIO = True Then
            ' Recalculates both outputs in the new calendar from the stored date and distances.
            ' The calculations themselves refuse Gregorian results before GregKalBeginnDat.
            If MonWoch = True Then
                CalcBothAndOut()
            Else
                CalcBothAndOutWoch()
            End If
        Else
            ' If any field is unconfirmed, the outputs keep their current text and C_ErrInvalDTJM
            ' is shown.
            UserErr(L_Status, C_ErrInvalDTJM, "", 0)
            Exit Sub
        End If

    End Sub

    Private Sub BN_Julian_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Julian.Click
        'Julianisch
        JulGreg = True
        ' Index 1 into C_KalStil selects Julian.
        L_JulGreg.Text = C_KalStil(-CShort(JulGreg))
        MainForm.T_ToolTip.SetToolTip(TB_Bezugsdatum, Hint_JulVonBisDatum)
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""
        BN_Julian.BackColor = BtnOnColor
        BN_Gregor.BackColor = BtnOffColor

        'Berechnung vornehmen
        If AlterJIO = True And AlterMIO = True And AlterTIO = True And DatumIO = True Then
            ' Same recalculation as for the Gregorian button, now with JulGreg True.
            If MonWoch = True Then
                CalcBothAndOut()
            Else
                CalcBothAndOutWoch()
            End If
        Else
            UserErr(L_Status, C_ErrInvalDTJM, "", 0)
            Exit Sub
        End If

    End Sub

    Private Sub RB_Monate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_Monate.CheckedChanged, RB_Wochen.CheckedChanged
        ' Eingabefeldnamen ändern, ausgabefelder leeren, bei Bezugsdatum bereits gegeben: Berechnung gewünschtes alter.
        If DoIt = False Then
            ' DatumRueck_Load leaves DoIt False, so the first event after loading is swallowed
            ' here and only arms the handler.
            DoIt = True
            Exit Sub
        End If


        ' Both buttons share this handler, and a switch raises CheckedChanged on both. Acting only
        ' for the sender that is now checked makes each switch reset the form once.
        If sender Is RB_Monate AndAlso RB_Monate.Checked = True Then
            ' Monate eingegeben

            TB_TagIn.Text = "0"
            TB_MonatIn.Text = "0"
            TB_JahrIn.Text = "0"
            TB_AlterMinusOut.Text = ""
            TB_AlterPlusOut.Text = ""
            TB_TagIn.BackColor = TxtBoxInpColor
            TB_MonatIn.BackColor = TxtBoxInpColor
            TB_JahrIn.BackColor = TxtBoxInpColor
            ' Switching mode zeroes all distances and marks them confirmed. With a valid reference
            ' date, the recalculation then shows the reference date itself in both outputs.
            TagInA = 0
            MonatInA = 0
            JahrInA = 0
            AlterTIO = True
            AlterMIO = True
            AlterJIO = True
            ' Months mode: the middle field means months again, and the label and tab stops
            ' follow.
            MonWoch = True


            L_AlterIn.Text = DR_AlterInM
            RB_Monate.TabStop = False
            RB_Wochen.TabStop = True

            If DatumIO = True Then
                CalcBothAndOut()
            End If
        End If

        If sender Is RB_Wochen AndAlso RB_Wochen.Checked = True Then
            ' Wochen eingegeben

            TB_TagIn.Text = "0"
            TB_MonatIn.Text = "0"
            TB_JahrIn.Text = "0"
            TB_AlterMinusOut.Text = ""
            TB_AlterPlusOut.Text = ""
            TB_TagIn.BackColor = TxtBoxInpColor
            TB_MonatIn.BackColor = TxtBoxInpColor
            TB_JahrIn.BackColor = TxtBoxInpColor
            TagInA = 0
            MonatInA = 0
            JahrInA = 0
            AlterTIO = True
            AlterMIO = True
            AlterJIO = True
            ' Weeks mode: the middle field now means weeks, which is why the old month value was
            ' cleared above.
            MonWoch = False


            L_AlterIn.Text = DR_AlterInW
            RB_Monate.TabStop = True
            RB_Wochen.TabStop = False

            If DatumIO = True Then
                CalcBothAndOutWoch()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Works through a running day count. JuGrTage turns the reference date as yyyymmdd into a
    ''' count, weeks*7 + days is added or subtracted, and JuGrTageDatum turns the count back into
    ''' yyyymmdd. Years are applied afterwards to the calendar year alone.
    ''' </summary>
    Private Sub CalcBothAndOutWoch()
        'Berechnung in Wochen/Tagen
        'Eingabe = [ Jahre ], [ Wochen ], [ Tage ]
        Dim JGTMJ1 As Integer
        Dim JGTMJ2 As Integer
        Dim JGTMJ3 As Integer
        Dim Einstyp As Integer
        Dim Tag3 As Short
        Dim Monat2, Tag2, Jahr2 As Short

        ' Placeholders stay in any output that a later check rejects. The plus date is already
        ' written when the minus date fails.
        TB_AlterPlusOut.Text = "??.??.????"
        TB_AlterMinusOut.Text = "??.??.????"

        ' Fehlermeldung: 52 Wochen, 3 Tage geht nicht
        If MonatInA = 52 And TagInA > 2 Then
            UserErr(L_Status, DR_Err10, "", 0)
            Exit Sub
        End If

        ' Berechnung gewünschtes Alter
        '1. Bezugsdatum in Tage
        JGTMJ1 = DllObj.JuGrTage(JahrIn * 10000 + MonatIn * 100 + TagIn, JulGreg)

        ' 2. Wochen und Tage addieren
        JGTMJ2 = JGTMJ1 + MonatInA * 7 + TagInA
        JGTMJ3 = DllObj.JuGrTageDatum(JGTMJ2, JulGreg)

        ' 3. Ergebnis zurückrechnen
        DatIntToTMJ(JGTMJ3, Tag2, Monat2, Jahr2)

        ' Years are added after the day arithmetic, so a changed leap year only matters through
        ' the February check that follows.
        Jahr2 = CShort(Jahr2 + JahrInA)
        ' 4. Sonderfall Februar -28,29 dann 29,30
        If Tag2 = 29 And Monat2 = 2 Then
            Tag3 = DllObj.JuGrMonatsTage(Monat2, Jahr2, JulGreg)

            If Tag3 = 28 Then
                Tag2 = 28
            End If
        End If

        'Plausicheck Gregorianischer Kalenderbeginn
        Einstyp = Jahr2 * 10000 + Monat2 * 100 + Tag2
        ' A Gregorian result before GregKalBeginnDat is refused and ends the method, leaving the
        ' minus output as a placeholder.
        If JulGreg = False And Einstyp < GregKalBeginnDat Then
            UserErr(L_Status, DR_Err08, "", 0)
            Exit Sub
        Else
            ' DatIntToStr turns the yyyymmdd integer into the display text.
            TB_AlterPlusOut.Text = DatIntToStr(Einstyp, 2)
        End If

        ' Berechnung gewünschtes Alter
        '1. Bezugsdatum in Tage
        JGTMJ1 = DllObj.JuGrTage(JahrIn * 10000 + MonatIn * 100 + TagIn, JulGreg)

        ' 2. Wochen und Tage subtrahieren
        JGTMJ2 = JGTMJ1 - MonatInA * 7 - TagInA
        ' The backward direction mirrors the forward one: the count is reduced by weeks*7 + days,
        ' converted back, and then the years are subtracted.
        JGTMJ3 = DllObj.JuGrTageDatum(JGTMJ2, JulGreg)
        ' 3. Ergebnis zurückrechnen
        DatIntToTMJ(JGTMJ3, Tag2, Monat2, Jahr2)
        Jahr2 = CShort(Jahr2 - JahrInA)
        '4. Sonderfall
        If Tag2 = 29 And Monat2 = 2 Then
            ' Same 29 February adjustment, applied to the earlier date.
            Tag3 = DllObj.JuGrMonatsTage(Monat2, Jahr2, JulGreg)

            If Tag3 = 28 Then
                Tag2 = 28
            End If
        End If
        'Plausicheck Gregorianischer Kalenderbeginn

        Einstyp = Jahr2 * 10000 + Monat2 * 100 + Tag2
        If JulGreg = False And Einstyp < GregKalBeginnDat Then
            UserErr(L_Status, DR_Err08, "", 0)
            Exit Sub
        Else
            TB_AlterMinusOut.Text = DatIntToStr(Einstyp, 2)
        End If
        ' The cursor returns to the reference date only when both outputs were written.
        TB_Bezugsdatum.Focus()
    End Sub

    ''' <summary>
    ''' Works on the day, month and year fields directly instead of a day count. The days are
    ''' applied first, carrying into the next or previous month; then months and years are added or
    ''' subtracted. Day numbers beyond the target month's length are carried over (plus direction)
    ''' or cut back (minus direction).
    ''' </summary>
    Private Sub CalcBothAndOut()
        'Berechnung gewünschtes Alter in Monaten/Tagen
        'Jahre, Monate, Tage

        Dim Plausicheck As Integer
        Dim Jahr2 As Short
        Dim Monat2 As Short
        Dim MonatT1 As Short
        Dim MonatT2, TagDat2 As Short

        Dim Einstyp As Integer

        TB_AlterPlusOut.Text = "??.??.????"
        TB_AlterMinusOut.Text = "??.??.????"
        ' M1} Fehlermeldung bei 12 Monaten, 1-31 Tage
        If MonatInA = 12 And TagInA > 0 Then
            UserErr(L_Status, DR_Err09, "", 0)
            Exit Sub
        End If
        Jahr2 = JahrIn
        Monat2 = MonatIn
        ' Berechnung alter plus
        'Prüfung Datum+Alter
        MonatT1 = DllObj.JuGrMonatsTage(MonatIn, JahrIn, JulGreg)
        Plausicheck = MonatT1
        If Plausicheck < 0 Then
            UserErr(L_Status, C_ErrInEingabeFeld, "", 0)
            Exit Sub
        End If

        'Tagzwischenspeicherung
        TagDat2 = CShort(MonatT1 - TagIn)  ' difference days alter/date since last month
        ' If the days fit, they stay in the reference month. Otherwise the remainder becomes the
        ' day of the next month, e.g. 20.01 plus 15 days gives 15 - 11 = 4, i.e. 04.02.
        If TagDat2 >= TagInA Then
            MonatT2 = CShort(TagIn + TagInA) ' sumup
        Else
            MonatT2 = CShort(TagInA - TagDat2)
            Monat2 = CShort(Monat2 + 1)
            If Monat2 = 13 Then
                Jahr2 = CShort(Jahr2 + 1)
                Monat2 = 1
            End If
        End If
        Jahr2 = CShort(Jahr2 + JahrInA)
        Monat2 = CShort(Monat2 + MonatInA)
        'Monate und Jahre anpassen
        If Monat2 > 12 Then
            ' Monat2 is at most 12 + 12 here, so one subtraction of 12 brings it back into 1..12.
            Monat2 = CShort(Monat2 - 12)
            Jahr2 = CShort(Jahr2 + 1)
        End If

        ' A day beyond the target month's length carries into the following month. E.g. 31.01.2001
        ' plus 1 month gives day 31 in a 28-day February, so 31 - 28 = 3 and the result is
        ' 03.03.2001.
        MonatT1 = DllObj.JuGrMonatsTage(Monat2, Jahr2, JulGreg)


        If MonatT1 < MonatT2 Then
            MonatT2 = CShort(MonatT2 - MonatT1)
            Monat2 = CShort(Monat2 + 1)
            If Monat2 = 13 Then
                Jahr2 = CShort(Jahr2 + 1)
                Monat2 = 1
            End If
        End If
        ' Handles exactly whole years from 29 February: 29.02.2000 plus 1 year first gives
        ' 01.03.2001 through the carry, and this turns it into 28.02.2001.
        If TagIn = 29 And MonatIn = 2 And TagInA = 0 And MonatInA = 0 Then 'Sonderfall Februar
            If Monat2 = 3 And MonatT2 = 1 Then
                MonatT2 = 28
                Monat2 = 2
            End If
        End If

        ' From day 31 with no extra days, a carry into day 1 is undone to the 30th of the month
        ' before. E.g. 31.03.2001 plus 1 month gives 01.05 above and 30.04.2001 here.
        If TagIn = 31 And TagInA = 0 And MonatT2 = 1 Then 'Sonderfall 31
            Monat2 = CShort(Monat2 - 1)
            MonatT2 = 30
        End If

        'Ausgabefeld
        TB_AlterPlusOut.Text = DatIntToStr(Jahr2 * 10000 + Monat2 * 100 + MonatT2, 2)


        ' Alternative Berechnung
        '1. Operation
        Monat2 = MonatIn
        ' The minus direction starts again from the reference date.
        Jahr2 = JahrIn
        MonatT2 = TagIn
        TagDat2 = CShort(TagIn - TagInA) ' difference days
        ' If the reference day is larger than the days subtracted, the day stays in the reference
        ' month and only the months are taken off, wrapping below 1 into the previous year.
        If TagDat2 > 0 Then
            'D1}

            MonatT2 = CShort(TagIn - TagInA) ' difference days
            Monat2 = CShort(Monat2 - MonatInA)
            If Monat2 <= 0 Then
                Monat2 = CShort(Monat2 + 12)
                Jahr2 = CShort(Jahr2 - 1)
            End If
        ElseIf TagDat2 <= 0 Then
            ' Otherwise the days borrow from the previous month. E.g. 05.03.2001 minus 10 days
            ' gives 28 - 5 = 23 February; equal values (10.05 minus 10 days) give the last day of
            ' the month before.
            Monat2 = CShort(Monat2 - 1)
            If Monat2 <= 0 Then
                Monat2 = 12
                Jahr2 = CShort(Jahr2 - 1)
            End If
            MonatT1 = DllObj.JuGrMonatsTage(Monat2, Jahr2, JulGreg)
            MonatT2 = CShort(TagInA - TagIn)      'Monatsbildung über Monatstage des Vormonates
            MonatT2 = CShort(MonatT1 - MonatT2)
            ' If the borrowed month is too short to absorb the days, one more month back is
            ' borrowed.
            If MonatT2 <= 0 Then
                Monat2 = CShort(Monat2 - 1)
                If Monat2 <= 0 Then
                    Monat2 = 12
                    Jahr2 = CShort(Jahr2 - 1)
                End If
                MonatT2 = CShort(MonatT2 + DllObj.JuGrMonatsTage(Monat2, Jahr2, JulGreg))
            End If
            ' Months are subtracted after the day borrowing, so 05.03.2001 minus 1 month and 10
            ' days ends at 23.01.2001.
            Monat2 = CShort(Monat2 - MonatInA)
            If Monat2 <= 0 Then
                Monat2 = CShort(Monat2 + 12)
                Jahr2 = CShort(Jahr2 - 1)
            End If
        End If

        Jahr2 = CShort(Jahr2 - JahrInA)
        'Plausicheck Gregorianischer Kalenderbeginn/2. Operation
        If JulGreg = False And Jahr2 < 1582 _
            Or JulGreg = False And Jahr2 = 1582 And Monat2 <= 10 And MonatT2 < 15 Then
            ' In Gregorian mode, a year before 1582, or a date in 1582 with month up to 10 and day
            ' below 15, is refused before any month-length lookup.
            UserErr(L_Status, DR_Err01, "", 0)
            Exit Sub
        End If

        ' Days that exceed the target month after the month subtraction are cut to its last day.
        ' E.g. 31.05 minus 1 month would give 31 April and becomes 30.04.
        MonatT1 = DllObj.JuGrMonatsTage(Monat2, Jahr2, JulGreg)

        If MonatT1 = 28 And (MonatT2 = 29 Or MonatT2 = 30 Or MonatT2 = 31) Then
            MonatT2 = 28
        End If
        If MonatT1 = 29 And (MonatT2 = 30 Or MonatT2 = 31) Then
            MonatT2 = 29
        End If
        If MonatT1 = 30 And MonatT2 = 31 Then
            MonatT2 = 30
        End If

        Einstyp = Jahr2 * 10000 + Monat2 * 100 + MonatT2
        ' A second Gregorian start check, on the complete yyyymmdd value against GregKalBeginnDat.
        If JulGreg = False And Einstyp < GregKalBeginnDat Then
            UserErr(L_Status, DR_Err08, "", 0)
            Exit Sub
        End If

        TB_AlterMinusOut.Text = DatIntToStr(Einstyp, 2)
        TB_Bezugsdatum.Focus()
    End Sub

    Private Sub TB_Bezugsdatum_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TB_Bezugsdatum.MouseClick
        '================================================================================================================
        DatumIO = False
        TB_Bezugsdatum.BackColor = Color.White
        TB_Bezugsdatum.Focus()
    End Sub

    Private Sub TB_JahrIn_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TB_JahrIn.MouseClick
        '===================================================================================================================
        AlterJIO = False
        TB_JahrIn.BackColor = Color.White
        TB_JahrIn.Focus()
    End Sub

    Private Sub TB_MonatIn_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TB_MonatIn.MouseClick
        '====================================================================================================================
        AlterMIO = False
        TB_MonatIn.BackColor = Color.White
        TB_MonatIn.Focus()
    End Sub

    Private Sub TB_TagIn_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TB_TagIn.MouseClick
        '==================================================================================================================
        AlterTIO = False
        TB_TagIn.BackColor = Color.White
        TB_TagIn.Focus()
    End Sub

    Private Sub TB_Bezugsdatum_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_Bezugsdatum.MouseHover
        '===========================================================================================================================
        Dim Hint1 As String = ""
        ' Tooltips appear only when ShowHint is set; the reference date hint follows the calendar
        ' in use.
        If ShowHint = True Then
            Hint1 = Hint_GregVonBisDatum
            If JulGreg = True Then
                Hint1 = Hint_JulVonBisDatum
            End If

            MainForm.T_ToolTip.SetToolTip(Me.TB_Bezugsdatum, Hint1)
        End If
    End Sub
    Private Sub TB_JahrIn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrIn.MouseHover
        Dim Hint1 As String = ""
        If ShowHint = True Then
            Hint1 = Hint_Jahre_1
            MainForm.T_ToolTip.SetToolTip(TB_JahrIn, Hint1)
        End If
    End Sub

    Private Sub TB_MonatIn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_MonatIn.MouseHover
        Dim Hint1 As String = ""
        If ShowHint = True Then
            Hint1 = Hint_Monate_1
            MainForm.T_ToolTip.SetToolTip(TB_MonatIn, Hint1)

        End If
    End Sub

    Private Sub TB_TagIn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_TagIn.MouseHover
        Dim Hint1 As String = ""
        If ShowHint = True Then
            Hint1 = Hint_Tage_1
            MainForm.T_ToolTip.SetToolTip(TB_TagIn, Hint1)
        End If
    End Sub

    Private Sub RB_Monate_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB_Monate.MouseHover, RB_Wochen.MouseHover

        Dim Hint1 As String = ""
        If ShowHint = True Then
            ' Each radio button gets its own hint, since this handler serves both.
            If sender Is RB_Monate Then
                Hint1 = Hint_DatumRueck_1
                MainForm.T_ToolTip.SetToolTip(RB_Monate, Hint1)
            End If
            If sender Is RB_Wochen Then
                Hint1 = Hint_DatumRueck_2
                MainForm.T_ToolTip.SetToolTip(RB_Wochen, Hint1)
            End If
        End If
    End Sub

End Class

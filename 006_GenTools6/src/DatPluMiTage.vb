''' <summary>
''' A calendar form that shifts a date by a number of days, measures the span between two dates, and
''' converts between a date and a day number, in either the Julian or the Gregorian calendar. Each
''' of the three text boxes is confirmed with Enter: its KeyUp handler parses and checks the entry,
''' stores it in the Datum or TagN fields, sets the matching validity flag and calls CalcAll. Any
''' other key or a mouse click clears that flag again, so a calculation uses only values confirmed
''' since the last edit. Five mode buttons and the two calendar buttons also call CalcAll, which
''' clears the outputs and runs the calculation whose BN flag is set. Dates travel between the
''' handlers and the late-bound DLLObj as yyyymmdd integers, and all day arithmetic is done on the
''' numbers JuGrTage returns.
''' </summary>
Public Class DatPluMiTage

    ''' <summary>
    ''' Shown in the window title after a V, set in Load.
    ''' </summary>
    Public Readonly DatPluMiTageVers As String = "1.10"

    ''' <summary>
    ''' Declared As Object, so each call on it below is resolved at run time; this one instance
    ''' serves all plausibility checks and day-number conversions of the form.
    ''' </summary>
    Private DLLObj As Object = New CalendarDLL.CalendarDLL.CalFunc

    ''' <summary>
    ''' Validity flags for the three inputs: each is cleared by any keystroke or click in its box
    ''' and set only after Enter passes every check, and the calculation routines refuse to run
    ''' while the flag they need is cleared.
    ''' </summary>
    Private Datum1IO As Boolean ' Eingabe = i.O.
    Private Datum2IO As Boolean ' Eingabe = i.O.
    Private TagNIO As Boolean ' Eingabe = i.O.
    ''' <summary>
    ''' True after BN_Julian is clicked, False on load and after BN_Gregor; it picks JulPlausi or
    ''' GregPlausi and is passed to every day-number call.
    ''' </summary>
    Private JulGreg As Boolean '   Gregorianischer Kalender
    ''' <summary>
    ''' Mode flags: each of the five mode buttons sets exactly one of them to True, and CalcAll runs
    ''' the first one it finds set. Load starts with BNDat1Plus.
    ''' </summary>
    Private BNDat1Plus As Boolean
    Private BNDat1Minus As Boolean
    Private BNDat1InTagN As Boolean
    Private BNTagNInDat As Boolean
    Private BNDat2Dat1 As Boolean
    Private Datum1Jahr As Short
    Private Datum1Monat As Short
    Private Datum1Tag As Short
    Private Datum2Jahr As Short
    Private Datum2Monat As Short
    Private Datum2Tag As Short
    ''' <summary>
    ''' Dates packed as yyyymmdd, for example 15.03.2024 as 20240315, so for the non-negative years
    ''' accepted here comparing the integers orders the dates in time.
    ''' </summary>
    Private Datum1Int As Int32
    Private Datum2Int As Int32
    ''' <summary>
    ''' Day count typed by the user, or at load the span from today to 31 December.
    ''' </summary>
    Private TagNInt As Int32

    Private Sub DatPluMiTage_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is marked handled only when BeepOn is False; otherwise the keypress passes on
        ' unchanged.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then ' Ignoriere Taste <cr>
            If BeepOn = False Then
                e.Handled = True
                Exit Sub
            End If
        End If
    End Sub

    Private Sub DatPluMiTage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        JulGreg = False
        ' VB converts True to -1 and False to 0, so negating the flag gives index 0 for Gregorian
        ' and 1 for Julian into C_KalStil.
        L_JulGreg.Text = C_KalStil(-JulGreg)
        ' Defaults:  Datum1: Heute,  Dazu Tage: 0
        Dim TmpHDat As System.DateTime
        ' The first date defaults to today; for 15.03.2024 Datum1Int becomes 20240315.
        TmpHDat = Date.Today
        Datum1Jahr = TmpHDat.Year
        Datum1Monat = TmpHDat.Month
        Datum1Tag = TmpHDat.Day
        TB_Dat1Inp.Text = Datum1Tag.ToString("00") & "." & _
                          Datum1Monat.ToString("00") & "." & _
                          Convert.ToString(Datum1Jahr)
        Datum1Int = Datum1Jahr * 10000 + Datum1Monat * 100 + Datum1Tag
        Datum1IO = True
        ' Datum2: Standard GregorianEndDat
        Datum2Tag = 31
        Datum2Monat = 12
        Datum2Jahr = Datum1Jahr
        Datum2Int = Datum2Jahr * 10000 + Datum2Monat * 100 + Datum2Tag
        TB_Dat2Inp.Text = DatIntToStr(Datum2Jahr * 10000 + 1200 + 31, 1)
        Me.Text = DT_FormId & " V" & DatPluMiTageVers
        L_Header.Text = DT_Header
        Datum2IO = True

        ' The default day count is the difference of the two day numbers, the days left until year
        ' end: 291 from 15.03.2024 in the Gregorian calendar.
        Dim Tag As Int32 = DLLObj.JuGrTage(Datum2Jahr * 10000 + 1200 + 31, JulGreg)
        Dim Tag1 As Int32 = DLLObj.JuGrTage(Datum1Int, JulGreg)
        TagNInt = Tag - Tag1
        TB_TagNInp.Text = TagNInt.ToString
        TagNIO = True
        ' Start in plus mode, which the button colours set in the Shown handler must match.
        BNDat1Plus = True
        BNDat1Minus = False
        BNDat1InTagN = False
        BNTagNInDat = False
        BNDat2Dat1 = False
        MainForm.T_ToolTip.SetToolTip(TB_Dat1Inp, Hint_GregVonBisDatum)
        MainForm.T_ToolTip.SetToolTip(TB_Dat2Inp, Hint_GregVonBisDatum)
        MainForm.T_ToolTip.SetToolTip(TB_TagNInp, Hint_GregVonBisTage)
        Me.Icon = My.Resources.Wappen
        ' With these defaults Datum1 plus TagN lands on 31 December of the current year.
        CalcAll()
    End Sub

    Private Sub TB_Dat1Inp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_Dat1Inp.KeyUp
        Dim Ret As Int32
        Dim HStr As String
        Dim Tag, Monat, Jahr As Int16
        ' The flag is cleared before the Enter test, so every keystroke in the box invalidates
        ' Datum1 until Enter succeeds; the white background shows that unconfirmed state.
        Datum1IO = False ' Eingabe = n.i.O.
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""
        If e.KeyValue <> Keys.Enter Then
            TB_Dat1Inp.BackColor = Color.White
            Exit Sub
        End If
        ' <cr> = Fortsetzung
        HStr = TB_Dat1Inp.Text
        ' A negative return means the text could not be split into day, month and year.
        Ret = ZerlDatumString(HStr, Tag, Monat, Jahr)
        If Ret < 0 Then
            UserErr(L_Status, C_ErrInvalDatInp, "", 0)
            Exit Sub
        End If
        ' Plausi
        If JulGreg = True Then
            Ret = DLLObj.JulPlausi(Tag, Monat, Jahr)
        Else
            Ret = DLLObj.GregPlausi(Tag, Monat, Jahr)
        End If
        If Ret < 0 Then
            UserErr(L_Status, C_ErrInvalDatInp, "", 0)
            Exit Sub
        End If

        ' The fields take the new values before the range tests, so after a later failure they
        ' hold the rejected date while Datum1IO stays False, and the calculations then refuse it.
        Datum1Jahr = Jahr
        Datum1Monat = Monat
        Datum1Tag = Tag
        Datum1Int = Datum1Jahr * 10000 + Datum1Monat * 100 + Datum1Tag
        ' Accepted years run from 0 to MaxJuGrJahr - 1.
        If Datum1Jahr < 0 Or Datum1Jahr > MaxJuGrJahr - 1 Then
            UserErr(L_Status, C_Err31, "", 0)
            Exit Sub
        End If
        ' Test auf "vor Kalenderbeginn"
        If JulGreg = False Then
            If Datum1Int < GregKalBeginnDat Then
                UserErr(L_Status, C_ErrDatum, C_Err09, 0)
                Exit Sub
            End If
        End If
        Ret = 0 ' Alles in Ordnung
        TB_Dat1Inp.BackColor = TxtBoxInpColor
        Datum1IO = True
        TB_Dat1Inp.Focus()
        CalcAll()
    End Sub

    Private Sub TB_Dat2Inp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_Dat2Inp.KeyUp
        Dim Ret As Int32
        Dim Tag, Monat, Jahr As Int16
        Dim HStr As String
        ' Same sequence of parse, plausibility, range and calendar-start checks as the first date
        ' box, applied to Datum2.
        Datum2IO = False ' Eingabe = n.i.O.
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""
        If e.KeyValue <> Keys.Enter Then
            TB_Dat2Inp.BackColor = Color.White
            Exit Sub
        End If
        ' <cr> = Fortsetzung
        HStr = TB_Dat2Inp.Text
        Ret = ZerlDatumString(HStr, Tag, Monat, Jahr)
        If Ret < 0 Then
            UserErr(L_Status, C_ErrInvalDatInp, "", 0)
            Exit Sub
        End If
        ' Plausi
        If JulGreg = True Then
            Ret = DLLObj.JulPlausi(Tag, Monat, Jahr)
        Else
            Ret = DLLObj.GregPlausi(Tag, Monat, Jahr)
        End If
        If Ret < 0 Then
            UserErr(L_Status, C_ErrInvalDatInp, "", 0)
            Exit Sub
        End If
        Datum2Jahr = Jahr
        Datum2Monat = Monat
        Datum2Tag = Tag
        Datum2Int = Datum2Jahr * 10000 + Datum2Monat * 100 + Datum2Tag
        If Datum2Jahr < 0 Or Datum2Jahr > MaxJuGrJahr - 1 Then
            UserErr(L_Status, C_Err31, "", 0)
            Exit Sub
        End If
        ' Test auf "vor Kalenderbeginn"
        If JulGreg = False Then
            If Datum2Int < GregKalBeginnDat Then
                UserErr(L_Status, C_ErrDatum, C_Err09, 0)
                Exit Sub
            End If
        End If
        Ret = 0 ' Alles in Ordnung
        If JulGreg = True Then
            Ret = DLLObj.JulPlausi(Datum2Tag, Datum2Monat, Datum2Jahr)
        Else
            Ret = DLLObj.GregPlausi(Datum2Tag, Datum2Monat, Datum2Jahr)
        End If
        If Ret < 0 Then
            UserErr(L_Status, C_ErrInvalDatInp, "", 0)
            Exit Sub
        End If
        TB_Dat2Inp.BackColor = TxtBoxInpColor
        Datum2IO = True
        TB_Dat2Inp.Focus()
        CalcAll()
    End Sub

    Private Sub TB_TagNInp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_TagNInp.KeyUp
        Dim HStr As String
        ' Any keystroke invalidates the day count until Enter confirms it.
        TagNIO = False ' Eingabe = n.i.O.
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""
        If e.KeyValue <> Keys.Enter Then
            TB_TagNInp.BackColor = Color.White
            Exit Sub
        End If
        ' <cr> = Fortsetzung
        HStr = TB_TagNInp.Text
        Try
            ' The implicit String-to-Int32 conversion throws on text that is not a number, an
            ' empty box included, and the Catch reports it; zero and negative counts are accepted,
            ' so a negative count in plus mode moves the date backwards.
            TagNInt = HStr ' dann auf Int32
        Catch
            UserErr(L_Status, C_ErrInp, "", 0)
            Exit Sub
        End Try
        TagNIO = True
        TB_TagNInp.BackColor = TxtBoxInpColor
        TB_TagNInp.Focus()
        CalcAll()
    End Sub

    Private Sub BN_Gregor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BN_Gregor.Click
        ' Switching calendar does not reparse the stored dates; each calculation routine runs the
        ' new calendar's plausibility check on them again.
        JulGreg = False
        L_JulGreg.Text = C_KalStil(-JulGreg)
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""
        BN_Gregor.BackColor = BtnOnColor
        BN_Julian.BackColor = BtnOffColor
        MainForm.T_ToolTip.SetToolTip(TB_Dat1Inp, Hint_GregVonBisDatum)
        MainForm.T_ToolTip.SetToolTip(TB_Dat2Inp, Hint_GregVonBisDatum)
        MainForm.T_ToolTip.SetToolTip(TB_TagNInp, Hint_GregVonBisTage)
        CalcAll()
    End Sub


    Private Sub BN_Julian_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BN_Julian.Click
        JulGreg = True
        L_JulGreg.Text = C_KalStil(-JulGreg)
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""
        BN_Julian.BackColor = BtnOnColor
        BN_Gregor.BackColor = BtnOffColor
        MainForm.T_ToolTip.SetToolTip(TB_Dat1Inp, Hint_JulVonBisDatum)
        MainForm.T_ToolTip.SetToolTip(TB_Dat2Inp, Hint_JulVonBisDatum)
        MainForm.T_ToolTip.SetToolTip(TB_TagNInp, Hint_JulVonBisTage)
        CalcAll()
    End Sub

    ''' <summary>
    ''' Each mode button lights itself, dims the other four and sets only its own flag, so exactly
    ''' one mode is active when CalcAll runs.
    ''' </summary>
    Private Sub BN_Dat1MTage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BN_Dat1MTage.Click
        BN_Dat1PTage.BackColor = BtnOffColor
        BN_Dat1MTage.BackColor = BtnOnColor
        BN_Dat2MDat1.BackColor = BtnOffColor
        BN_Dat1InTag.BackColor = BtnOffColor
        BN_TagNoInDat.BackColor = BtnOffColor
        BNDat1Plus = False
        BNDat1Minus = True
        BNDat1InTagN = False
        BNTagNInDat = False
        BNDat2Dat1 = False
        CalcAll()
    End Sub

    Private Sub BN_Dat1PTage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BN_Dat1PTage.Click
        BN_Dat1PTage.BackColor = BtnOnColor
        BN_Dat1MTage.BackColor = BtnOffColor
        BN_Dat2MDat1.BackColor = BtnOffColor
        BN_Dat1InTag.BackColor = BtnOffColor
        BN_TagNoInDat.BackColor = BtnOffColor
        BNDat1Plus = True
        BNDat1Minus = False
        BNDat1InTagN = False
        BNTagNInDat = False
        BNDat2Dat1 = False
        CalcAll()
    End Sub

    Private Sub BN_Dat2MDat1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BN_Dat2MDat1.Click
        BN_Dat1PTage.BackColor = BtnOffColor
        BN_Dat1MTage.BackColor = BtnOffColor
        BN_Dat2MDat1.BackColor = BtnOnColor
        BN_Dat1InTag.BackColor = BtnOffColor
        BN_TagNoInDat.BackColor = BtnOffColor
        BNDat1Plus = False
        BNDat1Minus = False
        BNDat1InTagN = False
        BNTagNInDat = False
        BNDat2Dat1 = True
        CalcAll()
    End Sub

    Private Sub BN_DatInTag_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BN_Dat1InTag.Click
        BN_Dat1PTage.BackColor = BtnOffColor
        BN_Dat1MTage.BackColor = BtnOffColor
        BN_Dat2MDat1.BackColor = BtnOffColor
        BN_Dat1InTag.BackColor = BtnOnColor
        BN_TagNoInDat.BackColor = BtnOffColor
        BNDat1Plus = False
        BNDat1Minus = False
        BNDat1InTagN = True
        BNTagNInDat = False
        BNDat2Dat1 = False
        CalcAll()
    End Sub

    Private Sub BN_TagNoInDat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BN_TagNoInDat.Click
        BN_Dat1PTage.BackColor = BtnOffColor
        BN_Dat1MTage.BackColor = BtnOffColor
        BN_Dat2MDat1.BackColor = BtnOffColor
        BN_Dat1InTag.BackColor = BtnOffColor
        BN_TagNoInDat.BackColor = BtnOnColor
        BNDat1Plus = False
        BNDat1Minus = False
        BNDat1InTagN = False
        BNTagNInDat = True
        BNDat2Dat1 = False
        CalcAll()
    End Sub

    ''' <summary>
    ''' All outputs and the status are cleared first, so a failed check leaves the output boxes
    ''' empty; the flags are then tested in fixed order and only the first set one runs.
    ''' </summary>
    Private Sub CalcAll()
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""
        TB_DatumOut.Text = ""
        TB_JaMoTaOut.Text = ""
        TB_TagNOut.Text = ""
        If BNDat1Plus = True Then
            Datum1PMTage(1)        ' plus
            Exit Sub
        End If
        If BNDat1Minus = True Then
            Datum1PMTage(0)        ' minus
            Exit Sub
        End If
        If BNDat1InTagN = True Then
            Datum1InTage()
            Exit Sub
        End If
        If BNTagNInDat = True Then
            TagNInDatum()
            Exit Sub
        End If
        If BNDat2Dat1 = True Then
            Datum2MinusDatum1()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Shifts Datum1 by TagN days through its day number: 0 subtracts, any other PlusMinusSW adds.
    ''' Example in the Gregorian calendar: 15.03.2024 plus 20 gives 04.04.2024, minus 20 gives
    ''' 24.02.2024.
    ''' </summary>
    Private Sub Datum1PMTage(ByVal PlusMinusSW As Byte)
        Dim Out1Int, Out2Int, Ret As Int32
        If Datum1IO = False Then
            UserErr(L_Status, C_ErrInvalDate, "", 0)
            TB_Dat1Inp.Focus()
            Exit Sub
        End If
        ' Checked again here because the calendar may have been switched since the date was
        ' confirmed.
        If JulGreg = True Then
            Ret = DLLObj.JulPlausi(Datum1Tag, Datum1Monat, Datum1Jahr)
        Else
            Ret = DLLObj.GregPlausi(Datum1Tag, Datum1Monat, Datum1Jahr)
        End If
        If Ret < 0 Then
            UserErr(L_Status, C_ErrInvalDatInp, "", 0)
            TB_Dat1Inp.Focus()
            Exit Sub
        End If
        If TagNIO = False Then
            UserErr(L_Status, C_ErrInvalDay, "", 0)
            TB_TagNInp.Focus()
            Exit Sub
        End If
        Out1Int = DLLObj.JuGrTage(Datum1Int, JulGreg)
        If PlusMinusSW = 0 Then
            Out2Int = Out1Int - TagNInt   ' -
        Else
            Out2Int = Out1Int + TagNInt   ' +
        End If
        ' A negative return from the conversion back to a date is treated as failure and reported
        ' as DT_Err02.
        Ret = DLLObj.JuGrTageDatum(Out2Int, JulGreg)
        If Ret < 0 Then
            UserErr(L_Status, DT_Err02, "", 0)
            Exit Sub
        End If
        TB_DatumOut.Text = DatIntToStr(Ret, 2)
    End Sub

    ''' <summary>
    ''' Shows the day number of Datum1 in the selected calendar, after the same validity and
    ''' plausibility checks as the shift.
    ''' </summary>
    Private Sub Datum1InTage()
        Dim Ret As Int32
        If Datum1IO = True Then
            If JulGreg = True Then
                Ret = DLLObj.JulPlausi(Datum1Tag, Datum1Monat, Datum1Jahr)
            Else
                Ret = DLLObj.GregPlausi(Datum1Tag, Datum1Monat, Datum1Jahr)
            End If                                   ' 1. Datum plausibel ?
            If Ret < 0 Then
                UserErr(L_Status, C_ErrInvalDatInp, "", 0)
                TB_Dat1Inp.Focus()
                Exit Sub
            End If
        Else
            UserErr(L_Status, C_ErrInvalDate, "", 0)
            TB_Dat1Inp.Focus()
            Exit Sub
        End If
        TB_TagNOut.Text = DLLObj.JuGrTage(Datum1Int, JulGreg).ToString
    End Sub

    ''' <summary>
    ''' The reverse of Datum1InTage: TagN is read as a day number and its date is shown; the date
    ''' inputs are not used.
    ''' </summary>
    Private Sub TagNInDatum()
        Dim Ret As Int32
        If TagNIO = False Then
            UserErr(L_Status, C_ErrInvalDay, "", 0)
            TB_TagNInp.Focus()
            Exit Sub
        End If
        Ret = DLLObj.JuGrTageDatum(TagNInt, JulGreg)
        If Ret < 0 Then
            UserErr(L_Status, DT_Err02, "", 0)
            TB_TagNInp.Focus()
            Exit Sub
        End If
        TB_DatumOut.Text = DatIntToStr(Ret, 2)
    End Sub

    ''' <summary>
    ''' Gives the span from Datum1 to Datum2 both as a day count and as years / months / days, after
    ''' validating both dates; Datum2 must not lie before Datum1.
    ''' </summary>
    Private Sub Datum2MinusDatum1()
        Dim Out1Int, Out2Int, Ret, OutDiff As Int32
        Dim DiffJa, DiffMo, DiffTa As Int16
        Dim Dum01 As Short
        If Datum1IO = True Then
            If JulGreg = True Then
                Ret = DLLObj.JulPlausi(Datum1Tag, Datum1Monat, Datum1Jahr)
            Else
                Ret = DLLObj.GregPlausi(Datum1Tag, Datum1Monat, Datum1Jahr)
            End If                                   ' 1. Datum plausibel ?
            If Ret < 0 Then
                UserErr(L_Status, C_ErrInvalDatInp, "", 0)
                TB_Dat1Inp.Focus()
                Exit Sub
            End If
        Else
            UserErr(L_Status, C_ErrInvalDate, "", 0)
            TB_Dat1Inp.Focus()
            Exit Sub
        End If
        If Datum2IO = True Then
            If JulGreg = True Then
                Ret = DLLObj.JulPlausi(Datum2Tag, Datum2Monat, Datum2Jahr)
            Else
                Ret = DLLObj.GregPlausi(Datum2Tag, Datum2Monat, Datum2Jahr)
            End If                                   ' 2. Datum plausibel ?
            If Ret < 0 Then
                UserErr(L_Status, C_ErrInvalDatInp, "", 0)
                TB_Dat2Inp.Focus()
                Exit Sub
            End If
        Else
            UserErr(L_Status, C_ErrInvalDate, "", 0)
            TB_Dat2Inp.Focus()
            Exit Sub
        End If
        Out1Int = DLLObj.JuGrTage(Datum1Int, JulGreg)  ' Tagesnr. Datum 1
        Out2Int = DLLObj.JuGrTage(Datum2Int, JulGreg)  ' Tagesnr. Datum 2
        ' A negative difference stops with question marks in the Ja/Mo/Ta box and DT_Err03,
        ' leaving the day count box empty.
        OutDiff = Out2Int - Out1Int   ' Differenz
        If OutDiff < 0 Then
            TB_JaMoTaOut.Text = "??? / ?? / ??"
            UserErr(L_Status, DT_Err03, "", 0)
            Exit Sub
        End If
        TB_TagNOut.Text = OutDiff.ToString
        DiffJa = 0
        DiffMo = 0
        DiffTa = 0
        ' Copies, so the borrowing below does not alter the stored Datum2.
        Dim Jahr2 As Short = Datum2Jahr
        Dim Monat2 As Short = Datum2Monat
        Dim Tag2 As Short = Datum2Tag
        ' Borrows a month when Datum2's day is smaller. Example: 15.11.2023 to 10.02.2024 steps
        ' back to January and, with 31 days returned, Tag2 becomes 41. A month shorter than
        ' Datum1's day counts as reaching that day: 31.01. to 01.03.2024 gives 0 / 1 / 1.
        If Tag2 < Datum1Tag Then
            Monat2 -= 1
            ' Stepping back from January wraps to December of the previous year.
            If Monat2 = 0 Then        ' -1 ?
                Monat2 = 12
                Jahr2 -= 1
            End If
            Dum01 = DLLObj.JuGrMonatsTage(Monat2, Jahr2, JulGreg)
            Tag2 += Math.Max(Dum01, Datum1Tag)
        End If
        ' Borrows a year when the remaining month lies before Datum1's month; continuing the
        ' example above, January 2024 becomes month 13 of 2023 and the result reads 0 / 2 / 26.
        If Monat2 < Datum1Monat Then
            Monat2 += 12
            Jahr2 -= 1
        End If
        ' Out: Ja/Mo/Ta
        DiffJa = Jahr2 - Datum1Jahr
        DiffMo = Monat2 - Datum1Monat
        DiffTa = Tag2 - Datum1Tag
        TB_JaMoTaOut.Text = DiffJa.ToString & " / " & DiffMo.ToString & " / " & DiffTa.ToString
    End Sub

    Private Sub TB_Dat1Inp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_Dat1Inp.MouseClick
        ' A click marks the entry unconfirmed without recomputing, so the last output stays
        ' visible until the next CalcAll, which then reports the date as invalid unless Enter was
        ' pressed again.
        Datum1IO = False ' Eingabe = n.i.O.
        TB_Dat1Inp.BackColor = Color.White
        TB_Dat1Inp.Focus()
    End Sub

    Private Sub TB_Dat2Inp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_Dat2Inp.MouseClick
        Datum2IO = False ' Eingabe = n.i.O.
        TB_Dat2Inp.BackColor = Color.White
        TB_Dat2Inp.Focus()
    End Sub

    Private Sub TB_TagNInp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_TagNInp.MouseClick
        TagNIO = False ' Eingabe = n.i.O.
        TB_TagNInp.BackColor = Color.White
        TB_TagNInp.Focus()
    End Sub

    Private Sub TB_Dat1Inp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_Dat1Inp.MouseHover
        Dim Hint As String = ""
        ' With hints off, the tooltip already assigned at load or by the calendar buttons stays as
        ' it is.
        If ShowHint = False Then Exit Sub
        Hint = Hint_GregVonBisDatum
        If JulGreg = True Then
            Hint = Hint_JulVonBisDatum
        End If
        MainForm.T_ToolTip.SetToolTip(TB_Dat1Inp, Hint)
    End Sub

    Private Sub TB_Dat2Inp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_Dat2Inp.MouseHover
        Dim Hint As String = ""
        If ShowHint = False Then Exit Sub
        Hint = Hint_GregVonBisDatum
        If JulGreg = True Then
            Hint = Hint_JulVonBisDatum
        End If
        MainForm.T_ToolTip.SetToolTip(TB_Dat2Inp, Hint)
    End Sub

    Private Sub TB_TagNInp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_TagNInp.MouseHover
        Dim Hint As String = ""
        If ShowHint = False Then Exit Sub
        Hint = Hint_GregVonBisTage
        If JulGreg = True Then
            Hint = Hint_JulVonBisTage
        End If
        MainForm.T_ToolTip.SetToolTip(TB_TagNInp, Hint)
    End Sub

    Private Sub DatPluMiTage_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Captions and colours are set here, after Load; the highlighted buttons reflect Load's
        ' defaults of Gregorian and plus mode and have to be kept in step with them.
        BN_Gregor.BackColor = BtnOnColor
        BN_Julian.BackColor = BtnOffColor
        BN_Gregor.Text = C_GregBtn
        BN_Julian.Text = C_JulBtn
        L_Dat1Inp.Text = DT_Dat1Inp
        L_Dat2Inp.Text = DT_Dat2Inp
        L_TagNInp.Text = DT_TagNInp
        L_DatumOut.Text = DT_DatumOut
        L_JaMoTaOut.Text = DT_JaMoTaOut
        L_TagNOut.Text = DT_TagNOut
        BN_Dat1PTage.Text = DT_BNDat1POut
        BN_Dat1MTage.Text = DT_BNDat1MTage
        BN_Dat2MDat1.Text = DT_BNDat2MDat1
        BN_Dat1InTag.Text = DT_BNDat1InTag
        BN_TagNoInDat.Text = DT_BNTagNoInDat
        GB_DatTagInp.Text = DT_GBDatTagInp
        BN_Dat1PTage.BackColor = BtnOnColor
        BN_Dat1MTage.BackColor = BtnOffColor
        BN_Dat2MDat1.BackColor = BtnOffColor
        BN_Dat1InTag.BackColor = BtnOffColor
        BN_TagNoInDat.BackColor = BtnOffColor
        L_JulGreg.BackColor = TxtBoxOutColor
        TB_Dat1Inp.BackColor = TxtBoxInpColor
        TB_Dat2Inp.BackColor = TxtBoxInpColor
        TB_TagNInp.BackColor = TxtBoxInpColor
        TB_DatumOut.BackColor = TxtBoxOutColor
        TB_JaMoTaOut.BackColor = TxtBoxOutColor
        TB_TagNOut.BackColor = TxtBoxOutColor
        TB_Dat1Inp.Focus()
    End Sub

End Class

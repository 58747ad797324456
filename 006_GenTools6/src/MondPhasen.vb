''' <summary>
''' Shows the date and time of the four moon phases near a chosen month and year, and the number of
''' the new moon's lunation in several numbering schemes. The year is typed into a text box and
''' takes effect on Enter, the month comes from a list, and two buttons choose Julian or Gregorian
''' reckoning. Each path builds the fractional year InpDatumAstro and passes it to CalcAllMoons,
''' which queries the calendar DLL once per phase and fills the output boxes. The JahrInValid flag
''' is cleared whenever the year box is touched and set only after a validated Enter, and it blocks
''' recalculation in the other handlers. The week buttons shift the reference date by 29 days
''' through the DLL's day-number conversion.
''' </summary>
Public Class MondPhasen
    Inherits System.Windows.Forms.Form

    Public ReadOnly MondPhasenVers As String = "1.20"

    ''' <summary>
    ''' Declared As Object, so every DLLObj call is late-bound, resolved at run time, and its result
    ''' is converted implicitly to the receiving variable's type.
    ''' </summary>
    Dim DLLObj As Object = New CalendarDLL.CalendarDLL.CalFunc
    ''' <summary>
    ''' True means Julian mode. C_KalStil(-JulGreg) relies on VB's True = -1, so Julian picks index
    ''' 1 and Gregorian index 0.
    ''' </summary>
    Dim JulGreg As Boolean
    ' Datum als Astrozeit
    Dim InpDatumAstro As Double
    Dim JahrInValid As Boolean

    Dim TagIn, MonatIn, JahrIn As Short

    ''' <summary>
    ''' Day number that the new moon's day number is measured from when counting lunations in
    ''' CalcAndOut.
    ''' </summary>
    Const TagNoLuna1Brown As Integer = 2423437
    Const MondMonat As Double = 29.53059
    ''' <summary>
    ''' Subtracted from the Brown count to get the Meeus count. The three constants below are added
    ''' to that Meeus count.
    ''' </summary>
    Const MeeusPlus As Integer = 953
    Const IslamPlus As Integer = 17038
    Const GoldsteinPlus As Integer = 37105
    Const HebrPlus As Integer = 71234

    Private Sub MondPhasen_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        '    Beep bei Enter unterdrücken
        If e.KeyChar = System.Convert.ToChar(Keys.Enter) AndAlso Not (BeepOn) Then e.Handled = True

    End Sub

    Private Sub MondPhasen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.Wappen

        Me.Text = MP_FormId + " V" + MondPhasenVers

        Dim DiAk As Date = Date.Today

        JahrIn = DiAk.Year
        MonatIn = DiAk.Month
        ' Day 15 places the reference date in mid-month for the phase search.
        TagIn = 15

        For I As Integer = 0 To C_MonatsNameL.Length - 1 Step 1
            Me.LB_Monate.Items.Add(C_MonatsNameL(I))
        Next

        ' Selecting the month raises SelectedIndexChanged, but JahrInValid is still False at that
        ' point, so that handler skips the calculation and the explicit call below does it.
        LB_Monate.SelectedIndex = MonatIn - 1

        JulGreg = False
        JahrInValid = True
        TB_Bezugsdatum.Text = JahrIn.ToString
        TB_Bezugsdatum.BackColor = TxtBoxInpColor

        ' Year plus a fraction: the day count from SuMoTage for the months before MonatIn, plus
        ' the day, divided by 366.
        InpDatumAstro = JahrIn + (SuMoTage(MonatIn - 1) + TagIn) / 366

        CalcAllMoons(InpDatumAstro)

        PB_Neumond.Image = My.Resources.Neumond
        PB_Vollmond.Image = My.Resources.Vollmond
        PB_Ab4Mond.Image = My.Resources.Ab4Mond
        PB_Zu4Mond.Image = My.Resources.Zu4Mond

    End Sub

    Private Sub TB_Bezugsdatum_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_Bezugsdatum.KeyUp

        ' Any key in the year box makes the year invalid until Enter validates it, so month and
        ' calendar changes stop recalculating meanwhile.
        JahrInValid = False

        If Not (e.KeyValue = Keys.Enter) Then
            TB_Bezugsdatum.BackColor = System.Drawing.Color.White
            Exit Sub
        End If

        L_Status.BackColor = System.Drawing.SystemColors.Control : L_Status.Text = ""

        ' Eingabe in eine Zahl konvertieren
        Dim s1 As String = TB_Bezugsdatum.Text
        Dim JahrHilf As Short
        ' TryParse rejects empty text and values outside Short before any range check runs.
        If Not Short.TryParse(s1, JahrHilf) Then
            UserErr(L_Status, C_ErrInvalDatInp, "", 0)
            Exit Sub
        End If
        JahrIn = JahrHilf

        ' Statt am 15 hier immer 1 im Monat, dann werden alle Monde 
        ' angezeigt, die im/am Monat abgehen
        TagIn = 15

        ' yyyymmdd integer for the first of the month, compared numerically with the limits. For
        ' example, 2024 and March give 20240301.
        Dim DatumHilf As Integer = JahrIn * 10000 + MonatIn * 100 + 1

        ' Julian mode allows MinMondDat to MaxMondDat, while Gregorian mode starts at
        ' MondCalcMinDatGreg instead.
        If JulGreg AndAlso (DatumHilf < MinMondDat Or DatumHilf > MaxMondDat) Then
            UserErr(L_Status, MP_Err03, "", 0)
            Exit Sub
        ElseIf Not JulGreg AndAlso (DatumHilf < MondCalcMinDatGreg Or DatumHilf > MaxMondDat) Then
            UserErr(L_Status, MP_Err01, "", 0)
            Exit Sub
        End If

        Dim Res As Short = 0
        If JulGreg Then
            ' A negative plausibility result from the DLL rejects the date.
            Res = DLLObj.JulPlausi(TagIn, MonatIn, JahrIn)
        Else
            Res = DLLObj.GregPlausi(TagIn, MonatIn, JahrIn)
        End If

        If Res < 0 Then
            UserErr(L_Status, C_ErrInvalDatInp, "", 0)
            Exit Sub
        End If

        JahrInValid = True

        TB_Bezugsdatum.BackColor = TxtBoxInpColor

        ' Normale Button-Farbe jetzt setzen
        BN_MinWochen.BackColor = BtnOffColor
        BN_PlusWochen.BackColor = BtnOffColor
        InpDatumAstro = JahrIn + (SuMoTageS(MonatIn - 1) + TagIn) / 366

        ' Julian (True = -1) shows C_KalStil(1) and Gregorian shows C_KalStil(0).
        L_GregJul.Text = C_KalStil(-JulGreg)

        CalcAllMoons(InpDatumAstro)

    End Sub

    Private Sub BN_Julian_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Julian.Click

        JulGreg = True
        MainForm.T_ToolTip.SetToolTip(TB_Bezugsdatum, Hint_JulMondVal)

        L_Status.BackColor = System.Drawing.SystemColors.Control : L_Status.Text = ""

        BN_Gregor.BackColor = BtnOffColor : BN_Julian.BackColor = BtnOnColor

        ' Results are recomputed only for a year that passed validation. Otherwise the stale
        ' output stays and an error is shown.
        If JahrInValid Then
            CalcAllMoons(InpDatumAstro)
        Else
            UserErr(L_Status, C_ErrInvalDate, "", 0)
            Exit Sub
        End If

        L_GregJul.Text = C_KalStil(-JulGreg)

    End Sub

    Private Sub BN_Gregor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Gregor.Click

        JulGreg = False
        MainForm.T_ToolTip.SetToolTip(TB_Bezugsdatum, Hint_GregMondVal)

        L_Status.BackColor = System.Drawing.SystemColors.Control : L_Status.Text = ""

        BN_Gregor.BackColor = BtnOnColor : BN_Julian.BackColor = BtnOffColor

        Dim Datum As Integer = JahrIn * 10000 + MonatIn * 100 + TagIn

        ' Checks the full yyyymmdd date, including the current TagIn, against the earliest date
        ' allowed for Gregorian calculation.
        If Datum < MondCalcMinDatGreg Then
            UserErr(L_Status, MP_Err01, "", 0)
            Exit Sub
        End If

        If JahrInValid Then
            CalcAllMoons(InpDatumAstro)
        Else
            UserErr(L_Status, C_ErrInvalDate, "", 0)
            Exit Sub
        End If

        L_GregJul.Text = C_KalStil(-JulGreg)

    End Sub

    Private Sub LB_Monate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_Monate.SelectedIndexChanged

        L_Status.BackColor = System.Drawing.SystemColors.Control : L_Status.Text = ""

        Me.MonatIn = Me.LB_Monate.SelectedIndex + 1

        ' Rebuilds the fractional year for the new month with the current TagIn, which may be 15
        ' or the day left by a week step.
        InpDatumAstro = JahrIn + (SuMoTage(MonatIn - 1) + TagIn) / 366

        If JahrInValid Then CalcAllMoons(InpDatumAstro)

    End Sub

    Private Sub BN_MinWochen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_MinWochen.Click
        BN_MinWochen.BackColor = BtnOnColor
        BN_PlusWochen.BackColor = BtnOffColor
        Plus_Min_Button(sender)
    End Sub

    Private Sub BN_PlusWochen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_PlusWochen.Click
        BN_MinWochen.BackColor = BtnOffColor
        BN_PlusWochen.BackColor = BtnOnColor
        Plus_Min_Button(sender)
    End Sub

    ''' <summary>
    ''' Shared by both step buttons, which tells them apart by comparing Sender with each button.
    ''' </summary>
    Private Sub Plus_Min_Button(ByVal Sender As Object)

        L_Status.BackColor = System.Drawing.SystemColors.Control : L_Status.Text = ""

        If Not (JahrInValid) Then
            UserErr(L_Status, C_ErrInvalDate, "", 0)
            Exit Sub
        End If

        Dim DatumHilf As Integer = JahrIn * 10000 + MonatIn * 100 + TagIn

        ' Stepping back is refused once the date is below MinMondDat, or in Gregorian mode below
        ' MondCalcMinDatGreg. Stepping forward is refused at or after MaxMondDat.
        If DatumHilf < MinMondDat And Sender Is BN_MinWochen Then
            UserErr(L_Status, MP_Err03, "", 0)
            Exit Sub
        ElseIf Not JulGreg AndAlso (DatumHilf < MondCalcMinDatGreg) And Sender Is BN_MinWochen Then
            UserErr(L_Status, MP_Err01, "", 0)
            Exit Sub

        ElseIf DatumHilf >= MaxMondDat And Sender Is BN_PlusWochen Then
            UserErr(L_Status, MP_Err03, "", 0) : Exit Sub
        End If

        ' Tage addieren/subtrahieren
        ' Erst Datum in eine Tageszahl umrechnen,
        ' dann Tage addieren/subtrahieren.
        Dim S_Res, L_Res As Integer : S_Res = 0

        ' A negative result from JuGrTage or JuGrTageDatum is reported as an internal error, but
        ' execution continues.
        S_Res = DLLObj.JuGrTage(DatumHilf, JulGreg)
        If S_Res < 0 Then InternErr(Me, C_Err05, MP_Err07, MP_Err04 + S_Res.ToString, False)

        ' Eine Lunation = 29.53059 Tage => 29 Tage hier addieren bzw. subtrahieren
        If Sender Is BN_PlusWochen Then S_Res += 29
        ' S_Res wird hier kleiner im Datum, d.h. zurück im Monat
        If Sender Is BN_MinWochen Then S_Res -= 29

        L_Res = DLLObj.JuGrTageDatum(S_Res, JulGreg)
        If L_Res < 0 Then InternErr(Me, C_Err05, MP_Err08, MP_Err04 + L_Res.ToString, False)

        ' TagIn now holds the shifted day instead of 15. A later month change or Enter keeps or
        ' resets it accordingly.
        DatIntToTMJ(L_Res, TagIn, MonatIn, JahrIn)

        TB_Bezugsdatum.Text = JahrIn.ToString

        ' Changing the selection raises SelectedIndexChanged, which already recalculates because
        ' the year is valid, so the lines below repeat that work.
        LB_Monate.SelectedIndex = MonatIn - 1

        InpDatumAstro = JahrIn + (SuMoTage(MonatIn - 1) + TagIn) / 366

        CalcAllMoons(InpDatumAstro)

    End Sub

    ''' <summary>
    ''' Codes 1 to 4 select NeuMond, Zu4Mond, VollMond and Ab4Mond in that order.
    ''' </summary>
    Private Sub CalcAllMoons(ByVal IDA As Double)
        CalcAndOut(IDA, 1)
        CalcAndOut(IDA, 2)
        CalcAndOut(IDA, 3)
        CalcAndOut(IDA, 4)
    End Sub

    Private Sub CalcAndOut(ByVal DD As Double, ByVal WhichMoon As Byte)

        Dim MeeusHilf As Object
        Dim xhilf As Double

        Dim dhilf As String

        Dim GanzeMin As Short

        Dim Zeit As Double

        Dim LTage As Integer
        Dim ZeitInStd As Short

        Dim StringD As String
        Dim StringU As String

        Dim TagNeuMond, MonatNeuMond, JahrNeuMond As Short

        Select Case WhichMoon
            Case 1
                Zeit = DLLObj.NeuMond(DD)
            Case 2
                Zeit = DLLObj.Zu4Mond(DD)
            Case 3
                Zeit = DLLObj.VollMond(DD)
            Case 4
                Zeit = DLLObj.Ab4Mond(DD)
        End Select

        ' Zeit is a day number with a fractional time of day. A negative value from the DLL is
        ' reported, and formatting still proceeds.
        If Zeit < 0 Then InternErr(Me, C_Err05, MP_Err05, MP_Err04 + WhichMoon.ToString, False)

        ' Um 12:00 Mittag bzw. Mitternacht aufzprunden
        Zeit = Zeit + 0.5

        ' Bei Tageswechsel, z.B. von 21.11 05 nach 22.11 0005
        ' muss Zeit hier zurück gesetzt werden
        LTage = Int(Zeit)

        xhilf = Zeit - LTage
        ' A fraction within half a minute of midnight (about 0.99965 or more) would round to
        ' 24:00, so it moves to 00:00 of the next day.
        If xhilf * 1440 + 0.5 >= 1440 Then LTage += 1 : xhilf = 0
        Dim DatumHilf As Integer = DLLObj.JuGrTageDatum(LTage, JulGreg)
        If DatumHilf < 0 Then InternErr(Me, C_Err05, MP_Err06, MP_Err04 + DatumHilf.ToString, False)

        dhilf = DatIntToStr(DatumHilf, 2)

        ' Continuing the example, 0.3 × 24 = 7.2 gives hour 7, then 0.2 × 60 + 0.5 = 12.5
        ' truncates to minute 12, shown as "07:12".
        xhilf = xhilf * 24
        ZeitInStd = Int(xhilf)
        xhilf = (xhilf - ZeitInStd) * 60 + 0.5

        GanzeMin = Int(xhilf)
        ' A minute that rounds up to 60 carries into the hour.
        If GanzeMin = 60 Then GanzeMin = 0 : ZeitInStd += 1

        StringD = " " + dhilf
        StringU = " " + ZeitInStd.ToString("00") + ":" + GanzeMin.ToString("00") + MP_Uhr

        ' jetzt String in den Out-Variablen eintragen
        ' & dann noch abzählen wieviele Lunationen bisher vergangen sind

        If WhichMoon = 1 Then
            DatIntToTMJ(DatumHilf, TagNeuMond, MonatNeuMond, JahrNeuMond)

            ' Braun´s Tag-Nr.
            Dim BraunNeuMondTg As Integer = DLLObj.JuGrTage(JahrNeuMond * 10000 + MonatNeuMond * 100 + TagNeuMond, JulGreg)
            ' Aktuelle Lunations-Nr.
            ' um 0.5 werte ab 0.5 (13 Aug. 1987, 18:41) hoch, d.h. einfach aufrunden
            xhilf = Math.Round((BraunNeuMondTg - TagNoLuna1Brown) / MondMonat)
            xhilf = Int(xhilf + 1)

            L_Brown.Text = xhilf.ToString
            ' MeeusHilf is an Object, so the additions below and the assignments to Text use
            ' late-bound numeric and string conversion. For example, Brown 1250 gives Meeus 297
            ' and Islam 297 + 17038 = 17335.
            MeeusHilf = xhilf - MeeusPlus
            L_Meeus.Text = MeeusHilf
            L_Hebr.Text = MeeusHilf + HebrPlus
            L_Goldstein.Text = MeeusHilf + GoldsteinPlus
            L_Islam.Text = MeeusHilf + IslamPlus
            TB_NeumondOutD.Text = StringD
            TB_NeuMondOutU.Text = StringU

        ElseIf WhichMoon = 2 Then
            TB_Zu4MondOutD.Text = StringD
            TB_Zu4MondOutU.Text = StringU
        ElseIf WhichMoon = 3 Then
            TB_VollMondOutD.Text = StringD
            TB_VollMondOutU.Text = StringU

        ElseIf WhichMoon = 4 Then
            TB_Ab4MondOutD.Text = StringD
            TB_Ab4MondOutU.Text = StringU
        End If

    End Sub

    Private Sub TB_Bezugsdatum_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_Bezugsdatum.MouseClick
        ' Clicking the box invalidates the year just as typing does, so recalculation waits for
        ' Enter.
        JahrInValid = False
        TB_Bezugsdatum.BackColor = System.Drawing.Color.White
        TB_Bezugsdatum.Focus()
    End Sub

    Private Sub L_Brown_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles L_Brown.MouseHover
        MainForm.T_ToolTip.SetToolTip(L_Brown, Hint_MoPh_Brown)
    End Sub

    Private Sub L_Goldstein_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles L_Goldstein.MouseHover
        MainForm.T_ToolTip.SetToolTip(L_Goldstein, Hint_MoPh_Goldstein)
    End Sub

    Private Sub L_Hebr_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles L_Hebr.MouseHover
        MainForm.T_ToolTip.SetToolTip(L_Hebr, Hint_MoPh_Hebr)
    End Sub

    Private Sub L_Islam_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles L_Islam.MouseHover
        MainForm.T_ToolTip.SetToolTip(L_Islam, Hint_MoPh_Islam)
    End Sub

    Private Sub L_Meeus_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L_Meeus.MouseHover
        MainForm.T_ToolTip.SetToolTip(L_Meeus, Hint_MoPh_Meeus)
    End Sub

    Private Sub TB_Bezugsdatum_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Bezugsdatum.MouseHover

        ' With hints switched off, this returns before any tooltip is set.
        Dim ToolTipText As String = "" : If Not ShowHint Then Exit Sub

        ToolTipText = Hint_GregMondVal : If JulGreg Then ToolTipText = Hint_JulMondVal

        MainForm.T_ToolTip.SetToolTip(TB_Bezugsdatum, ToolTipText)

    End Sub

    Private Sub MondPhasen_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        L_Header.Text = MP_Header

        BN_Gregor.Text = C_GregBtn
        BN_Julian.Text = C_JulBtn

        L_Header.Text = MP_Header
        ' The status label starts as a hint in ReadmeBoxColor, and every other handler resets it
        ' to the Control color and an empty text.
        L_Status.Text = MP_HintZeit : L_Status.BackColor = ReadmeBoxColor

        ' Julianisch oder Gregorianisch ??
        L_GregJul.Text = C_KalStil(-JulGreg)

        BN_MinWochen.Text = MP_MinWochen
        BN_PlusWochen.Text = MP_PlusWochen

        L_Bezugsdatum.Text = MP_Bezugsdatum

        L_Neumond.Text = MP_Neumond
        L_Zu4Mond.Text = MP_Zu4Mond
        L_Vollmond.Text = MP_Vollmond
        L_Ab4Mond.Text = MP_Ab4Mond

        L_BrownName.Text = MP_BrownName
        L_MeeusName.Text = MP_MeeusName
        L_GoldsteinName.Text = MP_GoldsteinName
        L_IslamName.Text = MP_IslamName
        L_HebrName.Text = MP_HebrName

        GB_Input.Text = MP_Eingabe
        GB_Lunationen.Text = MP_Lunationen
        GB_Ergebnisse.Text = MP_Ergebnisse

        ' Die TextBoxen
        LB_Monate.BackColor = TxtBoxInpColor

        L_GregJul.BackColor = TxtBoxOutColor
        TB_NeumondOutD.BackColor = TxtBoxOutColor : TB_NeuMondOutU.BackColor = TxtBoxOutColor
        TB_VollMondOutU.BackColor = TxtBoxOutColor : TB_VollMondOutD.BackColor = TxtBoxOutColor
        TB_Zu4MondOutU.BackColor = TxtBoxOutColor : TB_Zu4MondOutD.BackColor = TxtBoxOutColor
        TB_Ab4MondOutU.BackColor = TxtBoxOutColor : TB_Ab4MondOutD.BackColor = TxtBoxOutColor

        BN_PlusWochen.BackColor = BtnOffColor : BN_MinWochen.BackColor = BtnOffColor
        ' Ursprung ist Gregorianisch, Julianisch sonst
        BN_Gregor.BackColor = BtnOnColor : BN_Julian.BackColor = BtnOffColor

        TB_Bezugsdatum.BackColor = TxtBoxInpColor

    End Sub

End Class

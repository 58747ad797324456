#Region "Option Statements"
Option Explicit On
Option Infer Off
'
' Allow late binding to be used for the DLL objects:
' they may or may not be present at run time.
' For components with strong names, up-level references are needed.
'
Option Strict Off
#End Region


Public Class WeltJahrKal
    'Fenster für den bürgerlichen Jahreskalender, siehe M0Monatsblatt Modul
    '
    Public ReadOnly WeltJahrKalVers As String = "1.22"
    ''See CalendarDLL change history
    Private DLLObj As Object = New CalendarDLL.CalendarDLL.CalFunc 'Rechendienste der CalendarDLL
    Private JulGreg As Boolean
    Private JahrIn As Short
    Private Ycoord As Short = 35                'Y-ccordinate of first table row
    Private Xcoord As Short = 2                 'X-coordinate of first table culumn
    Private MoY As Short = 22                   'Distance Month name --> coord of calendar 
    Private OffsM As Short = 78                 'Offset rectangle month number --> rectangle of month
    Private JahrInValid As Boolean = False
    'Konstruktion mit einer Tastatureingabe:
    Private YLU As Short 'Y-Wert 'links-unten' der Monatsblätter
    Private XLU As Short 'X-Wert 'links-unten' der Monatsblätter
    Private ZeilA As Short 'Liniennummer Anfang
    Private ZeilE As Short 'Liniennummer Ende
    Private ZeilIx As Short     'Zeilenindex
    Private SpaltIx, FontArt As Short 'Index über Spalte, Schriftgröße
    Private UpDownBtnSw As Boolean 'Umschalter obere/unter Jahreshälfte, True = oberen pos = unteren
    Private TextBrush As New System.Drawing.SolidBrush(Color.Black) 'Schriftfarbe
    Private KalBlatt As Graphics 'Ziel-Paint-Objekt

#Region "WindowsDesigner"

    Private Sub WeltJahrKal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' The beep on Enter is suppressed unless BeepOn is set.
        If e.KeyChar = Convert.ToChar(Keys.Return) And Not BeepOn Then e.Handled = True 'turn off beep on enter
    End Sub

    Private Sub WeltJahrKal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Wappen
        Me.Text = WK_FormId.ToString & " V" & WeltJahrKalVers 'Formtext
        ' Drawing through this object is not kept by the panel, so P_Canvas_Paint redraws the
        ' whole sheet every time.
        KalBlatt = P_Canvas.CreateGraphics()
        JahrIn = Date.Today.Year 'Present year
        TB_JahrInp.Text = JahrIn.ToString
        BN_UpDown.Image = My.Resources.DoPfeilV 'Umschaltknopfpfeil nach UntenOben
        JahrInValid = True
        L_Jahr.Text = TB_JahrInp.Text
        L_JulGreg.Text = C_KalStilK(0) 'Im Form abgelegte Kalenderflagge
        JulGreg = False
        ZeilA = 1
        ZeilE = 2
        UpDownBtnSw = True 'Darstellung des Jahresabschnitts 1.-2. Quartal beim ersten Start
        ' With large fonts, the toggle button is moved up 48 px.
        If LargeFont Then BN_UpDown.Location = New Point(BN_UpDown.Location.X, BN_UpDown.Location.Y - 48)
    End Sub
    Private Sub TB_JahrInp_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TB_JahrInp.KeyUp
        JahrInValid = False
        ' Any key other than Enter marks the year invalid, so Paint and the buttons refuse to draw
        ' until Enter is pressed again.
        If System.Convert.ToInt32(e.KeyValue) <> 13 Then TB_JahrInp.BackColor = Color.White : Exit Sub ' Kann während der Eingabe vorkommen
        ClearAll()
        ' Enter-key pressed
        Try
            ' With Option Strict Off, the text is converted to Short implicitly. Empty or
            ' non-numeric text throws here and is reported by the Catch block.
            JahrIn = TB_JahrInp.Text
            If JahrIn < 1 Then UserErr(L_Status, C_ErrJahrInp) : Exit Sub ' Year <= zero
            ' The Gregorian calendar is accepted only from 1583 onward. The Julian calendar is
            ' bounded below only by the check above.
            If Not JulGreg And JahrIn < 1583 Then UserErr(L_Status, C_ErrJahrInp, C_Err08) : Exit Sub 'Gregorian limit error
            If JahrIn > MaxJuGrJahr - 1 Then UserErr(L_Status, C_ErrJahrInp, C_Err07) : Exit Sub ' Year out of range
            JahrInValid = True
            TB_JahrInp.BackColor = TxtBoxInpColor
            L_Jahr.Text = TB_JahrInp.Text 'Display Year to print
            BuildCal(ZeilA, ZeilE) 'buildup both years quarter
        Catch ex As Exception ' converting error 
            UserErr(L_Status, C_ErrJahrInp, C_ErrInvalChar) : Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Draws rows ZeilA to ZeilE, three months per row. The parameters shadow the fields of the
    ''' same name.
    ''' </summary>
    Private Sub BuildCal(ByVal ZeilA As Short, ByVal ZeilE As Short)
        'Das Jahr JahrIn wird als passendes Monatsfeld für A3/2-Druck präsentiert
        '
        'Die ZeilenNummer bestimmt welche Reihenfolge von Monaten für die untere oder obere 
        'Jahreshälfte genommen wird: 
        'ZeilA = 1 : Monate 1-6 oder ZeilA = 2 : Monate 4-12
        'ZeilE = Initialisierung des Zeilenendwertes für Schleifentest an die Initialisierung des 
        'ZeilenanfangsWertes

        YLU = Ycoord
        For ZeilIx = ZeilA To ZeilE
            XLU = Xcoord
            For SpaltIx = 1 To 3
                ' The first call gets a date key built as year * 10000 + month * 100 + 1. For
                ' example, 1700 in April gives 17000401. The Integer literal widens the Short, so
                ' the multiplication does not overflow.
                Dim JuGrJNr As Short 'Value Jahr absolut
                Dim JuGrMoNr As Short 'Value Tag absolut

                'returns gregorianical Calendar per default
                JuGrJNr = DLLObj.JuGrWochenTag(JahrIn * 10000 + ((ZeilIx - 1) * 3 + SpaltIx) * 100 + 1, JulGreg)
                ' The month number is (ZeilIx - 1) * 3 + SpaltIx, so rows 1 to 4 cover months 1 to
                ' 12; for example, row 3, column 2 gives month 8. C_MonatsNameL is indexed from
                ' zero, hence the "- 1" on the next line.
                JuGrMoNr = DLLObj.JuGrMonatsTage(CShort((ZeilIx - 1) * 3 + SpaltIx), JahrIn, JulGreg) ' action Labeling erstellt das Monatsfeld für A3 Druck
                ' Kopfzeile Monatsname anzeigeh
                KalBlatt.DrawString(C_MonatsNameL(CShort((ZeilIx - 1) * 3 + SpaltIx - 1)).ToString, Weltfont, TextBrush, XLU + OffsM, YLU - MoY)
                ' Kalenderblatt schreiben
                CalSheet(KalBlatt, JuGrJNr, JuGrMoNr, 0, 0, XLU, YLU, BackColor, Color.Silver, Color.White, 0, True, theFont)
                XLU += 240
            Next SpaltIx
            YLU += 194
        Next ZeilIx
    End Sub
    Private Sub BN_Gregor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BN_Gregor.Click
        JulGreg = False
        MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_GregPeriod)
        L_Status.BackColor = System.Drawing.SystemColors.Control
        BN_Julian.BackColor = BtnOffColor
        BN_Gregor.BackColor = BtnOnColor
        ClearAll()
        ' VB stores True as -1, so -CShort(JulGreg) gives 0 for Gregorian and 1 for Julian.
        L_JulGreg.Text = C_KalStilK(-CShort(JulGreg)).ToString 'Display Calander identification
        ' Gregorian draws only for 1583 to MaxJuGrJahr - 1. The lines below report which bound
        ' failed.
        If (JahrInValid And JahrIn > 1582 And JahrIn < MaxJuGrJahr) Then BuildCal(ZeilA, ZeilE) : Exit Sub 'buildup both years quarter
        If Not JahrInValid Then UserErr(L_Status, C_ErrInvalidYear) : Exit Sub
        If (JahrIn > MaxJuGrJahr - 1) Or JahrIn <= 1582 Then UserErr(L_Status, C_ErrJahrInp, C_Err06) : Exit Sub 'Gregorian limit error
        L_JulGreg.Text = C_KalStil(-CShort(JulGreg)) 'Display Calander identification
    End Sub

    Private Sub BN_Julian_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BN_Julian.Click
        JulGreg = True
        MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_JulPeriod)
        L_Status.BackColor = System.Drawing.SystemColors.Control
        BN_Gregor.BackColor = BtnOffColor
        BN_Julian.BackColor = BtnOnColor
        ClearAll()
        L_JulGreg.Text = C_KalStilK(-CShort(JulGreg)).ToString 'Show month calander identfication
        ' Julian draws any year that passed the Enter checks, down to year 1.
        If JahrInValid And JahrIn <= CShort(MaxJuGrJahr - 1) Then BuildCal(ZeilA, ZeilE) : Exit Sub 'buildup both years halve  
        If Not JahrInValid Then UserErr(L_Status, C_ErrInvalidYear) : Exit Sub
    End Sub

    Private Sub ClearAll()
        '' clean screen
        KalBlatt.Clear(Me.BackColor)
        L_Status.Text = ""
        L_Status.BackColor = System.Drawing.SystemColors.Control
    End Sub

    Private Sub BN_UpDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BN_UpDown.Click
        ' True shows rows 1-2 (months 1-6); False shows rows 3-4 (months 7-12).
        UpDownBtnSw = Not (UpDownBtnSw)
        If UpDownBtnSw Then
            BN_UpDown.BackColor = BtnOffColor
            ZeilA = 1
            ZeilE = 2
        Else
            BN_UpDown.BackColor = BtnOnColor
            ZeilA = 3
            ZeilE = 4
        End If
        If JahrInValid Then
            ClearAll()
            BuildCal(ZeilA, ZeilE)
        Else
            UserErr(L_Status, C_ErrInvalidYear)
            Exit Sub
        End If
    End Sub

    Private Sub TB_JahrInp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_JahrInp.MouseClick
        ' Clicking the box starts a new entry, so the old year counts as invalid until Enter is
        ' pressed.
        TB_JahrInp.BackColor = Color.White : JahrInValid = False
        TB_JahrInp.Focus()
    End Sub
    Private Sub TB_JahrInp_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles TB_JahrInp.MouseHover
        Dim MyText As String = ""
        If ShowHint Then
            MyText = Hint_GregPeriod
            If JulGreg Then MyText = Hint_JulPeriod
            MainForm.T_ToolTip.SetToolTip(TB_JahrInp, MyText)
        End If
    End Sub
    Private Sub P_Canvas_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles P_Canvas.Paint
        If JahrIn > CShort(MaxJuGrJahr - 1) Or Not JahrInValid Then UserErr(L_Status, C_ErrInvalidYear) : Exit Sub
        ' A valid Julian year before 1583 stays valid after switching to Gregorian; it is then
        ' skipped silently instead of being drawn.
        If Not JulGreg And JahrIn < 1583 Then Exit Sub
        KalBlatt.Clear(BackColor)
        BuildCal(ZeilA, ZeilE)
    End Sub

#End Region

    ''' <summary>
    ''' Shown runs after Load and replaces the designer texts and colours with the configured ones.
    ''' </summary>
    Private Sub WeltJahrKal_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        L_Header.Text = WK_Header
        L_JuGrJahr.Text = C_Jahr
        BN_Gregor.Text = C_GregBtn
        BN_Julian.Text = C_JulBtn
        L_JulGreg.Text = C_KalStil(-CShort(JulGreg))
        TB_JahrInp.BackColor = TxtBoxInpColor
        BN_Gregor.BackColor = BtnOnColor
        BN_Julian.BackColor = BtnOffColor
        BN_UpDown.BackColor = BtnOffColor
        TB_JahrInp.BackColor = TxtBoxInpColor
        L_JulGreg.BackColor = TxtBoxOutColor
    End Sub

End Class

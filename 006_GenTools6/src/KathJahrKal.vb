' Lets the user enter a year and choose Julian or Gregorian reckoning, then fills a list box with
' the Catholic yearly calendar through KathKal. The year is checked only when Enter is released in
' the input box. Any other key release or a mouse click clears JahrInValid, so the style buttons
' recompute only for a year confirmed with Enter. JahrIn, JulGreg and JahrInValid are the state
' shared by the handlers, and each recomputation first calls ClearAll to empty the list and the
' status line.
Option Strict Off
Option Explicit On

Imports System.Math
Imports AltDeuLexDLL
Imports CalendarDLL
Imports HeiligeLexDLL
Imports HerrschLexDLL
Imports LateinLexDLL
Imports LatGeoLexDLL
Imports MassGewLexDLL

Public Class KathJahrKal
    Public ReadOnly KathJahrKalVers As String = "1.30"
    ''' <summary>
    ''' True means Julian and False means Gregorian; because True is -1 in VB, -JulGreg yields 1 or
    ''' 0 as the index into C_KalStilK.
    ''' </summary>
    Private JulGreg As Boolean
    ''' <summary>
    ''' Becomes True only at load or after an Enter-confirmed year passed every check.
    ''' </summary>
    Private JahrInValid As Boolean
    Private JahrIn As Int16
    'Numerische Konstanten
    Private TridentJahr As Int16 = 1564

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Marks Enter as handled unless BeepOn is set, which suppresses the default beep on Enter.
    ''' </summary>
    Private Sub KathJahrKal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If Not BeepOn Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub KathJahrKal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Icon = My.Resources.Wappen

        Me.Text = KJ_FormId.ToString & " V" & KathJahrKalVers
        JahrIn = Convert.ToInt16(Today.Year)
        TB_JahrInp.Text = JahrIn.ToString
        L_Jahr.Text = TB_JahrInp.Text
        JahrInValid = True

        JulGreg = False
        ' -False is 0, so the startup label shows the Gregorian style text.
        L_JulGreg.Text = C_KalStilK(-JulGreg)
        KathKal(JahrIn, JulGreg, LB_KathKal)

    End Sub

    Private Sub TB_JahrInp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_JahrInp.KeyUp
        ' Every key release marks the year as unconfirmed until Enter passes the checks below.
        JahrInValid = False
        TB_JahrInp.BackColor = Color.White
        If e.KeyValue = Keys.Enter Then
            ClearAll()
            Try
                ' With Option Strict Off the text converts implicitly; non-numeric text or a value
                ' beyond Int16 range, e.g. 40000, throws and ends in the Catch below.
                JahrIn = TB_JahrInp.Text
                If JahrIn < 0 Then
                    UserErr(L_Status, C_ErrJahrInp, "", 0)
                    Exit Sub
                ElseIf Not JulGreg And JahrIn < 1583 Then
                    UserErr(L_Status, C_ErrJahrInp, C_Err08, 0)
                    Exit Sub
                ElseIf JahrIn > MaxJuGrJahr - 1 Then
                    UserErr(L_Status, C_ErrJahrInp, C_Err07, 0)
                    Exit Sub
                ElseIf JahrIn < TridentJahr Then
                    UserErr(L_Status, C_ErrJahrInp, C_Err14, 0)
                    Exit Sub
                Else
                    JahrInValid = True
                    TB_JahrInp.BackColor = TxtBoxInpColor
                End If

                L_Jahr.Text = TB_JahrInp.Text

                KathKal(JahrIn, JulGreg, LB_KathKal)

            Catch

                UserErr(L_Status, C_ErrJahrInp, C_ErrInvalChar, 0)

            End Try


        End If

    End Sub

    Private Sub BN_Julian_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Julian.Click
        JulGreg = True
        MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_JulKathPeriod)
        BN_Gregor.BackColor = BtnOffColor
        BN_Julian.BackColor = BtnOnColor
        ClearAll()
        L_JulGreg.Text = C_KalStilK(-JulGreg)
        ' Julian needs only a confirmed year below MaxJuGrJahr, since the lower bound TridentJahr
        ' was already enforced on Enter.
        If JahrInValid And JahrIn <= MaxJuGrJahr - 1S Then
            KathKal(JahrIn, JulGreg, LB_KathKal)
        ElseIf Not JahrInValid Then
            UserErr(L_Status, C_ErrInvalidYear, "", 0)
            TB_JahrInp.Focus()
        ElseIf JahrIn > MaxJuGrJahr - 1S Then
            UserErr(L_Status, C_ErrJahrInp, C_Err07, 0)
        End If

    End Sub

    Private Sub BN_Gregor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Gregor.Click
        JulGreg = False
        MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_GregPeriod)
        BN_Julian.BackColor = BtnOffColor
        BN_Gregor.BackColor = BtnOnColor
        ClearAll()
        L_JulGreg.Text = C_KalStilK(-JulGreg).ToString
        ' Gregorian also needs a year after 1582, because a year confirmed in Julian mode, e.g.
        ' 1570, stays valid but falls outside Gregorian range and goes to C_Err06.
        If JahrInValid And JahrIn > 1582 And JahrIn <= MaxJuGrJahr - 1S Then
            KathKal(JahrIn, JulGreg, LB_KathKal)
        ElseIf Not JahrInValid Then
            UserErr(L_Status, C_ErrInvalidYear, "", 0)
            TB_JahrInp.Focus()
        ElseIf JahrIn > MaxJuGrJahr - 1S Or JahrIn <= 1582 Then
            UserErr(L_Status, C_ErrJahrInp, C_Err06, 0)
        End If
    End Sub

    Private Sub ClearAll()
        LB_KathKal.Items.Clear()
        L_Status.Text = ""
        L_Status.BackColor = SystemColors.Control
    End Sub

    ''' <summary>
    ''' Clicking into the box withdraws the confirmation, so the buttons wait for a new Enter.
    ''' </summary>
    Private Sub TB_JahrInp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_JahrInp.MouseClick
        TB_JahrInp.BackColor = Color.White
        JahrInValid = False
        TB_JahrInp.Focus()
    End Sub

    Private Sub TB_JahrInp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInp.MouseHover

        Dim HintString As String = ""

        If ShowHint Then

            HintString = Hint_GregPeriod
            ' The tooltip follows the currently selected calendar style.
            If JulGreg Then HintString = Hint_JulKathPeriod
            MainForm.T_ToolTip.SetToolTip(TB_JahrInp, HintString)

        End If

    End Sub

    Private Sub KathJahrKal_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        L_Header.Text = KJ_Header
        L_JuGrJahr.Text = C_Jahr
        BN_Gregor.Text = C_GregBtn
        BN_Julian.Text = C_JulBtn
        L_JulGreg.BackColor = TxtBoxOutColor
        TB_JahrInp.BackColor = TxtBoxOutColor
        BN_Gregor.BackColor = BtnOnColor
        BN_Julian.BackColor = BtnOffColor
        LB_KathKal.BackColor = TxtBoxOutColor
        TB_JahrInp.BackColor = TxtBoxInpColor
    End Sub

    Private Sub InDieZwischenablageKopierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InDieZwischenablageKopierenToolStripMenuItem.Click
        ' The heading combines the year with the style text and is passed with the list box to
        ' myCopyClipBoard.
        Dim UeberSchrift As String = "Katholischer Jahreskalender des Jahres " & JahrIn.ToString & " " & C_KalStilK(-JulGreg)

        myCopyClipBoard(LB_KathKal, 0, UeberSchrift)

    End Sub
End Class

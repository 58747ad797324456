''' <summary>
''' A form that takes a year and a calendar style, Julian or Gregorian, and lists that year's
''' Protestant calendar through ProtKal. Three fields carry the state between handlers: JulGreg
''' holds the style, JahrIn holds the year, and JahrInValid records whether JahrIn passed the
''' checks. Pressing Enter in the text box validates the year and builds the list. Any other key or
''' a click in the box marks the year invalid until Enter is pressed again. The style buttons clear
''' the output and rebuild it only when the stored year is valid and inside that style's range.
''' </summary>
Public Class ProtJahrKal
    ''' <summary>
    ''' Appended to the window title in Load.
    ''' </summary>
    Public ProtJahrKalVers As String = "1.20"

    ''' <summary>
    ''' True selects Julian, False Gregorian; negated, it also indexes C_KalStilK.
    ''' </summary>
    Private JulGreg As Boolean
    ''' <summary>
    ''' Set only by Load and by a fully passed Enter check. Keystrokes other than Enter and mouse
    ''' clicks in the year box clear it.
    ''' </summary>
    Private JahrInValid As Boolean
    Private JahrIn As Int16

    Private Sub ProtJahrKal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(System.Windows.Forms.Keys.Enter) Then
            ' KeyPreview lets the form see Enter first. Marking it handled suppresses the beep
            ' unless BeepOn is set.
            If Not BeepOn Then e.Handled = True
        End If
    End Sub

    Private Sub ProtJahrKal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Wappen
        Text = PJ_FormId & " V" + ProtJahrKalVers
        JahrIn = Date.Today.Year
        TB_JahrInp.Text = JahrIn.ToString
        L_Jahr.Text = TB_JahrInp.Text
        JulGreg = False
        ' The current year is taken as valid without running the input checks.
        JahrInValid = True
        ' VB converts True to -1, so -JulGreg is 1 for Julian and 0 for Gregorian, which is the
        ' index passed to C_KalStilK.
        L_JulGreg.Text = C_KalStilK(-JulGreg)
        ProtKal(JahrIn, JulGreg, LB_ProtKal)
    End Sub

    Private Sub BN_Julian_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Julian.Click
        JulGreg = True
        MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_ProtestJulPeriod)
        BN_Gregor.BackColor = BtnOffColor
        BN_Julian.BackColor = BtnOnColor
        ClearAll()
        L_JulGreg.Text = C_KalStilK(-JulGreg).ToString
        ' Julian mode has no 1582 floor, only the upper limit MaxJuGrJahr.
        If JahrInValid And JahrIn < MaxJuGrJahr Then
            ProtKal(JahrIn, JulGreg, LB_ProtKal)
        ElseIf Not JahrInValid Then
            UserErr(L_Status, C_ErrInvalidYear, "", 0)
        ElseIf JahrIn > MaxJuGrJahr - 1 Then
            UserErr(L_Status, C_ErrJahrInp, C_Err07, 0)
        End If
    End Sub

    Private Sub BN_Gregor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Gregor.Click
        JulGreg = False
        MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_ProtestGregPeriod)
        BN_Julian.BackColor = BtnOffColor
        BN_Gregor.BackColor = BtnOnColor
        ClearAll()
        L_JulGreg.Text = C_KalStilK(-JulGreg).ToString
        ' Gregorian mode needs 1583 or later, the same floor the Enter check applies when JulGreg
        ' is False.
        If JahrInValid And JahrIn > 1582 And JahrIn < MaxJuGrJahr Then
            ProtKal(JahrIn, JulGreg, LB_ProtKal)
        ElseIf Not JahrInValid Then
            UserErr(L_Status, C_ErrInvalidYear, "", 0)
        ElseIf JahrIn > MaxJuGrJahr - 1 Or JahrIn <= 1582 Then
            UserErr(L_Status, C_ErrJahrInp, C_Err06, 0)
        End If
    End Sub

    Private Sub TB_JahrInp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_JahrInp.KeyUp
        If e.KeyValue = Keys.Enter Then
            ' Cleared before parsing, so any rejected or unparsable entry leaves the year invalid
            ' for the calendar buttons.
            JahrInValid = False
            ClearAll()
            Try
                ' Implicit conversion to Int16 throws on empty or non-numeric text, which is
                ' caught below. MaxLength 4 keeps the value within Int16.
                JahrIn = TB_JahrInp.Text
                ' The first failing check wins. In Gregorian mode, 1500 stops at C_Err08 before
                ' the ConfessioAugustana check. In Julian mode the 1583 floor is skipped, so an
                ' early year reaches the ConfessioAugustana lower bound instead.
                If JahrIn < 0 Then
                    UserErr(L_Status, C_ErrJahrInp, "", 0)
                ElseIf Not JulGreg And JahrIn < 1583 Then
                    UserErr(L_Status, C_ErrJahrInp, C_Err08, 0)
                ElseIf JahrIn > MaxJuGrJahr - 1 Then
                    UserErr(L_Status, C_ErrJahrInp, C_Err07, 0)
                ElseIf JahrIn < ConfessioAugustana Then
                    UserErr(L_Status, C_ErrJahrInp, C_Err15, 0)
                Else
                    JahrInValid = True
                    TB_JahrInp.BackColor = TxtBoxInpColor
                    L_Jahr.Text = TB_JahrInp.Text
                    ProtKal(JahrIn, JulGreg, LB_ProtKal)
                End If
            Catch
                UserErr(L_Status, C_ErrJahrInp, C_ErrInvalChar, 0)
            End Try
        Else
            ' Any other key means the text is being edited. The white background marks it as
            ' unconfirmed until Enter.
            TB_JahrInp.BackColor = Color.White
            JahrInValid = False
        End If
    End Sub

    ''' <summary>
    ''' Empties the calendar list and resets the status label text and colour before each new result
    ''' or error.
    ''' </summary>
    Private Sub ClearAll()
        LB_ProtKal.Items.Clear()
        L_Status.Text = ""
        L_Status.BackColor = System.Drawing.SystemColors.Control
    End Sub

    ''' <summary>
    ''' A click starts an edit, so the stored year stops counting as valid, as it does for typing.
    ''' </summary>
    Private Sub TB_JahrInp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_JahrInp.MouseClick
        TB_JahrInp.BackColor = Color.White
        JahrInValid = False
        TB_JahrInp.Focus()
    End Sub

    Private Sub TB_JahrInp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInp.MouseHover
        Dim Hint As String = ""
        ' The hint follows the current style and is set only when ShowHint is on.
        If ShowHint Then
            Hint = Hint_ProtestGregPeriod
            If JulGreg Then Hint = Hint_ProtestJulPeriod
            MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint)
        End If
    End Sub

    ''' <summary>
    ''' Sets captions and colours once the form is visible; Load has already filled the list.
    ''' </summary>
    Private Sub ProtJahrKal_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        L_Header.Text = PJ_Header
        L_JuGrJahr.Text = C_Jahr
        L_Jahr.Text = TB_JahrInp.Text
        L_JulGreg.BackColor = TxtBoxOutColor
        BN_Gregor.Text = C_GregBtn
        BN_Julian.Text = C_JulBtn
        TB_JahrInp.BackColor = TxtBoxInpColor
        ' Button colours match the Gregorian default set in Load.
        BN_Gregor.BackColor = BtnOnColor
        BN_Julian.BackColor = BtnOffColor
        LB_ProtKal.BackColor = TxtBoxOutColor
    End Sub

    Private Sub InZwischenablageKopierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InZwischenablageKopierenToolStripMenuItem.Click
        Dim tmpStr As String
        ' The title uses the same -JulGreg index into C_KalStilK as the style label.
        tmpStr = "Protestantischer Jahreskalender des Jahres " & JahrIn.ToString & " " & C_KalStilK(-JulGreg)
        myCopyClipBoard(LB_ProtKal, 0, tmpStr)
    End Sub
End Class

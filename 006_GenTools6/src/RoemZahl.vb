' A form that converts in both directions between Roman numerals and decimal numbers, with one
' input box for each direction. While the user types, a box turns white and the status label is
' cleared. Pressing Enter validates the box's text, converts it with RoemToDez or DezToRoem, and
' writes the result and a caption. On failure, UserErr reports the problem in L_Status. On load,
' both directions are filled in with the current year.
Imports System.Windows.Forms.Keys
Imports System.Convert
Imports System.String

Public Class RoemZahl
    ''' <summary>
    ''' Appended after " V" to the window title in RoemZahl_Load.
    ''' </summary>
    Public ReadOnly RoemZahlVers As String = "1.10"
    Dim DoubleArrowImage As Image
    Private Sub RoemZahl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is marked handled only while BeepOn is False, so the form's key handling stops
        ' there.
        If e.KeyChar = Convert.ToChar(Keys.Enter) And BeepOn = False Then
            e.Handled = True
        End If
    End Sub
    Private Sub RoemZahl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim RoemX As String
        Dim RmzhlX As Short
        Me.Icon = My.Resources.Wappen
        Me.Text = RZ_FormId + " V" + RoemZahlVers
        PB_DoPfeil.Image = My.Resources.DoPfeilx
        '-----------------------------------------------  aktuelles Jahr
        RmzhlX = CShort(Date.Today.Year)
        RoemX = DezToRoem(RmzhlX)
        TB_RoemOut.Text = RmzhlX.ToString()
        L_RoemOut.Text = RZ_DieRoem & RoemX + RZ_bedeut
        TB_RoemInp.Text = RoemX
        TB_DeziInp.Text = RmzhlX.ToString()
        L_DeziOut.Text = RmzhlX.ToString() & RZ_geschr
        TB_DeziOut.Text = RoemX
    End Sub
    Private Sub TB_RoemInp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_RoemInp.KeyUp
        Dim RoemX() As Char = {"I"c, "V"c, "X"c, "L"c, "C"c, "D"c, "M"c}
        Dim RmzhlX As Integer
        Dim StrZeiX As Char
        Dim SrZeiX As Short
        Dim LnRoemX As Short
        Dim RoemZ As String
        L_Status.Text = ""
        L_Status.BackColor = System.Drawing.SystemColors.Control
        ' Any key other than Enter only marks the box white as "being edited". The conversion runs
        ' on Enter alone.
        If e.KeyValue <> Keys.Enter Then
            TB_RoemInp.BackColor = Color.White
        Else
            RoemZ = TB_RoemInp.Text.ToUpper()
            ' RoemZ is the upper-cased copy of the same text, so both have the same length and
            ' every position is checked.
            For SrZeiX = 0 To TB_RoemInp.Text.Length - 1
                StrZeiX = CChar(RoemZ.Substring(SrZeiX, 1))
                For LnRoemX = 0 To RoemX.Length - 1
                    If StrZeiX = RoemX(LnRoemX) Then
                        GoTo CntlLoop1Ex
                    End If
                Next LnRoemX
                ' The inner loop ends with LnRoemX = 7 when none of the seven letters matched.
                ' That exceeds the last index 6, so the offending character is reported.
                If LnRoemX > RoemX.Length - 1 Then
                    UserErr(L_Status, RZ_Err01, CStr(StrZeiX), 0)
                    Exit Sub
                End If
CntlLoop1Ex:
            Next SrZeiX
            RmzhlX = RoemToDez(RoemZ)
            ' RoemToDez signals invalid numerals with negative codes from -1 to -10, and each code
            ' gets its own message. Codes -8 and -9 share one message. Any other value is taken as
            ' the result.
            Select Case RmzhlX
                Case -1 ' kein GS
                    UserErr(L_Status, RZ_Err11, "", 0)
                    Exit Sub
                Case -2 'Laenge GS >4 mal M
                    UserErr(L_Status, RZ_Err03, "", 0)
                    Exit Sub
                Case -3 ' Laenge GS >3 mal C
                    UserErr(L_Status, RZ_Err04, "", 0)
                    Exit Sub
                Case -4 ' Laenge GS >3 mal X
                    UserErr(L_Status, RZ_Err05, "", 0)
                    Exit Sub
                Case -5 ' Laenge GS > IV V XI...
                    UserErr(L_Status, RZ_Err06, "", 0)
                    Exit Sub
                Case -6 ' Laenge GS >4 mal IV
                    UserErr(L_Status, RZ_Err07, "", 0)
                    Exit Sub
                Case -7 ' Laenge LS > 40
                    UserErr(L_Status, RZ_Err08, "", 0)
                    Exit Sub
                Case -8, -9 ' Laenge LS >4*CM / CD
                    UserErr(L_Status, RZ_Err09, "", 0)
                    Exit Sub
                Case -10 ' Ueberlauf 3999
                    UserErr(L_Status, RZ_Err10, "", 0)
                    Exit Sub
            End Select
            '-----------------------------------------------------------
            TB_RoemInp.BackColor = TxtBoxInpColor
            L_RoemOut.Text = RZ_DieRoem & RoemZ.ToString() + RZ_bedeut
            TB_RoemOut.Text = RmzhlX.ToString()
        End If
    End Sub
    '-----------------------------------------
    Private Sub TB_DeziInp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_DeziInp.KeyUp
        Dim RoemZahl As String
        Dim RmzhlX As Short
        L_Status.Text = ""
        L_Status.BackColor = System.Drawing.SystemColors.Control
        If e.KeyValue <> Keys.Enter Then
            TB_DeziInp.BackColor = Color.White
            Exit Sub
        End If
        ' An empty box is caught before CShort is tried.
        If TB_DeziInp.Text = "" Then
            UserErr(L_Status, RZ_Err02, "", 0)
            Exit Sub
        End If
        Try
            ' CShort throws on non-numeric text or on values outside the Short range, for example
            ' "40000". The Catch turns both cases into the same error message.
            RmzhlX = CShort(TB_DeziInp.Text)
        Catch
            UserErr(L_Status, RZ_Err02, "", 0)
            Exit Sub
        End Try

        ' Only 1 to 9999 passes this check. Any number that DezToRoem cannot render still comes
        ' back as an empty string, which is checked next.
        If RmzhlX < 1 Or RmzhlX > 9999 Then
            UserErr(L_Status, RZ_Err02, "", 0)
            Exit Sub
        End If
        RoemZahl = DezToRoem(RmzhlX)
        If RoemZahl = "" Then
            UserErr(L_Status, RZ_Err02, "", 0)
            Exit Sub
        End If
        TB_DeziInp.BackColor = TxtBoxInpColor
        '----------------------------------------------------
        TB_DeziOut.Text = RoemZahl
        ' The caption repeats the text exactly as the user typed it, not the parsed number.
        L_DeziOut.Text = TB_DeziInp.Text & RZ_geschr
    End Sub
    Private Sub TB_DeziInp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_DeziInp.MouseClick
        TB_DeziInp.BackColor = Color.White
        TB_DeziInp.Focus()
    End Sub
    Private Sub TB_RoemInp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_RoemInp.MouseClick
        TB_RoemInp.BackColor = Color.White
        TB_RoemInp.Focus()
    End Sub
    ''' <summary>
    ''' One handler serves both input boxes. Which box raised the event decides the hint text, and
    ''' the tooltip component belongs to MainForm.
    ''' </summary>
    Private Sub TB_RoemInp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_RoemInp.MouseHover, TB_DeziInp.MouseHover
        If ShowHint = True Then
            If sender Is TB_RoemInp Then
                My.Forms.MainForm.T_ToolTip.SetToolTip(TB_RoemInp, Hint_RoemZRoem)
            End If
            If sender Is TB_DeziInp Then
                My.Forms.MainForm.T_ToolTip.SetToolTip(TB_DeziInp, Hint_RoemZDezi)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs after Load, so captions and colours are set once the form is visible, and focus starts
    ''' in the Roman input box.
    ''' </summary>
    Private Sub RoemZahl_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        L_HeaderL.Text = RZ_HeaderL
        L_HeaderR.Text = RZ_HeaderR
        L_RoemZahlIn.Text = RZ_RoemZahlIn
        L_DeziZahlIn.Text = RZ_DeziZahlIn
        TB_RoemInp.BackColor = TxtBoxInpColor
        TB_DeziInp.BackColor = TxtBoxInpColor
        TB_DeziOut.BackColor = TxtBoxOutColor
        TB_RoemOut.BackColor = TxtBoxOutColor
        TB_RoemInp.Focus()
    End Sub
End Class

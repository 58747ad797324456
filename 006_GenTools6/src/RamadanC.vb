' Lets the user enter a year and shows when Ramadan begins in it, as a Julian and a Gregorian date
' with the weekday. Load fills in the current year and computes at once. Pressing Return in the
' year box checks the text and recomputes through CalcAndOut, while any other key or a click
' resets the status and colors for editing. CalcAndOut calls the late-bound CalFunc object twice
' and unpacks each packed result with ZerlInt4221.
Imports System.Math

Imports CalendarDLL.CalendarDLL
Public Class RamadanC
    Public Readonly RamadanCVers As String = "1.10"
    ''' <summary>
    ''' Declared As Object, so calls such as Ramadan are bound at run time, not checked at compile
    ''' time.
    ''' </summary>
    Private DLLObj As Object = New CalFunc
    ''' <summary>
    ''' Set True once a year has been accepted and computed, and False while the box is being edited
    ''' or clicked.
    ''' </summary>
    Private JahrIO As Boolean
    Private JahrIn As Short
    '
    '  Form für Eingabe der Jahreszahl zur Berechnung des julianischen Datums
    '  des Beginns des Ramadan (Fastenmonat) der Araber, welcher sich à priori 
    '  um eine Anzahl Tage in Bezug zum julianischen Datum verschiebt. 
    '  Berechnungsgrundlage: Julianisches Datum, bzw. Gregorianisches Datum.
    '  Es handelt sich also um einen Kalender Typ II.
    '  Die gewünschte Jahrzahl wird im Textfeld TB_JahrInp eingegeben, die
    '  Ergebnisse im julianischen und gregorianischen Publikationsformat
    '  in den Textfeldern TB_JulOut und TB_GregOut ausgegeben.
    '
    Private Sub RamadanC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Marks Return as handled unless BeepOn is set, so the key is not processed further.
        If e.KeyChar = Convert.ToChar(Keys.Return) AndAlso Not BeepOn Then
            e.Handled = True
        End If
    End Sub

    Private Sub RamadanC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.Wappen
        Me.Text = RA_FormId & " V" & RamadanCVers
        Dim heute As DateTime = DateTime.Today
        ' Starts with the current year so the form opens with a result already shown.
        JahrIn = CShort(heute.Year)
        TB_JahrInp.Text = JahrIn.ToString
        JahrIO = True
        CalcAndOut()
    End Sub

    Private Sub TB_JahrInp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_JahrInp.KeyUp
        ' Any key except Return only resets the status line and colors; the year is read only when
        ' Return is pressed.
        If e.KeyValue <> Keys.Return Then
            L_Status.Text = ""
            L_Status.BackColor = SystemColors.Control
            TB_JahrInp.BackColor = Color.White
            JahrIO = False
        Else
            Try
                ' CShort throws on non-numeric text or values outside the Short range, and the
                ' Catch reports these as an input error.
                JahrIn = CShort(TB_JahrInp.Text)
                ' Accepted years run from IslKalBegJahr to MaxJuGrJahr - 1 inclusive.
                If JahrIn < IslKalBegJahr Or JahrIn > MaxJuGrJahr - 1 Then
                    UserErr(L_Status, C_Err32, "", 0)
                Else
                    JahrIO = True
                    TB_JulOut.Text = ""
                    TB_GregOut.Text = ""
                    LB_DatOut.Text = ""
                    LB_WochTag.Text = ""
                    TB_JahrInp.BackColor = TxtBoxInpColor
                    CalcAndOut()
                End If
            Catch
                UserErr(L_Status, C_ErrJahrInp, "", 0)
            End Try
        End If
    End Sub

    Private Sub CalcAndOut()
        Dim day As Short
        Dim month As Short
        Dim year As Short
        Dim calcId As Integer
        Dim wochentag As Short
        ' A negative result means failure, and the sub then exits before the Gregorian call.
        calcId = DLLObj.Ramadan(JahrIn, True)
        If calcId < 0 Then
            L_Status.Text = C_ErrJahrInp
            Beep()
            Exit Sub
        Else
            ZerlInt4221(calcId, day, month, year, wochentag)
            LB_DatOut.Text = RA_DatOutJahr1 & CStr(day)
            LB_DatOut2.Text = RA_DatOutJahr2
            ' Month is 1-based, so month 9 selects index 8 of C_MonatsNameK.
            TB_JulOut.Text = " " & CStr(year) & ". " & C_MonatsNameK(month - 1) & " " & _
                TB_JahrInp.Text
            LB_WochTag.Text = C_WoTag & C_WochenTag(wochentag) & "."
        End If
        ' The call with False fills the Gregorian box; the weekday comes only from the first call.
        calcId = DLLObj.Ramadan(JahrIn, False)
        If calcId < 0 Then
            ' Unlike the first call, a failure here shows dashes instead of exiting.
            TB_GregOut.Text = " ----------------"
        Else
            ZerlInt4221(calcId, day, month, year, wochentag)
            TB_GregOut.Text = " " & CStr(year) & ". " & C_MonatsNameK(month - 1) & " " & _
                TB_JahrInp.Text
        End If
    End Sub

    Private Sub TB_JahrInp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_JahrInp.MouseClick
        JahrIO = False
        L_Status.Text = ""
        L_Status.BackColor = SystemColors.Control
        TB_JahrInp.BackColor = Color.White
        TB_JahrInp.Focus()
    End Sub

    Private Sub TB_JahrInp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInp.MouseHover
        If ShowHint Then
            ' Uses the main form's shared ToolTip, and only when hints are switched on.
            MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_RamadanPeriod)
        End If
    End Sub

    Private Sub RamadanC_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Labels and box colors are set on Shown, after Load has already computed the first
        ' result.
        LB_JuGrJahr.Text = C_JuGrJahr
        LB_GregKal.Text = "[" & C_Gregor1 & C_Kalender & "]"
        LB_JulKal.Text = "[" & C_Julian1 & C_Kalender & "]"
        TB_JahrInp.BackColor = TxtBoxInpColor
        TB_JulOut.BackColor = TxtBoxOutColor
        TB_GregOut.BackColor = TxtBoxOutColor
    End Sub

End Class

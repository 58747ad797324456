''' <summary>
''' Form that shows, for an entered year, an Easter date in the Julian calendar and its Gregorian
''' equivalent, both computed by a calendar DLL. Load sets the year to today's year and computes the
''' result at once. After that, Enter in the year box checks the text and calls CalcAndOut, while
''' any other key or a mouse click clears the status and sets JahrIO to False. CalcAndOut gets the
''' Julian date first and then converts it to Gregorian through the same DLL.
''' </summary>
Public Class OrthoOstern
    Public ReadOnly OrthoOsternVers As String = "1.10"

    ''' <summary>
    ''' DLLObj is declared As Object, so JuGrOstern and JulToGreg are late-bound: they are resolved
    ''' at run time and their results are narrowed implicitly.
    ''' </summary>
    Dim DLLObj As Object = New CalendarDLL.CalendarDLL.CalFunc

    Dim JahrIO As Boolean               'True=Jahr eingebbar
    Dim JahrIn As Short                 'Eingabe Jahr       

    Private Sub OrthoOstern_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' When BeepOn is False, Enter is marked handled here; the year itself is read in the KeyUp
        ' handler.
        If e.KeyChar = Convert.ToChar(Keys.Enter) AndAlso Not BeepOn Then
            e.Handled = True
        End If
    End Sub

#Region " Window-Handling "

    '***********************************************************************************************
    '****             Fenster-Aufbau: Load                                                      ****
    '***********************************************************************************************
    Private Sub OrthoOstern_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.Wappen

        Me.Text = OO_FormId & " V" & OrthoOsternVers
        ' Starting from the current year means the form shows a result before the user types
        ' anything.
        JahrIn = CShort(Today.Year)
        TB_JahrInp.Text = JahrIn.ToString
        JahrIO = True
        CalcAndOut()

    End Sub

    '*******************************************************************************************
    '****   Fensteranzeige: Shown                                                            ****
    '*******************************************************************************************
    Private Sub OrthoOstern_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        L_Header.Text = OO_Header
        L_JuGrJahr.Text = C_JuGrJahr
        L_Wochentag.Text = OO_Wochentag
        L_GregKal.Text = "[" & C_Gregor1 & C_Kalender & "]"
        L_JulKal.Text = "[" & C_Julian1 & C_Kalender & "]"
        TB_JahrInp.BackColor = TxtBoxInpColor
        TB_JulOut.BackColor = TxtBoxOutColor
        TB_GregOut.BackColor = TxtBoxOutColor


    End Sub

#End Region

#Region " Berechnungen"

    '*******************************************************************************************
    '****            Eingabe Jahr                                                           ****
    '*******************************************************************************************
    Private Sub TB_JahrInp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_JahrInp.KeyUp
        If e.KeyValue <> Keys.Enter Then
            'Laufender Input: Felder löschen
            JahrIO = False
            L_Status.Text = ""
            L_Status.BackColor = SystemColors.Control
            TB_JahrInp.BackColor = Color.White
            Exit Sub
        End If

        Try
            ' Implicit String-to-Short conversion: text that is not numeric, or is outside the
            ' Short range, throws and lands in the Catch below.
            JahrIn = TB_JahrInp.Text
            ' Accepted years run from NicaJahr to MaxJuGrJahr-1 inclusive, so MaxJuGrJahr itself
            ' is rejected.
            If JahrIn < NicaJahr Or JahrIn > MaxJuGrJahr - 1 Then
                UserErr(L_Status, C_Err33, "", 0)
                Exit Sub
            End If

            ' Old output is cleared first, so it stays empty if CalcAndOut then reports an error.
            TB_JulOut.Text = ""
            TB_GregOut.Text = ""
            L_DatOutJahr.Text = ""
            TB_JahrInp.BackColor = TxtBoxInpColor
            JahrIO = True
            CalcAndOut()

        Catch 'bei Input als Text.
            UserErr(L_Status, C_ErrJahrInp, "", 0)
        End Try
    End Sub

    Private Sub CalcAndOut()
        Dim MoInt1 As Integer

        Dim Jahr As Short
        Dim Mo, Tg As Short

        ' The result packs the date as day*100+month: for example, 1504 gives Tg 15 and Mo 4
        ' below. A negative result means the year was rejected. Jahr holds this packed value, not
        ' a year, until DatIntToTMJ overwrites it.
        Jahr = DLLObj.JuGrOstern(JahrIn, True)
        If Jahr < 0 Then
            UserErr(L_Status, C_ErrJahrInp.ToString, "", 0)
            Exit Sub
        End If
        Mo = CShort(Jahr Mod 100)
        Tg = CShort(Jahr \ 100)

        ' The month name index is Mo-1 because month 1 sits at index 0.
        TB_JulOut.Text = " " & Tg & ". " & C_MonatsNameL(Mo - 1)
        L_DatOutJahr.Text = OO_DatOutJahr1 & TB_JahrInp.Text & OO_DatOutJahr2
        L_DatOut2.Text = OO_DatOutJahr3

        L_JulKal.Text = "[" & C_Julian1 & C_Kalender & "]"
        L_GregKal.Text = "[" & C_Gregor1 & C_Kalender & "]"

        ' The Julian date is packed as yyyymmdd: year 2024, month 4, day 21 gives 20240421.
        MoInt1 = DLLObj.JulToGreg(JahrIn * 10000 + Mo * 100 + Tg)
        If MoInt1 < 0 Then
            TB_GregOut.Text = " ----------------"  'Datum gültig aber ohne Entsprechung
            Exit Sub
        End If
        ' DatIntToTMJ splits the Gregorian date back into day, month and year, reusing Tg, Mo and
        ' Jahr.
        DatIntToTMJ(MoInt1, Tg, Mo, Jahr)
        TB_GregOut.Text = " " & Tg & ". " & C_MonatsNameL(Mo - 1)
    End Sub

    Private Sub TB_JahrInp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_JahrInp.MouseClick
        'Laufender Input: Felder löschen
        JahrIO = False
        L_Status.Text = ""
        L_Status.BackColor = SystemColors.Control
        TB_JahrInp.BackColor = Color.White
        TB_JahrInp.Focus()
    End Sub

    Private Sub TB_JahrInp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInp.MouseHover
        If ShowHint Then
            ' The hint appears only when ShowHint is set, and it is attached through the main
            ' form's ToolTip component.
            MainForm.T_ToolTip.SetToolTip(Me.TB_JahrInp, Hint_OsternPeriod)
        End If
    End Sub

#End Region

End Class

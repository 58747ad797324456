Public Class MAKalender

    ' Calender
    ' ========
    '
    ' Adapted from DeuSon, 2009-06-28
    '
    ' Revision history
    ' ----------------
    '
    '   2009-11-14
    ' Adaption done, vers 1.00 ready
    '   2009-11-20
    ' Version upped to 1.01 because of changes to CalcAndOut routine +
    ' fine tuning.
    '   2010-01-23  Commons.userErr(l_Status, S.C_ErrInvalJaMo, "", 0)
    ' corrected
    '   2010-02-12
    ' corrected
    ' Version upped to V1.100 because of correction TBSonnBu 1+2 LA+SK (!!!)
    '
    '  IMPORTANT NOTE
    ' ================
    '
    ' This module does NO input sanity check, except reading the input from
    ' the TextBoxes, because
    '
    ' 1) the DLL CalendarDLL does the input sanity check,
    ' 2) when implementing the complete module the module will be handled as
    ' a Listbox.
    '
    ' CURRENT VERSION
    ' ===============
    '
    ' 1.100
    '
    Public ReadOnly MAKalenderVers As String = "1.10"

    ''' <summary>
    ''' Declared as Object, so MittAltKal is bound late. The argument order (month, year, array) and
    ''' the 12-byte array are checked only when the call runs.
    ''' </summary>
    Private DLLObj As Object = New CalendarDLL.CalendarDLL.CalFunc()

    Private JahrIO As Boolean
    Private MonatIO As Boolean
    Private Jahr As Short = 1248
    Private Monat As Short = 5

    ''' <summary>
    ''' KeyPreview lets the form see Enter before the text boxes do. Marking it handled stops the
    ''' beep unless BeepOn is set.
    ''' </summary>
    Private Sub MAKalender_KeyPress(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles MyBase.KeyPress
        ' ========================================================
        '
        ' Disable BEEP when pressing ENTER key. Or at least the
        ' result of pressing ENTER.
        '
        If e.KeyChar = Convert.ToChar(Keys.Enter) AndAlso _
            Not BeepOn Then e.Handled = True

    End Sub

    Private Sub MAKalender_Load(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles MyBase.Load
        ' ============================================
        '
        ' Perform any initialisation not contained in the
        ' InitializeComponents routine.
        '
        '
        Me.Icon = My.Resources.Wappen
        '
        Me.Text = MK_FormId & " V" & MAKalenderVers
        '
        TB_JahrInp.Text = Jahr.ToString             ' This is currently the
        ' The start values are shown and flagged as valid, so Load can calculate without an Enter.
        TB_MonatInp.Text = Monat.ToString           ' start value when program
        JahrIO = True                               ' was started
        MonatIO = True
        '
        ' Note: CalendarDLL does do input sanity check, except for reading the 
        ' data from the Textboxes. We, in turn, don't do an input check here
        ' except for checking for empty Textboxes.
        '
        CalcAndOut()
        '
    End Sub

    Private Sub TB_JahrInp_KeyUp(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles TB_JahrInp.KeyUp

        ' Any key clears the confirmation, so the other box's Enter cannot calculate with a year
        ' that is being edited.
        JahrIO = False
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""
        ' A white background marks an edited but unconfirmed box. TxtBoxInpColor marks a confirmed
        ' one.
        If e.KeyValue <> Keys.Enter Then
            TB_JahrInp.BackColor = Color.White
            Exit Sub
        End If
        '
        ' ENTER key pressed
        '
        Try
            ' CShort throws on empty, non-numeric or out-of-Short-range text. Jahr then keeps its
            ' old value and JahrIO stays False.
            Jahr = CShort(TB_JahrInp.Text)
        Catch
            UserErr(L_Status, C_ErrInp, "", 0)
            Exit Sub
        End Try
        '
        If (Jahr < NicaJahr) Or (Jahr > LimMAKalJahr) Then
            ' An out-of-range year is already stored in Jahr, but JahrIO stays False, so
            ' CalcAndOut will not use it.
            UserErr(l_Status, MK_Err01, "", 0)
            Exit Sub
        End If
        '
        JahrIO = True
        TB_JahrInp.BackColor = TxtBoxInpColor
        CalcAndOut()

    End Sub

    Private Sub TB_MonatInp_KeyUp(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles TB_MonatInp.KeyUp

        MonatIO = False
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""
        If e.KeyValue <> Keys.Enter Then
            TB_MonatInp.BackColor = Color.White
            Exit Sub
        End If
        '
        ' ENTER key pressed
        '
        Try
            Monat = CShort(TB_MonatInp.Text)
        Catch
            UserErr(L_Status, C_ErrInp, "", 0)
            Exit Sub
        End Try
        '
        If (Monat < 1) Or (Monat > 12) Then
            UserErr(l_Status, MK_Err02, "", 0)
            Exit Sub
        End If
        '
        MonatIO = True
        TB_MonatInp.BackColor = TxtBoxInpColor
        CalcAndOut()

    End Sub

    ''' <summary>
    ''' Reads twelve result bytes from the calendar library. 0 is the error code, 1 the golden
    ''' number, 2 the solar cycle, 3 and 4 the new moon, 5 the day difference, 6 and 7 Easter day
    ''' and month (1-12), 8 and 9 the dominical letters (1-7), 10 the feast number and 11 the epact.
    ''' </summary>
    Private Sub CalcAndOut()
        ' ====================
        '
        ' At this level I'm not going to do input sanity checking based
        ' on the reasion stated in DeuSon.
        '
        Dim RetCode() As Byte = New Byte(11) {}                 ' Return code of called function
        '
        If Not (JahrIO And MonatIO) Then
            ' Both flags must be set by a confirmed Enter. Otherwise nothing is recalculated and
            ' the old results stay visible.
            UserErr(l_Status, C_ErrInvalJaMo, "", 0)
            Exit Sub
        End If
        '
        ' The next statement removes to old error message when called later
        '
        l_Status.BackColor = SystemColors.Control
        '
        ' If a legal Jahr AND Monat are there than perform calculations
        '
        DLLObj.MittAltKal(Monat, Jahr, RetCode)
        '
        If RetCode(0) <> 0 Then
            ' On a library error, the output boxes keep the previous year's values.
            InternErr(Me, C_Err01, MK_Err03, MK_Err04, False)  ' should not happen when we 
            '
            Exit Sub                                            ' performed an input sanity check
        End If
        '
        ' Error code being zero means all is well; so get data and distribute them
        '
        L_NumAur.Text = MK_DJahr & Jahr.ToString & MK_GoldZahl
        '
        TB_NumAur.Text = RetCode(1).ToString
        TB_SonnCycl.Text = RetCode(2).ToString
        TB_Neumond1.Text = RetCode(3).ToString
        ' A zero in byte 4 means there is no second new-moon figure, so "--" stays.
        TB_NeuMond2.Text = "--"
        If RetCode(4) <> 0 Then TB_NeuMond2.Text = RetCode(4).ToString
        TB_DiffNeuMond.Text = RetCode(5).ToString
        '
        ' The next text box gets "Day." Day is 1 - 31
        ' The next text box gets "Month". Month is 1 - 12. We get
        '  month name from the C_MonatsNameL array
        '
        TB_OsternT.Text = RetCode(6).ToString & "."                         ' Igitt      
        '                                                                   ' Igitt      
        TB_OsternM.Text = C_MonatsNameL(RetCode(7) - 1).ToString            ' Igitt
        '
        ' The following writes the sonntagsbuchstabe. It is returned as a number
        ' between 1  and 7.  We proceed in 2 steps:
        '  1)   derive from the number the letter and write it to our text window
        '  2) if first number is the same as 2nd number => no double dominicals
        '     Otherwise write the second number/letter
        '
        TB_SonnBu1.Text = ChrW(RetCode(8) + 64)                                    ' Igitt
        ' Letter codes map through +64, so 1 gives "A" and 7 gives "G". Equal codes mean a single
        ' dominical letter, so the second box shows "--".
        If RetCode(9) = RetCode(8) Then                                            ' Igitt 
            TB_SonnBu2.Text = "--"                                                 ' Igitt
        Else                                                                       ' Igitt
            TB_SonnBu2.Text = ChrW(RetCode(9) + 64)                                ' Igitt
        End If                                                                     ' Igitt
        '
        TB_Festzahl.Text = RetCode(10).ToString
        TB_Epakte.Text = RetCode(11).ToString
        '
    End Sub

    Private Sub TB_JahrInp_MouseClick(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles TB_JahrInp.MouseClick

        ' A click also clears the confirmation, so Enter is needed even if the text is unchanged.
        JahrIO = False
        TB_JahrInp.BackColor = Color.White
        TB_JahrInp.Focus()

    End Sub

    Private Sub TB_MonatInp_MouseClick(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles TB_MonatInp.MouseClick

        MonatIO = False
        TB_MonatInp.BackColor = Color.White
        TB_MonatInp.Focus()

    End Sub

    Private Sub TB_JahrInp_MouseHover(ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles TB_JahrInp.MouseHover, TB_MonatInp.MouseHover

        ' The hint goes to the main form's shared tooltip, and only when ShowHint is on.
        If ShowHint Then
            If sender Is TB_JahrInp Then _
                MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_MAPeriod)
            If sender Is TB_MonatInp Then _
                MainForm.T_ToolTip.SetToolTip(TB_MonatInp, Hint_Monate_1)
        End If

    End Sub

    Private Sub MAKalender_Shown(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles MyBase.Shown

        ' Shown runs after Load. It replaces the year-specific caption and any status text that
        ' Load's CalcAndOut wrote, until the next calculation.
        L_Header.Text = MK_Header
        '
        L_JulJahr.Text = MK_JulJahr
        L_MonatInp.Text = MK_MonatInp
        L_NumAur.Text = MK_NumAur
        L_SonnBu.Text = MK_SonnBu
        L_Neumond.Text = MK_Neumond
        L_DiffNeuMond.Text = MK_DiffNeumond
        L_Ostern.Text = MK_Ostern
        L_Festzahl.Text = MK_Festzahl
        L_SonnCycl.Text = MK_SonnCycl
        L_Epakte.Text = MK_Epakte
        '
        L_Status.BackColor = ReadmeBoxColor
        L_Status.Text = MK_StartText
        '
        TB_JahrInp.BackColor = TxtBoxInpColor
        TB_MonatInp.BackColor = TxtBoxInpColor
        TB_NumAur.BackColor = TxtBoxOutColor
        TB_SonnBu1.BackColor = TxtBoxOutColor
        TB_SonnBu2.BackColor = TxtBoxOutColor
        TB_Neumond1.BackColor = TxtBoxOutColor
        TB_NeuMond2.BackColor = TxtBoxOutColor
        TB_DiffNeuMond.BackColor = TxtBoxOutColor
        TB_OsternM.BackColor = TxtBoxOutColor
        TB_OsternT.BackColor = TxtBoxOutColor
        TB_Festzahl.BackColor = TxtBoxOutColor
        TB_SonnCycl.BackColor = TxtBoxOutColor
        TB_Epakte.BackColor = TxtBoxOutColor
        '
        TB_JahrInp.Focus()                      ' Set focus

    End Sub

End Class

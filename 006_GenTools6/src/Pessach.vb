' A form that reads a year and shows the Passover date for it, obtained from the calendar DLL in
' two calls. Load fills in the current year and computes at once. In the year box, Enter validates
' the text and recomputes. Any other key, or a mouse click, only clears the status and resets the
' colours. JahrIO records whether the year in the box has been accepted.
Partial Public Class Pessach

    Public ReadOnly PessachVers As String = "1.10"
    ''' <summary>
    ''' Declared As Object, so calls such as Pesach are late-bound and resolved at run time.
    ''' </summary>
    Private DLLObj As Object = New CalendarDLL.CalendarDLL.CalFunc
    Private JahrIO As Boolean
    Private JahrIn As Short

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie jeglichen Initialisierungscode nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    Private Sub Pessach_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking Enter as handled skips its default processing unless BeepOn is set.
            If Not BeepOn Then e.Handled = True
        End If

    End Sub


    Private Sub Pessach_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.Resources.Wappen

        Me.Text = PD_FormId & " V" & PessachVers

        'Jahr füllen
        JahrIn = Today.Year
        TB_JahrInp.Text = JahrIn.ToString

        'Jahr ist ok
        JahrIO = True

        'Datum errechnen und ausgeben
        CalcAndOut()

    End Sub

    Private Sub TB_JahrInp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_JahrInp.KeyUp

        ' The text is read only on Enter. Every other key, including each digit typed, just resets
        ' status and colours and marks the year as unconfirmed.
        If e.KeyValue <> Keys.Enter Then ' Nur bei Return verarbeiten

            L_Status.Text = ""
            L_Status.BackColor = System.Drawing.SystemColors.Control

            TB_JahrInp.BackColor = Color.White

            JahrIO = False

        Else

            Try
                ' The implicit String-to-Short conversion throws on non-numeric text or values
                ' outside Short. The Catch below reports this as the same year error.
                JahrIn = TB_JahrInp.Text

                If JahrIn < JuedKalJulA Or JahrIn > JuedMaxJahr Then
                    UserErr(L_Status, C_ErrJahrInp, "", 0)
                    Exit Sub
                End If

                JahrIO = True

                TB_JulOut.Text = ""
                TB_GregOut.Text = ""

                LB_DatOut.Text = ""
                LB_WochTag.Text = ""

                TB_JahrInp.BackColor = TxtBoxInpColor

                CalcAndOut()

            Catch
                UserErr(L_Status, C_ErrJahrInp.ToString, "", 0)
            End Try
        End If

    End Sub

    Private Sub CalcAndOut()
        Dim Datum As Integer
        Dim LDat As Short
        Dim Monat As Short
        Dim Tag As Short
        Dim WoTag As Short

        ' A negative result means failure. The True call feeds the Julian box, and on failure the
        ' Gregorian call is never made.
        Datum = DLLObj.Pesach(JahrIn, True)
        If Datum < 0 Then
            L_Status.Text = C_ErrJahrInp
            Beep()
            Exit Sub
        End If
        ' Datum is split here into the day count, month, day and weekday used below.
        ZerlInt4221(Datum, LDat, Monat, Tag, WoTag)
        LB_DatOut.Text = PD_DatOutJahr1 + LDat.ToString + PD_DatOutJahr2
        ' Monat is 1-based, so Monat 4 reads C_MonatsNameL(3).
        TB_JulOut.Text = " " + Tag.ToString + ". " + C_MonatsNameL(Monat - 1) + " " + TB_JahrInp.Text
        LB_WochTag.Text = C_WoTag + C_WochenTag(WoTag) + "."

        ' A failed False call only dashes out the Gregorian box and leaves the Julian result
        ' standing.
        Datum = DLLObj.Pesach(JahrIn, False)
        If Datum < 0 Then
            TB_GregOut.Text = " ----------------"
        Else
            ZerlInt4221(Datum, LDat, Monat, Tag, WoTag)
            TB_GregOut.Text = " " + Tag.ToString + ". " + C_MonatsNameL(Monat - 1) + " " + TB_JahrInp.Text
        End If

    End Sub

    Private Sub TB_JahrInp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_JahrInp.MouseClick

        JahrIO = False
        L_Status.Text = ""
        L_Status.BackColor = System.Drawing.SystemColors.Control
        TB_JahrInp.BackColor = Color.White
        TB_JahrInp.Focus()

    End Sub

    Private Sub TB_JahrInp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInp.MouseHover

        If ShowHint Then My.Forms.MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_PessachPeriod)

    End Sub

    ''' <summary>
    ''' Labels and box colours are set once the form is displayed.
    ''' </summary>
    Private Sub Pessach_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        LB_JuGrJahr.Text = C_JuGrJahr
        LB_GregKal.Text = "[" + C_Gregor1 + C_Kalender + "]"
        LB_JulKal.Text = "[" + C_Julian1 + C_Kalender + "]"

        TB_JahrInp.BackColor = TxtBoxInpColor
        TB_JulOut.BackColor = TxtBoxOutColor
        TB_GregOut.BackColor = TxtBoxOutColor

    End Sub


End Class

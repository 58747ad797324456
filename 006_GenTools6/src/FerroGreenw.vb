' Converts a geographic longitude given against one prime meridian (Greenwich, Ferro or Paris)
' into the other two and shows both results in degrees, minutes and seconds. Degrees, minutes and
' seconds are typed into three boxes and confirmed with Enter. Each key handler validates its
' value, sets its isGrad/isMin/isSek flag and calls CalcAndOut only when all three flags are set.
' The checkbox handlers keep the meridian choice (InCoord) and the east/west choice (OestlLaenge),
' and also recompute when the flags allow. Load seeds the state from the example constants before
' Shown writes the localized texts and the same example into the boxes.
Option Strict On
Option Explicit On 

Public Class FerroGreenw
    ''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Modul:   FerroGreenw.frm
    ' Inhalt:  Umrechnung zwischen Meridianen
    '
    ' Version: s. private Variable
    '''''''''''''''''''''''''''''''''''''''''''''''''''

    '  Versionshistorie: siehe MainForm
    '1.1  – erläuternde Fehlermeldung bei Falscheingabe
    '1.2  – Option Paris als Nullmeridian
    ' 1.20: Kürzung der Ausgabe von Sek.-Bruchteilen nach Nachkommastelle

    ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Readonly FerroGreenwVers As String = "1.20" ' Version am Formular
    ' Manipulation nur hier, sonst die vielen Sichten noch zu ändern
    ' muss wegen Readonly hier belegt werden

    Private isGrad, isMin, isSek As Boolean ' Eingabe Grad, Min, Sek vorhanden
    ''' <summary>
    ''' Each of these is written before its range check, so a rejected value stays here; only the
    ''' matching is-flag tells whether it may be used.
    ''' </summary>
    Private GradIn, MinIn As Short
    Private SekIn As Double
    ''' <summary>
    ''' Set to 1 for Greenwich, 2 for Ferro and 3 for Paris; CalcAndOut branches on it twice, once
    ''' for the arithmetic and once for the labels.
    ''' </summary>
    Private InCoord As Short ' welches Koordinatensystem
    ''' <summary>
    ''' True means east. CalcAndOut turns this into the sign of the input longitude.
    ''' </summary>
    Private OestlLaenge As Boolean
    ''' <summary>
    ''' Example input, used as numbers in Load and as text in Shown. SekundenApfel7 is text with a
    ''' comma, while SekundenApfel7D is the numeric twin used for the calculation, so the two must
    ''' be changed together.
    ''' </summary>
    Const GradApfel7 As String = "7"
    Const MinutenApfel7 As String = "6"
    Const SekundenApfel7 As String = "50,73"
    Const SekundenApfel7D As Double = 50.73
    ''' <summary>
    ''' Both offsets are in decimal degrees; 17.666666666 is 17° 40'.
    ''' </summary>
    Const FerroLaenge As Double = 17.666666666  'Differenz GREENW - FERRO
    Const ParisLaenge As Double = 2.3372291667 'Differenz GREENW - PARIS


    Private Sub FerroGreenw_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' When M0Common.BeepOn is off, Enter is marked handled here; when it is on, Enter passes
        ' on unchanged.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If M0Common.BeepOn = True Then
            Else
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs before Shown, so the first result comes from the constants and not from the text boxes,
    ''' which are still empty at this point.
    ''' </summary>
    Private Sub FerroGreenw_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = M0Strings.FG_FormId & " V" & FerroGreenwVers
        Me.Icon = My.Resources.Wappen
        Me.PB_Arrow.Image = My.Resources.PfeilW

        CB_Greenwich.Checked = True
        CB_OestL.Checked = True
        ' Must match the checkboxes set just above, because CalcAndOut reads only InCoord and
        ' OestlLaenge.
        InCoord = 1
        OestlLaenge = True

        GradIn = CShort(GradApfel7)
        MinIn = CShort(MinutenApfel7)
        SekIn = SekundenApfel7D

        isGrad = True
        isMin = True
        isSek = True

        CalcAndOut()

    End Sub
    Private Sub CB_Greenwich_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Greenwich.CheckedChanged, CB_Ferro.CheckedChanged, CB_Paris.CheckedChanged

        ' The three boxes act as one radio group. Unchecking the others in code raises this
        ' handler again with Checked False, so no branch runs and no loop starts. If the user
        ' unchecks the active box, none stays checked and InCoord keeps its last value.
        If sender Is CB_Greenwich AndAlso CB_Greenwich.Checked Then
            CB_Ferro.Checked = False
            CB_Paris.Checked = False
            InCoord = 1
        End If
        If sender Is CB_Ferro AndAlso CB_Ferro.Checked Then
            CB_Paris.Checked = False
            CB_Greenwich.Checked = False
            InCoord = 2
        End If
        If sender Is CB_Paris AndAlso CB_Paris.Checked Then
            CB_Ferro.Checked = False
            CB_Greenwich.Checked = False
            InCoord = 3
        End If

        If isGrad And isMin And isSek Then
            CalcAndOut()
        End If

    End Sub

    ''' <summary>
    ''' Same mutual exclusion as the meridian boxes, for east and west.
    ''' </summary>
    Private Sub CB_WestL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_OestL.CheckedChanged, CB_WestL.CheckedChanged

        If sender Is CB_WestL AndAlso CB_WestL.Checked Then
            OestlLaenge = False
            CB_OestL.Checked = False
        End If

        If sender Is CB_OestL AndAlso CB_OestL.Checked Then
            OestlLaenge = True
            CB_WestL.Checked = False
        End If

        If isGrad And isMin And isSek Then
            CalcAndOut()
        End If

    End Sub

    Private Sub TB_InpGrad_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_InpGrad.KeyUp

        If (e.KeyValue = Keys.Enter) Then
            Try
                ' Int rounds down, so "12.7" becomes 12 and "-0.5" becomes -1, which is then
                ' rejected. A value outside the Short range throws and is reported as an invalid
                ' character by the Catch.
                GradIn = CShort(Int(CType(TB_InpGrad.Text, Single)))
                TB_InpGrad.Text = GradIn.ToString
                ' The truncated value is written back before the check, so a rejected value stays
                ' visible and isGrad is cleared until a valid value is confirmed.
                If GradIn < 0 Or GradIn >= 180 Then
                    isGrad = False
                    M0Common.UserErr(L_Status, M0Strings.C_ErrInp, M0Strings.C_ErrBadGrad, 0)
                    Exit Sub
                End If
                isGrad = True
                TB_InpGrad.BackColor = M0Common.TxtBoxInpColor
                If isMin And isSek Then
                    TB_Output.Text = ""
                    CalcAndOut()
                End If
            Catch
                M0Common.UserErr(L_Status, M0Strings.C_ErrInp, M0Strings.C_ErrInvalChar, 0)
            End Try
        End If

    End Sub
    Private Sub TB_InpMin_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_InpMin.KeyUp

        If (e.KeyValue = Keys.Enter) Then
            Try
                ' Accepted range is 0 to 59; truncation and overflow behave as for degrees.
                MinIn = CShort(Int(CType(TB_InpMin.Text, Single)))
                TB_InpMin.Text = MinIn.ToString
                If MinIn < 0 Or MinIn > 59 Then
                    isMin = False
                    M0Common.UserErr(L_Status, M0Strings.C_ErrInp, M0Strings.C_ErrBadMin, 0)
                    Exit Sub
                End If
                isMin = True
                TB_InpMin.BackColor = M0Common.TxtBoxInpColor
                If isGrad And isSek Then
                    TB_Output.Text = ""
                    CalcAndOut()
                End If
            Catch
                M0Common.UserErr(L_Status, M0Strings.C_ErrInp, M0Strings.C_ErrInvalChar, 0)
            End Try
        End If


    End Sub
    Private Sub TB_InpSek_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_InpSek.KeyUp

        If (e.KeyValue = Keys.Enter) Then
            Dim TBSek As String
            TBSek = TB_InpSek.Text
            ' Dot and comma are turned into the current culture's decimal mark before CType
            ' parses with the current culture, so both marks are accepted.
            TBSek = TBSek.Replace(",", ".").Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            Try
                ' The range check runs on the unrounded value, so 59.994 passes and 59.995 does
                ' not.
                SekIn = CType(TBSek, Double)
                If SekIn < 0 Or SekIn > 59.99 Then
                    isSek = False
                    M0Common.UserErr(L_Status, M0Strings.C_ErrInp, M0Strings.C_ErrBadSek, 0)
                    Exit Sub
                End If
                ' Rounds to two decimals for display and parses the text again, so the calculation
                ' uses exactly what the box shows. For example, 12.346 becomes 12.35. Both steps
                ' use the current culture, so the round trip matches.
                TB_InpSek.Text = SekIn.ToString("##0.00")
                SekIn = CType(TB_InpSek.Text, Double)
                isSek = True
                TB_InpSek.BackColor = M0Common.TxtBoxInpColor
                If isMin And isGrad Then
                    TB_Output.Text = ""
                    CalcAndOut()
                End If

            Catch
                M0Common.UserErr(L_Status, M0Strings.C_ErrInp, M0Strings.C_ErrInvalChar, 0)
            End Try
        End If


    End Sub
    ''' <summary>
    ''' Called only when all three inputs are valid. Example with the default input: 7° 6' 50.73'' E
    ''' Greenwich is 7.11409 degrees; adding 17.66667 gives 24.78076, which is shown as 24° 46'
    ''' 50.73'' E Ferro.
    ''' </summary>
    Private Sub CalcAndOut()
        ' Werte aus Eingabe
        Dim WestOstLaenge1 As Double = GradIn + MinIn / 60 + SekIn / 3600
        If OestlLaenge = False Then
            WestOstLaenge1 = -WestOstLaenge1
        End If

        Dim Laenge1 As Double = 0
        Dim Laenge2 As Double = 0


        ' Clears any earlier error from the status label, because a successful recalculation
        ' replaces it.
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""

        ' Signed longitude, east positive. Laenge1 holds the first output (TB_Output) and Laenge2
        ' the second. For Greenwich input these are the Ferro and Paris values. Each case wraps only in the direction its offset can push, which relies on input
        ' degrees staying below 180. Example: 170° E Greenwich gives 187.67, then -172.33, shown
        ' as 172° 20' W Ferro.
        Select Case InCoord 'Rechenblock
            Case 1 ' Greenwich
                Laenge1 = WestOstLaenge1 + FerroLaenge
                If Laenge1 >= 180 Then
                    Laenge1 = Laenge1 - 360
                End If

                Laenge2 = WestOstLaenge1 - ParisLaenge
                If Laenge2 <= -180 Then
                    Laenge2 = Laenge2 + 360
                End If
            Case 2 '' Ferro
                Laenge1 = WestOstLaenge1 - FerroLaenge
                If Laenge1 <= -180 Then
                    Laenge1 = Laenge1 + 360
                End If

                Laenge2 = WestOstLaenge1 - ParisLaenge - FerroLaenge
                If Laenge2 <= -180 Then
                    Laenge2 = Laenge2 + 360
                End If
            Case 3 '' Paris
                Laenge1 = WestOstLaenge1 + ParisLaenge
                If Laenge1 >= 180 Then
                    Laenge1 = Laenge1 - 360
                End If

                Laenge2 = WestOstLaenge1 + ParisLaenge + FerroLaenge
                If Laenge2 >= 180 Then
                    Laenge2 = Laenge2 - 360
                End If
        End Select

        ' The group title and the two system labels must name the same meridians that the
        ' arithmetic above put into Laenge1 and Laenge2.
        Select Case InCoord
            Case 1
                GB_Ergebnis.Text = M0Strings.FG_FePaSys
            Case 2
                GB_Ergebnis.Text = M0Strings.FG_GrPaSys
            Case 3
                GB_Ergebnis.Text = M0Strings.FG_GrFeSys
        End Select
        Select Case InCoord
            Case 1
                Me.L_KoSys.Text = M0Strings.FG_FerroSys
                Me.L_KoSys2.Text = M0Strings.FG_ParisSys
            Case 2
                Me.L_KoSys.Text = M0Strings.FG_GreenwSys
                Me.L_KoSys2.Text = M0Strings.FG_ParisSys
            Case 3
                Me.L_KoSys.Text = M0Strings.FG_GreenwSys
                Me.L_KoSys2.Text = M0Strings.FG_FerroSys
        End Select


        ' From here on both values are non-negative, and the hemisphere is carried only by the
        ' label text.
        If Laenge1 < 0 Then
            Laenge1 = -Laenge1
            L_WestOstLaenge.Text = M0Strings.FG_WestLaenge
        Else
            L_WestOstLaenge.Text = M0Strings.FG_OstLaenge
        End If

        If Laenge2 < 0 Then
            Laenge2 = -Laenge2
            L_WestOstLaenge2.Text = M0Strings.FG_WestLaenge
        Else
            L_WestOstLaenge2.Text = M0Strings.FG_OstLaenge
        End If


        Dim Grad As Short
        Dim Minuten As Short
        Dim Sekunden As Double

        ' Minuten and Sekunden are taken from the fraction of the degree.
        Grad = CShort(Fix(Laenge1))                ' Ausgabe
        ' Because Laenge1 is no longer negative, Fix and Int agree here. With 24.78076, (0.78076 *
        ' 60) gives 46.8455, so Minuten is 46 and the remainder gives 50.73 seconds.
        Minuten = CShort(Int((Laenge1 - Grad) * 60))    ' Minuten
        Sekunden = ((Laenge1 - Grad) * 60 - Minuten) * 60   ' hier schon Sek

        ' Floating-point error can leave values just below a whole minute. For example, 24.999999
        ' gives 24° 59' 59.9964'', which would print as 60.00; the seconds carry into the minutes,
        ' and the next line carries 60 minutes into a whole degree, giving 25° 0' 0.00''.
        If Sekunden > 59.99 Then Minuten += 1S : Sekunden = 0   ' Repair Rundungsfehler Sekunde
        If Minuten = 60 Then Grad = Grad + 1S : Minuten = 0 ' Repair Minuten
        Me.TB_Output.Text = Grad.ToString & "°  " & Minuten.ToString & "'  " & Sekunden.ToString("##0.00") & "''"

        ' Same conversion and carry steps for the second result.
        Grad = CShort(Fix(Laenge2))
        Minuten = CShort(Int((Laenge2 - Grad) * 60))
        Sekunden = ((Laenge2 - Grad) * 60 - Minuten) * 60

        If Sekunden > 59.99 Then Minuten += 1S : Sekunden = 0   ' Repair Rundungsfehler Sekunde
        If Minuten = 60 Then Grad = Grad + 1S : Minuten = 0 ' Repair Minuten

        Me.TB_Output2.Text = Grad.ToString & "°  " & Minuten.ToString & "'  " & Sekunden.ToString("##0.00") & "''"

    End Sub

    ''' <summary>
    ''' Clearing isGrad blocks every recalculation, including those from the checkboxes, until the
    ''' degree value is confirmed again with Enter. The white background marks the box as being
    ''' edited, while confirmed boxes get TxtBoxInpColor.
    ''' </summary>
    Private Sub TB_InpGrad_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_InpGrad.MouseClick
        L_Status.Text = ""
        L_Status.BackColor = System.Drawing.SystemColors.Control
        TB_InpGrad.BackColor = System.Drawing.Color.White
        isGrad = False
        TB_InpGrad.Focus()
    End Sub
    Private Sub TB_InpMin_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_InpMin.MouseClick
        L_Status.Text = ""
        L_Status.BackColor = System.Drawing.SystemColors.Control
        TB_InpMin.BackColor = System.Drawing.Color.White
        isMin = False
        TB_InpMin.Focus()
    End Sub
    Private Sub TB_InpSek_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_InpSek.MouseClick
        L_Status.Text = ""
        L_Status.BackColor = System.Drawing.SystemColors.Control
        TB_InpSek.BackColor = System.Drawing.Color.White
        isSek = False
        TB_InpSek.Focus()
    End Sub
    ''' <summary>
    ''' One handler serves all three input boxes. The tooltip is registered on the main form's
    ''' ToolTip component, and only when M0Common.ShowHint is True.
    ''' </summary>
    Private Sub TB_InpGrad_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles TB_InpGrad.MouseHover, TB_InpMin.MouseHover, TB_InpSek.MouseHover

        If M0Common.ShowHint = True Then
            If sender Is Me.TB_InpGrad Then
                My.Forms.MainForm.T_ToolTip.SetToolTip(Me.TB_InpGrad, M0Strings.Hint_FerroGreenwG)
            End If
            If sender Is Me.TB_InpMin Then
                My.Forms.MainForm.T_ToolTip.SetToolTip(Me.TB_InpMin, M0Strings.Hint_FerroGreenwM)
            End If
            If sender Is Me.TB_InpSek Then
                My.Forms.MainForm.T_ToolTip.SetToolTip(Me.TB_InpSek, M0Strings.Hint_FerroGreenwS)
            End If

        End If
    End Sub


    ''' <summary>
    ''' Runs after Load's CalcAndOut. The status text set here is therefore not cleared by that
    ''' first calculation, and the group title matches the Greenwich default.
    ''' </summary>
    Private Sub FerroGreenw_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        'Textinitialisierung bei Multilingual
        Me.GB_Eingaben.Text = M0Strings.FG_Eingabe
        Me.L_Grad.Text = M0Strings.FG_Grad
        Me.L_Minuten.Text = M0Strings.FG_Minuten
        Me.L_Sekunden.Text = M0Strings.FG_Sekunden
        Me.L_Status.Text = M0Strings.FG_Beispiel
        Me.CB_Ferro.Text = M0Strings.FG_Ferro
        Me.CB_Greenwich.Text = M0Strings.FG_Greenwich
        Me.CB_WestL.Text = M0Strings.FG_WLaenge
        Me.CB_OestL.Text = M0Strings.FG_OLaenge

        Me.GB_Ergebnis.Text = M0Strings.FG_FePaSys
        TB_InpGrad.Text = GradApfel7
        TB_InpMin.Text = MinutenApfel7
        TB_InpSek.Text = SekundenApfel7

        Me.TB_InpGrad.BackColor = M0Common.TxtBoxInpColor
        Me.TB_InpMin.BackColor = M0Common.TxtBoxInpColor
        Me.TB_InpSek.BackColor = M0Common.TxtBoxInpColor
        Me.TB_Output.BackColor = M0Common.TxtBoxOutColor
        Me.TB_Output2.BackColor = M0Common.TxtBoxOutColor

        Me.L_Status.BackColor = M0Common.ReadmeBoxColor
        TB_InpGrad.Focus()
    End Sub


End Class

' Shows one month of the French Revolutionary calendar next to the one or two Gregorian months it
' overlaps. Picking a month or year in the list boxes stores MonatIn or JahrIn, clears the outputs
' and runs CalcAndPaint. CalcAndPaint converts the month's first day through the calendar DLL,
' works out weekdays and month lengths, and draws the sheets with CalSheet and FRKCalSheet. It
' keeps its results in form fields so that P_Canvas_Paint can redraw without recalculating.
Option Explicit On

Imports System.Drawing
Imports System.Windows.Forms
Imports System.Math
Public Class FRKKalMon
    ''' <summary>
    ''' Der Französische Revolutionskalender.
    ''' Die Monatsnamen sind in der FRKMoNamen()-Tabelle des Moduls M0Common abgelegt.
    ''' Die Kalenderblätter zeichnen CalSheet (M0Monatsblatt) und FRKCalSheet (M0FRKMonatsblatt).
    ''' </summary>
    Dim DLLObj As Object = New CalendarDLL.CalendarDLL.CalFunc()

    Public ReadOnly FRKKalMonVers As String = "1.22"

    ''' <summary>
    ''' Sheet origins for the small-font layout. The large-font set below replaces them when
    ''' LargeFont is set.
    ''' </summary>
    Private Xf1024K As Short = 0
    Private X11024K As Short = 322
    Private X21024K As Short = 548
    Private Y11024K As Short = 2

    Private Xf1024G As Short = 8
    Private X11024G As Short = 468
    Private X21024G As Short = 693
    Private Y11024G As Short = 2

    ''' <summary>
    ''' X origin of the revolutionary sheet, used instead of Xcoordf values when KalArt becomes 1.
    ''' </summary>
    Private XKKal2_Art As Short = 43
    Private XGKal2_Art As Short = 40

    Dim TagesNo, FranzInpToGreg As Integer
    Dim FullSheet As Boolean

    Dim OutGreg1Jan As String

    Dim MonatIn As Short = 0
    Dim JahrIn As Short = 0

    ''' <summary>
    ''' These values are set by CalcAndPaint and read again by P_Canvas_Paint, so both must stay in
    ''' step.
    ''' </summary>
    Dim WochTag1, WochTag2, TageImMonat, TageImMonat2, ETag, TagRest As Short
    Dim dGregJ, dGregT As Short
    Dim KalArt, JC As Short

    Dim Xcoord1 As Short
    Dim Ycoord1 As Short
    Dim Xcoord2 As Short
    Dim Ycoord2 As Short
    Dim Xcoordf As Short
    Dim Ycoordf As Short
    Dim FRKRest As Short
    Dim FRKWoTag As Short

    Dim KalBlatt As Graphics

    Private Sub FRKKalMon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Thirteen entries, so month indices 0 to 12 map to months 1 to 13.
        For i As Short = 0 To 12
            LB_Monate.Items.Add(FRKMoNamen(i))
        Next i
        ' The Graphics is created once from the panel. Its drawing does not persist, so the Paint
        ' handler must repaint from the stored fields.
        KalBlatt = P_Canvas.CreateGraphics
        Me.Text = FM_FormId & " V" & FRKKalMonVers
        Me.Icon = My.Resources.Wappen

        Xcoord1 = X11024K
        Xcoord2 = X21024K

        Ycoord1 = Y11024K
        Ycoord2 = Y11024K

        Xcoordf = Xf1024K
        Ycoordf = Y11024K

        ' Setting each index raises its change handler. Only the second one finds both MonatIn and
        ' JahrIn non-zero, so it triggers the first calculation.
        LB_Monate.SelectedIndex = 0
        LB_Jahre.SelectedIndex = 0

        If LargeFont Then
            Xcoord1 = X11024G
            Xcoord2 = X21024G

            Ycoord1 = Y11024G
            Ycoord2 = Y11024G

            Xcoordf = Xf1024G
            Ycoordf = Y11024G

            L_D1.Location = New Point(L_D1.Location.X, L_D1.Location.Y - 6)
            L_D2.Location = New Point(L_D2.Location.X, L_D2.Location.Y - 14)
            L_D3.Location = New Point(L_D3.Location.X, L_D3.Location.Y - 22)

            L_GTage.Location = New Point(L_GTage.Location.X - 25, L_GTage.Location.Y)
            L_FranzMon.Location = New Point(L_FranzMon.Location.X - 40, L_FranzMon.Location.Y)
            L_JulMoJahr.Location = New Point(L_JulMoJahr.Location.X - 45, L_JulMoJahr.Location.Y)
            L_GMon1.Location = New Point(L_GMon1.Location.X + 5, L_GMon1.Location.Y)
            L_GMon2.Location = New Point(L_GMon2.Location.X - 55, L_GMon2.Location.Y)

            LB_Monate.Size = New Size(LB_Monate.Size.Width, LB_Monate.Size.Height + 25)
            LB_Jahre.Size = New Size(LB_Jahre.Size.Width, LB_Jahre.Size.Height + 25)

        End If

    End Sub

    Private Sub LB_Monate_SelectedIndexChanged(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles LB_Monate.SelectedIndexChanged
        ' The list index is zero-based and the month is one-based, giving months 1 to 13.
        MonatIn = CShort(LB_Monate.SelectedIndex) + 1S
        ClearAll()
        CalcAndPaint()
    End Sub

    Private Sub LB_Jahre_SelectedIndexChanged(ByVal sender As System.Object, _
                                              ByVal e As System.EventArgs) Handles LB_Jahre.SelectedIndexChanged
        JahrIn = CShort(LB_Jahre.SelectedIndex) + 1S
        ClearAll()
        CalcAndPaint()
    End Sub

    Private Sub CalcAndPaint()

        ' Zero means that list has not been chosen yet.
        If MonatIn = 0 Or JahrIn = 0 Then Exit Sub
        ' Year and month are packed as year*100 + month. Year 14 month 4 gives 1404 and is
        ' accepted, while 1405 or 1501 is rejected.
        If (JahrIn * 100 + MonatIn) > 1404 Then
            UserErr(L_Status, C_Err10, FM_ErrInp, 0)
            Exit Sub
        End If
        KalBlatt.Clear(Me.BackColor)

        If LargeFont Then
            Xcoordf = Xf1024G
        Else
            Xcoordf = Xf1024K
        End If

        OutGreg1Jan = DatIntToStr(CInt(DLLObj.FranzToGreg(CInt(JahrIn * 10000 + 1 * 100 + 1))), 1)
        L_FranzJahrBeg.Text = FM_FJahrB & JahrIn & FM_FJahrF & OutGreg1Jan & "  " & C_KalStilK(0)
        L_FranzMonBeg.Text = FM_FMonatB & FRKMoNamen(MonatIn - 1S) & " " & JahrIn.ToString & JM_ImGreg
        TB_MonBeg.Text = " " & DatIntToStr(CInt(DLLObj.FranzToGreg(CInt(JahrIn * 10000 + MonatIn * 100 + 1))), 1)
        ' DatIntToStr yielded nothing. The internal error is reported, but processing continues.
        If TB_MonBeg.Text = " " Then
            InternErr(Me, C_Err01, C_Err04, "01", False)
        End If
        TB_MonBeg.Visible = True
        L_FranzMon.Text = FM_ImFRK
        L_JulMoJahr.Text = FRKMoNamen(MonatIn - 1) & "  " & JahrIn.ToString
        L_GTage.Text = C_ETGregKal

        FranzInpToGreg = CInt(DLLObj.FranzToGreg(CInt(JahrIn * 10000 + MonatIn * 100 + 1)))
        Dim dGregM As Short
        DatIntToTMJ(FranzInpToGreg, dGregT, dGregM, dGregJ)

        ' WochTag1 is the weekday of the first of the Gregorian month. FRKWoTag is the weekday of
        ' the revolutionary month's first day.
        WochTag1 = CShort(DLLObj.JuGrWochenTag(CInt(dGregJ * 10000 + dGregM * 100 + 1), False))
        TageImMonat = CShort(DLLObj.JuGrMonatsTage(dGregM, dGregJ, False))
        FRKWoTag = CShort(DLLObj.JuGrWochenTag(CInt(dGregJ * 10000 + dGregM * 100 + dGregT), False))

        KalArt = 0S
        ' From year 10 month 8 onward (packed value 1008 or more), KalArt 1 selects the other
        ' sheet style and its x origin.
        If (MonatIn >= 8S And JahrIn = 10S) Or JahrIn > 10S Then
            KalArt = 1S
            If LargeFont Then
                Xcoordf = XGKal2_Art
            Else
                Xcoordf = XKKal2_Art
            End If
        End If

        ' ETag is the last Gregorian day marked on the first sheet. For months 1 to 12 that is the
        ' end of the month, and the remainder spills onto the second sheet.
        ETag = TageImMonat
        JC = 30S
        FullSheet = True
        ' Month 13 has JC = 5 days, so the marked range is start to start+4; a start on the 17th
        ' marks 17 to 21. In years 3, 7 and 11 it is 6 days and ends at start+5.
        If MonatIn = 13 Then
            FullSheet = False
            JC = 5S
            ETag = dGregT + 4S
            If JahrIn = 3S Or JahrIn = 7S Or JahrIn = 11S Then
                JC = JC + 1S
                ETag = ETag + 1S
            End If
        End If

        CalSheet(KalBlatt, WochTag1, TageImMonat, dGregT, ETag, Xcoord1, Ycoord1, Me.BackColor, Color.Khaki, _
                   Color.White, 0, False, theFont)

        L_GMon1.Text = C_MonatsNameL(dGregM - 1) & " " & dGregJ
        If MonatIn <> 13 Then
            ' FRKRest is the number of the 30 days that fall into the next Gregorian month. A
            ' start on the 22nd of a 30-day month gives 30 - 9 = 21, so days 1 to 21 are marked.
            FRKRest = CShort(30S - (TageImMonat - dGregT + 1))
            Dim MonArt2 As Short = CShort(dGregM + 1)
            ' December rolls over to January, and dGregJ is raised in place so that L_GMon2 shows
            ' the new year.
            If MonArt2 > 12S Then
                dGregJ += 1S
                MonArt2 = 1S
            End If
            WochTag2 = CShort(DLLObj.JuGrWochenTag(CInt(dGregJ * 10000 + MonArt2 * 100 + 1S), False))
            TageImMonat2 = CShort(DLLObj.JuGrMonatsTage(MonArt2, dGregJ, False))

            CalSheet(KalBlatt, WochTag2, TageImMonat2, 1S, FRKRest, Xcoord2, Ycoord2, _
                           Me.BackColor, Color.Khaki, Color.White, 0, False, theFont)

            L_GMon2.Text = C_MonatsNameL(MonArt2 - 1S) & " " & dGregJ

        End If
        ' FullSheet is false only for month 13, whose sheet holds just JC days.
        FRKCalSheet(KalBlatt, KalArt, JC, FRKWoTag, Xcoordf, Ycoordf, _
                    Me.BackColor, Color.Khaki, Color.Beige, FullSheet, theFont)

        ' Row labels are filled in only for KalArt 0 on a regular month. In all other cases
        ' ClearAll leaves them empty.
        If KalArt = 0 And MonatIn <> 13 Then
            L_D1.Text = "1."
            L_D2.Text = "2."
            L_D3.Text = "3."
        End If

    End Sub

    Private Sub P_Canvas_Paint(ByVal sender As System.Object, _
                                ByVal e As System.Windows.Forms.PaintEventArgs) Handles P_Canvas.Paint

        ' Draws only from the stored fields and makes no DLL calls, so it shows whatever
        ' CalcAndPaint last computed.
        KalBlatt.Clear(Me.BackColor)
        If MonatIn = 0 Or JahrIn = 0 Then Exit Sub
        If (JahrIn * 100 + MonatIn) > 1404 Then
            UserErr(L_Status, C_Err10.ToString, FM_ErrInp.ToString, 0)
            Exit Sub
        Else
            CalSheet(KalBlatt, WochTag1, TageImMonat, dGregT, ETag, Xcoord1, Ycoord1, _
                             Me.BackColor, Color.Khaki, Color.White, 0, False, theFont)

            If MonatIn <> 13 Then
                CalSheet(KalBlatt, WochTag2, TageImMonat2, 1S, FRKRest, Xcoord2, Ycoord2, _
                               Me.BackColor, Color.Khaki, Color.White, 0, False, theFont)
            End If
            FRKCalSheet(KalBlatt, KalArt, JC, FRKWoTag, Xcoordf, Ycoordf, _
                        Me.BackColor, Color.Khaki, Color.Beige, FullSheet, theFont)

        End If
    End Sub

    ''' <summary>
    ''' Runs before every recalculation so that no output from the previous selection remains,
    ''' including JC.
    ''' </summary>
    Private Sub ClearAll()

        L_Status.Text = ""
        L_Status.BackColor = SystemColors.Control

        TB_MonBeg.Text = ""
        TB_MonBeg.Visible = False
        L_FranzMon.Text = ""
        L_GTage.Text = ""
        L_FranzJahrBeg.Text = ""
        L_FranzMonBeg.Text = ""
        L_JulMoJahr.Text = ""
        L_GMon1.Text = ""
        L_GMon2.Text = ""

        L_D1.Text = ""
        L_D2.Text = ""
        L_D3.Text = ""

        JC = 0S

    End Sub
    ''' <summary>
    ''' Runs after Load, so captions and colours are applied once the form is visible, and focus
    ''' starts on the month list.
    ''' </summary>
    Private Sub FRKKalMon_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        L_Header.Text = FM_Header
        GB_Input.Text = FM_GBInput
        L_Monat.Text = C_Monat
        L_Jahr.Text = C_Jahr

        LB_Jahre.BackColor = TxtBoxInpColor
        LB_Monate.BackColor = TxtBoxInpColor
        TB_MonBeg.BackColor = TxtBoxOutColor

        LB_Monate.Focus()
    End Sub
End Class

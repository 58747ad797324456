' Shows a chosen month of the Julian calendar next to the Gregorian dates it covers, using the
' day-counting and conversion functions of a late-bound calendar library object. The load handler
' converts today's Gregorian date to a Julian year and month and selects that month, which starts
' the first calculation. Pressing Enter in the year box or picking a month clears the form and
' runs CalcAndPaint, which fills the labels and stores the weekday, range and position values for
' up to three month sheets. The canvas Paint handler redraws those sheets from the stored values,
' so they must stay as CalcAndPaint left them.
Imports GenTools6.M0Monatsblatt
Imports GenTools6.M0Common
Imports GenTools6.M0Strings

Partial Public Class JulianKalMon

#Region "Component Definitions"

    Public ReadOnly JulianKalMonVers As String = "1.22"
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    Private DLLObj As Object = New CalendarDLL.CalendarDLL.CalFunc
    ''' <summary>
    ''' Day number from the library, first for 1 January of the entered Julian year and then for the
    ''' first day of the entered month; the second value overwrites the first inside CalcAndPaint.
    ''' </summary>
    Private TagesNo As Integer  'Intervall seit 1.1.1 greg.
    Private OutDatumInt As Integer
    ''' <summary>
    ''' Created once at load from the canvas, then used by every drawing step, including the Paint
    ''' handler, instead of the Graphics object passed in with the paint event.
    ''' </summary>
    Private KalBlatt As Graphics   'Einheitliche instanzierung für alle Prozeduren
    Private drawBrush As New SolidBrush(Color.Black)


    'Koordinaten für den Monatskalender (Julian und Gregorianisch 1+2)
    '-----------------------------------------------------------------
    '    Nicht zu übersehen ist, daß die Abstände des oberen (julianis. Kal.)
    '    gegenüber der unteren Monatskalender gleich oder breiter sind.

    'kleine Schrift
    Const Xf1024K As Short = 15
    ''' <summary>
    ''' K values serve the small font and G values the large font; X1 is the first Gregorian sheet,
    ''' X2 the second and Xf the Julian sheet.
    ''' </summary>
    Const X11024K As Short = 268
    Const X21024K As Short = 498
    Const YA1024K As Short = 0
    'Große Schrift
    Const Xf1024G As Short = 48
    Const X11024G As Short = 388
    Const X21024G As Short = 618
    Const YA1024G As Short = 8

    ''' <summary>
    ''' State shared by CalcAndPaint and the Paint handler; the second-month values are only set
    ''' when the Julian month runs into a following Gregorian month.
    ''' </summary>
    Dim JahrIn As Short
    Dim MonatIn As Short
    Dim TageImMonat As Short
    Dim WochTag As Short
    Dim GregWochTag As Short
    Dim GregTage As Short
    Dim ATag As Short
    Dim ETag As Short
    Dim GregWochTag2 As Short
    Dim GregTage2 As Short
    Dim TagRest As Short
    Dim Xcoord1 As Short      'X_Start_K - Erster Monat im Monatsblatt
    Dim Xcoord2 As Short      'X_Start_2 - Zweiter Monat im Monatsblatt
    Dim Ycoord1 As Short      'Y_Stert_K - Erster Monat im Monatsblatt
    Dim Ycoord2 As Short      'Y_Stert_2 - Zweiter Monat im Monatsblatt
    Dim Xcoordf As Short      'X_Start_Mon - Position der ersten Zahl(1.Tag)
    Dim Ycoordf As Short      'Y_Start_Mon - Position der ersten Zahl (neg.=> Zahl oberhalb von y)

    ''' <summary>
    ''' Set only after a year has been parsed and range-checked; it gates month changes, calculation
    ''' and repainting.
    ''' </summary>
    Dim JahrInValid As Boolean

#End Region


#Region "Event Procedures"

    ' ========================================================
    Private Sub JulianKalMon_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        'Return-Sound abstellen
        If e.KeyChar = Convert.ToChar(Keys.Return) AndAlso Not BeepOn Then
            ' Marking the key as handled keeps the form from beeping when Return is pressed and
            ' BeepOn is False.
            e.Handled = True
        End If

    End Sub
    ' ========================================================
    Private Sub JulianKalMon_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim GesJulDatInt As Integer
        Dim GesJulDat As String
        Dim HeuteGre As Date
        Dim JeuteGreD As Integer
        Dim i As Short
        Dim JeuteGreY, JeuteGreM As Integer

        'ICON  und Titel
        Me.Icon = My.Resources.Wappen                 'Icon für SuchListe
        Me.Text = JM_FormId.ToString & " V" & JulianKalMonVers

        'Monatsliste laden
        For i = 0 To 11
            LB_Monate.Items.Add(C_MonatsNameL(i))
        Next i
        'Erzeugung des Grafikobjektes
        KalBlatt = P_Canvas.CreateGraphics()

        'Julianischen Kalender laden
        'Instanz Heutiger Tag
        HeuteGre = Date.Today
        JeuteGreY = HeuteGre.Year
        JeuteGreM = HeuteGre.Month
        JeuteGreD = HeuteGre.Day
        ' The Gregorian date is packed as yyyymmdd, so 12 March 2024 becomes 20240312; the library
        ' returns the Julian date in the same packed form.
        GesJulDatInt = DLLObj.GregToJul(CShort(JeuteGreY) * 10000 + CShort(JeuteGreM) * 100 + CShort(JeuteGreD))
        'Umrechnen in eine Zeichkett (dd.mm.yyyy)
        GesJulDat = DatIntToStr(GesJulDatInt, 1)
        'Textfelder Neuaufbereite und ausgabe
        TB_JahrInp.Text = GesJulDat.Substring(6, 4)
        ' The year comes from characters 6 to 9 and the month from characters 3 and 4 of the
        ' dd.mm.yyyy string.
        JahrIn = CShort(TB_JahrInp.Text)
        ' This must be set before SelectedIndex changes, because that change raises
        ' SelectedIndexChanged, and the handler only draws while the year is flagged valid.
        JahrInValid = True
        MonatIn = CShort(GesJulDat.Substring(3, 2))
        LB_Monate.SelectedIndex = MonatIn - 1


        'Offset->LargeFont /Benutzerdef.
        Xcoord1 = X11024K
        Xcoord2 = X21024K
        Ycoord1 = YA1024K
        Ycoord2 = YA1024K
        Xcoordf = Xf1024K
        Ycoordf = YA1024K   'immer Yo für alle Arbeitsteile

        If LargeFont Then
            Xcoord1 = X11024G
            Xcoord2 = X21024G
            Ycoord1 = YA1024G
            Ycoord2 = YA1024G
            Xcoordf = Xf1024G

            Ycoordf = YA1024G   'immer Yo für alle Arbeitsteile

            ' In large-font mode the month list grows by half its height, and three labels move
            ' left to line up with the wider sheets.
            LB_Monate.Size = New Size(LB_Monate.Size.Width, LB_Monate.Size.Height + LB_Monate.Size.Height \ 2)
            L_GTage.Location = New Point(L_GTage.Location.X - 20, L_GTage.Location.Y)
            L_GMon1.Location = New Point(L_GMon1.Location.X - 10, L_GMon1.Location.Y)
            L_GMon2.Location = New Point(L_GMon2.Location.X - 75, L_GMon2.Location.Y)

        End If

    End Sub
    ' ========================================================
    Private Sub TB_JahrInp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_JahrInp.KeyUp
        ' Any key other than Enter marks the year as still being edited, which blocks month
        ' changes and repaints until Enter is pressed.
        If e.KeyValue <> Keys.Enter Then
            TB_JahrInp.BackColor = Color.White
            JahrInValid = False
            Exit Sub
        End If
        'Enter-Taste
        '***********
        JahrInValid = False                 'Annahme
        ' The form is cleared before parsing, so a rejected year leaves an empty form with only
        ' the error message.
        Call ClearAll()
        Try
            ' CShort throws on text that is not a number or does not fit a Short; the Catch block
            ' turns this into an invalid-character message.
            JahrIn = CShort(TB_JahrInp.Text)
            ' The highest accepted year is MaxJuGrJahr - 1.
            If JahrIn > MaxJuGrJahr - 1 Then
                UserErr(L_Status, C_ErrJahrInp, Jm_Err01, 0)
                Exit Sub
            End If
            JahrInValid = True
            TB_JahrInp.BackColor = TxtBoxInpColor
            Call CalcAndPaint(sender)
        Catch
            UserErr(L_Status, C_ErrJahrInp, C_ErrInvalChar, 0)
        End Try

    End Sub
    ' ========================================================
    Private Sub TB_JahrInp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInp.Click
        'Vorbereitung neue Eingabe

        JahrInValid = False
        TB_JahrInp.BackColor = Color.White
        TB_JahrInp.Focus()

    End Sub
    ' ========================================================
    Private Sub LB_Monate_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LB_Monate.SelectedIndexChanged
        ' The month is stored even when the year is invalid, so the next Enter in the year box
        ' uses it.
        MonatIn = CShort(LB_Monate.SelectedIndex + 1)
        If Not JahrInValid Then
            UserErr(L_Status, C_ErrInvalidYear, "", 0)
            Exit Sub
        End If
        Call ClearAll()
        Call CalcAndPaint(sender)

    End Sub
    ' ========================================================
    Private Sub CalcAndPaint(ByVal Sender As Object)
        Dim i As Short          'Folgemonat gregorian
        Dim GJahr As Short      'Jahr gregorian
        Dim GMonat As Short     'Monat gregorian
        Dim GTag As Short       'Tag gregorian
        Dim DatStr As String

        If Not JahrInValid Then Exit Sub

        'Allgemein
        WochTag = DLLObj.JuGrWochenTag(JahrIn * 10000 + MonatIn * 100 + 1, True)
        TageImMonat = DLLObj.JuGrMonatsTage(MonatIn, JahrIn, True)
        TagesNo = DLLObj.JuGrTage(JahrIn * 10000 + 100 + 1, True)

        'Kalendisches Blatt
        If JahrIn * 100 + MonatIn = 158210 Then  '10.1582 = Inserten Monat
            ' The comparison key is yyyymm, so October 1582 gives 1582*100+10 = 158210; for that
            ' month the Julian sheet shows only days 5 to 31.
            Call CalSheet(KalBlatt, WochTag, TageImMonat, 5, 31, Xcoordf, Ycoordf, BackColor, Color.Khaki, Color.Beige, 0, False, theFont)
        Else
            Call CalSheet(KalBlatt, WochTag, TageImMonat, 1, TageImMonat, Xcoordf, Ycoordf, BackColor, Color.Khaki, Color.Beige, 0, False, theFont)
        End If
        L_JulMon.Text = Jm_ImJul
        L_JulMoJahr.Text = C_MonatsNameL(MonatIn - 1) & "  " & JahrIn.ToString
        L_GTage.Text = C_ETGregKal

        ' Months before October 1582 get a note in place of any Gregorian sheet.
        If JahrIn * 100 + MonatIn < 158210 Then 'vor 10.1582
            KalBlatt.DrawString(Jm_NoGreg.ToString, KalendBlattFont, drawBrush, 337, 64)
            Exit Sub

        ElseIf JahrIn * 100 + MonatIn = 158210 Then
            'Spezialbehandlung wg. "Inserten" Monat (Oktober 1582)
            L_JulJahrBeg.Text = Jm_GregInJul
            L_JulMonBeg.Text = Jm_Greg1T
            L_GMon1.Text = C_MonatsNameL(9)
            L_GMon2.Text = C_MonatsNameL(10)

            ' Fixed values for October 1582: the first Gregorian sheet shows 15 to 31 October with
            ' start weekday 4, and the second shows 1 to 10 November with start weekday 0.
            Call CalSheet(KalBlatt, 4, 31, 15, 31, Xcoord1, Ycoord1, BackColor, Color.Khaki, Color.White, 0, False, theFont)   'Oktober 1582 Greg.
            Call CalSheet(KalBlatt, 0, 30, 1, 10, Xcoord2, Ycoord2, BackColor, Color.Khaki, Color.White, 0, False, theFont)    'November 1582 Greg.
            Exit Sub
        End If

        ' Before January 1583 a fixed filler text takes the place of the Gregorian date of 1
        ' January.
        If JahrIn * 100 + MonatIn < 158301 Then 'kein Gregor. Kalender
            DatStr = Jm_Filler1.ToString
        Else
            DatStr = DatIntToStr(DLLObj.JuGrTageDatum(TagesNo, False), 1)
        End If
        L_JulJahrBeg.Text = Jm_Jahr & JahrIn.ToString & Jm_Beginn & DatStr & "  " & C_KalStilK(0)

        ' The day number is reused to find the Gregorian date of the Julian month's first day.
        TagesNo = DLLObj.JuGrTage(JahrIn * 10000 + MonatIn * 100 + 1, True)
        L_JulMonBeg.Text = Jm_MoBeg & C_MonatsNameL(MonatIn - 1) & " " & JahrIn.ToString & Jm_ImGreg
        TB_MonBeg.Text = " " & DatIntToStr(DLLObj.JuGrTageDatum(TagesNo, False), 1)

        'Daten orden für Arbeitspart Iund 2
        OutDatumInt = DLLObj.JuGrTageDatum(TagesNo, False)
        ' The packed result is split into its parts, for example 15830111 gives year 1583, then
        ' 111 and month 1, then day 11.
        GJahr = CShort(OutDatumInt \ 10000)            'Gregor. Monatskalender Jahr
        GTag = CShort(OutDatumInt Mod 10000)
        GMonat = CShort(GTag \ 100)                    'Gregor. Monatskalender Monat
        GTag = CShort(OutDatumInt Mod 100)             'Gregor. Monatskalender - 1. Tag
        GregWochTag = DLLObj.JuGrWochenTag(GJahr * 10000 + GMonat * 100 + 1, False)
        GregTage = DLLObj.JuGrMonatsTage(GMonat, GJahr, False)
        ETag = GTag + GregTage - 1                     'Gregor. Monatskalender - letzter Tag im Monat
        ATag = GTag

        'Jetzt Ausgabe des Monats im gregor. Kal.
        Call CalSheet(KalBlatt, GregWochTag, GregTage, ATag, ETag, Xcoord1, Ycoord1, BackColor, Color.Khaki, Color.White, 0, False, theFont)
        L_GMon1.Text = C_MonatsNameL(GMonat - 1) & "  " & GJahr.ToString

        'Ende 1. Monat
        '-------------
        TagRest = TageImMonat - (GregTage - GTag) - 1   'Restliche Tage für
        ' At zero the second sheet is not drawn and its label stays empty.
        If TagRest = 0 Then Exit Sub        'Folgemonat

        ' December rolls over to January of the next Gregorian year.
        i = GMonat + 1                       'Gregor. Monatskalender Folgemonat
        If i > 12 Then
            GJahr = CShort(GJahr + 1)        'Gregor. Monatskalender Jahr
            i = 1
        End If
        GregWochTag2 = DLLObj.JuGrWochenTag(GJahr * 10000 + i * 100 + 1, False)
        GregTage2 = DLLObj.JuGrMonatsTage(i, GJahr, False)

        Call CalSheet(KalBlatt, GregWochTag2, GregTage2, 1, TagRest, Xcoord2, Ycoord2, BackColor, Color.Khaki, Color.White, 0, False, theFont)
        L_GMon2.Text = C_MonatsNameL(i - 1) & "  " & GJahr.ToString
    End Sub

    ''' <summary>
    ''' Redraws the sheets from the fields stored by CalcAndPaint without calling the library again;
    ''' the labels keep their text and are not rebuilt here.
    ''' </summary>
    Private Sub P_Canvas_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles P_Canvas.Paint
        ' Nothing is drawn until a valid year has been entered.
        If Not JahrInValid Or JahrIn > MaxJuGrJahr Then Exit Sub
        If JahrIn * 100 + MonatIn = 158210 Then  '10.1582 = Inserten Monat
            Call CalSheet(KalBlatt, WochTag, TageImMonat, 5, 31, Xcoordf, Ycoordf, BackColor, Color.Khaki, Color.Beige, 0, False, theFont)
        Else
            Call CalSheet(KalBlatt, WochTag, TageImMonat, 1, TageImMonat, Xcoordf, Ycoordf, BackColor, Color.Khaki, Color.Beige, 0, False, theFont)
        End If

        If JahrIn * 100 + MonatIn < 158210 Then 'vor 10.1582
            KalBlatt.DrawString(Jm_NoGreg.ToString, KalendBlattFont, drawBrush, 337, 64)
            Exit Sub

        ElseIf JahrIn * 100 + MonatIn = 158210 Then
            'Spezialbehandlung wg. "Inserten" Monat (Oktober 1582)
            Call CalSheet(KalBlatt, 4, 31, 15, 31, Xcoord1, Ycoordf, BackColor, Color.Khaki, Color.White, 0, False, theFont)
            Call CalSheet(KalBlatt, 0, 30, 1, 10, Xcoord2, Ycoord2, BackColor, Color.Khaki, Color.White, 0, False, theFont)
            Exit Sub
        End If
        ' These use the first- and second-month values saved by the last CalcAndPaint.
        Call CalSheet(KalBlatt, GregWochTag, GregTage, ATag, ETag, Xcoord1, Ycoord1, BackColor, Color.Khaki, Color.White, 0, False, theFont)
        Call CalSheet(KalBlatt, GregWochTag2, GregTage2, 1, TagRest, Xcoord2, Ycoord2, BackColor, Color.Khaki, Color.White, 0, False, theFont)


    End Sub

    Private Sub ClearAll()
        L_Status.Text = ""
        L_Status.BackColor = SystemColors.Control
        TB_MonBeg.Text = ""
        L_JulMon.Text = ""
        L_GTage.Text = ""
        L_JulJahrBeg.Text = ""
        L_JulMonBeg.Text = ""
        L_JulMoJahr.Text = ""
        L_GMon1.Text = ""
        L_GMon2.Text = ""
        ' The canvas is filled with the form's background color, erasing all sheets drawn on it.
        KalBlatt.Clear(BackColor)
    End Sub

    Private Sub TB_JahrInp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInp.MouseHover
        ' The tooltip is attached to the year box through the main form's ToolTip component, and
        ' only while hints are switched on.
        If ShowHint Then MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_JulPeriod)

    End Sub

    ''' <summary>
    ''' Captions and input/output box colors are set once the form is first displayed.
    ''' </summary>
    Private Sub JulianKalMon_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        GB_Input.Text = Jm_Input
        L_Header.Text = JM_Header.ToString
        L_Monat.Text = C_Monat.ToString
        L_Jahr.Text = C_Jahr.ToString

        LB_Monate.BackColor = TxtBoxInpColor
        TB_JahrInp.BackColor = TxtBoxInpColor
        TB_MonBeg.BackColor = TxtBoxOutColor

    End Sub

#End Region

End Class

Imports System.Drawing.Drawing2D

''' <summary>
''' Converts a date between the Julian and Gregorian calendars and draws a month sheet for each
''' calendar.
''' </summary>
Public Class UmrJul
    Public ReadOnly UmrJulVers As String = "1.20"
    Dim DLLObj As Object = New CalendarDLL.CalendarDLL.CalFunc    ' Instanz einer Klasse aus der CalendarDLL wird erzeugt
    ''' <summary>
    ''' The K values place the sheets normally and the G values apply when LargeFont is set.
    ''' Xf/Ycoordf position the input sheet and Xcoord1/Ycoord1 the converted sheet.
    ''' </summary>
    Const Xf1024K As Short = 17 : Const X11024K As Short = 316 : Const YA1024K As Short = 280
    Const Xf1024G As Short = 75 : Const X11024G As Short = 410 : Const YA1024G As Short = 345

    Dim KalBlatt As Graphics

    Dim DatumInt As Integer, TagesNo As Integer, UmrDatumInt As Integer
    Dim JahrIn As Short, MonatIn As Short, TagIn As Short, TageImMonat As Short, WochenTag1 As Short
    Dim UmrTag As Short, UmrMonat As Short, UmrJahr As Short, UmrTageImMonat As Short, UmrWochenTag1 As Short
    Dim ComWochenTag As Short
    Dim Xcoord1 As Short, Ycoord1 As Short
    Dim Xcoordf As Short, Ycoordf As Short
    ''' <summary>
    ''' True means the entered date is Julian and the result is Gregorian. False means the reverse.
    ''' </summary>
    Dim JulGreg As Boolean
    Dim JahrInValid As Boolean
    ' 15.01.2010
    Private Sub UmrJul_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Eliminiert den systemseitigen Beep bei Enter-Betätigung
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' KeyPreview is set, so the form sees Enter before the focused control.
            If BeepOn = False Then e.Handled = True
        End If
    End Sub

    Private Sub UmrJul_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = UR_FormId & " V" & UmrJulVers
        Me.Icon = My.Resources.Resources.Wappen
        ' This Graphics object is created once and kept for the form's lifetime. What it draws is
        ' not retained, so UmrJul_Paint redraws both sheets and ClearAll erases them with
        ' BackColor.
        KalBlatt = Me.CreateGraphics()                   ' GDI+-Grafik-Objekt erstellen
        JahrIn = Today.Year
        MonatIn = Today.Month
        TagIn = Today.Day
        ' Dates are packed as year*10000+month*100+day, e.g. 7 Mar 2024 = 20240307. The
        ' comparisons against GregKalBeginnDat and JulEndeDat rely on this ordering.
        DatumInt = JahrIn * 10000 + MonatIn * 100 + TagIn
        TB_JahrInp.Text = JahrIn.ToString
        JulGreg = False
        ' A VB True converts to -1, so -CShort(JulGreg) gives 0 for Gregorian and 1 for Julian.
        ' That value indexes the text arrays.
        L_JulGreg.Text = C_KalStil(-CShort(JulGreg))
        JahrInValid = True                      ' Datum kann nur eingegeben, wenn Jahreszahl gültig ist
        PB_DoPfeil.Image = My.Resources.Resources.DoPfeilx
        PB_Pfeil1.Image = My.Resources.Resources.PfeilW
        PB_Pfeil2.Image = My.Resources.Resources.PfeilW
        ' Kopfdaten der Form ausgeben
        For j As Short = 0 To 11
            LB_Monate.Items.Add(C_MonatsNameL(j))        ' Namen der Monate in die Monatsbox eintragen
        Next
        For j As Short = 1 To DLLObj.JuGrMonatsTage(MonatIn, JahrIn, JulGreg)
            LB_Tage.Items.Add(j.ToString)
        Next
        MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_JulToGreg)
        ' JahrInValid is already True here, so setting the selections raises the list handlers,
        ' which validate and paint the current date.
        LB_Monate.SelectedIndex = MonatIn - 1         ' Monatsauswahl auf aktuellen Monat setzen
        LB_Tage.SelectedIndex = TagIn - 1             ' Tagesauswahl auf aktuellen Tag setzen
        ' Bildschirmkoordinaten für Monats- bzw Kalenderblatt setzen
        Xcoord1 = X11024K : Ycoord1 = YA1024K : Xcoordf = Xf1024K : Ycoordf = YA1024K
        If LargeFont = True Then
            Xcoord1 = X11024G : Ycoord1 = YA1024G : Xcoordf = Xf1024G : Ycoordf = YA1024G
            ' For large fonts the list heights grow by half, e.g. 52 becomes 78.
            LB_Tage.Size = New Size(LB_Tage.Size.Width, LB_Tage.Size.Height + LB_Tage.Size.Height \ 2)
            LB_Monate.Size = New Size(LB_Monate.Size.Width, LB_Monate.Size.Height + LB_Monate.Size.Height \ 2)
            L_DatVon.Location = New Point(L_DatVon.Location.X + 50, L_DatVon.Location.Y)
            L_DatNach.Location = New Point(L_DatNach.Location.X + 3, L_DatNach.Location.Y)
            L_KalNach.Location = New Point(L_KalNach.Location.X - 49, L_KalNach.Location.Y)
            PB_Pfeil1.Location = New Point(PB_Pfeil1.Location.X + 5, PB_Pfeil1.Location.Y)
        End If
    End Sub

    Private Sub TB_JahrInp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_JahrInp.KeyUp
        ' Every key release invalidates the year. Only Enter commits it, and only if the range
        ' check below passes.
        JahrInValid = False                        ' solange noch keine gültige Jahreszahl eingegeben wurde
        If e.KeyValue <> System.Windows.Forms.Keys.Enter Then
            TB_JahrInp.BackColor = Color.White : Exit Sub
        End If
        ClearAll()                                        ' Freeze beseitigen
        Try
            ' CShort throws on empty or non-numeric text. The Catch then reports it and
            ' JahrInValid stays False.
            JahrIn = CShort(TB_JahrInp.Text)
            ' The upper bound is exclusive, so MaxJuGrJahr itself is rejected.
            If JahrIn > MaxJuGrJahr - 1 Or JahrIn < MinGregJahr Then
                UserErr(L_Status, C_ErrJahrInp, C_Err40, 0) : Exit Sub
            Else
                JahrInValid = True
                TB_JahrInp.BackColor = TxtBoxInpColor
            End If
            Dim Datum As Integer = JahrIn * 10000 + MonatIn * 100 + TagIn
            If Datum < GregKalBeginnDat And JulGreg = False Then
                UserErr(L_Status, C_ErrDatum, C_Err09, 0) : Exit Sub
            ElseIf Datum < JulEndeDat + 1 And JulGreg = True Then
                UserErr(L_Status, C_ErrDatum, C_Err17, 0) : Exit Sub
            Else
                TB_JahrInp.BackColor = TxtBoxInpColor                      ' Hintergrundfarbe der Eingabebox
                ' Only February's length depends on the year, so the day list is rebuilt only
                ' then. TagIn is clamped, e.g. 29 becomes 28 in a common year.
                If MonatIn = 2 Then                                        ' ggf. Monate auf 28 / 29 Tage setzen
                    LB_Tage.Items.Clear()
                    Dim Tage As Short = DLLObj.JuGrMonatsTage(MonatIn, JahrIn, JulGreg)
                    For j As Short = 1 To Tage
                        LB_Tage.Items.Add(j.ToString)
                    Next
                    If TagIn > Tage Then TagIn = Tage
                    LB_Tage.SelectedIndex = TagIn - 1             ' Tagesauswahl auf aktuellen Tag setzen
                End If
                DatumInt = JahrIn * 10000 + MonatIn * 100 + TagIn                ' Jahreszahl akzeptiert. Kalenderblatt zeichnen
                CalcAndPaint()
            End If
        Catch
            UserErr(L_Status, C_ErrJahrInp, C_ErrInvalChar, 0) : Exit Sub
        End Try
    End Sub

    Private Sub TB_JahrInp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInp.Click
        ' Wurde die Jahreszahl-Eingabebox durch Anklicken aktiviert?
        ' Dann löschen, da möglicherweise ungültiger Txt eingegeben.
        TB_JahrInp.BackColor = Color.White              ' Hintergrundfarbe der Eingabebox
        ' A click marks the year invalid until Enter is pressed in the box again.
        JahrInValid = False                             ' Ungültige Jahreszahl
        TB_JahrInp.Focus()
    End Sub

    Private Sub BN_Gregor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BN_Gregor.Click
        ' Schaltet den Kalenderstil von Julianisch auf Gregorianisch um, 
        ' prüft Gültigkeit des Datums (nur 1582, Okt) bei Gregor.-Wahl und gibt das Ergebnis aus.
        JulGreg = False
        L_JulGreg.Text = C_KalStil(-CShort(JulGreg))
        L_Status.BackColor = SystemColors.Control
        BN_Julian.BackColor = BtnOffColor
        BN_Gregor.BackColor = BtnOnColor
        If JahrInValid = False Then UserErr(L_Status, C_ErrInvalidYear, "", 0) : Exit Sub
        GB_Datum.Text = C_GregJulKal(-CShort(JulGreg))
        If CheckValidYear() = False Then Exit Sub
        ClearAll()                                        ' Freeze beseitigen
        If JahrIn * 10000 + MonatIn * 100 + TagIn < GregKalBeginnDat Then
            UserErr(L_Status, C_ErrDatum, C_Err09, 0)     ' Gregorianischer Kalender noch nicht eingeführt !
        Else : CalcAndPaint()      ' Werte abgreifen und Kalenderblatt zeichnen
        End If
    End Sub

    Private Sub BN_Julian_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BN_Julian.Click
        ' Schaltet den Kalenderstil auf Julianisch um und gibt das Ergebnis aus. Liegt ein gültiges Datum 
        ' (80-18=1582 vor, wird in diesem Zeitraum ein nichtexistierendes Datum angewählt, wird eine Meldung ausgegeben.
        JulGreg = True                                                ' Gregorianischen Kalender abwählen
        L_JulGreg.Text = C_KalStil(-CShort(JulGreg))
        L_Status.BackColor = SystemColors.Control
        BN_Gregor.BackColor = BtnOffColor : BN_Julian.BackColor = BtnOnColor
        If JahrInValid = False Then UserErr(L_Status, C_ErrInvalidYear, "", 0) : Exit Sub
        GB_Datum.Text = C_GregJulKal(-CShort(JulGreg))
        If CheckValidYear() = False Then Exit Sub
        Dim Datum As Integer = JahrIn * 10000 + MonatIn * 100 + TagIn
        ' In Julian mode, this rejects every date up to and including JulEndeDat.
        If Datum < JulEndeDat + 1 Then
            UserErr(L_Status, C_ErrDatum, C_Err17, 0) : Exit Sub
        End If
        DatumInt = Datum
        ClearAll()                                        ' Freeze beseitigen
        CalcAndPaint()                                    ' Werte abgreifen und Kalenderblatt zeichnen
    End Sub
    Private Sub LB_Monate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_Monate.SelectedIndexChanged
        ' Wählt einen der 12 Monate im jeweiligen Kalenderstil aus und setzt Tagesbox neu.
        If JahrInValid = False Then UserErr(L_Status, C_ErrInvalidYear, "", 0) : LB_Monate.SelectedIndex = MonatIn - 1 : Exit Sub
        MonatIn = LB_Monate.SelectedIndex + 1
        Dim Tage As Short
        ' The value is year*100+month, e.g. 1582*100+10 = 158210. Before November 1582, month
        ' lengths always come from the Julian calendar, whatever style is selected.
        If JahrIn * 100 + MonatIn < 158211 Then
            Tage = DLLObj.JuGrMonatsTage(MonatIn, JahrIn, True)
        Else
            Tage = DLLObj.JuGrMonatsTage(MonatIn, JahrIn, JulGreg)
        End If
        LB_Tage.Items.Clear()
        For j As Short = 1 To Tage                               ' Tage im Monat neu eintragen
            LB_Tage.Items.Add(j.ToString)
        Next
        ' The day is clamped to the new month's length, e.g. 31 January becomes 28 or 29 when
        ' February is picked.
        If TagIn > Tage Then TagIn = Tage                        ' Letzter Tag des Monats angewählt
        Dim Datum As Integer = JahrIn * 10000 + MonatIn * 100 + TagIn
        ' Setting the index raises LB_Tage_SelectedIndexChanged. MonatIn is already updated, so
        ' that handler sees the new month.
        LB_Tage.SelectedIndex = TagIn - 1                     ' Tagesauswahl auf aktuellen Tag setzen
        If Datum < GregKalBeginnDat And JulGreg = False Then  ' 15.10.1582
            UserErr(L_Status, C_ErrDatum, C_Err09, 0) : Exit Sub ' Gregor. Kalender nicht vorhanden
        ElseIf Datum < JulEndeDat + 1 And JulGreg = True Then     ' 04.10.1582
            UserErr(L_Status, C_ErrDatum, C_Err17, 0) : Exit Sub ' Kein Datum abschätzbar
        End If
        DatumInt = JahrIn * 10000 + MonatIn * 100 + TagIn
        ClearAll()                                            ' Freeze beseitigen
        CalcAndPaint()                                        ' Kalenderblatt zeichnen
    End Sub

    Private Sub LB_Tage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_Tage.SelectedIndexChanged
        If JahrInValid = False Then UserErr(L_Status, C_ErrInvalidYear, "", 0) : LB_Tage.SelectedIndex = TagIn - 1 : Exit Sub
        TagIn = LB_Tage.SelectedIndex + 1                                ' Gewählten Tag setzen
        Dim Datum As Integer = JahrIn * 10000 + MonatIn * 100 + TagIn
        If Datum < GregKalBeginnDat And JulGreg = False Then             ' 15.10.1582
            UserErr(L_Status, C_ErrDatum, C_Err09, 0) : Exit Sub         ' Gregor. Kalender nicht vorhanden
        ElseIf Datum < JulEndeDat + 1 And JulGreg = True Then            ' 04.10.1582
            UserErr(L_Status, C_ErrDatum, C_Err17, 0) : Exit Sub         ' Kein Datum abschätzbar
        End If
        DatumInt = JahrIn * 10000 + MonatIn * 100 + TagIn
        ClearAll()                                             ' Freeze beseitigen
        CalcAndPaint()                                         ' Werte abgreifen und Kalenderblatt zeichnen
    End Sub

    Private Sub UmrJul_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If JahrInValid Then
            ' Both sheets are redrawn from stored state, and only while the year is valid, because
            ' drawings on KalBlatt are lost when the form repaints.
            CalSheet(KalBlatt, WochenTag1, TageImMonat, TagIn, TagIn, Xcoordf, Ycoordf, BackColor, Color.Khaki, Color.Beige, 0, False, theFont)
            CalSheet(KalBlatt, UmrWochenTag1, UmrTageImMonat, UmrTag, UmrTag, Xcoord1, Ycoord1, BackColor, Color.Khaki, Color.Beige, 0, False, theFont)
        End If
    End Sub
    Private Sub CalcAndPaint()
        WochenTag1 = DLLObj.JuGrWochenTag(JahrIn * 10000 + MonatIn * 100 + 1, JulGreg)                    ' Wochentag des 1. Monatstages 
        ' For October 1582 in the Gregorian style, the weekday of day 1 is fixed at 4 instead of
        ' taken from JuGrWochenTag. The converted sheet uses the same value.
        If JahrIn * 100 + MonatIn = 158210 And JulGreg = False Then WochenTag1 = 4
        TageImMonat = DLLObj.JuGrMonatsTage(MonatIn, JahrIn, JulGreg)                               ' Tage im Monat
        CalSheet(KalBlatt, WochenTag1, TageImMonat, TagIn, TagIn, Xcoordf, Ycoordf, BackColor, Color.Khaki, Color.Beige, 0, False, theFont)
        ' The date is converted through a day count: the date in the selected style becomes a day
        ' number, which is then read back in the opposite style.
        TagesNo = DLLObj.JuGrTage(DatumInt, JulGreg)                    ' Anzahl Tage seit 1.1.1970
        UmrDatumInt = DLLObj.JuGrTageDatum(TagesNo, Not JulGreg)        ' Konvertierung umgekehrter Kalenderstil
        Dim ke As Integer = DatIntToTMJ(UmrDatumInt, UmrTag, UmrMonat, UmrJahr)       ' Umrechung in Tag, Monat, Jahr
        ' A negative result from DatIntToTMJ is reported as an internal error.
        If ke < 0 Then InternErr(Me, C_Err01, C_Err20, ke.ToString, False)
        UmrTageImMonat = DLLObj.JuGrMonatsTage(UmrMonat, UmrJahr, Not JulGreg)          ' Tage im Monat (umgekehrter Kalender)
        UmrWochenTag1 = DLLObj.JuGrWochenTag(UmrJahr * 10000 + UmrMonat * 100 + 1, Not JulGreg)            ' Wochentag des 1. Monatstages
        If UmrJahr * 100 + UmrMonat = 158210 And JulGreg = True Then UmrWochenTag1 = 4                     ' 15.10.1582
        CalSheet(KalBlatt, UmrWochenTag1, UmrTageImMonat, UmrTag, UmrTag, Xcoord1, Ycoord1, BackColor, Color.Khaki, Color.Beige, 0, False, theFont)
        PB_Pfeil1.Image = My.Resources.Resources.PfeilW             ' oberen Pfeil einschalten
        ' Datei-Parameter ausgeben
        ' Monatsnamen
        L_DatVon.Text = C_MonatsNameL(MonatIn - 1) & "  " & JahrIn.ToString
        L_KalVon.Text = C_KalStilK(-CShort(JulGreg))
        L_DatNach.Text = C_MonatsNameL(UmrMonat - 1) & "  " & UmrJahr.ToString
        L_KalNach.Text = C_KalStilK(-CShort(Not JulGreg))
        L_UmrDatum1.Text = C_Der & TagIn.ToString & ". " & C_MonatsNameL(MonatIn - 1) & " " & JahrIn.ToString & C_im & C_KalStil(-CShort(JulGreg)) & C_Kalender
        L_UmrDatum2.Text = C_istim & C_KalStilL(-CShort(Not JulGreg)) & C_Kalender & C_derK
        TB_DatOut.Text = UmrTag.ToString & ". " & C_MonatsNameL(UmrMonat - 1) & " " & UmrJahr.ToString
        ' The weekday is taken from the source date, and the converted date shares it.
        ComWochenTag = DLLObj.JuGrWochenTag(JahrIn * 10000 + MonatIn * 100 + TagIn, JulGreg)     ' gemeinsamer Wochentag
        L_WochTag.Text = C_WoTag & C_WochenTag(ComWochenTag) & "."
    End Sub

    Private Sub ClearAll()
        L_Status.Text = ""
        L_Status.BackColor = SystemColors.Control
        L_DatVon.Text = ""
        L_DatNach.Text = ""
        L_KalVon.Text = "" : L_KalNach.Text = ""                     ' 18.02.11
        PB_Pfeil1.Image = Nothing
        L_UmrDatum1.Text = ""
        L_UmrDatum2.Text = "" : L_WochTag.Text = "" : TB_DatOut.Text = ""
        ' This erases both sheets, since they are drawn directly on the form surface.
        KalBlatt.Clear(BackColor)
    End Sub

    Private Function CheckValidYear() As Boolean
        ' Prüft, ob eine gültige Jahreszahl ganz sicher eingegeben wurde: 
        ' Bei falschem Tastendruck ist es sonst möglich, dass im März der 29. Sept angezeigt wird!!
        If JahrInValid = False Then UserErr(L_Status, C_ErrInvalidYear, "", 0) : TB_JahrInp.Focus() : Return False
        Return True
    End Function
    Private Sub TB_JahrInp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInp.MouseHover
        ' Schaltet kleines Info-Fenster ein, solange sich Mauszeiger über der Jahreszahl-Eingabebox befindet
        If ShowHint = True Then MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_JulToGreg)
    End Sub
    ''' <summary>
    ''' The visible texts and colours are set here, after Load has filled the lists.
    ''' </summary>
    Private Sub UmrJul_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Attribute beim ersten Aufruf setzen
        L_HeaderL.Text = UR_HeaderL : L_HeaderR.Text = UR_HeaderR                                    ' Text für Kopfzeile 
        GB_Datum.Text = C_GregJulKal(-CShort(JulGreg))
        L_JulGreg.BackColor = TxtBoxOutColor
        BN_Gregor.Text = C_GregBtn : BN_Julian.Text = C_JulBtn                                       ' 02.11.10 Text für Buttons 
        L_Tag.Text = C_Tag : L_Monat.Text = C_Monat : L_Jahr.Text = C_Jahr                           ' Datums-Labels
        BN_Gregor.BackColor = BtnOnColor : BN_Julian.BackColor = BtnOffColor
        LB_Tage.BackColor = TxtBoxInpColor : LB_Monate.BackColor = TxtBoxInpColor
        TB_JahrInp.BackColor = TxtBoxInpColor : TB_DatOut.BackColor = TxtBoxOutColor
    End Sub
End Class

Option Explicit On

Public Class IslamKalMon
    'Globale Variablen
    Public ReadOnly IslamKalMonVers As String = "1.22"         ' Version  MUSS bei jeder Änderung dieser DLL erhöht werden!
    ''' <summary>
    ''' DLLObj is declared As Object, so its calls are late-bound, and their results are converted
    ''' with CInt or CShort at each call.
    ''' </summary>
    Dim DLLObj As Object = New CalendarDLL.CalendarDLL.CalFunc()
    Dim KalBlatt As Graphics
    ''' <summary>
    ''' The K constants are used for normal font size and the G constants for large font. Load
    ''' chooses between them.
    ''' </summary>
    Const Xf1024K As Short = 15 ' Zeichenanfang, linke obere Ecke x 1024x768-Auflösung
    Const X11024K As Short = 268 ' Zeichen Spalte 1 x 1024x768-Auflösung
    Const X21024K As Short = 498 'Zeichen Spalte 2 x 1024x768-Auflösung
    Const YA1024K As Short = 0
    Const Xf1024G As Short = 45 ' Zeichenanfang, linke obere Ecke x großer Schrift
    Const X11024G As Short = 393 'Zeichen Spalte 1 x großer Schrift
    Const X21024G As Short = 623 'Zeichen Spalte 2 x großer Schrift
    Const YA1024G As Short = 8
    Dim JahrIn As Short = 0 'Eingabedaten
    Dim MonatIn As Short = 0 ' Gewählter Monat
    Dim TageImMonat As Short
    Dim GregWochTag As Short  'Tag der Woche, Gregor. Kal.
    Dim GregTage As Short     ' Tage im Monat, Gregor. Kal.
    Dim GregWochTag2 As Short 'Tag der Woche, Gregor. Kal.
    Dim GregTage2 As Short 'Tage im Monat, Gregor. Kal.
    Dim WochTag1 As Short   ' Wochentag des Monatsanfangs; 0=Mo,...,6=So, umgekehrt zum System
    Dim ETag As Short ' Ordnungszahl des letzten Monatstages im Jahr, 1 = ersten Januar
    Dim ATag As Short 'Ordnungszahl des ersten Monatstags im Jahr, 1 = ersten Januar
    Dim TagRest As Short 'Anzahl der Tage des nächsten Monats im Display
    Dim Xcoord1, Ycoord1, Xcoord2, Ycoord2, Xcoordf, Ycoordf As Short
    Dim JahrInValid As Boolean      ' Flag für korr.Eingabe
    ''' <summary>
    ''' JulGreg is passed to every DLL call as the calendar choice.
    ''' </summary>
    Dim JulGreg As Boolean          ' True immer für Julian. Kal.  
    Dim JulMaxJahr As Short = 3400  ' Max Jahr Julianisch  31.12.3400  !!!!!!

    Private Sub IslamKalMon_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        'Wenn Beep ON, Beep auslösen, sonst leeres Handle 
        If e.KeyChar = Convert.ToChar(Keys.Enter) AndAlso M0Common.BeepOn = False Then e.Handled = True
    End Sub

    Private Sub IslamKalMon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Initialisierungen, Defaults und Listbox 
        'Nur Allgemeine Initialisierungen:  Sprach- bzw. Font-abhängige Texte im MainForm.vb 
        Dim MonDatIntIn As Integer
        Dim MonDatStr As String
        Dim DatVar As Date = Date.Today
        Dim TagVar, MonatVar, JahrVar As Integer
        Dim luStart As Short

        Me.Text = M0Strings.IM_FormId.ToString & " V" & IslamKalMonVers
        Me.Icon = My.Resources.Wappen
        JulGreg = False

        ' --- Julian/Gregorian
        L_JulGreg.Text = M0Strings.C_KalStil(-CShort(JulGreg))

        ' --- Listbox füllen, bis 11:
        For luStart = 0 To 11
            LB_Monate.Items.Add(M0Common.IslamMoNamen(luStart))
        Next

        ' This must run before the list selection is set below, because setting it raises
        ' SelectedIndexChanged, whose ClearAll clears KalBlatt.
        KalBlatt = P_Canvas.CreateGraphics()

        ' --- Heutiges Datum als Default 
        JahrVar = DatVar.Year : MonatVar = DatVar.Month : TagVar = DatVar.Day
        ' --- Julian oder Gregorianisch:
        MonDatIntIn = CInt(DLLObj.JuGrToMoham(CShort(JahrVar) * 10000 + CShort(MonatVar) * 100 + CShort(TagVar), False))
        ' Today's date is converted as Gregorian (False), which matches the JulGreg default set
        ' above. The slices below expect the month at positions 3 to 4 and the year at positions 6
        ' to 9 of format 1.
        MonDatStr = M0Common.DatIntToStr(MonDatIntIn, 1)
        TB_JahrInp.Text = MonDatStr.Substring(6, 4)
        JahrIn = CShort(TB_JahrInp.Text)
        MonatIn = CShort(MonDatStr.Substring(3, 2))
        ' The flag is set before the list selection, so the selection handler calculates instead
        ' of reporting an invalid year.
        JahrInValid = True      'Flag

        ' --- Listbox aufsetzen, SelectedIndex = heutiger Monat
        ' --- --- SelectionMode: Einstellung im Designer !
        LB_Monate.SelectedIndex = MonatIn - 1
        ' --- Monatsdefinition 
        Xcoord1 = X11024K        'Mitte der Spalte 1, 1024-768 Format
        Xcoord2 = X21024K        'Mitte der Spalte 2, 1024-768 Format
        Ycoord1 = YA1024K
        Ycoord2 = YA1024K
        Xcoordf = Xf1024K       'Anfang oben links
        Ycoordf = 0
        ' --- Großschriftmodus ?
        If M0Common.LargeFont = True Then
            Xcoord1 = X11024G
            Xcoord2 = X21024G
            Ycoord1 = YA1024G
            Ycoord2 = YA1024G
            Xcoordf = Xf1024G
            Ycoordf = YA1024G
            ' --- Listbox vergrößern, gegen Verdecken unterer Zeile des Monatsblatts: 
            LB_Monate.Size = New Size(LB_Monate.Size.Width, LB_Monate.Size.Height + LB_Monate.Size.Height \ 2)
            ' --- Jahresanzeige verschieben:
            L_GMon1.Location = New Point(L_GMon1.Location.X - 10, L_GMon1.Location.Y)
            L_GMon2.Location = New Point(L_GMon2.Location.X - 45, L_GMon2.Location.Y)
        End If
        ' This wipes the sheets that the selection handler drew while the coordinates above were
        ' still zero.
        ClearAll()
        CalcAndPaint()
    End Sub

    Private Sub TB_JahrInp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_JahrInp.KeyUp
        'Aus Monatslistbox oder Textbox lesen, anzeigen
        If e.KeyValue <> Keys.Enter Then
            ' --- Flag zurücknehmen bei KeyUp, berechnen bei Enter 
            TB_JahrInp.BackColor = Color.White
            ' Any key other than Enter invalidates the year. Paint then shows nothing, and no
            ' recalculation happens until Enter.
            JahrInValid = False
            Exit Sub
        End If
        ' The flag is cleared before parsing, so every failed check below leaves it False. An
        ' empty or non-numeric entry makes CShort throw and lands in Catch.
        JahrInValid = False
        ClearAll()
        Try
            JahrIn = CShort(TB_JahrInp.Text)
            ' Only Gregorian mode has a lower year bound. Julian mode checks only the maximum.
            If JulGreg = False And JahrIn < M0Common.IslGregBeg Then
                M0Common.UserErr(L_Status, M0Strings.C_ErrJahrInp, M0Strings.C_Err12, 0)
                Exit Sub
            End If
            If JahrIn > M0Common.IslMaxJahr Then
                M0Common.UserErr(L_Status, M0Strings.C_ErrJahrInp, M0Strings.C_Err11, 0)
                Exit Sub
            End If
            JahrInValid = True
            ' --- Backcolor auf valid setzen 
            TB_JahrInp.BackColor = M0Common.TxtBoxInpColor
            CalcAndPaint()
        Catch
            M0Common.UserErr(L_Status, M0Strings.C_ErrJahrInp, M0Strings.C_ErrInvalChar, 0)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' A click invalidates the year just as typing does, so Enter is needed again.
    ''' </summary>
    Private Sub TB_JahrInp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInp.Click
        ' --- Mit Maus anklicken im Eingabefeld, daher Backcolor auf invalid setzen, Cursor
        ' --- Invalidierungsbehandlung wie in Leertaste, sonst kein Effekt
        TB_JahrInp.BackColor = Color.White
        JahrInValid = False
        TB_JahrInp.Focus()
    End Sub

    ''' <summary>
    ''' Computes and draws the Islamic month, the Julian or Gregorian month in which it begins, and
    ''' the following month if days spill over. It also stores every value that Paint reads back.
    ''' </summary>
    Private Sub CalcAndPaint()
        ' --- Berechnung des gegebenen Monats als Julian./Gregor. Kalender;
        ' --- Funktion:Erkennung des letzten Tages im Monat, Berechnung, Ausgabe
        ' --- Benötigt:
        ' --- MonatIn 
        ' --- JahrIn
        ' --- Wird nicht angezeigt als Error, solange JahrInValid = False ! 
        Dim JuGrMonDatInt As Integer                        ' Ergebnis JuGr Mon.Blatt
        Dim JuGrJahr, JuGrMon, JuGrTag As Short             ' Zwischenergebn.f.TageImMonat
        Dim GrMoDaStr As String                             ' Anfang des islamischen Jahres
        Dim JuGrMonDaInt As Integer

        ' Without this guard, a year typed but not confirmed would be calculated.
        If JahrInValid = False Then Exit Sub    ' Jahreseingabe wurde nicht bestätigt bei Enter

        ' MonatIn must be 1 to 12, because the table is indexed from 0.
        TageImMonat = M0Common.IslamMoLa(MonatIn - 1)
        ' --- Test auf 29/30 Wdh nur für Dez.   Dez+n=1  LBGrenze : LB geht 1 - 12
        If MonatIn = 12 Then    'Dezember:
            TageImMonat = 30    ' Default : Schaltjahr
            ' --- Fehler -5: kein 30. Tag im letzten Monat
            If DLLObj.MohamToJuGr((JahrIn * 10000 + 1200 + 30), JulGreg) = -5 Then
                ' Day 30 of month 12 is probed, and the result -5 means that day does not exist in
                ' this year. For year 1445 the probe date is 14451230.
                TageImMonat = 29
            End If
        End If
        ' --- Nun ersten Tag im gewählten Monat 
        JuGrMonDatInt = CInt(DLLObj.MohamToJuGr((JahrIn * 10000 + MonatIn * 100 + 1), JulGreg))
        ' --- Rückgabewerte sind Daten; Gregor. Kal.: 1582.10. ab gelten intern Julianische Daten
        ' ---  da tageweise, UMWANDLUNG in Tage: 
        JuGrMonDaInt = CInt(DLLObj.JuGrTage(JuGrMonDatInt, JulGreg))
        ' --- Ber. Anzeige 1 
        WochTag1 = CShort((JuGrMonDaInt + 2) Mod 7)

        ' --- Anzeige neuer Daten 
        M0Monatsblatt.CalSheet(KalBlatt, CShort((JuGrMonDaInt + 2) Mod 7), TageImMonat, 1, TageImMonat, Xcoordf, Ycoordf, Me.BackColor, Color.Khaki, Color.Beige, 3, False, M0Common.theFont)

        ' --- Und Überschriften 
        ' --- Band "Monat", "Laufendes Jahr (Islam), anzeigen 
        L_IslamMon.Text = M0Strings.IM_ImIslam.ToString
        L_IslamMoJahr.Text = M0Common.IslamMoNamen(MonatIn - 1) & "  " & JahrIn.ToString
        ' Ermitteln und anzeigen: Datum Beginn Islamisches Jahr
        GrMoDaStr = M0Common.DatIntToStr(CInt(DLLObj.MohamToJuGr(JahrIn * 10000 + 100 + 1, JulGreg)), 1)   ' GrMoDa = Ganz.Datum Beginn in T M J
        ' --- Im Gregor. Kalender ändert sich JuGrJahr 1582.10, das geht nicht in DLL, nur in JuGr. Monatstage zählen !
        L_IslamJahrBeg.Text = M0Strings.IM_Jahr & JahrIn.ToString & M0Strings.IM_Beginn & GrMoDaStr & "  " & M0Strings.C_KalStilK(-CShort(JulGreg))
        L_JGTage.Text = M0Strings.C_ETGregKal
        L_IslamMonBeg.Text = M0Strings.IM_MoBeg.ToString & M0Common.IslamMoNamen(MonatIn - 1).ToString & " " & JahrIn.ToString & M0Strings.IM_ImJuGr.ToString & M0Strings.C_KalStil(-CShort(JulGreg)).ToString & M0Strings.IM_KalE.ToString
        TB_MonBeg.Text = " " & M0Common.DatIntToStr(JuGrMonDatInt, 1)
        TB_MonBeg.Visible = True

        ' -- Tageszahlen, stehen unter den Monatsblättern 
        ' --- Erster Monatsblatt-Anschluss: Monat, in dem der gewählte Monat beginnt
        M0Common.DatIntToTMJ(JuGrMonDatInt, JuGrTag, JuGrMon, JuGrJahr)
        ' The weekday is taken for day 1 of the month, because the sheet always starts at day 1.
        GregWochTag = CShort(DLLObj.JuGrWochenTag(JuGrJahr * 10000 + JuGrMon * 100 + 1, JulGreg))
        GregTage = CShort(DLLObj.JuGrMonatsTage(JuGrMon, JuGrJahr, JulGreg))
        ' For a 30-day Islamic month starting on the 20th of a 31-day month, ATag is 20 and ETag is
        ' 20 + 30 - 1 = 49. ETag stops at the Islamic month's last day.
        ETag = CShort(Math.Min(JuGrTag + GregTage - 1, JuGrTag + TageImMonat - 1))
        ATag = JuGrTag
        M0Monatsblatt.CalSheet(KalBlatt, GregWochTag, GregTage, ATag, ETag, Xcoord1, Ycoord1, Me.BackColor, Color.Khaki, Color.White, 0, False, M0Common.theFont)
        ' Month names are indexed from 0.
        L_GMon1.Text = M0Common.C_MonatsNameL(JuGrMon - 1) & "  " & JuGrJahr.ToString
        ' --- Ueberzaehlige Tage berechnen, im folg. Monat:
        TagRest = CShort((TageImMonat - (GregTage - JuGrTag)) - 1)
        ' TagRest is the number of Islamic days that spill into the next month. For example, a
        ' 30-day month starting on the 20th of a 31-day month gives 30 - (31 - 20) - 1 = 18. A
        ' 29-day month starting on the 3rd gives 0, so no second sheet is needed.
        If TagRest <= 0 Then Exit Sub        ' Fertig, letzter Monatstag
        ' --- Ueberhangtage deklarieren, im folg. Monat:
        Dim Mon1 As Short

        ' A month after December rolls over to January of the next year.
        Mon1 = CShort(JuGrMon + 1)
        If Mon1 > 12 Then
            JuGrJahr += 1S : Mon1 = 1
        End If
        GregWochTag2 = CShort(DLLObj.JuGrWochenTag(JuGrJahr * 10000 + Mon1 * 100 + 1, JulGreg))
        GregTage2 = CShort(DLLObj.JuGrMonatsTage(Mon1, JuGrJahr, JulGreg))
        M0Monatsblatt.CalSheet(KalBlatt, GregWochTag2, GregTage2, 1, TagRest, Xcoord2, Ycoord2, Me.BackColor, Color.Khaki, Color.White, 0, False, M0Common.theFont)
        L_GMon2.Text = M0Common.C_MonatsNameL(Mon1 - 1) & "  " & JuGrJahr.ToString
    End Sub

    ''' <summary>
    ''' Graphics from CreateGraphics do not persist, so every repaint redraws all three sheets from
    ''' the fields that CalcAndPaint stored. Those fields must stay in step with CalcAndPaint's own
    ''' drawing calls.
    ''' </summary>
    Private Sub P_Canvas_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles P_Canvas.Paint
        ' --- Ausgabe, soweit nötig
        ' --- --- alles löschen: 
        KalBlatt.Clear(Me.BackColor)
        ' These repeat the input checks, so an unconfirmed or out-of-range year leaves the canvas
        ' blank instead of redrawing stale sheets.
        If MonatIn = 0 Or JahrIn = 0 Or JahrIn > M0Common.IslMaxJahr Or JahrInValid = False Then Exit Sub
        If JulGreg = False And JahrIn < M0Common.IslGregBeg Then Exit Sub

        ' WochTag1 is (day count + 2) Mod 7 from CalcAndPaint, with 0 = Monday.
        M0Monatsblatt.CalSheet(KalBlatt, WochTag1, TageImMonat, 1, TageImMonat, Xcoordf, Ycoordf, Me.BackColor, Color.Khaki, Color.Beige, 3, False, M0Common.theFont)
        M0Monatsblatt.CalSheet(KalBlatt, GregWochTag, GregTage, ATag, ETag, Xcoord1, Ycoord1, Me.BackColor, Color.Khaki, Color.White, 0, False, M0Common.theFont)
        If TagRest > 0 Then M0Monatsblatt.CalSheet(KalBlatt, GregWochTag2, GregTage2, 1, TagRest, Xcoord2, Ycoord2, Me.BackColor, Color.Khaki, Color.White, 0, False, M0Common.theFont)
    End Sub

    Private Sub BN_Gregor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Gregor.Click
        ' --- Umschalter Julian./Gregorianisch.Kalender: Setzen auf Gregorianischen, Colortoggle 
        JulGreg = False                 ' Immer False hier
        ' CShort(True) is -1, so -CShort(JulGreg) gives index 1 for Julian and 0 for Gregorian.
        L_JulGreg.Text = M0Strings.C_KalStil(-CShort(JulGreg))
        MainForm.T_ToolTip.SetToolTip(TB_JahrInp, M0Strings.Hint_IslamGregPeriod)
        L_Status.BackColor = SystemColors.Control
        BN_Julian.BackColor = M0Common.BtnOffColor ' Symbolisch, ohne Wirkung
        BN_Gregor.BackColor = M0Common.BtnOnColor  ' Symbolisch, ohne Wirkung
        ClearAll()
        ' The Gregorian view needs the year within IslGregBeg to IslMaxJahr.
        If JahrInValid = True And JahrIn >= M0Common.IslGregBeg And JahrIn <= M0Common.IslMaxJahr Then
            CalcAndPaint()
            Exit Sub
        End If
        If JahrInValid = False Then
            M0Common.UserErr(L_Status, M0Strings.C_ErrInvalidYear, "", 0)
            Exit Sub
        End If
        If JahrIn > M0Common.IslMaxJahr Or JahrIn < M0Common.IslGregBeg Then      'JulMaxJahresgrenze
            M0Common.UserErr(L_Status, M0Strings.C_ErrJahrInp, M0Strings.C_Err13, 0)
            Exit Sub
        End If

    End Sub

    Private Sub BN_Julian_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Julian.Click
        '  Umschalter Julian./Gregorianisch.Kalender:Setzen auf Julianischen, Colortoggle
        JulGreg = True                  ' Immer True hier 
        L_JulGreg.Text = M0Strings.C_KalStil(-CShort(JulGreg))
        MainForm.T_ToolTip.SetToolTip(TB_JahrInp, M0Strings.Hint_IslamJulPeriod)
        L_Status.BackColor = SystemColors.Control
        BN_Gregor.BackColor = M0Common.BtnOffColor
        BN_Julian.BackColor = M0Common.BtnOnColor
        ClearAll()
        ' The Julian view checks only the upper year limit.
        If JahrInValid = True And JahrIn <= M0Common.IslMaxJahr Then
            CalcAndPaint()
            Exit Sub
        End If
        If JahrInValid = False Then
            M0Common.UserErr(L_Status, M0Strings.C_ErrInvalidYear, "", 0)
            Exit Sub
        End If
        If JahrIn > M0Common.IslMaxJahr Then      'JulMaxJahresgrenze
            M0Common.UserErr(L_Status, M0Strings.C_ErrJahrInp, M0Strings.C_Err11, 0)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' This needs KalBlatt, which is created in Load.
    ''' </summary>
    Private Sub ClearAll()
        ' --- Allgemeines Löschen 
        L_Status.Text = "" : L_Status.BackColor = SystemColors.Control
        TB_MonBeg.Text = "" : TB_MonBeg.Visible = False
        L_IslamMon.Text = "" : L_JGTage.Text = ""
        L_IslamJahrBeg.Text = "" : L_IslamMonBeg.Text = "" : L_IslamMoJahr.Text = ""
        L_GMon1.Text = "" : L_GMon2.Text = ""
        ' --- --- alles löschen: 
        KalBlatt.Clear(Me.BackColor)
    End Sub

    ''' <summary>
    ''' MonatIn is updated even when the year is invalid, so the next Enter draws the newly chosen
    ''' month.
    ''' </summary>
    Private Sub LB_Monate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_Monate.SelectedIndexChanged
        ' Aus Monatslistbox oder Textbox lesen, anzeigen
        MonatIn = CShort(LB_Monate.SelectedIndex + 1)
        If JahrInValid = False Then
            M0Common.UserErr(L_Status, M0Strings.C_ErrInvalidYear, "", 0)
            Exit Sub
        End If
        If JulGreg = False And JahrIn < M0Common.IslGregBeg Then
            M0Common.UserErr(L_Status, M0Strings.C_ErrJahrInp, M0Strings.C_Err12, 0)
            Exit Sub
        End If
        ClearAll()
        CalcAndPaint()
    End Sub

    Private Sub TB_JahrInp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInp.MouseHover
        Dim TTH As String = ""
        If M0Common.ShowHint = True Then                          ' Initialisiert durch Button 
            TTH = M0Strings.Hint_IslamGregPeriod
            If JulGreg Then TTH = M0Strings.Hint_IslamJulPeriod
            MainForm.T_ToolTip.SetToolTip(TB_JahrInp, TTH)
        End If
    End Sub

    Private Sub IslamKalMon_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' --- Sprachabhängige Default-Labels erst hier zuweisen 
        ' --- Und auch Farben hier setzen, soweit nicht zuweisbar 
        L_Header.Text = M0Strings.IM_Header
        L_Monat.Text = M0Strings.C_Monat
        L_Jahr.Text = M0Strings.C_Jahr
        BN_Gregor.Text = M0Strings.C_GregBtn
        BN_Julian.Text = M0Strings.C_JulBtn
        GB_Input.Text = M0Strings.IM_Input
        ' --- Farbdeklarationen: Diesmal nur hier und im Colorshow-Button
        ' --- Alle je TextBoxColor und/oder BackColor
        L_JulGreg.BackColor = M0Common.TxtBoxOutColor
        BN_Julian.BackColor = M0Common.BtnOffColor
        BN_Gregor.BackColor = M0Common.BtnOnColor
        LB_Monate.BackColor = M0Common.TxtBoxInpColor
        TB_JahrInp.BackColor = M0Common.TxtBoxInpColor
        TB_MonBeg.BackColor = M0Common.TxtBoxOutColor
    End Sub

End Class

''' <summary>
''' Computes local sunrise and sunset clock times for a date and a place, starting from today's date
''' and Cologne's cathedral coordinates. Each text field is checked only when Enter is pressed,
''' which sets its validity flag; the check boxes and the time-zone list update state directly.
''' Every handler that changes an input calls CalcAndOut once the date flag and all four
''' degree/minute flags are set. CalcAndOut passes a Julian day and signed coordinates to the
''' calendar DLL object, then turns the returned hours into hh:mm with the zone offset and
''' summer-time hour added. Clicking a field clears its flag, so nothing is recalculated until that
''' field is confirmed again.
''' </summary>
Public Class SunRiseSet

    ''' <summary>
    ''' Shown in the window title next to So_FormId when the form loads.
    ''' </summary>
    Public ReadOnly SunRiseSetVers As String = "1.00"
    ''' <summary>
    ''' Declared without a type, so it is an Object and every DLLObj call below is late bound; the
    ''' method names and arguments are only checked at run time.
    ''' </summary>
    Private DLLObj = New CalendarDLL.CalendarDLL.CalFunc   ' object reference for calendar calculations

    ''' <summary>
    ''' Day, month and year of the date in use, set from today at load and replaced each time the
    ''' date text is parsed.
    ''' </summary>
    Dim InpJahr, InpMonat, InpTag As Short
    ' Input date values

    'initializations 
    Const GradLNull As Short = 6      ' longitude
    Const MinLNull As Short = 57
    Const GradBNull As Short = 50     ' Koeln, Dom
    Const MinBNull As Short = 56
    'NOTE 1: to get matching data e.g. at 1900.12.31, 9 p.m. time
    ' latitude and longitude for koeln must be the old values
    'NOTE 2: to get the same sunrise data as other published tables, use:
    ' longitude: 6.97 deg, latitude: 50.94 deg
    Dim InpLongitude, InpLatitude As Double
    ''' <summary>
    ''' Hemisphere choices, kept opposite to each other by the paired check-box handlers; they
    ''' decide the signs of the coordinates in CalcAndOut.
    ''' </summary>
    Dim OestlLaenge, NoerdlBreite As Boolean
    Dim Sommerzeit As Boolean
    ''' <summary>
    ''' Chooses the calendar for both the date checks in TB_InpDatum_KeyUp and the Julian day
    ''' conversion in CalcAndOut.
    ''' </summary>
    Dim JulGreg As Boolean = False     ' False: Gregorian calendar, True: Julian calendar
    Dim SunsetTime, SunriseTime As Double
    ' values of sunrise/sunset in days after jan 1 2000, 0h gmt
    Dim stAufg, minAufg, stUnterg, minUnterg As Short
    ''' <summary>
    ''' Degrees and minutes last accepted from the four text boxes; CalcAndOut builds the decimal
    ''' coordinates from these, not from the box text.
    ''' </summary>
    Dim GradLIn, MinLIn, GradBIn, MinBIn As Short
    ''' <summary>
    ''' Whole-hour offset from UTC, from -12 to +12, derived from the time-zone list index.
    ''' </summary>
    Dim SelectedTimeOffset As Short

    ''' <summary>
    ''' Validity flags for each input; a recalculation runs only when the date flag and all four of
    ''' these are True.
    ''' </summary>
    Dim IsGradL, IsMinL, IsGradB, IsMinB As Boolean
    Dim IsDatumValid As Boolean

#Region "Loading and closing"
    ''' <summary>
    ''' Marking Return as handled keeps it from going on to the focused control while BeepOn is off;
    ''' with BeepOn set the key passes through unchanged.
    ''' </summary>
    Private Sub SunRiseSet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' special treatment of RETURN-key 
        If e.KeyChar = Convert.ToChar(Keys.Return) AndAlso Not BeepOn Then
            e.Handled = True
        End If
    End Sub

    Private Sub SunRiseSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim I As Integer
        ' set form icon, initialize form, get data

        Me.Icon = My.Resources.Wappen

        ' form
        Me.Text = So_FormId & " V" & SunRiseSetVers
        ' The form opens on today's date, so a result is shown without any user input.
        Dim CurDate As Date = Date.Today
        InpJahr = CurDate.Year
        InpMonat = CurDate.Month
        InpTag = CurDate.Day

        ' initial settings of input fields
        JulGreg = False       ' Gregorian calendar
        OestlLaenge = True    ' east longitude
        NoerdlBreite = True   ' north latitude
        Sommerzeit = False

        PB_Pfeil2.Image = My.Resources.PfeilW

        ' initialize koeln data
        GradLIn = GradLNull.ToString("000")
        MinLIn = MinLNull.ToString("000")
        GradBIn = GradBNull.ToString("000")
        MinBIn = MinBNull.ToString("000")

        ' zeitzonen filling of the listbox
        For I = 0 To TimeZones.Length - 1
            LB_Zeitzonen.Items.Add(TimeZones(I))
        Next I
        ' Setting the index raises SelectedIndexChanged, but no calculation runs there because
        ' IsDatumValid is still False at this point; the flags are set further down and CalcAndOut
        ' runs once at the end.
        LB_Zeitzonen.SelectedIndex = 1

        ' Kept equal to the mapping in LB_Zeitzonen_SelectedIndexChanged for index 1, which gives
        ' an offset of +1.
        SelectedTimeOffset = 1
        ' date and time definitions
        TB_InpDatum.Text = InpTag.ToString("00") + "." + InpMonat.ToString("00") + "." + InpJahr.ToString
        ' longitude and latitude in grad and min
        TB_InpGradL.Text = CStr(GradLIn)    ' as integer
        TB_InpGradB.Text = CStr(GradBIn)
        TB_InpMinL.Text = CStr(MinLIn)
        TB_InpMinB.Text = CStr(MinBIn)
        IsGradL = True
        IsMinL = True
        IsGradB = True
        IsMinB = True
        IsDatumValid = True
        CalcAndOut()

    End Sub
#End Region

#Region "Mouse/keyboard-events"
    Private Sub TB_InpDatum_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_InpDatum.KeyUp
        ' userdatum is checked for format plausibility and plausibility

        Dim IsValid As Short
        Dim EingabeDatum As Integer

        ' Any key release invalidates the date, so typing into the box stops recalculation until
        ' Enter confirms a date that passes every check below.
        IsDatumValid = False
        ' initialization
        If e.KeyValue <> Keys.Enter Then
            TB_InpDatum.BackColor = Color.White
            Exit Sub
        End If

        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""

        ' long validation
        Dim Datum As String = TB_InpDatum.Text
        ' A negative result from the parser means the text is not a usable day.month.year date,
        ' and the remaining checks are skipped.
        If ZerlDatumString(Datum, InpTag, InpMonat, InpJahr) < 0 Then
            UserErr(L_Status, C_ErrInvalDatInp, "", 0)
            Exit Sub
        End If

        ' Packs the date as yyyymmdd so integers sort like dates: 15.03.2024 becomes 20240315,
        ' which can be compared directly with the range limits.
        EingabeDatum = InpJahr * 10000 + InpMonat * 100 + InpTag
        ' Julian dates are checked against MinMondDat..MaxMondDat and Gregorian dates against
        ' MondCalcMinDatGreg..MaxMondDat; each range failure has its own message.
        If JulGreg And ((EingabeDatum < MinMondDat) Or (EingabeDatum > MaxMondDat)) Then
            UserErr(L_Status, MP_Err03, "", 0)
            Exit Sub
        Else
            If (Not JulGreg) And (EingabeDatum < MondCalcMinDatGreg Or EingabeDatum > MaxMondDat) Then
                UserErr(L_Status, MP_Err01, "", 0)
                Exit Sub
            End If
        End If

        If JulGreg Then
            ' The range check alone would accept dates such as 31.02; the calendar-specific check
            ' rejects days that do not exist in the chosen calendar.
            IsValid = DLLObj.JulPlausi(InpTag, InpMonat, InpJahr)
        Else
            IsValid = DLLObj.GregPlausi(InpTag, InpMonat, InpJahr)
        End If

        ' abhandlung for error situation
        If IsValid < 0 Then
            UserErr(L_Status, C_ErrInvalDatInp, "", 0)
            Exit Sub
        End If

        IsDatumValid = True
        TB_InpDatum.BackColor = TxtBoxInpColor
        If IsGradL And IsGradB And IsGradL And IsMinL And IsMinB Then
            CalcAndOut()
        End If

    End Sub

    ''' <summary>
    ''' Clicking a field clears its flag and whitens it, marking it as being edited; until Enter
    ''' re-validates it, no other handler will recalculate.
    ''' </summary>
    Private Sub TB_InpDatum_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_InpDatum.MouseClick, TB_InpGradB.MouseClick, TB_InpMinB.MouseClick, TB_InpMinL.MouseClick, TB_InpGradL.MouseClick
        ' functions at mouse click event
        If sender Is TB_InpDatum Then
            IsDatumValid = False
            TB_InpDatum.BackColor = Color.White
            TB_InpDatum.Focus()
        End If
        If sender Is TB_InpGradL Then
            IsGradL = False
            TB_InpGradL.BackColor = Color.White
            TB_InpGradL.Focus()
        End If
        If sender Is TB_InpGradB Then
            IsGradB = False
            TB_InpGradB.BackColor = Color.White
            TB_InpGradB.Focus()
        End If
        If sender Is TB_InpMinL Then
            IsMinL = False
            TB_InpMinL.BackColor = Color.White
            TB_InpMinL.Focus()
        End If
        If sender Is TB_InpMinB Then
            IsMinB = False
            TB_InpMinB.BackColor = Color.White
            TB_InpMinB.Focus()
        End If
    End Sub

    Private Sub TB_InpDatum_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_InpDatum.MouseHover, TB_InpGradB.MouseHover, TB_InpMinB.MouseHover, TB_InpMinL.MouseHover, TB_InpGradL.MouseHover
        ' mouse is moved over data input

        If ShowHint Then
            If sender Is TB_InpGradL Then
                MainForm.T_ToolTip.SetToolTip(TB_InpGradL, Hint_FerroGreenwG)
            End If
            If sender Is TB_InpGradB Then
                MainForm.T_ToolTip.SetToolTip(TB_InpGradB, Hint_SoAufgangBreite)
            End If
            If sender Is TB_InpMinL Then
                MainForm.T_ToolTip.SetToolTip(TB_InpMinL, Hint_FerroGreenwM)
            End If
            If sender Is TB_InpMinB Then
                MainForm.T_ToolTip.SetToolTip(TB_InpMinB, Hint_SoAufgangBreite)
            End If
            If sender Is TB_InpDatum Then
                Dim HintVal As String = ""
                ' The date hint names the valid range for whichever calendar is active.
                HintVal = Hint_GregMondVal
                If JulGreg Then
                    HintVal = Hint_JulMondVal
                End If
                MainForm.T_ToolTip.SetToolTip(TB_InpDatum, HintVal)
            End If
        End If
    End Sub

    Private Sub LB_Zeitzonen_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_Zeitzonen.MouseHover
        ' mouse is moved over data input
        If ShowHint Then
            If sender Is LB_Zeitzonen Then
                MainForm.T_ToolTip.SetToolTip(LB_Zeitzonen, Hint_SoAufgang)
            End If
        End If
    End Sub

    Private Sub LB_Zeitzonen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_Zeitzonen.SelectedIndexChanged
        ' item in timezone listbox is selected
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""

        ' Maps the list index to a signed hour offset: indexes 0 to 12 are used as is, higher ones
        ' have 25 subtracted, so 13 gives -12 and 24 gives -1.
        SelectedTimeOffset = LB_Zeitzonen.SelectedIndex
        If LB_Zeitzonen.SelectedIndex > 12 Then
            SelectedTimeOffset = LB_Zeitzonen.SelectedIndex - 25
        End If

        If IsDatumValid And IsGradL And IsGradB And IsMinL And IsMinB Then
            CalcAndOut()
        End If

    End Sub

    Private Sub CB_WestlL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB_WestlL.CheckedChanged, CB_OestlL.CheckedChanged
        ' user selects longitude    

        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""

        ' Setting the partner box raises its own CheckedChanged, which runs this handler again
        ' with the other sender; because each branch sets the partner to the opposite state,
        ' exactly one box ends up checked, and CalcAndOut can run for both the nested and the
        ' outer call.
        If sender Is CB_WestlL Then
            If CB_WestlL.Checked = True Then
                OestlLaenge = False
                CB_OestlL.Checked = False
            Else
                OestlLaenge = True
                CB_OestlL.Checked = True
            End If
        End If

        If sender Is CB_OestlL Then
            If CB_OestlL.Checked = True Then
                OestlLaenge = True
                CB_WestlL.Checked = False
            Else
                OestlLaenge = False
                CB_WestlL.Checked = True
            End If
        End If

        If IsDatumValid And IsGradL And IsGradB And IsMinL And IsMinB Then
            CalcAndOut()
        End If

    End Sub

    Private Sub CB_NoerdlB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB_NoerdlB.CheckedChanged, CB_SuedlB.CheckedChanged
        ' user selects latitude
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""

        ' Same pairing as the longitude boxes: changing one box flips the other through a nested
        ' CheckedChanged, so exactly one hemisphere stays selected.
        If sender Is CB_NoerdlB Then
            If CB_NoerdlB.Checked = True Then
                NoerdlBreite = True
                CB_SuedlB.Checked = False
            Else
                NoerdlBreite = False
                CB_SuedlB.Checked = True
            End If
        End If

        If sender Is CB_SuedlB Then
            If CB_SuedlB.Checked = True Then
                NoerdlBreite = False
                CB_NoerdlB.Checked = False
            Else
                NoerdlBreite = True
                CB_NoerdlB.Checked = True
            End If
        End If

        If IsDatumValid And IsGradL And IsGradB And IsMinL And IsMinB Then
            CalcAndOut()
        End If

    End Sub

    Private Sub CB_Sommerzeit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB_Sommerzeit.CheckedChanged
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""

        If CB_Sommerzeit.Checked = True Then
            Sommerzeit = True
        Else
            Sommerzeit = False
        End If

        If IsDatumValid And IsGradL And IsGradB And IsMinL And IsMinB Then
            CalcAndOut()
        End If

    End Sub

    ''' <summary>
    ''' All four coordinate boxes follow the same pattern: only Enter triggers a check, the text is
    ''' truncated to a whole number and written back, then the range decides the flag.
    ''' </summary>
    Private Sub TB_InpGradL_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_InpGradL.KeyUp
        ' testing provided data

        If e.KeyValue <> Keys.Enter Then Exit Sub

        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""

        Try
            ' Int truncates downward after the Single conversion, so "12.7" becomes 12 and "-0.5"
            ' becomes -1, which the range check then rejects; text that is not a number throws and
            ' lands in the Catch, which leaves the flag as it was.
            GradLIn = Int(CType(TB_InpGradL.Text, Single))
            TB_InpGradL.Text = GradLIn.ToString()

            ' Whole degrees of longitude are accepted from 0 to 179.
            If GradLIn < 0 Or GradLIn >= 180 Then
                IsGradL = False
                UserErr(L_Status, C_ErrInp, C_ErrBadGrad, 0)
            Else
                IsGradL = True
                TB_InpGradL.BackColor = TxtBoxInpColor
                If IsDatumValid And IsMinL And IsGradB And IsMinB Then
                    CalcAndOut()
                End If
            End If

        Catch ex As Exception
            UserErr(L_Status, C_ErrInp, C_ErrInvalChar, 0)
        End Try
    End Sub

    Private Sub TB_InpGradB_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_InpGradB.KeyUp
        ' testing provided data

        If e.KeyValue <> Keys.Enter Then Exit Sub

        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""

        Try
            GradBIn = Int(CType(TB_InpGradB.Text, Single))
            TB_InpGradB.Text = GradBIn.ToString()

            ' Whole degrees of latitude are accepted only from 0 to 71.
            If GradBIn < 0 Or GradBIn > 71 Then
                IsGradB = False
                UserErr(L_Status, C_ErrInp, C_ErrBadBreite, 0)
            Else
                IsGradB = True
                TB_InpGradB.BackColor = TxtBoxInpColor
                If IsDatumValid And IsMinL And IsGradL And IsMinB Then
                    CalcAndOut()
                End If
            End If
        Catch ex As Exception
            UserErr(L_Status, C_ErrInp, C_ErrInvalChar, 0)
        End Try

    End Sub

    Private Sub TB_InpMinB_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_InpMinB.KeyUp
        ' testing provided data

        If e.KeyValue <> Keys.Enter Then Exit Sub

        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""

        Try

            MinBIn = Int(CType(TB_InpMinB.Text, Single))
            TB_InpMinB.Text = MinBIn.ToString()

            ' Minutes are accepted from 0 to 59 for both latitude and longitude.
            If MinBIn < 0 Or MinBIn > 59 Then
                IsMinB = False
                UserErr(L_Status, C_ErrInp, C_ErrBadMin, 0)
            Else
                IsMinB = True
                TB_InpMinB.BackColor = TxtBoxInpColor
                If IsDatumValid And IsMinL And IsGradL And IsGradB Then
                    CalcAndOut()
                End If
            End If
        Catch ex As Exception
            UserErr(L_Status, C_ErrInp, C_ErrInvalChar, 0)
        End Try

    End Sub

    Private Sub TB_InpMinL_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_InpMinL.KeyUp
        ' testing provided data

        If e.KeyValue <> Keys.Enter Then Exit Sub

        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""

        Try
            MinLIn = Int(CType(TB_InpMinL.Text, Single))
            TB_InpMinL.Text = MinLIn.ToString()

            If MinLIn < 0 Or MinLIn > 59 Then
                IsMinL = False
                UserErr(L_Status, C_ErrInp, C_ErrBadMin, 0)
            Else
                IsMinL = True
                TB_InpMinL.BackColor = TxtBoxInpColor
                If IsDatumValid And IsMinB And IsGradL And IsGradB Then
                    CalcAndOut()
                End If
            End If
            ' abhandlung for error situation
        Catch ex As Exception
            UserErr(L_Status, C_ErrInp, C_ErrInvalChar, 0)
        End Try
    End Sub
#End Region

#Region "Calculation and output"
    Private Sub CalcAndOut()
        ' central calcuations and output

        Dim InpJD As Double
        Dim LongitudeStr, LatitudeStr, SommerzeitStr As String
        ' These locals hide the fields of the same names, so the results stay local to this call
        ' and the fields are left unchanged.
        Dim SunriseTime, SunsetTime As Double

        ' Decimal degrees from degrees and minutes; the Cologne defaults give 6 + 57/60 = 6.95 and
        ' 50 + 56/60 ≈ 50.933.
        InpLongitude = GradLIn + MinLIn / 60
        InpLatitude = GradBIn + MinBIn / 60
        ' longitude: east geogr. 'int+min/60'
        '               west geogr. -('int+min/60') 
        ' latitude: north geogr. 'int+min/60'
        '           south geogr. -('int+min/60')
        ' so that the calculation routine must change sign where neccessary
        If Not NoerdlBreite Then InpLatitude = -InpLatitude
        ' Southern latitudes are passed as negative values, and eastern longitudes are passed as
        ' negative while western stay positive, so Cologne goes to the DLL as longitude -6.95.
        If OestlLaenge Then InpLongitude = -InpLongitude

        ' general values
        InpJD = DLLObj.CalcJulianDay(InpJahr, InpMonat, InpTag, JulGreg)

        ' The results are treated as hours of the day: the integer part becomes the hour and the
        ' fraction the minutes.
        SunriseTime = DLLObj.SunRise_Time(InpJD, InpLongitude, InpLatitude)
        SunsetTime = DLLObj.SunSet_Time(InpJD, InpLongitude, InpLatitude)

        stAufg = Int(SunriseTime)
        ' Assigning the Double to a Short rounds to the nearest whole minute, so a fraction can
        ' become 60: 5.995 h gives 0.995 × 60 = 59.7, stored as 60.
        minAufg = (SunriseTime - Int(SunriseTime)) * 60
        stUnterg = Int(SunsetTime)
        minUnterg = (SunsetTime - Int(SunsetTime)) * 60

        ' Carries a rounded 60 minutes into the next hour, so 5:60 becomes 6:00.
        If minUnterg = 60 Then
            minUnterg = 0
            stUnterg += 1
        End If
        If minAufg = 60 Then
            minAufg = 0
            stAufg += 1
        End If
        ' soft add time zone offset
        stAufg += SelectedTimeOffset
        ' The zone offset is added to the hour alone; the minutes are unchanged.
        stUnterg += SelectedTimeOffset

        ' if summertime add 3600 secs here
        If Sommerzeit Then
            stAufg += 1
            stUnterg += 1
        End If
        ' Adding 24 before Mod keeps the hour in 0 to 23 after a negative offset: an hour of -3
        ' becomes 21 and 25 becomes 1. Only the hour wraps; the displayed date is not moved.
        stAufg = (stAufg + 24) Mod 24
        stUnterg = (stUnterg + 24) Mod 24

        ' soft inputs to screen
        ' longitude and latitude in grad and min
        TB_InpGradL.Text = CStr(GradLIn)
        TB_InpGradB.Text = CStr(GradBIn)
        TB_InpMinL.Text = CStr(MinLIn.ToString("00"))
        TB_InpMinB.Text = CStr(MinBIn.ToString("00"))

        ' date string for output
        Dim InpDatumStr = InpTag.ToString("00") & "." & InpMonat.ToString("00") & "." & InpJahr.ToString

        ' soft outputs to screen
        TB_SoAufg.Text = stAufg.ToString("00") & ":" & minAufg.ToString("00")
        TB_SoUnterg.Text = stUnterg.ToString("00") & ":" & minUnterg.ToString("00")
        ' utc and longitude symbology strings
        Dim utcsymb As String = So_UTCP
        ' The UTC label shows a sign prefix plus the absolute offset, so -5 becomes So_UTCM
        ' followed by "05".
        If SelectedTimeOffset < 0 Then
            utcsymb = So_UTCM
        End If

        Me.L_UTC1.Text = utcsymb & Math.Abs(SelectedTimeOffset).ToString("00")
        Me.L_UTC2.Text = utcsymb & Math.Abs(SelectedTimeOffset).ToString("00")

        ' latitude response string for output line
        LatitudeStr = So_SuedlB
        If NoerdlBreite Then
            LatitudeStr = So_NoerdlB
        End If

        'longitude response string
        LongitudeStr = So_WestlL
        If OestlLaenge Then
            LongitudeStr = So_OestlL
        End If

        ' summertime string for output lines
        SommerzeitStr = ""
        ' The summer-time wording is added to the summary only when the extra hour was applied
        ' above.
        If Sommerzeit Then
            SommerzeitStr = So_Txt1 + So_SommerZeit
        End If

        ' output string for summary output
        Me.L_Ausgabe.Text = So_Txt2 & vbCrLf & GradLIn.ToString("00") & "° " & _
            MinLIn.ToString("00") & "' " & LongitudeStr & So_Txt3 & vbCrLf & GradBIn.ToString("00") & _
            "° " & MinBIn.ToString("00") & "' " & LatitudeStr & _
            vbCrLf & SommerzeitStr & So_Txt4 & vbCrLf & InpDatumStr & So_Txt5
    End Sub
#End Region

    ''' <summary>
    ''' Runs after Load, so these language strings replace the status text and the input colours set
    ''' during loading.
    ''' </summary>
    Private Sub SunRiseSet_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' set form strings in selected language

        Me.L_Header.Text = So_Header
        Me.CB_NoerdlB.Text = So_NoerdlB
        Me.CB_SuedlB.Text = So_SuedlB

        Me.CB_WestlL.Text = So_WestlL
        Me.CB_OestlL.Text = So_OestlL
        Me.CB_Sommerzeit.Text = So_SommerZeit

        Me.L_Status.Text = So_KoelnDom
        Me.L_Grad.Text = So_Grad
        Me.L_Minuten.Text = So_Minuten
        Me.L_GeoL.Text = So_GeographL
        Me.L_GeoB.Text = So_GeographB
        Me.L_Zeitzonen.Text = So_ZeitZone

        Me.L_SonnAufg.Text = So_SonnenAufg
        Me.L_SonnUnterg.Text = So_SonnenUnterg

        Me.GB_Eingabedaten.Text = So_Eingabedaten

        Me.LB_Zeitzonen.BackColor = TxtBoxInpColor
        Me.TB_InpDatum.BackColor = TxtBoxInpColor
        Me.TB_InpGradL.BackColor = TxtBoxInpColor
        Me.TB_InpMinL.BackColor = TxtBoxInpColor
        Me.TB_InpGradB.BackColor = TxtBoxInpColor
        Me.TB_InpMinB.BackColor = TxtBoxInpColor
        Me.TB_SoAufg.BackColor = TxtBoxInpColor
        Me.TB_SoUnterg.BackColor = TxtBoxInpColor

        ' The two result boxes are assigned twice here; the last assignment, TxtBoxOutColor, is
        ' the one that takes effect.
        Me.L_Status.BackColor = ReadmeBoxColor
        Me.TB_SoAufg.BackColor = TxtBoxOutColor
        Me.TB_SoUnterg.BackColor = TxtBoxOutColor

    End Sub
End Class

''' <summary>
''' Holds program-wide state, constants and helper routines shared by all forms: display and font
''' settings, program and file names, colours, calendar limits, weekday and month names, diocese
''' code tables and time-zone labels. Dates are packed as integers in JJJJMMTT form; DatIntToStr and
''' DatIntToTMJ unpack them, and ZerlDatumString parses dotted "t.m.j" strings, a parser GT_Version
''' also uses for the version number. BtmIns builds a saint-list line from numeric diocese codes and
''' HK_ markers. OnClick_Heiligenzeile reads such a line back at fixed character offsets and expands
''' the codes to full diocese names, and myCopyClipBoard calls it for each list item. Errors go
''' either to a message box through InternErr or to a form's status label through UserErr.
''' </summary>
Public Module M0Common
#Region "Global variables"
    ''' <summary>
    ''' Module-level state that every form in the assembly can reach through Friend access; these
    ''' fields start at their type defaults (0, False, Nothing) until they are assigned.
    ''' </summary>
    Friend XDpI As Short
    Friend YDpI As Short
    Friend ScreenWidth As Short
    Friend ScreenHeight As Short
    Friend NormalFont As Boolean
    Friend LargeFont As Boolean
    Friend ShowHint As Boolean
    Friend BeepOn As Boolean
    Friend UpDateMsgOn As Boolean
    Friend GT6Online As Boolean
    Friend MenuFontH As System.Drawing.Font
    Friend MenuFontS As System.Drawing.Font
    ''' <summary>
    ''' Typed as Object, so member access on theFont and Weltfont is late-bound and is checked only
    ''' at run time.
    ''' </summary>
    Friend theFont As Object
    Friend Weltfont As Object
    Friend MainMenuItemDist As Short
#End Region

#Region "Constants"
#Region "Global text constants"
    ' Program names
    Public ReadOnly M0CommonVers As String = "1.20"
    Friend GT_ProgName As String = "GenTools6"
    Friend GT6_SetupFile As String = "GT6_Setup"

    ' >> H_Globals
    Friend HGSURL As String = "http://www.genealogy-tools.example"
    Friend HGSRECMD As String = ""
    Friend StdrdPage As String = "http://wiki-de.genealogy.net"
    Friend HGSEmail As String = "mailto:info@genealogy-tools.example?subject=GenTools6"
    Friend myPage As String = "Homepage"
    Friend myEmail As String = "E-Mail"
    Friend myStdrdPage As String = "Empfohlene Seite"
    Friend HelpFileName As String = "GenTools6.chm"
    Friend ReadMeFileName As String = "ReadMeD.rtf"
    Friend LizenzFileName As String = "Lizenz.rtf"

    ' Dlls the program can use
    Friend AltDeuLexDLL As String = "AltDeuLexDLL.dll"
    Friend CalendarDLL As String = "CalendarDLL.dll"
    Friend HeiligeLexDLL As String = "HeiligeLexDLL.dll"
    Friend HerrschLexDLL As String = "HerrschLexDLL.dll"
    Friend LateinLexDLL As String = "LateinLexDLL.dll"
    Friend LatGeoLexDLL As String = "LatGeoLexDLL.dll"
    Friend MassGewLexDLL As String = "MassGewLexDLL.dll"
    Friend DownloadDLL As String = "DownloadDLL.dll"
#End Region

#Region "Global font constants"
    ' >> H_Globals
    Friend SMenuFontH As New System.Drawing.Font("Microsoft Sans Serif", 10, System.Drawing.FontStyle.Bold)
    Friend SMenuFontS As New System.Drawing.Font("Microsoft Sans Serif", 10, System.Drawing.FontStyle.Regular)
    Friend LMenuFontH As New System.Drawing.Font("Microsoft Sans Serif", 8, System.Drawing.FontStyle.Bold)
    Friend LMenuFontS As New System.Drawing.Font("Microsoft Sans Serif", 8, System.Drawing.FontStyle.Regular)
    Friend MoBlattFontNormS As New System.Drawing.Font("Microsoft Sans Serif", 12, System.Drawing.FontStyle.Regular)
    Friend MoBlattFontNormB As New System.Drawing.Font("Microsoft Sans Serif", 10, System.Drawing.FontStyle.Regular)
    Friend KalendBlattFont As New System.Drawing.Font("Microsoft Sans Serif", 10, System.Drawing.FontStyle.Regular)
    Friend WeltKalSFont As New System.Drawing.Font("Microsoft Sans Serif", 12, System.Drawing.FontStyle.Regular)
    Friend WeltKalBFont As New System.Drawing.Font("Microsoft Sans Serif", 10, System.Drawing.FontStyle.Regular)
#End Region

#Region "Colors"
    ' Farben für Buttons an-aus
    Friend BtnOnColor As Color = System.Drawing.SystemColors.Menu
    Friend BtnOffColor As Color = System.Drawing.SystemColors.Control

    ' Textpanels an-aus
    Friend TxtBoxInpColor As Color = System.Drawing.Color.Yellow
    Friend LizenzBoxColor As Color = System.Drawing.Color.MistyRose
    Friend ReadmeBoxColor As Color = System.Drawing.Color.MintCream

    ' Ausgabe-Feld Texte und Status

    Friend TxtBoxOutColor As Color = System.Drawing.Color.GreenYellow
    Friend TxtBoxOutHColor As Color = System.Drawing.Color.Khaki
    ''' <summary>
    ''' UserErr paints its status label with this colour when it reports an error.
    ''' </summary>
    Friend ErrStatusColor As Color = System.Drawing.Color.OrangeRed
#End Region

#Region "Further string constants"
    ''' <summary>
    ''' Separator line that myCopyClipBoard writes under the header and again before the footer of
    ''' clipboard text.
    ''' </summary>
    Friend myLine As String = "________________________________________________________________________"
#End Region

#Region "HD_Islam & HD_Juden"
    ' Anzahl der Monatstage im Moslemischen Kalender
    Friend IslamMoLa() As Byte = {30, 29, 30, 29, 30, 29, 30, 29, 30, 29, 30, 29}

    ' Anzahl der Monatstage im Jüdischen Kalender
    Friend JuedMoLa() As Byte = {30, 29, 30, 29, 30, 29, 30, 29, 30, 29, 30, 29, 30, 29}
#End Region

#Region "Countdays"
    ''' <summary>
    ''' Cumulative days before each month in a common year (31+28=59 before March), so entry month-1
    ''' plus the day of month gives the day number in the year: 15 March is 59+15=74.
    ''' </summary>
    Friend SuMoTage() As Short = {0, 31, 59, 90, 120, 151, 181, 212, 243, 273, 304, 334}
    ''' <summary>
    ''' Leap-year counterpart of SuMoTage: from March on each entry is one higher because of 29
    ''' February, so 15 March becomes 60+15=75.
    ''' </summary>
    Friend SuMoTageS() As Short = {0, 31, 60, 91, 121, 152, 182, 213, 244, 274, 305, 335}
#End Region

#Region "Calendar/-conv specific Constants"
    ''' <summary>
    ''' Integer date constants of this region use the same JJJJMMTT packing that DatIntToTMJ and
    ''' DatIntToStr unpack; IslamKalBeginnDat below shows the form, with 6220716 standing for
    ''' 16.07.0622.
    ''' </summary>
    Friend FRKBeginnGregDat As Integer = 17920922
    Friend FRKBeginnJulDat As Integer = 17920911
    Friend FRKEndeJulDat As Integer = 18051219
    Friend FRKEndeDat As Integer = 140410

    ' Beginn des Gregorianischen Kalenders
    Friend GregKalBeginnDat As Integer = 15821015

    ' Beginn des Islamischen Kalenders
    Friend IslamKalBeginnDat As Integer = 6220716 ' = 16.07.0622
    Friend IslKalBegJahr As Short = 623
    Friend IslMaxJahr As Short = 3483
    Friend IslGregBeg As Short = 991

    Friend IslamGregBeginnDat As Integer = 9900917

    ' 1582 = 5343
    Friend Jued1582 As Short = 5343
    Friend JuedLimJahr As Short = 7761
    Friend JuedLimDat As Integer = 77610322
    Friend JuedKalAJahr As Short = 4161
    Friend JuedKalAGregDat As Integer = 53430119
    Friend JuedKalJulA As Short = 401
    Friend JuedBeginnInJulDat As Integer = 4000101
    Friend JuedMaxJahr As Short = 4000

    ' Letzter Tag des julianischen Kalenders
    Friend JulEndeDat As Integer = 15821004

    ' Last year of Gregorian calendar
    Friend MaxJuGrJahr As Short = 4001 ' = 31.12.4000!!!
    Friend MinGregJahr As Short = 1582

    ' Min. Datum Mondphasen
    Friend MinMondDat As Integer = 20101

    Friend LimMAKalJahr As Short = 1600

    ' Max. Datum Mondphasen
    Friend MaxMondDat As Integer = 21001201

    ' Limit for calculation moon phases in Gregorian calendar
    Friend MondCalcMinDatGreg As Integer = 15830101

    ' Nicaea
    Friend NicaJahr As Short = 326

    ' Confessio Augustana
    Friend ConfessioAugustana As Short = 1531
#End Region

#Region "Limits des C_Heiligenlexikon"
    ''' <summary>
    ''' Each weekday array has seven entries, so a weekday index from 0 to 6 selects the same slot
    ''' in all of them.
    ''' </summary>
    Friend C_WochenTag() As String = {"Montag", "Dienstag", "Mittwoch", "Donnerstag", "Freitag", "Samstag", "Sonntag"}
    Friend C_ChrWoTg() As String = {"Mo", "Di", "Mi", "Do", "Fr", "Sa", "So"}
    Friend C_FrzWoTg() As String = {"Lu", "Ma", "Me", "Je", "Ve", "Sa", "Di"}
    Friend C_JudWoTg() As String = {"1.", "2.", "3.", "4.", "5.", "6.", "Sh"}
    ''' <summary>
    ''' The Islamic abbreviations start with Sa rather than Mo, so index 0 here names a different
    ''' weekday than index 0 in the other arrays.
    ''' </summary>
    Friend C_IslWoTg() As String = {"Sa", "So", "Mo", "Di", "Mi", "Do", "Fr"}

    ' Namen der Monate
    Friend C_MonatsNameK() As String = {"Jan", "Feb", "Mrz", "Apr", "Mai", "Jun", _
                                        "Jul", "Aug", "Sep", "Okt", "Nov", "Dez"}
    ''' <summary>
    ''' Full month names in German; C_MonatsNameK holds the short forms that DatIntToStr and BtmIns
    ''' index with month-1, so a month must be 1 to 12 there or the array access throws.
    ''' </summary>
    Friend C_MonatsNameL() As String = {"Januar", "Februar", "März", "April", "Mai", "Juni", _
                                        "Juli", "August", "September", "Oktober", "November", "Dezember"}
#End Region

#Region "CalendarConvertor/ Mond specific Constants"
    ' Namen der FRK-Monate
    Friend FRKMoNamen() As String = {"Vendémiaire", "Brumaire", "Frimaire", "Nivôse", "Pluviôse", _
                                       "Ventôse", "Germinal", "Floréal", "Prairial", _
                                       "Messidor", "Thermidor", "Fructidor", "JoursCompl"}

    ' Namen der Moslemischen Monate
    Friend IslamMoNamen() As String = {"Muharram", "Safar", "Rabi al-Awwal", "Rabi al-Akhir", "Djumada l-Ula", _
                                       "Djumada l-Akhira", "Radjab", "Shaban", _
                                       "Ramadan", "Shawwal", "Dhu l-Kada", "Dhu l-Hidja"}

    ' Namen der Jüdischen Monate
    Friend JuedMoNamen() As String = {"Tishrei", "Cheshvan", "Kislev", "Tevet", "Shvat", "Adar", _
                                      "Adar 1", "Adar 2", "Nisan", "Iyyar", "Sivan", "Tamuz", "Av", "Elul"}
#End Region


#Region "HK_Helpers"
    ''' <summary>
    ''' Two-letter diocese codes. A diocese number n in a BtmIns input string maps to entry n-1, and
    ''' entry 1 ("ka") marks the universal church, which both BtmIns and OnClick_Heiligenzeile test
    ''' for explicitly.
    ''' </summary>
    Friend BistumName() As String = {"Kö", "ka", "Tr", "Aa", _
                                     "Au", "Ba", "Fu", "Hi", _
                                     "Ei", "Fr", "Li", "Mz", _
                                     "Mü", "Mr", "Os", "Pb", _
                                     "Pa", "Re", "Ro", "Sp", _
                                     "Wü", "Be", "Dr", "Mb", _
                                     "Es", "Gö", "ND", "SD", _
                                     "EA", "Bs", "Bo", "Ch", _
                                     "Et", "Fe", "Fb", "Ga", _
                                     "GS", "Gu", "In", "Lz", _
                                     "Lu", "Pö", "Sa", "Si", _
                                     "Wi"}

    ''' <summary>
    ''' Full names parallel to BistumName, with 45 entries each, so the same index gives the code
    ''' and its name; every name is padded to 14 characters, and OnClick_Heiligenzeile trims the
    ''' padding before using it.
    ''' </summary>
    Friend BistumNameVoll() As String = {"Köln          ", "Gesamtkirche  ", "Trier         ", "Aachen        ", _
                                         "Augsburg      ", "Bamberg       ", "Fulda         ", "Hildesheim    ", _
                                         "Eichstätt     ", "Freiburg      ", "Limburg       ", "Mainz         ", _
                                         "München       ", "Münster       ", "Osnabrück     ", "Paderborn     ", _
                                         "Passau        ", "Regensburg    ", "Rottenburg    ", "Speyer        ", _
                                         "Würzburg      ", "Berlin        ", "Dresden-Meißen", "Magdeburg     ", _
                                         "Essen         ", "Görlitz       ", "Norddeutschl. ", "Süddeutschland", _
                                         "Europ. Ausland", "Basel         ", "Bozen-Brixen  ", "Chur          ", _
                                         "Eisenstadt    ", "Feldkirch     ", "Freiburg (CH) ", "St. Gallen    ", _
                                         "Graz-Seckau   ", "Gurk          ", "Innsbruck     ", "Linz          ", _
                                         "Luxemburg     ", "St. Pölten    ", "Salzburg      ", "Sitten        ", _
                                         "Wien          "}
#End Region


    ''' <summary>
    ''' Twenty-five labels ordered from UTC+00 up to UTC+12, then from UTC-12 up to UTC-01, so a
    ''' list index follows this order rather than the numeric offset.
    ''' </summary>
    Friend TimeZones() As String = {"[Zulu] WET West European, UTC+00", "[Alfa] CET Central European, UTC+01", _
                                    "[Bravo] EET East European, UTC+02", "[Charlie] MSK Moscow Time, UTC+03", _
                                    "[Delta] Caspian Sea, UTC+04", "[Echo] Ural Mountains, UTC+05", _
                                    "[Foxtrott] Alma Ata Russia, UTC+06", "[Golf] ICT Indochina, Mongolia, UTC+07", _
                                    "[Hotel] CNST China Standard, UTC+08", "[India] JST Japan/Korea Standard, UTC+09", _
                                    "[Kilo] AEST Australia Eastern Standard, UTC+10", "[Lima] Kamchatskij, UTC+11", _
                                    "[Mike] IDLE Internat. Data Line East, UTC+12", "[Yankee] IDLW Internat. Data Line West, UTC-12", _
                                    "[X-Ray] Samoa, Midway, UTC-11", "[Whiskey] HAST Hawai-Aleutian Standard, UTC-10", _
                                    "[Victor] AKST Alaska Standard, UTC-09", "[Uniform] PST Pacific Standard, UTC-08", _
                                    "[Tango] MST Mountain Standard, UTC-07", "[Sierra] CST Central Standard, UTC-06", _
                                    "[Romeo] EST Eastern Standard, UTC-05", "[Quebec] AST Altantic Standard, UTC-04", _
                                    "[Papa] Argentina, Brazil, Uruguay, UTC-03", "[Oscar] Brazil (partial.), UTC-02", _
                                    "[November] Greenland, Azoren, Cap Verde, UTC-01"}
#End Region

#Region "Functions"

    ''' <summary>
    ''' Shows an internal error with the form name, text and action code, then either ends the whole
    ''' process (TCode True) or closes the given form.
    ''' </summary>
    Friend Sub InternErr(ByVal aForm As Windows.Forms.Form, _
                         ByVal ErrHead As String, _
                         ByVal ErrTxt As String, _
                         ByVal ErrAct As String, _
                         ByVal TCode As Boolean)

        ' Interne (Programm) - Fehlermeldung zeigen

        MsgBox("Formularname: " & aForm.Name & vbCrLf & _
               ErrTxt & ErrAct, _
               MsgBoxStyle.Critical, ErrHead)

        ' End stops the application at once, so with TCode True the Close call below is never
        ' reached.
        If TCode Then End

        ' Closing the form does not return control to the caller's error handling; the calling
        ' routine keeps running after InternErr returns.
        aForm.Close()

    End Sub

    ''' <summary>
    ''' Reports a user error inline: it beeps, colours the form's status label and writes the
    ''' message with the optional code appended, so no dialog interrupts the user.
    ''' </summary>
    Friend Sub UserErr(ByVal aLabel As Windows.Forms.Label, _
                       ByVal ErrMess As String, _
                       Optional ByVal ErrCode As String = "", _
                       Optional ByVal HelpRef As Short = 0)

        ' Fehlermeldung im Bedienfeld eines Forms ausgeben


        Beep()
        ' The label keeps the error colour after this call; nothing here restores its previous
        ' colour.
        aLabel.BackColor = ErrStatusColor
        aLabel.Text = ErrMess & ErrCode

        If Not HelpRef = 0 Then Return
    End Sub

    ''' <summary>
    ''' Splits a nine-digit integer into digit groups of 4, 2, 2 and 1 through integer division and
    ''' Mod.
    ''' </summary>
    Friend Sub ZerlInt4221(ByVal Int9 As Integer, _
                           ByRef I4_J As Short, _
                           ByRef I2_M As Short, _
                           ByRef I2_T As Short, _
                           ByRef I1 As Short)

        ' Zerlegt einen Integer in vier Teile (4/2/2/1 Stellen)
        Dim JMT As Integer
        Dim I3 As Integer

        ' Example: 123456789 gives JMT 123456 and I3 789, then I4_J 1234, I2_M 56, I2_T 78 and I1
        ' 9.
        JMT = CInt(Int9 \ 1000)

        I3 = CInt(Int9 Mod 1000)
        I4_J = CShort(JMT \ 100)
        I2_M = CShort(JMT Mod 100)
        I2_T = CShort(I3 \ 10)
        I1 = CShort(I3 Mod 10)
    End Sub

    ''' <summary>
    ''' Unpacks a JJJJMMTT integer and formats it in one of three styles; any Art other than 1 to 3
    ''' returns an empty string.
    ''' </summary>
    Friend Function DatIntToStr(ByVal DatInt As Integer, ByVal Art As Byte) As String

        ' Konvertiert ein Datum in Integerformat JJJJMMTT in einen String
        ' Falls ok (Int > 0) Text zurück geben ansonsten einen leeren String

        ' Art = 1 => "dd.mm.jjjj" (numeric)
        ' Art = 2 => "dd. Monatsname jjjj" (Ger)
        ' Art = 3 => "dd. Monatsname. jjjj" (Ger)

        Dim Tag As Short
        Dim Monat As Short
        Dim Jahr As Short
        Dim tempInt As Integer

        ' Zero or negative input counts as "no date" and yields an empty string instead of an
        ' error.
        If DatInt <= 0 Then Return ""

        ' Example: 17920922 gives Jahr 1792 and tempInt 922, hence Monat 9 and Tag 22, so Art 1
        ' gives "22.09.1792", Art 2 gives "22. Sep 1792" and Art 3 gives "22. Sep. 1792".
        Jahr = CType(CInt(DatInt) \ 10000, Short)
        tempInt = CInt(DatInt) Mod 10000

        Monat = CType(tempInt \ 100, Short)
        Tag = CType(tempInt Mod 100, Short)

        Select Case Art
            Case 1
                Return Tag.ToString("00") & "." & Monat.ToString("00") & "." & Jahr.ToString("0000")
            Case 2
                ' Art 2 and 3 use the short month names, and a month outside 1 to 12 makes the
                ' array index throw.
                Return Tag.ToString("00") & ". " & C_MonatsNameK(Monat - 1) & " " & Jahr.ToString("0000")
            Case 3
                Return Tag.ToString("00") & ". " & C_MonatsNameK(Monat - 1) & ". " & Jahr.ToString("0000")
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' Unpacks a JJJJMMTT integer into its day, month and year parts; it returns -1 only for
    ''' non-positive input and does not check whether the date exists.
    ''' </summary>
    Friend Function DatIntToTMJ(ByVal DatInt As Integer, _
                                ByRef Tag As Short, _
                                ByRef Monat As Short, _
                                ByRef Jahr As Short) As Short

        ' Dekonvertiert ein Date-Integerwert JJJJMMTT in Tag, Monat und Jahr
        ' Returncode = 0 (OK) bzw. = -1 (Fehler)
        ' Übergabeparameter DatInt: Integer, Tag, Monat und Jahr: Short


        Dim Jahr6 As Integer

        If DatInt <= 0 Then Return -1

        ' Tag Monat und Jahr extrahieren

        Jahr6 = CInt(DatInt) \ 10000
        ' A quotient above 32767 does not fit a Short, and the conversion then throws an
        ' OverflowException rather than returning -1.
        Jahr = CType(Jahr6, Short)
        ' Tag briefly holds the MMTT remainder before month and day are split from it (0922 gives
        ' Monat 9 and Tag 22).
        Tag = CType(CInt(DatInt) Mod 10000, Short)
        Monat = CType(Tag \ 100, Short)
        Tag = CType(Tag Mod 100, Short)

        Return 0
    End Function

    ''' <summary>
    ''' Parses "t.m.j" by locating the two dots and converting the three parts with CShort, and it
    ''' returns a negative code that names the failing step.
    ''' </summary>
    Friend Function ZerlDatumString(ByVal DatumStr As String, _
                                    ByRef Tag As Short, _
                                    ByRef Monat As Short, _
                                    ByRef Jahr As Short) As Short
        ' Input = String tt.mm.jjjj - Output = t,m,j
        ' Returncode = 0 (OK) bzw. = -x (Fehler)
        ' wenn (x = 3) -> Tag
        ' wenn (x = 4) -> Monat
        ' wenn (x = 5) -> Jahr
        ' sonst
        ' wenn (x = 1) -> Punkt 1 im String
        ' wenn (x = 2) -> Punkt 2 im String

        Dim Punkt1 As Short
        Dim Punkt2 As Short

        Dim Tag4, Monat4, Jahr4 As String

        Dim N As Short

        N = CType(DatumStr.Length, Short)
        Punkt1 = CType(DatumStr.IndexOf(".", 0), Short)
        ' A missing first dot or a dot in position 0 (empty day) gives -1; a missing second dot
        ' gives -2.
        If Punkt1 = -1 Or Punkt1 = 0 Then Return -1
        Tag4 = DatumStr.Substring(0, Punkt1)
        Punkt2 = CType(DatumStr.IndexOf(".", Punkt1 + 1), Short)
        If Punkt2 = -1 Then
            Return -2
        End If

        ' Example "22.09.1792": Punkt1 2 and Punkt2 5 give Monat4 Substring(3, 2) = "09" and Jahr4
        ' Substring(6, 4) = "1792". An empty part makes CShort throw, which yields -3, -4 or -5.
        Monat4 = DatumStr.Substring(Punkt1 + 1, CType(Punkt2 - Punkt1, Short) - 1)
        Jahr4 = DatumStr.Substring(Punkt2 + 1, CType(N - Punkt2, Short) - 1)

        ' The ByRef outputs are set one by one, so when a later part fails the earlier parts
        ' already hold their parsed values; GT_Version relies on this.
        Try
            Tag = CShort(Tag4)
        Catch
            Return -3
        End Try

        Try
            Monat = CShort(Monat4)
        Catch
            Return -4
        End Try

        Try
            Jahr = CShort(Jahr4)
        Catch
            Return -5
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Turns a Long into text and returns the sum of the character codes of its digits, or -1 for
    ''' more than 10 characters or any non-digit.
    ''' </summary>
    Friend Function CheckSum(ByVal aZahl As Long) As Short

        ' Summe der Zeichencodes der Ziffern eines Long-Datentyps ermitteln,
        ' im Fehlerfall = -1

        Dim N As Short
        Dim J As Short
        Dim Zahl2 As String
        Dim Z2() As Char
        Dim Ziffer As Short
        Dim QSumme As Short

        Zahl2 = aZahl.ToString()
        Z2 = Zahl2.ToCharArray()
        N = CType(Len(New String(Z2)), Short)
        ' More than ten characters returns -1, which also keeps the sum of at most ten codes of 57
        ' inside the Short range.
        If N > 10 Then Return -1
        For J = 0 To N - 1 Step 1
            ' A negative number starts with "-", whose code minus 48 is below 0, so negative input
            ' always returns -1.
            Ziffer = CShort(AscW(Z2(J)) - 48)
            If Ziffer < 0 Or Ziffer > 9 Then Return -1
        Next J

        ' Summe ermitteln

        QSumme = 0
        For J = 0 To N - 1
            ' The sum adds character codes, not digit values: 123 gives 49+50+51 = 150.
            QSumme += CShort(AscW(Z2(J)))
        Next J
        Return QSumme
    End Function

    ''' <summary>
    ''' Sums the character codes of up to ten characters and returns -1 for longer input; an empty
    ''' string gives 0.
    ''' </summary>
    Friend Function CheckSumChar(ByVal InpStr As String) As Short

        ' Summe der Zeichencodes einer Zeichenkette ermitteln,
        ' im Fehlerfall = -1


        Dim N As Short
        Dim J As Short
        Dim Z2() As Char
        Dim QSumme As Short

        Z2 = InpStr.ToCharArray()
        N = CType(Len(New String(Z2)), Short)
        If N > 10 Then Return -1

        QSumme = 0
        For J = 0 To N - 1 Step 1
            ' No character check is made here; under VB's default overflow checking, a code above
            ' 32767 or a sum past the Short range throws an OverflowException.
            QSumme += CShort(AscW(Z2(J)))
        Next J

        CheckSumChar = QSumme
    End Function

#Region "AssemblyDatas"
    ''' <summary>
    ''' Maps a selector from 1 to 8 to a Windows Forms Application property (paths, company,
    ''' product, version, culture); any other value returns an empty string.
    ''' </summary>
    Friend Function myApplicationDatas(ByVal WhichFunc As Short) As String

        ' Returns Application properties (CallingProject)

        Select Case WhichFunc
            Case 1
                Return System.Windows.Forms.Application.ExecutablePath()
            Case 2
                Return System.Windows.Forms.Application.StartupPath()
            Case 3
                Return System.Windows.Forms.Application.CommonAppDataPath()
            Case 4
                Return System.Windows.Forms.Application.CompanyName
            Case 5
                Return System.Windows.Forms.Application.LocalUserAppDataPath()
            Case 6
                Return System.Windows.Forms.Application.ProductName()
            Case 7
                Return System.Windows.Forms.Application.ProductVersion()
            Case 8
                Return System.Windows.Forms.Application.CurrentCulture.ToString
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' GetExecutingAssembly describes the assembly that contains this module, whichever assembly
    ''' made the call; selectors 1 to 5 pick name, version, culture display name, code base or
    ''' culture name.
    ''' </summary>
    Friend Function myAssemlyDatas(ByVal WhichFunc As Short) As String

        ' assembly properties (CallingProject,...)

        Dim myAsseblyName As System.Reflection.AssemblyName
        Dim myAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()

        myAsseblyName = myAssembly.GetName()
        Select Case WhichFunc
            Case 1
                Return myAsseblyName.Name
            Case 2
                Return myAsseblyName.Version.ToString()
            Case 3
                Return myAsseblyName.CultureInfo.DisplayName
            Case 4
                Return myAsseblyName.CodeBase
            Case 5
                Return myAsseblyName.CultureInfo.ToString()
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Builds the version text from the product version (selector 7 of myApplicationDatas) by
    ''' reusing the date parser on its dotted parts.
    ''' </summary>
    Friend Function GT_Version() As String

        ' Formats the programs version number

        Dim VersionTime As String = myApplicationDatas(7)
        Dim Maj As Short
        Dim Min As Short
        Dim Bl As Short
        Dim GTversion As String


        ' The first three parts of the version are split like a date, so they must read "a.b.c"
        ' with three Short parts. On failure the message is shown and the parts parsed so far, or
        ' 0, are still formatted.
        Dim Teile() As String = VersionTime.Split("."c)
        ' Only the first three parts are kept, because with four parts ZerlDatumString would take
        ' "c.d" as its third field and fail or misread it.
        Dim VersionKurz As String = If(Teile.Length > 3, String.Join(".", Teile, 0, 3), VersionTime)
        If ZerlDatumString(VersionKurz, Maj, Min, Bl) < 0 Then _
           MsgBox(VersionTime & " kann nicht entschlüsselt werden.", _
                      MsgBoxStyle.Critical, "Fehlerhafte Versionsnummer")
        GTversion = Maj.ToString & "." & Min.ToString & Bl.ToString
        Return GTversion
    End Function
#End Region

    ''' <summary>
    ''' Builds one saint-list line: it parses two-digit diocese numbers, turns them into codes or an
    ''' ubique marker, appends day and month or the name, then appends a validity marker chosen by
    ''' datbis. Bad input is reported through InternErr.
    ''' </summary>
    Friend Sub BtmIns(ByVal Key As Byte, ByVal mo As Byte, ByVal btm As String, ByVal ubique As String, ByVal hTag As String, _
                      ByVal datbis As String, ByVal neudat As String, ByVal NameStr As String, ByRef BiOut As String, ByRef zeile As String, aForm As System.Windows.Forms.Form)

        ' Bearbeitung der Bistumskürzel
        ' Übergabeparameter:
        ' Key = Art der Liste
        ' mo = Monat 
        ' btm = Bistumsnummern in 2-Zeichen-Gruppen (wird zerlegt!)
        ' ubique = Art der Zuordnung (0 - 4)
        ' hTag = Tag
        ' datbis = Letztes gültiges Jahr
        ' neudat = neues Datum (TTMM)
        ' NameStr = Heiligenname
        ' BiOut = Ausgabestring Bistümer, bereits übersetzt
        ' Zeile = Ausgabestring Heiligenzeile

        Dim HelferPfl As Short
        Dim BtmNr(15) As Byte
        Dim AnzBtm As Byte
        Dim datbisC As Short
        Dim neuzeitDat As Byte
        Dim I As Short            ' allgemeiner Laufindex
        Dim Monat2 As String
        Dim datumC() As Char

        ' Anzahl der Bistümer ermitteln

        AnzBtm = CByte(btm.Length \ 2)
        ' BtmNr holds indices 0 to 15; longer code strings are reported here as an internal error.
        If AnzBtm > 15 Then InternErr(aForm, C_Err01, C_Err02, "BtmIns_10", False)

        ' Die Bistümer einzelnd in das Bistums-Array übertragen

        For I = 0 To AnzBtm - 1
            Try
                ' Example btm "0305" gives AnzBtm 2 and BtmNr {3, 5}.
                BtmNr(I) = CByte(btm.Substring(I * 2, 2))
            Catch
                InternErr(aForm, C_Err01, C_Err02, "BtmIns_01", False)
            End Try
        Next I

        ' "ubique"-Anmerkungen in Bistumsname übersetzen

        BiOut = ""
        ' ubique must be a number from 0 to 4 that chooses how the dioceses are printed.
        Try
            HelferPfl = CShort(ubique)
        Catch
            InternErr(aForm, C_Err01, C_Err02, "BtmIns_02", False)
        End Try

        If HelferPfl > 4 Then InternErr(aForm, C_Err01, C_Err02, "BtmIns_03", False)

        For I = 0 To AnzBtm - 1

            ' Bistumskürzel übersetzen

            Select Case HelferPfl
                Case 0
                    ' Diocese numbers are 1-based: {3, 5} gives BistumName(2) and BistumName(4),
                    ' so BiOut becomes "Tr,Au".
                    BiOut &= BistumName(BtmNr(I) - 1)
                Case 1
                    BiOut &= BistumName(1) ' Gesamtkirche
                Case 2
                    ' Modes 2 to 4 replace BiOut on each pass, so after the loop it holds the
                    ' single marker.
                    BiOut = HK_Mem
                Case 3
                    BiOut = HK_Sel
                Case 4
                    BiOut = HK_NKan
            End Select
            ' The comma goes only between entries; the last one gets none.
            If I < AnzBtm - 1 Then BiOut &= ","
        Next I
        ' Lists with Key below 3 start with day and month, e.g. hTag "05" and mo 3 give "05.Mrz
        ' Tr,Au "; other lists start with the saint's name.
        If Key < 3 Then
            zeile &= hTag & "." & C_MonatsNameK(mo - 1) & "  " & BiOut & " "
        Else
            zeile &= "  " & NameStr & " " & BiOut & " "
        End If

        ' Zeitliche Gültigkeit (datbis)

        Try
            ' datbis is a year-like selector for the validity note; 0 and 1 pass the range check
            ' and add nothing.
            datbisC = CShort(datbis)
        Catch
            InternErr(aForm, C_Err01, C_Err02, "BtmIns_04", False)
        End Try
        ' Values from 2 to 1923 are reported as internal errors.
        If (datbisC < 1924) And (datbisC > 1) Then InternErr(aForm, C_Err01, C_Err02, "BtmIns_05", False)

        ' Year of the last valid date

        Select Case datbisC
            ' Each known year appends a fixed HK_ marker; 1970, 1971, 1981 and 1991 also append a
            ' day and month taken from neudat.
            Case 1924
                zeile &= HK_1924
            Case 1969
                zeile &= HK_1969
            Case 1970
                ' neudat is TTMM: "0503" gives datumC " 5" after the leading zero becomes a space
                ' and Monat2 "03", so the text " 5. Mrz" is appended.
                datumC = neudat.Substring(0, 2).ToCharArray
                Monat2 = neudat.Substring(2, 2)
                If datumC(0) = "0"c Then datumC = (" " & datumC(1)).ToCharArray
                Try
                    neuzeitDat = CByte(Monat2)
                Catch
                    InternErr(aForm, C_Err01, C_Err02, "BtmIns_06", False)
                End Try
                zeile &= HK_Ab1969 & New String(datumC) & ". " & C_MonatsNameK(neuzeitDat - 1)
            Case 1971
                datumC = neudat.Substring(0, 2).ToCharArray
                Monat2 = neudat.Substring(2, 2)
                If datumC(0) = "0" Then datumC = (" " & datumC(1)).ToCharArray
                Try
                    neuzeitDat = CByte(Monat2)
                Catch
                    InternErr(aForm, C_Err01, C_Err02, "BtmIns_07", False)
                End Try
                zeile &= HK_Vor1969 & New String(datumC) & ". " & C_MonatsNameK(neuzeitDat - 1)
            Case 1975
                zeile &= HK_1890
            Case 1980
                zeile &= HK_Local
            Case 1981
                datumC = neudat.Substring(0, 2).ToCharArray
                Monat2 = neudat.Substring(2, 2)
                If datumC(0) = "0" Then datumC = (" " & datumC(1)).ToCharArray
                Try
                    neuzeitDat = CByte(Monat2)
                Catch
                    InternErr(aForm, C_Err01, C_Err02, "BtmIns_08", False)
                End Try
                zeile &= HK_Vor1969 & New String(datumC) & ". " & C_MonatsNameK(neuzeitDat - 1)
            ' 1990 appends nothing; VB Select Case does not fall through into 1991.
            Case 1990
            Case 1991
                datumC = neudat.Substring(0, 2).ToCharArray
                Monat2 = neudat.Substring(2, 2)
                If datumC(0) = "0" Then datumC = (" " & datumC(1)).ToCharArray
                Try
                    neuzeitDat = CByte(Monat2)
                Catch
                    InternErr(aForm, C_Err01, C_Err02, "BtmIns_09", False)
                End Try
                zeile &= HK_AlterDat & New String(datumC) & ". " & C_MonatsNameK(neuzeitDat - 1) & "."
        End Select
    End Sub

    ''' <summary>
    ''' Reads a saint-list line back and builds readable text: the remark after "$", then either an
    ''' ubique explanation or the full diocese names plus validity notes. It depends on the fixed
    ''' column layout that BtmIns produces and writes the result to StringRet.
    ''' </summary>
    Friend Sub OnClick_Heiligenzeile(ByVal HlgListe As Byte, ByVal Zeile As String, ByRef StringRet As String)
        ' Auswertung der angeklickten Zeile und Anzeige in Ausgabe-Box
        ' ===========================================================
        Const HK_HeiliLHOffset As Byte = 44
        Const HK_NamenLHOffset As Byte = 43

        Dim BTMSubSt As String
        Dim BTMStart As Byte = 0 ' Start der ersten Bistumsbezeichnung
        Dim NLB As Short
        Dim N, J As Short
        Dim ZeiRet As String = ""
        Dim NamenStartP As Short
        Dim Aufteil As String
        Dim Erspos As Short

        ' The diocese codes start at column 44 in list 3 and at column 43 in list 1; any other
        ' list starts at 0.
        If HlgListe = 3 Then BTMStart = HK_HeiliLHOffset
        If HlgListe = 1 Then BTMStart = HK_NamenLHOffset

        ' Ersten Teil der Zeile (bei Heiligenliste) aufteilen

        NamenStartP = CShort(Zeile.IndexOf("$"))
        ' The text after "$" is wrapped as " remark /"; an empty remark collapses to a single
        ' space.
        Aufteil = " " & Zeile.Substring(NamenStartP + 1) & " /"
        If Aufteil = "  /" Then Aufteil = " "

        ' Erste zwei Buchstaben bestimmen (um weitere Aktion zu bestimmen)

        Zeile = Zeile.Substring(1, Zeile.Length - 1)
        ' All offsets below count from the line without its first character.
        Erspos = -1
        ' The two characters at BTMStart are compared with the three ubique markers to choose the
        ' branch.
        BTMSubSt = Zeile.Substring(BTMStart, 2)
        If BTMSubSt = HK_Mem.ToString() Then Erspos = 0
        If BTMSubSt = HK_Sel.ToString() Then Erspos = 1
        If BTMSubSt = HK_NKan.ToString() Then Erspos = 2

        Select Case Erspos
            Case 0
                ZeiRet = Aufteil & HK_Erl06.ToString()
                ' Layout: a six-character marker starts three columns after the code, and a
                ' seven-character date follows it.
                If Zeile.Substring(BTMStart + 3, 6) = HK_Vor1969.ToString() Then
                    ZeiRet &= ". " & HK_Erl03.ToString() & Zeile.Substring(BTMStart + 9, 7)
                End If
                If Zeile.Substring(BTMStart + 3, 6) = HK_Ab1969.ToString() Then
                    ZeiRet &= ". " & HK_Erl05.ToString() & Zeile.Substring(BTMStart + 9, 7)
                End If
                ' HK_AlterDat takes eight columns, so its date starts two columns later than the
                ' dates after six-character markers.
                If Zeile.Substring(BTMStart + 3, 8) = HK_AlterDat.ToString() Then
                    ZeiRet &= "." & HK_Erl10.ToString() & Zeile.Substring(BTMStart + 11, 7)
                End If
                StringRet = ZeiRet & ". "
            Case 1
                ZeiRet = Aufteil & HK_Erl08.ToString()
                If Zeile.Substring(BTMStart + 3, 6) = HK_Vor1969.ToString() Then
                    ZeiRet &= ". " & HK_Erl03.ToString() & Zeile.Substring(BTMStart + 9, 7)
                End If
                If Zeile.Substring(BTMStart + 3, 6) = HK_Ab1969.ToString() Then
                    ZeiRet &= ". " & HK_Erl05.ToString() & Zeile.Substring(BTMStart + 9, 7)
                End If
                StringRet = ZeiRet & "."
            Case 2
                ' The HK_NKan case adds no date or restriction.
                StringRet = Aufteil & HK_Erl09.ToString() & "."
        End Select

        ' Sonderfall bereits behandelt -> fertig

        If Not Erspos = -1 Then Exit Sub

        ' Erste Bistumsbezeichnung
        NLB = BTMStart ' 2 Buchstaben suchen (- laufende Position)
        ' J keeps the index found for each code, for the lookup into BistumNameVoll.
        J = 0

        ' Oberstes Bistum ist nicht die Gesamtkirche (Regelfall)

        If Not Zeile.Substring(NLB, 2) = BistumName(1) Then ZeiRet = HK_Erl04.ToString()

        ' Oberstes Bistum ist die Gesamtkirche

        If Zeile.Substring(NLB, 2) = BistumName(1) Then ZeiRet = HK_Erl07.ToString()

        ' Codes sit three columns apart, each followed by a comma or a space: "Tr,Au " stops after
        ' "Au" with NLB 6, where the restriction marker starts.
        Do
            BTMSubSt = Zeile.Substring(NLB, 2)
            For N = 0 To BistumName.Length - 1
                If BistumName(N) = BTMSubSt Then
                    J = N : Exit For
                End If
            Next N
            ZeiRet &= BistumNameVoll(J).Trim

            ' Gesamtkirche: Test auf Einschränkungen

            If BTMSubSt = BistumName(1) Then

                ' Finding the universal church code ends the routine at once, with restrictions
                ' read at the fixed offset after the first code, not at NLB.
                If Zeile.Substring(BTMStart + 3, 6) = HK_Vor1969.ToString() Then
                    ZeiRet &= ". " & HK_Erl03.ToString() & Zeile.Substring(BTMStart + 9, 7)
                End If
                If Zeile.Substring(BTMStart + 3, 7) = HK_1969.ToString() Then
                    ZeiRet &= ". " & HK_Erl01.ToString()
                End If
                If Zeile.Substring(BTMStart + 3, 8) = HK_Local.ToString() Then
                    ZeiRet &= ". " & HK_Erl02.ToString()
                End If
                If Zeile.Substring(BTMStart + 3, 6) = HK_Ab1969.ToString() Then
                    ZeiRet &= ". " & HK_Erl05.ToString() & Zeile.Substring(BTMStart + 9, 7)
                End If
                If Zeile.Substring(BTMStart + 3, 8) = HK_AlterDat.ToString() Then
                    ZeiRet &= ". " & HK_Erl10.ToString() & Zeile.Substring(BTMStart + 11, 7)
                End If
                If Zeile.Substring(BTMStart + 3, 6) = HK_1924.ToString() Then
                    ZeiRet &= "." & HK_Erl11.ToString()
                End If
                StringRet = Aufteil & ZeiRet & "."
                Return
            End If

            ' A non-space separator after a code means another code follows, so ", " joins the
            ' names.
            If Not Zeile(NLB + 2) = " " Then ZeiRet &= ", "
            NLB += 3
        Loop Until Zeile(NLB - 1) = " "

        ' Test auf Einschränkungen bei mehreren Bistümern

        If Zeile.Substring(NLB, 6) = HK_1924.ToString() Then ZeiRet &= ". " & HK_Erl11.ToString()
        ' After the loop NLB points at the marker that follows the last code; both six- and
        ' nine-column forms are tested, each taking its seven-character date from after the
        ' marker.
        If Zeile.Substring(NLB, 6) = HK_1890.ToString() Then ZeiRet &= ". " & HK_Erl12.ToString()
        If Zeile.Substring(NLB, 6) = HK_Ab1969.ToString() Then _
            ZeiRet &= ". " & HK_Erl05.ToString() & Zeile.Substring(NLB + 6, 7)

        If Zeile.Substring(NLB, 9) = HK_Ab1969.ToString() Then _
            ZeiRet &= ". " & HK_Erl05.ToString() & Zeile.Substring(NLB + 9, 7)

        If Zeile.Substring(NLB, 6) = HK_Vor1969.ToString() Then _
            ZeiRet &= ". " & HK_Erl03.ToString() & Zeile.Substring(NLB + 6, 7)

        If Zeile.Substring(NLB, 9) = HK_Vor1969.ToString() Then _
            ZeiRet &= ". " & HK_Erl03.ToString() & Zeile.Substring(NLB + 9, 7)

        ' Result: remark part, diocese names and notes, ending with a period.
        StringRet = Aufteil & ZeiRet & "."
    End Sub

#End Region

#Region "Zwischenablage"
    ''' <summary>
    ''' Copies an old-German lexicon entry as labelled lines; the two remark lines appear only when
    ''' their text is non-empty.
    ''' </summary>
    Friend Sub AltDeutschToClipBoard(ByVal bezalt As String, ByVal bezheut As String, ByVal bemalt As String, ByVal bemheut As String)
        ' Zwischenablage erstellen mit den nötigen Daten des "Altdeutschen Lexikons". 

        ' Eingabedaten (Strings) übergeben

        Dim Clipboard As New System.Text.StringBuilder

        Clipboard.AppendLine("{Altdeutsch}: " & bezalt)
        Clipboard.AppendLine("{Heute}: " & bezheut)
        If Not bemalt = "" Then Clipboard.AppendLine("{Bem., Altdeutsch}: " & bemalt)
        If Not bemheut = "" Then Clipboard.AppendLine("{Bem., Heute}: " & bemheut)
        ' SetText replaces the whole clipboard content.
        If Clipboard.Length > 0 Then My.Computer.Clipboard.SetText(Clipboard.ToString)
    End Sub

    ''' <summary>
    ''' Same layout as AltDeutschToClipBoard for a Latin lexicon entry: both words always, remarks
    ''' only when present.
    ''' </summary>
    Friend Sub LateinToClipBoard(ByVal latein As String, ByVal deutsch As String, ByVal bemlat As String, ByVal bemdeu As String)
        ' Zwischenablage erstellen mit den nötigen Daten des "Lateinischen Lexikons". 

        ' Eingabedaten (Strings) übergeben

        Dim Clipboard As New System.Text.StringBuilder

        Clipboard.AppendLine("{Latein}: " & latein)
        Clipboard.AppendLine("{Deutsch}: " & deutsch)
        If Not bemlat = "" Then Clipboard.AppendLine("{Bem., Latein}: " & bemlat)
        If Not bemdeu = "" Then Clipboard.AppendLine("{Bem., Deutsch}: " & bemdeu)
        ' In die Zwischenablage kopieren
        If (Clipboard.Length > 0) Then My.Computer.Clipboard.SetText(Clipboard.ToString)
    End Sub

    ''' <summary>
    ''' Copies a Latin place entry; the synonyms come from the ListBox items, one per indented line
    ''' under their own heading.
    ''' </summary>
    Friend Sub LatOrteToClipBoard(ByVal latort As String, ByVal deutort As String, ByVal syn As System.Windows.Forms.ListBox, ByVal bem As String)
        ' Zwischenablage erstellen mit den nötigen Daten der lateinischen Ortsnamen.

        ' Eingabedaten (Strings) übergeben

        Dim Clipboard As New System.Text.StringBuilder
        Dim I As Integer

        ' Lateinischer Ort

        Clipboard.AppendLine("{Ort, Latein}: " & latort)
        ' Deutscher Ort
        Clipboard.AppendLine("{Ort, Deutsch}: " & deutort)
        ' The synonym heading is written only when the list has items, so an empty list leaves no
        ' empty section.
        If Not syn.Items.Count = 0 Then
            Clipboard.AppendLine("{Synonyme, Latein}: ")
            For I = 0 To syn.Items.Count - 1
                Clipboard.AppendLine("  " & CStr(syn.Items(I)))
            Next I
        End If
        ' Bemerkung
        If Not bem = "" Then Clipboard.AppendLine("{Bemerkung}: " & bem)

        ' In die Zwischenablage kopieren

        If (Clipboard.Length > 0) Then My.Computer.Clipboard.SetText(Clipboard.ToString)
    End Sub

    ' ================================ Für alle ListBoxen ======================================

    Friend Sub myCopyClipBoard(ByVal theListbox As ListBox, ByVal ListArt As Byte, ByVal myHeader As String)

        ' Zeilen einer ListBox sammeln und in die Zwischenablage kopieren

        ' Im Heiligenlexikon und Herrscherlexikon werden die Bistums- bzw. Heiligenkürzel
        ' behandelt, so daß lesbare Bezeichnungen eingesetzt werden.



        Dim thisMoment As Date = Date.Now

        Dim I As Integer
        Dim Clipboard As New System.Text.StringBuilder
        Dim thisElement As String
        Dim KommentarIndex As Short
        Dim plusZeile As String = ""
        Dim tempZeile As String = ""


        Clipboard.AppendLine(myHeader)
        ' The appended vbCrLf plus AppendLine's own line break leave an empty line under the
        ' separator.
        Clipboard.AppendLine(myLine & vbCrLf)
        ' Alle Listboxelemente kopieren

        If theListbox.Name Is "LB_HerrschNamen" Then    ' Also Herrscherliste

            ' Ruler list: each item is copied with its first "$" removed, but only when that "$"
            ' is not the first character.
            For I = 0 To theListbox.Items.Count - 1
                tempZeile = CStr(theListbox.Items(I))
                KommentarIndex = CShort(tempZeile.IndexOf("$"))
                ' Remove(index, 1) deletes only the "$" and keeps the text after it.
                If KommentarIndex > 0 Then tempZeile = tempZeile.Remove(CInt(KommentarIndex), 1)
                Clipboard.AppendLine(tempZeile)               ' Kopiert mit Zeilenwechsel!
            Next

        ElseIf theListbox.Name Is "LB_HeiligenLBox" Then

            ' Saint list: each item's coded part is replaced by the readable text from
            ' OnClick_Heiligenzeile.
            For I = 0 To theListbox.Items.Count - 1
                tempZeile = CStr(theListbox.Items(I))
                ' OnClick_Heiligenzeile gets the full item, including the remark after "$", and
                ' ListArt selects its column offset.
                OnClick_Heiligenzeile(ListArt, tempZeile, plusZeile) ' Bistumnamen bzw. Anmerkungen ermitteln
                ' "$" entfernen
                KommentarIndex = CShort(tempZeile.IndexOf("$"))
                ' Everything from "$" on is cut, and the readable text is inserted one column
                ' before it: "abc $x" becomes "abc", then plusZeile, then " ".
                tempZeile = tempZeile.Remove(KommentarIndex)
                ' zusammenbauen
                tempZeile = tempZeile.Insert(KommentarIndex - 1, plusZeile) ' Anmerkungen in die Zeile einfügen

                Clipboard.AppendLine(tempZeile)               ' Kopiert mit Zeilenwechsel!
            Next

        Else
            ' Other lists are copied unchanged, one item per line.
            For Each thisElement In theListbox.Items
                Clipboard.AppendLine(thisElement)               ' Kopiert mit Zeilenwechsel!
            Next
        End If

        ' Abschlusszeile mit Version, Datum und Copyright anhängen

        Clipboard.AppendLine(myLine)
        Clipboard.AppendLine(vbCrLf & "Kopie erzeugt aus GenTools6 V" & GT_Version() & " am " & _
                             thisMoment.ToString("g") & ", " & Chr(169) & " " & My.Application.Info.Copyright)


        ' The header line is always appended, so the clipboard is set on every call, even for an
        ' empty list.
        If Not Clipboard.Length = 0 Then My.Computer.Clipboard.SetText(Clipboard.ToString)
    End Sub

#End Region

End Module

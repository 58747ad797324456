' Collects in one module the German user-facing text of the whole program: error and range
' messages, input hints, form identifiers and headers, menu captions and sentence fragments. Each
' entry is a module field, so code anywhere in the assembly reads it by bare name. Most entries
' are Friend fields rather than constants, so code can reassign them at runtime and every later
' read sees the new text. Many entries are fragments joined with computed values, so their leading
' and trailing spaces are part of the output. The Public modifier here applies to the whole
' module, including the Partial part declared without one.
Partial Public Module M0Strings
#Region " Benutzer-Strings "

    ''' <summary>
    ''' This is the only member declared Public ReadOnly. It is visible outside the assembly and
    ''' cannot be reassigned, unlike the Friend fields that follow.
    ''' </summary>
    Public ReadOnly M0StringsVers As String = "1.23"

#Region " Key Strings -- SprachModus D "
    'Eigentlich wegen “Sprachfähigkeit” der GenTools, Vorbereitung für Versionen in anderen Sprachen.

    ' Meldungen in MessageBox Usw.
    Friend C_Err01 As String = " Fataler Modulfehler in GenTools6"
    ''' <summary>
    ''' Most messages in this block begin with a space or with ': ', so they read correctly when
    ''' appended right after a field or module name. C_Err02 and C_Err05 end with a space so that a
    ''' module name can follow.
    ''' </summary>
    Friend C_Err02 As String = " Umwandlungs- oder Tabellenfehler im Modul "
    Friend C_Err03 As String = " Fehlerhafte oder fehlende Eingabe in "
    ''' <summary>
    ''' The words 'As String =' are part of the displayed text. A code value appended after it is
    ''' separated by the trailing space.
    ''' </summary>
    Friend C_Err04 As String = " Fehlercode As String = "
    Friend C_Err05 As String = " Fataler Modulfehler in "
    ''' <summary>
    ''' These bounds use a strict lower limit, so '&gt; 1582 und &lt;= 4000' admits 1583 through
    ''' 4000. That is the same range Hint_GregPeriod shows as '1583 - 4000', so a message and its
    ''' hint have to change together.
    ''' </summary>
    Friend C_Err06 As String = ": Jahr muss > 1582 und <= 4000 sein."
    Friend C_Err07 As String = ": Jahr muss <= 4000 sein."
    Friend C_Err08 As String = ": Jahr muss > 1582 sein."
    Friend C_Err09 As String = ": Datum muss später als 14. Oktober 1582 sein."
    Friend C_Err10 As String = " Bereichsüberschreitung"
    ''' <summary>
    ''' Together, C_Err11 and C_Err12 give the Islamic-year range 991 to 3483, which matches
    ''' Hint_IslamGregPeriod. C_Err11 alone supplies the 3483 ceiling that Hint_IslamJulPeriod also
    ''' shows.
    ''' </summary>
    Friend C_Err11 As String = ": Islamisches Jahr muss <= 3483 sein"
    Friend C_Err12 As String = ": Islamisches Jahr muss > 990 sein, wenn Gregorian. Kalender"
    Friend C_Err13 As String = ": Jahr muss >= 991 und <= 4000 sein."
    ''' <summary>
    ''' Because the limit is strict, C_Err14 first accepts 1564, the lower end of
    ''' Hint_JulKathPeriod.
    ''' </summary>
    Friend C_Err14 As String = ": Jahr muss > 1563 sein (Konzil von Trient)."
    Friend C_Err15 As String = ": Jahr muss > 1530 sein (Confessio Augustana)."
    ''' <summary>
    ''' This is a suffix like its neighbours, so the name of the offending field goes in front of
    ''' the colon.
    ''' </summary>
    Friend C_Err16 As String = ": Ungültiges Format für eine Dezimalzahl"
    Friend C_Err17 As String = ": Datum im Julian. Kalender muss >= 5.10.1582 sein."
    Friend C_Err18 As String = ": Datum muss später als 16. Ramadan 990 (14.10.1582) sein."
    Friend C_Err19 As String = ": Datum darf nicht vor dem 16. Juli 622 (Hedschra) sein."
    ''' <summary>
    ''' These prefixes quote a routine name and end in ': ', so appended error text reads as one
    ''' line. For example, C_Err21 followed by a message text gives 'Fehler aus UmrDatumInt: ' and
    ''' then that text.
    ''' </summary>
    Friend C_Err20 As String = "Fehler aus DatIntToTMJ: "
    Friend C_Err21 As String = "Fehler aus UmrDatumInt: "
    ''' <summary>
    ''' The lower limit is strict here too, so 4162 is the first Jewish year this message accepts.
    ''' </summary>
    Friend C_Err22 As String = ": Jüdisches Jahr muss > 4161 und <= 7761 sein."
    Friend C_Err23 As String = ": Jüdisches Datum muss > 19. Tishri 5343 sein (15.10.1582)."
    ''' <summary>
    ''' C_Err24 admits 401 to 4000, the range Hint_PessachPeriod and Hint_JuedJulToJued present as
    ''' inclusive.
    ''' </summary>
    Friend C_Err24 As String = ": Jahr muss > 400 und <= 4000 sein."
    Friend C_Err25 As String = "Fehler aus JuGrToJued: "
    Friend C_Err26 As String = ": Datum muss <= 22. Kislev 7761 sein."
    ''' <summary>
    ''' C_Err27 to C_Err29 state the bounds used for French revolutionary calendar input. FM_ErrInp
    ''' restates the closing bound together with its Gregorian equivalent.
    ''' </summary>
    Friend C_Err27 As String = ": Datum muss <= 10. Nivôse 14 sein."
    Friend C_Err28 As String = ": Datum muss >= 22. Sept. 1792 sein."
    Friend C_Err29 As String = ": Datum muss >= 11.9.1792 und <= 19.12.1805 sein."
    Friend C_Err30 As String = "Fehler aus GregToFranz: "
    ''' <summary>
    ''' Unlike most neighbours, these three begin with a plain space instead of ': '. C_Err33 admits
    ''' 326 to 4000, the range in Hint_OsternPeriod, and C_Err32 admits 623 to 4000, as
    ''' Hint_RamadanPeriod shows.
    ''' </summary>
    Friend C_Err31 As String = " Jahr muss > 0 und <= 4000 sein."
    Friend C_Err32 As String = " Jahr muss > 622 und <= 4000 sein."
    Friend C_Err33 As String = " Jahr muss > 325 und <= 4000 sein."
    Friend C_Err34 As String = " Eingabedatum muss später als 16. Ramadan 990 [Islam. Kalender] sein."
    Friend C_Err35 As String = " Eingabedatum darf nicht vor dem 15. Okt. 1582 [Gregorian. Kalender] sein."
    ''' <summary>
    ''' C_Err36 to C_Err39 carry no leading space, so they stand alone as message-box texts rather
    ''' than suffixes.
    ''' </summary>
    Friend C_Err36 As String = "GenTools Registrierung ist nicht möglich."
    Friend C_Err37 As String = "Fehler in der Registry?"
    ''' <summary>
    ''' The two literals are joined with vbCrLf, so the text shows as two lines. The line
    ''' continuation keeps it a single field initialiser.
    ''' </summary>
    Friend C_Err38 As String = "Die abgelegten Registrierungsdaten sind falsch." & vbCrLf _
                               & "Name und RegKey passen nicht zueinander."
    Friend C_Err39 As String = "Die Daten der Registrierung können nicht verifiziert werden."
    Friend C_Err40 As String = ": Jahr muss >= 1582 UND <= 4000 sein."
    Friend C_Err41 As String = ": Islam. Jahr muss >= 990 sein, wenn Gregorian. Kalender"
    Friend C_Err42 As String = "ErrCode aus "
    ''' <summary>
    ''' These two have neither a leading space nor a colon, so they read as complete texts rather
    ''' than suffixes.
    ''' </summary>
    Friend C_ErrInvalDatInp As String = "Keine gültige Datumseingabe"
    Friend C_ErrInEingabeFeld As String = "Fehler in einem Eingabefeld"
    ' Meldungen in Label
    Friend C_ErrInvalidYear As String = " Geben Sie ein gültiges Jahr ein. (mit <Eingabe>-Taste abschließen)"
    Friend C_ErrInvalidYearI As String = " Geben Sie ein gültiges islamisches Jahr ein. (mit <Eingabe>-Taste abschließen)"
    Friend C_ErrInvalidYearJ As String = " Geben Sie ein gültiges jüdisches Jahr ein. (mit <Eingabe>-Taste abschließen)"
    Friend C_ErrInvalidYearJG As String = " Geben Sie ein gültiges julian./gregorian. Jahr ein. (mit <Eingabe>-Taste abschließen)"
    Friend C_ErrInvalDate As String = " Geben Sie ein gültiges Datum ein. (mit <Eingabe>-Taste abschließen)"
    Friend C_ErrInvalDay As String = " Geben Sie eine gültige TagesNo ein. (mit <Eingabe>-Taste abschließen)"
    Friend C_ErrInvalDTJM As String = " Korrigieren Sie das weiße Eingabefeld (mit <Eingabe>-Taste abschließen)!"
    ''' <summary>
    ''' C_ErrEmptyInp joins two conditions, an empty field or unconfirmed input, because the message
    ''' names both as possible causes.
    ''' </summary>
    Friend C_ErrEmptyInp As String = " Das Eingabefeld ist leer, oder die Eingabe ist nicht beendet. (Eingabe mit <Eingabe>-Taste abschließen)"
    Friend C_ErrEmpty As String = " Ein Eingabefeld ist leer."
    Friend C_ErrNoEnterKey As String = " Eingabefeld nicht mit <Eingabe> abgeschlossen."
    ''' <summary>
    ''' The text starts with ': ', so the rejected field name or character description goes in front
    ''' of it.
    ''' </summary>
    Friend C_ErrInvalChar As String = ": Unerlaubtes Eingabezeichen"
    Friend C_ErrJahrInp As String = " Fehlerhafte Jahreseingabe"
    Friend C_ErrNameInp As String = " Fehlerhafte Namenseingabe"
    Friend C_ErrInp As String = " Fehlerhafte Eingabe"
    ''' <summary>
    ''' These four bounds match the meridian and sunrise hints: degrees 0 to 179, latitude 0 to 71,
    ''' minutes 0 to 59 and seconds 0,00 to 59,99. The comma in '59,99' is the German decimal
    ''' separator.
    ''' </summary>
    Friend C_ErrBadGrad As String = ": Gradzahl muss zwischen >= 0 und < 180 sein."
    Friend C_ErrBadBreite As String = ": Breite muss zwischen >= 0 und < 72 sein."
    Friend C_ErrBadMin As String = ": Minuten müssen zwischen >= 0 und <= 59 sein."
    Friend C_ErrBadSek As String = ": Sekunden müssen zwischen >= 0 und <= 59,99 sein."
    Friend C_ErrDatum As String = " Fehlerhafte Datumseingabe"
    Friend C_ErrGreg As String = " Kein gültiges gregorian. Datum (muss > 14.10.1582 und <= 31.12.4000"
    Friend C_ErrInvalJaMo As String = " Jahr oder Monat ist nicht gültig eingegeben (mit <Eingabe>-Taste abschließen)."
    ''' <summary>
    ''' C_RegError1 and C_RegError2 are short titles, beside the longer registration sentences
    ''' C_Err36 to C_Err39.
    ''' </summary>
    Friend C_RegError1 As String = "Fehlerhafte Registrierungsdaten"
    Friend C_RegError2 As String = "Fehler in der Registry"
    Friend C_NotActivated As String = "Funktion nicht aktiviert!"

#End Region ' Key Strings -- SprachModus D
#Region " Constants im Modul Strings "

    ' Kalenderstil-Anzeigen
    Friend C_KalStilK As String() = {"[Gregorian.]", "[Julian.]"}
    ''' <summary>
    ''' C_KalStilK, C_KalStil and C_KalStilL share one index order, 0 for Gregorian and 1 for
    ''' Julian, so one index picks matching forms. For example, index 1 yields '[Julian.]', '
    ''' Julian. ' and ' Julianischen '. Any index other than 0 or 1 raises IndexOutOfRangeException.
    ''' </summary>
    Friend C_KalStil As String() = {" Gregorian. ", " Julian. "}
    ''' <summary>
    ''' The long forms have spaces on both sides so they can sit between two words inside a sentence
    ''' without extra separators.
    ''' </summary>
    Friend C_KalStilL As String() = {" Gregorianischen ", " Julianischen "}
    Friend C_Gregor1 As String = "Gregorian. "
    Friend C_Julian1 As String = "Julian. "
    Friend C_GregBtn As String = "Gregorian. Kalender"
    Friend C_JulBtn As String = "Julian. Kalender"
    ''' <summary>
    ''' C_Gregor2 ends with two spaces and C_Julian2 with one, so texts built from them differ in
    ''' length by that one character.
    ''' </summary>
    Friend C_Gregor2 As String = "Gregorianischer  "
    Friend C_Julian2 As String = "Julianischer "

    ' Nicht juliam./gregorian.
    Friend C_Kalender As String = "Kalender"
    ''' <summary>
    ''' C_GregJulKal follows the same order as the C_KalStil arrays, 0 for Gregorian and 1 for
    ''' Julian. C_GregJulKalL is its unabbreviated counterpart with the same index meaning.
    ''' </summary>
    Friend C_GregJulKal As String() = {"Datum im Gregorian. Kalender", "Datum im Julian. Kalender"}
    Friend C_GregJulKalL As String() = {"Datum im Gregorianischen Kalender", "Datum im Julianischen Kalender"}
    ''' <summary>
    ''' These grammar fragments differ in spacing: C_Der has a trailing space, C_im and C_derK a
    ''' leading one, and C_istim none. The caller supplies whatever separator is missing.
    ''' </summary>
    Friend C_Der As String = "Der "
    Friend C_im As String = " im"
    Friend C_istim As String = "ist im"
    Friend C_derK As String = " der"
    Friend C_Jahr As String = "Jahr"
    Friend C_Monat As String = "Monat"
    Friend C_Tag As String = "Tag"
    Friend C_ETGregKal As String = "Entsprechende Tage im Gregorianischen Kalender"
    Friend C_ETGregKalK As String = "Entsprechende Tage im"
    Friend C_JuGrJahr As String = "Julian./Gregorian. Jahr"
    Friend C_WoTag As String = "Das ist ein "

    ''' <summary>
    ''' The leading space and the dashes are part of the text, so it can be shown in a result field
    ''' as it stands.
    ''' </summary>
    Friend C_Nil As String = " -- Nichts gefunden --"
    Friend C_GemeinJahr As String = "Gemeinjahr"
    Friend C_SchaltJahr As String = "Schaltjahr"
    ''' <summary>
    ''' With spaces on both sides, a month name can go before it and a year or calendar word after
    ''' it.
    ''' </summary>
    Friend C_FalscherAdar As String = " Falscher 'Adar' im "

    ' Hinweise auf Eingabebereiche allgemein
    Friend Hint_JulPeriod As String = "Geben Sie ein Jahr von 1 - 4000 ein." & vbCrLf & _
                                 "Mit <Eingabe>-Taste abschließen."
    ''' <summary>
    ''' Each hint in this group is two lines joined by vbCrLf, and the second line is the
    ''' instruction to finish with Enter. The first line gives an inclusive range:
    ''' Hint_JulKathPeriod admits 1564 to 4000, the counterpart of C_Err14's strict '&gt; 1563'.
    ''' </summary>
    Friend Hint_JulKathPeriod As String = "Geben Sie ein Jahr von 1564 - 4000 ein." & vbCrLf & _
                                "Mit <Eingabe>-Taste abschließen."
    ''' <summary>
    ''' This has the same range as Hint_GregPeriod, matching C_Err06's '&gt; 1582'.
    ''' </summary>
    Friend Hint_ProtestGregPeriod As String = "Geben Sie ein Jahr von 1583 - 4000 ein." & vbCrLf & _
                                 "Mit <Eingabe>-Taste abschließen."
    Friend Hint_ProtestJulPeriod As String = "Geben Sie ein Jahr von 1530 - 4000 ein." & vbCrLf & _
                                 "Mit <Eingabe>-Taste abschließen."
    ''' <summary>
    ''' The range 326 to 4000 matches C_Err33's '&gt; 325 und &lt;= 4000'.
    ''' </summary>
    Friend Hint_OsternPeriod As String = "Geben Sie ein Jahr von 326 - 4000 ein." & vbCrLf & _
                                  "Mit <Eingabe>-Taste abschließen."
    ''' <summary>
    ''' The range 401 to 4000 matches C_Err24's strict lower limit of 400.
    ''' </summary>
    Friend Hint_PessachPeriod As String = "Geben Sie ein Jahr von 401 - 4000 ein." & vbCrLf & _
                                   "Mit <Eingabe>-Taste abschließen."
    Friend Hint_RamadanPeriod As String = "Geben Sie ein Jahr von 623 - 4000 ein." & vbCrLf & _
                                   "Mit <Eingabe>-Taste abschließen."
    Friend Hint_GregPeriod As String = "Geben Sie ein Jahr von 1583 - 4000 ein." & vbCrLf & _
                                  "Mit <Eingabe>-Taste abschließen."
    ''' <summary>
    ''' The range 326 to 1600 matches MK_Err01's '&gt; 325 und &lt; 1601' for the medieval calendar
    ''' form.
    ''' </summary>
    Friend Hint_MAPeriod As String = "Geben Sie ein Jahr von 326 - 1600 ein." & vbCrLf & _
                                  "Mit <Eingabe>-Taste abschließen."
    Friend Hint_IslamJulPeriod As String = "Geben Sie ein Jahr von 1 - 3483 ein." & vbCrLf & _
                                  "Mit <Eingabe>-Taste abschließen."
    Friend Hint_IslamGregPeriod As String = "Geben Sie ein Jahr von 991 - 3483 ein." & vbCrLf & _
                                   "Mit <Eingabe>-Taste abschließen."
    ''' <summary>
    ''' The upper limit 7760 here matches JU_ErrJuedJahrUeber, and the lower limit 4161 matches
    ''' JU_ErrJuedJahr's '&gt;= 4161'.
    ''' </summary>
    Friend Hint_JuedJulPeriod As String = "Geben Sie ein Jahr von 4161 - 7760 ein." & vbCrLf & _
                                  "Mit <Eingabe>-Taste abschließen."
    Friend Hint_JuedGregPeriod As String = "Geben Sie ein Jahr von 5344 - 7760 ein." & vbCrLf & _
                                  "Mit <Eingabe>-Taste abschließen."
    ''' <summary>
    ''' The date hints put the date range on its own line between two vbCrLf breaks, so each shows
    ''' as three lines.
    ''' </summary>
    Friend Hint_GregVonBisDatum As String = "Geben Sie ein Datum vom" & vbCrLf & "15.10.1582 - 31.12.4000 ein." & _
                                    vbCrLf & "Mit <Eingabe>-Taste abschließen."
    Friend Hint_JulVonBisDatum As String = "Geben Sie ein Datum vom" & vbCrLf & "1.1.1 - 31.12.4000 ein." & _
                                     vbCrLf & "Mit <Eingabe>-Taste abschließen."
    Friend Hint_GregMondVal As String = "Geben Sie ein Datum vom" & vbCrLf & "1.1.1583 - 1.12.2100 ein." & _
                                  vbCrLf & "Mit <Eingabe>-Taste abschließen."
    Friend Hint_JulMondVal As String = "Geben Sie ein Datum vom" & vbCrLf & "1.1.2 - 1.12.2100 ein." & _
                                 vbCrLf & "Mit <Eingabe>-Taste abschließen."
    ''' <summary>
    ''' Each day-number hint offers two input kinds, a count of days from 1 and a day number. The
    ''' Gregorian upper day number 3.182.423 exceeds the Julian 3.182.395 by 28. The dots are German
    ''' thousands separators inside displayed text.
    ''' </summary>
    Friend Hint_GregVonBisTage As String = "Tage:    1 - ... oder" & vbCrLf & "TagesNr: 2.299.161 - 3.182.423 eingeben." & _
                                    vbCrLf & "Mit <Eingabe>-Taste abschließen."
    Friend Hint_JulVonBisTage As String = "Tage:    1 - ... oder" & vbCrLf & "TagesNr: 1.721.424 - 3.182.395 eingeben." & _
                                   vbCrLf & "Mit <Eingabe>-Taste abschließen."
    ''' <summary>
    ''' Hint_Jahre_1, Hint_Monate_1 and Hint_Tage_1 carry the per-field ceilings of 999 years, 12
    ''' months and 31 days that DR_Err05 to DR_Err07 also state.
    ''' </summary>
    Friend Hint_Jahre_1 As String = "Geben Sie ein Jahr von 1 - 999 ein." & vbCrLf & _
                               "Mit <Eingabe>-Taste abschließen."
    Friend Hint_Monate_1 As String = "Geben Sie einen Monat von 1 - 12 ein." & vbCrLf & _
                               "Mit <Eingabe>-Taste abschließen."
    Friend Hint_Tage_1 As String = "Geben Sie einen Tag von 1 - 31 ein." & vbCrLf & _
                             "Mit <Eingabe>-Taste abschließen."

    ' Allgemeines Eingabehilfe
    Friend Hint_DatumRueck_1 As String = "Knopf drücken, wenn in Eingabe 'Alter'" & vbCrLf & _
                                   "MONATE eingegeben werden sollen."
    ''' <summary>
    ''' Hint_DatumRueck_1 and Hint_DatumRueck_2 differ only in MONATE versus WOCHEN, matching the
    ''' two age layouts DR_AlterInM and DR_AlterInW.
    ''' </summary>
    Friend Hint_DatumRueck_2 As String = "Knopf drücken, wenn in Eingabe 'Alter'" & vbCrLf & _
                                 "WOCHEN eingegeben werden sollen."

    ''' <summary>
    ''' The search hint asks for a prefix of the term, over three lines joined by vbCrLf.
    ''' </summary>
    Friend Hint_SearchName As String = "Geben Sie die ersten paar" & vbCrLf & _
                                 "Buchstaben des Suchbegriffs ein." & vbCrLf & _
                                 "Mit <Eingabe>-Taste abschließen."

    ''' <summary>
    ''' The degree, minute and second hints give the same ranges that C_ErrBadGrad, C_ErrBadMin and
    ''' C_ErrBadSek enforce in their messages.
    ''' </summary>
    Friend Hint_FerroGreenwG As String = "Geben Sie eine Zahl von 0 - 179 ein." & vbCrLf & _
                                 "Mit <Eingabe>-Taste abschließen."
    Friend Hint_FerroGreenwM As String = "Geben Sie eine Zahl von 0 - 59 ein." & vbCrLf & _
                                 "Mit <Eingabe>-Taste abschließen."
    ''' <summary>
    ''' The second line begins with a space, unlike the other hints, so it shows indented by one
    ''' character. Hint_DeziZahl does the same.
    ''' </summary>
    Friend Hint_FerroGreenwS As String = "Geben Sie eine Dezimalzahl von 0,00 - 59,99 ein." & vbCrLf & _
                                 " Mit <Eingabe>-Taste abschließen."

    Friend Hint_DeziZahl As String = "Geben Sie eine Dezimalzahl ein." & vbCrLf & _
                             " Mit <Eingabe>-Taste abschließen."

    ''' <summary>
    ''' The name may be typed in either case, as the middle of these three lines says.
    ''' </summary>
    Friend Hint_Soundex As String = "Geben Sie einen Familiennamen" & vbCrLf & _
                                "(Groß- oder Kleinbuchstaben) ein." & vbCrLf & _
                                "Mit <Eingabe>-Taste abschließen."

    ''' <summary>
    ''' The ceiling 9999 fits the 15-numeral limit of Hint_RoemZRoem. Written as nine M numerals
    ''' followed by CMXCIX, 9999 takes 9 + 6 = 15 numerals, and RZ_Err04 allows at most nine M
    ''' numerals in a row.
    ''' </summary>
    Friend Hint_RoemZDezi As String = "Geben Sie eine Zahl von 1 - 9999 ein. " & vbCrLf & _
                                "Mit <Eingabe>-Taste abschließen."
    ''' <summary>
    ''' RZ_Err11 rejects input over 20 characters, so the 15-numeral limit stated here is the
    ''' narrower of the two.
    ''' </summary>
    Friend Hint_RoemZRoem As String = "Geben Sie eine römische Zahl" & vbCrLf & _
                                "mit höchstens 15 Zahlzeichen ein." & vbCrLf & _
                                "Mit <Eingabe>-Taste abschließen."


    ''' <summary>
    ''' This has the same date range as Hint_GregVonBisDatum, laid out as three lines.
    ''' </summary>
    Friend Hint_InfoZTage As String = "Geben Sie ein Datum vom" & vbCrLf & _
                                "15.10.1582 - 31.12.4000 ein." & vbCrLf & _
                                "Mit <Eingabe>-Taste abschließen."

    ' HeadForm Umrechnung
    Friend Hint_IslamToJul As String = "Geben Sie ein Jahr von 1 - 3483 ein." & _
                                       vbCrLf & "Mit <Eingabe>-Taste abschließen."
    ''' <summary>
    ''' The conversion hints give, for each direction, the year range of the source calendar:
    ''' Islamic years 1 to 3483 towards Julian and 990 to 3483 towards Gregorian. Going back to
    ''' Islamic, Julian years 622 to 4000 and Gregorian years 1582 to 4000 apply.
    ''' </summary>
    Friend Hint_IslamToGreg As String = "Geben Sie ein Jahr von 990 - 3483 ein." & _
                                        vbCrLf & "Mit <Eingabe>-Taste abschließen."
    Friend Hint_IslamJulToIslam As String = "Geben Sie ein Jahr von 622 - 4000 ein." & _
                                            vbCrLf & "Mit <Eingabe>-Taste abschließen."
    Friend Hint_IslamGregToIslam As String = "Geben Sie ein Jahr von 1582 - 4000 ein." & _
                                             vbCrLf & "Mit <Eingabe>-Taste abschließen."
    ''' <summary>
    ''' The Julian-to-Gregorian hint starts at 1582, the same lower bound as C_Err40.
    ''' </summary>
    Friend Hint_JulToGreg As String = "Geben Sie ein Jahr von 1582 - 4000 ein." & vbCrLf & _
                                      "Mit <Eingabe>-Taste abschließen."
    ''' <summary>
    ''' The Jewish conversion hints run up to 7761, matching the upper bound in C_Err22, and start
    ''' at 4161 for Julian and 5343 for Gregorian output.
    ''' </summary>
    Friend Hint_JuedToJul As String = "Geben Sie ein Jahr von 4161 - 7761 ein." & vbCrLf & _
                                      "Mit <Eingabe>-Taste abschließen."
    Friend Hint_JuedToGreg As String = "Geben Sie ein Jahr von 5343 - 7761 ein." & vbCrLf & _
                                       "Mit <Eingabe>-Taste abschließen."
    ''' <summary>
    ''' The reverse direction takes Julian years from 401 or Gregorian years from 1582, both up to
    ''' 4000.
    ''' </summary>
    Friend Hint_JuedJulToJued As String = "Geben Sie ein Jahr von 401 - 4000 ein." & vbCrLf & _
                                          "Mit <Eingabe>-Taste abschließen."
    Friend Hint_JuedGregToJued As String = "Geben Sie ein Jahr von 1582 - 4000 ein." & vbCrLf & _
                                           "Mit <Eingabe>-Taste abschließen."

    ''' <summary>
    ''' Each registration hint is a single descriptive line plus the Enter instruction after a
    ''' vbCrLf.
    ''' </summary>
    Friend Hint_RegKey_Name As String = "Der Name aus der Registrierungsbestätigung" & _
                                        vbCrLf & "Mit <Eingabe>-Taste abschließen."
    Friend Hint_RegKey_Key As String = "Der zugehörige Registrierungsschlüssel [RegKey]" & _
                                        vbCrLf & "Mit <Eingabe>-Taste abschließen."

    ''' <summary>
    ''' Unlike the input hints, this is a single line with no Enter instruction.
    ''' </summary>
    Friend Hint_Main_Wappen As String = "Wappen der Junker Evravio von Laachen [Vögte der Abtei Prüm/Eifel, 16. Jh.]"

    ''' <summary>
    ''' The second line lists five bracketed zone names to choose from, so this hint has no Enter
    ''' instruction.
    ''' </summary>
    Friend Hint_SoAufgang As String = "Wählen Sie für Europa eine der Zeitzonen" & vbCrLf & _
                                      "[Alfa],[Bravo],[Charlie],[Zulu] oder [November]."
    ''' <summary>
    ''' The range 0 to 71 matches C_ErrBadBreite's '&gt;= 0 und &lt; 72'.
    ''' </summary>
    Friend Hint_SoAufgangBreite As String = "Geben Sie eine Zahl von 0 - 71 ein." & vbCrLf & _
                                     "Mit <Eingabe>-Taste abschließen."

    ''' <summary>
    ''' Each lunation hint names a counting scheme and its starting point. Hint_MoPh_Brown,
    ''' Hint_MoPh_Islam and Hint_MoPh_Hebr start at lunation #1 and the other two at #0, so the same
    ''' new moon carries a different number in each scheme.
    ''' </summary>
    Friend Hint_MoPh_Brown As String = "Lunationszählung nach Brown" & vbCrLf & _
                                   "Lunation #1: Neumond vom 17.1.1923"
    Friend Hint_MoPh_Meeus As String = "Lunationszählung nach Meeus" & vbCrLf & _
                                   "(DIE 'Lunationsnummer')" & vbCrLf & _
                                   "Lunation #0: Neumond vom 6.1.2000"
    Friend Hint_MoPh_Goldstein As String = "Lunationszählung nach Goldstine" & vbCrLf & _
                                      "Lunation #0: Neumond vom 11.1.1001 v. Chr."
    ''' <summary>
    ''' This is the only lunation hint that spans three lines, because its starting point is the
    ''' start of the calendar rather than a stated new moon.
    ''' </summary>
    Friend Hint_MoPh_Islam As String = "Islamische Lunationszählung" & vbCrLf & _
                                   "Lunation #1: Mit Beginn" & vbCrLf & _
                                   "des Islam. Kalenders am 16.7.622"
    Friend Hint_MoPh_Hebr As String = "Jüdische Lunationszählung" & vbCrLf & _
                                   "Lunation #1: Neumond vom 7. Sept. 3761 v. Chr."

    ''' <summary>
    ''' These option hints pair with the checkbox captions OP_HintOn, OP_BeepOn, OP_GT6Online and
    ''' OP_UpDateMsg in the Optionen region.
    ''' </summary>
    Friend Hint_HintOn As String = "Ankreuzen, wenn Hilfshinweise für" & vbCrLf & _
                                   "Eingabefelder angezeigt werden sollen."
    Friend Hint_BeepOn As String = "Ankreuzen, wenn akustische" & vbCrLf & _
                                   "Signale ertönen sollen."
    ''' <summary>
    ''' The third line, in parentheses, marks this setting as the recommended one.
    ''' </summary>
    Friend Hint_GT6Online As String = "Ankreuzen, wenn GenTools6 online" & vbCrLf & _
                                      "Informationen vom Server holen soll." & vbCrLf & _
                                      "(Das ist die empfohlene Einstellung!)"
    Friend Hint_UpDateMsg As String = "Ankreuzen, wenn allgem. Nachrichten" & vbCrLf & _
                                   "des Autors empfangen werden sollen."

#End Region ' Constants im Modul Strings
#Region " Constants FORM AlDe AlteBezeichnungen "

    ''' <summary>
    ''' The form identifiers in this and later regions start with a four-letter code followed by a
    ''' description, such as 'AlDe Alte Bezeichnungen'. The Header entry beside each one is the
    ''' longer title.
    ''' </summary>
    Friend AD_FormId As String = "AlDe Alte Bezeichnungen"
    Friend AD_Header As String = "Alte Begriffe und Bezeichnungen"

    ''' <summary>
    ''' These group labels come in pairs for the old term and today's term: a found term with its
    ''' remark in each case.
    ''' </summary>
    Friend AD_NameIn As String = "Sucheingabe"
    Friend AD_BemAlt As String = "Bemerkung zum ausgewählten 'gefundenen alten Begriff'"
    Friend AD_BemHeut As String = "Bemerkung zur ausgewählten 'heutigen Bezeichnung'"
    Friend AD_BezHeut As String = "Heutige Bezeichnung/Übersetzung"
    Friend AD_BezAlt As String = "Gefundener alter Begriff"

#End Region ' Constants im Modul Strings
#Region " Constants FORM DaRe DatumRueck "

    ''' <summary>
    ''' The same four-letter pattern applies here: 'DaRe' followed by the title text DR_Header also
    ''' uses.
    ''' </summary>
    Friend DR_FormId As String = "DaRe Datum zurückrechnen"
    Friend DR_Header As String = "Datum zurückrechnen"

    ''' <summary>
    ''' DR_Err01 and DR_Err02 carry no leading space, while DR_Err05 to DR_Err12 start with a space
    ''' and serve as suffixes.
    ''' </summary>
    Friend DR_Err01 As String = "Das berechnete Datum liegt außerhalb des Kalenderbereichs."
    Friend DR_Err02 As String = "Ungültiges 'Alter' oder Eingabe wurde nicht mit <Eingabe>-Taste abgeschlossen."
    ''' <summary>
    ''' The age is checked field by field: years 0 to 999, months 0 to 12 and days 0 to 31.
    ''' </summary>
    Friend DR_Err05 As String = " Jahre muss >= 0 und <= 999 sein."
    Friend DR_Err06 As String = " Monate muss >= 0 und <= 12 sein."
    Friend DR_Err07 As String = " Tage muss >= 0 und <= 31 sein."
    Friend DR_Err08 As String = " Ein 'Alter'-Datum wäre vor dem 15. Okt. 1582."
    ''' <summary>
    ''' Twelve months already make a full year, so any age with 12 months and a day count above 0 is
    ''' rejected.
    ''' </summary>
    Friend DR_Err09 As String = " Wenn Monate = 12, dann muss Tage = 0 sein."
    ''' <summary>
    ''' 52 weeks plus at most 2 days is 52 × 7 + 2 = 366 days, so 52 weeks with 3 days, which is 367
    ''' days, is rejected.
    ''' </summary>
    Friend DR_Err10 As String = " Wenn Wochen = 52, dann muss Tage <= 2."
    Friend DR_Err11 As String = " Wochenzahl muss >= 0 und <= 52 sein."
    ''' <summary>
    ''' The week layout allows 0 to 52 weeks and 0 to 7 days, with DR_Err10 narrowing the days at 52
    ''' weeks.
    ''' </summary>
    Friend DR_Err12 As String = " Anzahl Tage muss >= 0 und <= 7 sein."

    Friend DR_GBInput As String = "Eingabe"
    Friend DR_Bezugsdatum As String = "Bezugsdatum"
    Friend DR_AlterInM As String = "Alter in [ Jahre ]+[ Monate ]+[ Tage ]"
    Friend DR_AlterInW As String = "Alter in [ Jahre ]+[ Wochen ]+[ Tage ]"
    ''' <summary>
    ''' DR_AlterPlus and DR_AlterMinus put two spaces around 'plus' and 'minus', so the operator
    ''' word stands out in the caption.
    ''' </summary>
    Friend DR_AlterPlus As String = "Bezugsdatum  plus  Alter ergibt das Datum"
    Friend DR_AlterMinus As String = "Bezugsdatum  minus  Alter ergibt das Datum"
    Friend DR_Monate As String = "Monate"
    Friend DR_Wochen As String = "Wochen"

#End Region ' Constants im Modul Strings
#Region " Constants FORM DaTa Datum +/- Tage "

    ''' <summary>
    ''' The 'DaTa' code with '+/-' in the title matches the add and subtract captions DT_BNDat1POut
    ''' and DT_BNDat1MTage.
    ''' </summary>
    Friend DT_FormId As String = "DaTa Datum +/- Tage berechnen"
    Friend DT_Header As String = "Datum +/- Tage berechnen"
    ''' <summary>
    ''' DT_Err02 and DT_Err03 start with a space like the other suffix messages.
    ''' </summary>
    Friend DT_Err02 As String = " Das berechnete Datum läge außerhalb des gültigen Kalenderbereichs."
    ''' <summary>
    ''' The difference Datum2 - Datum1 is computed only when Datum2 lies after Datum1, so equal
    ''' dates also get this message.
    ''' </summary>
    Friend DT_Err03 As String = " Hier muss Datum2 > Datum1 sein, sonst keine Berechnung."

    Friend DT_GBDatTagInp As String = "Eingabe"
    ''' <summary>
    ''' DT_TagNInp and DT_TagNOut hold the same text, because one field takes either a day count or
    ''' a day number, as the day hints describe.
    ''' </summary>
    Friend DT_Dat1Inp As String = "Datum1"
    Friend DT_Dat2Inp As String = "Datum2"
    Friend DT_TagNInp As String = "Tage/TagesNr."

    Friend DT_DatumOut As String = "Datum"
    Friend DT_JaMoTaOut As String = "Jahr/Monate/Tage"
    Friend DT_TagNOut As String = "Tage/TagesNr."

    ''' <summary>
    ''' The button captions spell out each operation in terms of the Datum1 and Datum2 labels above,
    ''' so renaming those labels means renaming these too.
    ''' </summary>
    Friend DT_BNDat1POut As String = "Datum1 + Tage"
    Friend DT_BNDat1MTage As String = "Datum1 - Tage"
    Friend DT_BNDat2MDat1 As String = "Datum2 - Datum1"
    Friend DT_BNDat1InTag As String = "Datum1 in TagesNr."
    Friend DT_BNTagNoInDat As String = "TagesNr. in Datum"

#End Region ' Constants im Modul Strings
#Region " Constants FORM FeGr Meridianumrechnung "

    ''' <summary>
    ''' The example heading names a region whose longitude serves as sample input.
    ''' </summary>
    Friend FG_Beispiel As String = "Eingabebeispiel: Geograph. Länge eines Ortes in Nordrhein-Westfalen"
    Friend FG_Eingabe As String = "Eingabe"
    ''' <summary>
    ''' FG_Ferro, FG_Greenwich and FG_Paris name the three prime meridians the form converts
    ''' between.
    ''' </summary>
    Friend FG_Ferro As String = "Ferro [El Hierro]"
    Friend FG_Greenwich As String = "Greenwich"
    Friend FG_Paris As String = "Paris"

    Friend FG_FormId As String = "FeGr Meridianumrechnung"
    Friend FG_Grad As String = "Grad"
    Friend FG_Header As String = "Meridianumrechnung"

    ''' <summary>
    ''' Each system caption names two of the three meridians. FG_GreenwSys, FG_ParisSys and
    ''' FG_FerroSys are the short forms for narrow columns.
    ''' </summary>
    Friend FG_FePaSys As String = "Ferro / Paris - Koordinaten"
    Friend FG_GrPaSys As String = "Greenwich / Paris - Koordinaten"
    Friend FG_GrFeSys As String = "Greenwich / Ferro - Koordinaten"

    Friend FG_GreenwSys As String = "Greenw."
    Friend FG_ParisSys As String = "Paris"
    Friend FG_FerroSys As String = "Ferro"
    Friend FG_Minuten As String = "Minuten"

    ''' <summary>
    ''' East and west longitude each come in an abbreviated and a full form for different field
    ''' widths.
    ''' </summary>
    Friend FG_OLaenge As String = "Östl. Länge"
    Friend FG_OstLaenge As String = "Östlicher Länge"
    Friend FG_Sekunden As String = "Sekunden"

    Friend FG_WestLaenge As String = "Westlicher Länge"
    Friend FG_WLaenge As String = "Westl. Länge"

#End Region ' Constants im Modul Strings
#Region " Constants FORM FrMo Frz. Revolutionskukender "

    ''' <summary>
    ''' The identifier uses code 'FrMo' while the header gives the full calendar name.
    ''' </summary>
    Friend FM_FormId As String = "FrMo Französ. Revolutionskalender"
    Friend FM_Header As String = "Französischer Revolutionskalender"

    Friend FM_ImFRK As String = "Monat im Französ. Rev.-Kalender"
    ''' <summary>
    ''' These pieces build sentences. For example, FM_FJahrB &amp; "3" &amp; FM_FJahrF gives 'Das
    ''' Jahr 3 des Französ. Rev.-Kalenders beginnt am ', and the start date follows. FM_FMonatB and
    ''' FM_FMonatF frame a month name the same way.
    ''' </summary>
    Friend FM_FJahrB As String = "Das Jahr "
    Friend FM_FJahrF As String = " des Französ. Rev.-Kalenders beginnt am "
    Friend FM_FMonatB As String = "Der Monat "
    Friend FM_FMonatF As String = " beginnt im Gregorian. Kalender am "

    ''' <summary>
    ''' The two literals are joined with &amp; and no vbCrLf, so the message stays on one line.
    ''' </summary>
    Friend FM_ErrInp As String = ": Der Französische Revolutionskalender endet mit dem " & _
                                 "10. Nivôse 14. [31.12.1805]"

    Friend FM_GBInput As String = "Eingabe"

#End Region ' Constants im Modul Strings
#Region " Constants im Modul GenTools6 "

    ''' <summary>
    ''' GT_01, a missing file name and GT_02 make up the missing-file message. GT_03 starts with a
    ''' space and serves as its title.
    ''' </summary>
    Friend GT_01 As String = "GenTools6 braucht die Datei "
    Friend GT_02 As String = "Sie ist nicht vorhanden."
    ''' <summary>
    ''' The leading space is part of the title text.
    ''' </summary>
    Friend GT_03 As String = " Fehlende Datei im GenTools-Verzeichnis"
    Friend GT_04 As String = "GenTools6 - für Historiker und Genealogen"

    Friend GT_10 As String = "Die Homepage von GenTools6 ist 'www.genealogie-werkzeuge.example'."

    ''' <summary>
    ''' This consists of four lines joined by vbCrLf and is shown when the system check fails.
    ''' </summary>
    Friend GT_18 As String = "Ihr Betriebssystem ist kein freigegebenes System." & vbCrLf & _
                             "GenTools6 ist freigegeben für WinXP, Vista und Win 7." & vbCrLf & _
                             "Danke, daß Sie sich für GenTools6 interessiert haben." & vbCrLf & _
                             "Die Homepage von GenTools6 ist 'www.genealogie-werkzeuge.example'."
    ''' <summary>
    ''' The three lines give the problem, the cause and the remedy in that order.
    ''' </summary>
    Friend GT_19 As String = "Die Registrierungsdaten sind fehlerhaft." & vbCrLf & _
                             "Grund: Dateifehler oder Manipulation." & vbCrLf & _
                             "Deinstallieren Sie GenTools6, danach Neuinstallation von GenTools6."
    ''' <summary>
    ''' These titles are padded with leading spaces. The padding is part of the value, so trimming
    ''' it shifts the displayed text.
    ''' </summary>
    Friend GT_21 As String = "             Falsches Windows-System"
    Friend GT_22 As String = "         Registrierungsdaten sind zerstört"
    ''' <summary>
    ''' This message is built by concatenation. GT_23 &amp; "120" &amp; GT_24 &amp; vbCrLf &amp;
    ''' GT_25 &amp; "120" &amp; GT_26 would end '... Eingestellt ist aber 120 dpi waagerecht', then
    ''' 'und 120 dpi senkrecht'. GT_25 has no leading space, so it needs a break or separator before
    ''' it.
    ''' </summary>
    Friend GT_23 As String = "GenTools6 verlangt 96 dpi bei" & vbCrLf & _
                             "einem 800x600 Bildschirm." & vbCrLf & vbCrLf & _
                             "Eingestellt ist aber "
    Friend GT_24 As String = " dpi waagerecht"
    Friend GT_25 As String = "und "
    Friend GT_26 As String = " dpi senkrecht"
    Friend GT_27 As String = "    Falsche dpi für GenTools6"
    ''' <summary>
    ''' GT_28 is the variant that allows two resolutions and ends in the same way as GT_23, ready
    ''' for the horizontal value.
    ''' </summary>
    Friend GT_28 As String = "GenTools6 verlangt 96 dpi oder 120 dpi" & vbCrLf & vbCrLf & _
                             "Eingestellt ist aber "
    ''' <summary>
    ''' GT_29 to GT_32 hold the same texts as GT_24 to GT_27, so the two dpi messages can be edited
    ''' separately.
    ''' </summary>
    Friend GT_29 As String = " dpi waagerecht"
    Friend GT_30 As String = "und "
    Friend GT_31 As String = " dpi senkrecht"
    Friend GT_32 As String = "    Falsche dpi für GenTools6"


    ''' <summary>
    ''' The two lines give the state and the reason, so the second line continues the sentence of
    ''' the first.
    ''' </summary>
    Friend GT_33 As String = "Diese Funktion ist in der Testversion deaktiviert," & vbCrLf & _
                             "da sie hier nicht erforderlich ist."

    ''' <summary>
    ''' The captions are padded like GT_21 and GT_22.
    ''' </summary>
    Friend GT_34 As String = "            Registrierung"
    Friend GT_35 As String = "       Funktionen aktivieren"
#End Region ' Constants im Modul Strings
#Region " Constants FORM HeBe Herrscherbezeichnungen "

    ''' <summary>
    ''' The identifier and the header read 'Regierungszeiten', while the menu caption for this form
    ''' is MM_Herrscher.
    ''' </summary>
    Friend HE_FormId As String = "HeBe Regierungszeiten"
    Friend HE_Header As String = "Regierungszeiten"

    Friend HE_HerrschBez As String = "Herrscherbezeichnungen"
    Friend HE_BemerkHdr As String = "Bemerkungen zum ausgewählten Herrscher"
    Friend HE_AListe As String = "Alphabetische Liste"
    Friend HE_CListe As String = "Chronologische Liste"

    ''' <summary>
    ''' HE_Err00 to HE_Err07 are tags with a two-digit number in brackets, not sentences. Keeping
    ''' the numbers unique keeps each tag distinct in a message.
    ''' </summary>
    Friend HE_Err00 As String = "Herrscher[00]"
    Friend HE_Err01 As String = "Herrscher[01]"
    Friend HE_Err02 As String = "Herrscher[02]"
    Friend HE_Err03 As String = "Herrscher[03]"
    Friend HE_Err04 As String = "Herrscher[04]"
    Friend HE_Err05 As String = "Herrscher[05]"
    Friend HE_Err06 As String = "Herrscher[06]"
    Friend HE_Err07 As String = "Herrscher[07]"

#End Region ' Constants im Modul Strings
#Region " Constants FORM HeKa Heiligenkalender "

    ''' <summary>
    ''' The header limits the calendar to fixed feast and name days.
    ''' </summary>
    Friend HK_FormId As String = "HeKa Kathol. Heiligenkalender"
    Friend HK_Header As String = "Kalender der fixen kathol. Fest- und Namenstage"

    Friend HK_Bemerk As String = "Bemerkungen zum ausgewählten Heiligen"

    Friend HK_RaBtnA As String = "Sortiert nach Namen"
    Friend HK_RaBtnK As String = "Sortiert nach Datum"

    ''' <summary>
    ''' Compact markers: the two 1969 entries end with a colon, the older years sit in parentheses,
    ''' and HK_Vor1969 and HK_Ab1969 are letter-prefixed. The full sentences HK_Erl01 to HK_Erl12
    ''' stand beside them.
    ''' </summary>
    Friend HK_Local As String = "1969:Btm"
    Friend HK_1969 As String = "1969:--"
    Friend HK_1924 As String = "(1924)"
    Friend HK_1890 As String = "(1890)"
    Friend HK_Vor1969 As String = "V1969:"
    Friend HK_Ab1969 As String = "A1969:"
    ''' <summary>
    ''' Each explanation starts with a space. HK_Erl03, HK_Erl05 and HK_Erl10 end in 'am ' or 'der '
    ''' so that a date can follow directly, and HK_Erl04 and HK_Erl07 end so that a name can follow.
    ''' </summary>
    Friend HK_Erl01 As String = " Seit 1969 nicht mehr gefeiert"
    Friend HK_Erl02 As String = " Seit 1969 nur noch in den Bistümern gefeiert"
    Friend HK_Erl03 As String = " Vor 1969 am "
    Friend HK_Erl04 As String = " Gefeiert im Bistum: "
    Friend HK_Erl05 As String = " Ab 1969 am "
    Friend HK_Erl06 As String = " Heilig, Gedächtnistag"
    Friend HK_Erl07 As String = " Gefeiert in der "
    Friend HK_Erl08 As String = " Selig, Gedächtnistag"
    Friend HK_Erl09 As String = " Nicht kanonisch, Gedächtnistag"
    Friend HK_Erl10 As String = " Weiteres Datum ist der "
    Friend HK_Erl11 As String = " Stand: Jahr 1924"
    Friend HK_Erl12 As String = " Stand: Jahr 1890"

    ''' <summary>
    ''' These are lowercase two-character codes with no spacing. Any text built or compared with
    ''' them uses exactly these characters, so changing case or length changes that result.
    ''' </summary>
    Friend HK_Mem As String = "hl"
    Friend HK_Sel As String = "se"
    Friend HK_NKan As String = "nk"
    ''' <summary>
    ''' The trailing space lets a further date be appended directly.
    ''' </summary>
    Friend HK_AlterDat As String = "Auch am "

    ' Überschriften
    Friend HK_Hint02 As String = "| ... wählt den Monat des Heiligenkalenders."
    Friend HK_Hint03 As String = "| ... wählt kalendarische Listensortierung (1. Jan. - 31. Dez.)."
    Friend HK_Hint04 As String = "| ... wählt alphabetische Listensortierung der Namen."

    ''' <summary>
    ''' HK_Err01 to HK_Err06 are tags with an underscore and a two-digit number, unlike the
    ''' bracketed tags of other forms.
    ''' </summary>
    Friend HK_Err01 As String = "HeiligenKal_01"
    Friend HK_Err02 As String = "HeiligenKal_02"
    Friend HK_Err03 As String = "HeiligenKal_03"
    Friend HK_Err04 As String = "HeiligenKal_04"
    Friend HK_Err05 As String = "HeiligenKal_05"
    Friend HK_Err06 As String = "HeiligenKal_06"

#End Region ' Constants im Modul Strings
#Region " Constants FORM HeSu Heilige Suchen "

    ''' <summary>
    ''' HS_Bemerk differs from HK_Bemerk only in wording, so the two forms keep separate texts.
    ''' </summary>
    Friend HS_FormId As String = "HeSu Heilige suchen"
    Friend HS_Header As String = "Kathol. Fest- und Namenstage suchen"

    Friend HS_Bemerk As String = "Bemerkungen zu dem ausgewählten Heiligen"

    Friend HS_Suchbegr As String = "Suchbegriff"
    ''' <summary>
    ''' HS_NoHit ends with a space so that the search term can follow. HS_Err07 carries its own
    ''' quotation marks.
    ''' </summary>
    Friend HS_NoHit As String = "Kein Treffer für Suchbegriff "

    Friend HS_Err01 As String = "HeiligSrch[01]"
    Friend HS_Err02 As String = "HeiligSrch[02]"
    Friend HS_Err03 As String = "HeiligSrch[03]"
    Friend HS_Err04 As String = "HeiligSrch[04]"
    Friend HS_Err05 As String = "HeiligSrch[05]"
    Friend HS_Err06 As String = "HeiligSrch[06]"
    Friend HS_Err07 As String = "'Suchbegriff'"

#End Region ' Constants im Modul Strings
#Region " Constants FORM IsMo Islam. Monatskalender "

    ''' <summary>
    ''' The identifier code 'IsMo' matches the menu entry MM_MoBlattIslam.
    ''' </summary>
    Friend IM_FormId As String = "IsMo Islam. Monatskalender"
    Friend IM_Header As String = "Islamischer Monatskalender"

    Friend IM_Input As String = "Islamisches Datum"
    Friend IM_ImIslam As String = "Monat im islamischen Kalender"
    ''' <summary>
    ''' IM_ImJuGr and IM_KalE surround a calendar-style word. IM_ImJuGr has no trailing space and
    ''' IM_KalE has a leading one, so the inserted word has to supply a leading space.
    ''' </summary>
    Friend IM_ImJuGr As String = " beginnt im"
    Friend IM_KalE As String = " Kalender am"

    ' Der Islamische Monatskalender
    Friend IM_Jahr As String = "Das islamische Jahr "
    Friend IM_Beginn As String = " beginnt am "
    Friend IM_MoBeg As String = "Der islam. "
#End Region ' Constants im Modul Strings
#Region " Constants FORM JuMo Julian. Monatskalender "

    ''' <summary>
    ''' The identifier code 'JuMo' matches the menu entry MM_MoBlattJul.
    ''' </summary>
    Friend JM_FormId As String = "JuMo Julian. Monatskalender"
    Friend JM_Header As String = "Julianischer Monatskalender"
    ''' <summary>
    ''' The filler has the shape of a dd.mm.yyyy date, ten characters, so it occupies the same width
    ''' as a real date in its field.
    ''' </summary>
    Friend JM_Filler1 As String = "--.--.----"

    Friend JM_Input As String = "Julianisches Datum"
    ''' <summary>
    ''' JM_GregInJul and JM_Greg1T describe the same changeover day, once as a Julian date and once
    ''' as a Gregorian date.
    ''' </summary>
    Friend JM_GregInJul As String = "Der Gregorianische Kalender beginnt am 5. Oktober 1582 [Julian.]."
    Friend JM_Greg1T As String = "Der 1. Tag des Gregorianischen Kalenders ist der 15. Oktober 1582 [Gregorian.]."
    Friend JM_Jahr As String = "Das julianische Jahr "
    Friend JM_Beginn As String = " beginnt am "
    Friend JM_MoBeg As String = "Der julianische "

    Friend JM_ImJul As String = "Monat im Julianischen Kalender"
    Friend JM_ImGreg As String = " beginnt im Gregorian. Kalender am"
    ''' <summary>
    ''' This replaces Gregorian dates in the Julian month sheet for months after the changeover.
    ''' </summary>
    Friend JM_NoGreg As String = "--- Hier ab Oktober 1582 Gregorian. Monatsblatt ---"

    ''' <summary>
    ''' This repeats C_Err07 word for word, so each form can change its own copy.
    ''' </summary>
    Friend JM_Err01 As String = ": Jahr muss <= 4000 sein."

#End Region ' Constants im Modul Strings
#Region " Constants FORM JdMo Jüdischer Monatskalender "

    ''' <summary>
    ''' The identifier code 'JdMo' differs from the field prefix JU used here.
    ''' </summary>
    Friend JU_FormId As String = "JdMo Jüdischer Monatskalender"
    Friend JU_Header As String = "Jüdischer Monatskalender"

    Friend JU_Input As String = "Jüdisches Datum"
    ''' <summary>
    ''' JU_Err1 covers leap years, where only Adar1 or Adar2 is valid. JU_Err2 covers common years,
    ''' where only Adar is valid.
    ''' </summary>
    Friend JU_Err1 As String = "Falscher Monat im Schaltjahr (Nur Adar1 oder Adar2 erlaubt)"
    Friend JU_Err2 As String = "Falscher Monat im Gemeinjahr (Nur Adar erlaubt)"
    Friend JU_ImJued As String = "Monat im jüdischen Kalender"
    ''' <summary>
    ''' JU_RegJ, JU_VolJ and JU_ManJ are one classification and JU_GemJ and JU_SchJ another. All
    ''' five are bare words, so callers add the separators.
    ''' </summary>
    Friend JU_RegJ As String = "regelmäßig"
    Friend JU_VolJ As String = "überzählig"
    Friend JU_ManJ As String = "mangelhaft"
    Friend JU_GemJ As String = "Gemeinjahr"
    Friend JU_SchJ As String = "Schaltjahr"

    ''' <summary>
    ''' JU_Beg and the two feast prefixes end with 'am ' or a space so that a date follows directly.
    ''' </summary>
    Friend JU_Beg As String = " beginnt am "
    Friend JU_RoshTxt As String = "Rosh Hashana am "
    Friend JU_PesTxt As String = "Pessach am "
    Friend JU_SabTxt As String = "Shabbat"
    ''' <summary>
    ''' This suffix follows a number: "3" &amp; JU_WoTTxt gives '3. Wochentag'.
    ''' </summary>
    Friend JU_WoTTxt As String = ". Wochentag"
    Friend JU_MoBeg As String = "Monatsbeginn im"
    ''' <summary>
    ''' JU_ErrJuedJahrUeber and JU_ErrGregJahr start with ': ', so the field name goes in front.
    ''' </summary>
    Friend JU_ErrJuedJahrUeber As String = ": Eingabejahr muss <= 7760 sein"
    ''' <summary>
    ''' The message is joined from two literals with no break, forming one line that combines the
    ''' Gregorian lower bound and the upper bound.
    ''' </summary>
    Friend JU_ErrGregJahr As String = ": Wenn Gregorian. Kalender, dann jüd. Jahr > 5343 (=1582) " & _
                                      "und <= 7760 sein."
    Friend JU_ErrJuedJahr As String = ": Das jüdisches Jahr muss >= 4161 (=400 n. Chr.) sein."

    ''' <summary>
    ''' These labels end in ': ' so that a value can be appended straight after them.
    ''' </summary>
    Friend JU_Luach As String = "Luach: "
    Friend JU_Luach2 As String = "Luach(2).ToString: "
    Friend JU_SonnZyk As String = "Sonnenzyklus: "
    Friend JU_MonatsTage As String = "Monatstage: "
    Friend JU_Machsor As String = "Machsor: "

#End Region
#Region " Constants FORM KaJa Katholischer Jahreskalender "

    ''' <summary>
    ''' KJ_FormId and KJ_Header are the only entries in this region.
    ''' </summary>
    Friend KJ_FormId As String = "KaJa Kath. Kalender"
    Friend KJ_Header As String = "Katholischer Jahreskalender"

#End Region
#Region " Constants FORM LaBe Latein "

    ''' <summary>
    ''' The search form labels pair Latin and German columns, each with its own remark.
    ''' </summary>
    Friend LA_FormId As String = "LaBe Latein"
    Friend LA_Header As String = "Lateinlexikon"

    Friend LA_SuchEin As String = "Sucheingabe"
    Friend LA_BezLat As String = "Gefundene lateinische Begriffe"
    Friend LA_BezDeu As String = "Deutsche Bedeutung"
    Friend LA_BemLat As String = "Bemerkung zum ausgewählten lateinischen Begriff"
    Friend LA_BemDeu As String = "Bemerkung zur deutschen Bedeutung"

    ''' <summary>
    ''' LA_Err01 and LG_Err01 hold identical text in separate fields.
    ''' </summary>
    Friend LA_Err01 As String = "Unerlaubter Anfangsbuchstabe"

#End Region ' Constants im Modul Strings
#Region " Constants FORM LaGe Lat. geograph. Bezeichnungen "

    ''' <summary>
    ''' The structure mirrors the Latin lexicon region, with LG_BemLat showing synonyms instead of a
    ''' remark.
    ''' </summary>
    Friend LG_FormId As String = "LaGe Lat. geograph. Bezeichnungen"
    Friend LG_Header As String = "Lateinische geographische Bezeichnungen"

    Friend LG_SuchEin As String = "Sucheingabe"
    Friend LG_BezLat As String = "Gefundene lateinische Bezeichnung"
    Friend LG_BezDeu As String = "Deutsche Bedeutung"
    Friend LG_BemLat As String = "Synonyme zur ausgewählten latein. geograph. Bezeichnung"
    Friend LG_BemDeu As String = "Bemerkung zur ausgewählten deutschen Bedeutung"

    Friend LG_Err01 As String = "Unerlaubter Anfangsbuchstabe"

#End Region ' Constants im Modul Strings
#Region " Constants FORM LiBe Lizenzbedingungen "

    ''' <summary>
    ''' The trailing space lets a name be appended to the code. LZ_LizBed likewise ends with a space
    ''' for the subject name.
    ''' </summary>
    Friend LZ_FormId As String = "LiBe "
    Friend LZ_LizBed As String = "Nutzungsbedingungen für "

#End Region ' Constants im Modul Strings
#Region " Constants FORM MaGe Alte Maße und Gewichte "

    ''' <summary>
    ''' The identifier code 'MaGe' matches the menu entry MM_MassGew.
    ''' </summary>
    Friend MG_FormId As String = "MaGe Alte Maße und Gewichte"
    Friend MG_Header As String = "Alte Maße und Gewichte"

    Friend MG_Kategorie As String = "Kategorie"
    Friend MG_VonMass As String = "Von Maßeinheit"
    Friend MG_NachMass As String = "Nach Maßeinheit"
    Friend MG_Sortierung As String = "Sortierung"
    ''' <summary>
    ''' MG_Regional and MG_Masse are the two choices under MG_Sortierung.
    ''' </summary>
    Friend MG_Regional As String = "Nach Regionen"
    Friend MG_Masse As String = "Nach Maßen"

    Friend MG_Eingabe As String = "Eingabe"
    Friend MG_Result As String = "Ergebnis"

    Friend MG_UFaktor As String = "Umrechnungsfaktor"
    ''' <summary>
    ''' The trailing space lets a version value follow directly.
    ''' </summary>
    Friend MG_Vers As String = "DB-Vers. "

#End Region ' Constants im Modul Strings
#Region " Constants FORM MiKa Param. des mittelalerl. Kalenders "

    ''' <summary>
    ''' The identifier text matches the region title, including its spelling.
    ''' </summary>
    Friend MK_FormId As String = "MiKa Param. des mittelalerl. Kalenders"
    Friend MK_Header As String = "Parameter des mittelalterlichen Kalenders"

    ''' <summary>
    ''' MK_DJahr &amp; year &amp; MK_GoldZahl gives 'Das Jahr ... hat die Goldene Zahl [numerus
    ''' aureus]'. The number follows in a separate field.
    ''' </summary>
    Friend MK_DJahr As String = "Das Jahr "
    Friend MK_GoldZahl As String = " hat die Goldene Zahl [numerus aureus]"

    ''' <summary>
    ''' The range 326 to 1600 matches Hint_MAPeriod, and MK_Err02 limits the month field to 1 to 12.
    ''' </summary>
    Friend MK_Err01 As String = " Jahr muss > 325 und < 1601 sein."
    Friend MK_Err02 As String = " Es sind nur Monate von 1 bis 12 sinnvoll."
    ''' <summary>
    ''' The spaces on both sides let MK_Err03 sit between a message and the tag MK_Err04.
    ''' </summary>
    Friend MK_Err03 As String = " in MAKalender, "
    Friend MK_Err04 As String = "Code[01]"

    Friend MK_JulJahr As String = "Julianisches Jahr"
    Friend MK_MonatInp As String = "Monat"

    ''' <summary>
    ''' Unlike MK_DJahr and MK_GoldZahl, this fixes the year in the text, the same year MK_StartText
    ''' names.
    ''' </summary>
    Friend MK_NumAur As String = "Das Jahr 1248 hat die Goldene Zahl [numerus aureus]"
    Friend MK_SonnBu As String = "Sonntagsbuchstabe [littera dominicalis]"
    Friend MK_Neumond As String = "'Berechneter' Neumond"
    Friend MK_DiffNeumond As String = "Tagesdifferenz  (Tabellenneumond - wirklicher Neumond)"
    Friend MK_Ostern As String = "Datum des Osterfestes"
    Friend MK_Festzahl As String = "Festzahl [dies vagi]"
    Friend MK_SonnCycl As String = "Die Ordnungsnummer des Sonnenzyklus [cyclus solaris]"
    ''' <summary>
    ''' The Latin terms in brackets follow the German label, as in MK_Festzahl and MK_SonnCycl.
    ''' </summary>
    Friend MK_Epakte As String = "Epakte des 22. März [epacte minores, epacte lunares]"
    Friend MK_StartText As String = "Im Jahre 1248 wurde der Gundstein des Kölner Doms gelegt."

#End Region ' Constants im Modul Strings
#Region " Constants FORM MDIMain MDI "

    ''' <summary>
    ''' This is a Char rather than a String. Chr maps values from 128 to 255 through the current
    ''' ANSI code page, so the character it yields depends on that setting.
    ''' </summary>
    Friend MM_CSign As Char = Chr(169) 'Zeichen für Copyright, hier noch überflüssig


    ' MDIMain Menüpunkte ----------------------------------------------------------
#Region " 1. Top Level Menüpunkte MDI "

    ''' <summary>
    ''' These captions are the top level of the menu. The regions that follow hold the entries under
    ''' each one, in the same order.
    ''' </summary>
    Friend MM_Kalender As String = "Kalender"
    Friend MM_DatumUmr As String = "Kalend.-Umr."
    Friend MM_DatSpez As String = "Feste"
    Friend MM_Berech As String = "Berechnungen"
    Friend MM_Wissen As String = "Wissen"
    Friend MM_Heilige As String = "Heilige"
    Friend MM_Extra As String = "Extra"

#End Region
#Region " 2. Kalender Menüpunkte MDI "

    ''' <summary>
    ''' These are the calendar entries. The month-sheet items correspond to the forms with codes
    ''' JuMo, JdMo and IsMo.
    ''' </summary>
    Friend MM_WeltKal As String = "Bürgerlicher Jahreskalender"
    Friend MM_KathJahr As String = "Katholischer Jahreskalender"
    Friend MM_ProtJahr As String = "Protestantischer Jahreskalender"
    Friend MM_MoBlattJul As String = "Monatsblatt Julianischer Kalender"
    Friend MM_MoBlattJued As String = "Monatsblatt Jüdischer Kalender"
    Friend MM_MoBlattIslam As String = "Monatsblatt Islamischer Kalender"
    Friend MM_MoBlattFranz As String = "Monatsblatt Französ. Revol. Kalender"

#End Region
#Region " 3. Datum-Umr. MDI "

    ''' <summary>
    ''' The conversion entries correspond to the UrJu, UrJw, UrIs and UrFr regions further down.
    ''' </summary>
    Friend MM_UmrJul As String = "Julianisches Datum"
    Friend MM_UmrJued As String = "Jüdisches Datum"
    Friend MM_UmrIslam As String = "Islamisches Datum"
    Friend MM_UmrFRK As String = "Datum des Franz. Rev. Kal."

#End Region
#Region " 4. Datum-Spez. MDI "

    ''' <summary>
    ''' The feast-date entries pair with the forms OsDa, OODa, PeDa and RaBe.
    ''' </summary>
    Friend MM_Ostern As String = "Ostern"
    Friend MM_OrthoOstern As String = "Orthodoxe Ostern"
    Friend MM_Pessach As String = "Pessach"
    Friend MM_Ramadan As String = "Ramadan"

#End Region
#Region " 5. Berechnungen  MDI "

    ''' <summary>
    ''' The calculation entries include forms such as DaRe, DaTa, TgIf, MiKa, MaGe, FeGr, RoZa,
    ''' MoPh, SoAu and Sndx.
    ''' </summary>
    Friend MM_DatumRueck As String = "Datum zurückrechnen"
    Friend MM_DatPluMiTage As String = "Datum +/- Tage"
    Friend MM_TagesInfos As String = "Tagesinfos"
    Friend MM_MAKalender As String = "Mittelalterl. Kalenderdaten"
    Friend MM_MassGew As String = "Maße und Gewichte"
    Friend MM_MeridianUmr As String = "Meridian-Umrechnung"
    Friend MM_RoemZahl As String = "Römische Zahlen"
    Friend MM_MondPhasen As String = "Mondphasen"
    Friend MM_SunSetRise As String = "Sonnenauf- u. -untergang"
    Friend MM_Soundex As String = "Soundex"

#End Region
#Region " 6. Wissen MDI "

    ''' <summary>
    ''' The knowledge entries pair with AlDe, LaBe, LaGe and HeBe.
    ''' </summary>
    Friend MM_AltDeu As String = "Alte deutsche Worte"
    Friend MM_LateinLex As String = "Lateinlexikon"
    Friend MM_LatGeo As String = "Latein. geograph. Begriffe"
    Friend MM_Herrscher As String = "Herrscher"

#End Region
#Region " 7. Heilige  MDI "

    ''' <summary>
    ''' Two entries for the saints' calendar and the saint search, which pair with HeKa and HeSu.
    ''' </summary>
    Friend MM_HeiligKal As String = "Heiligenkalender"
    Friend MM_HeiligSuch As String = "Heiligennamen suchen"

#End Region
#Region " 8. Extra MDI "

    ''' <summary>
    ''' The extra entries include the about text, documentation, registration, licence, ReadMe,
    ''' options and system parameters.
    ''' </summary>
    Friend MM_About As String = "Über GenTools6"
    Friend MM_GenToolsDoku As String = "GenTools6 Dokumentation"
    Friend MM_RegDoit As String = "Registrierung"
    Friend MM_GTRegist As String = "Funktionen aktivieren"
    Friend MM_ReadMe As String = "ReadMe-Datei lesen"
    Friend MM_Lizenz As String = "Nutzungsbedingungen"
    Friend MM_Optionen As String = "Optionen"
    Friend MM_SysParams As String = "Systemparameter"

#End Region
#End Region ' Constants im Modul Strings
#Region " Constants FORM MoPh Mondphasen "

    ''' <summary>
    ''' The identifier code 'MoPh' matches the lunation hints Hint_MoPh_*.
    ''' </summary>
    Friend MP_FormId As String = "MoPh Mondphasen"
    Friend MP_Header As String = "Mondphasenberechnung"

    ''' <summary>
    ''' The Gregorian range here matches Hint_GregMondVal, and MP_Err03 matches Hint_JulMondVal.
    ''' </summary>
    Friend MP_Err01 As String = "Datum im Gregorian. Kalender muss zwischen dem 1.1.1583 - 01.12.2100 liegen."
    Friend MP_Err02 As String = "Mondphasenberechnung nicht möglich."
    Friend MP_Err03 As String = "Mondphasenberechnung nur vom 01.01.02 bis zum 01.12.2100 möglich."
    ''' <summary>
    ''' The trailing space lets a code value follow.
    ''' </summary>
    Friend MP_Err04 As String = "Code = "
    ''' <summary>
    ''' MP_Err05 to MP_Err08 are bracketed tags like the HE and HS tags.
    ''' </summary>
    Friend MP_Err05 As String = "MondPhasen [01]"
    Friend MP_Err06 As String = "MondPhasen [02]"
    Friend MP_Err07 As String = "MondPhasen [03]"
    Friend MP_Err08 As String = "MondPhasen [04]"

    ''' <summary>
    ''' The leading space separates the unit from a preceding time value.
    ''' </summary>
    Friend MP_Uhr As String = " Uhr [UTC]"

    ''' <summary>
    ''' The buttons step by one lunation in either direction.
    ''' </summary>
    Friend MP_MinWochen As String = "Lunation -1"
    Friend MP_PlusWochen As String = "Lunation +1"
    Friend MP_Bezugsdatum As String = "Datum ->"

    ''' <summary>
    ''' The four phase names run new, waxing, full, waning, in the order of a lunation.
    ''' </summary>
    Friend MP_Neumond As String = "Neumond"
    Friend MP_Zu4Mond As String = "Halbmond (zunehmend)"
    Friend MP_Vollmond As String = "Vollmond"
    Friend MP_Ab4Mond As String = "Halbmond (abnehmend)"

    ''' <summary>
    ''' The shown times are in UTC, and the one-hour offset refers to standard time.
    ''' </summary>
    Friend MP_HintZeit As String = "Zeitangaben in GMT/UTC -> Zeit(Deutschland) = Zeit(GMT) + 1 Stunde"

    ''' <summary>
    ''' The scheme names pair with the hints Hint_MoPh_Brown, Hint_MoPh_Meeus, Hint_MoPh_Goldstein,
    ''' Hint_MoPh_Islam and Hint_MoPh_Hebr.
    ''' </summary>
    Friend MP_BrownName As String = "Brown"
    Friend MP_MeeusName As String = "Meeus"
    Friend MP_GoldsteinName As String = "Goldstein"
    Friend MP_IslamName As String = "Islamisch"
    Friend MP_HebrName As String = "Jüdisch"

    Friend MP_Eingabe As String = "Eingabe"
    Friend MP_Lunationen As String = "Lunationen"
    Friend MP_Ergebnisse As String = "Monde der Lunation"

#End Region ' Constants im Modul Strings
#Region " Constants FORM OsDa Ostern Datum "

    ''' <summary>
    ''' The identifier code 'OsDa' matches the menu entry MM_Ostern.
    ''' </summary>
    Friend OD_FormId As String = "OsDa Ostern"
    Friend OD_Header As String = "Datum des Osterfestes"

    ''' <summary>
    ''' OD_DatOutJahr1 &amp; year &amp; OD_DatOutJahr2 gives 'Im Jahre ... fällt Ostern auf den',
    ''' and the date follows on its own line or field.
    ''' </summary>
    Friend OD_DatOutJahr1 As String = "Im Jahre "
    Friend OD_DatOutJahr2 As String = " fällt Ostern auf den"
    ''' <summary>
    ''' The strict limit means 1583 is the first accepted year, the same as Hint_GregPeriod.
    ''' </summary>
    Friend OD_Err01 As String = " Jahr muss > 1582 sein."
    Friend OD_Wochentag As String = "Das ist (natürlich) ein Sonntag."
#End Region '
#Region " Constants FORM OODa Orthodoxe Ostern Datum "

    ''' <summary>
    ''' The orthodox sentence is split into three parts, with the year between the first two and a
    ''' date after the third.
    ''' </summary>
    Friend OO_FormId As String = "OODa Orthodoxe Ostern"
    Friend OO_Header As String = "Orthodoxes Osterfest"
    Friend OO_DatOutJahr1 As String = "Im Jahre "
    Friend OO_DatOutJahr2 As String = " ist das orthodoxe"
    Friend OO_DatOutJahr3 As String = "Osterfest am"
    Friend OO_Wochentag As String = "Das ist (natürlich) ein Sonntag."
#End Region '
#Region " Constants FORM Optionen "

    ''' <summary>
    ''' The identifier code here is 'OpDa'.
    ''' </summary>
    Friend OP_FormId As String = "OpDa Optionen"
    Friend OP_Optionen As String = "Optionen"

    ''' <summary>
    ''' These captions pair with the Hint_HintOn, Hint_BeepOn, Hint_UpDateMsg and Hint_GT6Online
    ''' tooltips.
    ''' </summary>
    Friend OP_HintOn As String = "Kurzhinweise zu Steuerfeldern"
    Friend OP_BeepOn As String = "Beep bei <Eingabe>-Taste"
    Friend OP_UpDateMsg As String = "Aktuelle Mitteilungen anzeigen"
    Friend OP_GT6Online As String = "GenTools6 online"

#End Region ' Constants im Modul Strings
#Region " Constants FORM PeDa Pessach "

    ''' <summary>
    ''' The identifier code 'PeDa' matches MM_Pessach.
    ''' </summary>
    Friend PD_FormId As String = "PeDa Pessach"
    Friend PD_Header As String = "Datum des Pessachfestes"

    ''' <summary>
    ''' PD_DatOutJahr1 &amp; year &amp; PD_DatOutJahr2 &amp; date gives the main sentence.
    ''' PD_DatOutJahr4 and PD_DatOutJahr5 frame a weekday name with a closing full stop.
    ''' </summary>
    Friend PD_DatOutJahr1 As String = "Pessach im jüdischen Jahr "
    Friend PD_DatOutJahr2 As String = " ist am "
    Friend PD_DatOutJahr4 As String = "Das ist ein "
    Friend PD_DatOutJahr5 As String = "."

#End Region ' Constants im Modul Strings
#Region " Constants FORM ProtJ "

    ''' <summary>
    ''' The identifier code 'PrJa' belongs to the protestant yearly calendar.
    ''' </summary>
    Friend PJ_FormId As String = "PrJa Protest. Kalender"
    Friend PJ_Header As String = "Protestantantischer Jahreskalender"

#End Region ' Constants im Modul Strings
#Region " Constants FORM RaBe Ramadan "

    ''' <summary>
    ''' The identifier code 'RaBe' matches MM_Ramadan.
    ''' </summary>
    Friend RA_FormId As String = "RaBe Ramadan"
    Friend RA_Header As String = "Beginn des Ramadan"

    ''' <summary>
    ''' RA_DatOutJahr1 &amp; year &amp; RA_DatOutJahr2 starts the sentence, and RA_DatOutJahr3
    ''' introduces the weekday.
    ''' </summary>
    Friend RA_DatOutJahr1 As String = "Der Ramadan im islam. Jahr "
    Friend RA_DatOutJahr2 As String = " beginnt am"
    Friend RA_DatOutJahr3 As String = "Das ist ein "

#End Region ' Constants im Modul Strings
#Region " Constants FORM ReMe ReadMe "

    ''' <summary>
    ''' RM_FormId and RM_ReadMe end with a space so that a file or product name can be appended.
    ''' </summary>
    Friend RM_FormId As String = "ReMe "
    Friend RM_ReadMe As String = "ReadMe "

    Friend RM_Header As String = "ReadMe-Datei "

#End Region ' Constants im Modul Strings
#Region " Constants FORM RoZa Römische Zahlen "

    ''' <summary>
    ''' The left and right headers name the two number systems the form converts between.
    ''' </summary>
    Friend RZ_FormId As String = "RoZa Römische Zahlen"
    Friend RZ_HeaderL As String = "Römische Zahlen"
    Friend RZ_HeaderR As String = "Dezimalzahlen"
    Friend RZ_RoemZahlIn As String = "Römische Zahl eingeben"
    Friend RZ_DeziZahlIn As String = "Dezimalzahl eingeben"
    ''' <summary>
    ''' The trailing ': ' lets the offending character follow.
    ''' </summary>
    Friend RZ_Err01 As String = "Ungültiges römisches Zahlzeichen in der Eingabe: "
    Friend RZ_Err02 As String = "Ungültige Dezimalzahl in der Eingabe."
    ''' <summary>
    ''' RZ_Err03 is the general repeat limit, while RZ_Err04 sets a separate limit of nine for M.
    ''' </summary>
    Friend RZ_Err03 As String = "Zu viele identische Zahlzeichen unmittelbar hintereinander."
    ''' <summary>
    ''' Nine M numerals give 9000, enough for the 9999 ceiling in Hint_RoemZDezi.
    ''' </summary>
    Friend RZ_Err04 As String = "Zu viele M-Zahlzeichen (>9) unmittelbar hintereinander."
    Friend RZ_Err05 As String = "Mehr als ein kleineres vor einem größen Zahlzeichen."
    ''' <summary>
    ''' D, L and V may each appear only once, stated in three separate messages.
    ''' </summary>
    Friend RZ_Err06 As String = "Zahlzeichen 'D' darf nur einmal vorkommen."
    Friend RZ_Err07 As String = "Zahlzeichen 'L' darf nur einmal vorkommen."
    Friend RZ_Err08 As String = "Zahlzeichen 'V' darf nur einmal vorkommen."
    Friend RZ_Err09 As String = "Keine gültige römische Zahl."
    Friend RZ_Err10 As String = "Mindestens ein Zahlzeichen ist falsch."
    Friend RZ_Err11 As String = "Leere Eingabe oder Zeichenzahl > 20."
    ''' <summary>
    ''' RZ_DieRoem &amp; numeral &amp; RZ_bedeut gives the Roman-to-decimal sentence. RZ_geschr
    ''' follows a decimal number for the other direction.
    ''' </summary>
    Friend RZ_DieRoem As String = "Die röm. Zahl "
    Friend RZ_bedeut As String = " bedeutet"
    Friend RZ_geschr As String = " geschrieben als römische Zahl ist"


#End Region ' Constants im Modul Strings
#Region " Constants FORM SoAu "

    ''' <summary>
    ''' The identifier code 'SoAu' matches MM_SunSetRise.
    ''' </summary>
    Friend So_FormId As String = "SoAu Sonnenaufgang"
    Friend So_Header As String = "Sonnenaufgang und -untergang"

    ''' <summary>
    ''' The prefixes take a signed offset: So_UTCP &amp; "1" gives 'UTC+1'.
    ''' </summary>
    Friend So_UTCM As String = "UTC-"
    Friend So_UTCP As String = "UTC+"

    ''' <summary>
    ''' The degree and minute labels also appear as FG_Grad and FG_Minuten in the meridian form.
    ''' </summary>
    Friend So_Grad As String = "Grad"
    Friend So_Minuten As String = "Minuten"

    Friend So_GeographL As String = "Geograph. Länge"
    Friend So_GeographB As String = "Geograph. Breite"
    Friend So_OestlL As String = "östl. Länge"
    Friend So_WestlL As String = "westl. Länge"
    Friend So_NoerdlB As String = "nördl. Breite"
    Friend So_SuedlB As String = "südl. Breite"

    ''' <summary>
    ''' The trailing space lets a state word follow.
    ''' </summary>
    Friend So_SommerZeit As String = "Sommerzeit "
    Friend So_ZeitZone As String = "Zeitzone"
    Friend So_SonnenAufg As String = "Sonnenaufgang"
    Friend So_SonnenUnterg As String = "Sonnenuntergang"
    Friend So_Eingabedaten As String = "Eingabedaten"
    ''' <summary>
    ''' This heading names a fixed place whose coordinates serve as sample data.
    ''' </summary>
    Friend So_KoelnDom As String = "Sonnenaufgangs- und -untergangsdaten für Köln (Dom)"

    Friend So_Txt1 As String = "mit "
    ''' <summary>
    ''' So_Txt2 &amp; longitude &amp; So_Txt3 &amp; latitude, then So_Txt4 &amp; date &amp; So_Txt5,
    ''' builds the result sentence. So_Txt1 ends with a space for the zone text.
    ''' </summary>
    Friend So_Txt2 As String = "Für den Ort mit den Koordinaten "
    Friend So_Txt3 As String = " und "
    Friend So_Txt4 As String = "wurde für den "
    Friend So_Txt5 As String = " berechnet:"

#End Region '
#Region " Constants FORM Sndx Soundex "

    ''' <summary>
    ''' The form has a name input and a code output.
    ''' </summary>
    Friend Sx_FormId As String = "Sndx Soundex"
    Friend Sx_Name As String = "Name"
    Friend Sx_SndxCode As String = "Soundex-Code"
    Friend Sx_Header As String = "Soundex-Berechnung"

#End Region '
#Region " Constants FORM SyPa Systemparameter "

    ''' <summary>
    ''' The identifier code 'SyPa' matches MM_SysParams.
    ''' </summary>
    Friend SP_FormId As String = "SyPa Systemparameter"
    Friend SP_Header As String = "Systemparameter"

    Friend SP_Path As String = "GenTools6 Verzeichnis"
    Friend SP_ProdInfos As String = "GenTools6 Produktinformation"
    Friend SP_AktivierDat As String = "GenTools6 Registrierung"
    Friend SP_CompDaten As String = "Installiertes Windows"

    ''' <summary>
    ''' These are short row labels for the program, assembly and registration data.
    ''' </summary>
    Friend SP_PathExe As String = "EXE-Datei"
    Friend SP_FirmenName As String = "Firmenname"
    Friend SP_ProdName As String = "Produkt-ID"
    Friend SP_Assembly As String = "Assembly"
    Friend SP_Culture As String = "Kultur"
    Friend SP_AktDatZeit As String = "Datum"
    Friend SP_AktName As String = "Name"
    Friend SP_RegKey As String = "RegKey"

    ''' <summary>
    ''' The abbreviated labels keep the version parts short enough for narrow columns.
    ''' </summary>
    Friend SP_Windows As String = "Windows"
    Friend SP_UnterVersion As String = "Vers."
    Friend SP_RunVers As String = "RunTimeSyst"
    Friend SP_PVersion As String = "Version"
    Friend SP_PlatForm As String = "Platform"
    Friend SP_Major As String = "Maj."
    Friend SP_Minor As String = "Min."
    Friend SP_Build As String = "Build"
    Friend SP_Revision As String = "Rev."
    Friend SP_MajRev As String = "MajR."
    Friend SP_MinRev As String = "MinR."

#End Region ' Constants im Modul Strings
#Region " Constants FORM TgIf "

    ''' <summary>
    ''' The identifier code 'TgIf' matches MM_TagesInfos.
    ''' </summary>
    Friend TI_FormId As String = "TgIf Tagesinfos"
    Friend TI_Header As String = "Informationen zum Tage"

    Friend TI_GregDatum As String = "Gregorianisches Datum"
    Friend TI_JulKal As String = "Dieser Tag hat im Julianischen Kalender das Datum"
    Friend TI_WochTag As String = "Wochentag"
    ''' <summary>
    ''' The label gives the starting point from which the day number is counted.
    ''' </summary>
    Friend TI_TagesNr As String = "TagesNr. seit dem 1.1.4713 v. Chr."
    Friend TI_JuedKal As String = "Im jüdischen Kalender ist das der"
    Friend TI_FRKKal As String = "Im Französ. Revolutionskalender ist das der"
    Friend TI_IslamKal As String = "Im islamischen Kalender ist das der"
    Friend TI_KathFest As String = "Tag des kathol. Festes des/der"
    Friend TI_KathSonn As String = "Kathol. Sonn-/Festtagsname"
    Friend TI_ProtSonn As String = "Protestant. Sonn-/Festtagsname"

    ''' <summary>
    ''' The other TI_Err entries are a location text and two bracketed code tags.
    ''' </summary>
    Friend TI_Err01 As String = "Das Datum muss vor dem 31.12.4000 liegen."
    ''' <summary>
    ''' TI_Err02 names the form, and TI_Err03 and TI_Err04 are tags to append to it.
    ''' </summary>
    Friend TI_Err02 As String = "In TagesInfos"
    Friend TI_Err03 As String = "Code[1]"
    Friend TI_Err04 As String = "Code[2]"

#End Region ' Constants im Modul Strings

#Region " Constants FORM UG TextBoxTopo "

    ''' <summary>
    ''' These are composite format strings with one {0} placeholder. String.Format(UG_Version,
    ''' M0StringsVers) would give 'Version: 1.23'.
    ''' </summary>
    Friend UG_Ueber As String = "Über {0}"
    Friend UG_Version As String = "Version: {0}"

#End Region ' Constants im Modul Strings
#Region " Constants FORM UrJu Umrechnung Julian. Kal. "

    ''' <summary>
    ''' The left and right headers name the two calendars the conversion form shows side by side.
    ''' </summary>
    Friend UR_FormId As String = "UrJu Umrechnung Julian. Kal."
    Friend UR_HeaderL As String = "Julianischer Kalender"
    Friend UR_HeaderR As String = "Gregorianischer Kalender"

#End Region '
#Region " Constants FORM UrJw Umrechnung Jüdisch. Kal. "

    ''' <summary>
    ''' The right header covers both Julian and Gregorian output.
    ''' </summary>
    Friend UJ_FormId As String = "UrJw Umrechnung Jüdisch. Kal."
    Friend UJ_HeaderL As String = "Jüdischer Kalender"
    Friend UJ_HeaderR As String = "Julian./Gregorian. Kalender"

    Friend UJ_DatumGB As String = "Datum im jüdischen Kalender"
    ''' <summary>
    ''' The spaces on both sides let this word sit inside a sentence, like UI_islamisch and UF_frk.
    ''' </summary>
    Friend UJ_juedisch As String = " jüdischen "

#End Region '
#Region " Constants FORM UrIs Umrechnung Islam. Kal. "

    ''' <summary>
    ''' The structure is the same as the Jewish conversion region.
    ''' </summary>
    Friend UI_FormId As String = "UrIs Umrechnung Islam. Kal."
    Friend UI_HeaderL As String = "Islamischer Kalender"
    Friend UI_HeaderR As String = "Julian./Gregorian. Kalender"

    Friend UI_DatumGB As String = "Datum im islamischen Kalender"
    Friend UI_islamisch As String = " islam. "

#End Region '
#Region " Constants FORM UrFr Umrechnung Franz. Rev.-Kal. "

    ''' <summary>
    ''' Unlike the Islamic and Jewish conversion forms, the right side here is Gregorian only.
    ''' </summary>
    Friend UF_FormId As String = "UrFr Umrechnung Französ. Rev.-Kal."
    Friend UF_HeaderL As String = "Französ. Rev.-Kalender"
    Friend UF_HeaderR As String = "Gregorianischer Kalender"

    Friend UF_DatumGB As String = "Datum im Französ. Rev.-Kalender"
    ''' <summary>
    ''' This ends with a hyphen and no trailing space, so the next word joins onto it as a compound.
    ''' </summary>
    Friend UF_frk As String = " Französ. Rev.-"

#End Region ' Constants im Modul Strings
#Region " Constants FORM WeKa Bürgerl. Kalender "

    ''' <summary>
    ''' The identifier code 'WeKa' matches the menu entry MM_WeltKal.
    ''' </summary>
    Friend WK_FormId As String = "WeKa Bürgerl. Kalender"
    Friend WK_Header As String = "Bürgerlicher Jahreskalender"

#End Region ' Constants im Modul Strings

#End Region ' Benutzer-Strings
End Module

Imports GenTools6
Imports GenTools6.M0Strings

''' <summary>Berechnungen menu (dates, meridians, Roman numerals, sun, moon, Soundex): one test a job,
''' the error paths, the mended slips.</summary>
Public Class CalculationTests
    Inherits WindowTests

    <Fact>
    Public Sub DatumRueck_DatePlusAndMinusAge()
        Dim W = Open(Of DatumRueck)(Function(M) M.M_DatumRueck)
        Type(W.TB_Bezugsdatum, "15.11.2023")
        Type(W.TB_JahrIn, "10")
        ' Ten years either side of 15.11.2023, shown as day, abbreviated German month and year.
        Assert.Equal("15. Nov 2013", W.TB_AlterMinusOut.Text)
        Assert.Equal("15. Nov 2033", W.TB_AlterPlusOut.Text)
    End Sub

    <Fact>
    Public Sub DatumRueck_BorrowsASecondMonth_LeapDayInAnotherYear()
        Dim W = Open(Of DatumRueck)(Function(M) M.M_DatumRueck)
        Type(W.TB_Bezugsdatum, "01.03.2023")
        Type(W.TB_TagIn, "30")
        ' 1 March 2023 minus 30 days: one day reaches 28 February, 28 more reach 31 January, and
        ' the last reaches 30 January.
        Assert.Equal("30. Jan 2023", W.TB_AlterMinusOut.Text)
        ' Weeks that land on 29 February, shifted into a common year, give 28 February.
        W.RB_Wochen.Checked = True
        Type(W.TB_Bezugsdatum, "07.03.2000")
        Type(W.TB_MonatIn, "1")
        Type(W.TB_JahrIn, "1")
        ' 7 March and 22 February 2000 both lie seven days from 29 February 2000, so the step into
        ' 1999 or 2001 meets a year without that day.
        Assert.Equal("28. Feb 1999", W.TB_AlterMinusOut.Text)
        Type(W.TB_Bezugsdatum, "22.02.2000")
        Assert.Equal("28. Feb 2001", W.TB_AlterPlusOut.Text)
    End Sub

    <Fact>
    Public Sub DatPluMiTage_DayNumberAndDifference()
        Dim W = Open(Of DatPluMiTage)(Function(M) M.M_DatPluMiTage)
        Type(W.TB_Dat1Inp, "01.01.2000")
        W.BN_Dat1InTag.PerformClick()
        ' 2451545 is the Julian Day Number of 1 January 2000.
        Assert.Equal("2451545", W.TB_TagNOut.Text)
        Type(W.TB_Dat1Inp, "15.11.2023")
        Type(W.TB_Dat2Inp, "10.02.2024")
        W.BN_Dat2MDat1.PerformClick()
        Assert.Equal("87", W.TB_TagNOut.Text)
        ' 87 days is 15 left in November + 31 + 31 + 10. As months and days, 15.11 to 15.01 is two
        ' months, then 26 days run to 10.02.
        Assert.Equal("0 / 2 / 26", W.TB_JaMoTaOut.Text)
        ' Slip: the day borrow from a month shorter than Datum1's day.
        Type(W.TB_Dat1Inp, "31.01.2024")
        Type(W.TB_Dat2Inp, "01.03.2024")
        W.BN_Dat2MDat1.PerformClick()
        ' The dates lie 30 days apart across the 29-day February of 2024, yet the expected split
        ' is 1 month and 1 day.
        Assert.Equal("0 / 1 / 1", W.TB_JaMoTaOut.Text)
        ' Datum2 before Datum1 is refused.
        Type(W.TB_Dat2Inp, "01.01.2024")
        W.BN_Dat2MDat1.PerformClick()
        Assert.Equal(DT_Err03, W.L_Status.Text)
    End Sub

    <Fact>
    Public Sub FerroGreenw_GreenwichToFerro()
        Dim W = Open(Of FerroGreenw)(Function(M) M.M_MeridianUmr)
        Type(W.TB_InpGrad, "7")
        Type(W.TB_InpMin, "6")
        Type(W.TB_InpSek, "50,73")
        ' Ferro lies 17°40' west of Greenwich, so 7°6'50,73'' east becomes 24°46'50,73''. Seconds
        ' use a decimal comma.
        Assert.Equal("24°  46'  50,73''", W.TB_Output.Text)
    End Sub

    <Fact>
    Public Sub RoemZahl_BothWays()
        Dim W = Open(Of RoemZahl)(Function(M) M.M_RoemZahl)
        Type(W.TB_RoemInp, "MCMXCIV")
        ' MCMXCIV = 1000 + (1000-100) + (100-10) + (5-1) = 1994, and the reverse conversion must
        ' give the same subtractive form.
        Assert.Equal("1994", W.TB_RoemOut.Text)
        Type(W.TB_DeziInp, "1994")
        Assert.Equal("MCMXCIV", W.TB_DeziOut.Text)
    End Sub

    <Fact>
    Public Sub SunRiseSet_Cologne_AndWesternZone()
        Dim W = Open(Of SunRiseSet)(Function(M) M.M_SunRiseSet)
        Type(W.TB_InpDatum, "21.06.2024")
        ' Cologne (6°57' E, 50°56' N), UTC+1; the code's own approximation.
        Assert.Equal("04:23", W.TB_SoAufg.Text)
        Assert.Equal("20:42", W.TB_SoUnterg.Text)
        ' Slip: a western zone is "UTC-05", not "UTC--05" (New York, 74°0' W, 40°43' N).
        W.CB_WestlL.Checked = True
        Type(W.TB_InpGradL, "74")
        Type(W.TB_InpMinL, "0")
        Type(W.TB_InpGradB, "40")
        Type(W.TB_InpMinB, "43")
        ' Zones are picked by list position, and position 20 must read UTC-05 in both labels.
        W.LB_Zeitzonen.SelectedIndex = 20
        Assert.Equal("UTC-05", W.L_UTC1.Text)
        Assert.Equal("UTC-05", W.L_UTC2.Text)
        Assert.Equal("04:", W.TB_SoAufg.Text.Substring(0, 3))
        ' Sunset after midnight UTC shows as 00:xx, not 24:xx.
        W.LB_Zeitzonen.SelectedIndex = 0
        Assert.Equal("00:", W.TB_SoUnterg.Text.Substring(0, 3))
    End Sub

    <Fact>
    Public Sub MondPhasen_April2024()
        Dim W = Open(Of MondPhasen)(Function(M) M.M_MondPhasen)
        Type(W.TB_Bezugsdatum, "2024")
        W.LB_Monate.SelectedIndex = 3
        ' Index 3 of the month list is April. Outputs are compared after trimming padding.
        Assert.Equal("08. Apr 2024", W.TB_NeumondOutD.Text.Trim())
        Assert.Equal("18:20 Uhr [UTC]", W.TB_NeuMondOutU.Text.Trim())
        Assert.Equal("23. Apr 2024", W.TB_VollMondOutD.Text.Trim())
        Assert.Equal("23:49 Uhr [UTC]", W.TB_VollMondOutU.Text.Trim())
    End Sub

    <Fact>
    Public Sub SoundexC_Codes()
        Dim W = Open(Of SoundexC)(Function(M) M.M_Soundex)
        Type(W.TB_NameInp, "Robert")
        ' Robert keeps R, codes b=1, r=6, t=3 and drops vowels, giving R163. In Tymczak, c and z
        ' share 2 and count once, giving T522.
        Assert.Equal("R163", W.TB_SndxOut1.Text.Trim())
        Type(W.TB_NameInp, "Tymczak")
        Assert.Equal("T522", W.TB_SndxOut1.Text.Trim())
    End Sub

    <Fact>
    Public Sub Input_EmptyOutOfRangeOrBadCharacters_Reported()
        Dim R = Open(Of RoemZahl)(Function(M) M.M_RoemZahl)
        Type(R.TB_RoemInp, "")
        Assert.Equal(RZ_Err11, R.L_Status.Text)
        Type(R.TB_RoemInp, "MCMXCIQ")
        ' An unknown letter only has to start the message with RZ_Err01, so more detail may
        ' follow.
        Assert.StartsWith(RZ_Err01, R.L_Status.Text)
        Type(R.TB_RoemInp, "IIII")
        ' A numeral repeated four times gets its own error code.
        Assert.Equal(RZ_Err03, R.L_Status.Text)
        Dim S = Open(Of SoundexC)(Function(M) M.M_Soundex)
        Type(S.TB_NameInp, "1abc")
        Assert.Equal(C_ErrNameInp, S.L_Status.Text)
        Dim F = Open(Of FerroGreenw)(Function(M) M.M_MeridianUmr)
        Type(F.TB_InpGrad, "x")
        ' Field errors are the shared prefix C_ErrInp followed by the reason.
        Assert.Equal(C_ErrInp & C_ErrInvalChar, F.L_Status.Text)
        Type(F.TB_InpGrad, "200")
        ' 200 passes the character check but fails the degree range check.
        Assert.Equal(C_ErrInp & C_ErrBadGrad, F.L_Status.Text)
        ' The refused degrees are not converted when a check box changes.
        F.CB_Paris.Checked = True
        Assert.Equal(C_ErrInp & C_ErrBadGrad, F.L_Status.Text)
        Dim D = Open(Of DatPluMiTage)(Function(M) M.M_DatPluMiTage)
        Type(D.TB_Dat1Inp, "")
        ' For date fields only the error background colour is checked.
        Assert.Equal(M0Common.ErrStatusColor, D.L_Status.BackColor)
        Dim Sun = Open(Of SunRiseSet)(Function(M) M.M_SunRiseSet)
        Type(Sun.TB_InpDatum, "31.02.2024")
        ' 31.02.2024 has valid digits but is no calendar date.
        Assert.Equal(M0Common.ErrStatusColor, Sun.L_Status.BackColor)
    End Sub

End Class

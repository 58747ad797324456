Imports GenTools6
Imports GenTools6.M0Strings

''' <summary>Kalend.-Umr. and Feste menus: one test a job, the error paths, the mended slips.</summary>
Public Class ConversionTests
    Inherits WindowTests

    <Fact>
    Public Sub UmrJul_GregorianToJulian()
        Dim W = Open(Of UmrJul)(Function(M) M.M_UmrJul)
        Type(W.TB_JahrInp, "2024")
        ' Month and day lists are zero-based: index 2 with index 30 picks 31 March 2024. In the
        ' Julian calendar that day is 13 days earlier, 18 March, and it is a Sunday.
        W.LB_Monate.SelectedIndex = 2
        W.LB_Tage.SelectedIndex = 30
        Assert.Equal("18. März 2024", W.TB_DatOut.Text)
        Assert.Equal("Das ist ein Sonntag.", W.L_WochTag.Text)
    End Sub

    <Fact>
    Public Sub UmrJued_JewishToGregorian()
        Dim W = Open(Of UmrJued)(Function(M) M.M_UmrJued)
        Type(W.TB_JahrInp, "5785")
        ' Index 0 of both lists is 1 Tishri; in 5785 that falls on Thursday, 3 October 2024.
        W.LB_Monate.SelectedIndex = 0
        W.LB_Tage.SelectedIndex = 0
        Assert.Equal("3. Oktober 2024", W.TB_DatOut.Text)
        Assert.Equal("Das ist ein Donnerstag.", W.L_WochTag.Text)
    End Sub

    <Fact>
    Public Sub UmrIslam_IslamicToGregorian()
        Dim W = Open(Of UmrIslam)(Function(M) M.M_UmrIslam)
        Type(W.TB_JahrInp, "1445")
        ' Index 8 is the ninth month, so this is its first day in 1445, expected as 11 March 2024.
        W.LB_Monate.SelectedIndex = 8
        W.LB_Tage.SelectedIndex = 0
        Assert.Equal("11. März 2024", W.TB_DatOut.Text)
    End Sub

    <Fact>
    Public Sub UmrFRK_FirstDayOfTheRepublic()
        Dim W = Open(Of UmrFRK)(Function(M) M.M_UmrFRK)
        ' The republican year, month and day all come from lists, with no typed year. The first
        ' entry of each gives the calendar's first day, which is echoed in TB_DatOutG.
        W.LB_Jahre.SelectedIndex = 0
        W.LB_Monate.SelectedIndex = 0
        W.LB_Tage.SelectedIndex = 0
        Assert.Equal("22. September 1792", W.TB_DatOut.Text)
        Assert.Equal("1. Vendémiaire 1", W.TB_DatOutG.Text)
    End Sub

    <Fact>
    Public Sub Osterdatum_BothCalendars()
        Dim W = Open(Of Osterdatum)(Function(M) M.M_Ostern)
        Type(W.TB_JahrInp, "2024")
        ' Trim() keeps the check free of blanks around the output. The Julian Easter of 22 April
        ' is 5 May in the Gregorian calendar, the date OrthoOstern must show for the same year.
        Assert.Equal("31. März", W.TB_GregOut.Text.Trim())
        Assert.Equal("22. April", W.TB_JulOut.Text.Trim())
    End Sub

    <Fact>
    Public Sub OrthoOstern_2024()
        Dim W = Open(Of OrthoOstern)(Function(M) M.M_OrthoOstern)
        Type(W.TB_JahrInp, "2024")
        Assert.Equal("5. Mai", W.TB_GregOut.Text.Trim())
    End Sub

    <Fact>
    Public Sub Pessach_2024()
        Dim W = Open(Of Pessach)(Function(M) M.M_Pessach)
        Type(W.TB_JahrInp, "2024")
        Assert.Equal("23. April 2024", W.TB_GregOut.Text.Trim())
    End Sub

    <Fact>
    Public Sub RamadanC_2024()
        Dim W = Open(Of RamadanC)(Function(M) M.M_Ramadan)
        Type(W.TB_JahrInp, "2024")
        ' Unlike the converters, this box writes the month abbreviated, as "Mrz".
        Assert.Equal("11. Mrz 2024", W.TB_GregOut.Text.Trim())
        Assert.Equal("Das ist ein Montag.", W.LB_WochTag.Text)
    End Sub

    <Fact>
    Public Sub YearInput_EmptyOrOutOfRange_Reported()
        Dim O = Open(Of Osterdatum)(Function(M) M.M_Ostern)
        ' Empty and non-numeric years are checked only by the status colour, an out-of-range year
        ' by its exact message.
        Type(O.TB_JahrInp, "")
        Assert.Equal(M0Common.ErrStatusColor, O.L_Status.BackColor)
        Dim J = Open(Of UmrJul)(Function(M) M.M_UmrJul)
        Type(J.TB_JahrInp, "5000")
        Assert.Equal(C_ErrJahrInp & C_Err40, J.L_Status.Text)
        Dim R = Open(Of RamadanC)(Function(M) M.M_Ramadan)
        Type(R.TB_JahrInp, "abc")
        Assert.Equal(M0Common.ErrStatusColor, R.L_Status.BackColor)
    End Sub

    <Fact>
    Public Sub UmrJul_Julian4October1582_ReportedNotClosed()
        Dim W = Open(Of UmrJul)(Function(M) M.M_UmrJul)
        ' After switching to Julian input, the day (index 3, the 4th) is set before October, so
        ' the month completes 4 October 1582; the window must report it and stay open.
        W.BN_Julian.PerformClick()
        Type(W.TB_JahrInp, "1582")
        W.LB_Tage.SelectedIndex = 3
        W.LB_Monate.SelectedIndex = 9
        Assert.False(W.IsDisposed)
        Assert.Equal(C_ErrDatum & C_Err17, W.L_Status.Text)
    End Sub

    <Fact>
    Public Sub UmrJued_GregorianSwitchBefore5343_ReportedNotClosed()
        Dim W = Open(Of UmrJued)(Function(M) M.M_UmrJued)
        W.BN_Julian.PerformClick()
        ' With 1 Tishri 5343 on 17 September 1582 Julian (as the later test shows), 19 Tishri is 5
        ' October Julian, that is 15 October 1582 Gregorian, the date the status must name when
        ' Julian year 4161 is switched to Gregorian.
        Type(W.TB_JahrInp, "4161")
        W.LB_Monate.SelectedIndex = 0
        W.LB_Tage.SelectedIndex = 0
        W.BN_Gregor.PerformClick()
        Assert.False(W.IsDisposed)
        Assert.Equal(C_ErrDatum & C_Err23, W.L_Status.Text)
        Assert.Contains("19. Tishri 5343", W.L_Status.Text)
    End Sub

    <Fact>
    Public Sub UmrIslam_DayBeforeHijra_ReportsHijraLimit()
        Dim W = Open(Of UmrIslam)(Function(M) M.M_UmrIslam)
        W.BN_Julian.PerformClick()
        ' Month and day are chosen while 623 is shown, so changing the year to 622 recalculates 20
        ' July 622, which must pass without a message.
        Type(W.TB_JahrInpG, "623")
        W.LB_MonateG.SelectedIndex = 6
        W.LB_TageG.SelectedIndex = 19
        Type(W.TB_JahrInpG, "622")
        Assert.Equal("", W.L_Status.Text)
        ' 1 July 622 must give the limit message. Pressing the Julian button again keeps that
        ' message and leaves the output empty.
        W.LB_TageG.SelectedIndex = 0
        Assert.Equal(C_ErrDatum & C_Err19, W.L_Status.Text)
        W.BN_Julian.PerformClick()
        Assert.Equal(C_ErrDatum & C_Err19, W.L_Status.Text)
        Assert.Equal("", W.TB_DatOutG.Text)
    End Sub

    <Fact>
    Public Sub JulianButton_AfterADateRejectedInGregorian_ConvertsTheShownDate()
        Dim J = Open(Of UmrJul)(Function(M) M.M_UmrJul)
        Type(J.TB_JahrInp, "2024")
        ' 10 October 2024 is chosen, then the year becomes 1582, when 5 to 14 October were
        ' skipped. The Julian button reads the shown day as Julian, 10 days behind, giving 20
        ' October 1582.
        J.LB_Monate.SelectedIndex = 9
        J.LB_Tage.SelectedIndex = 9
        Type(J.TB_JahrInp, "1582")
        Assert.Equal(C_ErrDatum & C_Err09, J.L_Status.Text)
        J.BN_Julian.PerformClick()
        Assert.Equal("20. Oktober 1582", J.TB_DatOut.Text)
        Dim I = Open(Of UmrIslam)(Function(M) M.M_UmrIslam)
        Type(I.TB_JahrInp, "1445")
        I.LB_Monate.SelectedIndex = 8
        I.LB_Tage.SelectedIndex = 0
        ' Islamic year 990, and then September 1582 on the Gregorian side, are each rejected with
        ' their own message. After the Julian button the date converts, and the sentence repeats
        ' the chosen day.
        Type(I.TB_JahrInp, "990")
        Assert.Equal(C_Err34, I.L_Status.Text)
        Type(I.TB_JahrInpG, "1582")
        I.LB_MonateG.SelectedIndex = 8
        Assert.Equal(C_Err35, I.L_Status.Text)
        I.BN_Julian.PerformClick()
        Assert.EndsWith("1582", I.TB_DatOut.Text)
        Assert.StartsWith(C_Der & I.LB_TageG.SelectedItem.ToString & ". Sep", I.L_UmrDatumG1.Text)
        Dim U = Open(Of UmrJued)(Function(M) M.M_UmrJued)
        Type(U.TB_JahrInp, "5785")
        U.LB_Monate.SelectedIndex = 1
        U.LB_Tage.SelectedIndex = 0
        ' This gives 1 Tishri 5343. September 1582 typed on the Gregorian side is rejected, and
        ' the Julian button shows 17 September 1582.
        Type(U.TB_JahrInp, "5343")
        U.LB_Monate.SelectedIndex = 0
        Type(U.TB_JahrInpG, "1582")
        U.LB_MonateG.SelectedIndex = 8
        Assert.Equal(C_ErrDatum & C_Err09, U.L_Status.Text)
        U.BN_Julian.PerformClick()
        Assert.Equal("17. September 1582", U.TB_DatOut.Text)
        Assert.StartsWith(C_Der & U.LB_TageG.SelectedItem.ToString & ". Sep", U.L_UmrDatumG1.Text)
    End Sub

    <Fact>
    Public Sub UmrJued_YearEnteredInKislev_LeavesNoError()
        Dim W = Open(Of UmrJued)(Function(M) M.M_UmrJued)
        ' Index 2 is Kislev; entering another year while it is selected must recompute with no
        ' error and give a date.
        Type(W.TB_JahrInp, "5785")
        W.LB_Monate.SelectedIndex = 2
        Type(W.TB_JahrInp, "5786")
        Assert.Equal("", W.L_Status.Text)
        Assert.NotEqual("", W.TB_DatOut.Text)
    End Sub

End Class

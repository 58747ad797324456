Imports GenTools6

''' <summary>Kalender menu and the medieval calendar: one test a job, the error paths, the mended slips.</summary>
Public Class CalendarTests
    Inherits WindowTests

    <Fact>
    Public Sub WeltJahrKal_YearDrawnGregorian()
        Dim W = Open(Of WeltJahrKal)(Function(M) M.M_WeltKal)
        Dim Bmp = DrawInto(W, "KalBlatt", W.P_Canvas.Width, W.P_Canvas.Height)
        Type(W.TB_JahrInp, "2026")
        Assert.Equal("2026", W.L_Jahr.Text)
        Assert.Equal("", W.L_Status.Text)
        Assert.True(Inked(Bmp, 0, 0, W.P_Canvas.Width, 60))
        ' The sheet starts each month on the weekday that the same DLL call gives: 1.1.2026 a Thursday.
        Assert.Equal(3S, CType(M0GTInit.DLLObj.JuGrWochenTag(20260101, False), Short))
    End Sub

    <Fact>
    Public Sub KathJahrKal_EasterAshWednesdayAndLatinNames()
        Dim W = Open(Of KathJahrKal)(Function(M) M.M_KathJahr)
        Type(W.TB_JahrInp, "2026")
        Dim L = Lines(W.LB_KathKal)
        Assert.Contains(L, Function(S) S.StartsWith(" 18. Feb Mi") And S.Contains("Aschermittwoch"))
        Assert.Contains(L, Function(S) S.StartsWith("  5. Apr So") And S.Contains("Ostern"))
        ' Slip: Matthias stands on 14 May after 1969.
        Assert.Contains(L, Function(S) S.StartsWith(" 14. Mai") And S.Contains("Matthias"))
        ' Slip: in 2018 the first Sunday is 7 January; the Latin names follow the German ones.
        Type(W.TB_JahrInp, "2018")
        L = Lines(W.LB_KathKal)
        Assert.Contains(L, Function(S) S.StartsWith("  7. Jan So - 1. Sonntag nach Epiphanie") And S.EndsWith("Dominica Sanctae Familiae"))
        Assert.Contains(L, Function(S) S.StartsWith(" 14. Jan So - 2. Sonntag nach Epiphanie") And S.EndsWith("Dominica Secunda post Epiphaniam"))
        Assert.Contains(L, Function(S) S.StartsWith(" 21. Jan So - 3. Sonntag nach Epiphanie") And S.EndsWith("Dominica Tertia post Epiphaniam"))
    End Sub

    <Fact>
    Public Sub ProtJahrKal_Easter()
        Dim W = Open(Of ProtJahrKal)(Function(M) M.M_ProtJahr)
        Type(W.TB_JahrInp, "2026")
        Assert.Contains(Lines(W.LB_ProtKal), Function(S) S.StartsWith("  5. Apr So") And S.Contains("Ostern"))
    End Sub

    <Fact>
    Public Sub JulianKalMon_MonthBeginInGregorian_AndNoticeBefore1582()
        Dim W = Open(Of JulianKalMon)(Function(M) M.M_MoBlattJul)
        Type(W.TB_JahrInp, "2026")
        W.LB_Monate.SelectedIndex = 11
        Assert.Equal("14.12.2026", W.TB_MonBeg.Text.Trim())
        ' Slip: before 1582 the notice that there is no Gregorian calendar stands on the canvas.
        Dim Bmp = DrawInto(W, "KalBlatt", W.P_Canvas.Width, W.P_Canvas.Height)
        Type(W.TB_JahrInp, "1500")
        Assert.True(Inked(Bmp, 337, 64, 200, 12))
    End Sub

    <Fact>
    Public Sub JuedKalMon_TevetBegins()
        Dim W = Open(Of JuedKalMon)(Function(M) M.M_MoBlattJued)
        Type(W.TB_JahrInp, "5787")
        W.LB_Monate.SelectedIndex = 3
        Assert.Equal("Tevet  5787", W.L_JuedMoJahr.Text)
        Assert.Equal("11.12.2026", W.TB_MonBeg.Text.Trim())
        ' Tevet 5785 ends inside January 2025: no second sheet.
        Type(W.TB_JahrInp, "5785")
        Assert.Equal("01.01.2025", W.TB_MonBeg.Text.Trim())
        Assert.Equal("", W.L_GMon2.Text)
    End Sub

    <Fact>
    Public Sub IslamKalMon_MuharramBegins()
        Dim W = Open(Of IslamKalMon)(Function(M) M.M_MoBlattIslam)
        ' It opens on the current Islamic month.
        Dim Today = CInt(M0GTInit.DLLObj.JuGrToMoham(Now.Year * 10000 + Now.Month * 100 + Now.Day, False))
        Assert.Equal(Today \ 100 Mod 100, W.LB_Monate.SelectedIndex + 1)
        Type(W.TB_JahrInp, "1448")
        W.LB_Monate.SelectedIndex = 0
        Assert.Equal("17.06.2026", W.TB_MonBeg.Text.Trim())
        ' Rajab 1446 ends inside January 2025: no second sheet.
        Type(W.TB_JahrInp, "1446")
        W.LB_Monate.SelectedIndex = 6
        Assert.Equal("01.01.2025", W.TB_MonBeg.Text.Trim())
        Assert.Equal("", W.L_GMon2.Text)
    End Sub

    <Fact>
    Public Sub FRKKalMon_VendemiaireI()
        Dim W = Open(Of FRKKalMon)(Function(M) M.M_MoBlattFranz)
        W.LB_Jahre.SelectedIndex = 1
        W.LB_Jahre.SelectedIndex = 0
        W.LB_Monate.SelectedIndex = 0
        Assert.Equal("22.09.1792", W.TB_MonBeg.Text.Trim())
    End Sub

    <Fact>
    Public Sub MAKalender_GoldenNumberEasterAndNewMoons()
        Dim W = Open(Of MAKalender)(Function(M) M.M_MAKalender)
        Type(W.TB_JahrInp, "1248")
        Assert.Equal("14", W.TB_NumAur.Text)
        Assert.Equal("19.", W.TB_OsternT.Text)
        Assert.Equal("April", W.TB_OsternM.Text)
        ' Slips: golden number 13 (1247) has its December new moons on the 1st and the 31st.
        Type(W.TB_JahrInp, "1247")
        Type(W.TB_MonatInp, "12")
        Assert.Equal("1", W.TB_Neumond1.Text)
        Assert.Equal("31", W.TB_NeuMond2.Text)
    End Sub

    <Fact>
    Public Sub YearInput_EmptyOrOutOfRange_Reported()
        Dim K = Open(Of KathJahrKal)(Function(M) M.M_KathJahr)
        Type(K.TB_JahrInp, "")
        Assert.Equal(M0Strings.C_ErrJahrInp & M0Strings.C_ErrInvalChar, K.L_Status.Text)
        Dim W = Open(Of WeltJahrKal)(Function(M) M.M_WeltKal)
        Type(W.TB_JahrInp, "4001")
        Assert.Equal(M0Strings.C_ErrJahrInp & M0Strings.C_Err07, W.L_Status.Text)
        Type(W.TB_JahrInp, "1500")
        Assert.Equal(M0Strings.C_ErrJahrInp & M0Strings.C_Err08, W.L_Status.Text)
        Dim J = Open(Of JulianKalMon)(Function(M) M.M_MoBlattJul)
        Type(J.TB_JahrInp, "")
        Assert.Equal(M0Common.ErrStatusColor, J.L_Status.BackColor)
        Dim A = Open(Of MAKalender)(Function(M) M.M_MAKalender)
        Type(A.TB_JahrInp, "")
        Assert.Equal(M0Common.ErrStatusColor, A.L_Status.BackColor)
        ' A Julian year too early for the Gregorian view is refused there on choosing a month.
        Dim Jd = Open(Of JuedKalMon)(Function(M) M.M_MoBlattJued)
        Jd.BN_Julian.PerformClick()
        Type(Jd.TB_JahrInp, "5000")
        Jd.BN_Gregor.PerformClick()
        Jd.LB_Monate.SelectedIndex = 0
        Assert.Equal(M0Strings.C_ErrJahrInp & M0Strings.JU_ErrGregJahr, Jd.L_Status.Text)
        Dim I = Open(Of IslamKalMon)(Function(M) M.M_MoBlattIslam)
        I.BN_Julian.PerformClick()
        Type(I.TB_JahrInp, "900")
        I.BN_Gregor.PerformClick()
        I.LB_Monate.SelectedIndex = 0
        Assert.Equal(M0Strings.C_ErrJahrInp & M0Strings.C_Err12, I.L_Status.Text)
    End Sub

End Class

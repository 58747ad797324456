Imports GenTools6
Imports GenTools6.M0Strings

''' <summary>Saints' calendar and search, rulers, measures and weights, all about one day.</summary>
Public Class SaintsRulersMeasuresTests
    Inherits WindowTests

    <Fact>
    Public Sub HeiligenKal_MonthListInDateAndNameOrder_WithDiocesesAndMovedFeast()
        Dim W = Open(Of HeiligenKal)(Function(M) M.M_HeiligKal)
        ' Index 1 is February, giving three rows in date order, with the two on the 3rd (Blasius,
        ' then Ansgar) first. Ansgar's row carries diocese abbreviations, and the third row
        ' carries a moved date after "A1969:".
        W.LB_Monate.SelectedIndex = 1
        Dim L = Lines(W.LB_HeiligenLBox)
        Assert.Equal(3, L.Length)
        Assert.StartsWith("  3. Feb  Blasius", L(0))
        Assert.StartsWith("  3. Feb  Ansgar", L(1))
        Assert.Contains("Hi,Os,ND", L(1))
        Assert.Contains("A1969:14. Mai", L(2))
        W.LB_HeiligenLBox.SelectedIndex = 2
        Assert.Contains("Durch das Los zum Apostel gewählt", W.TB_Bemerkungen.Text)
        ' Clearing the selection must leave the last remark in place.
        W.LB_HeiligenLBox.SelectedIndex = -1
        Assert.Contains("Durch das Los zum Apostel gewählt", W.TB_Bemerkungen.Text)
        ' Name order puts Ansgar first and starts each row with the name.
        W.BN_NamSort.PerformClick()
        Assert.StartsWith(" Ansgar", Lines(W.LB_HeiligenLBox)(0))
    End Sub

    <Fact>
    Public Sub HeiligSrch_FindsByNameAndSecondName_RowZeroOfALaterMonth()
        Dim W = Open(Of HeiligSrch)(Function(M) M.M_HeiligSuch)
        ' Slip: Blasius stands in row 0 of February.
        Type(W.TB_Name, "Blas")
        Dim L = Lines(W.LB_SuchErgeb)
        Assert.Single(L)
        Assert.StartsWith(" Blasius", L(0))
        Assert.Contains("3.Feb", L(0))
        ' Two rows match "Martin", and the row for Martin von Tours must also show "<Martin>".
        Type(W.TB_Name, "Martin")
        Assert.Equal(2, W.LB_SuchErgeb.Items.Count)
        Assert.Contains(Lines(W.LB_SuchErgeb), Function(S) S.StartsWith(" Martin von Tours") And S.Contains("<Martin>"))
    End Sub

    <Fact>
    Public Sub Herrscher_ListsInDateAndNameOrder_WithRemark()
        Dim W = Open(Of Herrscher)(Function(M) M.M_Herrscher)
        ' 29 categories are offered.
        Assert.Equal(29, W.LB_HerrschKategorie.Items.Count)
        Dim L = Lines(W.LB_HerrschNamen)
        ' Each ruler's row starts with its reign and ends with a source in square brackets.
        Assert.StartsWith("Mai 1572-Apr.1585 Gregor XIII.", L(0))
        Assert.Contains("[Annuario Pontificio]", L(0))
        W.LB_HerrschNamen.SelectedIndex = 0
        Assert.Equal("Gregorianischer Kalender 1582", W.TB_Bemerk.Text)
        ' A cleared selection, as a new list leaves it, is ignored.
        W.LB_HerrschNamen.SelectedIndex = -1
        Assert.Equal("", W.TB_Bemerk.Text)
        W.BN_NamSort.PerformClick()
        ' Name order moves the name to the row's start; its first 20 characters, trimmed, hold it,
        ' and this category holds exactly these three rows.
        Assert.Equal({"Gregor XIII.", "Johannes Paul II.", "Pius IX."},
                     Lines(W.LB_HerrschNamen).Select(Function(S) S.Substring(0, 20).Trim()).ToArray())
        ' Index 28, the last category, changes both heading and list.
        W.LB_HerrschKategorie.SelectedIndex = 28
        Assert.Equal("Bischöfe von Würzburg", W.L_HerrschType.Text)
        Assert.Contains("1573-1617", Lines(W.LB_HerrschNamen)(1))
    End Sub

    <Fact>
    Public Sub MassGew_ConvertsValues_AndShowsRodDivisions()
        Dim W = Open(Of MassGew)(Function(M) M.M_MassGew)
        ' 10 Elle become 6,669 Meter, so one Elle counts as 0,6669 m; the decimal comma comes from
        ' the German culture set by MainWindow.
        Type(W.TB_Input, "10")
        Assert.Equal("[Elle]", W.L_MEVon.Text)
        Assert.Equal("[Meter]", W.L_MENach.Text)
        Assert.Equal("6,669", W.TB_Result.Text)
        ' Category 10 adds a twelfth of a rod: 31,39 cm, so the rod is about 376,7 cm.
        W.LB_Kategorie.SelectedIndex = 10
        Assert.Equal("Rute/12 = 31,39 [cm]", W.L_Fuss12.Text)
        Type(W.TB_Input, "x")
        Assert.Equal(C_ErrInp & C_Err16, W.L_Status.Text)
    End Sub

    <Fact>
    Public Sub TagesInfos_EasterSunday2015()
        Dim W = Open(Of TagesInfos)(Function(M) M.M_TagesInfos)
        ' For Easter Sunday 2015 the Julian date is 13 days behind and the Jewish date is 16 Nisan
        ' 5775; feast and Sunday names carry a leading blank.
        Type(W.TB_Datum, "05.04.2015")
        Assert.Equal("Sonntag", W.TB_WochTag.Text)
        Assert.Equal("23.03.2015", W.TB_JulKal.Text)
        Assert.Equal({"16", "Nisan", "5775"}, {W.TB_JuedKalT.Text, W.TB_JuedKalM.Text, W.TB_JuedKalJ.Text})
        Assert.Equal(" Vinzenz Ferrer", W.TB_KathFest.Text)
        Assert.Equal(" Ostern || lat.=> Dominica Resurrectionis", W.TB_KathSonn.Text)
        Assert.Equal(" Ostern", W.TB_ProtSonn.Text)
    End Sub

    <Fact>
    Public Sub TagesInfos_DayBeforeNextMonthsFirstFeast_StaysOpen()
        Dim W = Open(Of TagesInfos)(Function(M) M.M_TagesInfos)
        ' Each date must leave the window open with an empty status. The last, 1 November 2024,
        ' names Allerheiligen before the "|" in the Sunday box.
        For Each D In {"02.01.2024", "03.02.2024", "01.10.2024", "01.11.2024"}
            Type(W.TB_Datum, D)
            Assert.False(W.IsDisposed, D)
            Assert.Equal("", W.L_Status.Text)
        Next
        Assert.Equal(" Allerheiligen", W.TB_KathSonn.Text.Split("|"c)(0).TrimEnd())
    End Sub

    <Fact>
    Public Sub SearchAndDateInput_EmptyNoHitOrInvalid_Reported()
        Dim S = Open(Of HeiligSrch)(Function(M) M.M_HeiligSuch)
        Type(S.TB_Name, "")
        Assert.Equal(C_Err03 & HS_Err07, S.L_Status.Text)
        Type(S.TB_Name, "Xaver")
        ' An empty name and a name with no hit get different messages, the latter quoting the
        ' input.
        Assert.Equal(HS_NoHit & "'Xaver'", S.L_Status.Text)
        Dim T = Open(Of TagesInfos)(Function(M) M.M_TagesInfos)
        Type(T.TB_Datum, "")
        Assert.Equal(C_ErrInvalDatInp, T.L_Status.Text)
        ' 30 February is rejected as no Gregorian date, with a message distinct from empty input.
        Type(T.TB_Datum, "30.02.2024")
        Assert.Equal(C_ErrGreg, T.L_Status.Text)
    End Sub

End Class

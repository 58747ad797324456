Imports GenTools6
Imports GenTools6.M0Strings

''' <summary>Wissen menu lexicons: old German terms, Latin terms, Latin place names.</summary>
Public Class LexiconTests
    Inherits WindowTests

    <Fact>
    Public Sub AltDeu_FindsTermsByTheirStart_UmlautUnderItsBaseLetter()
        Dim W = Open(Of AltDeu)(Function(M) M.M_AltDeu)
        ' A prefix search for "sch" lists four terms, with "Schöffe" sorted as if spelt with o,
        ' between "Schnur" and "Schultheiß". The first term is selected, which fills the modern
        ' term and remark.
        Type(W.TB_NameIn, "sch")
        Assert.Equal({"Schnur", "Schöffe", "Schultheiß", "Schwäher"}, Lines(W.LB_BezAlt))
        Assert.Equal("Schwiegertochter", W.LB_BezHeut.Items(0).ToString())
        Assert.Equal("Die Ehefrau des Sohnes", W.TB_BemHeut.Text)
        Assert.Equal("V2.00/24.4", W.L_Version.Text)
        ' Typed with a leading umlaut, "ähn" still finds "Ähnl".
        Type(W.TB_NameIn, "ähn")
        Assert.Equal({"Ähnl"}, Lines(W.LB_BezAlt))
        Assert.Equal("Großvater", W.LB_BezHeut.Items(0).ToString())
    End Sub

    <Fact>
    Public Sub Latein_FindsWords_JSearchedAsI()
        Dim W = Open(Of Latein)(Function(M) M.M_LateinLex)
        ' Latin and German lists are filled side by side; the first German entry is "Pfarrer",
        ' with its remark shown.
        Type(W.TB_NameIn, "pa")
        Assert.Equal({"parochus", "pater", "patrinus"}, Lines(W.LB_BezLat))
        Assert.Equal("Pfarrer", W.LB_BezDeu.Items(0).ToString())
        Assert.Equal("Ortspfarrer", W.TB_BemDeu.Text)
        ' A cleared selection, as a new search leaves it, is ignored.
        W.LB_BezDeu.SelectedIndex = -1
        Assert.Equal("Ortspfarrer", W.TB_BemDeu.Text)
        Assert.Equal("V2.00 [18] P 3.3", W.L_Version.Text)
        ' Input with j matches the stored i spelling.
        Type(W.TB_NameIn, "juvenis")
        Assert.Equal({"iuvenis"}, Lines(W.LB_BezLat))
    End Sub

    <Fact>
    Public Sub LatOrte_FindsPlaces_AndListsSynonyms()
        Dim W = Open(Of LatOrte)(Function(M) M.M_LatGeo)
        ' The German list runs parallel to the Latin one: Trier for Augusta Treverorum, Augsburg
        ' for Augusta Vindelicorum. Synonyms are shown for the first, selected entry.
        Type(W.TB_NameIn, "aug")
        Assert.Equal({"Augusta Treverorum", "Augusta Vindelicorum"}, Lines(W.LB_BezLat))
        Assert.Equal({"Trier", "Augsburg"}, Lines(W.LB_BezDeu))
        Assert.Equal({"Treveris"}, Lines(W.LB_SynoList))
        Assert.Equal("V2.00 [15] A 5.2", W.L_Version.Text)
        ' An entry without synonym has an empty list.
        W.LB_BezLat.SelectedIndex = 1
        Assert.Empty(Lines(W.LB_SynoList))
        ' The search for "Colonia" yields at least two hits; the second is shown as Köln and lists
        ' "Colonia" among its synonyms.
        Type(W.TB_NameIn, "Colonia")
        W.LB_BezLat.SelectedIndex = 1
        Assert.Equal("Köln", W.LB_BezDeu.Text)
        Assert.Equal({"Colonia"}, Lines(W.LB_SynoList))
    End Sub

    <Fact>
    Public Sub Lexicons_EmptyInputBadFirstCharacterOrNoHit_Reported()
        Dim A = Open(Of AltDeu)(Function(M) M.M_AltDeu)
        Type(A.TB_NameIn, "")
        Assert.Equal(C_ErrEmptyInp, A.L_Status.Text)
        ' A digit as first character is rejected, while a valid start with no match gives a single
        ' placeholder row; selecting that row shows no remark.
        Type(A.TB_NameIn, "1abc")
        Assert.Equal(C_ErrInp & C_ErrInvalChar, A.L_Status.Text)
        Type(A.TB_NameIn, "Xyz")
        Assert.Equal({C_Nil}, Lines(A.LB_BezAlt))
        A.LB_BezAlt.SelectedIndex = 0
        Assert.Equal("", A.TB_BemAlt.Text)
        Dim L = Open(Of Latein)(Function(M) M.M_LateinLex)
        Type(L.TB_NameIn, "")
        Assert.Equal(C_ErrEmptyInp, L.L_Status.Text)
        Type(L.TB_NameIn, "9")
        ' The Latin lexicons answer a bad first character with their own message.
        Assert.Equal(LA_Err01, L.L_Status.Text)
        Type(L.TB_NameIn, "quod")
        Assert.Equal({C_Nil}, Lines(L.LB_BezLat))
        Dim G = Open(Of LatOrte)(Function(M) M.M_LatGeo)
        ' Copying before any search copies nothing.
        G.InDieZwischenablageKopierenToolStripMenuItem.PerformClick()
        Type(G.TB_NameIn, "")
        Assert.Equal(C_ErrEmptyInp, G.L_Status.Text)
        Type(G.TB_NameIn, "-")
        Assert.Equal(LA_Err01, G.L_Status.Text)
        Type(G.TB_NameIn, "Zz")
        Assert.Equal({C_Nil}, Lines(G.LB_BezLat))
    End Sub

End Class

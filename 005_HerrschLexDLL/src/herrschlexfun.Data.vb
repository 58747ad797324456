Partial Public Module HerrschLexDLL
Partial Public Class HerrschLexFunc

    ' Je Liste eine Tabelle, je Zeile:
    ' 0 Bezeichnung (Name), 1 Quelle, 2 Anfangsmonat ("1".."12" oder ""), 3 Anfangsjahr,
    ' 4 Endmonat ("1".."12" oder ""), 5 Endjahr, 6 Zusatz 1, 7 Bemerkung, 8 Zusatz 2.

    Public Sub New()
        HerrschLexDLLVers = "2.00"
        ' 29 must agree with the 29 names in HerrschNamen and with Case 0 to 28 in Tabelle.
        ' MHerrscherVersion loops up to this count, so a larger value would hand Nothing from
        ' Tabelle to GetLength.
        MAnzHerrschTabs = 29
        ' Index i names the table that Tabelle returns for Case i; for example, 13 'Erzbischöfe
        ' von Freiburg' is Freiburg. New String(28) holds exactly 29 names. Adding a list means
        ' appending a name here, adding a Case in Tabelle and raising MAnzHerrschTabs.
        HerrschNamen = New String(28) {"Päpste", "Deutsche Könige und Kaiser", "Könige von Frankreich", _
            "Erzbischöfe von Trier", "Erzbischöfe von Köln", "Erzbischöfe von Mainz", "Pfalzgrafen bei Rhein", _
            "Markgrafen und Kurfürsten von Brandenburg", "Herzöge und Kurfürsten von Sachsen", "Bischöfe von Augsburg", _
            "Bischöfe von Bamberg", "Bischöfe von Basel", "Bischöfe von Eichstätt", "Erzbischöfe von Freiburg", _
            "Bischöfe von Freising", "Äbte und Bischöfe von Fulda", "Bischöfe von Hildesheim", "Bischöfe von Lüttich", _
            "Bischöfe von Metz", "Bischöfe von Münster", "Bischöfe von Osnabrück", "Bischöfe von Paderborn", _
            "Bischöfe von Passau", "Bischöfe von Regensburg", "Erzbischöfe von Salzburg", "Bischöfe von Speyer", _
            "Bischöfe von Straßburg", "Bischöfe von Worms", "Bischöfe von Würzburg"}

        ' Only this table fills column 1, the source; the others leave it empty. Months are
        ' written without a leading zero, as '5' rather than '05'. In every table the rows run by
        ' ascending start year.
        Paepste = New String(,) { _
            {"Gregor XIII.", "Annuario Pontificio", "5", "1572", "4", "1585", "", "Gregorianischer Kalender 1582", ""}, _
            {"Pius IX.", "Annuario Pontificio", "6", "1846", "2", "1878", "", "Erstes Vatikanisches Konzil", ""}, _
            {"Johannes Paul II.", "Annuario Pontificio", "10", "1978", "4", "2005", "", "Karol Wojtyła", ""}}
        ' An empty start month with a filled end month is allowed: Karl der Große has start month
        ' '' and end month '1'.
        DeutschKK = New String(,) { _
            {"Karl der Große", "", "", "768", "1", "814", "", "Kaiser seit 800", ""}, _
            {"Otto I. der Große", "", "", "936", "5", "973", "", "Kaiser seit 962", ""}, _
            {"Friedrich I. Barbarossa", "", "", "1152", "6", "1190", "", "Kaiser seit 1155", ""}, _
            {"Wilhelm I.", "", "1", "1871", "3", "1888", "", "Deutscher Kaiser", ""}}
        FranzKo = New String(,) { _
            {"Heinrich IV.", "", "8", "1589", "5", "1610", "", "Edikt von Nantes 1598", ""}, _
            {"Ludwig XIV.", "", "5", "1643", "9", "1715", "", "Der Sonnenkönig", ""}}
        ' From here on most rows leave both month columns empty and give only the years.
        TrBisch = New String(,) { _
            {"Balduin von Luxemburg", "", "", "1307", "", "1354", "", "", ""}, _
            {"Richard von Greiffenklau", "", "", "1511", "", "1531", "", "", ""}}
        KoeBisch = New String(,) { _
            {"Rainald von Dassel", "", "", "1159", "", "1167", "", "Reichskanzler Barbarossas", ""}, _
            {"Konrad von Hochstaden", "", "", "1238", "", "1261", "", "Grundsteinlegung des Doms 1248", ""}, _
            {"Clemens August von Bayern", "", "", "1723", "", "1761", "", "", ""}}
        MaiBisch = New String(,) { _
            {"Willigis", "", "", "975", "", "1011", "", "Erzkanzler", ""}, _
            {"Albrecht von Brandenburg", "", "", "1514", "", "1545", "", "Ablasshandel", ""}}
        PfaBeiRhein = New String(,) { _
            {"Ruprecht I.", "", "", "1353", "", "1390", "", "Gründer der Universität Heidelberg", ""}, _
            {"Friedrich V.", "", "", "1610", "", "1623", "", "Der Winterkönig", ""}, _
            {"Karl Theodor", "", "", "1742", "", "1799", "", "", ""}}
        Brandenbg = New String(,) { _
            {"Friedrich I.", "", "", "1415", "", "1440", "", "Erster Hohenzoller in Brandenburg", ""}, _
            {"Friedrich Wilhelm", "", "", "1640", "", "1688", "", "Der Große Kurfürst", ""}}
        Sachsen = New String(,) { _
            {"Friedrich III. der Weise", "", "", "1486", "", "1525", "", "", ""}, _
            {"Friedrich August I. der Starke", "", "", "1694", "", "1733", "", "König von Polen", ""}}
        Augsburg = New String(,) { _
            {"Ulrich", "", "", "923", "", "973", "", "Schlacht auf dem Lechfeld 955", ""}, _
            {"Otto Truchsess von Waldburg", "", "", "1543", "", "1573", "", "Kardinal", ""}}
        Bamberg = New String(,) { _
            {"Eberhard I.", "", "", "1007", "", "1040", "", "Erster Bischof", ""}, _
            {"Lothar Franz von Schönborn", "", "", "1693", "", "1729", "", "", ""}}
        Basel = New String(,) { _
            {"Haito", "", "", "805", "", "823", "", "Abt der Reichenau", ""}, _
            {"Jakob Christoph Blarer von Wartensee", "", "", "1575", "", "1608", "", "", ""}}
        Eichstaedt = New String(,) { _
            {"Willibald", "", "", "741", "", "787", "", "Erster Bischof", ""}, _
            {"Johann Konrad von Gemmingen", "", "", "1595", "", "1612", "", "", ""}}
        Freiburg = New String(,) { _
            {"Bernhard Boll", "", "", "1827", "", "1836", "", "Erster Erzbischof", ""}, _
            {"Hermann von Vicari", "", "", "1842", "", "1868", "", "", ""}}
        Freising = New String(,) { _
            {"Korbinian", "", "", "724", "", "730", "", "", ""}, _
            {"Otto von Freising", "", "", "1138", "", "1158", "", "Geschichtsschreiber", ""}}
        Fulda = New String(,) { _
            {"Sturmius", "", "", "744", "", "779", "", "Erster Abt", ""}, _
            {"Hrabanus Maurus", "", "", "822", "", "842", "", "Abt", ""}}
        ' Years are stored as text, so comparing them as strings would order '993' after '1022',
        ' because '9' comes after '1'.
        Hildesheim = New String(,) { _
            {"Bernward", "", "", "993", "", "1022", "", "", ""}, _
            {"Godehard", "", "", "1022", "", "1038", "", "", ""}}
        Luettich = New String(,) { _
            {"Notker", "", "", "972", "", "1008", "", "", ""}, _
            {"Érard de la Marck", "", "", "1505", "", "1538", "", "", ""}}
        Metz = New String(,) { _
            {"Chrodegang", "", "", "742", "", "766", "", "", ""}, _
            {"Drogo", "", "", "823", "", "855", "", "Sohn Karls des Großen", ""}}
        MueBisch = New String(,) { _
            {"Liudger", "", "", "805", "", "809", "", "Erster Bischof", ""}, _
            {"Christoph Bernhard von Galen", "", "", "1650", "", "1678", "", "", ""}}
        Osnabruck = New String(,) { _
            {"Benno II.", "", "", "1068", "", "1088", "", "", ""}, _
            {"Franz Wilhelm von Wartenberg", "", "", "1625", "", "1661", "", "", ""}}
        PaderBisch = New String(,) { _
            {"Meinwerk", "", "", "1009", "", "1036", "", "", ""}, _
            {"Ferdinand von Fürstenberg", "", "", "1661", "", "1683", "", "", ""}}
        Passau = New String(,) { _
            {"Pilgrim", "", "", "971", "", "991", "", "", ""}, _
            {"Wolfgang von Salm", "", "", "1540", "", "1555", "", "", ""}}
        Regensburg = New String(,) { _
            {"Wolfgang", "", "", "972", "", "994", "", "", ""}, _
            {"Johann Michael Sailer", "", "", "1829", "", "1832", "", "", ""}}
        Salzburg = New String(,) { _
            {"Virgil", "", "", "749", "", "784", "", "", ""}, _
            {"Wolf Dietrich von Raitenau", "", "", "1587", "", "1612", "", "", ""}}
        Speier = New String(,) { _
            {"Damian Hugo von Schönborn", "", "", "1719", "", "1743", "", "", ""}, _
            {"Nikolaus von Weis", "", "", "1842", "", "1869", "", "", ""}}
        Strassburg = New String(,) { _
            {"Werner von Habsburg", "", "", "1001", "", "1028", "", "", ""}, _
            {"Wilhelm Egon von Fürstenberg", "", "", "1682", "", "1704", "", "", ""}}
        Worms = New String(,) { _
            {"Burchard", "", "", "1000", "", "1025", "", "Dekret des Burchard", ""}, _
            {"Johann von Dalberg", "", "", "1482", "", "1503", "", "", ""}}
        Wuerzburg = New String(,) { _
            {"Burkard", "", "", "742", "", "753", "", "Erster Bischof", ""}, _
            {"Julius Echter von Mespelbrunn", "", "", "1573", "", "1617", "", "Juliusspital", ""}}
    End Sub

    ''' <summary>The table of list Tab (0 .. MAnzHerrschTabs - 1), Nothing for any other value.</summary>
    Private Function Tabelle(ByVal Tab As Short) As String(,)
        ' Maps a list number to its table. Tab is Short, so values such as -1 or 29 fall to Case
        ' Else and give Nothing, which callers must test before calling GetLength.
        Select Case Tab
            Case 0 : Return Paepste
            Case 1 : Return DeutschKK
            Case 2 : Return FranzKo
            Case 3 : Return TrBisch
            Case 4 : Return KoeBisch
            Case 5 : Return MaiBisch
            Case 6 : Return PfaBeiRhein
            Case 7 : Return Brandenbg
            Case 8 : Return Sachsen
            Case 9 : Return Augsburg
            Case 10 : Return Bamberg
            Case 11 : Return Basel
            Case 12 : Return Eichstaedt
            Case 13 : Return Freiburg
            Case 14 : Return Freising
            Case 15 : Return Fulda
            Case 16 : Return Hildesheim
            Case 17 : Return Luettich
            Case 18 : Return Metz
            Case 19 : Return MueBisch
            Case 20 : Return Osnabruck
            Case 21 : Return PaderBisch
            Case 22 : Return Passau
            Case 23 : Return Regensburg
            Case 24 : Return Salzburg
            Case 25 : Return Speier
            Case 26 : Return Strassburg
            Case 27 : Return Worms
            Case 28 : Return Wuerzburg
            ' Returning Nothing rather than an empty array lets MHerrscherGetItems tell an unknown
            ' list apart from a list with no rows.
            Case Else : Return Nothing
        End Select
    End Function

    'Name der Liste Tab; "" für eine unbekannte Liste
    Public Sub MHerrscherBez(ByVal Tab As Short, ByRef Name As String)
        ' Name is cleared first so an out-of-range Tab returns '' instead of whatever the caller
        ' passed in.
        Name = ""
        ' And evaluates both comparisons. The range test keeps HerrschNamen(Tab) from throwing
        ' IndexOutOfRangeException; for example, Tab = 29 leaves Name as ''.
        If Tab >= 0 And Tab < MAnzHerrschTabs Then Name = HerrschNamen(Tab)
    End Sub

    'Version und Gesamtzahl der Einträge aller Listen
    Public Sub MHerrscherVersion(ByRef Vers As String, ByRef TotalEntries As Short)
        Dim Tab As Short
        Vers = HerrschLexDLLVers
        ' Each list's row count is GetLength(0). With the tables above the sum is 3 + 4 + 2 + 2 +
        ' 3 + 2 + 3 + 2 + 2 for lists 0 to 8, plus 2 × 20 for lists 9 to 28, which is 63.
        TotalEntries = 0
        ' The loop relies on Tabelle returning a table for every Tab below MAnzHerrschTabs.
        ' TotalEntries is Short, so the sum cannot grow past 32767.
        For Tab = 0 To MAnzHerrschTabs - 1
            TotalEntries += Tabelle(Tab).GetLength(0)
        Next
    End Sub

    'Anzahl der Einträge der Liste Tab; 0 für eine unbekannte Liste
    Public Sub MHerrscherTabItems(ByVal Tab As Short, ByRef Count As Short)
        ' Count is reset first so an unknown list gives 0. An existing list with no rows also
        ' gives 0, so the two cases look the same here.
        Count = 0
        ' For Tab 1 Count becomes 4, the number of rows in DeutschKK.
        If Tabelle(Tab) IsNot Nothing Then Count = Tabelle(Tab).GetLength(0)
    End Sub

    'Eintrag Ix der Liste Tab; Rückgabe 0, -1 für eine unbekannte Liste, -2 für Ix außerhalb der Liste
    Public Function MHerrscherGetItems(ByVal Tab As Short, ByVal Ix As Short, ByRef Bez As String, ByRef Quelle As String, _
                                       ByRef Mon1 As String, ByRef Jahr As String, ByRef Mon2 As String, ByRef Nam As String, _
                                       ByRef Zusatz1 As String, ByRef Bem As String, ByRef Zusatz2 As String) As Short
        ' T is fetched once and then used for all nine reads.
        Dim T As String(,) = Tabelle(Tab)
        ' An unknown list returns -1 before any ByRef argument is written. On both error codes the
        ' caller's variables keep their old values.
        If T Is Nothing Then Return -1
        ' Or evaluates both tests. Ix must lie between 0 and the row count minus 1; for example,
        ' Tab 2 has two rows, so Ix 2 returns -2.
        If Ix < 0 Or Ix >= T.GetLength(0) Then Return -2
        ' Columns go to the parameters in order 0 to 8: Jahr receives column 3, the start year,
        ' and Nam receives column 5, the end year. For Tab 1, Ix 3 this gives Mon1 '1', Jahr
        ' '1871', Mon2 '3' and Nam '1888'.
        Bez = T(Ix, 0) : Quelle = T(Ix, 1) : Mon1 = T(Ix, 2) : Jahr = T(Ix, 3) : Mon2 = T(Ix, 4)
        Nam = T(Ix, 5) : Zusatz1 = T(Ix, 6) : Bem = T(Ix, 7) : Zusatz2 = T(Ix, 8)
        Return 0
    End Function

End Class
End Module

Option Strict On
Option Explicit On

Partial Module MassGewLexDLL
    Partial Public Class MassGewLexFunc

        ' Daten der historischen Maße und Gewichte.
        ' MassGew: je Kategorie 0 Name, 1 Überschrift der Umrechnung.
        ' Je Kategorie eine Tabelle (Reihenfolge wie GetAnzItems), je Zeile: 0 Land oder Region,
        ' 1 Einheit, 2 Wert der Einheit in der Grundeinheit der Zeile 0 (mit "." geschrieben).

        Public Sub New()
            MassGewLexDLLVers = "2.00"
            ' 12 matches both the 12 rows of MassGew and the 12 unit tables assigned below.
            MMassGewTabs = 12

            ' Row i describes the i-th table assigned below, in the same order: row 0 Ellen goes
            ' with AlFl, and row 11 Zoll goes with MeLg. Reordering these rows without reordering
            ' the tables would pair headings with the wrong units.
            MassGew = New String(,) { _
                {"Ellen", "Längenmaße: Ellen in Meter"}, _
                {"Fuß", "Längenmaße: Fuß in Meter"}, _
                {"Meilen", "Wegemaße: Meilen in Kilometer"}, _
                {"Feldmaße", "Flächenmaße: Morgen und Tagwerk in Quadratmeter"}, _
                {"Getreidemaße", "Hohlmaße (trocken): Scheffel in Liter"}, _
                {"Flüssigkeitsmaße", "Hohlmaße (flüssig): Quart und Maß in Liter"}, _
                {"Gewichte", "Gewichte: Pfund und Mark in Kilogramm"}, _
                {"Zählmaße", "Zählmaße: Dutzend, Mandel, Schock, Gros in Stück"}, _
                {"Papiermaße", "Papiermaße: Buch, Ries, Ballen in Bogen"}, _
                {"Holzmaße", "Raummaße für Holz: Klafter in Kubikmeter"}, _
                {"Ruten", "Feldmesser-Längen: Ruten in Meter"}, _
                {"Zoll", "Kleine Längenmaße: Zoll in Zentimeter"}}

            ' Row 0 of each table is the base unit with value 1, so other rows compare through it.
            ' A Bavarian Elle against a Prussian one is 0.83304 / 0.66694, about 1.249. Under
            ' de-DE the '.' in these strings is the group separator, so they convert correctly
            ' only with a culture that reads '.' as the decimal point.
            AlFl = New String(,) { _
                {"Metrisch", "Meter", "1"}, _
                {"Preußen", "Elle", "0.66694"}, _
                {"Bayern", "Elle", "0.83304"}, _
                {"Württemberg", "Elle", "0.6142"}, _
                {"Baden", "Elle", "0.6"}}
            ' The Prussian Fuß of 0.31385 m is twelve of the Prussian Zoll in MeLg (12 × 2.6154 cm
            ' = 31.385 cm). Twelve Fuß make the Prussian Rute in RuLg (12 × 0.31385 = 3.7662 m).
            AAFl = New String(,) { _
                {"Metrisch", "Meter", "1"}, _
                {"Preußen", "Fuß", "0.31385"}, _
                {"Bayern", "Fuß", "0.29186"}, _
                {"Württemberg", "Fuß", "0.28649"}, _
                {"Baden", "Fuß", "0.3"}}
            AlHo = New String(,) { _
                {"Metrisch", "Kilometer", "1"}, _
                {"Preußen", "Meile", "7.5325"}, _
                {"Deutschland", "geograph. Meile", "7.4204"}, _
                {"Sachsen", "Postmeile", "9.062"}, _
                {"Österreich", "Postmeile", "7.5859"}}
            ScHo = New String(,) { _
                {"Metrisch", "Quadratmeter", "1"}, _
                {"Preußen", "Morgen", "2553.22"}, _
                {"Bayern", "Tagwerk", "3407.27"}, _
                {"Württemberg", "Morgen", "3151.7"}, _
                {"Baden", "Morgen", "3600"}}
            EiHo = New String(,) { _
                {"Metrisch", "Liter", "1"}, _
                {"Preußen", "Scheffel", "54.96"}, _
                {"Bayern", "Scheffel", "222.36"}, _
                {"Sachsen", "Dresdner Scheffel", "103.83"}}
            GeMa = New String(,) { _
                {"Metrisch", "Liter", "1"}, _
                {"Preußen", "Quart", "1.145"}, _
                {"Bayern", "Maß", "1.069"}, _
                {"Österreich", "Wiener Maß", "1.4147"}}
            AlGe = New String(,) { _
                {"Metrisch", "Kilogramm", "1"}, _
                {"Preußen (1816)", "Pfund", "0.46771"}, _
                {"Bayern", "Pfund", "0.56"}, _
                {"Zollverein (1858)", "Zollpfund", "0.5"}, _
                {"Köln", "Mark", "0.23385"}}
            ' Here the base is a count rather than a metric unit. Schock 60 is five Dutzend, and
            ' Gros 144 is twelve Dutzend.
            HtLg = New String(,) { _
                {"Allgemein", "Stück", "1"}, _
                {"Allgemein", "Dutzend", "12"}, _
                {"Allgemein", "Mandel", "15"}, _
                {"Allgemein", "Schock", "60"}, _
                {"Allgemein", "Gros", "144"}}
            ' Buch 24, Ries 480 and Ballen 4800 give 20 Buch per Ries and 10 Ries per Ballen.
            AtLg = New String(,) { _
                {"Allgemein", "Bogen", "1"}, _
                {"Schreibpapier", "Buch", "24"}, _
                {"Altes Maß", "Ries", "480"}, _
                {"Altes Maß", "Ballen", "4800"}}
            AlLg = New String(,) { _
                {"Metrisch", "Kubikmeter", "1"}, _
                {"Preußen", "Klafter", "3.339"}, _
                {"Bayern", "Klafter", "3.133"}, _
                {"Baden", "Klafter", "3.888"}}
            RuLg = New String(,) { _
                {"Metrisch", "Meter", "1"}, _
                {"Preußen", "Rute", "3.76624"}, _
                {"Bayern", "Rute", "2.91859"}, _
                {"Württemberg", "Rute", "2.8649"}, _
                {"Baden", "Rute", "3"}}
            ' Baden's values are decimal across tables: Zoll 3 cm, Fuß 0.3 m and Rute 3 m, so 10
            ' Zoll make a Fuß and 10 Fuß a Rute. Württemberg shows the same tenfold steps with
            ' 2.8649 cm, 0.28649 m and 2.8649 m.
            MeLg = New String(,) { _
                {"Metrisch", "Zentimeter", "1"}, _
                {"Preußen", "Zoll", "2.6154"}, _
                {"Bayern", "Zoll", "2.4322"}, _
                {"Württemberg", "Zoll", "2.8649"}, _
                {"Baden", "Zoll", "3"}}
        End Sub

    End Class
End Module

Partial Public Module AltDeuLexDLL
    Partial Public Class AltDeuLexFunc

        ' Teil 2: Daten des Lexikons alter deutscher Begriffe.
        ' Je Buchstabe eine Tabelle (A..W, Z; kein X, Y), je Zeile:
        ' 0 alter Begriff (Suchschlüssel), 1 heutiger Begriff, 2 alte Bemerkung, 3 heutige Bemerkung, 4 frei.
        ' Die Zeilen stehen alphabetisch (de-DE), Ä, Ö, Ü bei A, O, U.

        Public Sub New()
            AltDeuLexDLLVers = "2.00"
            ' 24 equals the number of letter tables assigned below: the 23 letters A to W, then Z.
            ' This count, the size of AnzEntrs and the set of tables have to change together.
            MAnzAltDeuLexTabs = 24
            ' 5 is the same as the number of columns in every row, fields 0 to 4.
            MaxString = 5
            ' Short(23) gives 24 elements, indices 0 to 23, which is one slot per letter table.
            ' All slots start at 0.
            AnzEntrs = New Short(23) {}

            ' Ä sorts as A, so Ähnl follows Ahne because e comes before l. A new row goes where
            ' de-DE ordering places it, not at the end of the table.
            A_LaBegr = New String(,) { _
                {"Abschied", "Entlassungsurkunde", "Abschied nehmen", "Schriftliche Entlassung aus Militär- oder Gesindedienst", ""}, _
                {"Ahne", "Vorfahr", "Ahnherr, Ahnfrau", "Auch: Großvater, Großmutter", ""}, _
                {"Ähnl", "Großvater", "bairisch-österreichisch", "Die Großmutter heißt Ahnl", ""}, _
                {"Altenteil", "Versorgung der Altbauern", "Auszug, Ausgedinge", "Wohnrecht und Naturalleistungen für die Eltern nach der Hofübergabe", ""}}
            B_LaBegr = New String(,) { _
                {"Base", "Tante, Cousine", "Vaterschwester", "Weibliche Verwandte, oft die Schwester des Vaters", ""}, _
                {"Büdner", "Kleinbauer", "Bude = kleines Haus", "Besitzer eines kleinen Hauses mit wenig Land (Mecklenburg, Pommern)", ""}}
            ' A letter without entries gets a table of zero rows and five columns, not Nothing.
            ' GetLength(0) on it gives 0 and GetLength(1) still gives 5, so it can be measured
            ' like the filled tables.
            C_LaBegr = New String(-1, 4) {}
            D_LaBegr = New String(-1, 4) {}
            E_LaBegr = New String(,) { _
                {"Ehehalten", "Dienstboten", "Knechte und Mägde", "Das auf Jahresfrist gedungene Gesinde eines Hofes", ""}, _
                {"Eidam", "Schwiegersohn", "", "Der Ehemann der Tochter", ""}}
            F_LaBegr = New String(-1, 4) {}
            G_LaBegr = New String(,) { _
                {"Gevatter", "Taufpate", "Gevatterin, Gevatterschaft", "Auch der Vater des Täuflings im Verhältnis zum Paten", ""}, _
                {"Gülte", "Grundabgabe", "Zins, Rente", "Jährliche Abgabe in Geld oder Naturalien von einem Grundstück", ""}}
            H_LaBegr = New String(,) { _
                {"Häusler", "Hausbesitzer ohne Land", "Kätner", "Besitzt ein Haus, aber kein oder kaum Ackerland; lebt vom Tagelohn", ""}, _
                {"Hintersasse", "abhängiger Bauer", "Hintersiedler", "Bauer, der unter dem Schutz und Recht eines Grundherrn sitzt", ""}, _
                {"Hufe", "Bauernstelle", "Hube, Hufner", "Hof mit so viel Land, wie eine Familie ernährt; auch Flächenmaß", ""}}
            I_LaBegr = New String(-1, 4) {}
            J_LaBegr = New String(-1, 4) {}
            K_LaBegr = New String(,) { _
                {"Kossät", "Kleinbauer", "Kossäte, Kotsasse", "Besitzer einer Kate mit wenig Land, unter dem Hufner", ""}}
            L_LaBegr = New String(,) { _
                {"Leibeigener", "Höriger", "Leibeigenschaft", "Persönlich an den Grundherrn gebunden, aufgehoben im 19. Jahrhundert", ""}, _
                {"Leibzucht", "Altenteil", "Leibgedinge", "Lebenslanges Nutzungsrecht, besonders für Witwen und Altbauern", ""}}
            M_LaBegr = New String(,) { _
                {"Muhme", "Tante", "Mutterschwester", "Schwester der Mutter, später allgemein ältere Verwandte", ""}}
            N_LaBegr = New String(-1, 4) {}
            O_LaBegr = New String(,) { _
                {"Oheim", "Onkel", "Ohm", "Bruder der Mutter, später allgemein Onkel", ""}}
            P_LaBegr = New String(-1, 4) {}
            Q_LaBegr = New String(-1, 4) {}
            R_LaBegr = New String(-1, 4) {}
            S_LaBegr = New String(,) { _
                {"Schnur", "Schwiegertochter", "Schnür", "Die Ehefrau des Sohnes", ""}, _
                {"Schöffe", "Beisitzer am Gericht", "Schöppe", "Urteilsfinder im Dorf- oder Stadtgericht", ""}, _
                {"Schultheiß", "Gemeindevorsteher", "Schulze, Schultes", "Vom Grundherrn eingesetzter Dorfvorsteher und Richter", ""}, _
                {"Schwäher", "Schwiegervater", "Schweher", "Der Vater des Ehepartners", ""}}
            T_LaBegr = New String(-1, 4) {}
            U_LaBegr = New String(-1, 4) {}
            V_LaBegr = New String(-1, 4) {}
            W_LaBegr = New String(,) { _
                {"Wittum", "Witwengut", "Widem", "Versorgung der Witwe aus dem Vermögen des Mannes; auch Pfarrgut", ""}}
            Z_LaBegr = New String(,) { _
                {"Zehnt", "Abgabe des zehnten Teils", "Großer und kleiner Zehnt", "Abgabe an Kirche oder Grundherrn vom Ertrag der Felder und des Viehs", ""}}

            ' This runs only after all 24 tables have been assigned.
            GetAnzItems()
            ' Enumerable.Max takes the largest value in AnzEntrs. The array always has 24 elements
            ' here, so Max never meets an empty sequence.
            MaxEntries = AnzEntrs.Max()
        End Sub

    End Class
End Module

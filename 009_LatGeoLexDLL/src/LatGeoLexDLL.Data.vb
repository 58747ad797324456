Partial Public Module LatGeoLexDLL
    Partial Public Class LatGeoLexFunc

        ' Daten des Lexikons lateinischer Ortsnamen.
        ' Je Buchstabe eine Tabelle (A..I, K..W, Z), je Eintrag "Latein$Deutsch$Synonym$Bemerkung$frei$".
        ' Ein Synonym ist der volle lateinische Name eines anderen Eintrags mit demselben deutschen
        ' Namen; die Kette der Synonyme führt zum Ausgangseintrag zurück.

        Public Sub New()
            ' MLatOrteInfo hands out the version, the table count, MaxString and MaxEntries
            ' unchanged.
            LatGeoLexDLLVers = "2.00"
            ' There are 23 tables, one per letter A to Z without J, X and Y. The letter lookups
            ' clamp any index above 22 to the Z table.
            MAnzLatGeoLexTabs = 23
            MaxString = 5
            ' An upper bound of 22 gives 23 count slots, indexed like the Select Case in
            ' GetInternItem.
            AnzEntrs = New Short(22) {}

            ' Each entry needs five '$' terminators because fields are cut out by successive
            ' IndexOf calls. Latin names must ascend within a table. A synonym must name an entry
            ' with the same German name that names a synonym itself, as Aquae Granni and
            ' Aquisgranum do.
            A_LaBegr = {"Aquae Granni$Aachen$Aquisgranum$Römisches Bad, Kaiserpfalz Karls des Großen$$", _
                        "Aquisgranum$Aachen$Aquae Granni$Mittelalterliche Form$$", _
                        "Argentoratum$Straßburg$$Römisches Legionslager am Oberrhein$$", _
                        "Augusta Treverorum$Trier$Treveris$Römische Kaiserresidenz an der Mosel$$", _
                        "Augusta Vindelicorum$Augsburg$$Hauptort der römischen Provinz Raetia$$"}
            B_LaBegr = {"Bonna$Bonn$$Römisches Legionslager am Rhein$$"}
            C_LaBegr = {"Colonia$Köln$Colonia Agrippina$Kurzform$$", _
                        "Colonia Agrippina$Köln$Colonia$Colonia Claudia Ara Agrippinensium, Hauptstadt Niedergermaniens$$", _
                        "Confluentes$Koblenz$$Am Zusammenfluss von Rhein und Mosel$$"}
            ' An empty table has count 0, so a search in it returns 1 without reading any entry.
            D_LaBegr = {}
            E_LaBegr = {}
            F_LaBegr = {}
            G_LaBegr = {}
            H_LaBegr = {}
            I_LaBegr = {}
            K_LaBegr = {}
            L_LaBegr = {}
            M_LaBegr = {"Moguntia$Mainz$Mogontiacum$Mittelalterliche Form$$", _
                        "Mogontiacum$Mainz$Moguntia$Römisches Legionslager, Hauptstadt Obergermaniens$$", _
                        "Monasterium$Münster$$Bistum Münster, gegründet um 800$$"}
            N_LaBegr = {}
            O_LaBegr = {}
            P_LaBegr = {}
            Q_LaBegr = {}
            R_LaBegr = {"Ratisbona$Regensburg$$Römisch Castra Regina$$"}
            S_LaBegr = {}
            T_LaBegr = {"Treveris$Trier$Augusta Treverorum$Mittelalterliche Form$$"}
            U_LaBegr = {}
            V_LaBegr = {}
            W_LaBegr = {"Wirziburgum$Würzburg$$Bischofssitz seit 742$$"}
            Z_LaBegr = {}

            ' Counts can be taken only after all 23 arrays are assigned. MaxEntries then comes out
            ' as 5, the length of the A table.
            GetAnzItems()
            MaxEntries = AnzEntrs.Max()
        End Sub

    End Class
End Module

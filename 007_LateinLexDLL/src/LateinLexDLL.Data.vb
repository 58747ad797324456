Partial Public Module LateinLexDLL

    Partial Public Class LateinLexFunc

        ' Daten des Lexikons lateinischer Begriffe aus Kirchenbüchern.
        ' Je Buchstabe eine Tabelle (A..I, K..V, Z; Wörter mit J stehen unter I),
        ' je Eintrag "Latein$Deutsch$latein. Bemerkung$deutsche Bemerkung$frei$", alphabetisch.

        Public Sub New()
            LateinLexDLLVers = "2.00"
            ' 22 equals the number of tables assigned below: A to I, K to V, and Z.
            MAnzLatLexTabs = 22
            MaxString = 5
            ' Short(21) gives 22 slots, one per letter table.
            AnzEntrs = New Short(21) {}

            ' Each entry ends with '$', so splitting on '$' yields six parts for five fields, the
            ' last one empty. An empty field shows as '$$', as with the Latin remark of coniuges.
            A_LaBegr = {"annus$Jahr$anno Domini$im Jahre des Herrn$$", _
                        "avus$Großvater$avus paternus$Großvater väterlicherseits$$"}
            B_LaBegr = {"baptizatus$getauft$baptizatus est$er wurde getauft$$"}
            C_LaBegr = {"coniuges$Eheleute$$Mann und Frau$$", _
                        "copulati$getraut$copulati sunt$sie wurden getraut$$"}
            D_LaBegr = {"defunctus$verstorben$defunctus est$er ist gestorben$$"}
            ' {} makes an empty array of length 0 rather than Nothing, so an empty letter can be
            ' counted like the others.
            E_LaBegr = {}
            F_LaBegr = {"filia$Tochter$filia legitima$eheliche Tochter$$", _
                        "filius$Sohn$filius legitimus$ehelicher Sohn$$"}
            G_LaBegr = {}
            H_LaBegr = {}
            I_LaBegr = {"infans$Kind$$kleines Kind, Säugling$$", _
                        "iuvenis$Jüngling$iuvenis honestus$junger, unverheirateter Mann; auch juvenis$$"}
            K_LaBegr = {}
            L_LaBegr = {}
            M_LaBegr = {"mater$Mutter$$$$", _
                        "matrina$Taufpatin$$Patin bei der Taufe$$"}
            N_LaBegr = {}
            O_LaBegr = {}
            P_LaBegr = {"parochus$Pfarrer$parochus loci$Ortspfarrer$$", _
                        "pater$Vater$$$$", _
                        "patrinus$Taufpate$$Pate bei der Taufe$$"}
            Q_LaBegr = {}
            R_LaBegr = {}
            S_LaBegr = {"sepultus$begraben$sepultus est$er wurde begraben$$"}
            T_LaBegr = {}
            U_LaBegr = {}
            V_LaBegr = {"vidua$Witwe$vidua relicta$hinterlassene Witwe$$", _
                        "viduus$Witwer$$$$"}
            Z_LaBegr = {}

            GetAnzItems()
            ' AnzEntrs has 22 elements, so Max always has values to compare.
            MaxEntries = AnzEntrs.Max()
        End Sub

    End Class
End Module

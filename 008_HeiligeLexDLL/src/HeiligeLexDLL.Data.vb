Partial Public Module HeiligeLexDLL
    Partial Public Class HeiligeLexFunc

        ' Daten des Heiligenkalenders, je Monat eine Tabelle, Zeilen nach dem Tag geordnet.
        ' Felder: 0 Name, 1 neues Datum TTMM (bei Jahresgrenze 1970, 1971, 1981, 1991),
        ' 2 Jahresgrenze ("0", "1" oder Jahr), 3 Art der Zuordnung "0".."4",
        ' 4 Bistumsnummern in 2-Zeichen-Gruppen, 5 Tag, 6 Monat, 7 zweiter Name, 8 Langname, 9 Bemerkung.

        Public Sub New()
            HeiligeLexDLLVers = "2.00"
            ' 10 is the number of fields in every row, columns 0 to 9.
            MaxHeilString = 10

            ' Field 5 is the day without a leading zero, and field 6 is the month as 1 to 12,
            ' while GetInternItem numbers the tables 0 to 11. MHeiligeTagesH with ausw 4 compares
            ' field 5 exactly, so the text '3' finds February's rows but '03' finds none.
            A_JanHeil = New String(,) { _
                {"Antonius", "", "0", "1", "02", "17", "1", "Antonius der Große", "Antonius Abbas", "Mönchsvater in Ägypten, Patron der Haustiere"}, _
                {"Agnes", "", "0", "1", "02", "21", "1", "", "Agnes von Rom", "Jungfrau und Märtyrin"}, _
                {"Thomas von Aquin", "0703", "1991", "1", "02", "28", "1", "Thomas Aquinas", "", "Kirchenlehrer, Dominikaner"}}
            ' Blasius and Ansgar share day '3'. A day lookup with ix 0 returns the first of them,
            ' Blasius, so the row order within one day matters. Ansgar's field 4, '081527', splits
            ' into the 2-character groups 08, 15 and 27.
            A_FebHeil = New String(,) { _
                {"Blasius", "", "0", "1", "02", "3", "2", "", "Blasius von Sebaste", "Bischof und Märtyrer, Blasiussegen"}, _
                {"Ansgar", "", "0", "0", "081527", "3", "2", "Anskar", "Ansgar von Bremen", "Erzbischof von Hamburg-Bremen, Apostel des Nordens"}, _
                {"Matthias", "1405", "1970", "1", "02", "24", "2", "", "Matthias, Apostel", "Durch das Los zum Apostel gewählt"}}
            A_MarHeil = New String(,) { _
                {"Gertrud", "", "0", "0", "0103", "17", "3", "", "Gertrud von Nivelles", "Äbtissin, Patronin der Reisenden"}, _
                {"Josef", "", "0", "1", "02", "19", "3", "Joseph", "Josef von Nazaret", "Bräutigam der Gottesmutter, Patron der Kirche"}}
            A_AprHeil = New String(,) { _
                {"Vinzenz Ferrer", "", "0", "1", "02", "5", "4", "", "", "Dominikaner, Bußprediger"}, _
                {"Georg", "", "0", "1", "02", "23", "4", "Georgius", "Georg von Kappadokien", "Märtyrer, Drachentöter"}, _
                {"Markus", "", "0", "1", "02", "25", "4", "", "Markus, Evangelist", "Verfasser des zweiten Evangeliums"}}
            ' Matthias appears twice. The February row carries the new date '1405' (14 May) with
            ' year bound '1970', and this May row points back to '2402' (24 February) with '1971'.
            A_MaiHeil = New String(,) { _
                {"Matthias", "2402", "1971", "1", "02", "14", "5", "", "Matthias, Apostel", "Seit 1969 am 14. Mai"}, _
                {"Johannes Nepomuk", "", "0", "0", "131718", "16", "5", "", "Johannes von Nepomuk", "Priester und Märtyrer, Brückenheiliger"}}
            ' A name search with ausw 1 compares uppercased prefixes of field 0 and walks forward
            ' through the months. So 'ANTON' first matches January's Antonius and, when resumed
            ' from the next index, Antonius von Padua here.
            A_JunHeil = New String(,) { _
                {"Antonius von Padua", "", "0", "1", "02", "13", "6", "", "", "Franziskaner, Kirchenlehrer"}, _
                {"Petrus und Paulus", "", "0", "1", "02", "29", "6", "", "Petrus und Paulus, Apostel", "Hochfest der Apostelfürsten"}}
            A_JulHeil = New String(,) { _
                {"Maria Magdalena", "", "0", "1", "02", "22", "7", "", "", "Erste Zeugin der Auferstehung"}, _
                {"Jakobus", "", "0", "1", "02", "25", "7", "Jakobus der Ältere", "Jakobus, Apostel", "Patron der Pilger"}}
            A_AugHeil = New String(,) { _
                {"Laurentius", "", "0", "1", "02", "10", "8", "", "Laurentius von Rom", "Diakon und Märtyrer"}, _
                {"Augustinus", "", "0", "1", "02", "28", "8", "", "Augustinus von Hippo", "Bischof und Kirchenlehrer"}}
            A_SepHeil = New String(,) { _
                {"Michael", "", "0", "1", "02", "29", "9", "", "Erzengel Michael", "Mit Gabriel und Rafael"}, _
                {"Hieronymus", "", "0", "1", "02", "30", "9", "", "", "Kirchenlehrer, Übersetzer der Vulgata"}}
            A_OktHeil = New String(,) { _
                {"Franziskus", "", "0", "1", "02", "4", "10", "", "Franz von Assisi", "Gründer des Franziskanerordens"}, _
                {"Theresia von Avila", "", "0", "1", "02", "15", "10", "Teresa von Ávila", "", "Karmelitin, Kirchenlehrerin"}}
            A_NovHeil = New String(,) { _
                {"Martin", "", "0", "1", "02", "11", "11", "Martin von Tours", "", "Bischof, teilte seinen Mantel"}, _
                {"Elisabeth", "", "0", "1", "02", "19", "11", "Elisabeth von Thüringen", "", "Landgräfin, Dienst an den Armen"}}
            A_DezHeil = New String(,) { _
                {"Nikolaus", "", "0", "1", "02", "6", "12", "Nikolaus von Myra", "", "Bischof, Patron der Kinder"}, _
                {"Stephanus", "", "0", "1", "02", "26", "12", "", "", "Diakon, erster Märtyrer"}}

            Dim Mon As Short
            ' GetAnzItems returns GetLength(0) for each month 0 to 11. With these rows January,
            ' February and April hold 3 each, so MaxEntries ends at 3 unless it already held more.
            For Mon = 0 To 11
                If GetAnzItems(Mon) > MaxEntries Then MaxEntries = GetAnzItems(Mon)
            Next
        End Sub

    End Class
End Module

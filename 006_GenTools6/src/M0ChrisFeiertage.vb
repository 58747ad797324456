''' <summary>
''' Holds lookup tables for a church calendar: German and Latin names of movable feasts and of
''' Sundays, plus fixed feasts whose names sit in string arrays paired by index with Short arrays of
''' their dates. The German and Latin arrays of each group run in step, so one index picks the same
''' feast in both languages. The PF and P tables form a second, smaller set with their own feasts,
''' dates and Sunday names. Nothing here computes a date; the module only stores data.
''' </summary>
Public Module M0ChrisFeiertage
    '---- Konstanten ------------------------------------------------------------
    '-- Version des Moduls
    Public ReadOnly M0ChrisFeiertageVers As String = "1.21"



    ''' <summary>
    ''' Nine movable feasts. BewLatNamen holds the Latin name at the same index; for example, index
    ''' 4 is Karfreitag and Feria VI in Parasceve. No dates are stored for them here.
    ''' </summary>
    Friend BewDeuNamen() As String = New String() _
    {"Aschermittwoch", "Christi Himmelfahrt", "Fronleichnam", "Gründonnerstag", "Karfreitag", _
     "Quatember im Advent", "Quatember i.d. 1. Fastenwoche", "Quatember in der Pfingstwoche", "Quatember im September"}
    Friend BewLatNamen() As String = New String() _
    {"Feria Quarta Cinerum", "In Ascensione Domini", "In Festo Ssmi Corporis Christi", "Feria V in Cena Domini", "Feria VI in Parasceve", _
     "Feria IV. Quat. Temporum Adventus", "Feria IV. Quat. Temporum Quadragesimae", "Feria IV. Quat. Temporum Pentecostes", _
     "Feria IV. Quat. Temporum Septembris"}

    ''' <summary>
    ''' 26 fixed feasts, each paired by index with FixDeuNormDat and FixLatNorm. Adding or removing
    ''' an entry means changing all three arrays at the same position.
    ''' </summary>
    Friend FixDeuNorm() As String = New String() _
    {"Epiphanie [Dreikönige]", "Pauli Bekehrung", "Mariae Reinigung [Lichtmess]", "Joseph (Bräutigam Marias)", "Mariae Verkündigung", _
     "Markus (Evangelist)", "Johannes der Täufer", "Peter und Paul (Apostel)", "Mariae Heimsuchung", "Verklärung Jesu", _
     "Mariae Himmelfahrt", "Bartholomäus (Apostel)", "Kreuzerhöhung", "Matthäus (Apostel)", "Rosenkranzfest", _
     "Lukas (Evangelist)", "Simon und Judas (Apostel)", "Allerheiligen", "Allerseelen", "Martin", _
     "Andreas (Apostel)", "Nikolaus", "Unbefleckt. Empf. Mariens", "Weihnachten", "Johannes (Apostel)", _
     "Silvester I. (Papst)"}
    'Kleinere Anzahl von nicht DE-weit g. Festen
    Friend FixDeuV1969() As String = New String() _
    {"Beschneidung der Herrn", "Matthias (Apostel)", "Philippus, Jakobus (Apostel)", "Thomas (Apostel)", "Michael (Erzengel)", _
     "Raphael (Erzengel)", "Gabriel (Erzengel)"}
    ''' <summary>
    ''' Alternative to FixDeuV1969 with four entries, where the three archangels share one entry;
    ''' index 3 pairs with 2909 in FixDeuN1969Dat and with the combined name in FixLatN1969.
    ''' </summary>
    Friend FixDeuN1969() As String = New String() _
    {"Matthias (Apostel)", "Philippus, Jakobus (Apostel)", "Thomas (Apostel)", _
     "Michael, Raphael, Gabriel (Erzengel)"}

    'Datum als Zahl abgelegt, die das Datum eindeutig, trotzdem ohne viel Platzbedarf anordnet 
    'Zahlendreher sind ggf. dem Kalendrier-Konstruktor aufgefallen.
    Friend FixDeuNormDat() As Short = New Short() _
    {601, 2501, 202, 1903, 2503, _
     2504, 2406, 2906, 207, 608, _
     1508, 2408, 1409, 2109, 710, _
     1810, 2810, 111, 211, 1111, _
     3011, 612, 812, 2512, 2712, _
     3112}
    ''' <summary>
    ''' Dates are coded as day * 100 + month with no year, so 2402 gives value \ 100 = 24 and value
    ''' Mod 100 = 2, meaning 24 February. FixDeuNormDat uses the same code, where 601 is 6 January.
    ''' These entries follow the name array rather than the calendar, so 2410 comes before 2403.
    ''' </summary>
    Friend FixDeuV1969Dat() As Short = New Short() _
    {101, 2402, 105, 2112, 2909, _
     2410, 2403}
    ''' <summary>
    ''' Four dates matching FixDeuN1969 by index; 1405 is 14 May for Matthias. The value 2909 also
    ''' appears in FixDeuV1969Dat, so one date can occur in both sets.
    ''' </summary>
    Friend FixDeuN1969Dat() As Short = New Short() _
    {1405, 305, 307, 2909}

    ''' <summary>
    ''' Same order as FixDeuNorm; for example, index 17 is Allerheiligen and In Festo Omnium
    ''' Sanctorum, with date 111, meaning 1 November.
    ''' </summary>
    Friend FixLatNorm() As String = New String() _
    {"In Epiphania Domini", "In Conversione S. Pauli Apost.", "In Purificatione B. Mariae Virgine", _
     "S. Joseph Sponsi B. Mariae Virg.", "In Annuntiatione B. Mariae Virg.", _
     "S. Marci Evangelistae", "In Nativitate S. Joannis Baptista", _
     "SS. Petri et Pauli Apostolorum", "In Visitatione B. Mariae Virg.", _
     "In Transfiguratione D.N.J.C", "In Assumptione B. Mariae Virg.", _
     "S. Bartholomaei Apostoli", "In Exaltatione S. Crucis", _
     "S. Matthaei Apost. et Evang.", "Sacratissimi Rosarii B. Mariae Virg.", _
     "S. Lucae Evangelistae", "SS. Simonis et Judae App.", "In Festo Omnium Sanctorum", _
     "In Commemorat. Omnium Fidelium Defunct.", "S. Martini", "S. Andreae Apostoli", _
     "S. Nicolai", "In Conceptione Immacul. B. Mariae Virg.", _
     "In Nativitate Domini", "S. Joannis Apostoli et Evangelistae", "S. Silvestris"}
    'Kleinere Anzahl von nicht DE-weit g. Festen
    Friend FixLatV1969() As String = New String() _
    {"In Circumcisione Domini", "S. Matthiae Apostoli", "SS. Philippi et Jacobi App.", "S. Thomae Apostoli", _
     "In Dedicatione S. Michaelis Arch.", "S. Raphaelis Archangeli", "S. Gabrielis Archangeli"}
    Friend FixLatN1969() As String = New String() _
    {"S. Matthiae Apostoli", "SS. Philippi et Jacobi App.", "S. Thomae Apostoli", _
     "S. Michaelis, Raphaelis, Gabrielis Arch."}

    ''' <summary>
    ''' 23 German Sunday names. The entries at indices 1, 20 and 21 begin with a space and are
    ''' generic, unlike SonnBezLat, so text put before them stays separated.
    ''' </summary>
    Friend SonnBezDeu() As String = New String() _
    {"Erster Sonntag im neuen Jahr", " Sonntag nach Epiphanie", "Septuagesima (Circumdederunt)", _
     "Sexagesima (Exsurge)", "Quinquagesima (Estomihi)", "1. Fastensonntag (Invocavit)", _
     "2. Fastensonntag (Reminiscere)", "3. Fastensonntag (Oculi)", "4. Fastensonntag (Laetare)", _
     "Passionssonntag (Judica)", "Palmsonntag (Palmarum)", "Ostern", _
     "1. Sonntag n. Ostern (Quasimodo)", "2. Sonntag n. Ostern (Misericordia)", "3. Sonntag n. Ostern (Jubilate)", _
     "4. Sonntag n. Ostern (Cantate)", "5. Sonntag n. Ostern (Rogate)", "6. Sonntag n. Ostern (Exaudi)", _
     "Pfingsten", "Dreifaltigkeitsfest (Trinitatis)", " Sonntag nach Pfingsten", _
     " Sonntag im Advent", "Sonntag in der Weihnachtsoktav"}
    ''' <summary>
    ''' 57 Latin names, one per Sunday, so indices do not line up with SonnBezDeu. Easter is index
    ''' 16 here against 11 there, which is why two Easter indices exist.
    ''' </summary>
    Friend SonnBezLat() As String = New String() _
    {"Dominica Ssmi Nominis Jesu", "Dominica Sanctae Familiae", "Dominica Secunda post Epiphaniam", _
     "Dominica Tertia post Epiphaniam", "Dominica Quarta post Epiphaniam", "Dominica Quinta post Epiphaniam", _
     "Dominica Sexta post Epiphaniam", "Dominica in Septuagesima", "Dominica in Sexagesima", _
     "Dominica in Quinquagesima", "Dominica Prima in Quadragesima", "Dominica Secunda in Quadragesima", _
     "Dominica Tertia in Quadragesima", "Dominica Quarta in Quadragesima", "Dominica de Passione", _
     "Dominica in Palmis", "Dominica Resurrectionis", "Dominica in Albis", _
     "Dominica Secunda post Pascha", "Dominica Tertia post Pascha", "Dominica Quarta post Pascha", _
     "Dominica Quinta post Pascha", "Dominica infra Octavam Ascensionis", "Dominica Pentecostes", _
     "In Festo Ssmae Trinitatis", "Dominica infra Oct. Ssmi Corp. Christi", "Dominica Tertia post Pentecosten", _
     "Dominica Quarta post Pentecosten", "Dominica Quinta post Pentecosten", "Dominica Sexta post Pentecosten", _
     "Dominica Septima post Pentecosten", "Dominica Octava post Pentecosten", "Dominica Nona post Pentecosten", _
     "Dominica Decima post Pentecosten", "Dominica Undecima post Pentecosten", "Dominica Duodecima post Pentecosten", _
     "Dominica Decima Tertia p. Pentecosten", "Dominica Decima Quarta p. Pentecosten", "Dominica Decima Quinta p. Pentecosten", _
     "Dominica Decima Sexta p. Pentecosten", "Dominica Decima Septima p. Pentecosten", "Dominica Decima Octava p. Pentecosten", _
     "Dominica Decima Nona p. Pentecosten", "Dominica Vigesima post Pentecosten", _
     "Dominica Vigesima prima p. Pentecosten", "Dominica Viges. secunda p. Pentecosten", "Dominica Viges. tertia p. Pentecosten", _
     "Dominica Viges. quarta p. Pentecosten", "Dominica Viges. quinta p. Pentecosten", "Dominica Viges. sexta p. Pentecosten", _
     "Dominica Viges. septima p. Pentecosten", "Dominica ultima post Pentecosten", _
     "Dominica Prima Adventus", "Dominica Secunda Adventus", "Dominica Tertia Adventus", _
     "Dominica Quarta Adventus", "Dominica infra Octavam Nativitatis"}
    ''' <summary>
    ''' The four Advent Sundays in order, first to fourth.
    ''' </summary>
    Friend AdvSonntBez() As String = New String() {"Ad te levavi", "Populus Sion", "Gaudete", "Rorate coeli"}
    ''' <summary>
    ''' Position of Ostern in SonnBezDeu; it must change if entries are inserted before it.
    ''' </summary>
    Friend OsternIndex As Short = 11
    Friend OsternIndexLat As Short = 16

    Friend MaxChrFeiTagStr As Short = 36

    'Die folgenden Fest- und Bußtage werden nur in Bayern bzw. Sachsen (Bußtag) begangen.
    Friend PFFixN() As String = New String() {"Neujahr", "Epiphanias", "Darstellung Jesu", _
                                              "Marien Verkündigung", "Johannes der Täufer", _
                                              "Aposteltag", "Michaelstag", "Reformationstag", _
                                              "Weihnachten", "Jahresende"}
    ''' <summary>
    ''' Paired by index with PFFixN in the same day * 100 + month code; for example, 3110 is 31
    ''' October for Reformationstag, and the entries run in calendar order.
    ''' </summary>
    Friend PFFixDat() As Short = New Short() {101, 601, 202, _
                                              2503, 2406, _
                                              2906, 2909, 3110, _
                                              2512, 3112}
    ''' <summary>
    ''' Four movable days with no date array. Bußtag carries the same [*] marker as the Totensonntag
    ''' entry in PSoNamen.
    ''' </summary>
    Friend PFVarN() As String = New String() {"Karfreitag", "Christi Himmelfahrt", "Erntedankfest", "Bußtag [*]"}
    ''' <summary>
    ''' 24 names. Indices 0 to 20 match the layout of SonnBezDeu, but index 21 adds the last Sunday
    ''' of the church year, which moves the Advent and Christmas entries one place later.
    ''' </summary>
    Friend PSoNamen() As String = New String() {"Erster Sonntag im neuen Jahr", " Sonntag nach Epiphanias", _
                                                "Septuagesimae", "Sexagesimae", "Estomihi (Quinquagesimae)", _
                                                "Invocavit", "Reminiscere", "Oculi", "Laetare", "Judica", "Palmarum", _
                                                "Ostern", "Quasi modo geniti", "Misericordia Domini", "Jubilate", "Cantate", "Rogate", "Exaudi", _
                                                "Pfingsten", "Trinitatis", " Sonntag nach Trinitatis", "Letzter So. im Kirchenjahr (Totensonntg. [*])", _
                                                " Sonntag im Advent", "Sonntag in der Weihnachtswoche"}
    ''' <summary>
    ''' Index of Ostern in PSoNamen; it equals OsternIndex because both lists agree up to index 20.
    ''' </summary>
    Friend POsternIndex As Short = 11

End Module

Option Explicit On

Imports System.ComponentModel

Public Class TagesInfos
  Public ReadOnly TagesInfosVers As String = "1.10"
  'Letzte Bearbeitung am 01.08.2012


  ' Konstruktor der Klasse  ---------------------------------------------
  Public Sub New()

    ' Dieser Aufruf ist für den Windows-Formular-Designer erforderlich.
    InitializeComponent()
  End Sub


  'Lokale Variable initialisieren  ---------------------------------------------
  Private DLLObj As Object = New HeiligeLexDLL.HeiligeLexDLL.HeiligeLexFunc
  Private DLLObj1 As Object = New CalendarDLL.CalendarDLL.CalFunc
  ''' <summary>
  ''' Passed unchanged to every calendar call and never changed in this class.
  ''' </summary>
  Private JulGreg As Boolean = False
  Private DatumStr As String
  Private DatumInt As Integer
  Private DatumTag As Short
  Private DatumMonat As Short
  Private DatumJahr As Short
  ''' <summary>
  ''' Same YYYYMMDD form as DatumInt; later dates are rejected with TI_Err01.
  ''' </summary>
  Private DatumLimit As Integer = 40001231


  ' Laden der Form  -------------------------------------------------------
  Private Sub TagesInfos_Load(ByVal sender As System.Object, _
          ByVal e As System.EventArgs) Handles MyBase.Load

    Icon = My.Resources.Wappen
    Me.Text = TI_FormId & " V" & TagesInfosVers

    'Standarddatum anzeigen
    Dim HeuteDatum As Date = Date.Today
    DatumJahr = CShort(HeuteDatum.Year)
    DatumMonat = CShort(HeuteDatum.Month)
    DatumTag = CShort(HeuteDatum.Day)

    ' Writes DD.MM.YYYY, the same form that is parsed when Enter is pressed.
    TB_Datum.Text = DatumTag.ToString("00") & "." & DatumMonat.ToString("00") & _
      "." & DatumJahr.ToString
    DatumInt = DatumJahr * 10000 + DatumMonat * 100 + DatumTag

    'Ausgabefelder befüllen
    CalcAndOut()
  End Sub


  ' Return-Event im Textfeld unterdrücken, wenn BeepOn ausgeschaltet ist
  Private Sub TagesInfos_KeyPress(ByVal sender As Object, _
                    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                    Handles Me.KeyPress
    ' The form sees keys before the text box because KeyPreview is set.
    If e.KeyChar = CChar(ChrW(Keys.Return)) AndAlso BeepOn = False Then
      e.Handled = True
    End If
  End Sub

  ' Return-Key in der Eingabe auswerten, Daten einlesen, Ergebnis usw. komplett errechnen und ausgeben  -----------
  Private Sub TB_Datum_KeyUp(ByVal sender As Object, _
          ByVal e As System.Windows.Forms.KeyEventArgs) _
          Handles TB_Datum.KeyDown

    'Label für Fehleranzeige zurücksetzen
    L_Status.BackColor = SystemColors.Control
    L_Status.Text = ""

    ' Handles KeyDown. Only Enter triggers the calculation; any other key only clears the
    ' error state.
    If e.KeyValue <> Keys.Enter Then
      'Textbox auf inputfarbe setzen, falls sie weiß ist (= nach einen Error)
      TB_Datum.BackColor = Color.White
      Exit Sub
    End If

    'Eingabefeld einlesen
    DatumStr = TB_Datum.Text

    'Überprüfen, ob der eingegebene Wert ein Datum ist
    If ZerlDatumString(DatumStr, DatumTag, DatumMonat, DatumJahr) < 0 Then
      'Fehler in Eingabe
      UserErr(L_Status, C_ErrInvalDatInp, "", 0)
      Exit Sub
    End If

    ' The date must pass as a Gregorian date before it is packed and converted.
    If CInt(DLLObj1.GregPlausi(DatumTag, DatumMonat, DatumJahr)) < 0 Then
      UserErr(L_Status, C_ErrGreg, "", 0)
      Exit Sub
    End If

    ' Packs the date as YYYYMMDD, e.g. 25.12.2011 gives 20111225. The calendar calls and the limit
    ' check expect this form.
    DatumInt = DatumJahr * 10000 + DatumMonat * 100 + DatumTag
    If DatumInt > DatumLimit Then
      UserErr(L_Status, TI_Err01, "", 0)
      Exit Sub
    End If

    ' Restores the input colour after an earlier error.
    TB_Datum.BackColor = TxtBoxInpColor
    CalcAndOut()

  End Sub


  ''' <summary>
  ''' Fills every output field from DatumInt, DatumTag, DatumMonat and DatumJahr. These must
  ''' describe the same date before the call.
  ''' </summary>
  Private Sub CalcAndOut()
    'Variablen deklarieren
    Dim MonatsName As String = C_MonatsNameK(DatumMonat - 1)
    Dim JuliDatum As Integer
    Dim JuliDatSt As String
    Dim WochenTag As Short
    Dim WoTagKurz As String
    Dim JuediDat As Integer
    Dim JuedTag As Short
    Dim JuedMonat As Short
    Dim JuedJahr As Short
    Dim Festname As String
    Dim MohamDatum As Integer
    Dim FRKDatum As Integer
    Dim TagStr As String

    WochenTag = DLLObj1.JuGrWochenTag(DatumInt, JulGreg)
    WoTagKurz = C_ChrWoTg(WochenTag)
    JuliDatum = DLLObj1.GregToJul(DatumInt)
    JuliDatSt = DatIntToStr(JuliDatum, 1).ToString

    'Wochentag+Datum im Julianischen Kalender
    TB_JulKal.Text = JuliDatSt
    TB_WochTag.Text = C_WochenTag(WochenTag)

    'Tag im Jahr
    TB_TagesNr.Text = DLLObj1.JuGrTage(DatumInt, JulGreg).ToString

    'Das Umwandeln in jüdischen Kalender 
    JuediDat = DLLObj1.JuGrToJued(DatumInt, JulGreg)
    DatIntToTMJ(JuediDat, JuedTag, JuedMonat, JuedJahr)
    TB_JuedKalT.Text = JuedTag.ToString
    'Achtung: ArrayIndex vom Monat geht von 1 - 12, Array von 0 bis 11
    'Also Monatsnr -1 für Array-Zugriff 
    TB_JuedKalM.Text = JuedMoNamen(JuedMonat - 1)
    TB_JuedKalJ.Text = JuedJahr.ToString

    'Das Umwandeln in Moham.Kalender lässt sich mit dem jüd. Kal. machen
    MohamDatum = DLLObj1.JuGrToMoham(DatumInt, JulGreg)
    ' Reuses the Jewish day, month and year variables for the Islamic date.
    DatIntToTMJ(MohamDatum, JuedTag, JuedMonat, JuedJahr)
    TB_IslamKalT.Text = JuedTag.ToString
    'Achtung: ArrayIndex vom Monat geht von 1 - 12, Array von 0 bis 11
    'Also Monatsnr -1 für Array-Zugriff 
    TB_IslamKalM.Text = IslamMoNamen(JuedMonat - 1)
    TB_IslamKalJ.Text = JuedJahr.ToString

    'Das Umwandeln in Franz.Rev.Kal kann auch alles von anderen Kals übernehmen
    FRKDatum = DLLObj1.GregToFranz(DatumInt)
    ' A negative result means the date lies outside the French Revolutionary calendar, so dashes
    ' are shown instead.
    If FRKDatum < 0 Then
      'Datum ausserhalb des F.R.K
      TB_FRKKalT.Text = "--"
      TB_FRKKalM.Text = "--------------------"
      TB_FRKKalJ.Text = "--"
    Else
      DatIntToTMJ(FRKDatum, JuedTag, JuedMonat, JuedJahr)
      TB_FRKKalT.Text = JuedTag.ToString
      'Achtung: ArrayIndex vom Monat geht von 1 - 12, Array von 0 bis 11
      'Also Monatsnr -1 für Array-Zugriff 
      TB_FRKKalM.Text = FRKMoNamen(JuedMonat - 1)
      TB_FRKKalJ.Text = JuedJahr.ToString
    End If

    'Day und Month anpappen
    Dim MonthS As String = DatumMonat.ToString
    Dim DayS As String = DatumTag.ToString
    Dim MonatsNr As Short = CShort(DatumMonat - 1)
    Dim Ausg As String = " "
    Dim FestNameS As String = ""
    Dim FestNameT As String = ""
    Dim FestNameH As String = ""
    Dim FestTagH As String = ""
    Dim FestTagT As String = ""
    Dim FestNameK As String = ""
    Dim FestTagM As String = ""
    Dim FestTagS As String = ""
    Dim FestNameN As String = ""
    Dim NrEintr As Short = 0

    ' Asks for entry NrEintr of this month and day, counting up from 0. The first nonzero return
    ' ends the list.
    While DLLObj.MHeiligeTagesH(4, MonatsNr, NrEintr, _
      FestNameS, _
      FestNameT, FestNameH, FestTagH, _
      FestTagT, FestNameK, MonthS, FestTagM, _
      FestTagS, FestNameN, DayS) = 0

      'Gültige Einträge aneinanderhängen
      Ausg = Ausg & FestNameS & ", "
      NrEintr += CShort(1)

    End While

    'Die Funktion sucht lückenlos alle zutreffenden Tageseinträge aus
    'Das Ende des Strings kann noch ", " enthalten. Das weg.
    If NrEintr > 0 Then
      ' Removes the trailing ", " left by the loop, e.g. " A, B, " becomes " A, B". The leading
      ' space from the initial value stays.
      Ausg = Ausg.Substring(0, Ausg.Length - 2)
      TB_KathFest.Text = Ausg
    Else
      TB_KathFest.Text = "--------------------"
    End If

    TB_KathSonn.Text = "--------------------"

    ' The hidden list box serves as a buffer. It is cleared so that only this year's feast list is
    ' searched.
    LB_KathProt.Items.Clear()

    'kathol.Feiertagslisten-Auswahl!
    KathKal(DatumJahr, JulGreg, LB_KathProt)
    'Nun haben wir im LB die Tage der katholischen Kirche!
    'Nun müssen wir korrekte(n) Tag(e) hieraus aussortieren!
    TagStr = DatumTag.ToString
    ' Pads single-digit days to two characters, e.g. 5 becomes " 5", so they compare equal to
    ' columns 1-2 of a list entry.
    If TagStr.Length = 1 Then TagStr = " " & TagStr
    For IDx As Integer = 0 To LB_KathProt.Items.Count - 1
      Festname = LB_KathProt.Items.Item(IDx).ToString
      ' Catholic and Protestant entries share a fixed layout: day right-aligned in columns 1-2,
      ' month short name in 5-7, weekday short name in 9-10, and the feast name from 14 on.
      If Festname.Substring(5, 3) = MonatsName Then
        Dim IDX2 As Integer = IDx
        While (IDX2 <= LB_KathProt.Items.Count - 1) And _
          (Festname.Substring(5, 3) = MonatsName)
          Festname = LB_KathProt.Items.Item(IDX2).ToString()
          If Festname.Substring(1, 2) = TagStr And Festname.Substring(5, 3) = MonatsName Then
            'Tag gefunden
            If Festname.Substring(9, 2) <> WoTagKurz Then
              InternErr(Me, C_Err01, TI_Err02, TI_Err03, False)
              Exit Sub
            End If
            Dim Sonnname As String
            Dim KLatname As String
            ' Entries longer than 50 characters carry the Latin name from column 51. The German
            ' name is then columns 14-49, and column 50 is skipped.
            If Festname.Length > 50 Then
              Sonnname = Festname.Substring(14, 36)
              KLatname = Festname.Substring(51, Festname.Length - 51)
            Else
              Sonnname = Festname.Substring(14, Festname.Length - 14)
              KLatname = ""
            End If
            TB_KathSonn.Text = " " & Trim(Sonnname) & " || lat.=> " & Trim(KLatname)
            Exit For ' For IDx
          End If
          IDX2 = CShort(IDX2 + 1)
        End While
      End If
    Next

    'den protes.Festtagsnamen rausholen!
    TB_ProtSonn.Text = "--------------------"
    ' Reuses the same buffer for the Protestant list. TagStr and MonatsName still hold the values
    ' for the entered date.
    LB_KathProt.Items.Clear()

    ProtKal(DatumJahr, JulGreg, LB_KathProt)

    'Nun haben wir im LB die Tage der protestantischen Kirche!
    'Nun müssen wir korrekte(n) Tag(e) hieraus aussortieren!
    For IDx As Integer = 0 To LB_KathProt.Items.Count - 1
      Festname = LB_KathProt.Items.Item(IDx).ToString
      If Festname.Substring(5, 3) = MonatsName Then
        Dim IDX2 As Integer = IDx
        While (IDX2 <= LB_KathProt.Items.Count - 1) And _
          (Festname.Substring(5, 3) = MonatsName)
          Festname = LB_KathProt.Items.Item(IDX2).ToString()
          If Festname.Substring(1, 2) = TagStr And Festname.Substring(5, 3) = MonatsName Then
            'Tag gefunden
            If Festname.Substring(9, 2) <> WoTagKurz Then
              InternErr(Me, C_Err01, TI_Err02, TI_Err04, False)
              Exit Sub
            End If
            TB_ProtSonn.Text = " " & Trim(Festname.Substring(14, Festname.Length - 14))
            Exit For ' For IDx
          End If
          IDX2 = CShort(IDX2 + 1)
        End While
      End If
    Next

  End Sub

  'Klick in Eingabebox setzt die BackgroundColor korrekt
  Private Sub TB_Datum_MouseClick(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles TB_Datum.MouseClick
    TB_Datum.BackColor = Color.White
    TB_Datum.Focus()
  End Sub


  Private Sub TB_Datum_MouseHover(ByVal sender As Object, _
          ByVal e As System.EventArgs) _
      Handles TB_Datum.MouseHover
    If ShowHint Then
      MainForm.T_ToolTip.SetToolTip(TB_Datum, Hint_InfoZTage)
    End If
  End Sub

  'Sprachenbezogene Texte eintragen  ---------------------------------------------
  Private Sub TagesInfos_Shown(ByVal sender As Object, ByVal e As System.EventArgs) _
          Handles Me.Shown

    L_Header.Text = TI_Header
    L_GregDatum.Text = TI_GregDatum
    L_JulKal.Text = TI_JulKal
    L_WochTag.Text = TI_WochTag
    L_TagesNr.Text = TI_TagesNr
    L_JuedKal.Text = TI_JuedKal
    L_FRKKal.Text = TI_FRKKal
    L_IslamKal.Text = TI_IslamKal
    L_KathFest.Text = TI_KathFest
    L_KathSonn.Text = TI_KathSonn
    L_ProtSonn.Text = TI_ProtSonn

    'Hier die Hintergründe bemalen
    TB_Datum.BackColor = TxtBoxInpColor

    TB_JulKal.BackColor = TxtBoxOutColor
    TB_WochTag.BackColor = TxtBoxOutColor
    TB_TagesNr.BackColor = TxtBoxOutColor
    TB_JuedKalT.BackColor = TxtBoxOutColor
    TB_JuedKalM.BackColor = TxtBoxOutColor
    TB_JuedKalJ.BackColor = TxtBoxOutColor
    TB_FRKKalT.BackColor = TxtBoxOutColor
    TB_FRKKalM.BackColor = TxtBoxOutColor
    TB_FRKKalJ.BackColor = TxtBoxOutColor
    TB_IslamKalT.BackColor = TxtBoxOutColor
    TB_IslamKalM.BackColor = TxtBoxOutColor
    TB_IslamKalJ.BackColor = TxtBoxOutColor
    TB_KathFest.BackColor = TxtBoxOutColor
    TB_KathSonn.BackColor = TxtBoxOutColor
    TB_ProtSonn.BackColor = TxtBoxOutColor

    ' Focus is set here because the controls can only take it once the form is shown.
    TB_Datum.Focus()

  End Sub

End Class

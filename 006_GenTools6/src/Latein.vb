#Region "Options"
Option Explicit On
#End Region


Imports GenTools6.M0Common
Imports GenTools6.M0Strings

Public Class Latein
    Public ReadOnly LateinVers As String = "1.21"
    ''' <summary>
    ''' Declared as Object, so the library's methods are bound at run time.
    ''' </summary>
    Dim DLLObj As Object = New LateinLexDLL.LateinLexDLL.LateinLexFunc

    Dim NameIn, DeuBem, LatW, DeuW, MVers, LatBem As String
    Dim ALetr As Char
    Dim IxSel, Hit, Ix, resu, StrL, NEntrTot, NArrays, MaxStrEntrs, AnzInLetr As Short
    Dim NYI As String

    ''' <summary>
    ''' KeyPress event of the form.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Latein_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        'eig. Fkt an Form MainForm übergeben
        If e.KeyChar = Chr(Keys.Enter) Then
            ' KeyPreview lets the form see Enter before the text box. Handling it here suppresses
            ' the system beep unless BeepOn is set.
            If BeepOn = False Then e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Load event of the form.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Latein_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = M0Strings.LA_FormId & " V" & LateinVers
        Me.Icon = My.Resources.Wappen
        ' Fills MVers and NEntrTot, which the version label shows after each search.
        DLLObj.MLateinInfo(MVers, NEntrTot, NArrays, StrL, MaxStrEntrs)
    End Sub

    ''' <summary>
    ''' Prozedur für die Suche von deutschen u. lateinischen Bezeichnungen 
    ''' Klick auf TB_NameIn nicht vergessen!!  
    '''   Diese Pro.bearbeitet lateinisch-deutsche Liste der MedizinModul und lateinisch-deutsche Bezeichnungen für Minerale 
    ''' Bsp Alkanna-Alkannawurzel, Ligamentum triangulare-linkes Dreieckbein  
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TB_NameIn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_NameIn.KeyUp
        'eig. Fkt an Form MainForm übergeben'Checkliste: Ort1: 2x, Ort2: 4x, Ort3: 2x
        Dim Buch As Short
        Dim Letr() As Char = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}

        If e.KeyValue = Keys.Enter Then
            NameIn = TB_NameIn.Text
            If NameIn = "" Then
                UserErr(L_Status, C_ErrEmptyInp, "", 0)
                Exit Sub
            Else
                LB_BezLat.Items.Clear()    'Listbox leer' sonst vorh.Eintraege zu sehen
                LB_BezDeu.Items.Clear()
                LB_BemLat.Items.Clear()
                LB_BemDeu.Items.Clear()
                TB_BemLat.Clear()
                TB_BemDeu.Clear()
                ' The first letter selects which letter group the library searches. An empty input
                ' has already returned above.
                ALetr = NameIn.Substring(0, 1).ToUpper       'Ersten Buchstaben in Großbuchstaben umwandeln
                Buch = 0
                While Buch < Letr.Length 'Zu suchenden Buchstaben ermitteln , Fehlen-> E3Fehler
                    If ALetr = Letr(Buch) Then Exit While
                    Buch += 1S
                End While
                ' Buch reaches Letr.Length for any first character outside A to Z, such as a digit
                ' or an umlaut.
                If Buch = Letr.Length Then
                    UserErr(L_Status, LA_Err01, "", 0)   'Buchstabe nicht gefunden, Abbruch
                    Exit Sub
                Else
                    TB_NameIn.BackColor = TxtBoxInpColor  'Entry daher richtig wörterbuch aufbauen
                End If

                Ix = 0S 'Anzahl aller Eintr. inkl negative
                Dim ErrIx As Short = 0S  'Ergebnis der Suche nach Name in AktLetter, qls Abbruchbed. für WHILE-Anweisung
                Hit = 0S 'Anzahl von Treffer
                While ErrIx = 0S

                    ' A return of 1 ends the loop without adding a row. Any other nonzero value
                    ' still adds this row and then ends the loop.
                    ErrIx = DLLObj.MGetLateinWort(Ix, ALetr, NameIn, LatW, DeuW, DeuBem, LatBem, NYI)
                    If ErrIx = 1S Then Exit While          'letzter Treffer kein Treffer aber Listenende erreicht
                    ' The four lists stay parallel: row i in each belongs to the same hit, which
                    ' the selection handlers and the clipboard copy rely on.
                    LB_BezLat.Items.Add(LatW)              'latin.-Term wird immer geliefert
                    LB_BezDeu.Items.Add(DeuW)
                    LB_BemLat.Items.Add(DeuBem)
                    LB_BemDeu.Items.Add(LatBem)
                    Hit += 1S
                    Ix += 1S
                End While

                If Hit = 0 Then    'Falls kein Eintrag vorhanden
                    LB_BezLat.Items.Add(C_Nil)
                    L_Version.Text = ""
                Else
                    IxSel = 0S
                    ' Selecting row 0 raises the selection handlers, which fill the remark boxes
                    ' for the first hit.
                    LB_BezLat.SelectedIndex = IxSel     'Markieren des 1. Eintrags in der Box 
                    LB_BezDeu.SelectedIndex = IxSel

                    AnzInLetr = DLLObj.MLateinAnzInLetr(ALetr)
                    ' Example: version 2, 1500 entries in total, 120 under A and 3 hits give "V2
                    ' [1500] A 120.3".
                    L_Version.Text = "V" & MVers & " [" & NEntrTot.ToString _
                          & "] " & ALetr & " " & AnzInLetr.ToString _
                          & "." & Hit.ToString
                    LB_BezLat.Focus()
                End If
            End If
        Else
            ' Any other key clears the error colouring left by a failed search.
            TB_NameIn.BackColor = Color.White
            L_Status.BackColor = SystemColors.Control
            L_Status.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Nur eine Listbox wird als Steuerinstanz fungieren. Oberes Listfeld
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub LB_BezLat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_BezLat.SelectedIndexChanged

        IxSel = CShort(Me.LB_BezLat.SelectedIndex)  'Index des in LB_Bel ausgewählten Eintrags
        ' With no hit LB_BezLat holds only the C_Nil row while LB_BemLat is empty, so any index
        ' must be checked against the remark list.
        If IxSel < 0 OrElse IxSel >= LB_BemLat.Items.Count Then Exit Sub
        TB_BemLat.Text = LB_BemLat.Items(IxSel).ToString
        ' Keeps both lists on the same row. The other handler sets this one back to the same
        ' index.
        LB_BezDeu.SelectedIndex = IxSel
        ' After a search Ix equals the number of rows added, so this is the 1-based row number.
        ' Example: with 5 hits and the third row chosen, 5 - 5 + 2 + 1 = 3. With no hit it shows
        ' 0.
        L_Index.Text = (Ix - LB_BezLat.Items.Count + IxSel + 1S).ToString

    End Sub

    Private Sub LB_BezDeu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                               Handles LB_BezDeu.SelectedIndexChanged
        IxSel = CShort(Me.LB_BezDeu.SelectedIndex)  'Index des in LB_Bel ausgewählten Eintrags
        If IxSel < 0 OrElse IxSel >= LB_BemDeu.Items.Count Then Exit Sub
        TB_BemDeu.Text = LB_BemDeu.Items(IxSel).ToString
        LB_BezLat.SelectedIndex = IxSel
        L_Index.Text = (Ix - LB_BezDeu.Items.Count + IxSel + 1S).ToString

    End Sub

    Private Sub TB_NameIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_NameIn.Click
        TB_NameIn.BackColor = Color.White  'TxtBoxInp
        TB_NameIn.Focus()                       'Für nächsten LB-Click
    End Sub

    Private Sub TB_NameIn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_NameIn.MouseHover
        'eig. Fkt an Form MainForm übergeben
        If ShowHint Then
            MainForm.T_ToolTip.SetToolTip(TB_NameIn, Hint_SearchName)
        End If
    End Sub


    Private Sub InDieZwischenablageKopierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InDieZwischenablageKopierenToolStripMenuItem.Click
        'eig. Fkt an Form MainForm übergeben
        If IxSel < 0 OrElse IxSel >= LB_BemLat.Items.Count Then Exit Sub
        LateinToClipBoard(LB_BezLat.Items(IxSel).ToString, LB_BezDeu.Items(IxSel).ToString,
                   LB_BemLat.Items(IxSel).ToString, LB_BemDeu.Items(IxSel).ToString)
    End Sub


    ''' <summary>
    ''' einmal nach startup() aufrufen
    ''' Alles was nicht über Strings-Resources laufen kann.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Latein_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        L_Header.Text = M0Strings.LA_Header
        L_SuchEin.Text = M0Strings.LA_SuchEin
        L_BezLat.Text = M0Strings.LA_BezLat
        L_BezDeu.Text = M0Strings.LA_BezDeu
        L_BemLat.Text = M0Strings.LA_BemLat
        L_BemDeu.Text = M0Strings.LA_BemDeu
        ' These colours replace the ones set in the designer.
        LB_BezLat.BackColor = TxtBoxOutColor
        LB_BezDeu.BackColor = TxtBoxOutHColor
        TB_NameIn.BackColor = System.Drawing.Color.White
        TB_BemLat.BackColor = TxtBoxOutColor
        TB_BemDeu.BackColor = TxtBoxOutHColor

        TB_NameIn.Focus()
    End Sub 'LateinShown

End Class

''' <summary>
''' Windows form that looks up place names by their first letter through the late-bound DLLObj
''' lexicon object. Pressing Enter in TB_NameIn clears all lists and calls MGetLatOrte with a rising
''' index until it returns 1. Each hit adds one row to the four parallel lists LB_BezLat, LB_BezDeu,
''' LB_BemDeu and LB_Syno, so one index names one entry across all of them. The two selection
''' handlers keep the visible lists on the same row through the shared field IxSel, and they fill
''' the remark box and the synonym chain. The clipboard handler reads the row that IxSel last
''' recorded.
''' </summary>
Public Class LatOrte
    '------------------------------------------------------------------------------------
    Public ReadOnly LatOrteVers As String = "1.10"
    '------------------------------------------------------------------------------------
    '   V1.10   28.07.11    + InDieZwischenablageKopierenToolStripMenuItem_Click
    '   V1.9    25.03.11    M0Strings.LG_Header
    '   V1.8    06.07.09    IxSel
    '   V1.7    23.08.08    SynoList(): Abbruch verbessert
    '                       NYI
    '   V1.0    22.06.07    Erstversion, in an AltDeu.vb und LatGeoLexDLL/LateinLexDLL angepasst
    '------------------------------------------------------------------------------------
    Dim DLLObj As Object = New LatGeoLexDLL.LatGeoLexDLL.LatGeoLexFunc()
    Dim NameIn As String
    Dim SynSw As Boolean
    Dim NYI As String
    Dim DeuBem As String
    Dim LatW As String
    Dim DeuW As String
    Dim Quer As String
    Dim Bem As String
    Dim MVers As String
    ''' <summary>
    ''' Last selected row, shared by both selection handlers and the clipboard handler, which all
    ''' check it against the list counts before use.
    ''' </summary>
    Dim IxSel As Short
    Dim Hit As Short
    Dim Ix As Short
    Dim StrL As Short
    Dim NEntrTot As Short
    Dim NArrays As Short
    Dim MaxStrEntrs As Short
    Dim resu As Short
    '------------------------------------------------------------------------------------
    Private Sub AltDeu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Marks Enter as handled only when BeepOn is off, so the keystroke goes no further. The
        ' search itself runs in TB_NameIn_KeyUp.
        If e.KeyChar = Convert.ToChar(Keys.Enter) AndAlso BeepOn = False Then
            e.Handled = True                'V2.21
        End If
    End Sub
    '------------------------------------------------------------------------------------
    Private Sub AltDeu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Resources.Wappen                                 'V2.08
        Me.Text = LG_FormId + " V" + LatOrteVers                                'V2.11, V2.12
        TB_BemDeu.Clear()
        ' Fills MVers and NEntrTot, which the status line in TB_NameIn_KeyUp shows later.
        DLLObj.MLatOrteInfo(MVers, NEntrTot, NArrays, StrL, MaxStrEntrs)
    End Sub
    '------------------------------------------------------------------------------------
    Private Sub TB_NameIn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_NameIn.KeyUp
        Dim Alph() As Char = {"A"c, "B"c, "C"c, "D"c, "E"c, "F"c, "G"c, "H"c, "I"c, "J"c, "K"c, "L"c, "M"c, "N"c, "O"c, "P"c, "Q"c, "R"c, "S"c, "T"c, "U"c, "V"c, "W"c, "X"c, "Y"c, "Z"c}
        Dim Buch As Char, j As Short, i As Short
        ' Any key other than Enter only resets the colours and the status, so a search starts on
        ' Enter alone.
        If e.KeyValue <> Keys.Enter Then        'We look for RETURN
            TB_NameIn.BackColor = Color.White                           'V2.21
            L_Status.BackColor = SystemColors.Control                   'V2.09
            L_Status.Text = ""                                          'V2.11
            Exit Sub
        End If
        '
        NameIn = TB_NameIn.Text
        If NameIn = "" Then
            UserErr(L_Status, C_ErrEmptyInp, "", 0)
            Exit Sub
        End If

        '### Reinigungsdienst
        LB_BezLat.Items.Clear()
        LB_BezDeu.Items.Clear()
        LB_Syno.Items.Clear()
        LB_BemDeu.Items.Clear()
        LB_SynoList.Items.Clear()
        TB_BemDeu.Clear()
        '###

        Buch = NameIn.Substring(0, 1).ToUpper()         'V2.09
        For j = 0 To Alph.Length - 1S
            If Buch = Alph(j) Then Exit For
        Next
        If j = Alph.Length Then
            UserErr(L_Status, LA_Err01, "", 0)
            Exit Sub
        End If
        TB_NameIn.BackColor = TxtBoxInpColor
        '
        Ix = 0
        i = 0
        Hit = 0
        SynSw = False
        ' A result of 0 adds a row. A result of 1 stops before adding. Any other value still adds
        ' that row, and then the loop ends.
        While i = 0                                                                                                     '---Loop
            ' SynSw is False for a normal name search. SynoList passes True instead.
            i = DLLObj.MGetLatOrte(Ix, Buch, NameIn, SynSw, LatW, DeuW, Quer, DeuBem, NYI)
            If i = 1 Then Exit While
            LB_BezLat.Items.Add(LatW)
            LB_BezDeu.Items.Add(DeuW)
            LB_BemDeu.Items.Add(DeuBem)
            LB_Syno.Items.Add(Quer)
            Hit = Hit + 1S
            Ix = Ix + 1S
        End While                                                                                                       '---End Loop
        '
        If Hit = 0 Then
            ' The placeholder goes only into LB_BezLat, so LB_BezDeu stays empty. The range checks
            ' in the selection handlers then ignore a click on it.
            LB_BezLat.Items.Add(C_Nil)
            L_Version.Text = ""                                                                             'V2.21
        Else                        'V2.11
            ' Selecting row 0 fires the selection handlers, which fill the synonym list and the
            ' remark for the first hit.
            LB_BezLat.SelectedIndex = 0
            LB_BezDeu.SelectedIndex = 0
            ' Example with MVers "3", 500 entries, 40 under R and 3 hits: "V3 [500] R 40.3".
            L_Version.Text = "V" + MVers + " [" + NEntrTot.ToString + "] " + _
                            Buch + " " + DLLObj.MLatOrteAnzInLetr(Buch).ToString + _
                            "." + Hit.ToString
        End If
    End Sub
    '------------------------------------------------------------------------------------
    Private Sub LB_BezLat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_BezLat.SelectedIndexChanged
        IxSel = LB_BezLat.SelectedIndex
        ' Skips -1, which occurs while the lists are cleared, and skips the no-hit placeholder
        ' row.
        If IxSel < 0 OrElse IxSel >= LB_BezDeu.Items.Count Then Exit Sub
        ' Setting the other list fires its handler, which sets this list back to the same index.
        ' The index does not change, so no further event fires and the back-and-forth stops.
        LB_BezDeu.SelectedIndex = IxSel         'So wird meist die gesamte Liste bewegt und nicht nur die latein. Namen'
        SynoList(IxSel)
    End Sub
    '------------------------------------------------------------------------------------
    Private Sub LB_BezDeu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_BezDeu.SelectedIndexChanged
        IxSel = LB_BezDeu.SelectedIndex
        If IxSel < 0 OrElse IxSel >= LB_BemDeu.Items.Count Then Exit Sub
        LB_BezLat.SelectedIndex = IxSel         'So wird meist die gesamte Liste bewegt und nicht nur die dt. Namen'
        ' The remark comes from the row with the same index in LB_BemDeu.
        TB_BemDeu.Text = LB_BemDeu.Items(IxSel).ToString    'V2.09
    End Sub
    '------------------------------------------------------------------------------------
    Private Sub SynoList(ByRef Ix As Short)
        Dim Buch As Char
        Dim String1 As String
        Dim String2 As String
        Dim String3 As String
        Dim String4 As String
        Dim finis As Boolean
        Dim i As Short
        Dim j As Short
        '
        LB_SynoList.Items.Clear()
        String1 = LB_Syno.Items(Ix).ToString                ' zu Beginn steht hier immer (!) die latein. Bezeichnung       'V2.09
        ' An empty cross-reference means the entry has no synonyms, so the list stays empty.
        If String1 = "" Then Exit Sub
        LB_SynoList.Items.Add(String1)
        String2 = LB_BezLat.Items(Ix).ToString                                                                          'V2.09
        String3 = LB_BezDeu.Items(Ix).ToString                                                                          'V2.09
        Buch = String1(0)
        j = 0S
        finis = False
        '
        Do                                                                                                              '---Loop
            String4 = ""                                                                'V2.21
            ' j is reset to 0 after each step, so every lookup asks for the first match of the
            ' current name. The call overwrites the fields LatW and Quer that the main search also
            ' uses.
            i = DLLObj.MGetLatOrte(j, Buch, String1, True, LatW, String3, Quer, String4, NYI)
            If i = 2 Then InternErr(Me, C_Err01, C_Err04, "02", False) ' Systemfehler          'V2.21
            If i = 1 Then InternErr(Me, C_Err01, C_Err04, "01", False) ' Systemfehler          'V2.21
            ' Any nonzero result ends the chain. Results 1 and 2 are also reported as internal
            ' errors first.
            If i <> 0 Then finis = True
            If i = 0 Then
                If Quer = String2 Then Exit Do
                LB_SynoList.Items.Add(Quer)
                String1 = Quer
                Buch = Quer(0)
                ' The chain continues from the newly found name and from its first letter as the
                ' new partition.
                j = 0S
            End If
        Loop Until finis                                                                                                '---End Loop
    End Sub
    '------------------------------------------------------------------------------------
    Private Sub TB_NameIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_NameIn.Click
        TB_NameIn.BackColor = Color.White
        TB_NameIn.Focus()
    End Sub
    '------------------------------------------------------------------------------------
    Private Sub TB_NameIn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_NameIn.MouseHover
        ' The hint appears only when ShowHint is set, and it uses the tooltip of MainForm.
        If ShowHint Then MainForm.T_ToolTip.SetToolTip(Me.TB_NameIn, Hint_SearchName)
    End Sub
    '------------------------------------------------------------------------------------
    Private Sub InDieZwischenablageKopierenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InDieZwischenablageKopierenToolStripMenuItem.Click
        ' The same range guard as in the selection handlers. It copies the row chosen last,
        ' together with the current synonym list and remark.
        If IxSel < 0 OrElse IxSel >= LB_BezDeu.Items.Count Then Exit Sub
        LatOrteToClipBoard(LB_BezLat.Items(IxSel).ToString, LB_BezDeu.Items(IxSel).ToString, LB_SynoList, TB_BemDeu.Text)
    End Sub
    '------------------------------------------------------------------------------------
    Private Sub LatOrte_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Label texts come from the shared LG_ strings and are set each time the form is shown.
        L_Header.Text = LG_Header
        L_SuchEin.Text = LG_SuchEin
        L_BezLat.Text = LG_BezLat
        L_BezDeu.Text = LG_BezDeu
        L_BemLat.Text = LG_BemLat
        L_BemDeu.Text = LG_BemDeu
        LB_BezLat.BackColor = TxtBoxOutColor
        LB_BezDeu.BackColor = TxtBoxOutHColor
        TB_NameIn.BackColor = Color.White
        LB_SynoList.BackColor = TxtBoxOutColor
        TB_BemDeu.BackColor = TxtBoxOutHColor
        ' Focus returns to the input box so the user can type a name at once.
        TB_NameIn.Focus()
    End Sub
End Class

' The form lets a user type a name and press Enter. It then fills a sorted list box with matching
' entries read from the HeiligeLexDLL library in two passes. The Enter key-up handler copies the
' text into NameIn and calls HeiligenSuchen. That routine asks MHeiligeTagesH for one record at a
' time with an increasing index until it returns 1, builds a padded text line for each record and
' adds it to the list. Selecting a line passes its text to OnClick_Heiligenzeile and shows the
' result in the remarks box. The field Zeile is scratch text shared by the search and the
' selection handler.
Imports GenTools6.M0Strings
Imports HeiligeLexDLL

Public Class HeiligSrch
    ''' <summary>
    ''' Declared As Object, so the calls to MHeiligeTagesH and MHeiligeInfo are late-bound and
    ''' resolved only at run time.
    ''' </summary>
    Private DLLObj As Object = New HeiligeLexDLL.HeiligeLexDLL.HeiligeLexFunc()
    Public ReadOnly HeiligSrchVers As String = "1.10"
    Dim Ix As Short
    Dim Zeile As String
    ' Working variables
    Private NameIn As String

    Private Sub HeiligSrch_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' ********************************************************
        ' * If <CR> is pressed, do nothing (do not treat it as a beep).
        ' ********************************************************
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking the key handled only when BeepOn is False suppresses the default Enter
            ' processing. With BeepOn True the key passes through unchanged.
            If BeepOn = False Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub HeiligSrch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ************************************************************************************************
        ' * Initialize forms text and global variables.
        ' ************************************************************************************************
        Me.Text = HS_FormId.ToString & " V" & HeiligSrchVers
        Me.Icon = My.Resources.Wappen

        ' ************************************************************************************************
        ' * Initialize working variables.
        ' ************************************************************************************************
        NameIn = ""
    End Sub

    Private Sub TB_Name_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_Name.Click
        TB_Name.BackColor = Color.White
        TB_Name.Focus()
    End Sub

    Private Sub TB_NameIn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_Name.KeyUp
        ' Any key other than Enter only restores the white background. This undoes the input
        ' colour set by the previous search, so the box shows it is being edited again.
        If e.KeyValue <> Keys.Enter Then
            TB_Name.BackColor = Color.White
            Exit Sub
        End If

        ' Name entered completed -> Initiate the searching of this name
        L_Status.BackColor = SystemColors.Control
        L_Status.Text = ""
        ' The text is taken as typed, without trimming, so a box holding only spaces still starts
        ' a search.
        NameIn = TB_Name.Text
        TB_Name.BackColor = TxtBoxInpColor          ' Mark the input text box
        TB_Bemerk.Text = ""
        HeiligenSuchen()                            ' <CR> was pressed after entering name
    End Sub

    Private Sub HeiligenSuchen()
        Dim CloseBrac As String, BemerkTxT As String
        Dim F9 As String = "                          $"

        ' *************************************************************************************************
        ' * Initalize listbox.
        ' *************************************************************************************************
        LB_SuchErgeb.Items.Clear()
        ' Sorted is set before any line is added. Lines from both passes are therefore merged and
        ' ordered by their full text, leading column first, not by the order the library returns
        ' them.
        LB_SuchErgeb.Sorted = True                  ' Entries in list-box sorted

        ' *************************************************************************************************
        ' * No search term entered?
        ' *************************************************************************************************
        If NameIn = "" Then
            ' The list was already cleared above, so old results disappear before the empty-input
            ' error is shown.
            UserErr(L_Status, C_Err03, HS_Err07, 0)
            Exit Sub
        End If

        ' *************************************************************************************************
        ' * Look for searchstring within user edit-text-box.
        ' *************************************************************************************************
        Dim RecIx, FirstRecToShow As Short
        Dim SearchState As Byte, MediaTypIx As Short
        Dim Mon As Byte, IntrTypIx As String
        Dim NameLen As Short
        Dim Month, Intr_Typ As String
        Dim Tag, IntrIx As String
        Dim MediaTyp As String, Nam As String, Bemerk As String
        Dim Tag2, SK As String, Mon2 As String
        Dim ThisNi As String
        Dim FirstHit As Boolean
        ThisNi = NameIn
        RecIx = 0
        FirstRecToShow = 0
        ' The index starts at -1 because the loop increments it before each call. The first
        ' request uses index 0 and every later iteration asks for the next record.
        MediaTypIx = -1
        FirstHit = True
        SearchState = 0

        ' Search for best match first ..
        Do
            ' ************************************************************************************************
            ' * Initialisation
            ' ************************************************************************************************
            MediaTypIx = MediaTypIx + 1
            MediaTyp = "" : Nam = "" : Tag = "" : Month = "" : Tag2 = "" : Mon2 = ""
            SK = "" : IntrTypIx = "" : Intr_Typ = "" : IntrIx = ""

            ' ************************************************************************************************
            ' * Get heiliger table entries (MHeiligeTagesH)
            ' ************************************************************************************************
            ' 1st try ...
            SearchState = DLLObj.MHeiligeTagesH(1, FirstRecToShow, MediaTypIx, MediaTyp, Nam, Tag, Month, Tag2, Mon2, SK, IntrTypIx, Intr_Typ, IntrIx, ThisNi)

            ' A state of 1 ends the pass, and any value above 1 aborts the whole search. In the
            ' abort case, lines already added stay in the list and the version label is not
            ' updated. Any other value is treated as a delivered record.
            If SearchState > 1 Then ' Error?
                InternErr(Me, C_Err01, C_Err02, HS_Err01, False)
                Exit Sub
            End If

            If SearchState = 1 Then ' No more entries found? Then leave here ..
                Exit Do
            End If

            ' *************************************************************************************************
            ' * Insert entries found to list-box together with the missing characters
            ' *************************************************************************************************
            Zeile = ""

            NameLen = MediaTyp.Length
            Zeile = " " & MediaTyp
            ' This pads the line to a fixed width of 36 characters. For example, "Abc" gives "
            ' Abc" (4 characters), and the loop adds spaces for i = 4 to 35, 32 in all. A name of
            ' 35 or more characters gets no padding.
            For i As Int16 = NameLen + 1 To 34 + 1
                Zeile = Zeile & " "
            Next i
            ' One extra space is added when Mon2 has a single character.
            If Mon2.Length = 1 Then Zeile = Zeile & " "

            Try
                ' CByte throws on non-numeric text or values outside 0 to 255, such as "300". The
                ' catch reports an internal error and stops the search.
                Mon = CByte(SK)
            Catch
                InternErr(Me, C_Err01, C_Err02, HS_Err02, False)
                Exit Sub
            End Try

            ' Mon is a Byte, so this rejects 0 and anything above 12. For example, "13" converts
            ' but fails here.
            If Mon <= 0 Or Mon > 12 Then
                InternErr(Me, C_Err01, C_Err02, HS_Err03, False)
                Exit Sub
            End If

            Bemerk = ""
            BemerkTxT = ""
            BtmIns(1, Mon, Tag2, Month, Mon2, Tag, Nam, Bemerk, BemerkTxT, Zeile, Me)
            CloseBrac = Intr_Typ
            ' Brackets are added only when Intr_Typ is non-empty, so an empty type leaves no stray
            ' "[] " in the line.
            If CloseBrac <> "" Then CloseBrac = "[" & Intr_Typ & "] "

            Zeile = Zeile & F9                      ' line up the gen. annotation
            Zeile = Zeile & CloseBrac               ' add the closing bracket
            Zeile = Zeile & IntrIx

            LB_SuchErgeb.Items.Add(Zeile)           ' *** Eintrag in ListBox  
            RecIx = RecIx + 1
            ' FirstHit is cleared as soon as either pass adds a line. The second pass uses it to
            ' decide whether to report "no hit".
            FirstHit = False
        Loop While SearchState <> 1

        ' *************************************************************************************************
        ' * 2nd search pass
        ' *************************************************************************************************
        MediaTypIx = -1                 ' Reset index (so that search starts again at record index 0)
        ' The loop variables are reset so the second call mode also starts at record index 0.
        FirstRecToShow = 0
        SearchState = 0                 ' Reset state of search condition
        Do
            MediaTypIx = MediaTypIx + 1

            ' ************************************************************************************************
            ' * Get heiliger table entries (MHeiligeTagesH)
            ' ************************************************************************************************
            ' 2nd try ...
            SearchState = DLLObj.MHeiligeTagesH(2, FirstRecToShow, MediaTypIx, MediaTyp, Nam, Tag, Month, Tag2, Mon2, SK, IntrTypIx, Intr_Typ, IntrIx, ThisNi)

            If SearchState > 1 Then ' Error?
                ' This uses a different error code from the first pass, so the message shows which
                ' pass failed.
                InternErr(Me, C_Err01, C_Err02, HS_Err04, False)
                Exit Sub
            End If

            ' "No hit" is reported only when neither pass added a line. If the first pass found
            ' entries, an empty second pass simply leaves the loop instead.
            If FirstHit = True And SearchState = 1 Then  ' No more entries found?
                UserErr(L_Status, HS_NoHit.ToString, "'" & NameIn & "'", 0)
                Exit Sub
            End If

            If SearchState = 1 Then ' No more entries found? Then leave here ..
                Exit Do
            End If

            ' *************************************************************************************************
            ' * Insert entries found to list-box together with the missing characters
            ' *************************************************************************************************
            Zeile = ""

            ' Second-pass lines lead with IntrTypIx, padded the same way. MediaTyp moves to the
            ' end of the line in angle brackets.
            NameLen = IntrTypIx.Length
            Zeile = " " & IntrTypIx
            For i As Int16 = NameLen + 1 To 34 + 1
                Zeile = Zeile & " "
            Next i
            If Mon2.Length = 1 Then Zeile = Zeile & " "

            Try
                Mon = CByte(SK)
            Catch
                InternErr(Me, C_Err01, C_Err02, HS_Err05, False)
                Exit Sub
            End Try

            If Mon <= 0 Or Mon > 12 Then
                InternErr(Me, C_Err01, C_Err02, HS_Err06, False)
                Exit Sub
            End If

            Bemerk = ""
            BemerkTxT = ""
            BtmIns(1, Mon, Tag2, Month, Mon2, Tag, Nam, Bemerk, BemerkTxT, Zeile, Me)
            Zeile = Zeile & F9 & "<" & MediaTyp & "> " & IntrIx
            LB_SuchErgeb.Items.Add(Zeile)           ' insert entry into list-box  
            RecIx = RecIx + 1
            FirstHit = False
        Loop While SearchState <> 1

        ' *************************************************************************************************
        ' * Update database-version in label
        ' *************************************************************************************************
        Dim DatNam As String, MaxRecNum, DatVersIx, Version As Short

        DatNam = ""
        ' The label is built from what this call leaves in DatNam and MaxRecNum, plus RecIx, the
        ' count of lines added in both passes. For example, "3", 500 and 7 lines give "V3/500.7".
        DLLObj.MHeiligeInfo(DatNam, MaxRecNum, DatVersIx, Version)
        L_VersTxt.Text = "V" & DatNam & "/" & MaxRecNum.ToString & "." & RecIx.ToString
    End Sub
    Private Sub LB_SuchErgeb_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_SuchErgeb.SelectedIndexChanged
        ' ************************************************************************************************************
        ' * Name selected in list-box → Display associated informations within Bemerk Text box.
        ' ************************************************************************************************************
        Dim ZeilIx As Short, Bemerk As String
        Bemerk = ""
        ZeilIx = LB_SuchErgeb.SelectedIndex
        ' SelectedIndex is -1 when nothing is selected, for example after the list is cleared for
        ' a new search.
        If ZeilIx < 0 Then Exit Sub
        ' This overwrites the shared field Zeile, which the search also uses while building lines.
        Zeile = LB_SuchErgeb.Items(ZeilIx).ToString
        OnClick_Heiligenzeile(1, Zeile, Bemerk)
        TB_Bemerk.Text = Bemerk
    End Sub

    Private Sub TB_NameIn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_Name.MouseHover
        ' ************************************************************************************************
        ' * If mouse is staying for a second longer within the name in textbox then display a hint.
        ' ************************************************************************************************
        If ShowHint Then
            ' The hint is attached to the main form's ToolTip component, and only while ShowHint
            ' is set.
            MainForm.T_ToolTip.SetToolTip(Me.TB_Name, Hint_SearchName)
        End If
    End Sub

    Private Sub HeiligSrch_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' *****************************************************************************************************
        ' * Output form texts (only in Shown-handler works – do not instert it into the form_intialize!!
        ' *****************************************************************************************************
        L_Header.Text = HS_Header
        L_Bemerk2.Text = HS_Bemerk
        L_NameIn.Text = HS_Suchbegr
        LB_SuchErgeb.BackColor = TxtBoxOutColor
        TB_Bemerk.BackColor = TxtBoxOutHColor

        ' Input for Name(s) and Place
        TB_Name.BackColor = Color.White
        ' The name box gets focus so the user can type a search term straight away.
        TB_Name.Focus()
    End Sub
End Class

' Shows a window that lists the entries of one chosen month, read one at a time from a DLL object,
' either in calendar order or sorted by name. The month list, the two sort buttons and the
' selection handlers all go through the form-level field ListArt, where 3 means calendar and 1
' means alphabetical, and through MonatSelect, which holds the zero-based month. KalenderListe and
' AlphaListe share the entry fields that each MHeiligeTagesH call fills before the line is
' formatted and added. Selecting a line passes its text to OnClick_Heiligenzeile for the remark
' box, and the menu item copies the whole list with a heading that matches the current order.
Option Explicit On

Imports System.Array
Imports System.Runtime.InteropServices.Marshal
Public Class HeiligenKal

#Region "Vereinbarungen"
#Region "Form Data"
    Public ReadOnly HeiligenKalVers As String = "1.20"
    ''' <summary>
    ''' Declared As Object, so the DLL's members are resolved at run time by name.
    ''' </summary>
    Dim DLLObj As Object = New HeiligeLexDLL.HeiligeLexDLL.HeiligeLexFunc
#End Region
#Region "Globals"

    ''' <summary>
    ''' Zero-based month index from 0 to 11, matching both the order of LB_Monate and the Monix
    ''' argument passed to the DLL.
    ''' </summary>
    Dim MonatSelect As Short

    Dim Vers As String
    ''' <summary>
    ''' These fields receive the data of the current entry from MHeiligeTagesH and are reused for
    ''' every entry and every rebuild.
    ''' </summary>
    Dim Resu, SlctHeilZ As Short
    Dim NEntries As Short
    Dim StrL As Short
    Dim MaxStr As Short
    Dim AddName2 As String
    Dim NameStr, Zeile, BiOut As String
    Dim Ausw, Monix As Short
    Dim Ix As Short
    Dim HName As String
    Dim HName2 As String
    Dim HNameL As String
    Dim DatBis As String
    Dim NeuDat As String
    Dim Ubique As String
    Dim Btm As String
    Dim HTag As String
    Dim HMonat As String
    Dim HBemerk As String
    Dim SuchName As String
    Dim HeilLine As String
    Dim Mo As Byte
    Dim ListArt As Byte

    ''' <summary>
    ''' Padding width for the name column; AlphaListe pads one column wider than KalenderListe.
    ''' </summary>
    Dim MaxNameStr As Short = 34
    ''' <summary>
    ''' Appended between the formatted part and the name and remark part of every line in both list
    ''' builders.
    ''' </summary>
    Dim Blnks20 As String = "                                        $"
#End Region
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Start von Heiligen-Kal"
    Private Sub HeiligenKal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Text = HK_FormId & " V" & HeiligenKalVers
        Icon = My.Resources.Wappen
        Dim LfdIx As Short
        'Listenaufbau Monate
        For LfdIx = 0 To 11
            LB_Monate.Items.Add(C_MonatsNameL(LfdIx))
        Next
        Dim LfdMonat As Integer = Date.Today.Month
        ' ListArt must be set before SelectedIndex, because setting the index raises
        ' SelectedIndexChanged, which builds the list according to ListArt.
        ListArt = 3
        MonatSelect = CShort(LfdMonat - 1)
        LB_Monate.SelectedIndex = MonatSelect
        ' With large fonts the entry list loses 8 pixels of width and the month list grows by half
        ' its height, using integer division.
        If LargeFont = True Then
            LB_HeiligenLBox.Size = New Size(LB_HeiligenLBox.Size.Width - 8, LB_HeiligenLBox.Size.Height)
            LB_Monate.Size = New Size(LB_Monate.Size.Width, LB_Monate.Size.Height + LB_Monate.Size.Height \ 2)
        End If
    End Sub
#End Region


#Region "Auswahl Monat"
    Private Sub MonateLBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles LB_Monate.SelectedIndexChanged
        MonatSelect = CShort(LB_Monate.SelectedIndex)
        TB_Bemerkungen.Text = ""
        ' A ListArt other than 1 or 3 leaves the list unchanged.
        If ListArt = 3 Then KalenderListe()
        If ListArt = 1 Then AlphaListe()
        Exit Sub
    End Sub
#End Region
#Region "Listenaufbau Alpha"
    Private Sub AlphaListe()
        Monix = MonatSelect
        Ausw = 0
        Ix = 0
        LB_HeiligenLBox.Items.Clear()
        ' Sorted is switched on here, so lines are ordered by their full text, which starts with
        ' the padded name.
        LB_HeiligenLBox.Sorted = True
        DLLObj.MHeiligeInfo(Vers, NEntries, StrL, MaxStr)
        L_Info.Text = "V" & Vers & "/" & CStr(NEntries) & "." & DLLObj.MHeiligeMonatsZeilen(MonatSelect)
        ' Ix counts entries from 0. A result of 0 delivers an entry, 1 ends the month, and any
        ' other value is reported through InternErr before the loop moves on to the next Ix.
        Do
            With Me
                .Resu = CShort(DLLObj.MHeiligeTagesH(Ausw, Monix, Ix, HName, NeuDat, DatBis, Ubique, Btm, HTag, HMonat, _
                                                    HName2, HNameL, HBemerk, SuchName))
                If Resu = 0 Then
                    Zeile = ""
                    Dim CNoOfChars As Short = CShort(HName.Length)
                    Dim IW As Short
                    Zeile = " " & HName         'Heilige/-r Name
                    ' For a name of length n this adds 35 - n blanks, so " " plus the name fills
                    ' 36 characters. For example, 30 characters get 5 blanks; names of 35 or more
                    ' characters get none.
                    For IW = CShort(CNoOfChars + 1) To MaxNameStr + 1
                        Zeile = Zeile & " "
                    Next
                    ' A one-digit day gets an extra blank, so days stay aligned.
                    If HTag.Length = 1 Then Zeile = Zeile & " "
                    Try
                        ' If the conversion fails, Mo keeps the value from the previous entry,
                        ' which is 0 before any entry has set it, and the range check below then
                        ' reports it as well.
                        Mo = CByte(HMonat)
                    Catch e As Exception
                        InternErr(Me, C_Err01, C_Err02, HK_Err04, False)
                    End Try
                    If Mo <= 0 Or Mo > 12 Then
                        InternErr(Me, C_Err01, C_Err02, HK_Err05, False)
                    End If
                    'Bestimme Ubi oder Buchtag
                    BtmIns(ListArt, Mo, Btm, Ubique, HTag, DatBis, NeuDat, NameStr, BiOut, Zeile, Me)
                    AddName2 = HNameL
                    ' A non-empty name is wrapped in brackets with a trailing blank; an empty name
                    ' adds nothing.
                    If AddName2 <> "" Then AddName2 = "[" & HNameL & "] "
                    Zeile = Zeile & Blnks20 & AddName2 & HBemerk
                    LB_HeiligenLBox.Items.Add(Zeile)
                ElseIf Resu = 1 Then
                    Exit Do
                Else
                    InternErr(Me, C_Err01, C_Err02, HK_Err06, False)
                End If
                Ix += 1S
            End With
        Loop

    End Sub
#End Region
#Region "Listenaufbau Kalender"
    Private Sub KalenderListe()
        Monix = MonatSelect
        Ausw = 0
        Ix = 0
        LB_HeiligenLBox.Items.Clear()
        ' Sorting stays off, so lines appear in the order the DLL delivers them.
        LB_HeiligenLBox.Sorted = False
        DLLObj.MHeiligeInfo(Vers, NEntries, StrL, MaxStr)
        L_Info.Text = "V" & Vers & "/" & NEntries.ToString & "." & DLLObj.MHeiligeMonatsZeilen(MonatSelect)

        Do
            With Me
                .Resu = CShort(DLLObj.MHeiligeTagesH(Ausw, Monix, Ix, HName, NeuDat, DatBis, Ubique, Btm, HTag, HMonat, _
                                                     HName2, HNameL, HBemerk, SuchName))
                If Resu = 0 Then
                    Zeile = ""
                    If HTag.Length = 1 Then Zeile = Zeile & " "
                    Try
                        Mo = CByte(HMonat)
                    Catch e As Exception
                        InternErr(Me, C_Err01, C_Err02, HK_Err03, False)
                    End Try
                    If Mo <= 0 Or Mo > 12 Then
                        InternErr(Me, C_Err01, C_Err02, HK_Err02, False)
                    End If
                    ' For HTag "5" and Mo 3 this gives "  5. " followed by C_MonatsNameK(2). The
                    ' extra leading blank keeps two-digit days aligned.
                    Zeile = " " & Zeile & HTag & ". " & C_MonatsNameK(Mo - 1)  'Datum
                    NameStr = HName
                    Dim IW As Short
                    Dim CNoOfChars As Short = CShort(NameStr.Length)
                    ' Pads the name with blanks to MaxNameStr characters. For example, 30
                    ' characters get 4 blanks; longer names are left unchanged.
                    For IW = CShort(CNoOfChars + 1) To MaxNameStr
                        NameStr = NameStr & " "
                    Next
                    'Bestimme Ubi oder Buchtag
                    BtmIns(ListArt, Mo, Btm, Ubique, HTag, DatBis, NeuDat, NameStr, BiOut, Zeile, Me)
                    AddName2 = HNameL
                    If AddName2 <> "" Then AddName2 = "[" & HNameL & "] "
                    Zeile = Zeile & Blnks20 & AddName2 & HBemerk
                    LB_HeiligenLBox.Items.Add(Zeile)
                ElseIf Resu = 1 Then
                    Exit Do
                Else
                    InternErr(Me, C_Err01, C_Err02, HK_Err01, False)
                End If
                Ix += 1S
            End With

        Loop

    End Sub
#End Region
#Region "Auswahl Heiligenzeile"
    Private Sub LB_HeiligenLBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles LB_HeiligenLBox.SelectedIndexChanged
        Dim Bemerkung As String = ""
        Dim SelectIx As Short = CShort(LB_HeiligenLBox.SelectedIndex)
        ' SelectedIndex is -1 when nothing is selected, for example after Items.Clear during a
        ' rebuild.
        If SelectIx < 0 Then Exit Sub
        HeilLine = LB_HeiligenLBox.Items(SelectIx).ToString
        ' OnClick_Heiligenzeile receives ListArt with the raw line text and returns the remark
        ' through Bemerkung.
        OnClick_Heiligenzeile(ListArt, HeilLine, Bemerkung)
        TB_Bemerkungen.Text = Bemerkung
        Exit Sub
    End Sub
#End Region

#Region "Sortierung nach Datum (Kalender)"
    Private Sub BN_DatSort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BN_DatSort.Click
        ListArt = 3
        TB_Bemerkungen.Text = ""
        ' Button colours show which order is active; the Shown handler starts with the date button
        ' highlighted, matching the ListArt set on load.
        BN_NamSort.BackColor = BtnOffColor
        BN_DatSort.BackColor = BtnOnColor
        KalenderListe()
    End Sub
#End Region
#Region "Sortierung nach Namen (Alphabetisch)"
    Private Sub BN_NamSort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BN_NamSort.Click
        ListArt = 1
        TB_Bemerkungen.Text = ""
        BN_DatSort.BackColor = BtnOffColor
        BN_NamSort.BackColor = BtnOnColor
        AlphaListe()
    End Sub
#End Region

    ''' <summary>
    ''' Captions and colours are set on Shown, after Load has already built the first list.
    ''' </summary>
    Private Sub HeiligenKal_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        L_Header.Text = HK_Header
        L_Bemerk.Text = HK_Bemerk
        BN_DatSort.Text = HK_RaBtnK
        BN_NamSort.Text = HK_RaBtnA
        LB_HeiligenLBox.BackColor = TxtBoxOutColor
        TB_Bemerkungen.BackColor = TxtBoxOutHColor
        LB_Monate.BackColor = TxtBoxInpColor
        BN_DatSort.BackColor = BtnOnColor
        BN_NamSort.BackColor = BtnOffColor
        LB_Monate.Focus()
    End Sub
#Region "In die Zwischenablage kopieren"
    Private Sub InDieZwischenablageKopierenToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                                   ByVal e As System.EventArgs) _
                                                                   Handles InDieZwischenablageKopierenToolStripMenuItem.Click
        Dim s1 = "Heiligen des Monats " & C_MonatsNameL(MonatSelect) & " (chronologisch)"
        Dim s2 = "Heiligen des Monats " & C_MonatsNameL(MonatSelect) & " (in alphabetischer Reihenfolge)"
        Dim sHead As String
        sHead = s1
        ' The heading follows ListArt, so it matches the order currently shown in the list.
        If ListArt = 1 Then
            sHead = s2
        End If
        myCopyClipBoard(LB_HeiligenLBox, ListArt, sHead)
    End Sub
#End Region

End Class

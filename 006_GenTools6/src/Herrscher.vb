' A form that reads categories and their entries from a late-bound lexicon object and shows them
' as fixed-width text rows. Loading fills the category list with one name per table, then selects
' the first category. That selection triggers the builder for the current ListArt. HerrscherListe1
' builds the chronological layout with the date first. Herrscherliste2 puts the label first and
' lets the ListBox sort the rows. Each row may end in a "$" marker followed by a remark, which the
' name list's selection handler shows in TB_Bemerk. The context menu copies the current list with
' a matching title.
Imports HerrschLexDLL.HerrschLexDLL
Imports M0Common

Public Class Herrscher
    Public ReadOnly HerrscherVers As String = "1.21"
    ''' <summary>
    ''' Declared As Object, so every member call below is late-bound and resolved at run time;
    ''' output values come back through the arguments.
    ''' </summary>
    Private DLLObj As Object = New HerrschLexFunc()
    ''' <summary>
    ''' HerrschTypSelect is the category index passed to every table call. ListArt is 1 for the
    ''' chronological layout and 2 for the sorted layout.
    ''' </summary>
    Private HerrschTypSelect, ListArt As Int16
    Private MHerrschVer As String
    Private TotalEntrs As Int16     ' Gesamtzahl der Versionseinträge

    Dim HerrschType As String
    ''' <summary>
    ''' The trailing "$" separates a row's display text from its remark, and the name list's
    ''' selection handler splits rows on it.
    ''' </summary>
    Dim Blnks20 As String = "                                        $"

    '---------------------------------------------------------------------------

    Private Sub Herrscher_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim z1 As Int16, HerrschTyp As String = ""

        Me.Icon = My.Resources.Wappen
        Me.Text = HE_FormId & " V" & HerrscherVers
        ' One category name is fetched per table index, from 0 up to the table count minus one.
        For z1 = 0 To DLLObj.MAnzHerrschTabs - 1
            DLLObj.MHerrscherBez(z1, HerrschTyp)
            LB_HerrschKategorie.Items.Add(HerrschTyp)
        Next
        DLLObj.MHerrscherVersion(MHerrschVer, TotalEntrs)
        L_VersEntrs.Text = "V." & MHerrschVer & "/" & CStr(TotalEntrs)
        ' ListArt must be set before SelectedIndex changes, because that change fires the category
        ' handler, which picks the list builder from ListArt.
        ListArt = 1
        LB_HerrschKategorie.SelectedIndex = 0
    End Sub

    '---------------------------------------------------------------------------

    Private Sub LB_HerrschKategorie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_HerrschKategorie.SelectedIndexChanged
        ' Rebuilds the name list in the currently chosen layout whenever another category is
        ' picked.
        HerrschTypSelect = CType(LB_HerrschKategorie.SelectedIndex, Int16)
        TB_Bemerk.Text = ""
        If ListArt = 1 Then
            HerrscherListe1()
        Else
            Herrscherliste2()
        End If
    End Sub

    Private Sub HerrscherListe1()
        Dim HerrscherVers As Int16, HerrscherBem As String, HerrscherJahr As String,
            HerrscherMon1, HerrscherMon2, HerrscherNam, HerrscherBez, HerrscherQuelle As String,
            HerrscherZusatz1, HerrscherZusatz2 As String,
            n1, n2, n3 As Int16, HMonat As Byte, HMCode As Char, LCount As Int16

        ' The category's version is added to the label, giving the form "V.<overall
        ' version>/<total entries>.<category version>".
        DLLObj.MHerrscherTabItems(HerrschTypSelect, HerrscherVers)
        L_VersEntrs.Text = "V." & MHerrschVer & "/" & CStr(TotalEntrs) & "." & CStr(HerrscherVers)
        DLLObj.MHerrscherBez(HerrschTypSelect, HerrschType)
        L_HerrschType.Text = HerrschType
        LB_HerrschNamen.Items.Clear()
        TB_Bemerk.Text = ""
        ' Sorting stays off so rows keep the order in which the table returns them.
        LB_HerrschNamen.Sorted = False
        DLLObj.MHerrscherTabItems(HerrschTypSelect, LCount)
        ' With LCount zero the range 0 to -1 is empty and the list stays blank.
        For n2 = 0 To CInt(LCount - 1)
            Dim HerrscherName As String = ""
            HerrscherNam = "" : HerrscherBez = "" : HerrscherMon1 = "" : HerrscherMon2 = "" : HerrscherJahr = ""
            HerrscherZusatz1 = "" : HerrscherBem = "" : HerrscherQuelle = "" : HerrscherZusatz2 = ""
            ' The called method fills the label, source, start month, year, end month, name, two
            ' extra fields and the remark by reference; a negative result is reported as an error.
            n1 = DLLObj.MHerrscherGetItems(HerrschTypSelect, n2, HerrscherBez, HerrscherQuelle,
                HerrscherMon1, HerrscherJahr, HerrscherMon2, HerrscherNam,
                HerrscherZusatz1, HerrscherBem, HerrscherZusatz2)

            If (n1) < 0 Then
                InternErr(Me, C_Err01, C_Err02, HE_Err00, False)
            End If

            ' A missing start month is replaced by four spaces so the year column still lines up.
            If HerrscherMon1 = "" Then
                HerrscherName += "    "
            Else
                Try
                    HMonat = CByte(HerrscherMon1)
                Catch
                    InternErr(Me, C_Err01.ToString, C_Err02.ToString, HE_Err01, False)
                End Try
                ' Months outside 1 to 12 are reported, and each check uses its own error code.
                If HMonat <= 0 Or HMonat > 12 Then
                    InternErr(Me, C_Err01, C_Err02, HE_Err02, False)
                End If
                HMCode = "."c
                ' Month 5 is followed by a space instead of a period; every other month gets a
                ' period after its short name.
                If HMonat = 5 Then HMCode = " "c
                HerrscherName += C_MonatsNameK(HMonat - 1).ToString & CStr(HMCode)
            End If
            ' A three-digit year gets one leading space to match four-digit years, so "800"
            ' becomes " 800".
            If HerrscherJahr.Length = 3 Then
                HerrscherJahr = " " & HerrscherJahr
            End If
            HerrscherName += HerrscherJahr & "-"
            If Not HerrscherMon2 = "" Then
                Try
                    HMonat = CByte(HerrscherMon2)
                Catch
                    InternErr(Me, C_Err01, C_Err02, HE_Err03, False)
                End Try
                If HMonat <= 0 Or HMonat > 12 Then
                    InternErr(Me, C_Err01, C_Err02, HE_Err04, False)
                End If
                HMCode = "."c
                If HMonat = 5 Then HMCode = " "c
                HerrscherName += C_MonatsNameK(HMonat - 1) & CStr(HMCode)
            End If

            HerrscherName += HerrscherNam

            ' Pads the date and name part to 17 characters; a part already 17 or longer gets no
            ' padding.
            n1 = CByte(HerrscherName.Length)
            For n3 = CByte(n1 + 1) To 17
                HerrscherName += " "
            Next

            ' Pads the label to 20 characters, for example a length of 7 runs n3 from 8 to 20 and
            ' adds 13 spaces.
            n1 = CByte(HerrscherBez.Length)
            For n3 = CByte(n1 + 1) To 20
                HerrscherBez += " "
            Next

            HerrscherName = HerrscherName & " " & HerrscherBez
            If Not HerrscherQuelle = "" Then
                ' A source, when present, is appended in square brackets after the padded label.
                HerrscherName = HerrscherName & "[" & HerrscherQuelle & "]"
            End If

            If Not HerrscherBem = "" Then
                ' Blnks20 puts blank space and the "$" marker between the visible row and its
                ' remark.
                HerrscherName = HerrscherName & Blnks20 & HerrscherBem
            End If
            LB_HerrschNamen.Items.Add(HerrscherName)
        Next
    End Sub

    Private Sub Herrscherliste2()
        Dim HerrscherVers As Int16, HerrscherBem As String, HerrscherJahr As String,
            HerrscherMon1, HerrscherMon2, HerrscherNam, HerrscherBez, HerrscherQuelle As String,
            HerrscherZusatz1, HerrscherZusatz2 As String,
            n1, n2, n3, n4 As Int16, HMonat As Byte, HMCode As Char, LCount As Int16

        DLLObj.MHerrscherTabItems(HerrschTypSelect, HerrscherVers)
        L_VersEntrs.Text = "V." & MHerrschVer & "/" & CStr(TotalEntrs) & "." & CStr(HerrscherVers)
        DLLObj.MHerrscherBez(HerrschTypSelect, HerrschType)
        L_HerrschType.Text = HerrschType
        LB_HerrschNamen.Items.Clear()
        TB_Bemerk.Text = ""
        ' With Sorted on, the ListBox orders rows by their whole text, which here begins with the
        ' padded label, so entries sort by label.
        LB_HerrschNamen.Sorted = True
        DLLObj.MHerrscherTabItems(HerrschTypSelect, LCount)
        For n2 = 0 To CInt(LCount - 1)
            Dim HerrscherName As String = ""
            HerrscherNam = "" : HerrscherBez = "" : HerrscherMon1 = "" : HerrscherMon2 = "" : HerrscherJahr = ""
            HerrscherZusatz1 = "" : HerrscherBem = "" : HerrscherQuelle = "" : HerrscherZusatz2 = ""
            n1 = DLLObj.MHerrscherGetItems(HerrschTypSelect, n2, HerrscherBez, HerrscherQuelle,
                HerrscherMon1, HerrscherJahr, HerrscherMon2, HerrscherNam,
                HerrscherZusatz1, HerrscherBem, HerrscherZusatz2)

            If n1 < 0 Then
                InternErr(Me, C_Err01, C_Err02, HE_Err00, False)
            End If

            n1 = CByte(HerrscherBez.Length)
            For n3 = CByte(n1 + 1) To 20
                HerrscherBez += " "
            Next
            ' The label comes first in this layout so that it drives the sort order.
            HerrscherName = HerrscherBez

            If Not HerrscherQuelle = "" Then
                HerrscherName = HerrscherName & "[" & HerrscherQuelle & "]  "
            End If
            ' Label and optional source are padded to 54 characters before the date begins.
            n4 = CByte(HerrscherName.Length)
            For n3 = CByte(n4 + 1) To 54
                HerrscherName += " "
            Next

            If HerrscherMon1 = "" Then
                HerrscherName += "    "
            Else
                Try
                    HMonat = CByte(HerrscherMon1)
                Catch
                    InternErr(Me, C_Err01.ToString, C_Err02.ToString, HE_Err01, False)
                End Try
                If HMonat <= 0 Or HMonat > 12 Then
                    InternErr(Me, C_Err01, C_Err02, HE_Err02, False)
                End If
                HMCode = "."c
                If HMonat = 5 Then HMCode = " "c
                HerrscherName += C_MonatsNameK(HMonat - 1).ToString & CStr(HMCode)
            End If

            If HerrscherJahr.Length = 3 Then
                HerrscherJahr = " " & HerrscherJahr
            End If
            HerrscherName += HerrscherJahr & "-"

            If Not HerrscherMon2 = "" Then
                Try
                    HMonat = CByte(HerrscherMon2)
                Catch
                    InternErr(Me, C_Err01, C_Err02, HE_Err03, False)
                End Try
                If HMonat <= 0 Or HMonat > 12 Then
                    InternErr(Me, C_Err01, C_Err02, HE_Err04, False)
                End If
                HMCode = "."c
                If HMonat = 5 Then HMCode = " "c
                HerrscherName += C_MonatsNameK(HMonat - 1) & CStr(HMCode)
            End If

            HerrscherName += HerrscherNam

            n1 = CByte(HerrscherName.Length)
            For n3 = CByte(n1 + 1) To 17
                HerrscherName += " "
            Next

            ' A second fill pads the row further before the remark marker is added.
            For n3 = CByte(n1 + 1) To 77
                HerrscherName += " "
            Next

            If Not HerrscherBem = "" Then
                HerrscherName = HerrscherName & Blnks20 & HerrscherBem
            End If
            LB_HerrschNamen.Items.Add(HerrscherName)
        Next
    End Sub

    Private Sub LB_HerrschNamen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_HerrschNamen.SelectedIndexChanged
        Dim EDkt As String
        TB_Bemerk.Text = ""
        If LB_HerrschNamen.SelectedIndex < 0 Then Exit Sub
        EDkt = LB_HerrschNamen.Items(LB_HerrschNamen.SelectedIndex).ToString
        ' Only text after the first "$" is shown, and a row with no "$" leaves the remark box
        ' empty.
        If EDkt.IndexOf("$") > 0 Then
            EDkt = EDkt.Substring(EDkt.IndexOf("$") + 1)
            TB_Bemerk.Text = EDkt
        End If
    End Sub

    Private Sub BN_DatSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_DatSort.Click
        ' Switching layout also swaps the two button colours, so the highlighted button always
        ' matches ListArt.
        ListArt = 1
        TB_Bemerk.Text = ""
        BN_NamSort.BackColor = BtnOffColor
        BN_DatSort.BackColor = BtnOnColor
        HerrscherListe1()
    End Sub

    Private Sub BN_NamSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_NamSort.Click
        ListArt = 2
        TB_Bemerk.Text = ""
        BN_DatSort.BackColor = BtnOffColor
        BN_NamSort.BackColor = BtnOnColor
        Herrscherliste2()
    End Sub

    Private Sub Herrscher_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        L_HerrschBez.Text = HE_HerrschBez
        L_BemerkHdr.Text = HE_BemerkHdr
        L_Header.Text = HE_Header
        BN_NamSort.Text = HE_AListe
        BN_DatSort.Text = HE_CListe

        TB_Bemerk.BackColor = TxtBoxOutHColor
        LB_HerrschKategorie.BackColor = TxtBoxInpColor
        LB_HerrschNamen.BackColor = TxtBoxOutColor
        ' The chronological button starts highlighted, matching the ListArt value of 1 set during
        ' loading.
        BN_DatSort.BackColor = BtnOnColor
        BN_NamSort.BackColor = BtnOffColor
    End Sub

    Private Sub InDieZwischenablageKopierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InDieZwischenablageKopierenToolStripMenuItem.Click
        Dim HerrscherTyp As String = "", Titel As String, TitelC As String, TitelU As String
        DLLObj.MHerrscherBez(HerrschTypSelect, HerrscherTyp)
        TitelC = "Liste der " & HerrscherTyp & " (chronologisch)"
        TitelU = "Liste der " & HerrscherTyp & " (in alphabetischer Reihenfolge)"
        ' The copy title depends on the layout: the chronological title for ListArt 1, the
        ' alphabetical one for ListArt 2.
        Titel = TitelC
        If ListArt = 2 Then Titel = TitelU

        ' The list, the layout number as a byte and the title are passed together, so the copy
        ' reflects what is currently displayed.
        myCopyClipBoard(Me.LB_HerrschNamen, CByte(ListArt), Titel)
    End Sub
End Class

' Converts a value between two units of one category, with unit names and conversion factors
' supplied by DLLObj. Choosing a category fills the source and target lists, either in DLL order
' or, in sorted mode, alphabetically, with a hidden sorted list keeping each line's factor.
' Choosing a unit loads its factor and label into shared fields. Umrechnen then divides the two
' factors, truncates the quotient to the precision allowed by an assumed factor error, and
' multiplies the input by it. Every selection change, and every Enter in the input box, ends in a
' call to Umrechnen, which reads only those shared fields.
Option Explicit On

Public Class MassGew
    Public MassGewVers As String = "1.10"
    'Vers 1.10: Fehlermeldungen internationalisiert

    Dim DLLObj = New MassGewLexDLL.MassGewLexDLL.MassGewLexFunc
    ''' <summary>
    ''' Last valid unit index of the selected category (count minus 1), used as the loop bound by
    ''' both list builders.
    ''' </summary>
    Dim GMList_1 As Short
    ''' <summary>
    ''' Class-level counter reused by Load, the list builders, the selection handlers and Umrechnen.
    ''' </summary>
    Dim I As Short
    Dim J As Short
    Dim N As Short
    Dim SelKatIx As Short
    Dim SelVonIx As Short
    Dim SelNachIx As Short
    ''' <summary>
    ''' True in sorted mode, which decides whether factors are read from DLLObj by index or from
    ''' LB_MassTemp.
    ''' </summary>
    Dim MassSort As Boolean
    Dim WertIn As Double
    ''' <summary>
    ''' Hidden sorted list built in code, holding each "label - text" line with "|factor" appended,
    ''' so that in sorted mode a visible list index also finds the factor.
    ''' </summary>
    Dim LB_MassTemp As New System.Windows.Forms.ListBox

    Dim TextMass As String
    Dim NameMass As String
    Dim aStr As String
    Dim NachMassBez As String
    Dim VonMassBez As String
    Dim Z0, Z1 As String
    Dim Zeile As String
    Dim XMass1 As String
    Dim aString1, aString2 As String
    ''' <summary>
    ''' Factors of the selected target and source units, which stay 0 until a unit is selected;
    ''' Umrechnen shows nothing while either one is 0.
    ''' </summary>
    Dim URFNach As Double
    Dim URFVon As Double

    Private Sub MassGew_KeyPress(ByVal sender As Object, _
        ByVal e As KeyPressEventArgs) Handles Me.KeyPress
        ' The form consumes Enter unless BeepOn is set, while the conversion on Enter happens in
        ' TB_Input_KeyUp.
        If e.KeyChar = Convert.ToChar(Keys.Enter) AndAlso Not BeepOn Then
            e.Handled = True
        End If
    End Sub

    Private Sub MassGew_Load(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles Me.Load

        ' Only the form's own Load event runs this setup.
        If sender Is Me Then
            Me.Icon = My.Resources.Wappen
            Me.Text = MG_FormId & " V" & MassGewVers
            PB_Pfeil.Image = My.Resources.PfeilW
            LB_MassTemp.Items.Clear()
            LB_VonMass.Items.Clear()
            LB_NachMass.Items.Clear()
            LB_MassTemp.Visible = False
            LB_MassTemp.Sorted = True
            LB_VonMass.Sorted = False
            LB_NachMass.Sorted = False
            MassSort = False
            L_Fuss10.Visible = False
            L_Fuss12.Visible = False
            L_Fuss14.Visible = False
            L_Fuss16.Visible = False
            LB_Kategorie.Items.Clear()
            ' Categories are added in DLL order, so a list index is also the category index passed
            ' to DLLObj later.
            For I = 0 To DLLObj.MMassGewTabs - 1
                aString1 = ""
                aString2 = ""
                DLLObj.MMassGewAlle(I, aString1, aString2)
                LB_Kategorie.Items.Add(aString1)
            Next
            ' Selecting the first category fires LB_Kategorie_SelectedIndexChanged, which builds
            ' the unit lists and runs a first conversion; at least one category must exist.
            LB_Kategorie.SelectedIndex = 0
            L_Version.Text = MG_Vers & DLLObj.MassGewLexDLLVers()
        End If
    End Sub

    Private Sub LB_Kategorie_SelectedIndexChanged(ByVal sender _
            As System.Object, ByVal e As System.EventArgs) _
            Handles LB_Kategorie.SelectedIndexChanged

        SelKatIx = LB_Kategorie.SelectedIndex
        GMList_1 = DLLObj.MMassGewAnz(SelKatIx) - 1

        aString1 = "" : aString2 = ""
        DLLObj.MMassGewAlle(SelKatIx, aString1, aString2)
        ' The second out-parameter of MMassGewAlle becomes the group box caption.
        GB_Umrech.Text = aString2

        ' The lists are rebuilt in the current mode, since the mode buttons have already set the
        ' Sorted flags.
        If MassSort Then
            MassListAufbau()
        Else : RegioListAufbau()
        End If

        L_Fuss10.Visible = False
        L_Fuss12.Visible = False
        L_Fuss14.Visible = False
        L_Fuss16.Visible = False
        ' Selects the second unit as source and the first as target, and each selection fires its
        ' handler to load a factor and a label; the category needs at least two units.
        LB_VonMass.SelectedIndex = 1
        LB_NachMass.SelectedIndex = 0
        Umrechnen(1)
    End Sub

    Private Sub LB_VonMass_SelectedIndexChanged(ByVal sender _
            As System.Object, ByVal e As System.EventArgs) _
            Handles LB_VonMass.SelectedIndexChanged

        SelVonIx = LB_VonMass.SelectedIndex
        ' A list without a selection reports -1, and the previous factor is then kept.
        If SelVonIx < 0 Then Exit Sub
        If Not MassSort Then
            ' In DLL order the list index equals the unit index, so the factor and the label come
            ' straight from DLLObj.
            aStr = DLLObj.MMassGewGetItem(SelKatIx, SelVonIx, 2)
            ' Factors arrive with a point and are parsed with the invariant culture, so the
            ' current culture's decimal mark does not matter.
            aStr = aStr.Replace(",", ".")
            URFVon = Double.Parse(aStr, System.Globalization.CultureInfo.InvariantCulture)
            VonMassBez = DLLObj.MMassGewGetItem(SelKatIx, SelVonIx, 1)
        Else
            ' In sorted mode the factor is the text after the last "|" of the LB_MassTemp line at
            ' the same index, which relies on LB_MassTemp ordering its lines like the visible
            ' list.
            Zeile = LB_MassTemp.Items(SelVonIx).ToString
            I = CShort(Zeile.LastIndexOf("|"c))
            aStr = Zeile.Substring(I + 1, Zeile.Length - I - 1)
            aStr = aStr.Replace(",", ".")
            URFVon = Double.Parse(aStr, System.Globalization.CultureInfo.InvariantCulture)
            Zeile = LB_VonMass.Items(SelVonIx).ToString
            ' The label is the part before " - ": for "km - Kilometer", IndexOf("-") is 3 and
            ' Substring(0, 2) gives "km".
            I = CShort(Zeile.IndexOf("-"c))
            VonMassBez = Zeile.Substring(0, I - 1)
        End If
        Umrechnen(1)
    End Sub

    Private Sub LB_NachMass_SelectedIndexChanged(ByVal sender _
            As System.Object, ByVal e As System.EventArgs) _
            Handles LB_NachMass.SelectedIndexChanged

        SelNachIx = LB_NachMass.SelectedIndex
        If SelNachIx < 0 Then Exit Sub
        ' Mirrors the source handler and fills URFNach and NachMassBez.
        If Not MassSort Then
            aStr = DLLObj.MMassGewGetItem(SelKatIx, SelNachIx, 2)
            aStr = aStr.Replace(",", ".")
            URFNach = Double.Parse(aStr, System.Globalization.CultureInfo.InvariantCulture)
            NachMassBez = DLLObj.MMassGewGetItem(SelKatIx, SelNachIx, 1)
        Else
            Zeile = LB_MassTemp.Items(SelNachIx).ToString
            I = CShort(Zeile.LastIndexOf("|"c))
            aStr = Zeile.Substring(I + 1, Zeile.Length - I - 1)
            aStr = aStr.Replace(",", ".")
            URFNach = Double.Parse(aStr, System.Globalization.CultureInfo.InvariantCulture)
            Zeile = LB_NachMass.Items(SelNachIx).ToString
            I = CShort(Zeile.IndexOf("-"c))
            NachMassBez = Zeile.Substring(0, I - 1)
        End If
        Umrechnen(1)
    End Sub

    ''' <summary>
    ''' Builds the "label - text" lines in both lists and the factor-carrying copy in LB_MassTemp;
    ''' with LB_VonMass and LB_MassTemp sorted, their entries come out in matching alphabetical
    ''' order.
    ''' </summary>
    Private Sub MassListAufbau()

        LB_VonMass.Items.Clear()
        LB_NachMass.Items.Clear()
        LB_MassTemp.Items.Clear()
        XMass1 = DLLObj.MMassGewGetItem(SelKatIx, 0, 1)
        Me.Cursor = Cursors.WaitCursor
        For N = 0 To GMList_1
            TextMass = DLLObj.MMassGewGetItem(SelKatIx, N, 0)
            NameMass = DLLObj.MMassGewGetItem(SelKatIx, N, 1)
            Z1 = DLLObj.MMassGewGetItem(SelKatIx, N, 2)
            Zeile = NameMass & " - " & TextMass
            LB_VonMass.Items.Add(Zeile)
            LB_MassTemp.Items.Add(Zeile & "|" & Z1)
        Next
        ' LB_NachMass takes the already sorted items of LB_VonMass as they stand, so its indexes
        ' match LB_VonMass and LB_MassTemp.
        LB_NachMass.Sorted = False
        LB_NachMass.Items.AddRange(LB_VonMass.Items)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Fills both lists in DLL order as " text [label]", so each selected index maps directly to a
    ''' DLLObj unit index and LB_MassTemp is not needed.
    ''' </summary>
    Private Sub RegioListAufbau()

        LB_VonMass.Items.Clear()
        LB_NachMass.Items.Clear()
        XMass1 = DLLObj.MMassGewGetItem(SelKatIx, 0, 1)
        For I = 0 To GMList_1
            LB_VonMass.Items.Add(" " & _
            DLLObj.MMassGewGetItem(SelKatIx, I, 0) & " [" & _
            DLLObj.MMassGewGetItem(SelKatIx, I, 1) & "]")
            LB_NachMass.Items.Add(" " & _
            DLLObj.MMassGewGetItem(SelKatIx, I, 0) & " [" & _
            DLLObj.MMassGewGetItem(SelKatIx, I, 1) & "]")
        Next
    End Sub

    Private Sub BN_Regio_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles BN_Regio.Click
        MassSort = False
        ' Sorted is switched off before rebuilding, so the cleared and refilled lists keep the DLL
        ' order.
        LB_VonMass.Sorted = False
        LB_NachMass.Sorted = False
        RegioListAufbau()
        BN_Regio.BackColor = BtnOnColor
        BN_Masse.BackColor = BtnOffColor
        ' Selecting index 0 in both lists fires their handlers, and with the same unit on both
        ' sides the factor is 1.
        LB_VonMass.SelectedIndex = 0
        LB_NachMass.SelectedIndex = 0
    End Sub

    Private Sub BN_Masse_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles BN_Masse.Click
        MassSort = True
        ' Setting Sorted before MassListAufbau makes each ListBox insert every added line in
        ' sorted order.
        LB_VonMass.Sorted = True
        LB_NachMass.Sorted = True
        MassListAufbau()
        BN_Regio.BackColor = BtnOffColor
        BN_Masse.BackColor = BtnOnColor
        LB_VonMass.SelectedIndex = 0
        LB_NachMass.SelectedIndex = 0
    End Sub

    Private Sub TB_Input_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
              Handles TB_Input.KeyUp

        ' Only Enter converts. Any other key clears the error state.
        If Not e.KeyValue = Keys.Enter Then
            TB_Input.BackColor = Color.White
            L_Status.BackColor = SystemColors.Control
            L_Status.Text = ""
            Exit Sub
        End If
        aStr = TB_Input.Text
        ' Both comma and point are accepted as the decimal mark, so "2,5" is parsed as 2.5.
        aStr = aStr.Replace(",", ".")
        Try
            WertIn = Double.Parse(aStr, System.Globalization.CultureInfo.InvariantCulture)
            Umrechnen(WertIn)
            TB_Input.BackColor = TxtBoxInpColor
        Catch
            ' Any exception from parsing or converting shows an error in L_Status, and the
            ' previous results stay.
            UserErr(L_Status, C_ErrInp, C_Err16, 0)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Converts WertIn from the source unit to the target unit through QuotUrf = URFVon / URFNach,
    ''' then shows the result, the factor and the unit labels and writes WertIn back to TB_Input.
    ''' </summary>
    Private Sub Umrechnen(ByVal WertIn As Double)

        Dim URFErr As Double
        Dim ErrExp As String
        Dim StrExponent, StrVorzeichen As String
        Dim WertOut As Double
        Dim QuotUrf As Double
        Dim IntDiv As Long
        Dim Ruten() As Short = {10, 12, 14, 16}
        ' Relative error assumed for each factor.
        Dim eps As Double = 1.0E-4

        TB_Result.Text = ""
        TB_UFaktor.Text = ""
        ' For category index 10 with any source unit but the first, four extra labels show URFVon
        ' divided by 10, 12, 14 and 16, times 100; for example, URFVon 4 gives "Rute/16 = 25.00
        ' [cm]".
        If SelKatIx = 10 AndAlso SelVonIx > 0 Then
            L_Fuss10.Visible = True
            L_Fuss12.Visible = True
            L_Fuss14.Visible = True
            L_Fuss16.Visible = True
            L_Fuss10.Text = "Rute/" & Ruten(0).ToString _
                          & " = " & Format(URFVon / Ruten(0) * 100, "##.00") & " [cm]"
            L_Fuss12.Text = "Rute/" & Ruten(1).ToString _
                          & " = " & Format(URFVon / Ruten(1) * 100, "##.00") & " [cm]"
            L_Fuss14.Text = "Rute/" & Ruten(2).ToString _
                          & " = " & Format(URFVon / Ruten(2) * 100, "##.00") & " [cm]"
            L_Fuss16.Text = "Rute/" & Ruten(3).ToString _
                          & " = " & Format(URFVon / Ruten(3) * 100, "##.00") & " [cm]"
        End If

        ' A zero factor, as before any unit is selected, would divide by zero, so the result boxes
        ' are left empty.
        If URFVon = 0 Or URFNach = 0 Then Exit Sub
        QuotUrf = URFVon / URFNach
        'Fehlerverfolgung
        If QuotUrf > 9999999999 Then
            InternErr(Me, C_Err01, C_Err02, "MassGew", False)
        End If

        ' Both terms reduce to eps * URFVon / URFNach, so URFErr is 2 * eps times the quotient,
        ' about 0.0002 of it.
        URFErr = Math.Abs(eps * URFVon / URFNach) + _
                 Math.Abs(eps * URFNach / (URFNach * URFNach) * URFVon)
        ' Format "E" yields a mantissa, "E", the exponent sign and three exponent digits, as in
        ' "6.561680E-004", and the sign and digits are cut out by position.
        ErrExp = Format(URFErr, "E")
        StrExponent = ErrExp.Substring(ErrExp.IndexOf("E") + 2, 3)
        StrVorzeichen = ErrExp.Substring(ErrExp.IndexOf("E") + 1, 1)
        ' A negative exponent n truncates QuotUrf to n decimals: URFVon 1 and URFNach 0.3048 give
        ' 3.2808399 and an error of 6.56E-004, so IntDiv is 10000, 32808.399 is cut to 32808, and
        ' the shown factor is 3.2808.
        If StrVorzeichen = "-" Then
            IntDiv = 1 : For I = 0 To CShort(StrExponent) - 1
                IntDiv = IntDiv * 10
            Next
            QuotUrf = QuotUrf * IntDiv
            QuotUrf = Fix(QuotUrf) / IntDiv
        Else
            ' A zero or positive exponent means the error is at least 1, so only the integer part
            ' is kept: a quotient of 12345.67 has an error of 2.47 ("E+000") and becomes 12345.
            QuotUrf = Fix(QuotUrf)
        End If

        ' The input is multiplied by the truncated quotient, so the result carries the same cut
        ' precision.
        WertOut = WertIn * QuotUrf
        'Fehlerverfolgung
        If WertOut > 9999999999 Then
            InternErr(Me, C_Err01, C_Err02, "MassGew", False)
        End If

        ' Up to six decimals are shown, without thousands separators.
        TB_UFaktor.Text = Format(QuotUrf, "#####0.######")
        TB_Result.Text = Format(WertOut, "#####0.######")
        L_MEVon.Text = "[" & VonMassBez & "]"
        L_MENach.Text = "[" & NachMassBez & "]"
        ' The value is written back with the current culture's ToString, so the decimal mark shown
        ' follows that culture, not the one typed.
        TB_Input.Text = WertIn.ToString

    End Sub

    Private Sub TB_Input_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
          Handles TB_Input.MouseClick
        TB_Input.BackColor = Color.White
        TB_Input.Focus()
    End Sub

    Private Sub TB_Input_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_Input.MouseHover
        If ShowHint = True Then
            My.Forms.MainForm.T_ToolTip.SetToolTip(TB_Input, Hint_DeziZahl)
        End If
    End Sub

    ''' <summary>
    ''' Runs after Load: captions and colors are applied, then Umrechnen(1) recomputes for the
    ''' selections made during Load and replaces the texts just put into TB_Result and TB_UFaktor.
    ''' </summary>
    Private Sub MassGew_Shown(ByVal sender As Object, e As System.EventArgs) Handles Me.Shown
        '[FormText]
        L_Header.Text = MG_Header
        L_Kategorie.Text = MG_Kategorie
        L_VonMass.Text = MG_VonMass
        L_NachMass.Text = MG_NachMass
        GB_Sortierung.Text = MG_Sortierung
        BN_Regio.Text = MG_Regional
        BN_Masse.Text = MG_Masse
        L_Eingabe.Text = MG_Eingabe
        TB_Result.Text = MG_Result
        TB_UFaktor.Text = MG_UFaktor
        '[Colors]
        LB_Kategorie.BackColor = TxtBoxInpColor
        LB_VonMass.BackColor = TxtBoxInpColor
        LB_NachMass.BackColor = TxtBoxInpColor
        BN_Regio.BackColor = BtnOnColor
        BN_Masse.BackColor = BtnOffColor
        TB_Input.BackColor = TxtBoxInpColor
        TB_Result.BackColor = TxtBoxOutColor
        TB_UFaktor.BackColor = TxtBoxOutHColor
        LB_Kategorie.Focus()
        Umrechnen(1)

    End Sub
End Class

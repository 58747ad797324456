Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.FileIO.FileSystem

Public Class AltDeu
    ''' <summary>
    ''' Declared as Object, so MGetAltDeu and the other calls are late bound and only resolved at
    ''' run time.
    ''' </summary>
    Dim DLLObj As Object = New AltDeuLexDLL.AltDeuLexDLL.AltDeuLexFunc()

    Public ReadOnly AltDeuVers As String = "1.10"                  'Version of Form

    Private NameIO As Boolean
    Private IxAlt As Int16
    Private IxHeut As Int16

    Private Sub AltDeu_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Fires for keys typed into child controls as well, because KeyPreview is set on the form.
        If e.KeyChar = Convert.ToChar(Keys.Enter) AndAlso Not BeepOn Then e.Handled = True 'avoids beep on pressing of enter key
    End Sub

    Private Sub AltDeu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = AD_FormId & " V" & AltDeuVers 'set version in title
        NameIO = False 'reset so name input flag
        Me.Icon = My.Resources.Wappen 'set form  icon
        ' Row 0 is the fallback that the selection handlers revert to before any row has been
        ' accepted.
        IxHeut = 0 'set heutiger Ix to 1.  
        IxAlt = 0 'set alter Ix to 1 
    End Sub


    ''' <summary>
    ''' Every key resets NameIO, so typing after a search blocks list selection until Enter is
    ''' pressed again.
    ''' </summary>
    Private Sub TB_NameIn_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_NameIn.KeyUp
        Dim CharArr() As Char = {"Ä", "Ö", "Ü", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
        Dim CharIn As Char, InStr As String
        Dim Ix, Ix1, IxMax As Int16
        Dim AnzEinträge, Letters As Int16
        Dim LenAlt As Int16
        Dim BemerkungAlt, BemerkungHeut, BezignAlt, BezignHeut, SysParm As String
        Dim FindFlag As Int16
        Dim Vers, CVers As String

        L_Status.BackColor = SystemColors.Control 'reset status baxkground color
        L_Status.Text = "" 'reset result message text'
        TB_NameIn.BackColor = Color.White 'make name input white
        NameIO = False ' reset so name input flag 
        If e.KeyValue <> Keys.Enter Then Exit Sub

        InStr = TB_NameIn.Text 'get input string
        If InStr = "" Then 'if Nil display error message and exit
            UserErr(L_Status, C_ErrEmptyInp, "", 0)
            Exit Sub
        End If
        'Clear all boxes for a new search result 
        LB_BezAlt.Items.Clear()
        LB_BezHeut.Items.Clear()
        LB_BemAlt.Items.Clear()
        LB_BemHeut.Items.Clear()
        TB_BemHeut.Clear()
        TB_BemAlt.Clear()

        L_Status.Text = "" 'reset result message text'
        L_Status.BackColor = SystemColors.Control 'reset status baxkground color

        Try
            ' ToUpper lets a lower-case first letter match, so "ä" becomes "Ä".
            CharIn = CType(InStr.Substring(0, 1).ToUpper, Char) 'extract Char from name and define starting point of serach 
        Catch
            UserErr(L_Status, C_ErrInp, C_ErrInvalChar, 0) 'display  error message if first letter is not between A-Z
            Exit Sub
        End Try
        Ix = 0
        ' Only A to Z and Ä, Ö, Ü pass; a digit as first character is rejected.
        Do While Ix < CharArr.Length 'check to ensure char is between A-Z
            If CharIn = CharArr(Ix) Then Exit Do
            Ix += 1
        Loop
        If Ix = CharArr.Length Then 'check first letter is valid  letter and display error message if not and exit
            UserErr(L_Status, C_ErrInp, C_ErrInvalChar, 0)
            Exit Sub
        End If

        ' NameIO must be True before the SelectedIndex assignments below, or the selection
        ' handlers would reject them with the no-Enter message.
        NameIO = True 'name is ok so set name in rflag
        TB_NameIn.BackColor = TxtBoxInpColor 'and make name input box green


        Ix1 = 0 'start search at first entry
        FindFlag = 0 'check to see if data was found  
        AnzEinträge = 0  'initialise number of search entries
        ' Dabei wird der Namen gelesen
        Do While FindFlag = 0
            BezignAlt = ""
            BezignHeut = ""
            BezignAlt = ""
            BezignHeut = ""
            BemerkungAlt = ""
            BemerkungHeut = ""
            SysParm = ""
            ' Only a return of 0 asks for another entry. 1 ends the search without adding
            ' anything. Any other value adds this entry and then stops the loop.
            FindFlag = DLLObj.MGetAltDeu(Ix1, CharIn, InStr, BezignAlt, BezignHeut, BemerkungAlt, BemerkungHeut, SysParm)
            If FindFlag = 1 Then Exit Do 'exit loop if finished
            ' The four lists are filled in lockstep, so one row index means the same entry in
            ' each; the hidden LB_BemAlt and LB_BemHeut hold the remarks by row.
            LB_BezAlt.Items.Add(BezignAlt)                     'Push form field attributes to list box 
            LB_BezHeut.Items.Add(BezignHeut)
            LB_BemAlt.Items.Add(BemerkungAlt)
            LB_BemHeut.Items.Add(BemerkungHeut)
            AnzEinträge += 1 ' now increment name count
            Ix1 += 1 'increment to start next search at next entry 
        Loop
        If AnzEinträge = 0 Then 'no data found
            LB_BezAlt.Items.Add(C_Nil)
            LB_BezHeut.Items.Add("")
            LB_BemAlt.Items.Add("")
            LB_BemHeut.Items.Add("")
        Else 'data was found
            LB_BezAlt.SelectedIndex = 0      '  point to the first list box entry  
            LB_BezHeut.SelectedIndex = 0
        End If


        'Get Version/Sysparm and update window
        Vers = ""
        CVers = ""
        DLLObj.MAltDeuInfo(Vers, CVers, Letters, LenAlt, IxMax) 'get version letters and Ganamt.dat lenght

        ' With Vers "2.3", CVers "5" and 120 entries for the letter, this shows "V2.3/5.120".
        L_Version.Text = "V" & Vers & "/" & CVers & "." & DLLObj.MAltDeuAnzInLetr(CharIn) 'update version



    End Sub


    ''' <summary>
    ''' Clicking the input also invalidates the shown results until Enter is pressed.
    ''' </summary>
    Private Sub TB_NameIn_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_NameIn.MouseClick
        TB_NameIn.BackColor = Color.White 'change name colour to white 
        NameIO = False 'set name not in flag to false
        TB_NameIn.Focus() 'set focus to name input field


    End Sub


    Private Sub LB_BezAlt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_BezAlt.SelectedIndexChanged

        If LB_BezAlt.SelectedIndex < 0 Then Exit Sub
        If Not NameIO Then 'if name is not valid display error message
            UserErr(L_Status, C_ErrNoEnterKey, "", 0)
            ' Snaps back to the last accepted row.
            LB_BezAlt.SelectedIndex = IxAlt
            Exit Sub
        End If
        IxAlt = LB_BezAlt.SelectedIndex 'set index to the selected value for reference later for copying to clipboard.
        TB_BemAlt.Text = LB_BemAlt.Items.Item(IxAlt).ToString() 'set remark field to the same row
        ' The two selection handlers set each other's index; the chain stops once both lists hold
        ' the same row.
        LB_BezHeut.SelectedIndex = IxAlt 'set the index of the other Listbox to the same row as the index


    End Sub

    Private Sub LB_BezHeut_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_BezHeut.SelectedIndexChanged
        If LB_BezHeut.SelectedIndex < 0 Then Exit Sub
        If Not NameIO Then 'if name is not valid display error message
            UserErr(L_Status, C_ErrNoEnterKey, "", 0)
            LB_BezHeut.SelectedIndex = IxHeut
            Exit Sub
        End If

        IxHeut = LB_BezHeut.SelectedIndex 'set index to the selected value for reference later for copying to clipboard.
        TB_BemHeut.Text = LB_BemHeut.Items.Item(IxHeut).ToString()  'set remark field to the same row. 
        LB_BezAlt.SelectedIndex = IxHeut 'Set the index of the other Listbox to the same row as the index


    End Sub

    Private Sub TB_NameIn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_NameIn.MouseHover
        If ShowHint Then MainForm.T_ToolTip.SetToolTip(TB_NameIn, Hint_SearchName) 'Display name input hint in tool tip
    End Sub

    Private Sub InDieZwischenablageKopierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InDieZwischenablageKopierenToolStripMenuItem.Click
        ' IxAlt and IxHeut are kept equal by the selection handlers, so both halves of the copied
        ' text come from one entry.
        If IxAlt >= LB_BemAlt.Items.Count Then Exit Sub
        AltDeutschToClipBoard(LB_BezAlt.Items.Item(IxAlt).ToString(), LB_BezHeut.Items.Item(IxHeut).ToString(), LB_BemAlt.Items.Item(IxAlt).ToString(), LB_BemHeut.Items.Item(IxHeut).ToString()) 'create string to copy to clip board and push to clipboard
    End Sub

    ''' <summary>
    ''' Runs after Load and replaces the designer placeholder texts and colours.
    ''' </summary>
    Private Sub AltDeu_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        L_Header.Text = AD_Header 'set heading
        L_SuchEin.Text = AD_NameIn 'set name input prompt
        L_BezAlt.Text = AD_BezAlt 'set old name label
        L_BemAlt.Text = AD_BemAlt 'set old name remark in label
        L_BemHeut.Text = AD_BemHeut 'set new name remark label
        L_BezHeut.Text = AD_BezHeut 'set new name remark label
        LB_BezAlt.BackColor = TxtBoxOutColor 'set old name listbox to green
        LB_BezHeut.BackColor = TxtBoxOutHColor 'set new name listbox to light yellow
        TB_BemHeut.BackColor = TxtBoxOutHColor 'set old name remark field to light yellow
        TB_BemAlt.BackColor = TxtBoxOutColor  'set new name remark field to green
        TB_NameIn.BackColor = System.Drawing.Color.White 'Display white name  background 
        TB_BemHeut.Text = "" 'Clear heutige remark field
        TB_BemAlt.Text = "" 'Clear old name remark field
        TB_NameIn.Text = "" 'Clear name inout field
        TB_NameIn.Focus() 'set focus to the name input field
    End Sub

End Class

' A form where a name typed into TB_NameInp is converted by Soundex into up to two codes when
' Enter is released, shown in TB_SndxOut1 and TB_SndxOut2.
Option Explicit On

Public Class SoundexC
	Public SoundexCVers As String = "1.10"

	Private Sub SoundexC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
		If e.KeyChar = Convert.ToChar(Keys.Enter) AndAlso Not BeepOn Then e.Handled = True
	End Sub

	Private Sub SoundexC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Icon = My.Resources.Wappen
		Me.Text = Sx_FormId & " V" & SoundexCVers
	End Sub

	Private Sub TB_NameInp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_NameInp.KeyUp
		Dim ErrNo As Short
		Dim SndxTx1 As String = ""
		Dim SndxTx2 As String = ""

		' Every key release clears both outputs and the status first, so old codes never stay
		' visible while the name is edited.
		TB_SndxOut1.Text = ""
		TB_SndxOut2.Text = ""
		L_Status.Text = ""
		L_Status.BackColor = SystemColors.Control

		If e.KeyValue = Keys.Enter Then
			If TB_NameInp.Text = "" Then Exit Sub
			Soundex(TB_NameInp.Text, SndxTx1, SndxTx2, ErrNo)
			' A nonzero ErrNo counts as True, so any error is reported in L_Status and the outputs
			' stay empty.
			If ErrNo Then UserErr(L_Status, C_ErrNameInp, "", 0) : Exit Sub

			TB_NameInp.BackColor = TxtBoxInpColor
			TB_SndxOut1.BackColor = TxtBoxOutColor
			TB_SndxOut2.BackColor = TxtBoxOutColor
			TB_SndxOut1.Text = " " & SndxTx1
			' Dashes are the placeholder kept when Soundex returns no second code.
			TB_SndxOut2.Text = " ------------"
			If SndxTx2 <> "" Then TB_SndxOut2.Text = " " & SndxTx2 : Exit Sub
			Exit Sub
		End If

		' Any key other than Enter sets the input back to white, undoing TxtBoxInpColor from the
		' last lookup.
		TB_NameInp.BackColor = Color.White
	End Sub

	Private Sub TB_NameInp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_NameInp.MouseClick
		TB_NameInp.BackColor = Color.White
		TB_NameInp.Focus()
	End Sub

	Private Sub TB_NameInp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_NameInp.MouseHover
		If ShowHint Then MainForm.T_ToolTip.SetToolTip(TB_NameInp, Hint_Soundex)
	End Sub

	Private Sub SoundexC_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
		L_Header.Text = Sx_Header
		L_Name.Text = Sx_Name
		L_SndxCode.Text = Sx_SndxCode
		L_Header.Text = Sx_Header
		TB_NameInp.BackColor = Color.White
		' The outputs get TxtBoxOutColor only after a successful lookup.
		TB_SndxOut1.BackColor = SystemColors.Control
		TB_SndxOut2.BackColor = SystemColors.Control
		TB_NameInp.Focus()
	End Sub
End Class

''' <summary>
''' Shows four user options (hints, beep, update message, online) and keeps each one in both a
''' shared flag and My.Settings. Load sets the captions from text variables and sets each checkbox
''' from its shared flag. Each Click handler then writes the new checked state back to both places.
''' The hover handler sets tooltips through the main form's tooltip, but only while hints are on.
''' </summary>
Public Class Options

  Public Readonly OptionsVers As String = "1.20"

  Private Sub Options_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' The title joins the form id and version, e.g. OP_FormId followed by " V1.20".
    Me.Text = OP_FormId + " V" + OptionsVers

    Me.Icon = My.Resources.Wappen

    GB_Optionen.Text = OP_Optionen
    CB_HintOn.Text = OP_HintOn
    CB_BeepOn.Text = OP_BeepOn
    CB_UpDateMsg.Text = OP_UpDateMsg
    CB_GT6Online.Text = OP_GT6Online

    CB_HintOn.Checked = ShowHint
    CB_BeepOn.Checked = BeepOn
    CB_UpDateMsg.Checked = UpDateMsgOn
    CB_GT6Online.Checked = GT6Online

  End Sub
  Private Sub CB_HintOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_HintOn.Click
    If CB_HintOn.Checked Then
      ShowHint = True
      My.Settings.HintOnOff = True
      ' Setting Active here applies the change to the main form's tooltip at once.
      MainForm.T_ToolTip.Active = ShowHint
    Else
      ShowHint = False
      My.Settings.HintOnOff = False
      MainForm.T_ToolTip.Active = ShowHint
    End If
  End Sub

  Private Sub CB_BeepOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_BeepOn.Click
    If CB_BeepOn.Checked Then
      BeepOn = True
      My.Settings.BeepOnOff = True
    Else
      BeepOn = False
      My.Settings.BeepOnOff = False
    End If
  End Sub
  Private Sub CB_UpDateMsg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB_UpDateMsg.Click
    If CB_UpDateMsg.Checked Then
      UpDateMsgOn = True
      My.Settings.UpDateRTFMsg = True
      ' Turning the option back on also resets the stored date key to 0, the same value written
      ' after a message download.
      My.Settings.UpDateRTFDate = 0
    Else
      UpDateMsgOn = False
      My.Settings.UpDateRTFMsg = False
    End If
  End Sub

  Private Sub CB_GT6Online_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_GT6Online.Click
    If CB_GT6Online.Checked Then
      GT6Online = True
      My.Settings.GT6Online = True
    Else
      GT6Online = False
      My.Settings.GT6Online = False
    End If
  End Sub

  ''' <summary>
  ''' One handler serves all four checkboxes, and sender picks which hint text is attached.
  ''' </summary>
  Private Sub CB_HintOn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB_HintOn.MouseHover, _
  CB_BeepOn.MouseHover, CB_UpDateMsg.MouseHover, _
  CB_GT6Online.MouseHover

    If Not ShowHint Then Exit Sub

    If sender Is CB_HintOn Then MainForm.T_ToolTip.SetToolTip(CB_HintOn, Hint_HintOn)
    If sender Is CB_BeepOn Then MainForm.T_ToolTip.SetToolTip(CB_BeepOn, Hint_BeepOn)
    If sender Is CB_GT6Online Then MainForm.T_ToolTip.SetToolTip(CB_GT6Online, Hint_GT6Online)
    If sender Is CB_UpDateMsg Then MainForm.T_ToolTip.SetToolTip(CB_UpDateMsg, Hint_UpDateMsg)


  End Sub

End Class

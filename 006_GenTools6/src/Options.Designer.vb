<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.GB_Optionen = New System.Windows.Forms.GroupBox
    Me.CB_GT6Online = New System.Windows.Forms.CheckBox
    Me.CB_UpDateMsg = New System.Windows.Forms.CheckBox
    Me.CB_BeepOn = New System.Windows.Forms.CheckBox
    Me.CB_HintOn = New System.Windows.Forms.CheckBox
    Me.GB_Optionen.SuspendLayout()
    Me.SuspendLayout()
    '
    'GB_Optionen
    '
    Me.GB_Optionen.Controls.Add(Me.CB_GT6Online)
    Me.GB_Optionen.Controls.Add(Me.CB_UpDateMsg)
    Me.GB_Optionen.Controls.Add(Me.CB_BeepOn)
    Me.GB_Optionen.Controls.Add(Me.CB_HintOn)
    Me.GB_Optionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GB_Optionen.Location = New System.Drawing.Point(12, 12)
    Me.GB_Optionen.Name = "GB_Optionen"
    Me.GB_Optionen.Size = New System.Drawing.Size(239, 177)
    Me.GB_Optionen.TabIndex = 0
    Me.GB_Optionen.TabStop = False
    Me.GB_Optionen.Text = "Optionen"
    '
    'CB_GT6Online
    '
    Me.CB_GT6Online.AutoSize = True
    Me.CB_GT6Online.Checked = True
    Me.CB_GT6Online.CheckState = System.Windows.Forms.CheckState.Checked
    Me.CB_GT6Online.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CB_GT6Online.Location = New System.Drawing.Point(22, 136)
    Me.CB_GT6Online.Name = "CB_GT6Online"
    Me.CB_GT6Online.Size = New System.Drawing.Size(133, 20)
    Me.CB_GT6Online.TabIndex = 3
    Me.CB_GT6Online.Text = "GenTools6 online"
    Me.CB_GT6Online.UseVisualStyleBackColor = True
    '
    'CB_UpDateMsg
    '
    Me.CB_UpDateMsg.AutoSize = True
    Me.CB_UpDateMsg.Checked = True
    Me.CB_UpDateMsg.CheckState = System.Windows.Forms.CheckState.Checked
    Me.CB_UpDateMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CB_UpDateMsg.Location = New System.Drawing.Point(22, 100)
    Me.CB_UpDateMsg.Name = "CB_UpDateMsg"
    Me.CB_UpDateMsg.Size = New System.Drawing.Size(207, 20)
    Me.CB_UpDateMsg.TabIndex = 2
    Me.CB_UpDateMsg.Text = "Aktuelle Mitteilungen anzeigen"
    Me.CB_UpDateMsg.UseVisualStyleBackColor = True
    '
    'CB_BeepOn
    '
    Me.CB_BeepOn.AutoSize = True
    Me.CB_BeepOn.BackColor = System.Drawing.SystemColors.Control
    Me.CB_BeepOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CB_BeepOn.Location = New System.Drawing.Point(22, 65)
    Me.CB_BeepOn.Name = "CB_BeepOn"
    Me.CB_BeepOn.Size = New System.Drawing.Size(189, 20)
    Me.CB_BeepOn.TabIndex = 1
    Me.CB_BeepOn.Text = "Beep bei <Eingabe>-Taste"
    Me.CB_BeepOn.UseVisualStyleBackColor = True
    '
    'CB_HintOn
    '
    Me.CB_HintOn.AutoSize = True
    Me.CB_HintOn.Checked = True
    Me.CB_HintOn.CheckState = System.Windows.Forms.CheckState.Checked
    Me.CB_HintOn.FlatAppearance.BorderSize = 2
    Me.CB_HintOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CB_HintOn.Location = New System.Drawing.Point(22, 33)
    Me.CB_HintOn.Name = "CB_HintOn"
    Me.CB_HintOn.Size = New System.Drawing.Size(203, 20)
    Me.CB_HintOn.TabIndex = 0
    Me.CB_HintOn.Text = "Kurzhinweise zu Steuerfeldern"
    Me.CB_HintOn.UseVisualStyleBackColor = True
    '
    'Options
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoScroll = True
    Me.ClientSize = New System.Drawing.Size(263, 200)
    Me.Controls.Add(Me.GB_Optionen)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Location = New System.Drawing.Point(0, 55)
    Me.MaximizeBox = False
    Me.Name = "Options"
    Me.ShowInTaskbar = False
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Optionen"
    Me.GB_Optionen.ResumeLayout(False)
    Me.GB_Optionen.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents GB_Optionen As System.Windows.Forms.GroupBox
  Friend WithEvents CB_HintOn As System.Windows.Forms.CheckBox
  Friend WithEvents CB_BeepOn As System.Windows.Forms.CheckBox
  Friend WithEvents CB_UpDateMsg As System.Windows.Forms.CheckBox
  Friend WithEvents CB_GT6Online As System.Windows.Forms.CheckBox
End Class

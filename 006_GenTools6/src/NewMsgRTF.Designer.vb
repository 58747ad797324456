<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewMsgRTF
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.P_RTBox = New System.Windows.Forms.RichTextBox
        Me.CB_UpDateMsg = New System.Windows.Forms.CheckBox
        Me.LB_Progress = New System.Windows.Forms.Label
        Me.ProgBar = New System.Windows.Forms.ProgressBar
        Me.BN_Close = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'P_RTBox
        '
        Me.P_RTBox.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.P_RTBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_RTBox.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.P_RTBox.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P_RTBox.Location = New System.Drawing.Point(9, 11)
        Me.P_RTBox.Margin = New System.Windows.Forms.Padding(2)
        Me.P_RTBox.Name = "P_RTBox"
        Me.P_RTBox.ReadOnly = True
        Me.P_RTBox.Size = New System.Drawing.Size(553, 270)
        Me.P_RTBox.TabIndex = 0
        Me.P_RTBox.TabStop = False
        Me.P_RTBox.Text = "   " & Global.Microsoft.VisualBasic.ChrW(10) & "  GenTool6 lädt eine wichtige Mitteilung herunter ..."
        '
        'CB_UpDateMsg
        '
        Me.CB_UpDateMsg.AutoSize = True
        Me.CB_UpDateMsg.Location = New System.Drawing.Point(9, 331)
        Me.CB_UpDateMsg.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_UpDateMsg.Name = "CB_UpDateMsg"
        Me.CB_UpDateMsg.Size = New System.Drawing.Size(207, 17)
        Me.CB_UpDateMsg.TabIndex = 1
        Me.CB_UpDateMsg.Text = "Diese Mitteilung nicht wieder anzeigen"
        Me.CB_UpDateMsg.UseVisualStyleBackColor = True
        '
        'LB_Progress
        '
        Me.LB_Progress.AutoSize = True
        Me.LB_Progress.Location = New System.Drawing.Point(9, 294)
        Me.LB_Progress.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LB_Progress.Name = "LB_Progress"
        Me.LB_Progress.Size = New System.Drawing.Size(39, 13)
        Me.LB_Progress.TabIndex = 2
        Me.LB_Progress.Text = "Label1"
        '
        'ProgBar
        '
        Me.ProgBar.ForeColor = System.Drawing.Color.LimeGreen
        Me.ProgBar.Location = New System.Drawing.Point(284, 291)
        Me.ProgBar.Margin = New System.Windows.Forms.Padding(2)
        Me.ProgBar.Name = "ProgBar"
        Me.ProgBar.Size = New System.Drawing.Size(278, 16)
        Me.ProgBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgBar.TabIndex = 3
        '
        'BN_Close
        '
        Me.BN_Close.BackColor = System.Drawing.Color.LightGray
        Me.BN_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Close.Location = New System.Drawing.Point(448, 324)
        Me.BN_Close.Margin = New System.Windows.Forms.Padding(2)
        Me.BN_Close.Name = "BN_Close"
        Me.BN_Close.Size = New System.Drawing.Size(114, 29)
        Me.BN_Close.TabIndex = 4
        Me.BN_Close.Text = "Schließen"
        Me.BN_Close.UseVisualStyleBackColor = False
        '
        'NewMsgRTF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(573, 364)
        Me.Controls.Add(Me.BN_Close)
        Me.Controls.Add(Me.ProgBar)
        Me.Controls.Add(Me.LB_Progress)
        Me.Controls.Add(Me.CB_UpDateMsg)
        Me.Controls.Add(Me.P_RTBox)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "NewMsgRTF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "          Wichtige Mitteilung über GenTools6"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents P_RTBox As System.Windows.Forms.RichTextBox
    Friend WithEvents CB_UpDateMsg As System.Windows.Forms.CheckBox
    Friend WithEvents LB_Progress As System.Windows.Forms.Label
    Friend WithEvents ProgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents BN_Close As System.Windows.Forms.Button
End Class

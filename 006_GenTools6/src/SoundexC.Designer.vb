<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SoundexC
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub
	Friend WithEvents TB_SndxOut2 As System.Windows.Forms.TextBox
	Friend WithEvents TB_SndxOut1 As System.Windows.Forms.TextBox
	Friend WithEvents TB_NameInp As System.Windows.Forms.TextBox
	Friend WithEvents L_SndxCode As System.Windows.Forms.Label
	Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
	Friend WithEvents L_Header As System.Windows.Forms.Label
	Friend WithEvents L_Status As System.Windows.Forms.Label
	Friend WithEvents L_BrackR As System.Windows.Forms.Label
	Friend WithEvents L_Name As System.Windows.Forms.Label
	Friend WithEvents L_BrackL As System.Windows.Forms.Label

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.L_BrackR = New System.Windows.Forms.Label
        Me.L_SndxCode = New System.Windows.Forms.Label
        Me.TB_SndxOut2 = New System.Windows.Forms.TextBox
        Me.TB_SndxOut1 = New System.Windows.Forms.TextBox
        Me.L_Name = New System.Windows.Forms.Label
        Me.TB_NameInp = New System.Windows.Forms.TextBox
        Me.L_BrackL = New System.Windows.Forms.Label
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.L_Status = New System.Windows.Forms.Label
        Me.GB_Header.SuspendLayout()
        Me.SuspendLayout()
        '
        'L_BrackR
        '
        Me.L_BrackR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_BrackR.Location = New System.Drawing.Point(216, 176)
        Me.L_BrackR.Name = "L_BrackR"
        Me.L_BrackR.Size = New System.Drawing.Size(16, 16)
        Me.L_BrackR.TabIndex = 5
        Me.L_BrackR.Text = "]"
        '
        'L_SndxCode
        '
        Me.L_SndxCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_SndxCode.Location = New System.Drawing.Point(80, 152)
        Me.L_SndxCode.Name = "L_SndxCode"
        Me.L_SndxCode.Size = New System.Drawing.Size(104, 16)
        Me.L_SndxCode.TabIndex = 4
        Me.L_SndxCode.Text = "Soundex-Code"
        Me.L_SndxCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_SndxOut2
        '
        Me.TB_SndxOut2.BackColor = System.Drawing.SystemColors.Control
        Me.TB_SndxOut2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TB_SndxOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_SndxOut2.Location = New System.Drawing.Point(160, 176)
        Me.TB_SndxOut2.Name = "TB_SndxOut2"
        Me.TB_SndxOut2.Size = New System.Drawing.Size(48, 22)
        Me.TB_SndxOut2.TabIndex = 3
        Me.TB_SndxOut2.TabStop = False
        '
        'TB_SndxOut1
        '
        Me.TB_SndxOut1.BackColor = System.Drawing.SystemColors.Control
        Me.TB_SndxOut1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TB_SndxOut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_SndxOut1.Location = New System.Drawing.Point(48, 176)
        Me.TB_SndxOut1.Name = "TB_SndxOut1"
        Me.TB_SndxOut1.Size = New System.Drawing.Size(48, 22)
        Me.TB_SndxOut1.TabIndex = 2
        Me.TB_SndxOut1.TabStop = False
        '
        'L_Name
        '
        Me.L_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Name.Location = New System.Drawing.Point(16, 96)
        Me.L_Name.Name = "L_Name"
        Me.L_Name.Size = New System.Drawing.Size(56, 16)
        Me.L_Name.TabIndex = 1
        Me.L_Name.Text = "Name"
        Me.L_Name.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TB_NameInp
        '
        Me.TB_NameInp.BackColor = System.Drawing.SystemColors.Window
        Me.TB_NameInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_NameInp.Location = New System.Drawing.Point(88, 94)
        Me.TB_NameInp.Name = "TB_NameInp"
        Me.TB_NameInp.Size = New System.Drawing.Size(120, 22)
        Me.TB_NameInp.TabIndex = 0
        '
        'L_BrackL
        '
        Me.L_BrackL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_BrackL.Location = New System.Drawing.Point(144, 176)
        Me.L_BrackL.Name = "L_BrackL"
        Me.L_BrackL.Size = New System.Drawing.Size(8, 16)
        Me.L_BrackL.TabIndex = 6
        Me.L_BrackL.Text = "["
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.Location = New System.Drawing.Point(8, 16)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(248, 48)
        Me.GB_Header.TabIndex = 7
        Me.GB_Header.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(16, 14)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(216, 24)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Soundex Berechnung"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 214)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(264, 24)
        Me.L_Status.TabIndex = 8
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SoundexC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(264, 238)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.GB_Header)
        Me.Controls.Add(Me.TB_SndxOut1)
        Me.Controls.Add(Me.TB_SndxOut2)
        Me.Controls.Add(Me.TB_NameInp)
        Me.Controls.Add(Me.L_Name)
        Me.Controls.Add(Me.L_SndxCode)
        Me.Controls.Add(Me.L_BrackR)
        Me.Controls.Add(Me.L_BrackL)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "SoundexC"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GB_Header.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

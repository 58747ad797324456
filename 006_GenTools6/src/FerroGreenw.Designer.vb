Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FerroGreenw
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.GB_Header = New System.Windows.Forms.GroupBox
		Me.L_Header = New System.Windows.Forms.Label
		Me.L_Status = New System.Windows.Forms.Label
		Me.TB_InpGrad = New System.Windows.Forms.TextBox
		Me.TB_InpMin = New System.Windows.Forms.TextBox
		Me.TB_InpSek = New System.Windows.Forms.TextBox
		Me.L_Grad = New System.Windows.Forms.Label
		Me.L_Minuten = New System.Windows.Forms.Label
		Me.L_Sekunden = New System.Windows.Forms.Label
		Me.GB_Eingaben = New System.Windows.Forms.GroupBox
		Me.CB_Paris = New System.Windows.Forms.CheckBox
		Me.GB_Space = New System.Windows.Forms.GroupBox
		Me.CB_Ferro = New System.Windows.Forms.CheckBox
		Me.CB_OestL = New System.Windows.Forms.CheckBox
		Me.CB_Greenwich = New System.Windows.Forms.CheckBox
		Me.CB_WestL = New System.Windows.Forms.CheckBox
		Me.GB_Ergebnis = New System.Windows.Forms.GroupBox
		Me.L_KoSys2 = New System.Windows.Forms.Label
		Me.L_KoSys = New System.Windows.Forms.Label
		Me.L_WestOstLaenge2 = New System.Windows.Forms.Label
		Me.TB_Output2 = New System.Windows.Forms.TextBox
		Me.TB_Output = New System.Windows.Forms.TextBox
		Me.L_WestOstLaenge = New System.Windows.Forms.Label
		Me.PB_Arrow = New System.Windows.Forms.PictureBox
		Me.GB_Header.SuspendLayout()
		Me.GB_Eingaben.SuspendLayout()
		Me.GB_Ergebnis.SuspendLayout()
		CType(Me.PB_Arrow, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'GB_Header
		'
		Me.GB_Header.Controls.Add(Me.L_Header)
		Me.GB_Header.Location = New System.Drawing.Point(16, 12)
		Me.GB_Header.Name = "GB_Header"
		Me.GB_Header.Size = New System.Drawing.Size(456, 48)
		Me.GB_Header.TabIndex = 2
		Me.GB_Header.TabStop = False
		'
		'L_Header
		'
		Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.L_Header.Location = New System.Drawing.Point(62, 14)
		Me.L_Header.Name = "L_Header"
		Me.L_Header.Size = New System.Drawing.Size(343, 26)
		Me.L_Header.TabIndex = 0
		Me.L_Header.Text = "Meridianumrechnung"
		Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'L_Status
		'
		Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.L_Status.Location = New System.Drawing.Point(0, 276)
		Me.L_Status.Name = "L_Status"
		Me.L_Status.Size = New System.Drawing.Size(489, 24)
		Me.L_Status.TabIndex = 16
		Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'TB_InpGrad
		'
		Me.TB_InpGrad.BackColor = System.Drawing.SystemColors.Window
		Me.TB_InpGrad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TB_InpGrad.Location = New System.Drawing.Point(6, 37)
		Me.TB_InpGrad.Name = "TB_InpGrad"
		Me.TB_InpGrad.Size = New System.Drawing.Size(51, 22)
		Me.TB_InpGrad.TabIndex = 0
		'
		'TB_InpMin
		'
		Me.TB_InpMin.BackColor = System.Drawing.SystemColors.Window
		Me.TB_InpMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TB_InpMin.Location = New System.Drawing.Point(6, 91)
		Me.TB_InpMin.Name = "TB_InpMin"
		Me.TB_InpMin.Size = New System.Drawing.Size(51, 22)
		Me.TB_InpMin.TabIndex = 1
		'
		'TB_InpSek
		'
		Me.TB_InpSek.BackColor = System.Drawing.SystemColors.Window
		Me.TB_InpSek.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TB_InpSek.Location = New System.Drawing.Point(6, 146)
		Me.TB_InpSek.Name = "TB_InpSek"
		Me.TB_InpSek.Size = New System.Drawing.Size(51, 22)
		Me.TB_InpSek.TabIndex = 2
		'
		'L_Grad
		'
		Me.L_Grad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.L_Grad.Location = New System.Drawing.Point(6, 18)
		Me.L_Grad.Name = "L_Grad"
		Me.L_Grad.Size = New System.Drawing.Size(120, 16)
		Me.L_Grad.TabIndex = 20
		Me.L_Grad.Text = "Grad"
		'
		'L_Minuten
		'
		Me.L_Minuten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.L_Minuten.Location = New System.Drawing.Point(6, 73)
		Me.L_Minuten.Name = "L_Minuten"
		Me.L_Minuten.Size = New System.Drawing.Size(120, 16)
		Me.L_Minuten.TabIndex = 21
		Me.L_Minuten.Text = "Minuten"
		'
		'L_Sekunden
		'
		Me.L_Sekunden.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.L_Sekunden.Location = New System.Drawing.Point(3, 127)
		Me.L_Sekunden.Name = "L_Sekunden"
		Me.L_Sekunden.Size = New System.Drawing.Size(120, 16)
		Me.L_Sekunden.TabIndex = 22
		Me.L_Sekunden.Text = "Sekunden"
		'
		'GB_Eingaben
		'
		Me.GB_Eingaben.Controls.Add(Me.CB_Paris)
		Me.GB_Eingaben.Controls.Add(Me.GB_Space)
		Me.GB_Eingaben.Controls.Add(Me.CB_Ferro)
		Me.GB_Eingaben.Controls.Add(Me.CB_OestL)
		Me.GB_Eingaben.Controls.Add(Me.CB_Greenwich)
		Me.GB_Eingaben.Controls.Add(Me.CB_WestL)
		Me.GB_Eingaben.Controls.Add(Me.TB_InpGrad)
		Me.GB_Eingaben.Controls.Add(Me.L_Sekunden)
		Me.GB_Eingaben.Controls.Add(Me.L_Grad)
		Me.GB_Eingaben.Controls.Add(Me.TB_InpSek)
		Me.GB_Eingaben.Controls.Add(Me.L_Minuten)
		Me.GB_Eingaben.Controls.Add(Me.TB_InpMin)
		Me.GB_Eingaben.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GB_Eingaben.Location = New System.Drawing.Point(16, 78)
		Me.GB_Eingaben.Name = "GB_Eingaben"
		Me.GB_Eingaben.Size = New System.Drawing.Size(212, 185)
		Me.GB_Eingaben.TabIndex = 5
		Me.GB_Eingaben.TabStop = False
		Me.GB_Eingaben.Text = "Eingabe"
		'
		'CB_Paris
		'
		Me.CB_Paris.AutoSize = True
		Me.CB_Paris.Cursor = System.Windows.Forms.Cursors.Hand
		Me.CB_Paris.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CB_Paris.Location = New System.Drawing.Point(78, 73)
		Me.CB_Paris.Name = "CB_Paris"
		Me.CB_Paris.Size = New System.Drawing.Size(58, 20)
		Me.CB_Paris.TabIndex = 5
		Me.CB_Paris.Text = "Paris"
		Me.CB_Paris.UseVisualStyleBackColor = True
		'
		'GB_Space
		'
		Me.GB_Space.Location = New System.Drawing.Point(79, 101)
		Me.GB_Space.Name = "GB_Space"
		Me.GB_Space.Size = New System.Drawing.Size(121, 12)
		Me.GB_Space.TabIndex = 25
		Me.GB_Space.TabStop = False
		'
		'CB_Ferro
		'
		Me.CB_Ferro.AutoSize = True
		Me.CB_Ferro.Cursor = System.Windows.Forms.Cursors.Hand
		Me.CB_Ferro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CB_Ferro.Location = New System.Drawing.Point(78, 45)
		Me.CB_Ferro.Name = "CB_Ferro"
		Me.CB_Ferro.Size = New System.Drawing.Size(122, 20)
		Me.CB_Ferro.TabIndex = 4
		Me.CB_Ferro.Text = "Ferro [El Hierro]"
		Me.CB_Ferro.UseVisualStyleBackColor = True
		'
		'CB_OestL
		'
		Me.CB_OestL.AutoSize = True
		Me.CB_OestL.Checked = True
		Me.CB_OestL.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CB_OestL.Cursor = System.Windows.Forms.Cursors.Hand
		Me.CB_OestL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CB_OestL.Location = New System.Drawing.Point(78, 152)
		Me.CB_OestL.Name = "CB_OestL"
		Me.CB_OestL.Size = New System.Drawing.Size(94, 20)
		Me.CB_OestL.TabIndex = 7
		Me.CB_OestL.Text = "Östl. Länge"
		Me.CB_OestL.UseVisualStyleBackColor = True
		'
		'CB_Greenwich
		'
		Me.CB_Greenwich.AutoSize = True
		Me.CB_Greenwich.Checked = True
		Me.CB_Greenwich.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CB_Greenwich.Cursor = System.Windows.Forms.Cursors.Hand
		Me.CB_Greenwich.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CB_Greenwich.Location = New System.Drawing.Point(78, 19)
		Me.CB_Greenwich.Name = "CB_Greenwich"
		Me.CB_Greenwich.Size = New System.Drawing.Size(90, 20)
		Me.CB_Greenwich.TabIndex = 3
		Me.CB_Greenwich.Text = "Greenwich"
		Me.CB_Greenwich.UseVisualStyleBackColor = True
		'
		'CB_WestL
		'
		Me.CB_WestL.AutoSize = True
		Me.CB_WestL.Cursor = System.Windows.Forms.Cursors.Hand
		Me.CB_WestL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CB_WestL.Location = New System.Drawing.Point(78, 126)
		Me.CB_WestL.Name = "CB_WestL"
		Me.CB_WestL.Size = New System.Drawing.Size(105, 20)
		Me.CB_WestL.TabIndex = 6
		Me.CB_WestL.Text = "Westl. Länge"
		Me.CB_WestL.UseVisualStyleBackColor = True
		'
		'GB_Ergebnis
		'
		Me.GB_Ergebnis.Controls.Add(Me.L_KoSys2)
		Me.GB_Ergebnis.Controls.Add(Me.L_KoSys)
		Me.GB_Ergebnis.Controls.Add(Me.L_WestOstLaenge2)
		Me.GB_Ergebnis.Controls.Add(Me.TB_Output2)
		Me.GB_Ergebnis.Controls.Add(Me.TB_Output)
		Me.GB_Ergebnis.Controls.Add(Me.L_WestOstLaenge)
		Me.GB_Ergebnis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GB_Ergebnis.Location = New System.Drawing.Point(297, 130)
		Me.GB_Ergebnis.Name = "GB_Ergebnis"
		Me.GB_Ergebnis.Size = New System.Drawing.Size(175, 133)
		Me.GB_Ergebnis.TabIndex = 24
		Me.GB_Ergebnis.TabStop = False
		Me.GB_Ergebnis.Text = "Greenwich Koordinaten"
		'
		'L_KoSys2
		'
		Me.L_KoSys2.AutoSize = True
		Me.L_KoSys2.Location = New System.Drawing.Point(6, 87)
		Me.L_KoSys2.Name = "L_KoSys2"
		Me.L_KoSys2.Size = New System.Drawing.Size(39, 13)
		Me.L_KoSys2.TabIndex = 31
		Me.L_KoSys2.Text = "Label1"
		'
		'L_KoSys
		'
		Me.L_KoSys.AutoSize = True
		Me.L_KoSys.Location = New System.Drawing.Point(6, 26)
		Me.L_KoSys.Name = "L_KoSys"
		Me.L_KoSys.Size = New System.Drawing.Size(39, 13)
		Me.L_KoSys.TabIndex = 30
		Me.L_KoSys.Text = "Label1"
		'
		'L_WestOstLaenge2
		'
		Me.L_WestOstLaenge2.AutoSize = True
		Me.L_WestOstLaenge2.Location = New System.Drawing.Point(57, 107)
		Me.L_WestOstLaenge2.Name = "L_WestOstLaenge2"
		Me.L_WestOstLaenge2.Size = New System.Drawing.Size(84, 13)
		Me.L_WestOstLaenge2.TabIndex = 29
		Me.L_WestOstLaenge2.Text = "WestOstLaenge"
		'
		'TB_Output2
		'
		Me.TB_Output2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TB_Output2.Location = New System.Drawing.Point(60, 82)
		Me.TB_Output2.Name = "TB_Output2"
		Me.TB_Output2.Size = New System.Drawing.Size(100, 22)
		Me.TB_Output2.TabIndex = 28
		Me.TB_Output2.TabStop = False
		'
		'TB_Output
		'
		Me.TB_Output.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TB_Output.Location = New System.Drawing.Point(60, 21)
		Me.TB_Output.Name = "TB_Output"
		Me.TB_Output.Size = New System.Drawing.Size(100, 22)
		Me.TB_Output.TabIndex = 25
		Me.TB_Output.TabStop = False
		'
		'L_WestOstLaenge
		'
		Me.L_WestOstLaenge.AutoSize = True
		Me.L_WestOstLaenge.Location = New System.Drawing.Point(57, 49)
		Me.L_WestOstLaenge.Name = "L_WestOstLaenge"
		Me.L_WestOstLaenge.Size = New System.Drawing.Size(84, 13)
		Me.L_WestOstLaenge.TabIndex = 27
		Me.L_WestOstLaenge.Text = "WestOstLaenge"
		'
		'PB_Arrow
		'
		Me.PB_Arrow.Image = My.Resources.Resources.PfeilW
		Me.PB_Arrow.Location = New System.Drawing.Point(234, 179)
		Me.PB_Arrow.Name = "PB_Arrow"
		Me.PB_Arrow.Size = New System.Drawing.Size(57, 31)
		Me.PB_Arrow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
		Me.PB_Arrow.TabIndex = 2
		Me.PB_Arrow.TabStop = False
		'
		'FerroGreenw
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.AutoScroll = True
		Me.ClientSize = New System.Drawing.Size(489, 301)
		Me.Controls.Add(Me.PB_Arrow)
		Me.Controls.Add(Me.GB_Ergebnis)
		Me.Controls.Add(Me.GB_Eingaben)
		Me.Controls.Add(Me.L_Status)
		Me.Controls.Add(Me.GB_Header)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(0, 55)
		Me.MaximizeBox = False
		Me.Name = "FerroGreenw"
		Me.ShowInTaskbar = False
		Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "FerroGreenw"
		Me.GB_Header.ResumeLayout(False)
		Me.GB_Eingaben.ResumeLayout(False)
		Me.GB_Eingaben.PerformLayout()
		Me.GB_Ergebnis.ResumeLayout(False)
		Me.GB_Ergebnis.PerformLayout()
		CType(Me.PB_Arrow, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
	Friend WithEvents L_Header As System.Windows.Forms.Label
	Friend WithEvents L_Status As System.Windows.Forms.Label
	Friend WithEvents TB_InpGrad As System.Windows.Forms.TextBox
	Friend WithEvents TB_InpMin As System.Windows.Forms.TextBox
	Friend WithEvents TB_InpSek As System.Windows.Forms.TextBox
	Friend WithEvents L_Grad As System.Windows.Forms.Label
	Friend WithEvents L_Minuten As System.Windows.Forms.Label
	Friend WithEvents L_Sekunden As System.Windows.Forms.Label
	Friend WithEvents GB_Eingaben As System.Windows.Forms.GroupBox
    Friend WithEvents GB_Ergebnis As System.Windows.Forms.GroupBox
    Friend WithEvents PB_Arrow As System.Windows.Forms.PictureBox
	Friend WithEvents TB_Output As System.Windows.Forms.TextBox
	Friend WithEvents CB_OestL As System.Windows.Forms.CheckBox
	Friend WithEvents CB_WestL As System.Windows.Forms.CheckBox
	Friend WithEvents CB_Ferro As System.Windows.Forms.CheckBox
	Friend WithEvents CB_Greenwich As System.Windows.Forms.CheckBox
    Friend WithEvents L_WestOstLaenge As System.Windows.Forms.Label
    Friend WithEvents GB_Space As System.Windows.Forms.GroupBox
    Friend WithEvents CB_Paris As System.Windows.Forms.CheckBox
    Friend WithEvents TB_Output2 As System.Windows.Forms.TextBox
    Friend WithEvents L_WestOstLaenge2 As System.Windows.Forms.Label
    Friend WithEvents L_KoSys As System.Windows.Forms.Label
    Friend WithEvents L_KoSys2 As System.Windows.Forms.Label
#End Region
End Class

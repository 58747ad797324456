<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RoemZahl
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents PB_DoPfeil As System.Windows.Forms.PictureBox
    Friend WithEvents L_HeaderR As System.Windows.Forms.Label
    Friend WithEvents L_HeaderL As System.Windows.Forms.Label
    Friend WithEvents L_Status As System.Windows.Forms.Label
    Friend WithEvents GB_Trenner As System.Windows.Forms.GroupBox
    Friend WithEvents L_RoemZahlIn As System.Windows.Forms.Label
    Friend WithEvents TB_RoemOut As System.Windows.Forms.TextBox
    Friend WithEvents TB_RoemInp As System.Windows.Forms.TextBox
    Friend WithEvents L_DeziZahlIn As System.Windows.Forms.Label
    Friend WithEvents TB_DeziInp As System.Windows.Forms.TextBox
    Friend WithEvents TB_DeziOut As System.Windows.Forms.TextBox
    Friend WithEvents L_RoemOut As System.Windows.Forms.Label
    Friend WithEvents L_DeziOut As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GB_Header = New System.Windows.Forms.GroupBox()
        Me.PB_DoPfeil = New System.Windows.Forms.PictureBox()
        Me.L_HeaderR = New System.Windows.Forms.Label()
        Me.L_HeaderL = New System.Windows.Forms.Label()
        Me.L_Status = New System.Windows.Forms.Label()
        Me.GB_Trenner = New System.Windows.Forms.GroupBox()
        Me.L_RoemZahlIn = New System.Windows.Forms.Label()
        Me.L_RoemOut = New System.Windows.Forms.Label()
        Me.TB_RoemOut = New System.Windows.Forms.TextBox()
        Me.TB_RoemInp = New System.Windows.Forms.TextBox()
        Me.L_DeziZahlIn = New System.Windows.Forms.Label()
        Me.TB_DeziInp = New System.Windows.Forms.TextBox()
        Me.L_DeziOut = New System.Windows.Forms.Label()
        Me.TB_DeziOut = New System.Windows.Forms.TextBox()
        Me.GB_Header.SuspendLayout()
        CType(Me.PB_DoPfeil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.PB_DoPfeil)
        Me.GB_Header.Controls.Add(Me.L_HeaderR)
        Me.GB_Header.Controls.Add(Me.L_HeaderL)
        Me.GB_Header.Location = New System.Drawing.Point(16, 16)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(440, 48)
        Me.GB_Header.TabIndex = 17
        Me.GB_Header.TabStop = False
        '
        'PB_DoPfeil
        '
        Me.PB_DoPfeil.Location = New System.Drawing.Point(210, 22)
        Me.PB_DoPfeil.Name = "PB_DoPfeil"
        Me.PB_DoPfeil.Size = New System.Drawing.Size(48, 16)
        Me.PB_DoPfeil.TabIndex = 2
        Me.PB_DoPfeil.TabStop = False
        '
        'L_HeaderR
        '
        Me.L_HeaderR.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_HeaderR.Location = New System.Drawing.Point(264, 14)
        Me.L_HeaderR.Name = "L_HeaderR"
        Me.L_HeaderR.Size = New System.Drawing.Size(144, 26)
        Me.L_HeaderR.TabIndex = 1
        Me.L_HeaderR.Text = "Dezimalzahlen"
        Me.L_HeaderR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_HeaderL
        '
        Me.L_HeaderL.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_HeaderL.Location = New System.Drawing.Point(32, 14)
        Me.L_HeaderL.Name = "L_HeaderL"
        Me.L_HeaderL.Size = New System.Drawing.Size(176, 26)
        Me.L_HeaderL.TabIndex = 0
        Me.L_HeaderL.Text = "Römische Zahlen"
        Me.L_HeaderL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 282)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(474, 24)
        Me.L_Status.TabIndex = 18
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_Trenner
        '
        Me.GB_Trenner.BackColor = System.Drawing.SystemColors.Control
        Me.GB_Trenner.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB_Trenner.ForeColor = System.Drawing.SystemColors.Control
        Me.GB_Trenner.Location = New System.Drawing.Point(16, 160)
        Me.GB_Trenner.Name = "GB_Trenner"
        Me.GB_Trenner.Size = New System.Drawing.Size(440, 16)
        Me.GB_Trenner.TabIndex = 47
        Me.GB_Trenner.TabStop = False
        '
        'L_RoemZahlIn
        '
        Me.L_RoemZahlIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_RoemZahlIn.Location = New System.Drawing.Point(16, 88)
        Me.L_RoemZahlIn.Name = "L_RoemZahlIn"
        Me.L_RoemZahlIn.Size = New System.Drawing.Size(184, 16)
        Me.L_RoemZahlIn.TabIndex = 48
        Me.L_RoemZahlIn.Text = "Römische Zahl eingeben"
        '
        'L_RoemOut
        '
        Me.L_RoemOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_RoemOut.Location = New System.Drawing.Point(16, 128)
        Me.L_RoemOut.Name = "L_RoemOut"
        Me.L_RoemOut.Size = New System.Drawing.Size(265, 16)
        Me.L_RoemOut.TabIndex = 49
        Me.L_RoemOut.Text = "TTTTTTTTTTTTTT"
        '
        'TB_RoemOut
        '
        Me.TB_RoemOut.BackColor = System.Drawing.SystemColors.Control
        Me.TB_RoemOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_RoemOut.Location = New System.Drawing.Point(284, 126)
        Me.TB_RoemOut.Name = "TB_RoemOut"
        Me.TB_RoemOut.ReadOnly = True
        Me.TB_RoemOut.Size = New System.Drawing.Size(48, 22)
        Me.TB_RoemOut.TabIndex = 52
        Me.TB_RoemOut.TabStop = False
        Me.TB_RoemOut.Text = "9999"
        Me.TB_RoemOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_RoemInp
        '
        Me.TB_RoemInp.BackColor = System.Drawing.SystemColors.Window
        Me.TB_RoemInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_RoemInp.Location = New System.Drawing.Point(284, 86)
        Me.TB_RoemInp.MaxLength = 15
        Me.TB_RoemInp.Name = "TB_RoemInp"
        Me.TB_RoemInp.Size = New System.Drawing.Size(172, 22)
        Me.TB_RoemInp.TabIndex = 53
        Me.TB_RoemInp.Text = "mmmmmmmmmmmmmmm"
        Me.TB_RoemInp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TB_RoemInp.WordWrap = False
        '
        'L_DeziZahlIn
        '
        Me.L_DeziZahlIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_DeziZahlIn.Location = New System.Drawing.Point(16, 200)
        Me.L_DeziZahlIn.Name = "L_DeziZahlIn"
        Me.L_DeziZahlIn.Size = New System.Drawing.Size(192, 16)
        Me.L_DeziZahlIn.TabIndex = 54
        Me.L_DeziZahlIn.Text = "Dezimalzahl eingeben"
        '
        'TB_DeziInp
        '
        Me.TB_DeziInp.BackColor = System.Drawing.SystemColors.Window
        Me.TB_DeziInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_DeziInp.Location = New System.Drawing.Point(284, 194)
        Me.TB_DeziInp.MaxLength = 4
        Me.TB_DeziInp.Name = "TB_DeziInp"
        Me.TB_DeziInp.Size = New System.Drawing.Size(48, 22)
        Me.TB_DeziInp.TabIndex = 55
        Me.TB_DeziInp.Text = "9999"
        Me.TB_DeziInp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TB_DeziInp.WordWrap = False
        '
        'L_DeziOut
        '
        Me.L_DeziOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_DeziOut.Location = New System.Drawing.Point(16, 240)
        Me.L_DeziOut.Name = "L_DeziOut"
        Me.L_DeziOut.Size = New System.Drawing.Size(280, 16)
        Me.L_DeziOut.TabIndex = 56
        Me.L_DeziOut.Text = "HHHHHHHHHHHHHHHHH"
        '
        'TB_DeziOut
        '
        Me.TB_DeziOut.BackColor = System.Drawing.SystemColors.Control
        Me.TB_DeziOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_DeziOut.Location = New System.Drawing.Point(284, 236)
        Me.TB_DeziOut.Name = "TB_DeziOut"
        Me.TB_DeziOut.ReadOnly = True
        Me.TB_DeziOut.Size = New System.Drawing.Size(172, 22)
        Me.TB_DeziOut.TabIndex = 59
        Me.TB_DeziOut.TabStop = False
        Me.TB_DeziOut.Text = "HHHHHHHH"
        Me.TB_DeziOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RoemZahl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(475, 307)
        Me.Controls.Add(Me.TB_DeziOut)
        Me.Controls.Add(Me.L_DeziOut)
        Me.Controls.Add(Me.TB_DeziInp)
        Me.Controls.Add(Me.L_DeziZahlIn)
        Me.Controls.Add(Me.TB_RoemInp)
        Me.Controls.Add(Me.TB_RoemOut)
        Me.Controls.Add(Me.L_RoemOut)
        Me.Controls.Add(Me.L_RoemZahlIn)
        Me.Controls.Add(Me.GB_Trenner)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.GB_Header)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "RoemZahl"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RoemZahl"
        Me.GB_Header.ResumeLayout(False)
        CType(Me.PB_DoPfeil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JulianKalMon
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents LB_Monate As System.Windows.Forms.ListBox
    Friend WithEvents L_Monat As System.Windows.Forms.Label
    Friend WithEvents L_Jahr As System.Windows.Forms.Label
    Friend WithEvents GB_Input As System.Windows.Forms.GroupBox
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents L_Status As System.Windows.Forms.Label
    Friend WithEvents L_JulJahrBeg As System.Windows.Forms.Label
    Friend WithEvents L_JulMonBeg As System.Windows.Forms.Label
    Friend WithEvents TB_MonBeg As System.Windows.Forms.TextBox
    Friend WithEvents L_GTage As System.Windows.Forms.Label
    Friend WithEvents L_JulMon As System.Windows.Forms.Label
    Friend WithEvents L_JulMoJahr As System.Windows.Forms.Label
    Friend WithEvents L_GMon1 As System.Windows.Forms.Label
    Friend WithEvents L_GMon2 As System.Windows.Forms.Label
    Friend WithEvents TB_JahrInp As System.Windows.Forms.TextBox
    Friend WithEvents P_Canvas As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LB_Monate = New System.Windows.Forms.ListBox
        Me.L_Monat = New System.Windows.Forms.Label
        Me.L_Jahr = New System.Windows.Forms.Label
        Me.GB_Input = New System.Windows.Forms.GroupBox
        Me.TB_JahrInp = New System.Windows.Forms.TextBox
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.L_Status = New System.Windows.Forms.Label
        Me.L_JulJahrBeg = New System.Windows.Forms.Label
        Me.L_JulMonBeg = New System.Windows.Forms.Label
        Me.TB_MonBeg = New System.Windows.Forms.TextBox
        Me.L_GTage = New System.Windows.Forms.Label
        Me.L_JulMon = New System.Windows.Forms.Label
        Me.L_JulMoJahr = New System.Windows.Forms.Label
        Me.L_GMon1 = New System.Windows.Forms.Label
        Me.L_GMon2 = New System.Windows.Forms.Label
        Me.P_Canvas = New System.Windows.Forms.Panel
        Me.GB_Input.SuspendLayout()
        Me.GB_Header.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB_Monate
        '
        Me.LB_Monate.BackColor = System.Drawing.SystemColors.Control
        Me.LB_Monate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_Monate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Monate.ItemHeight = 16
        Me.LB_Monate.Location = New System.Drawing.Point(8, 40)
        Me.LB_Monate.Name = "LB_Monate"
        Me.LB_Monate.Size = New System.Drawing.Size(120, 52)
        Me.LB_Monate.TabIndex = 0
        '
        'L_Monat
        '
        Me.L_Monat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Monat.Location = New System.Drawing.Point(16, 19)
        Me.L_Monat.Name = "L_Monat"
        Me.L_Monat.Size = New System.Drawing.Size(100, 16)
        Me.L_Monat.TabIndex = 2
        Me.L_Monat.Text = "Monat"
        Me.L_Monat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Jahr
        '
        Me.L_Jahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Jahr.Location = New System.Drawing.Point(136, 19)
        Me.L_Jahr.Name = "L_Jahr"
        Me.L_Jahr.Size = New System.Drawing.Size(40, 16)
        Me.L_Jahr.TabIndex = 3
        Me.L_Jahr.Text = "Jahr"
        Me.L_Jahr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_Input
        '
        Me.GB_Input.Controls.Add(Me.TB_JahrInp)
        Me.GB_Input.Controls.Add(Me.L_Monat)
        Me.GB_Input.Controls.Add(Me.LB_Monate)
        Me.GB_Input.Controls.Add(Me.L_Jahr)
        Me.GB_Input.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB_Input.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Input.Location = New System.Drawing.Point(16, 80)
        Me.GB_Input.Name = "GB_Input"
        Me.GB_Input.Size = New System.Drawing.Size(184, 100)
        Me.GB_Input.TabIndex = 2
        Me.GB_Input.TabStop = False
        Me.GB_Input.Text = "Julianisches Datum"
        '
        'TB_JahrInp
        '
        Me.TB_JahrInp.BackColor = System.Drawing.SystemColors.Window
        Me.TB_JahrInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_JahrInp.Location = New System.Drawing.Point(136, 56)
        Me.TB_JahrInp.MaxLength = 4
        Me.TB_JahrInp.Name = "TB_JahrInp"
        Me.TB_JahrInp.Size = New System.Drawing.Size(40, 22)
        Me.TB_JahrInp.TabIndex = 1
        Me.TB_JahrInp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TB_JahrInp.WordWrap = False
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.Location = New System.Drawing.Point(16, 16)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(704, 48)
        Me.GB_Header.TabIndex = 15
        Me.GB_Header.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(152, 14)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(400, 26)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Julianischer Monatskalender"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 435)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(736, 24)
        Me.L_Status.TabIndex = 16
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_JulJahrBeg
        '
        Me.L_JulJahrBeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JulJahrBeg.Location = New System.Drawing.Point(216, 104)
        Me.L_JulJahrBeg.Name = "L_JulJahrBeg"
        Me.L_JulJahrBeg.Size = New System.Drawing.Size(472, 23)
        Me.L_JulJahrBeg.TabIndex = 18
        '
        'L_JulMonBeg
        '
        Me.L_JulMonBeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JulMonBeg.Location = New System.Drawing.Point(216, 144)
        Me.L_JulMonBeg.Name = "L_JulMonBeg"
        Me.L_JulMonBeg.Size = New System.Drawing.Size(496, 23)
        Me.L_JulMonBeg.TabIndex = 19
        '
        'TB_MonBeg
        '
        Me.TB_MonBeg.AcceptsReturn = True
        Me.TB_MonBeg.BackColor = System.Drawing.SystemColors.Control
        Me.TB_MonBeg.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TB_MonBeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MonBeg.Location = New System.Drawing.Point(632, 141)
        Me.TB_MonBeg.Name = "TB_MonBeg"
        Me.TB_MonBeg.ReadOnly = True
        Me.TB_MonBeg.Size = New System.Drawing.Size(80, 22)
        Me.TB_MonBeg.TabIndex = 20
        Me.TB_MonBeg.TabStop = False
        Me.TB_MonBeg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_GTage
        '
        Me.L_GTage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_GTage.Location = New System.Drawing.Point(304, 200)
        Me.L_GTage.Name = "L_GTage"
        Me.L_GTage.Size = New System.Drawing.Size(392, 23)
        Me.L_GTage.TabIndex = 22
        '
        'L_JulMon
        '
        Me.L_JulMon.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JulMon.Location = New System.Drawing.Point(16, 200)
        Me.L_JulMon.Name = "L_JulMon"
        Me.L_JulMon.Size = New System.Drawing.Size(256, 23)
        Me.L_JulMon.TabIndex = 23
        '
        'L_JulMoJahr
        '
        Me.L_JulMoJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JulMoJahr.Location = New System.Drawing.Point(72, 224)
        Me.L_JulMoJahr.Name = "L_JulMoJahr"
        Me.L_JulMoJahr.Size = New System.Drawing.Size(136, 23)
        Me.L_JulMoJahr.TabIndex = 24
        '
        'L_GMon1
        '
        Me.L_GMon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_GMon1.Location = New System.Drawing.Point(352, 224)
        Me.L_GMon1.Name = "L_GMon1"
        Me.L_GMon1.Size = New System.Drawing.Size(136, 23)
        Me.L_GMon1.TabIndex = 25
        '
        'L_GMon2
        '
        Me.L_GMon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_GMon2.Location = New System.Drawing.Point(560, 224)
        Me.L_GMon2.Name = "L_GMon2"
        Me.L_GMon2.Size = New System.Drawing.Size(128, 23)
        Me.L_GMon2.TabIndex = 26
        '
        'P_Canvas
        '
        Me.P_Canvas.Location = New System.Drawing.Point(0, 252)
        Me.P_Canvas.Name = "P_Canvas"
        Me.P_Canvas.Size = New System.Drawing.Size(736, 180)
        Me.P_Canvas.TabIndex = 27
        '
        'JulianKalMon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(736, 460)
        Me.Controls.Add(Me.P_Canvas)
        Me.Controls.Add(Me.L_GMon2)
        Me.Controls.Add(Me.L_GMon1)
        Me.Controls.Add(Me.L_JulMoJahr)
        Me.Controls.Add(Me.L_JulMon)
        Me.Controls.Add(Me.L_GTage)
        Me.Controls.Add(Me.TB_MonBeg)
        Me.Controls.Add(Me.L_JulMonBeg)
        Me.Controls.Add(Me.L_JulJahrBeg)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.GB_Header)
        Me.Controls.Add(Me.GB_Input)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "JulianKalMon"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "JulianKalMon"
        Me.GB_Input.ResumeLayout(False)
        Me.GB_Input.PerformLayout()
        Me.GB_Header.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

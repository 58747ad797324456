<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JuedKalMon
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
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
        Me.L_JahrEigen = New System.Windows.Forms.Label
        Me.TB_MonBeg = New System.Windows.Forms.TextBox
        Me.L_JGTage = New System.Windows.Forms.Label
        Me.L_JuedMon = New System.Windows.Forms.Label
        Me.L_JuedMoJahr = New System.Windows.Forms.Label
        Me.L_GMon1 = New System.Windows.Forms.Label
        Me.L_GMon2 = New System.Windows.Forms.Label
        Me.GB_JulGreg = New System.Windows.Forms.GroupBox
        Me.BN_Gregor = New System.Windows.Forms.Button
        Me.BN_Julian = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.P_Canvas = New System.Windows.Forms.Panel
        Me.L_JulGreg = New System.Windows.Forms.Label
        Me.GB_Input.SuspendLayout()
        Me.GB_Header.SuspendLayout()
        Me.GB_JulGreg.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LB_Monate.Size = New System.Drawing.Size(128, 52)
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
        Me.L_Jahr.Location = New System.Drawing.Point(144, 19)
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
        Me.GB_Input.Location = New System.Drawing.Point(16, 85)
        Me.GB_Input.Name = "GB_Input"
        Me.GB_Input.Size = New System.Drawing.Size(192, 102)
        Me.GB_Input.TabIndex = 2
        Me.GB_Input.TabStop = False
        Me.GB_Input.Text = "Jüdisches Datum"
        '
        'TB_JahrInp
        '
        Me.TB_JahrInp.BackColor = System.Drawing.SystemColors.Window
        Me.TB_JahrInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_JahrInp.Location = New System.Drawing.Point(144, 56)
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
        Me.L_Header.Text = "Jüdischer Monatskalender"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 451)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(736, 24)
        Me.L_Status.TabIndex = 16
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_JahrEigen
        '
        Me.L_JahrEigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JahrEigen.Location = New System.Drawing.Point(224, 136)
        Me.L_JahrEigen.Name = "L_JahrEigen"
        Me.L_JahrEigen.Size = New System.Drawing.Size(496, 79)
        Me.L_JahrEigen.TabIndex = 18
        '
        'TB_MonBeg
        '
        Me.TB_MonBeg.AcceptsReturn = True
        Me.TB_MonBeg.BackColor = System.Drawing.SystemColors.Control
        Me.TB_MonBeg.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TB_MonBeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MonBeg.Location = New System.Drawing.Point(488, 180)
        Me.TB_MonBeg.Name = "TB_MonBeg"
        Me.TB_MonBeg.ReadOnly = True
        Me.TB_MonBeg.Size = New System.Drawing.Size(80, 22)
        Me.TB_MonBeg.TabIndex = 20
        Me.TB_MonBeg.TabStop = False
        Me.TB_MonBeg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_JGTage
        '
        Me.L_JGTage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JGTage.Location = New System.Drawing.Point(304, 215)
        Me.L_JGTage.Name = "L_JGTage"
        Me.L_JGTage.Size = New System.Drawing.Size(392, 23)
        Me.L_JGTage.TabIndex = 22
        '
        'L_JuedMon
        '
        Me.L_JuedMon.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JuedMon.Location = New System.Drawing.Point(16, 215)
        Me.L_JuedMon.Name = "L_JuedMon"
        Me.L_JuedMon.Size = New System.Drawing.Size(256, 23)
        Me.L_JuedMon.TabIndex = 23
        '
        'L_JuedMoJahr
        '
        Me.L_JuedMoJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JuedMoJahr.Location = New System.Drawing.Point(112, 243)
        Me.L_JuedMoJahr.Name = "L_JuedMoJahr"
        Me.L_JuedMoJahr.Size = New System.Drawing.Size(160, 23)
        Me.L_JuedMoJahr.TabIndex = 24
        '
        'L_GMon1
        '
        Me.L_GMon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_GMon1.Location = New System.Drawing.Point(352, 243)
        Me.L_GMon1.Name = "L_GMon1"
        Me.L_GMon1.Size = New System.Drawing.Size(136, 23)
        Me.L_GMon1.TabIndex = 25
        '
        'L_GMon2
        '
        Me.L_GMon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_GMon2.Location = New System.Drawing.Point(560, 243)
        Me.L_GMon2.Name = "L_GMon2"
        Me.L_GMon2.Size = New System.Drawing.Size(128, 23)
        Me.L_GMon2.TabIndex = 26
        '
        'GB_JulGreg
        '
        Me.GB_JulGreg.Controls.Add(Me.L_JulGreg)
        Me.GB_JulGreg.Controls.Add(Me.BN_Gregor)
        Me.GB_JulGreg.Controls.Add(Me.BN_Julian)
        Me.GB_JulGreg.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB_JulGreg.Location = New System.Drawing.Point(227, 85)
        Me.GB_JulGreg.Name = "GB_JulGreg"
        Me.GB_JulGreg.Size = New System.Drawing.Size(493, 48)
        Me.GB_JulGreg.TabIndex = 27
        Me.GB_JulGreg.TabStop = False
        '
        'BN_Gregor
        '
        Me.BN_Gregor.BackColor = System.Drawing.SystemColors.Control
        Me.BN_Gregor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Gregor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Gregor.Location = New System.Drawing.Point(341, 15)
        Me.BN_Gregor.Name = "BN_Gregor"
        Me.BN_Gregor.Size = New System.Drawing.Size(144, 25)
        Me.BN_Gregor.TabIndex = 3
        Me.BN_Gregor.Text = "Gregorian. Kalender"
        Me.BN_Gregor.UseVisualStyleBackColor = False
        '
        'BN_Julian
        '
        Me.BN_Julian.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Julian.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Julian.Location = New System.Drawing.Point(8, 15)
        Me.BN_Julian.Name = "BN_Julian"
        Me.BN_Julian.Size = New System.Drawing.Size(144, 25)
        Me.BN_Julian.TabIndex = 2
        Me.BN_Julian.Text = "Julian. Kalender"
        Me.BN_Julian.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(18, 233)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(86, 32)
        Me.PictureBox1.TabIndex = 28
        Me.PictureBox1.TabStop = False
        '
        'P_Canvas
        '
        Me.P_Canvas.Location = New System.Drawing.Point(0, 269)
        Me.P_Canvas.Name = "P_Canvas"
        Me.P_Canvas.Size = New System.Drawing.Size(736, 179)
        Me.P_Canvas.TabIndex = 29
        '
        'L_JulGreg
        '
        Me.L_JulGreg.AutoSize = True
        Me.L_JulGreg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_JulGreg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JulGreg.Location = New System.Drawing.Point(210, 19)
        Me.L_JulGreg.Name = "L_JulGreg"
        Me.L_JulGreg.Size = New System.Drawing.Size(51, 18)
        Me.L_JulGreg.TabIndex = 4
        Me.L_JulGreg.Text = "Label1"
        '
        'JuedKalMon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(736, 475)
        Me.Controls.Add(Me.P_Canvas)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GB_JulGreg)
        Me.Controls.Add(Me.L_GMon2)
        Me.Controls.Add(Me.L_GMon1)
        Me.Controls.Add(Me.L_JuedMoJahr)
        Me.Controls.Add(Me.L_JuedMon)
        Me.Controls.Add(Me.L_JGTage)
        Me.Controls.Add(Me.TB_MonBeg)
        Me.Controls.Add(Me.L_JahrEigen)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.GB_Header)
        Me.Controls.Add(Me.GB_Input)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "JuedKalMon"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "JuedKalMon"
        Me.GB_Input.ResumeLayout(False)
        Me.GB_Input.PerformLayout()
        Me.GB_Header.ResumeLayout(False)
        Me.GB_JulGreg.ResumeLayout(False)
        Me.GB_JulGreg.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB_Monate As System.Windows.Forms.ListBox
    Friend WithEvents L_Monat As System.Windows.Forms.Label
    Friend WithEvents L_Jahr As System.Windows.Forms.Label
    Friend WithEvents GB_Input As System.Windows.Forms.GroupBox
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents L_Status As System.Windows.Forms.Label
    Friend WithEvents TB_MonBeg As System.Windows.Forms.TextBox
    Friend WithEvents L_GMon1 As System.Windows.Forms.Label
    Friend WithEvents L_GMon2 As System.Windows.Forms.Label
    Friend WithEvents TB_JahrInp As System.Windows.Forms.TextBox
    Friend WithEvents L_JGTage As System.Windows.Forms.Label
    Friend WithEvents GB_JulGreg As System.Windows.Forms.GroupBox
    Friend WithEvents BN_Gregor As System.Windows.Forms.Button
    Friend WithEvents BN_Julian As System.Windows.Forms.Button
    Friend WithEvents L_JuedMon As System.Windows.Forms.Label
    Friend WithEvents L_JuedMoJahr As System.Windows.Forms.Label
    Friend WithEvents L_JahrEigen As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents L_JulGreg As System.Windows.Forms.Label
    Friend WithEvents P_Canvas As System.Windows.Forms.Panel
End Class

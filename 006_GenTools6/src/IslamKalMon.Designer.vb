<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IslamKalMon
    Inherits System.Windows.Forms.Form

    'Die überschriebene Dispose-Methode des Formulars dient zum Bereinigen der Komponentenliste.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows-Formular-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows-Formular-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows-Formular-Designer möglich.  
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
        Me.L_IslamJahrBeg = New System.Windows.Forms.Label
        Me.L_IslamMonBeg = New System.Windows.Forms.Label
        Me.TB_MonBeg = New System.Windows.Forms.TextBox
        Me.L_JGTage = New System.Windows.Forms.Label
        Me.L_IslamMon = New System.Windows.Forms.Label
        Me.L_IslamMoJahr = New System.Windows.Forms.Label
        Me.L_GMon1 = New System.Windows.Forms.Label
        Me.L_GMon2 = New System.Windows.Forms.Label
        Me.GB_JulGreg = New System.Windows.Forms.GroupBox
        Me.BN_Gregor = New System.Windows.Forms.Button
        Me.BN_Julian = New System.Windows.Forms.Button
        Me.P_Canvas = New System.Windows.Forms.Panel
        Me.L_JulGreg = New System.Windows.Forms.Label
        Me.GB_Input.SuspendLayout()
        Me.GB_Header.SuspendLayout()
        Me.GB_JulGreg.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB_Monate
        '
        Me.LB_Monate.BackColor = System.Drawing.SystemColors.Control
        Me.LB_Monate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_Monate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Monate.ItemHeight = 16
        Me.LB_Monate.Location = New System.Drawing.Point(8, 43)
        Me.LB_Monate.Name = "LB_Monate"
        Me.LB_Monate.Size = New System.Drawing.Size(128, 52)
        Me.LB_Monate.TabIndex = 0
        '
        'L_Monat
        '
        Me.L_Monat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Monat.Location = New System.Drawing.Point(16, 21)
        Me.L_Monat.Name = "L_Monat"
        Me.L_Monat.Size = New System.Drawing.Size(112, 16)
        Me.L_Monat.TabIndex = 2
        Me.L_Monat.Text = "Monat"
        Me.L_Monat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Jahr
        '
        Me.L_Jahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Jahr.Location = New System.Drawing.Point(144, 21)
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
        Me.GB_Input.Size = New System.Drawing.Size(192, 104)
        Me.GB_Input.TabIndex = 2
        Me.GB_Input.TabStop = False
        Me.GB_Input.Text = "Islamisches Datum"
        '
        'TB_JahrInp
        '
        Me.TB_JahrInp.BackColor = System.Drawing.SystemColors.Window
        Me.TB_JahrInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_JahrInp.Location = New System.Drawing.Point(144, 59)
        Me.TB_JahrInp.MaxLength = 4
        Me.TB_JahrInp.Name = "TB_JahrInp"
        Me.TB_JahrInp.Size = New System.Drawing.Size(40, 22)
        Me.TB_JahrInp.TabIndex = 1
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
        Me.L_Header.Text = "Islamischer Monatskalender"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 430)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(736, 24)
        Me.L_Status.TabIndex = 16
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_IslamJahrBeg
        '
        Me.L_IslamJahrBeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IslamJahrBeg.Location = New System.Drawing.Point(216, 138)
        Me.L_IslamJahrBeg.Name = "L_IslamJahrBeg"
        Me.L_IslamJahrBeg.Size = New System.Drawing.Size(472, 23)
        Me.L_IslamJahrBeg.TabIndex = 18
        '
        'L_IslamMonBeg
        '
        Me.L_IslamMonBeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IslamMonBeg.Location = New System.Drawing.Point(216, 162)
        Me.L_IslamMonBeg.Name = "L_IslamMonBeg"
        Me.L_IslamMonBeg.Size = New System.Drawing.Size(432, 23)
        Me.L_IslamMonBeg.TabIndex = 19
        '
        'TB_MonBeg
        '
        Me.TB_MonBeg.AcceptsReturn = True
        Me.TB_MonBeg.BackColor = System.Drawing.SystemColors.Control
        Me.TB_MonBeg.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TB_MonBeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MonBeg.Location = New System.Drawing.Point(632, 159)
        Me.TB_MonBeg.Name = "TB_MonBeg"
        Me.TB_MonBeg.ReadOnly = True
        Me.TB_MonBeg.Size = New System.Drawing.Size(80, 22)
        Me.TB_MonBeg.TabIndex = 20
        Me.TB_MonBeg.TabStop = False
        '
        'L_JGTage
        '
        Me.L_JGTage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JGTage.Location = New System.Drawing.Point(304, 200)
        Me.L_JGTage.Name = "L_JGTage"
        Me.L_JGTage.Size = New System.Drawing.Size(392, 23)
        Me.L_JGTage.TabIndex = 22
        '
        'L_IslamMon
        '
        Me.L_IslamMon.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IslamMon.Location = New System.Drawing.Point(16, 200)
        Me.L_IslamMon.Name = "L_IslamMon"
        Me.L_IslamMon.Size = New System.Drawing.Size(256, 23)
        Me.L_IslamMon.TabIndex = 23
        '
        'L_IslamMoJahr
        '
        Me.L_IslamMoJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_IslamMoJahr.Location = New System.Drawing.Point(56, 224)
        Me.L_IslamMoJahr.Name = "L_IslamMoJahr"
        Me.L_IslamMoJahr.Size = New System.Drawing.Size(160, 23)
        Me.L_IslamMoJahr.TabIndex = 24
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
        'GB_JulGreg
        '
        Me.GB_JulGreg.Controls.Add(Me.L_JulGreg)
        Me.GB_JulGreg.Controls.Add(Me.BN_Gregor)
        Me.GB_JulGreg.Controls.Add(Me.BN_Julian)
        Me.GB_JulGreg.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB_JulGreg.Location = New System.Drawing.Point(219, 82)
        Me.GB_JulGreg.Name = "GB_JulGreg"
        Me.GB_JulGreg.Size = New System.Drawing.Size(501, 48)
        Me.GB_JulGreg.TabIndex = 27
        Me.GB_JulGreg.TabStop = False
        '
        'BN_Gregor
        '
        Me.BN_Gregor.BackColor = System.Drawing.SystemColors.Control
        Me.BN_Gregor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Gregor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Gregor.Location = New System.Drawing.Point(349, 15)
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
        '
        'P_Canvas
        '
        Me.P_Canvas.Location = New System.Drawing.Point(0, 252)
        Me.P_Canvas.Name = "P_Canvas"
        Me.P_Canvas.Size = New System.Drawing.Size(736, 175)
        Me.P_Canvas.TabIndex = 28
        '
        'L_JulGreg
        '
        Me.L_JulGreg.AutoSize = True
        Me.L_JulGreg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_JulGreg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JulGreg.Location = New System.Drawing.Point(208, 19)
        Me.L_JulGreg.Name = "L_JulGreg"
        Me.L_JulGreg.Size = New System.Drawing.Size(51, 18)
        Me.L_JulGreg.TabIndex = 4
        Me.L_JulGreg.Text = "Label1"
        '
        'IslamKalMon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(736, 454)
        Me.Controls.Add(Me.P_Canvas)
        Me.Controls.Add(Me.GB_JulGreg)
        Me.Controls.Add(Me.L_GMon2)
        Me.Controls.Add(Me.L_GMon1)
        Me.Controls.Add(Me.L_IslamMoJahr)
        Me.Controls.Add(Me.L_IslamMon)
        Me.Controls.Add(Me.L_JGTage)
        Me.Controls.Add(Me.TB_MonBeg)
        Me.Controls.Add(Me.L_IslamMonBeg)
        Me.Controls.Add(Me.L_IslamJahrBeg)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.GB_Header)
        Me.Controls.Add(Me.GB_Input)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "IslamKalMon"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "IslamKalMon"
        Me.GB_Input.ResumeLayout(False)
        Me.GB_Input.PerformLayout()
        Me.GB_Header.ResumeLayout(False)
        Me.GB_JulGreg.ResumeLayout(False)
        Me.GB_JulGreg.PerformLayout()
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
    Friend WithEvents L_IslamJahrBeg As System.Windows.Forms.Label
    Friend WithEvents L_IslamMonBeg As System.Windows.Forms.Label
    Friend WithEvents L_IslamMoJahr As System.Windows.Forms.Label
    Friend WithEvents L_IslamMon As System.Windows.Forms.Label
    Friend WithEvents L_JGTage As System.Windows.Forms.Label
    Friend WithEvents GB_JulGreg As System.Windows.Forms.GroupBox
    Friend WithEvents BN_Gregor As System.Windows.Forms.Button
    Friend WithEvents BN_Julian As System.Windows.Forms.Button
    Friend WithEvents P_Canvas As System.Windows.Forms.Panel
    Friend WithEvents L_JulGreg As System.Windows.Forms.Label

End Class

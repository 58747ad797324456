<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRKKalMon
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LB_Monate = New System.Windows.Forms.ListBox
        Me.L_Monat = New System.Windows.Forms.Label
        Me.L_Jahr = New System.Windows.Forms.Label
        Me.GB_Input = New System.Windows.Forms.GroupBox
        Me.LB_Jahre = New System.Windows.Forms.ListBox
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.L_Status = New System.Windows.Forms.Label
        Me.L_FranzJahrBeg = New System.Windows.Forms.Label
        Me.L_FranzMonBeg = New System.Windows.Forms.Label
        Me.TB_MonBeg = New System.Windows.Forms.TextBox
        Me.L_GTage = New System.Windows.Forms.Label
        Me.L_FranzMon = New System.Windows.Forms.Label
        Me.L_JulMoJahr = New System.Windows.Forms.Label
        Me.L_GMon1 = New System.Windows.Forms.Label
        Me.L_GMon2 = New System.Windows.Forms.Label
        Me.L_D1 = New System.Windows.Forms.Label
        Me.L_D2 = New System.Windows.Forms.Label
        Me.L_D3 = New System.Windows.Forms.Label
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
        Me.LB_Monate.Location = New System.Drawing.Point(9, 43)
        Me.LB_Monate.Name = "LB_Monate"
        Me.LB_Monate.Size = New System.Drawing.Size(120, 52)
        Me.LB_Monate.TabIndex = 0
        '
        'L_Monat
        '
        Me.L_Monat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Monat.Location = New System.Drawing.Point(31, 24)
        Me.L_Monat.Name = "L_Monat"
        Me.L_Monat.Size = New System.Drawing.Size(68, 16)
        Me.L_Monat.TabIndex = 2
        Me.L_Monat.Text = "Monat"
        Me.L_Monat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Jahr
        '
        Me.L_Jahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Jahr.Location = New System.Drawing.Point(138, 24)
        Me.L_Jahr.Name = "L_Jahr"
        Me.L_Jahr.Size = New System.Drawing.Size(40, 16)
        Me.L_Jahr.TabIndex = 3
        Me.L_Jahr.Text = "Jahr"
        Me.L_Jahr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_Input
        '
        Me.GB_Input.Controls.Add(Me.L_Monat)
        Me.GB_Input.Controls.Add(Me.LB_Monate)
        Me.GB_Input.Controls.Add(Me.L_Jahr)
        Me.GB_Input.Controls.Add(Me.LB_Jahre)
        Me.GB_Input.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB_Input.Location = New System.Drawing.Point(16, 83)
        Me.GB_Input.Name = "GB_Input"
        Me.GB_Input.Size = New System.Drawing.Size(188, 105)
        Me.GB_Input.TabIndex = 2
        Me.GB_Input.TabStop = False
        Me.GB_Input.Text = "Eingabe"
        '
        'LB_Jahre
        '
        Me.LB_Jahre.BackColor = System.Drawing.SystemColors.Control
        Me.LB_Jahre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_Jahre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Jahre.ItemHeight = 16
        Me.LB_Jahre.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14"})
        Me.LB_Jahre.Location = New System.Drawing.Point(138, 43)
        Me.LB_Jahre.Name = "LB_Jahre"
        Me.LB_Jahre.Size = New System.Drawing.Size(40, 52)
        Me.LB_Jahre.TabIndex = 1
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.Location = New System.Drawing.Point(16, 16)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(792, 48)
        Me.GB_Header.TabIndex = 15
        Me.GB_Header.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(198, 14)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(400, 26)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Französischer Revolutionskalender"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 422)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(824, 24)
        Me.L_Status.TabIndex = 16
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_FranzJahrBeg
        '
        Me.L_FranzJahrBeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_FranzJahrBeg.Location = New System.Drawing.Point(224, 104)
        Me.L_FranzJahrBeg.Name = "L_FranzJahrBeg"
        Me.L_FranzJahrBeg.Size = New System.Drawing.Size(472, 23)
        Me.L_FranzJahrBeg.TabIndex = 18
        '
        'L_FranzMonBeg
        '
        Me.L_FranzMonBeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_FranzMonBeg.Location = New System.Drawing.Point(224, 144)
        Me.L_FranzMonBeg.Name = "L_FranzMonBeg"
        Me.L_FranzMonBeg.Size = New System.Drawing.Size(376, 23)
        Me.L_FranzMonBeg.TabIndex = 19
        '
        'TB_MonBeg
        '
        Me.TB_MonBeg.AcceptsReturn = True
        Me.TB_MonBeg.BackColor = System.Drawing.SystemColors.Control
        Me.TB_MonBeg.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TB_MonBeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MonBeg.Location = New System.Drawing.Point(600, 141)
        Me.TB_MonBeg.Name = "TB_MonBeg"
        Me.TB_MonBeg.ReadOnly = True
        Me.TB_MonBeg.Size = New System.Drawing.Size(80, 22)
        Me.TB_MonBeg.TabIndex = 20
        Me.TB_MonBeg.TabStop = False
        '
        'L_GTage
        '
        Me.L_GTage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_GTage.Location = New System.Drawing.Point(393, 200)
        Me.L_GTage.Name = "L_GTage"
        Me.L_GTage.Size = New System.Drawing.Size(392, 23)
        Me.L_GTage.TabIndex = 22
        '
        'L_FranzMon
        '
        Me.L_FranzMon.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_FranzMon.Location = New System.Drawing.Point(68, 200)
        Me.L_FranzMon.Name = "L_FranzMon"
        Me.L_FranzMon.Size = New System.Drawing.Size(256, 23)
        Me.L_FranzMon.TabIndex = 23
        '
        'L_JulMoJahr
        '
        Me.L_JulMoJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JulMoJahr.Location = New System.Drawing.Point(135, 224)
        Me.L_JulMoJahr.Name = "L_JulMoJahr"
        Me.L_JulMoJahr.Size = New System.Drawing.Size(136, 23)
        Me.L_JulMoJahr.TabIndex = 24
        '
        'L_GMon1
        '
        Me.L_GMon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_GMon1.Location = New System.Drawing.Point(420, 224)
        Me.L_GMon1.Name = "L_GMon1"
        Me.L_GMon1.Size = New System.Drawing.Size(136, 23)
        Me.L_GMon1.TabIndex = 25
        '
        'L_GMon2
        '
        Me.L_GMon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_GMon2.Location = New System.Drawing.Point(644, 224)
        Me.L_GMon2.Name = "L_GMon2"
        Me.L_GMon2.Size = New System.Drawing.Size(128, 23)
        Me.L_GMon2.TabIndex = 26
        '
        'L_D1
        '
        Me.L_D1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_D1.Location = New System.Drawing.Point(12, 280)
        Me.L_D1.Name = "L_D1"
        Me.L_D1.Size = New System.Drawing.Size(20, 16)
        Me.L_D1.TabIndex = 27
        Me.L_D1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'L_D2
        '
        Me.L_D2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_D2.Location = New System.Drawing.Point(12, 304)
        Me.L_D2.Name = "L_D2"
        Me.L_D2.Size = New System.Drawing.Size(20, 16)
        Me.L_D2.TabIndex = 28
        Me.L_D2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'L_D3
        '
        Me.L_D3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_D3.Location = New System.Drawing.Point(12, 328)
        Me.L_D3.Name = "L_D3"
        Me.L_D3.Size = New System.Drawing.Size(20, 16)
        Me.L_D3.TabIndex = 29
        Me.L_D3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P_Canvas
        '
        Me.P_Canvas.Location = New System.Drawing.Point(32, 245)
        Me.P_Canvas.Name = "P_Canvas"
        Me.P_Canvas.Size = New System.Drawing.Size(776, 174)
        Me.P_Canvas.TabIndex = 30
        '
        'FRKKalMon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(824, 446)
        Me.Controls.Add(Me.P_Canvas)
        Me.Controls.Add(Me.L_D3)
        Me.Controls.Add(Me.L_D2)
        Me.Controls.Add(Me.L_D1)
        Me.Controls.Add(Me.L_GMon2)
        Me.Controls.Add(Me.L_GMon1)
        Me.Controls.Add(Me.L_JulMoJahr)
        Me.Controls.Add(Me.L_FranzMon)
        Me.Controls.Add(Me.L_GTage)
        Me.Controls.Add(Me.TB_MonBeg)
        Me.Controls.Add(Me.L_FranzMonBeg)
        Me.Controls.Add(Me.L_FranzJahrBeg)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.GB_Header)
        Me.Controls.Add(Me.GB_Input)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "FRKKalMon"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FRKKalMon"
        Me.GB_Input.ResumeLayout(False)
        Me.GB_Header.ResumeLayout(False)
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
    Friend WithEvents L_GTage As System.Windows.Forms.Label
    Friend WithEvents L_JulMoJahr As System.Windows.Forms.Label
    Friend WithEvents L_GMon1 As System.Windows.Forms.Label
    Friend WithEvents L_GMon2 As System.Windows.Forms.Label
    Friend WithEvents LB_Jahre As System.Windows.Forms.ListBox
    Friend WithEvents L_FranzMon As System.Windows.Forms.Label
    Friend WithEvents L_FranzJahrBeg As System.Windows.Forms.Label
    Friend WithEvents L_FranzMonBeg As System.Windows.Forms.Label
    Friend WithEvents L_D1 As System.Windows.Forms.Label
    Friend WithEvents L_D2 As System.Windows.Forms.Label
    Friend WithEvents P_Canvas As System.Windows.Forms.Panel
    Friend WithEvents L_D3 As System.Windows.Forms.Label
End Class

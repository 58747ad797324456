<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MAKalender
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.L_Status = New System.Windows.Forms.Label
        Me.GB_JaMoInp = New System.Windows.Forms.GroupBox
        Me.L_MonatInp = New System.Windows.Forms.Label
        Me.TB_JahrInp = New System.Windows.Forms.TextBox
        Me.TB_MonatInp = New System.Windows.Forms.TextBox
        Me.L_JulJahr = New System.Windows.Forms.Label
        Me.L_NumAur = New System.Windows.Forms.Label
        Me.L_SonnBu = New System.Windows.Forms.Label
        Me.L_Neumond = New System.Windows.Forms.Label
        Me.L_DiffNeuMond = New System.Windows.Forms.Label
        Me.L_Ostern = New System.Windows.Forms.Label
        Me.L_Festzahl = New System.Windows.Forms.Label
        Me.L_SonnCycl = New System.Windows.Forms.Label
        Me.L_Epakte = New System.Windows.Forms.Label
        Me.TB_NumAur = New System.Windows.Forms.TextBox
        Me.TB_SonnBu1 = New System.Windows.Forms.TextBox
        Me.TB_SonnBu2 = New System.Windows.Forms.TextBox
        Me.TB_Neumond1 = New System.Windows.Forms.TextBox
        Me.TB_NeuMond2 = New System.Windows.Forms.TextBox
        Me.TB_DiffNeuMond = New System.Windows.Forms.TextBox
        Me.TB_OsternT = New System.Windows.Forms.TextBox
        Me.TB_OsternM = New System.Windows.Forms.TextBox
        Me.TB_SonnCycl = New System.Windows.Forms.TextBox
        Me.TB_Epakte = New System.Windows.Forms.TextBox
        Me.TB_Festzahl = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.GB_Header.SuspendLayout()
        Me.GB_JaMoInp.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.Location = New System.Drawing.Point(16, 16)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(544, 48)
        Me.GB_Header.TabIndex = 40
        Me.GB_Header.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(80, 14)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(376, 26)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Parameter des mittelalterlichen Kalenders"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 352)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(578, 24)
        Me.L_Status.TabIndex = 41
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_JaMoInp
        '
        Me.GB_JaMoInp.Controls.Add(Me.L_MonatInp)
        Me.GB_JaMoInp.Controls.Add(Me.TB_JahrInp)
        Me.GB_JaMoInp.Controls.Add(Me.TB_MonatInp)
        Me.GB_JaMoInp.Controls.Add(Me.L_JulJahr)
        Me.GB_JaMoInp.Location = New System.Drawing.Point(128, 72)
        Me.GB_JaMoInp.Name = "GB_JaMoInp"
        Me.GB_JaMoInp.Size = New System.Drawing.Size(320, 48)
        Me.GB_JaMoInp.TabIndex = 42
        Me.GB_JaMoInp.TabStop = False
        '
        'L_MonatInp
        '
        Me.L_MonatInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_MonatInp.Location = New System.Drawing.Point(200, 16)
        Me.L_MonatInp.Name = "L_MonatInp"
        Me.L_MonatInp.Size = New System.Drawing.Size(48, 23)
        Me.L_MonatInp.TabIndex = 3
        Me.L_MonatInp.Text = "Monat"
        Me.L_MonatInp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_JahrInp
        '
        Me.TB_JahrInp.BackColor = System.Drawing.SystemColors.Window
        Me.TB_JahrInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_JahrInp.Location = New System.Drawing.Point(136, 16)
        Me.TB_JahrInp.Name = "TB_JahrInp"
        Me.TB_JahrInp.Size = New System.Drawing.Size(48, 22)
        Me.TB_JahrInp.TabIndex = 2
        Me.TB_JahrInp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_MonatInp
        '
        Me.TB_MonatInp.BackColor = System.Drawing.SystemColors.Window
        Me.TB_MonatInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MonatInp.Location = New System.Drawing.Point(256, 16)
        Me.TB_MonatInp.Name = "TB_MonatInp"
        Me.TB_MonatInp.Size = New System.Drawing.Size(32, 22)
        Me.TB_MonatInp.TabIndex = 1
        Me.TB_MonatInp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_JulJahr
        '
        Me.L_JulJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JulJahr.Location = New System.Drawing.Point(16, 16)
        Me.L_JulJahr.Name = "L_JulJahr"
        Me.L_JulJahr.Size = New System.Drawing.Size(112, 23)
        Me.L_JulJahr.TabIndex = 0
        Me.L_JulJahr.Text = "Julianisches Jahr"
        Me.L_JulJahr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_NumAur
        '
        Me.L_NumAur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_NumAur.Location = New System.Drawing.Point(24, 144)
        Me.L_NumAur.Name = "L_NumAur"
        Me.L_NumAur.Size = New System.Drawing.Size(376, 23)
        Me.L_NumAur.TabIndex = 43
        Me.L_NumAur.Text = "Das Jahr 1600 hat die Goldene Zahl [numerus aureus]"
        Me.L_NumAur.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_SonnBu
        '
        Me.L_SonnBu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_SonnBu.Location = New System.Drawing.Point(24, 168)
        Me.L_SonnBu.Name = "L_SonnBu"
        Me.L_SonnBu.Size = New System.Drawing.Size(360, 23)
        Me.L_SonnBu.TabIndex = 44
        Me.L_SonnBu.Text = "Sonntagsbuchstabe [littera dominicalis]"
        Me.L_SonnBu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Neumond
        '
        Me.L_Neumond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Neumond.Location = New System.Drawing.Point(24, 192)
        Me.L_Neumond.Name = "L_Neumond"
        Me.L_Neumond.Size = New System.Drawing.Size(240, 23)
        Me.L_Neumond.TabIndex = 45
        Me.L_Neumond.Text = """Berechneter"" Neumond"
        Me.L_Neumond.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_DiffNeuMond
        '
        Me.L_DiffNeuMond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_DiffNeuMond.Location = New System.Drawing.Point(24, 216)
        Me.L_DiffNeuMond.Name = "L_DiffNeuMond"
        Me.L_DiffNeuMond.Size = New System.Drawing.Size(376, 23)
        Me.L_DiffNeuMond.TabIndex = 46
        Me.L_DiffNeuMond.Text = "Tagesdifferenz  (Tabellenneumond  -  wirklichem Neumond)"
        Me.L_DiffNeuMond.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Ostern
        '
        Me.L_Ostern.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Ostern.Location = New System.Drawing.Point(24, 240)
        Me.L_Ostern.Name = "L_Ostern"
        Me.L_Ostern.Size = New System.Drawing.Size(224, 23)
        Me.L_Ostern.TabIndex = 47
        Me.L_Ostern.Text = "Datum des Osterfestes"
        Me.L_Ostern.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Festzahl
        '
        Me.L_Festzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Festzahl.Location = New System.Drawing.Point(24, 264)
        Me.L_Festzahl.Name = "L_Festzahl"
        Me.L_Festzahl.Size = New System.Drawing.Size(256, 23)
        Me.L_Festzahl.TabIndex = 48
        Me.L_Festzahl.Text = "Festzahl [dies vagi]"
        Me.L_Festzahl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_SonnCycl
        '
        Me.L_SonnCycl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_SonnCycl.Location = New System.Drawing.Point(24, 288)
        Me.L_SonnCycl.Name = "L_SonnCycl"
        Me.L_SonnCycl.Size = New System.Drawing.Size(360, 23)
        Me.L_SonnCycl.TabIndex = 49
        Me.L_SonnCycl.Text = "Die Ordnungsnummer des Sonnenzyklus [cyclus solaris]"
        Me.L_SonnCycl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Epakte
        '
        Me.L_Epakte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Epakte.Location = New System.Drawing.Point(24, 312)
        Me.L_Epakte.Name = "L_Epakte"
        Me.L_Epakte.Size = New System.Drawing.Size(360, 23)
        Me.L_Epakte.TabIndex = 50
        Me.L_Epakte.Text = "Epakte des 22. März [epacte minores, epacte lunares]"
        Me.L_Epakte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_NumAur
        '
        Me.TB_NumAur.BackColor = System.Drawing.SystemColors.Control
        Me.TB_NumAur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_NumAur.Location = New System.Drawing.Point(440, 144)
        Me.TB_NumAur.Name = "TB_NumAur"
        Me.TB_NumAur.ReadOnly = True
        Me.TB_NumAur.Size = New System.Drawing.Size(32, 22)
        Me.TB_NumAur.TabIndex = 51
        Me.TB_NumAur.TabStop = False
        Me.TB_NumAur.Text = "TextBox3"
        Me.TB_NumAur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_SonnBu1
        '
        Me.TB_SonnBu1.BackColor = System.Drawing.SystemColors.Control
        Me.TB_SonnBu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_SonnBu1.Location = New System.Drawing.Point(440, 168)
        Me.TB_SonnBu1.Name = "TB_SonnBu1"
        Me.TB_SonnBu1.ReadOnly = True
        Me.TB_SonnBu1.Size = New System.Drawing.Size(32, 22)
        Me.TB_SonnBu1.TabIndex = 52
        Me.TB_SonnBu1.TabStop = False
        Me.TB_SonnBu1.Text = "TextBox4"
        Me.TB_SonnBu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_SonnBu2
        '
        Me.TB_SonnBu2.BackColor = System.Drawing.SystemColors.Control
        Me.TB_SonnBu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_SonnBu2.Location = New System.Drawing.Point(480, 168)
        Me.TB_SonnBu2.Name = "TB_SonnBu2"
        Me.TB_SonnBu2.ReadOnly = True
        Me.TB_SonnBu2.Size = New System.Drawing.Size(32, 22)
        Me.TB_SonnBu2.TabIndex = 53
        Me.TB_SonnBu2.TabStop = False
        Me.TB_SonnBu2.Text = "TextBox5"
        Me.TB_SonnBu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Neumond1
        '
        Me.TB_Neumond1.BackColor = System.Drawing.SystemColors.Control
        Me.TB_Neumond1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Neumond1.Location = New System.Drawing.Point(440, 192)
        Me.TB_Neumond1.Name = "TB_Neumond1"
        Me.TB_Neumond1.ReadOnly = True
        Me.TB_Neumond1.Size = New System.Drawing.Size(32, 22)
        Me.TB_Neumond1.TabIndex = 54
        Me.TB_Neumond1.TabStop = False
        Me.TB_Neumond1.Text = "TextBox6"
        Me.TB_Neumond1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_NeuMond2
        '
        Me.TB_NeuMond2.BackColor = System.Drawing.SystemColors.Control
        Me.TB_NeuMond2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_NeuMond2.Location = New System.Drawing.Point(480, 192)
        Me.TB_NeuMond2.Name = "TB_NeuMond2"
        Me.TB_NeuMond2.ReadOnly = True
        Me.TB_NeuMond2.Size = New System.Drawing.Size(32, 22)
        Me.TB_NeuMond2.TabIndex = 55
        Me.TB_NeuMond2.TabStop = False
        Me.TB_NeuMond2.Text = "TextBox7"
        Me.TB_NeuMond2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_DiffNeuMond
        '
        Me.TB_DiffNeuMond.BackColor = System.Drawing.SystemColors.Control
        Me.TB_DiffNeuMond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_DiffNeuMond.Location = New System.Drawing.Point(440, 216)
        Me.TB_DiffNeuMond.Name = "TB_DiffNeuMond"
        Me.TB_DiffNeuMond.ReadOnly = True
        Me.TB_DiffNeuMond.Size = New System.Drawing.Size(32, 22)
        Me.TB_DiffNeuMond.TabIndex = 56
        Me.TB_DiffNeuMond.TabStop = False
        Me.TB_DiffNeuMond.Text = "TextBox8"
        Me.TB_DiffNeuMond.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_OsternT
        '
        Me.TB_OsternT.BackColor = System.Drawing.SystemColors.Control
        Me.TB_OsternT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_OsternT.Location = New System.Drawing.Point(440, 240)
        Me.TB_OsternT.Name = "TB_OsternT"
        Me.TB_OsternT.ReadOnly = True
        Me.TB_OsternT.Size = New System.Drawing.Size(32, 22)
        Me.TB_OsternT.TabIndex = 57
        Me.TB_OsternT.TabStop = False
        Me.TB_OsternT.Text = "TextBox9"
        Me.TB_OsternT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_OsternM
        '
        Me.TB_OsternM.BackColor = System.Drawing.SystemColors.Control
        Me.TB_OsternM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_OsternM.Location = New System.Drawing.Point(480, 240)
        Me.TB_OsternM.Name = "TB_OsternM"
        Me.TB_OsternM.ReadOnly = True
        Me.TB_OsternM.Size = New System.Drawing.Size(48, 22)
        Me.TB_OsternM.TabIndex = 58
        Me.TB_OsternM.TabStop = False
        Me.TB_OsternM.Text = "TextBox10"
        Me.TB_OsternM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_SonnCycl
        '
        Me.TB_SonnCycl.BackColor = System.Drawing.SystemColors.Control
        Me.TB_SonnCycl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_SonnCycl.Location = New System.Drawing.Point(440, 288)
        Me.TB_SonnCycl.Name = "TB_SonnCycl"
        Me.TB_SonnCycl.ReadOnly = True
        Me.TB_SonnCycl.Size = New System.Drawing.Size(32, 22)
        Me.TB_SonnCycl.TabIndex = 59
        Me.TB_SonnCycl.TabStop = False
        Me.TB_SonnCycl.Text = "TextBox11"
        Me.TB_SonnCycl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Epakte
        '
        Me.TB_Epakte.BackColor = System.Drawing.SystemColors.Control
        Me.TB_Epakte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Epakte.Location = New System.Drawing.Point(440, 312)
        Me.TB_Epakte.Name = "TB_Epakte"
        Me.TB_Epakte.ReadOnly = True
        Me.TB_Epakte.Size = New System.Drawing.Size(32, 22)
        Me.TB_Epakte.TabIndex = 60
        Me.TB_Epakte.TabStop = False
        Me.TB_Epakte.Text = "TextBox12"
        Me.TB_Epakte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Festzahl
        '
        Me.TB_Festzahl.BackColor = System.Drawing.SystemColors.Control
        Me.TB_Festzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Festzahl.Location = New System.Drawing.Point(440, 264)
        Me.TB_Festzahl.Name = "TB_Festzahl"
        Me.TB_Festzahl.ReadOnly = True
        Me.TB_Festzahl.Size = New System.Drawing.Size(32, 22)
        Me.TB_Festzahl.TabIndex = 61
        Me.TB_Festzahl.TabStop = False
        Me.TB_Festzahl.Text = "TextBox13"
        Me.TB_Festzahl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(472, 240)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(8, 23)
        Me.Label11.TabIndex = 62
        Me.Label11.Text = "."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MAKalender
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(578, 376)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TB_Festzahl)
        Me.Controls.Add(Me.TB_Epakte)
        Me.Controls.Add(Me.TB_SonnCycl)
        Me.Controls.Add(Me.TB_OsternM)
        Me.Controls.Add(Me.TB_OsternT)
        Me.Controls.Add(Me.TB_DiffNeuMond)
        Me.Controls.Add(Me.TB_NeuMond2)
        Me.Controls.Add(Me.TB_Neumond1)
        Me.Controls.Add(Me.TB_SonnBu2)
        Me.Controls.Add(Me.TB_SonnBu1)
        Me.Controls.Add(Me.TB_NumAur)
        Me.Controls.Add(Me.L_Epakte)
        Me.Controls.Add(Me.L_SonnCycl)
        Me.Controls.Add(Me.L_Festzahl)
        Me.Controls.Add(Me.L_Ostern)
        Me.Controls.Add(Me.L_DiffNeuMond)
        Me.Controls.Add(Me.L_Neumond)
        Me.Controls.Add(Me.L_SonnBu)
        Me.Controls.Add(Me.L_NumAur)
        Me.Controls.Add(Me.GB_JaMoInp)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.GB_Header)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "MAKalender"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MAKalender"
        Me.GB_Header.ResumeLayout(False)
        Me.GB_JaMoInp.ResumeLayout(False)
        Me.GB_JaMoInp.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents L_Status As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GB_JaMoInp As System.Windows.Forms.GroupBox
    Friend WithEvents L_JulJahr As System.Windows.Forms.Label
    Friend WithEvents TB_MonatInp As System.Windows.Forms.TextBox
    Friend WithEvents TB_JahrInp As System.Windows.Forms.TextBox
    Friend WithEvents L_MonatInp As System.Windows.Forms.Label
    Friend WithEvents L_NumAur As System.Windows.Forms.Label
    Friend WithEvents L_SonnBu As System.Windows.Forms.Label
    Friend WithEvents L_Neumond As System.Windows.Forms.Label
    Friend WithEvents L_DiffNeuMond As System.Windows.Forms.Label
    Friend WithEvents L_Ostern As System.Windows.Forms.Label
    Friend WithEvents L_Festzahl As System.Windows.Forms.Label
    Friend WithEvents L_SonnCycl As System.Windows.Forms.Label
    Friend WithEvents L_Epakte As System.Windows.Forms.Label
    Friend WithEvents TB_NumAur As System.Windows.Forms.TextBox
    Friend WithEvents TB_SonnBu1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_SonnBu2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_Neumond1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_NeuMond2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_DiffNeuMond As System.Windows.Forms.TextBox
    Friend WithEvents TB_OsternM As System.Windows.Forms.TextBox
    Friend WithEvents TB_SonnCycl As System.Windows.Forms.TextBox
    Friend WithEvents TB_Epakte As System.Windows.Forms.TextBox
    Friend WithEvents TB_Festzahl As System.Windows.Forms.TextBox
    Friend WithEvents TB_OsternT As System.Windows.Forms.TextBox
End Class

Partial Class TagesInfos
  Inherits System.Windows.Forms.Form

  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  Private components As System.ComponentModel.IContainer

  ' Hinweis: Die folgende Prozedur ist für den Windows-Formular-Designer erforderlich.
  ' Das Bearbeiten ist mit dem Windows-Formular-Designer möglich.
  ' Das Bearbeiten mit dem Code-Editor ist nicht möglich.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.L_Status = New System.Windows.Forms.Label()
    Me.GB_Header = New System.Windows.Forms.GroupBox()
    Me.L_Header = New System.Windows.Forms.Label()
    Me.GB_DatumIn = New System.Windows.Forms.GroupBox()
    Me.TB_Datum = New System.Windows.Forms.TextBox()
    Me.L_GregDatum = New System.Windows.Forms.Label()
    Me.L_JulKal = New System.Windows.Forms.Label()
    Me.L_WochTag = New System.Windows.Forms.Label()
    Me.L_TagesNr = New System.Windows.Forms.Label()
    Me.L_JuedKal = New System.Windows.Forms.Label()
    Me.L_FRKKal = New System.Windows.Forms.Label()
    Me.L_IslamKal = New System.Windows.Forms.Label()
    Me.L_KathFest = New System.Windows.Forms.Label()
    Me.L_ProtSonn = New System.Windows.Forms.Label()
    Me.L_KathSonn = New System.Windows.Forms.Label()
    Me.TB_JulKal = New System.Windows.Forms.TextBox()
    Me.TB_WochTag = New System.Windows.Forms.TextBox()
    Me.TB_TagesNr = New System.Windows.Forms.TextBox()
    Me.TB_JuedKalM = New System.Windows.Forms.TextBox()
    Me.TB_FRKKalM = New System.Windows.Forms.TextBox()
    Me.TB_IslamKalM = New System.Windows.Forms.TextBox()
    Me.TB_KathFest = New System.Windows.Forms.TextBox()
    Me.TB_KathSonn = New System.Windows.Forms.TextBox()
    Me.TB_ProtSonn = New System.Windows.Forms.TextBox()
    Me.TB_JuedKalT = New System.Windows.Forms.TextBox()
    Me.TB_FRKKalT = New System.Windows.Forms.TextBox()
    Me.TB_IslamKalT = New System.Windows.Forms.TextBox()
    Me.L_PIslam = New System.Windows.Forms.Label()
    Me.L_PJued = New System.Windows.Forms.Label()
    Me.L_PFRK = New System.Windows.Forms.Label()
    Me.TB_JuedKalJ = New System.Windows.Forms.TextBox()
    Me.TB_FRKKalJ = New System.Windows.Forms.TextBox()
    Me.TB_IslamKalJ = New System.Windows.Forms.TextBox()
    Me.LB_KathProt = New System.Windows.Forms.ListBox()
    Me.GB_Header.SuspendLayout()
    Me.GB_DatumIn.SuspendLayout()
    Me.SuspendLayout()
    '
    'L_Status
    '
    Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.L_Status.Location = New System.Drawing.Point(0, 376)
    Me.L_Status.Name = "L_Status"
    Me.L_Status.Size = New System.Drawing.Size(560, 24)
    Me.L_Status.TabIndex = 38
    Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'GB_Header
    '
    Me.GB_Header.Controls.Add(Me.L_Header)
    Me.GB_Header.Location = New System.Drawing.Point(16, 16)
    Me.GB_Header.Name = "GB_Header"
    Me.GB_Header.Size = New System.Drawing.Size(528, 48)
    Me.GB_Header.TabIndex = 39
    Me.GB_Header.TabStop = False
    '
    'L_Header
    '
    Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.L_Header.Location = New System.Drawing.Point(128, 14)
    Me.L_Header.Name = "L_Header"
    Me.L_Header.Size = New System.Drawing.Size(272, 26)
    Me.L_Header.TabIndex = 0
    Me.L_Header.Text = "Informationen zum Tage"
    Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'GB_DatumIn
    '
    Me.GB_DatumIn.Controls.Add(Me.TB_Datum)
    Me.GB_DatumIn.Controls.Add(Me.L_GregDatum)
    Me.GB_DatumIn.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.GB_DatumIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GB_DatumIn.Location = New System.Drawing.Point(144, 70)
    Me.GB_DatumIn.Name = "GB_DatumIn"
    Me.GB_DatumIn.Size = New System.Drawing.Size(268, 48)
    Me.GB_DatumIn.TabIndex = 40
    Me.GB_DatumIn.TabStop = False
    '
    'TB_Datum
    '
    Me.TB_Datum.BackColor = System.Drawing.SystemColors.Window
    Me.TB_Datum.Location = New System.Drawing.Point(176, 17)
    Me.TB_Datum.Name = "TB_Datum"
    Me.TB_Datum.Size = New System.Drawing.Size(82, 22)
    Me.TB_Datum.TabIndex = 0
    Me.TB_Datum.Text = "TextBox1"
    '
    'L_GregDatum
    '
    Me.L_GregDatum.Location = New System.Drawing.Point(8, 19)
    Me.L_GregDatum.Name = "L_GregDatum"
    Me.L_GregDatum.Size = New System.Drawing.Size(160, 16)
    Me.L_GregDatum.TabIndex = 0
    Me.L_GregDatum.Text = "Gregorianisches Datum"
    Me.L_GregDatum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'L_JulKal
    '
    Me.L_JulKal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.L_JulKal.Location = New System.Drawing.Point(24, 144)
    Me.L_JulKal.Name = "L_JulKal"
    Me.L_JulKal.Size = New System.Drawing.Size(328, 23)
    Me.L_JulKal.TabIndex = 41
    Me.L_JulKal.Text = "Dieser Tag hat im Julianischen Kalender das Datum"
    Me.L_JulKal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'L_WochTag
    '
    Me.L_WochTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.L_WochTag.Location = New System.Drawing.Point(24, 168)
    Me.L_WochTag.Name = "L_WochTag"
    Me.L_WochTag.Size = New System.Drawing.Size(100, 23)
    Me.L_WochTag.TabIndex = 42
    Me.L_WochTag.Text = "Wochentag"
    Me.L_WochTag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'L_TagesNr
    '
    Me.L_TagesNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.L_TagesNr.Location = New System.Drawing.Point(24, 192)
    Me.L_TagesNr.Name = "L_TagesNr"
    Me.L_TagesNr.Size = New System.Drawing.Size(272, 23)
    Me.L_TagesNr.TabIndex = 43
    Me.L_TagesNr.Text = "TagesNr. seit dem 1.1.4713 v. Chr."
    Me.L_TagesNr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'L_JuedKal
    '
    Me.L_JuedKal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.L_JuedKal.Location = New System.Drawing.Point(24, 216)
    Me.L_JuedKal.Name = "L_JuedKal"
    Me.L_JuedKal.Size = New System.Drawing.Size(272, 23)
    Me.L_JuedKal.TabIndex = 44
    Me.L_JuedKal.Text = "Im jüdischen Kalender ist das der"
    Me.L_JuedKal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'L_FRKKal
    '
    Me.L_FRKKal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.L_FRKKal.Location = New System.Drawing.Point(24, 240)
    Me.L_FRKKal.Name = "L_FRKKal"
    Me.L_FRKKal.Size = New System.Drawing.Size(272, 23)
    Me.L_FRKKal.TabIndex = 45
    Me.L_FRKKal.Text = "Im Französ. Revolutionskalender ist das der"
    Me.L_FRKKal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'L_IslamKal
    '
    Me.L_IslamKal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.L_IslamKal.Location = New System.Drawing.Point(24, 264)
    Me.L_IslamKal.Name = "L_IslamKal"
    Me.L_IslamKal.Size = New System.Drawing.Size(272, 23)
    Me.L_IslamKal.TabIndex = 46
    Me.L_IslamKal.Text = "Im islamischen Kalender ist das der"
    Me.L_IslamKal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'L_KathFest
    '
    Me.L_KathFest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.L_KathFest.Location = New System.Drawing.Point(24, 288)
    Me.L_KathFest.Name = "L_KathFest"
    Me.L_KathFest.Size = New System.Drawing.Size(224, 23)
    Me.L_KathFest.TabIndex = 47
    Me.L_KathFest.Text = "Tag des kathol. Festes des/der"
    Me.L_KathFest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'L_ProtSonn
    '
    Me.L_ProtSonn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.L_ProtSonn.Location = New System.Drawing.Point(24, 336)
    Me.L_ProtSonn.Name = "L_ProtSonn"
    Me.L_ProtSonn.Size = New System.Drawing.Size(224, 23)
    Me.L_ProtSonn.TabIndex = 48
    Me.L_ProtSonn.Text = "Protestant. Sonn-/Festtagsname"
    Me.L_ProtSonn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'L_KathSonn
    '
    Me.L_KathSonn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.L_KathSonn.Location = New System.Drawing.Point(24, 312)
    Me.L_KathSonn.Name = "L_KathSonn"
    Me.L_KathSonn.Size = New System.Drawing.Size(224, 23)
    Me.L_KathSonn.TabIndex = 49
    Me.L_KathSonn.Text = "Kathol. Sonn-/Festtagsname"
    Me.L_KathSonn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TB_JulKal
    '
    Me.TB_JulKal.BackColor = System.Drawing.SystemColors.Control
    Me.TB_JulKal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_JulKal.Location = New System.Drawing.Point(448, 144)
    Me.TB_JulKal.Name = "TB_JulKal"
    Me.TB_JulKal.ReadOnly = True
    Me.TB_JulKal.Size = New System.Drawing.Size(96, 22)
    Me.TB_JulKal.TabIndex = 50
    Me.TB_JulKal.TabStop = False
    Me.TB_JulKal.Text = "TextBox2"
    Me.TB_JulKal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TB_WochTag
    '
    Me.TB_WochTag.BackColor = System.Drawing.SystemColors.Control
    Me.TB_WochTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_WochTag.Location = New System.Drawing.Point(448, 168)
    Me.TB_WochTag.Name = "TB_WochTag"
    Me.TB_WochTag.ReadOnly = True
    Me.TB_WochTag.Size = New System.Drawing.Size(96, 22)
    Me.TB_WochTag.TabIndex = 51
    Me.TB_WochTag.TabStop = False
    Me.TB_WochTag.Text = "TextBox3"
    Me.TB_WochTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TB_TagesNr
    '
    Me.TB_TagesNr.BackColor = System.Drawing.SystemColors.Control
    Me.TB_TagesNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_TagesNr.Location = New System.Drawing.Point(448, 192)
    Me.TB_TagesNr.Name = "TB_TagesNr"
    Me.TB_TagesNr.ReadOnly = True
    Me.TB_TagesNr.Size = New System.Drawing.Size(96, 22)
    Me.TB_TagesNr.TabIndex = 52
    Me.TB_TagesNr.TabStop = False
    Me.TB_TagesNr.Text = "TextBox4"
    Me.TB_TagesNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TB_JuedKalM
    '
    Me.TB_JuedKalM.BackColor = System.Drawing.SystemColors.Control
    Me.TB_JuedKalM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_JuedKalM.Location = New System.Drawing.Point(392, 216)
    Me.TB_JuedKalM.Name = "TB_JuedKalM"
    Me.TB_JuedKalM.ReadOnly = True
    Me.TB_JuedKalM.Size = New System.Drawing.Size(100, 22)
    Me.TB_JuedKalM.TabIndex = 53
    Me.TB_JuedKalM.TabStop = False
    Me.TB_JuedKalM.Text = "TextBox5"
    Me.TB_JuedKalM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TB_FRKKalM
    '
    Me.TB_FRKKalM.BackColor = System.Drawing.SystemColors.Control
    Me.TB_FRKKalM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_FRKKalM.Location = New System.Drawing.Point(392, 240)
    Me.TB_FRKKalM.Name = "TB_FRKKalM"
    Me.TB_FRKKalM.ReadOnly = True
    Me.TB_FRKKalM.Size = New System.Drawing.Size(100, 22)
    Me.TB_FRKKalM.TabIndex = 54
    Me.TB_FRKKalM.TabStop = False
    Me.TB_FRKKalM.Text = "TextBox6"
    Me.TB_FRKKalM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TB_IslamKalM
    '
    Me.TB_IslamKalM.BackColor = System.Drawing.SystemColors.Control
    Me.TB_IslamKalM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_IslamKalM.Location = New System.Drawing.Point(392, 264)
    Me.TB_IslamKalM.Name = "TB_IslamKalM"
    Me.TB_IslamKalM.ReadOnly = True
    Me.TB_IslamKalM.Size = New System.Drawing.Size(100, 22)
    Me.TB_IslamKalM.TabIndex = 55
    Me.TB_IslamKalM.TabStop = False
    Me.TB_IslamKalM.Text = "TextBox7"
    Me.TB_IslamKalM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TB_KathFest
    '
    Me.TB_KathFest.BackColor = System.Drawing.SystemColors.Control
    Me.TB_KathFest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_KathFest.Location = New System.Drawing.Point(248, 288)
    Me.TB_KathFest.Name = "TB_KathFest"
    Me.TB_KathFest.ReadOnly = True
    Me.TB_KathFest.Size = New System.Drawing.Size(296, 22)
    Me.TB_KathFest.TabIndex = 56
    Me.TB_KathFest.TabStop = False
    Me.TB_KathFest.Text = "TextBox8"
    Me.TB_KathFest.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TB_KathSonn
    '
    Me.TB_KathSonn.BackColor = System.Drawing.SystemColors.Control
    Me.TB_KathSonn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_KathSonn.Location = New System.Drawing.Point(248, 312)
    Me.TB_KathSonn.Name = "TB_KathSonn"
    Me.TB_KathSonn.ReadOnly = True
    Me.TB_KathSonn.Size = New System.Drawing.Size(296, 22)
    Me.TB_KathSonn.TabIndex = 57
    Me.TB_KathSonn.TabStop = False
    Me.TB_KathSonn.Text = "TextBox9"
    Me.TB_KathSonn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TB_ProtSonn
    '
    Me.TB_ProtSonn.BackColor = System.Drawing.SystemColors.Control
    Me.TB_ProtSonn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_ProtSonn.Location = New System.Drawing.Point(248, 336)
    Me.TB_ProtSonn.Name = "TB_ProtSonn"
    Me.TB_ProtSonn.ReadOnly = True
    Me.TB_ProtSonn.Size = New System.Drawing.Size(296, 22)
    Me.TB_ProtSonn.TabIndex = 58
    Me.TB_ProtSonn.TabStop = False
    Me.TB_ProtSonn.Text = "TextBox10"
    Me.TB_ProtSonn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TB_JuedKalT
    '
    Me.TB_JuedKalT.BackColor = System.Drawing.SystemColors.Control
    Me.TB_JuedKalT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_JuedKalT.Location = New System.Drawing.Point(352, 216)
    Me.TB_JuedKalT.Name = "TB_JuedKalT"
    Me.TB_JuedKalT.ReadOnly = True
    Me.TB_JuedKalT.Size = New System.Drawing.Size(32, 22)
    Me.TB_JuedKalT.TabIndex = 59
    Me.TB_JuedKalT.TabStop = False
    Me.TB_JuedKalT.Text = "TextBox5"
    Me.TB_JuedKalT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TB_FRKKalT
    '
    Me.TB_FRKKalT.BackColor = System.Drawing.SystemColors.Control
    Me.TB_FRKKalT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_FRKKalT.Location = New System.Drawing.Point(352, 240)
    Me.TB_FRKKalT.Name = "TB_FRKKalT"
    Me.TB_FRKKalT.ReadOnly = True
    Me.TB_FRKKalT.Size = New System.Drawing.Size(32, 22)
    Me.TB_FRKKalT.TabIndex = 60
    Me.TB_FRKKalT.TabStop = False
    Me.TB_FRKKalT.Text = "TextBox5"
    Me.TB_FRKKalT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TB_IslamKalT
    '
    Me.TB_IslamKalT.BackColor = System.Drawing.SystemColors.Control
    Me.TB_IslamKalT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_IslamKalT.Location = New System.Drawing.Point(352, 264)
    Me.TB_IslamKalT.Name = "TB_IslamKalT"
    Me.TB_IslamKalT.ReadOnly = True
    Me.TB_IslamKalT.Size = New System.Drawing.Size(32, 22)
    Me.TB_IslamKalT.TabIndex = 61
    Me.TB_IslamKalT.TabStop = False
    Me.TB_IslamKalT.Text = "TextBox5"
    Me.TB_IslamKalT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'L_PIslam
    '
    Me.L_PIslam.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.L_PIslam.Location = New System.Drawing.Point(384, 264)
    Me.L_PIslam.Name = "L_PIslam"
    Me.L_PIslam.Size = New System.Drawing.Size(8, 23)
    Me.L_PIslam.TabIndex = 62
    Me.L_PIslam.Text = "."
    Me.L_PIslam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L_PJued
    '
    Me.L_PJued.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.L_PJued.Location = New System.Drawing.Point(384, 216)
    Me.L_PJued.Name = "L_PJued"
    Me.L_PJued.Size = New System.Drawing.Size(8, 23)
    Me.L_PJued.TabIndex = 63
    Me.L_PJued.Text = "."
    Me.L_PJued.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'L_PFRK
    '
    Me.L_PFRK.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.L_PFRK.Location = New System.Drawing.Point(384, 240)
    Me.L_PFRK.Name = "L_PFRK"
    Me.L_PFRK.Size = New System.Drawing.Size(8, 23)
    Me.L_PFRK.TabIndex = 64
    Me.L_PFRK.Text = "."
    Me.L_PFRK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'TB_JuedKalJ
    '
    Me.TB_JuedKalJ.BackColor = System.Drawing.SystemColors.Control
    Me.TB_JuedKalJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_JuedKalJ.Location = New System.Drawing.Point(496, 216)
    Me.TB_JuedKalJ.Name = "TB_JuedKalJ"
    Me.TB_JuedKalJ.ReadOnly = True
    Me.TB_JuedKalJ.Size = New System.Drawing.Size(48, 22)
    Me.TB_JuedKalJ.TabIndex = 65
    Me.TB_JuedKalJ.TabStop = False
    Me.TB_JuedKalJ.Text = "TextBox5"
    Me.TB_JuedKalJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TB_FRKKalJ
    '
    Me.TB_FRKKalJ.BackColor = System.Drawing.SystemColors.Control
    Me.TB_FRKKalJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_FRKKalJ.Location = New System.Drawing.Point(496, 240)
    Me.TB_FRKKalJ.Name = "TB_FRKKalJ"
    Me.TB_FRKKalJ.ReadOnly = True
    Me.TB_FRKKalJ.Size = New System.Drawing.Size(48, 22)
    Me.TB_FRKKalJ.TabIndex = 66
    Me.TB_FRKKalJ.TabStop = False
    Me.TB_FRKKalJ.Text = "TextBox5"
    Me.TB_FRKKalJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TB_IslamKalJ
    '
    Me.TB_IslamKalJ.BackColor = System.Drawing.SystemColors.Control
    Me.TB_IslamKalJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_IslamKalJ.Location = New System.Drawing.Point(496, 264)
    Me.TB_IslamKalJ.Name = "TB_IslamKalJ"
    Me.TB_IslamKalJ.ReadOnly = True
    Me.TB_IslamKalJ.Size = New System.Drawing.Size(48, 22)
    Me.TB_IslamKalJ.TabIndex = 67
    Me.TB_IslamKalJ.TabStop = False
    Me.TB_IslamKalJ.Text = "TextBox5"
    Me.TB_IslamKalJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'LB_KathProt
    '
    Me.LB_KathProt.Location = New System.Drawing.Point(248, 168)
    Me.LB_KathProt.Name = "LB_KathProt"
    Me.LB_KathProt.Size = New System.Drawing.Size(144, 30)
    Me.LB_KathProt.TabIndex = 68
    Me.LB_KathProt.Visible = False
    '
    'TagesInfos
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.AutoScroll = True
    Me.ClientSize = New System.Drawing.Size(560, 400)
    Me.Controls.Add(Me.LB_KathProt)
    Me.Controls.Add(Me.TB_IslamKalJ)
    Me.Controls.Add(Me.TB_FRKKalJ)
    Me.Controls.Add(Me.TB_JuedKalJ)
    Me.Controls.Add(Me.L_PFRK)
    Me.Controls.Add(Me.L_PJued)
    Me.Controls.Add(Me.L_PIslam)
    Me.Controls.Add(Me.TB_IslamKalT)
    Me.Controls.Add(Me.TB_FRKKalT)
    Me.Controls.Add(Me.TB_JuedKalT)
    Me.Controls.Add(Me.TB_ProtSonn)
    Me.Controls.Add(Me.TB_KathSonn)
    Me.Controls.Add(Me.TB_KathFest)
    Me.Controls.Add(Me.TB_IslamKalM)
    Me.Controls.Add(Me.TB_FRKKalM)
    Me.Controls.Add(Me.TB_JuedKalM)
    Me.Controls.Add(Me.TB_TagesNr)
    Me.Controls.Add(Me.TB_WochTag)
    Me.Controls.Add(Me.TB_JulKal)
    Me.Controls.Add(Me.L_KathSonn)
    Me.Controls.Add(Me.L_ProtSonn)
    Me.Controls.Add(Me.L_KathFest)
    Me.Controls.Add(Me.L_IslamKal)
    Me.Controls.Add(Me.L_FRKKal)
    Me.Controls.Add(Me.L_JuedKal)
    Me.Controls.Add(Me.L_TagesNr)
    Me.Controls.Add(Me.L_WochTag)
    Me.Controls.Add(Me.L_JulKal)
    Me.Controls.Add(Me.GB_DatumIn)
    Me.Controls.Add(Me.GB_Header)
    Me.Controls.Add(Me.L_Status)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.KeyPreview = True
    Me.Location = New System.Drawing.Point(0, 55)
    Me.MaximizeBox = False
    Me.Name = "TagesInfos"
    Me.ShowInTaskbar = False
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "TagesInfos"
    Me.GB_Header.ResumeLayout(False)
    Me.GB_DatumIn.ResumeLayout(False)
    Me.GB_DatumIn.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents L_Status As System.Windows.Forms.Label
  Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
  Friend WithEvents L_Header As System.Windows.Forms.Label
  Friend WithEvents L_JulKal As System.Windows.Forms.Label
  Friend WithEvents L_WochTag As System.Windows.Forms.Label
  Friend WithEvents L_TagesNr As System.Windows.Forms.Label
  Friend WithEvents L_JuedKal As System.Windows.Forms.Label
  Friend WithEvents L_FRKKal As System.Windows.Forms.Label
  Friend WithEvents L_IslamKal As System.Windows.Forms.Label
  Friend WithEvents L_KathFest As System.Windows.Forms.Label
  Friend WithEvents L_ProtSonn As System.Windows.Forms.Label
  Friend WithEvents L_KathSonn As System.Windows.Forms.Label
  Friend WithEvents TB_JulKal As System.Windows.Forms.TextBox
  Friend WithEvents TB_WochTag As System.Windows.Forms.TextBox
  Friend WithEvents TB_TagesNr As System.Windows.Forms.TextBox
  Friend WithEvents TB_KathFest As System.Windows.Forms.TextBox
  Friend WithEvents TB_KathSonn As System.Windows.Forms.TextBox
  Friend WithEvents TB_ProtSonn As System.Windows.Forms.TextBox
  Friend WithEvents TB_Datum As System.Windows.Forms.TextBox
  Friend WithEvents GB_DatumIn As System.Windows.Forms.GroupBox
  Friend WithEvents L_GregDatum As System.Windows.Forms.Label
  Friend WithEvents TB_JuedKalM As System.Windows.Forms.TextBox
  Friend WithEvents TB_JuedKalT As System.Windows.Forms.TextBox
  Friend WithEvents TB_FRKKalT As System.Windows.Forms.TextBox
  Friend WithEvents TB_IslamKalT As System.Windows.Forms.TextBox
  Friend WithEvents TB_JuedKalJ As System.Windows.Forms.TextBox
  Friend WithEvents TB_FRKKalJ As System.Windows.Forms.TextBox
  Friend WithEvents TB_IslamKalJ As System.Windows.Forms.TextBox
  Friend WithEvents L_PIslam As System.Windows.Forms.Label
  Friend WithEvents L_PJued As System.Windows.Forms.Label
  Friend WithEvents L_PFRK As System.Windows.Forms.Label
  Friend WithEvents TB_IslamKalM As System.Windows.Forms.TextBox
  Friend WithEvents TB_FRKKalM As System.Windows.Forms.TextBox
  Friend WithEvents LB_KathProt As System.Windows.Forms.ListBox

End Class

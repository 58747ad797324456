<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UmrFRK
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.L_Status = New System.Windows.Forms.Label()
        Me.GB_Header = New System.Windows.Forms.GroupBox()
        Me.PB_DoPfeil = New System.Windows.Forms.PictureBox()
        Me.L_HeaderR = New System.Windows.Forms.Label()
        Me.L_HeaderL = New System.Windows.Forms.Label()
        Me.GB_JulGreg = New System.Windows.Forms.GroupBox()
        Me.BN_Gregor = New System.Windows.Forms.Button()
        Me.BN_Julian = New System.Windows.Forms.Button()
        Me.GB_Datum = New System.Windows.Forms.GroupBox()
        Me.LB_Jahre = New System.Windows.Forms.ListBox()
        Me.L_Tag = New System.Windows.Forms.Label()
        Me.LB_Tage = New System.Windows.Forms.ListBox()
        Me.L_Monat = New System.Windows.Forms.Label()
        Me.LB_Monate = New System.Windows.Forms.ListBox()
        Me.L_Jahr = New System.Windows.Forms.Label()
        Me.L_UmrDatum1 = New System.Windows.Forms.Label()
        Me.TB_DatOut = New System.Windows.Forms.TextBox()
        Me.L_WochTag = New System.Windows.Forms.Label()
        Me.L_UmrDatum2 = New System.Windows.Forms.Label()
        Me.GB_DatumG = New System.Windows.Forms.GroupBox()
        Me.LB_JahreG = New System.Windows.Forms.ListBox()
        Me.L_TagG = New System.Windows.Forms.Label()
        Me.LB_TageG = New System.Windows.Forms.ListBox()
        Me.L_MonatG = New System.Windows.Forms.Label()
        Me.LB_MonateG = New System.Windows.Forms.ListBox()
        Me.L_JahrG = New System.Windows.Forms.Label()
        Me.L_UmrDatumG2 = New System.Windows.Forms.Label()
        Me.L_WochTagG = New System.Windows.Forms.Label()
        Me.L_UmrDatumG1 = New System.Windows.Forms.Label()
        Me.TB_DatOutG = New System.Windows.Forms.TextBox()
        Me.PB_Pfeil1 = New System.Windows.Forms.PictureBox()
        Me.PB_Pfeil2 = New System.Windows.Forms.PictureBox()
        Me.GB_Trenner = New System.Windows.Forms.GroupBox()
        Me.L_JulGreg = New System.Windows.Forms.Label()
        Me.GB_Header.SuspendLayout()
        CType(Me.PB_DoPfeil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_JulGreg.SuspendLayout()
        Me.GB_Datum.SuspendLayout()
        Me.GB_DatumG.SuspendLayout()
        CType(Me.PB_Pfeil1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Pfeil2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 408)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(586, 24)
        Me.L_Status.TabIndex = 0
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.PB_DoPfeil)
        Me.GB_Header.Controls.Add(Me.L_HeaderR)
        Me.GB_Header.Controls.Add(Me.L_HeaderL)
        Me.GB_Header.Location = New System.Drawing.Point(16, 16)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(552, 48)
        Me.GB_Header.TabIndex = 16
        Me.GB_Header.TabStop = False
        '
        'PB_DoPfeil
        '
        Me.PB_DoPfeil.Location = New System.Drawing.Point(240, 22)
        Me.PB_DoPfeil.Name = "PB_DoPfeil"
        Me.PB_DoPfeil.Size = New System.Drawing.Size(48, 16)
        Me.PB_DoPfeil.TabIndex = 2
        Me.PB_DoPfeil.TabStop = False
        '
        'L_HeaderR
        '
        Me.L_HeaderR.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_HeaderR.Location = New System.Drawing.Point(288, 14)
        Me.L_HeaderR.Name = "L_HeaderR"
        Me.L_HeaderR.Size = New System.Drawing.Size(248, 26)
        Me.L_HeaderR.TabIndex = 1
        Me.L_HeaderR.Text = "Julian./Gregorian. Kalender"
        Me.L_HeaderR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_HeaderL
        '
        Me.L_HeaderL.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_HeaderL.Location = New System.Drawing.Point(16, 14)
        Me.L_HeaderL.Name = "L_HeaderL"
        Me.L_HeaderL.Size = New System.Drawing.Size(216, 26)
        Me.L_HeaderL.TabIndex = 0
        Me.L_HeaderL.Text = "Französ. Rev.-Kalender"
        Me.L_HeaderL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_JulGreg
        '
        Me.GB_JulGreg.Controls.Add(Me.L_JulGreg)
        Me.GB_JulGreg.Controls.Add(Me.BN_Gregor)
        Me.GB_JulGreg.Controls.Add(Me.BN_Julian)
        Me.GB_JulGreg.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB_JulGreg.Location = New System.Drawing.Point(16, 72)
        Me.GB_JulGreg.Name = "GB_JulGreg"
        Me.GB_JulGreg.Size = New System.Drawing.Size(552, 48)
        Me.GB_JulGreg.TabIndex = 28
        Me.GB_JulGreg.TabStop = False
        '
        'BN_Gregor
        '
        Me.BN_Gregor.BackColor = System.Drawing.SystemColors.Control
        Me.BN_Gregor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Gregor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Gregor.Location = New System.Drawing.Point(400, 15)
        Me.BN_Gregor.Name = "BN_Gregor"
        Me.BN_Gregor.Size = New System.Drawing.Size(144, 25)
        Me.BN_Gregor.TabIndex = 1
        Me.BN_Gregor.Text = "Gregorian.  Kalender"
        Me.BN_Gregor.UseVisualStyleBackColor = True
        '
        'BN_Julian
        '
        Me.BN_Julian.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Julian.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Julian.Location = New System.Drawing.Point(8, 15)
        Me.BN_Julian.Name = "BN_Julian"
        Me.BN_Julian.Size = New System.Drawing.Size(144, 25)
        Me.BN_Julian.TabIndex = 0
        Me.BN_Julian.Text = "Julian. Kalender"
        '
        'GB_Datum
        '
        Me.GB_Datum.Controls.Add(Me.LB_Jahre)
        Me.GB_Datum.Controls.Add(Me.L_Tag)
        Me.GB_Datum.Controls.Add(Me.LB_Tage)
        Me.GB_Datum.Controls.Add(Me.L_Monat)
        Me.GB_Datum.Controls.Add(Me.LB_Monate)
        Me.GB_Datum.Controls.Add(Me.L_Jahr)
        Me.GB_Datum.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB_Datum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Datum.Location = New System.Drawing.Point(16, 136)
        Me.GB_Datum.Name = "GB_Datum"
        Me.GB_Datum.Size = New System.Drawing.Size(248, 104)
        Me.GB_Datum.TabIndex = 29
        Me.GB_Datum.TabStop = False
        Me.GB_Datum.Text = "Datum im Franz.  Rev.-Kalender"
        '
        'LB_Jahre
        '
        Me.LB_Jahre.BackColor = System.Drawing.SystemColors.Control
        Me.LB_Jahre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_Jahre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Jahre.ItemHeight = 16
        Me.LB_Jahre.Location = New System.Drawing.Point(192, 40)
        Me.LB_Jahre.Name = "LB_Jahre"
        Me.LB_Jahre.Size = New System.Drawing.Size(40, 52)
        Me.LB_Jahre.TabIndex = 4
        '
        'L_Tag
        '
        Me.L_Tag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Tag.Location = New System.Drawing.Point(21, 16)
        Me.L_Tag.Name = "L_Tag"
        Me.L_Tag.Size = New System.Drawing.Size(48, 18)
        Me.L_Tag.TabIndex = 5
        Me.L_Tag.Text = "Tag"
        '
        'LB_Tage
        '
        Me.LB_Tage.BackColor = System.Drawing.SystemColors.Control
        Me.LB_Tage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_Tage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Tage.ItemHeight = 16
        Me.LB_Tage.Location = New System.Drawing.Point(16, 40)
        Me.LB_Tage.Name = "LB_Tage"
        Me.LB_Tage.Size = New System.Drawing.Size(40, 52)
        Me.LB_Tage.TabIndex = 2
        '
        'L_Monat
        '
        Me.L_Monat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Monat.Location = New System.Drawing.Point(64, 16)
        Me.L_Monat.Name = "L_Monat"
        Me.L_Monat.Size = New System.Drawing.Size(100, 18)
        Me.L_Monat.TabIndex = 2
        Me.L_Monat.Text = "Monat"
        Me.L_Monat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB_Monate
        '
        Me.LB_Monate.BackColor = System.Drawing.SystemColors.Control
        Me.LB_Monate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_Monate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Monate.ItemHeight = 16
        Me.LB_Monate.Location = New System.Drawing.Point(64, 40)
        Me.LB_Monate.Name = "LB_Monate"
        Me.LB_Monate.Size = New System.Drawing.Size(104, 52)
        Me.LB_Monate.TabIndex = 3
        '
        'L_Jahr
        '
        Me.L_Jahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Jahr.Location = New System.Drawing.Point(192, 16)
        Me.L_Jahr.Name = "L_Jahr"
        Me.L_Jahr.Size = New System.Drawing.Size(40, 18)
        Me.L_Jahr.TabIndex = 3
        Me.L_Jahr.Text = "Jahr"
        Me.L_Jahr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_UmrDatum1
        '
        Me.L_UmrDatum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_UmrDatum1.Location = New System.Drawing.Point(272, 152)
        Me.L_UmrDatum1.Name = "L_UmrDatum1"
        Me.L_UmrDatum1.Size = New System.Drawing.Size(304, 16)
        Me.L_UmrDatum1.TabIndex = 30
        '
        'TB_DatOut
        '
        Me.TB_DatOut.BackColor = System.Drawing.SystemColors.Control
        Me.TB_DatOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_DatOut.Location = New System.Drawing.Point(320, 192)
        Me.TB_DatOut.Name = "TB_DatOut"
        Me.TB_DatOut.ReadOnly = True
        Me.TB_DatOut.Size = New System.Drawing.Size(160, 22)
        Me.TB_DatOut.TabIndex = 31
        Me.TB_DatOut.TabStop = False
        Me.TB_DatOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_WochTag
        '
        Me.L_WochTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_WochTag.Location = New System.Drawing.Point(272, 224)
        Me.L_WochTag.Name = "L_WochTag"
        Me.L_WochTag.Size = New System.Drawing.Size(192, 16)
        Me.L_WochTag.TabIndex = 32
        '
        'L_UmrDatum2
        '
        Me.L_UmrDatum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_UmrDatum2.Location = New System.Drawing.Point(272, 168)
        Me.L_UmrDatum2.Name = "L_UmrDatum2"
        Me.L_UmrDatum2.Size = New System.Drawing.Size(304, 16)
        Me.L_UmrDatum2.TabIndex = 37
        '
        'GB_DatumG
        '
        Me.GB_DatumG.Controls.Add(Me.LB_JahreG)
        Me.GB_DatumG.Controls.Add(Me.L_TagG)
        Me.GB_DatumG.Controls.Add(Me.LB_TageG)
        Me.GB_DatumG.Controls.Add(Me.L_MonatG)
        Me.GB_DatumG.Controls.Add(Me.LB_MonateG)
        Me.GB_DatumG.Controls.Add(Me.L_JahrG)
        Me.GB_DatumG.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB_DatumG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_DatumG.Location = New System.Drawing.Point(16, 288)
        Me.GB_DatumG.Name = "GB_DatumG"
        Me.GB_DatumG.Size = New System.Drawing.Size(248, 104)
        Me.GB_DatumG.TabIndex = 39
        Me.GB_DatumG.TabStop = False
        Me.GB_DatumG.Text = "Datum im Gregorianischen Kalender"
        '
        'LB_JahreG
        '
        Me.LB_JahreG.BackColor = System.Drawing.SystemColors.Control
        Me.LB_JahreG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_JahreG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_JahreG.ItemHeight = 16
        Me.LB_JahreG.Location = New System.Drawing.Point(176, 40)
        Me.LB_JahreG.Name = "LB_JahreG"
        Me.LB_JahreG.Size = New System.Drawing.Size(56, 52)
        Me.LB_JahreG.TabIndex = 7
        '
        'L_TagG
        '
        Me.L_TagG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TagG.Location = New System.Drawing.Point(21, 16)
        Me.L_TagG.Name = "L_TagG"
        Me.L_TagG.Size = New System.Drawing.Size(48, 18)
        Me.L_TagG.TabIndex = 5
        Me.L_TagG.Text = "Tag"
        '
        'LB_TageG
        '
        Me.LB_TageG.BackColor = System.Drawing.SystemColors.Control
        Me.LB_TageG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_TageG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_TageG.ItemHeight = 16
        Me.LB_TageG.Location = New System.Drawing.Point(16, 40)
        Me.LB_TageG.Name = "LB_TageG"
        Me.LB_TageG.Size = New System.Drawing.Size(40, 52)
        Me.LB_TageG.TabIndex = 5
        '
        'L_MonatG
        '
        Me.L_MonatG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_MonatG.Location = New System.Drawing.Point(64, 16)
        Me.L_MonatG.Name = "L_MonatG"
        Me.L_MonatG.Size = New System.Drawing.Size(100, 18)
        Me.L_MonatG.TabIndex = 2
        Me.L_MonatG.Text = "Monat"
        Me.L_MonatG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB_MonateG
        '
        Me.LB_MonateG.BackColor = System.Drawing.SystemColors.Control
        Me.LB_MonateG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_MonateG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_MonateG.ItemHeight = 16
        Me.LB_MonateG.Location = New System.Drawing.Point(64, 40)
        Me.LB_MonateG.Name = "LB_MonateG"
        Me.LB_MonateG.Size = New System.Drawing.Size(104, 52)
        Me.LB_MonateG.TabIndex = 6
        '
        'L_JahrG
        '
        Me.L_JahrG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JahrG.Location = New System.Drawing.Point(184, 16)
        Me.L_JahrG.Name = "L_JahrG"
        Me.L_JahrG.Size = New System.Drawing.Size(40, 18)
        Me.L_JahrG.TabIndex = 3
        Me.L_JahrG.Text = "Jahr"
        Me.L_JahrG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_UmrDatumG2
        '
        Me.L_UmrDatumG2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_UmrDatumG2.Location = New System.Drawing.Point(272, 320)
        Me.L_UmrDatumG2.Name = "L_UmrDatumG2"
        Me.L_UmrDatumG2.Size = New System.Drawing.Size(296, 16)
        Me.L_UmrDatumG2.TabIndex = 42
        '
        'L_WochTagG
        '
        Me.L_WochTagG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_WochTagG.Location = New System.Drawing.Point(272, 376)
        Me.L_WochTagG.Name = "L_WochTagG"
        Me.L_WochTagG.Size = New System.Drawing.Size(192, 16)
        Me.L_WochTagG.TabIndex = 41
        '
        'L_UmrDatumG1
        '
        Me.L_UmrDatumG1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_UmrDatumG1.Location = New System.Drawing.Point(272, 304)
        Me.L_UmrDatumG1.Name = "L_UmrDatumG1"
        Me.L_UmrDatumG1.Size = New System.Drawing.Size(296, 16)
        Me.L_UmrDatumG1.TabIndex = 40
        '
        'TB_DatOutG
        '
        Me.TB_DatOutG.BackColor = System.Drawing.SystemColors.Control
        Me.TB_DatOutG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_DatOutG.Location = New System.Drawing.Point(320, 344)
        Me.TB_DatOutG.Name = "TB_DatOutG"
        Me.TB_DatOutG.ReadOnly = True
        Me.TB_DatOutG.Size = New System.Drawing.Size(160, 22)
        Me.TB_DatOutG.TabIndex = 43
        Me.TB_DatOutG.TabStop = False
        Me.TB_DatOutG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PB_Pfeil1
        '
        Me.PB_Pfeil1.Location = New System.Drawing.Point(272, 192)
        Me.PB_Pfeil1.Name = "PB_Pfeil1"
        Me.PB_Pfeil1.Size = New System.Drawing.Size(40, 24)
        Me.PB_Pfeil1.TabIndex = 44
        Me.PB_Pfeil1.TabStop = False
        '
        'PB_Pfeil2
        '
        Me.PB_Pfeil2.Location = New System.Drawing.Point(272, 344)
        Me.PB_Pfeil2.Name = "PB_Pfeil2"
        Me.PB_Pfeil2.Size = New System.Drawing.Size(40, 24)
        Me.PB_Pfeil2.TabIndex = 45
        Me.PB_Pfeil2.TabStop = False
        '
        'GB_Trenner
        '
        Me.GB_Trenner.BackColor = System.Drawing.SystemColors.Control
        Me.GB_Trenner.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB_Trenner.ForeColor = System.Drawing.SystemColors.Control
        Me.GB_Trenner.Location = New System.Drawing.Point(16, 256)
        Me.GB_Trenner.Name = "GB_Trenner"
        Me.GB_Trenner.Size = New System.Drawing.Size(544, 16)
        Me.GB_Trenner.TabIndex = 46
        Me.GB_Trenner.TabStop = False
        '
        'L_JulGreg
        '
        Me.L_JulGreg.AutoSize = True
        Me.L_JulGreg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_JulGreg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JulGreg.Location = New System.Drawing.Point(239, 19)
        Me.L_JulGreg.Name = "L_JulGreg"
        Me.L_JulGreg.Size = New System.Drawing.Size(51, 18)
        Me.L_JulGreg.TabIndex = 2
        Me.L_JulGreg.Text = "Label1"
        '
        'UmrFRK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(586, 432)
        Me.Controls.Add(Me.GB_Trenner)
        Me.Controls.Add(Me.PB_Pfeil2)
        Me.Controls.Add(Me.PB_Pfeil1)
        Me.Controls.Add(Me.TB_DatOutG)
        Me.Controls.Add(Me.TB_DatOut)
        Me.Controls.Add(Me.L_UmrDatumG2)
        Me.Controls.Add(Me.L_WochTagG)
        Me.Controls.Add(Me.L_UmrDatumG1)
        Me.Controls.Add(Me.GB_DatumG)
        Me.Controls.Add(Me.L_UmrDatum2)
        Me.Controls.Add(Me.L_WochTag)
        Me.Controls.Add(Me.L_UmrDatum1)
        Me.Controls.Add(Me.GB_Datum)
        Me.Controls.Add(Me.GB_JulGreg)
        Me.Controls.Add(Me.GB_Header)
        Me.Controls.Add(Me.L_Status)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "UmrFRK"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UmrFRK"
        Me.GB_Header.ResumeLayout(False)
        CType(Me.PB_DoPfeil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_JulGreg.ResumeLayout(False)
        Me.GB_JulGreg.PerformLayout()
        Me.GB_Datum.ResumeLayout(False)
        Me.GB_DatumG.ResumeLayout(False)
        CType(Me.PB_Pfeil1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Pfeil2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents L_Status As System.Windows.Forms.Label
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents GB_JulGreg As System.Windows.Forms.GroupBox
    Friend WithEvents BN_Gregor As System.Windows.Forms.Button
    Friend WithEvents BN_Julian As System.Windows.Forms.Button
    Friend WithEvents L_Monat As System.Windows.Forms.Label
    Friend WithEvents LB_Monate As System.Windows.Forms.ListBox
    Friend WithEvents L_Jahr As System.Windows.Forms.Label
    Friend WithEvents L_Tag As System.Windows.Forms.Label
    Friend WithEvents TB_DatOut As System.Windows.Forms.TextBox
    Friend WithEvents L_WochTag As System.Windows.Forms.Label
    Friend WithEvents L_HeaderL As System.Windows.Forms.Label
    Friend WithEvents LB_Tage As System.Windows.Forms.ListBox
    Friend WithEvents L_UmrDatum2 As System.Windows.Forms.Label
    Friend WithEvents L_UmrDatum1 As System.Windows.Forms.Label
    Friend WithEvents L_HeaderR As System.Windows.Forms.Label
    Friend WithEvents PB_DoPfeil As System.Windows.Forms.PictureBox
    Friend WithEvents GB_Datum As System.Windows.Forms.GroupBox
    Friend WithEvents GB_DatumG As System.Windows.Forms.GroupBox
    Friend WithEvents L_TagG As System.Windows.Forms.Label
    Friend WithEvents LB_TageG As System.Windows.Forms.ListBox
    Friend WithEvents L_MonatG As System.Windows.Forms.Label
    Friend WithEvents LB_MonateG As System.Windows.Forms.ListBox
    Friend WithEvents L_JahrG As System.Windows.Forms.Label
    Friend WithEvents L_UmrDatumG2 As System.Windows.Forms.Label
    Friend WithEvents L_WochTagG As System.Windows.Forms.Label
    Friend WithEvents L_UmrDatumG1 As System.Windows.Forms.Label
    Friend WithEvents TB_DatOutG As System.Windows.Forms.TextBox
    Friend WithEvents PB_Pfeil1 As System.Windows.Forms.PictureBox
    Friend WithEvents GB_Trenner As System.Windows.Forms.GroupBox
    Friend WithEvents PB_Pfeil2 As System.Windows.Forms.PictureBox
    Friend WithEvents LB_Jahre As System.Windows.Forms.ListBox
    Friend WithEvents LB_JahreG As System.Windows.Forms.ListBox
    Friend WithEvents L_JulGreg As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UmrJul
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

    Friend WithEvents L_JulGreg As System.Windows.Forms.Label

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.L_Status = New System.Windows.Forms.Label
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.PB_DoPfeil = New System.Windows.Forms.PictureBox
        Me.L_HeaderR = New System.Windows.Forms.Label
        Me.L_HeaderL = New System.Windows.Forms.Label
        Me.GB_JulGreg = New System.Windows.Forms.GroupBox
        Me.L_JulGreg = New System.Windows.Forms.Label
        Me.BN_Gregor = New System.Windows.Forms.Button
        Me.BN_Julian = New System.Windows.Forms.Button
        Me.GB_Datum = New System.Windows.Forms.GroupBox
        Me.L_Tag = New System.Windows.Forms.Label
        Me.LB_Tage = New System.Windows.Forms.ListBox
        Me.TB_JahrInp = New System.Windows.Forms.TextBox
        Me.L_Monat = New System.Windows.Forms.Label
        Me.LB_Monate = New System.Windows.Forms.ListBox
        Me.L_Jahr = New System.Windows.Forms.Label
        Me.L_UmrDatum1 = New System.Windows.Forms.Label
        Me.TB_DatOut = New System.Windows.Forms.TextBox
        Me.L_WochTag = New System.Windows.Forms.Label
        Me.L_DatVon = New System.Windows.Forms.Label
        Me.L_KalVon = New System.Windows.Forms.Label
        Me.L_DatNach = New System.Windows.Forms.Label
        Me.L_KalNach = New System.Windows.Forms.Label
        Me.L_UmrDatum2 = New System.Windows.Forms.Label
        Me.PB_Pfeil1 = New System.Windows.Forms.PictureBox
        Me.PB_Pfeil2 = New System.Windows.Forms.PictureBox
        Me.GB_Header.SuspendLayout()
        CType(Me.PB_DoPfeil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_JulGreg.SuspendLayout()
        Me.GB_Datum.SuspendLayout()
        CType(Me.PB_Pfeil1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Pfeil2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 456)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(554, 24)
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
        Me.GB_Header.Size = New System.Drawing.Size(520, 48)
        Me.GB_Header.TabIndex = 16
        Me.GB_Header.TabStop = False
        '
        'PB_DoPfeil
        '
        Me.PB_DoPfeil.Location = New System.Drawing.Point(220, 22)
        Me.PB_DoPfeil.Name = "PB_DoPfeil"
        Me.PB_DoPfeil.Size = New System.Drawing.Size(48, 16)
        Me.PB_DoPfeil.TabIndex = 2
        Me.PB_DoPfeil.TabStop = False
        '
        'L_HeaderR
        '
        Me.L_HeaderR.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_HeaderR.Location = New System.Drawing.Point(280, 14)
        Me.L_HeaderR.Name = "L_HeaderR"
        Me.L_HeaderR.Size = New System.Drawing.Size(232, 26)
        Me.L_HeaderR.TabIndex = 1
        Me.L_HeaderR.Text = "Gregorianischer Kalender"
        Me.L_HeaderR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_HeaderL
        '
        Me.L_HeaderL.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_HeaderL.Location = New System.Drawing.Point(8, 14)
        Me.L_HeaderL.Name = "L_HeaderL"
        Me.L_HeaderL.Size = New System.Drawing.Size(200, 26)
        Me.L_HeaderL.TabIndex = 0
        Me.L_HeaderL.Text = "Julianischer Kalender"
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
        Me.GB_JulGreg.Size = New System.Drawing.Size(520, 48)
        Me.GB_JulGreg.TabIndex = 28
        Me.GB_JulGreg.TabStop = False
        '
        'L_JulGreg
        '
        Me.L_JulGreg.AutoSize = True
        Me.L_JulGreg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_JulGreg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JulGreg.Location = New System.Drawing.Point(220, 19)
        Me.L_JulGreg.Name = "L_JulGreg"
        Me.L_JulGreg.Size = New System.Drawing.Size(51, 18)
        Me.L_JulGreg.TabIndex = 5
        Me.L_JulGreg.Text = "Label1"
        '
        'BN_Gregor
        '
        Me.BN_Gregor.BackColor = System.Drawing.SystemColors.Control
        Me.BN_Gregor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Gregor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Gregor.Location = New System.Drawing.Point(368, 15)
        Me.BN_Gregor.Name = "BN_Gregor"
        Me.BN_Gregor.Size = New System.Drawing.Size(144, 25)
        Me.BN_Gregor.TabIndex = 4
        Me.BN_Gregor.Text = "Gregorian. Kalender"
        Me.BN_Gregor.UseVisualStyleBackColor = True
        '
        'BN_Julian
        '
        Me.BN_Julian.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Julian.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Julian.Location = New System.Drawing.Point(8, 15)
        Me.BN_Julian.Name = "BN_Julian"
        Me.BN_Julian.Size = New System.Drawing.Size(144, 25)
        Me.BN_Julian.TabIndex = 3
        Me.BN_Julian.Text = "Julian. Kalender"
        '
        'GB_Datum
        '
        Me.GB_Datum.Controls.Add(Me.L_Tag)
        Me.GB_Datum.Controls.Add(Me.LB_Tage)
        Me.GB_Datum.Controls.Add(Me.TB_JahrInp)
        Me.GB_Datum.Controls.Add(Me.L_Monat)
        Me.GB_Datum.Controls.Add(Me.LB_Monate)
        Me.GB_Datum.Controls.Add(Me.L_Jahr)
        Me.GB_Datum.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB_Datum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Datum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GB_Datum.Location = New System.Drawing.Point(16, 135)
        Me.GB_Datum.Name = "GB_Datum"
        Me.GB_Datum.Size = New System.Drawing.Size(224, 104)
        Me.GB_Datum.TabIndex = 29
        Me.GB_Datum.TabStop = False
        Me.GB_Datum.Text = "Datum im Gregorian. Kalender"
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
        Me.LB_Tage.TabIndex = 0
        '
        'TB_JahrInp
        '
        Me.TB_JahrInp.BackColor = System.Drawing.SystemColors.Window
        Me.TB_JahrInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_JahrInp.Location = New System.Drawing.Point(168, 56)
        Me.TB_JahrInp.MaxLength = 4
        Me.TB_JahrInp.Name = "TB_JahrInp"
        Me.TB_JahrInp.Size = New System.Drawing.Size(40, 22)
        Me.TB_JahrInp.TabIndex = 2
        Me.TB_JahrInp.WordWrap = False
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
        Me.LB_Monate.Size = New System.Drawing.Size(96, 52)
        Me.LB_Monate.TabIndex = 1
        '
        'L_Jahr
        '
        Me.L_Jahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Jahr.Location = New System.Drawing.Point(168, 16)
        Me.L_Jahr.Name = "L_Jahr"
        Me.L_Jahr.Size = New System.Drawing.Size(40, 18)
        Me.L_Jahr.TabIndex = 3
        Me.L_Jahr.Text = "Jahr"
        Me.L_Jahr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_UmrDatum1
        '
        Me.L_UmrDatum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_UmrDatum1.Location = New System.Drawing.Point(256, 144)
        Me.L_UmrDatum1.Name = "L_UmrDatum1"
        Me.L_UmrDatum1.Size = New System.Drawing.Size(288, 23)
        Me.L_UmrDatum1.TabIndex = 30
        '
        'TB_DatOut
        '
        Me.TB_DatOut.BackColor = System.Drawing.SystemColors.Control
        Me.TB_DatOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_DatOut.Location = New System.Drawing.Point(305, 191)
        Me.TB_DatOut.Name = "TB_DatOut"
        Me.TB_DatOut.ReadOnly = True
        Me.TB_DatOut.Size = New System.Drawing.Size(168, 22)
        Me.TB_DatOut.TabIndex = 31
        Me.TB_DatOut.TabStop = False
        Me.TB_DatOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_WochTag
        '
        Me.L_WochTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_WochTag.Location = New System.Drawing.Point(302, 216)
        Me.L_WochTag.Name = "L_WochTag"
        Me.L_WochTag.Size = New System.Drawing.Size(160, 23)
        Me.L_WochTag.TabIndex = 32
        '
        'L_DatVon
        '
        Me.L_DatVon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_DatVon.Location = New System.Drawing.Point(16, 256)
        Me.L_DatVon.Name = "L_DatVon"
        Me.L_DatVon.Size = New System.Drawing.Size(128, 23)
        Me.L_DatVon.TabIndex = 33
        Me.L_DatVon.Text = "Label2"
        Me.L_DatVon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_KalVon
        '
        Me.L_KalVon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_KalVon.ForeColor = System.Drawing.Color.Black
        Me.L_KalVon.Location = New System.Drawing.Point(160, 256)
        Me.L_KalVon.Name = "L_KalVon"
        Me.L_KalVon.Size = New System.Drawing.Size(88, 23)
        Me.L_KalVon.TabIndex = 34
        Me.L_KalVon.Text = "Label3"
        Me.L_KalVon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_DatNach
        '
        Me.L_DatNach.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_DatNach.Location = New System.Drawing.Point(314, 256)
        Me.L_DatNach.Name = "L_DatNach"
        Me.L_DatNach.Size = New System.Drawing.Size(134, 23)
        Me.L_DatNach.TabIndex = 35
        Me.L_DatNach.Text = "Label4"
        Me.L_DatNach.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_KalNach
        '
        Me.L_KalNach.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_KalNach.ForeColor = System.Drawing.Color.Black
        Me.L_KalNach.Location = New System.Drawing.Point(460, 256)
        Me.L_KalNach.Name = "L_KalNach"
        Me.L_KalNach.Size = New System.Drawing.Size(88, 23)
        Me.L_KalNach.TabIndex = 36
        Me.L_KalNach.Text = "Label5"
        Me.L_KalNach.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_UmrDatum2
        '
        Me.L_UmrDatum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_UmrDatum2.Location = New System.Drawing.Point(256, 162)
        Me.L_UmrDatum2.Name = "L_UmrDatum2"
        Me.L_UmrDatum2.Size = New System.Drawing.Size(280, 23)
        Me.L_UmrDatum2.TabIndex = 37
        '
        'PB_Pfeil1
        '
        Me.PB_Pfeil1.Location = New System.Drawing.Point(260, 352)
        Me.PB_Pfeil1.Name = "PB_Pfeil1"
        Me.PB_Pfeil1.Size = New System.Drawing.Size(40, 16)
        Me.PB_Pfeil1.TabIndex = 38
        Me.PB_Pfeil1.TabStop = False
        '
        'PB_Pfeil2
        '
        Me.PB_Pfeil2.Location = New System.Drawing.Point(259, 191)
        Me.PB_Pfeil2.Name = "PB_Pfeil2"
        Me.PB_Pfeil2.Size = New System.Drawing.Size(40, 16)
        Me.PB_Pfeil2.TabIndex = 39
        Me.PB_Pfeil2.TabStop = False
        '
        'UmrJul
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(554, 480)
        Me.Controls.Add(Me.PB_Pfeil2)
        Me.Controls.Add(Me.PB_Pfeil1)
        Me.Controls.Add(Me.L_UmrDatum2)
        Me.Controls.Add(Me.L_KalNach)
        Me.Controls.Add(Me.L_DatNach)
        Me.Controls.Add(Me.L_KalVon)
        Me.Controls.Add(Me.L_DatVon)
        Me.Controls.Add(Me.L_WochTag)
        Me.Controls.Add(Me.TB_DatOut)
        Me.Controls.Add(Me.L_UmrDatum1)
        Me.Controls.Add(Me.GB_Datum)
        Me.Controls.Add(Me.GB_JulGreg)
        Me.Controls.Add(Me.GB_Header)
        Me.Controls.Add(Me.L_Status)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "UmrJul"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UmrJulian"
        Me.GB_Header.ResumeLayout(False)
        CType(Me.PB_DoPfeil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_JulGreg.ResumeLayout(False)
        Me.GB_JulGreg.PerformLayout()
        Me.GB_Datum.ResumeLayout(False)
        Me.GB_Datum.PerformLayout()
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
    Friend WithEvents TB_JahrInp As System.Windows.Forms.TextBox
    Friend WithEvents L_Monat As System.Windows.Forms.Label
    Friend WithEvents LB_Monate As System.Windows.Forms.ListBox
    Friend WithEvents L_Jahr As System.Windows.Forms.Label
    Friend WithEvents L_Tag As System.Windows.Forms.Label
    Friend WithEvents TB_DatOut As System.Windows.Forms.TextBox
    Friend WithEvents L_WochTag As System.Windows.Forms.Label
    Friend WithEvents L_DatVon As System.Windows.Forms.Label
    Friend WithEvents L_DatNach As System.Windows.Forms.Label
    Friend WithEvents L_KalNach As System.Windows.Forms.Label
    Friend WithEvents L_HeaderL As System.Windows.Forms.Label
    Friend WithEvents LB_Tage As System.Windows.Forms.ListBox
    Friend WithEvents L_KalVon As System.Windows.Forms.Label
    Friend WithEvents L_UmrDatum2 As System.Windows.Forms.Label
    Friend WithEvents L_UmrDatum1 As System.Windows.Forms.Label
    Friend WithEvents L_HeaderR As System.Windows.Forms.Label
    Friend WithEvents PB_DoPfeil As System.Windows.Forms.PictureBox
    Friend WithEvents GB_Datum As System.Windows.Forms.GroupBox
    Friend WithEvents PB_Pfeil2 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Pfeil1 As System.Windows.Forms.PictureBox
End Class

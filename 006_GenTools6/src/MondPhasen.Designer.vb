<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MondPhasen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents PB_Zu4Mond As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Vollmond As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Neumond As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Ab4Mond As System.Windows.Forms.PictureBox
    Friend WithEvents L_Status As System.Windows.Forms.Label
    Friend WithEvents GB_JulGreg As System.Windows.Forms.GroupBox
    Friend WithEvents BN_Gregor As System.Windows.Forms.Button
    Friend WithEvents BN_Julian As System.Windows.Forms.Button
    Friend WithEvents L_Neumond As System.Windows.Forms.Label
    Friend WithEvents L_Vollmond As System.Windows.Forms.Label
    Friend WithEvents L_Ab4Mond As System.Windows.Forms.Label
    Friend WithEvents L_Zu4Mond As System.Windows.Forms.Label
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents GB_Input As System.Windows.Forms.GroupBox
    Friend WithEvents TB_Bezugsdatum As System.Windows.Forms.TextBox
    Friend WithEvents L_Bezugsdatum As System.Windows.Forms.Label
    Friend WithEvents BN_PlusWochen As System.Windows.Forms.Button
    Friend WithEvents BN_MinWochen As System.Windows.Forms.Button
    Friend WithEvents TB_NeumondOutD As System.Windows.Forms.TextBox
    Friend WithEvents TB_NeuMondOutU As System.Windows.Forms.TextBox
    Friend WithEvents TB_Zu4MondOutD As System.Windows.Forms.TextBox
    Friend WithEvents TB_Zu4MondOutU As System.Windows.Forms.TextBox
    Friend WithEvents TB_VollMondOutD As System.Windows.Forms.TextBox
    Friend WithEvents TB_VollMondOutU As System.Windows.Forms.TextBox
    Friend WithEvents TB_Ab4MondOutD As System.Windows.Forms.TextBox
    Friend WithEvents LB_Monate As System.Windows.Forms.ListBox
    Friend WithEvents GB_Ergebnisse As System.Windows.Forms.GroupBox
    Friend WithEvents L_Brown As System.Windows.Forms.Label
    Friend WithEvents L_Meeus As System.Windows.Forms.Label
    Friend WithEvents L_Islam As System.Windows.Forms.Label
    Friend WithEvents L_Hebr As System.Windows.Forms.Label
    Friend WithEvents GB_Lunationen As System.Windows.Forms.GroupBox
    Friend WithEvents L_GoldsteinName As System.Windows.Forms.Label
    Friend WithEvents L_IslamName As System.Windows.Forms.Label
    Friend WithEvents L_HebrName As System.Windows.Forms.Label
    Friend WithEvents L_MeeusName As System.Windows.Forms.Label
    Friend WithEvents L_BrownName As System.Windows.Forms.Label
    Friend WithEvents L_Goldstein As System.Windows.Forms.Label
    Friend WithEvents L_GregJul As System.Windows.Forms.Label
    Friend WithEvents TB_Ab4MondOutU As System.Windows.Forms.TextBox
    Private Components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.PB_Zu4Mond = New System.Windows.Forms.PictureBox
        Me.PB_Vollmond = New System.Windows.Forms.PictureBox
        Me.PB_Neumond = New System.Windows.Forms.PictureBox
        Me.PB_Ab4Mond = New System.Windows.Forms.PictureBox
        Me.L_Status = New System.Windows.Forms.Label
        Me.GB_JulGreg = New System.Windows.Forms.GroupBox
        Me.L_GregJul = New System.Windows.Forms.Label
        Me.BN_Gregor = New System.Windows.Forms.Button
        Me.BN_Julian = New System.Windows.Forms.Button
        Me.L_Neumond = New System.Windows.Forms.Label
        Me.L_Zu4Mond = New System.Windows.Forms.Label
        Me.L_Vollmond = New System.Windows.Forms.Label
        Me.L_Ab4Mond = New System.Windows.Forms.Label
        Me.GB_Input = New System.Windows.Forms.GroupBox
        Me.LB_Monate = New System.Windows.Forms.ListBox
        Me.BN_MinWochen = New System.Windows.Forms.Button
        Me.BN_PlusWochen = New System.Windows.Forms.Button
        Me.L_Bezugsdatum = New System.Windows.Forms.Label
        Me.TB_Bezugsdatum = New System.Windows.Forms.TextBox
        Me.TB_NeumondOutD = New System.Windows.Forms.TextBox
        Me.TB_NeuMondOutU = New System.Windows.Forms.TextBox
        Me.TB_Zu4MondOutD = New System.Windows.Forms.TextBox
        Me.TB_Zu4MondOutU = New System.Windows.Forms.TextBox
        Me.TB_VollMondOutD = New System.Windows.Forms.TextBox
        Me.TB_VollMondOutU = New System.Windows.Forms.TextBox
        Me.TB_Ab4MondOutD = New System.Windows.Forms.TextBox
        Me.TB_Ab4MondOutU = New System.Windows.Forms.TextBox
        Me.GB_Ergebnisse = New System.Windows.Forms.GroupBox
        Me.L_Brown = New System.Windows.Forms.Label
        Me.L_Meeus = New System.Windows.Forms.Label
        Me.L_Islam = New System.Windows.Forms.Label
        Me.L_Hebr = New System.Windows.Forms.Label
        Me.GB_Lunationen = New System.Windows.Forms.GroupBox
        Me.L_Goldstein = New System.Windows.Forms.Label
        Me.L_GoldsteinName = New System.Windows.Forms.Label
        Me.L_IslamName = New System.Windows.Forms.Label
        Me.L_HebrName = New System.Windows.Forms.Label
        Me.L_MeeusName = New System.Windows.Forms.Label
        Me.L_BrownName = New System.Windows.Forms.Label
        Me.GB_Header.SuspendLayout()
        CType(Me.PB_Zu4Mond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Vollmond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Neumond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Ab4Mond, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_JulGreg.SuspendLayout()
        Me.GB_Input.SuspendLayout()
        Me.GB_Ergebnisse.SuspendLayout()
        Me.GB_Lunationen.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.Location = New System.Drawing.Point(16, 16)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(470, 48)
        Me.GB_Header.TabIndex = 17
        Me.GB_Header.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(112, 14)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(272, 26)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Mondphasenberechnung"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PB_Zu4Mond
        '
        Me.PB_Zu4Mond.Location = New System.Drawing.Point(16, 60)
        Me.PB_Zu4Mond.Name = "PB_Zu4Mond"
        Me.PB_Zu4Mond.Size = New System.Drawing.Size(40, 40)
        Me.PB_Zu4Mond.TabIndex = 18
        Me.PB_Zu4Mond.TabStop = False
        '
        'PB_Vollmond
        '
        Me.PB_Vollmond.Location = New System.Drawing.Point(16, 100)
        Me.PB_Vollmond.Name = "PB_Vollmond"
        Me.PB_Vollmond.Size = New System.Drawing.Size(40, 40)
        Me.PB_Vollmond.TabIndex = 19
        Me.PB_Vollmond.TabStop = False
        '
        'PB_Neumond
        '
        Me.PB_Neumond.Location = New System.Drawing.Point(16, 20)
        Me.PB_Neumond.Name = "PB_Neumond"
        Me.PB_Neumond.Size = New System.Drawing.Size(40, 40)
        Me.PB_Neumond.TabIndex = 20
        Me.PB_Neumond.TabStop = False
        '
        'PB_Ab4Mond
        '
        Me.PB_Ab4Mond.Location = New System.Drawing.Point(16, 140)
        Me.PB_Ab4Mond.Name = "PB_Ab4Mond"
        Me.PB_Ab4Mond.Size = New System.Drawing.Size(24, 40)
        Me.PB_Ab4Mond.TabIndex = 21
        Me.PB_Ab4Mond.TabStop = False
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(1, 548)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(500, 24)
        Me.L_Status.TabIndex = 22
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_JulGreg
        '
        Me.GB_JulGreg.Controls.Add(Me.L_GregJul)
        Me.GB_JulGreg.Controls.Add(Me.BN_Gregor)
        Me.GB_JulGreg.Controls.Add(Me.BN_Julian)
        Me.GB_JulGreg.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB_JulGreg.Location = New System.Drawing.Point(16, 81)
        Me.GB_JulGreg.Name = "GB_JulGreg"
        Me.GB_JulGreg.Size = New System.Drawing.Size(470, 58)
        Me.GB_JulGreg.TabIndex = 29
        Me.GB_JulGreg.TabStop = False
        '
        'L_GregJul
        '
        Me.L_GregJul.AutoSize = True
        Me.L_GregJul.BackColor = System.Drawing.SystemColors.Control
        Me.L_GregJul.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_GregJul.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_GregJul.Location = New System.Drawing.Point(197, 23)
        Me.L_GregJul.Name = "L_GregJul"
        Me.L_GregJul.Size = New System.Drawing.Size(51, 18)
        Me.L_GregJul.TabIndex = 2
        Me.L_GregJul.Text = "Label1"
        '
        'BN_Gregor
        '
        Me.BN_Gregor.BackColor = System.Drawing.SystemColors.Control
        Me.BN_Gregor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Gregor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Gregor.Location = New System.Drawing.Point(302, 19)
        Me.BN_Gregor.Name = "BN_Gregor"
        Me.BN_Gregor.Size = New System.Drawing.Size(144, 25)
        Me.BN_Gregor.TabIndex = 1
        Me.BN_Gregor.Text = "Gregorian.  Kalender"
        Me.BN_Gregor.UseVisualStyleBackColor = False
        '
        'BN_Julian
        '
        Me.BN_Julian.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Julian.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Julian.Location = New System.Drawing.Point(20, 19)
        Me.BN_Julian.Name = "BN_Julian"
        Me.BN_Julian.Size = New System.Drawing.Size(144, 25)
        Me.BN_Julian.TabIndex = 0
        Me.BN_Julian.Text = "Julian. Kalender"
        '
        'L_Neumond
        '
        Me.L_Neumond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Neumond.Location = New System.Drawing.Point(69, 37)
        Me.L_Neumond.Name = "L_Neumond"
        Me.L_Neumond.Size = New System.Drawing.Size(100, 23)
        Me.L_Neumond.TabIndex = 30
        Me.L_Neumond.Text = "Neumond"
        Me.L_Neumond.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Zu4Mond
        '
        Me.L_Zu4Mond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Zu4Mond.Location = New System.Drawing.Point(69, 77)
        Me.L_Zu4Mond.Name = "L_Zu4Mond"
        Me.L_Zu4Mond.Size = New System.Drawing.Size(152, 23)
        Me.L_Zu4Mond.TabIndex = 31
        Me.L_Zu4Mond.Text = "Halbmond (zunehmend)"
        Me.L_Zu4Mond.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Vollmond
        '
        Me.L_Vollmond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Vollmond.Location = New System.Drawing.Point(69, 117)
        Me.L_Vollmond.Name = "L_Vollmond"
        Me.L_Vollmond.Size = New System.Drawing.Size(100, 23)
        Me.L_Vollmond.TabIndex = 32
        Me.L_Vollmond.Text = "Vollmond"
        Me.L_Vollmond.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Ab4Mond
        '
        Me.L_Ab4Mond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Ab4Mond.Location = New System.Drawing.Point(69, 157)
        Me.L_Ab4Mond.Name = "L_Ab4Mond"
        Me.L_Ab4Mond.Size = New System.Drawing.Size(160, 23)
        Me.L_Ab4Mond.TabIndex = 33
        Me.L_Ab4Mond.Text = "Halbmond (abnehmend)"
        Me.L_Ab4Mond.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GB_Input
        '
        Me.GB_Input.Controls.Add(Me.LB_Monate)
        Me.GB_Input.Controls.Add(Me.BN_MinWochen)
        Me.GB_Input.Controls.Add(Me.BN_PlusWochen)
        Me.GB_Input.Controls.Add(Me.L_Bezugsdatum)
        Me.GB_Input.Controls.Add(Me.TB_Bezugsdatum)
        Me.GB_Input.Location = New System.Drawing.Point(16, 154)
        Me.GB_Input.Name = "GB_Input"
        Me.GB_Input.Size = New System.Drawing.Size(470, 63)
        Me.GB_Input.TabIndex = 34
        Me.GB_Input.TabStop = False
        Me.GB_Input.Text = "Eingabe"
        '
        'LB_Monate
        '
        Me.LB_Monate.FormattingEnabled = True
        Me.LB_Monate.Location = New System.Drawing.Point(181, 19)
        Me.LB_Monate.Name = "LB_Monate"
        Me.LB_Monate.Size = New System.Drawing.Size(80, 30)
        Me.LB_Monate.TabIndex = 3
        '
        'BN_MinWochen
        '
        Me.BN_MinWochen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_MinWochen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_MinWochen.Location = New System.Drawing.Point(20, 23)
        Me.BN_MinWochen.Name = "BN_MinWochen"
        Me.BN_MinWochen.Size = New System.Drawing.Size(88, 25)
        Me.BN_MinWochen.TabIndex = 2
        Me.BN_MinWochen.Text = "Lunation -1"
        '
        'BN_PlusWochen
        '
        Me.BN_PlusWochen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_PlusWochen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_PlusWochen.Location = New System.Drawing.Point(351, 22)
        Me.BN_PlusWochen.Name = "BN_PlusWochen"
        Me.BN_PlusWochen.Size = New System.Drawing.Size(96, 25)
        Me.BN_PlusWochen.TabIndex = 5
        Me.BN_PlusWochen.Text = "Lunation +1"
        '
        'L_Bezugsdatum
        '
        Me.L_Bezugsdatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Bezugsdatum.Location = New System.Drawing.Point(113, 25)
        Me.L_Bezugsdatum.Name = "L_Bezugsdatum"
        Me.L_Bezugsdatum.Size = New System.Drawing.Size(61, 23)
        Me.L_Bezugsdatum.TabIndex = 1
        Me.L_Bezugsdatum.Text = "Datum ->"
        Me.L_Bezugsdatum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_Bezugsdatum
        '
        Me.TB_Bezugsdatum.BackColor = System.Drawing.SystemColors.Window
        Me.TB_Bezugsdatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Bezugsdatum.Location = New System.Drawing.Point(276, 25)
        Me.TB_Bezugsdatum.Name = "TB_Bezugsdatum"
        Me.TB_Bezugsdatum.Size = New System.Drawing.Size(50, 22)
        Me.TB_Bezugsdatum.TabIndex = 4
        Me.TB_Bezugsdatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_NeumondOutD
        '
        Me.TB_NeumondOutD.BackColor = System.Drawing.SystemColors.Control
        Me.TB_NeumondOutD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_NeumondOutD.Location = New System.Drawing.Point(240, 37)
        Me.TB_NeumondOutD.Name = "TB_NeumondOutD"
        Me.TB_NeumondOutD.ReadOnly = True
        Me.TB_NeumondOutD.Size = New System.Drawing.Size(96, 22)
        Me.TB_NeumondOutD.TabIndex = 45
        Me.TB_NeumondOutD.TabStop = False
        Me.TB_NeumondOutD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_NeuMondOutU
        '
        Me.TB_NeuMondOutU.BackColor = System.Drawing.SystemColors.Control
        Me.TB_NeuMondOutU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_NeuMondOutU.Location = New System.Drawing.Point(342, 37)
        Me.TB_NeuMondOutU.Name = "TB_NeuMondOutU"
        Me.TB_NeuMondOutU.ReadOnly = True
        Me.TB_NeuMondOutU.Size = New System.Drawing.Size(110, 22)
        Me.TB_NeuMondOutU.TabIndex = 46
        Me.TB_NeuMondOutU.TabStop = False
        Me.TB_NeuMondOutU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Zu4MondOutD
        '
        Me.TB_Zu4MondOutD.BackColor = System.Drawing.SystemColors.Control
        Me.TB_Zu4MondOutD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Zu4MondOutD.Location = New System.Drawing.Point(240, 77)
        Me.TB_Zu4MondOutD.Name = "TB_Zu4MondOutD"
        Me.TB_Zu4MondOutD.ReadOnly = True
        Me.TB_Zu4MondOutD.Size = New System.Drawing.Size(96, 22)
        Me.TB_Zu4MondOutD.TabIndex = 47
        Me.TB_Zu4MondOutD.TabStop = False
        Me.TB_Zu4MondOutD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Zu4MondOutU
        '
        Me.TB_Zu4MondOutU.BackColor = System.Drawing.SystemColors.Control
        Me.TB_Zu4MondOutU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Zu4MondOutU.Location = New System.Drawing.Point(342, 77)
        Me.TB_Zu4MondOutU.Name = "TB_Zu4MondOutU"
        Me.TB_Zu4MondOutU.ReadOnly = True
        Me.TB_Zu4MondOutU.Size = New System.Drawing.Size(110, 22)
        Me.TB_Zu4MondOutU.TabIndex = 48
        Me.TB_Zu4MondOutU.TabStop = False
        Me.TB_Zu4MondOutU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_VollMondOutD
        '
        Me.TB_VollMondOutD.BackColor = System.Drawing.SystemColors.Control
        Me.TB_VollMondOutD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_VollMondOutD.Location = New System.Drawing.Point(240, 117)
        Me.TB_VollMondOutD.Name = "TB_VollMondOutD"
        Me.TB_VollMondOutD.ReadOnly = True
        Me.TB_VollMondOutD.Size = New System.Drawing.Size(96, 22)
        Me.TB_VollMondOutD.TabIndex = 49
        Me.TB_VollMondOutD.TabStop = False
        Me.TB_VollMondOutD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_VollMondOutU
        '
        Me.TB_VollMondOutU.BackColor = System.Drawing.SystemColors.Control
        Me.TB_VollMondOutU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_VollMondOutU.Location = New System.Drawing.Point(342, 117)
        Me.TB_VollMondOutU.Name = "TB_VollMondOutU"
        Me.TB_VollMondOutU.ReadOnly = True
        Me.TB_VollMondOutU.Size = New System.Drawing.Size(110, 22)
        Me.TB_VollMondOutU.TabIndex = 50
        Me.TB_VollMondOutU.TabStop = False
        Me.TB_VollMondOutU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Ab4MondOutD
        '
        Me.TB_Ab4MondOutD.BackColor = System.Drawing.SystemColors.Control
        Me.TB_Ab4MondOutD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Ab4MondOutD.Location = New System.Drawing.Point(240, 157)
        Me.TB_Ab4MondOutD.Name = "TB_Ab4MondOutD"
        Me.TB_Ab4MondOutD.ReadOnly = True
        Me.TB_Ab4MondOutD.Size = New System.Drawing.Size(96, 22)
        Me.TB_Ab4MondOutD.TabIndex = 51
        Me.TB_Ab4MondOutD.TabStop = False
        Me.TB_Ab4MondOutD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Ab4MondOutU
        '
        Me.TB_Ab4MondOutU.BackColor = System.Drawing.SystemColors.Control
        Me.TB_Ab4MondOutU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Ab4MondOutU.Location = New System.Drawing.Point(342, 157)
        Me.TB_Ab4MondOutU.Name = "TB_Ab4MondOutU"
        Me.TB_Ab4MondOutU.ReadOnly = True
        Me.TB_Ab4MondOutU.Size = New System.Drawing.Size(110, 22)
        Me.TB_Ab4MondOutU.TabIndex = 52
        Me.TB_Ab4MondOutU.TabStop = False
        Me.TB_Ab4MondOutU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GB_Ergebnisse
        '
        Me.GB_Ergebnisse.Controls.Add(Me.PB_Ab4Mond)
        Me.GB_Ergebnisse.Controls.Add(Me.TB_NeuMondOutU)
        Me.GB_Ergebnisse.Controls.Add(Me.TB_Zu4MondOutU)
        Me.GB_Ergebnisse.Controls.Add(Me.TB_VollMondOutU)
        Me.GB_Ergebnisse.Controls.Add(Me.TB_Ab4MondOutU)
        Me.GB_Ergebnisse.Controls.Add(Me.PB_Vollmond)
        Me.GB_Ergebnisse.Controls.Add(Me.TB_Ab4MondOutD)
        Me.GB_Ergebnisse.Controls.Add(Me.TB_VollMondOutD)
        Me.GB_Ergebnisse.Controls.Add(Me.TB_Zu4MondOutD)
        Me.GB_Ergebnisse.Controls.Add(Me.TB_NeumondOutD)
        Me.GB_Ergebnisse.Controls.Add(Me.PB_Zu4Mond)
        Me.GB_Ergebnisse.Controls.Add(Me.PB_Neumond)
        Me.GB_Ergebnisse.Controls.Add(Me.L_Ab4Mond)
        Me.GB_Ergebnisse.Controls.Add(Me.L_Vollmond)
        Me.GB_Ergebnisse.Controls.Add(Me.L_Zu4Mond)
        Me.GB_Ergebnisse.Controls.Add(Me.L_Neumond)
        Me.GB_Ergebnisse.Location = New System.Drawing.Point(16, 333)
        Me.GB_Ergebnisse.Name = "GB_Ergebnisse"
        Me.GB_Ergebnisse.Size = New System.Drawing.Size(470, 199)
        Me.GB_Ergebnisse.TabIndex = 53
        Me.GB_Ergebnisse.TabStop = False
        Me.GB_Ergebnisse.Text = "Monde dieser Lunation"
        '
        'L_Brown
        '
        Me.L_Brown.AutoSize = True
        Me.L_Brown.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Brown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Brown.Location = New System.Drawing.Point(22, 48)
        Me.L_Brown.Name = "L_Brown"
        Me.L_Brown.Size = New System.Drawing.Size(52, 18)
        Me.L_Brown.TabIndex = 54
        Me.L_Brown.Text = "999999"
        '
        'L_Meeus
        '
        Me.L_Meeus.AutoSize = True
        Me.L_Meeus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Meeus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Meeus.Location = New System.Drawing.Point(116, 48)
        Me.L_Meeus.Name = "L_Meeus"
        Me.L_Meeus.Size = New System.Drawing.Size(52, 18)
        Me.L_Meeus.TabIndex = 55
        Me.L_Meeus.Text = "999999"
        '
        'L_Islam
        '
        Me.L_Islam.AutoSize = True
        Me.L_Islam.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Islam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Islam.Location = New System.Drawing.Point(209, 48)
        Me.L_Islam.Name = "L_Islam"
        Me.L_Islam.Size = New System.Drawing.Size(52, 18)
        Me.L_Islam.TabIndex = 56
        Me.L_Islam.Text = "999999"
        '
        'L_Hebr
        '
        Me.L_Hebr.AutoSize = True
        Me.L_Hebr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Hebr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Hebr.Location = New System.Drawing.Point(400, 48)
        Me.L_Hebr.Name = "L_Hebr"
        Me.L_Hebr.Size = New System.Drawing.Size(52, 18)
        Me.L_Hebr.TabIndex = 57
        Me.L_Hebr.Text = "999999"
        '
        'GB_Lunationen
        '
        Me.GB_Lunationen.Controls.Add(Me.L_Goldstein)
        Me.GB_Lunationen.Controls.Add(Me.L_GoldsteinName)
        Me.GB_Lunationen.Controls.Add(Me.L_IslamName)
        Me.GB_Lunationen.Controls.Add(Me.L_HebrName)
        Me.GB_Lunationen.Controls.Add(Me.L_MeeusName)
        Me.GB_Lunationen.Controls.Add(Me.L_BrownName)
        Me.GB_Lunationen.Controls.Add(Me.L_Brown)
        Me.GB_Lunationen.Controls.Add(Me.L_Islam)
        Me.GB_Lunationen.Controls.Add(Me.L_Hebr)
        Me.GB_Lunationen.Controls.Add(Me.L_Meeus)
        Me.GB_Lunationen.Location = New System.Drawing.Point(16, 235)
        Me.GB_Lunationen.Name = "GB_Lunationen"
        Me.GB_Lunationen.Size = New System.Drawing.Size(470, 79)
        Me.GB_Lunationen.TabIndex = 58
        Me.GB_Lunationen.TabStop = False
        Me.GB_Lunationen.Text = "Lunations-Nummern"
        '
        'L_Goldstein
        '
        Me.L_Goldstein.AutoSize = True
        Me.L_Goldstein.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Goldstein.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Goldstein.Location = New System.Drawing.Point(302, 48)
        Me.L_Goldstein.Name = "L_Goldstein"
        Me.L_Goldstein.Size = New System.Drawing.Size(52, 18)
        Me.L_Goldstein.TabIndex = 63
        Me.L_Goldstein.Text = "999999"
        Me.L_Goldstein.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_GoldsteinName
        '
        Me.L_GoldsteinName.AutoSize = True
        Me.L_GoldsteinName.Location = New System.Drawing.Point(299, 26)
        Me.L_GoldsteinName.Name = "L_GoldsteinName"
        Me.L_GoldsteinName.Size = New System.Drawing.Size(51, 13)
        Me.L_GoldsteinName.TabIndex = 62
        Me.L_GoldsteinName.Text = "Goldstein"
        '
        'L_IslamName
        '
        Me.L_IslamName.AutoSize = True
        Me.L_IslamName.Location = New System.Drawing.Point(206, 26)
        Me.L_IslamName.Name = "L_IslamName"
        Me.L_IslamName.Size = New System.Drawing.Size(37, 13)
        Me.L_IslamName.TabIndex = 61
        Me.L_IslamName.Text = "Islam. "
        '
        'L_HebrName
        '
        Me.L_HebrName.AutoSize = True
        Me.L_HebrName.Location = New System.Drawing.Point(397, 26)
        Me.L_HebrName.Name = "L_HebrName"
        Me.L_HebrName.Size = New System.Drawing.Size(43, 13)
        Me.L_HebrName.TabIndex = 60
        Me.L_HebrName.Text = "Jüdisch"
        '
        'L_MeeusName
        '
        Me.L_MeeusName.AutoSize = True
        Me.L_MeeusName.Location = New System.Drawing.Point(113, 26)
        Me.L_MeeusName.Name = "L_MeeusName"
        Me.L_MeeusName.Size = New System.Drawing.Size(39, 13)
        Me.L_MeeusName.TabIndex = 59
        Me.L_MeeusName.Text = "Meeus"
        '
        'L_BrownName
        '
        Me.L_BrownName.AutoSize = True
        Me.L_BrownName.Location = New System.Drawing.Point(19, 26)
        Me.L_BrownName.Name = "L_BrownName"
        Me.L_BrownName.Size = New System.Drawing.Size(37, 13)
        Me.L_BrownName.TabIndex = 58
        Me.L_BrownName.Text = "Brown"
        '
        'MondPhasen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(502, 573)
        Me.Controls.Add(Me.GB_Lunationen)
        Me.Controls.Add(Me.GB_Ergebnisse)
        Me.Controls.Add(Me.GB_Input)
        Me.Controls.Add(Me.GB_JulGreg)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.GB_Header)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "MondPhasen"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MondPhasen"
        Me.GB_Header.ResumeLayout(False)
        CType(Me.PB_Zu4Mond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Vollmond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Neumond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Ab4Mond, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_JulGreg.ResumeLayout(False)
        Me.GB_JulGreg.PerformLayout()
        Me.GB_Input.ResumeLayout(False)
        Me.GB_Input.PerformLayout()
        Me.GB_Ergebnisse.ResumeLayout(False)
        Me.GB_Ergebnisse.PerformLayout()
        Me.GB_Lunationen.ResumeLayout(False)
        Me.GB_Lunationen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class

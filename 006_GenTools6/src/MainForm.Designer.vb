Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PB_GenTools6 As System.Windows.Forms.PictureBox
    Friend WithEvents M_MeridianUmr As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents M_OrthoOstern As System.Windows.Forms.MenuItem
    Friend WithEvents L_Version As System.Windows.Forms.Label
    Friend WithEvents BN_Forum As System.Windows.Forms.Button
    Friend WithEvents M_SunRiseSet As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents M_Ostern As System.Windows.Forms.MenuItem
    Friend WithEvents M_Soundex As System.Windows.Forms.MenuItem
    Friend WithEvents M_Ramadan As System.Windows.Forms.MenuItem
    Friend WithEvents M_Pessach As System.Windows.Forms.MenuItem
    Friend WithEvents M_KathJahr As System.Windows.Forms.MenuItem
    Friend WithEvents M_ProtJahr As System.Windows.Forms.MenuItem
    Friend WithEvents M_WeltKal As System.Windows.Forms.MenuItem
    Friend WithEvents M_Herrscher As System.Windows.Forms.MenuItem
    Friend WithEvents M_AltDeu As System.Windows.Forms.MenuItem
    Friend WithEvents M_LateinLex As System.Windows.Forms.MenuItem
    Friend WithEvents M_LatGeo As System.Windows.Forms.MenuItem
    Friend WithEvents M_MassGew As System.Windows.Forms.MenuItem
    Friend WithEvents M_HeiligKal As System.Windows.Forms.MenuItem
    Friend WithEvents M_HeiligSuch As System.Windows.Forms.MenuItem
    Friend WithEvents M_MHeilige As System.Windows.Forms.MenuItem
    Friend WithEvents M_MWissen As System.Windows.Forms.MenuItem
    Friend WithEvents M_Trenner101 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Trenner102 As System.Windows.Forms.MenuItem
    Friend WithEvents M_MoBlattJul As System.Windows.Forms.MenuItem
    Friend WithEvents M_MoBlattFranz As System.Windows.Forms.MenuItem
    Friend WithEvents M_MoBlattJued As System.Windows.Forms.MenuItem
    Friend WithEvents M_MoBlattIslam As System.Windows.Forms.MenuItem
    Friend WithEvents BN_Email As System.Windows.Forms.Button
    Friend WithEvents BN_myHome As System.Windows.Forms.Button
    Friend WithEvents M_UmrJul As System.Windows.Forms.MenuItem
    Friend WithEvents M_UmrJued As System.Windows.Forms.MenuItem
    Friend WithEvents M_UmrIslam As System.Windows.Forms.MenuItem
    Friend WithEvents M_UmrFRK As System.Windows.Forms.MenuItem
    Friend WithEvents M_RoemZahl As System.Windows.Forms.MenuItem
    Friend WithEvents M_MondPhasen As System.Windows.Forms.MenuItem
    Friend WithEvents M_DatumRueck As System.Windows.Forms.MenuItem
    Friend WithEvents M_DatPluMiTage As System.Windows.Forms.MenuItem
    Friend WithEvents M_TagesInfos As System.Windows.Forms.MenuItem
    Friend WithEvents M_MAKalender As System.Windows.Forms.MenuItem
    Friend WithEvents M_Trenner501 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Trenner401 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Trenner402 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Trenner403 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Trenner404 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Trenner201 As System.Windows.Forms.MenuItem
    Friend WithEvents M_MKalender As System.Windows.Forms.MenuItem
    Friend WithEvents M_MDatSpez As System.Windows.Forms.MenuItem
    Friend WithEvents M_MDatumUmr As System.Windows.Forms.MenuItem
    Friend WithEvents M_MBerech As System.Windows.Forms.MenuItem
    Friend WithEvents M_MExtra As System.Windows.Forms.MenuItem
    Friend WithEvents M_ABout As System.Windows.Forms.MenuItem
    Friend WithEvents M_Options As System.Windows.Forms.MenuItem
    Friend WithEvents M_ReadMe As System.Windows.Forms.MenuItem
    Friend WithEvents M_SysParams As System.Windows.Forms.MenuItem
    Friend WithEvents PB_SWText As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripStatLabl As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatTxt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents T_ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents PB_Wappen As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Lizenz As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents M_GenToolsDoku As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MainMenu = New System.Windows.Forms.MainMenu(Me.components)
        Me.M_MKalender = New System.Windows.Forms.MenuItem
        Me.M_WeltKal = New System.Windows.Forms.MenuItem
        Me.M_Trenner101 = New System.Windows.Forms.MenuItem
        Me.M_KathJahr = New System.Windows.Forms.MenuItem
        Me.M_ProtJahr = New System.Windows.Forms.MenuItem
        Me.M_Trenner102 = New System.Windows.Forms.MenuItem
        Me.M_MoBlattJul = New System.Windows.Forms.MenuItem
        Me.M_MoBlattJued = New System.Windows.Forms.MenuItem
        Me.M_MoBlattIslam = New System.Windows.Forms.MenuItem
        Me.M_MoBlattFranz = New System.Windows.Forms.MenuItem
        Me.M_MDatumUmr = New System.Windows.Forms.MenuItem
        Me.M_UmrJul = New System.Windows.Forms.MenuItem
        Me.M_UmrJued = New System.Windows.Forms.MenuItem
        Me.M_UmrIslam = New System.Windows.Forms.MenuItem
        Me.M_Trenner201 = New System.Windows.Forms.MenuItem
        Me.M_UmrFRK = New System.Windows.Forms.MenuItem
        Me.M_MDatSpez = New System.Windows.Forms.MenuItem
        Me.M_Ostern = New System.Windows.Forms.MenuItem
        Me.M_OrthoOstern = New System.Windows.Forms.MenuItem
        Me.M_Pessach = New System.Windows.Forms.MenuItem
        Me.M_Ramadan = New System.Windows.Forms.MenuItem
        Me.M_MBerech = New System.Windows.Forms.MenuItem
        Me.M_DatumRueck = New System.Windows.Forms.MenuItem
        Me.M_DatPluMiTage = New System.Windows.Forms.MenuItem
        Me.M_Trenner401 = New System.Windows.Forms.MenuItem
        Me.M_TagesInfos = New System.Windows.Forms.MenuItem
        Me.M_MAKalender = New System.Windows.Forms.MenuItem
        Me.M_Trenner402 = New System.Windows.Forms.MenuItem
        Me.M_MassGew = New System.Windows.Forms.MenuItem
        Me.M_MeridianUmr = New System.Windows.Forms.MenuItem
        Me.M_RoemZahl = New System.Windows.Forms.MenuItem
        Me.M_Trenner403 = New System.Windows.Forms.MenuItem
        Me.M_SunRiseSet = New System.Windows.Forms.MenuItem
        Me.M_MondPhasen = New System.Windows.Forms.MenuItem
        Me.M_Trenner404 = New System.Windows.Forms.MenuItem
        Me.M_Soundex = New System.Windows.Forms.MenuItem
        Me.M_MWissen = New System.Windows.Forms.MenuItem
        Me.M_AltDeu = New System.Windows.Forms.MenuItem
        Me.M_LateinLex = New System.Windows.Forms.MenuItem
        Me.M_LatGeo = New System.Windows.Forms.MenuItem
        Me.M_Trenner501 = New System.Windows.Forms.MenuItem
        Me.M_Herrscher = New System.Windows.Forms.MenuItem
        Me.M_MHeilige = New System.Windows.Forms.MenuItem
        Me.M_HeiligSuch = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.M_HeiligKal = New System.Windows.Forms.MenuItem
        Me.M_MExtra = New System.Windows.Forms.MenuItem
        Me.M_ABout = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.M_GenToolsDoku = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.M_ReadMe = New System.Windows.Forms.MenuItem
        Me.M_Lizenz = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.M_Options = New System.Windows.Forms.MenuItem
        Me.M_SysParams = New System.Windows.Forms.MenuItem
        Me.BN_Email = New System.Windows.Forms.Button
        Me.BN_myHome = New System.Windows.Forms.Button
        Me.PB_SWText = New System.Windows.Forms.PictureBox
        Me.ToolStripStatLabl = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatTxt = New System.Windows.Forms.ToolStripStatusLabel
        Me.T_ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.PB_Wappen = New System.Windows.Forms.PictureBox
        Me.PB_GenTools6 = New System.Windows.Forms.PictureBox
        Me.L_Version = New System.Windows.Forms.Label
        Me.BN_Forum = New System.Windows.Forms.Button
        CType(Me.PB_SWText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripStatLabl.SuspendLayout()
        CType(Me.PB_Wappen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_GenTools6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.M_MKalender, Me.M_MDatumUmr, Me.M_MDatSpez, Me.M_MBerech, Me.M_MWissen, Me.M_MHeilige, Me.M_MExtra})
        '
        'M_MKalender
        '
        Me.M_MKalender.Index = 0
        Me.M_MKalender.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.M_WeltKal, Me.M_Trenner101, Me.M_KathJahr, Me.M_ProtJahr, Me.M_Trenner102, Me.M_MoBlattJul, Me.M_MoBlattJued, Me.M_MoBlattIslam, Me.M_MoBlattFranz})
        Me.M_MKalender.OwnerDraw = True
        resources.ApplyResources(Me.M_MKalender, "M_MKalender")
        '
        'M_WeltKal
        '
        Me.M_WeltKal.DefaultItem = True
        Me.M_WeltKal.Index = 0
        resources.ApplyResources(Me.M_WeltKal, "M_WeltKal")
        '
        'M_Trenner101
        '
        Me.M_Trenner101.Index = 1
        resources.ApplyResources(Me.M_Trenner101, "M_Trenner101")
        '
        'M_KathJahr
        '
        Me.M_KathJahr.Index = 2
        resources.ApplyResources(Me.M_KathJahr, "M_KathJahr")
        '
        'M_ProtJahr
        '
        Me.M_ProtJahr.Index = 3
        resources.ApplyResources(Me.M_ProtJahr, "M_ProtJahr")
        '
        'M_Trenner102
        '
        Me.M_Trenner102.Index = 4
        resources.ApplyResources(Me.M_Trenner102, "M_Trenner102")
        '
        'M_MoBlattJul
        '
        Me.M_MoBlattJul.Index = 5
        resources.ApplyResources(Me.M_MoBlattJul, "M_MoBlattJul")
        '
        'M_MoBlattJued
        '
        Me.M_MoBlattJued.Index = 6
        resources.ApplyResources(Me.M_MoBlattJued, "M_MoBlattJued")
        '
        'M_MoBlattIslam
        '
        Me.M_MoBlattIslam.Index = 7
        resources.ApplyResources(Me.M_MoBlattIslam, "M_MoBlattIslam")
        '
        'M_MoBlattFranz
        '
        Me.M_MoBlattFranz.Index = 8
        resources.ApplyResources(Me.M_MoBlattFranz, "M_MoBlattFranz")
        '
        'M_MDatumUmr
        '
        Me.M_MDatumUmr.Index = 1
        Me.M_MDatumUmr.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.M_UmrJul, Me.M_UmrJued, Me.M_UmrIslam, Me.M_Trenner201, Me.M_UmrFRK})
        Me.M_MDatumUmr.OwnerDraw = True
        resources.ApplyResources(Me.M_MDatumUmr, "M_MDatumUmr")
        '
        'M_UmrJul
        '
        Me.M_UmrJul.DefaultItem = True
        Me.M_UmrJul.Index = 0
        resources.ApplyResources(Me.M_UmrJul, "M_UmrJul")
        '
        'M_UmrJued
        '
        Me.M_UmrJued.Index = 1
        resources.ApplyResources(Me.M_UmrJued, "M_UmrJued")
        '
        'M_UmrIslam
        '
        Me.M_UmrIslam.Index = 2
        resources.ApplyResources(Me.M_UmrIslam, "M_UmrIslam")
        '
        'M_Trenner201
        '
        Me.M_Trenner201.Index = 3
        resources.ApplyResources(Me.M_Trenner201, "M_Trenner201")
        '
        'M_UmrFRK
        '
        Me.M_UmrFRK.Index = 4
        resources.ApplyResources(Me.M_UmrFRK, "M_UmrFRK")
        '
        'M_MDatSpez
        '
        Me.M_MDatSpez.Index = 2
        Me.M_MDatSpez.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.M_Ostern, Me.M_OrthoOstern, Me.M_Pessach, Me.M_Ramadan})
        Me.M_MDatSpez.OwnerDraw = True
        resources.ApplyResources(Me.M_MDatSpez, "M_MDatSpez")
        '
        'M_Ostern
        '
        Me.M_Ostern.DefaultItem = True
        Me.M_Ostern.Index = 0
        resources.ApplyResources(Me.M_Ostern, "M_Ostern")
        '
        'M_OrthoOstern
        '
        Me.M_OrthoOstern.Index = 1
        resources.ApplyResources(Me.M_OrthoOstern, "M_OrthoOstern")
        '
        'M_Pessach
        '
        Me.M_Pessach.Index = 2
        resources.ApplyResources(Me.M_Pessach, "M_Pessach")
        '
        'M_Ramadan
        '
        Me.M_Ramadan.Index = 3
        resources.ApplyResources(Me.M_Ramadan, "M_Ramadan")
        '
        'M_MBerech
        '
        Me.M_MBerech.Index = 3
        Me.M_MBerech.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.M_DatumRueck, Me.M_DatPluMiTage, Me.M_Trenner401, Me.M_TagesInfos, Me.M_MAKalender, Me.M_Trenner402, Me.M_MassGew, Me.M_MeridianUmr, Me.M_RoemZahl, Me.M_Trenner403, Me.M_SunRiseSet, Me.M_MondPhasen, Me.M_Trenner404, Me.M_Soundex})
        Me.M_MBerech.OwnerDraw = True
        resources.ApplyResources(Me.M_MBerech, "M_MBerech")
        '
        'M_DatumRueck
        '
        Me.M_DatumRueck.Index = 0
        resources.ApplyResources(Me.M_DatumRueck, "M_DatumRueck")
        '
        'M_DatPluMiTage
        '
        Me.M_DatPluMiTage.Index = 1
        resources.ApplyResources(Me.M_DatPluMiTage, "M_DatPluMiTage")
        '
        'M_Trenner401
        '
        Me.M_Trenner401.Index = 2
        resources.ApplyResources(Me.M_Trenner401, "M_Trenner401")
        '
        'M_TagesInfos
        '
        Me.M_TagesInfos.Index = 3
        resources.ApplyResources(Me.M_TagesInfos, "M_TagesInfos")
        '
        'M_MAKalender
        '
        Me.M_MAKalender.Index = 4
        resources.ApplyResources(Me.M_MAKalender, "M_MAKalender")
        '
        'M_Trenner402
        '
        Me.M_Trenner402.Index = 5
        resources.ApplyResources(Me.M_Trenner402, "M_Trenner402")
        '
        'M_MassGew
        '
        Me.M_MassGew.DefaultItem = True
        Me.M_MassGew.Index = 6
        resources.ApplyResources(Me.M_MassGew, "M_MassGew")
        '
        'M_MeridianUmr
        '
        Me.M_MeridianUmr.Index = 7
        resources.ApplyResources(Me.M_MeridianUmr, "M_MeridianUmr")
        '
        'M_RoemZahl
        '
        Me.M_RoemZahl.Index = 8
        resources.ApplyResources(Me.M_RoemZahl, "M_RoemZahl")
        '
        'M_Trenner403
        '
        Me.M_Trenner403.Index = 9
        resources.ApplyResources(Me.M_Trenner403, "M_Trenner403")
        '
        'M_SunRiseSet
        '
        Me.M_SunRiseSet.Index = 10
        resources.ApplyResources(Me.M_SunRiseSet, "M_SunRiseSet")
        '
        'M_MondPhasen
        '
        Me.M_MondPhasen.Index = 11
        resources.ApplyResources(Me.M_MondPhasen, "M_MondPhasen")
        '
        'M_Trenner404
        '
        Me.M_Trenner404.Index = 12
        resources.ApplyResources(Me.M_Trenner404, "M_Trenner404")
        '
        'M_Soundex
        '
        Me.M_Soundex.Index = 13
        resources.ApplyResources(Me.M_Soundex, "M_Soundex")
        '
        'M_MWissen
        '
        Me.M_MWissen.Index = 4
        Me.M_MWissen.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.M_AltDeu, Me.M_LateinLex, Me.M_LatGeo, Me.M_Trenner501, Me.M_Herrscher})
        Me.M_MWissen.OwnerDraw = True
        resources.ApplyResources(Me.M_MWissen, "M_MWissen")
        '
        'M_AltDeu
        '
        Me.M_AltDeu.Index = 0
        resources.ApplyResources(Me.M_AltDeu, "M_AltDeu")
        '
        'M_LateinLex
        '
        Me.M_LateinLex.DefaultItem = True
        Me.M_LateinLex.Index = 1
        resources.ApplyResources(Me.M_LateinLex, "M_LateinLex")
        '
        'M_LatGeo
        '
        Me.M_LatGeo.Index = 2
        resources.ApplyResources(Me.M_LatGeo, "M_LatGeo")
        '
        'M_Trenner501
        '
        Me.M_Trenner501.Index = 3
        resources.ApplyResources(Me.M_Trenner501, "M_Trenner501")
        '
        'M_Herrscher
        '
        Me.M_Herrscher.Index = 4
        resources.ApplyResources(Me.M_Herrscher, "M_Herrscher")
        '
        'M_MHeilige
        '
        Me.M_MHeilige.Index = 5
        Me.M_MHeilige.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.M_HeiligSuch, Me.MenuItem1, Me.M_HeiligKal})
        Me.M_MHeilige.OwnerDraw = True
        resources.ApplyResources(Me.M_MHeilige, "M_MHeilige")
        '
        'M_HeiligSuch
        '
        Me.M_HeiligSuch.DefaultItem = True
        Me.M_HeiligSuch.Index = 0
        resources.ApplyResources(Me.M_HeiligSuch, "M_HeiligSuch")
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        resources.ApplyResources(Me.MenuItem1, "MenuItem1")
        '
        'M_HeiligKal
        '
        Me.M_HeiligKal.Index = 2
        resources.ApplyResources(Me.M_HeiligKal, "M_HeiligKal")
        '
        'M_MExtra
        '
        Me.M_MExtra.Index = 6
        Me.M_MExtra.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.M_ABout, Me.MenuItem2, Me.M_GenToolsDoku, Me.MenuItem3, Me.M_ReadMe, Me.M_Lizenz, Me.MenuItem6, Me.M_Options, Me.M_SysParams})
        Me.M_MExtra.OwnerDraw = True
        resources.ApplyResources(Me.M_MExtra, "M_MExtra")
        '
        'M_ABout
        '
        Me.M_ABout.Index = 0
        resources.ApplyResources(Me.M_ABout, "M_ABout")
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        resources.ApplyResources(Me.MenuItem2, "MenuItem2")
        '
        'M_GenToolsDoku
        '
        Me.M_GenToolsDoku.DefaultItem = True
        Me.M_GenToolsDoku.Index = 2
        resources.ApplyResources(Me.M_GenToolsDoku, "M_GenToolsDoku")
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 3
        resources.ApplyResources(Me.MenuItem3, "MenuItem3")
        '
        'M_ReadMe
        '
        Me.M_ReadMe.Index = 4
        resources.ApplyResources(Me.M_ReadMe, "M_ReadMe")
        '
        'M_Lizenz
        '
        Me.M_Lizenz.Index = 5
        resources.ApplyResources(Me.M_Lizenz, "M_Lizenz")
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 6
        resources.ApplyResources(Me.MenuItem6, "MenuItem6")
        '
        'M_Options
        '
        Me.M_Options.Index = 7
        resources.ApplyResources(Me.M_Options, "M_Options")
        '
        'M_SysParams
        '
        Me.M_SysParams.Index = 8
        resources.ApplyResources(Me.M_SysParams, "M_SysParams")
        '
        'BN_Email
        '
        Me.BN_Email.BackColor = System.Drawing.Color.Beige
        Me.BN_Email.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.BN_Email, "BN_Email")
        Me.BN_Email.Name = "BN_Email"
        Me.BN_Email.UseVisualStyleBackColor = False
        '
        'BN_myHome
        '
        Me.BN_myHome.BackColor = System.Drawing.Color.Beige
        Me.BN_myHome.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.BN_myHome, "BN_myHome")
        Me.BN_myHome.Name = "BN_myHome"
        Me.BN_myHome.UseVisualStyleBackColor = False
        '
        'PB_SWText
        '
        Me.PB_SWText.Image = My.Resources.SWHisGen
        resources.ApplyResources(Me.PB_SWText, "PB_SWText")
        Me.PB_SWText.Name = "PB_SWText"
        Me.PB_SWText.TabStop = False
        '
        'ToolStripStatLabl
        '
        Me.ToolStripStatLabl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatTxt})
        resources.ApplyResources(Me.ToolStripStatLabl, "ToolStripStatLabl")
        Me.ToolStripStatLabl.Name = "ToolStripStatLabl"
        Me.ToolStripStatLabl.SizingGrip = False
        '
        'ToolStripStatTxt
        '
        Me.ToolStripStatTxt.Name = "ToolStripStatTxt"
        resources.ApplyResources(Me.ToolStripStatTxt, "ToolStripStatTxt")
        '
        'T_ToolTip
        '
        Me.T_ToolTip.AutomaticDelay = 10
        Me.T_ToolTip.AutoPopDelay = 5000
        Me.T_ToolTip.InitialDelay = 10
        Me.T_ToolTip.IsBalloon = True
        Me.T_ToolTip.ReshowDelay = 100
        Me.T_ToolTip.ShowAlways = True
        Me.T_ToolTip.UseAnimation = False
        Me.T_ToolTip.UseFading = False
        '
        'PB_Wappen
        '
        Me.PB_Wappen.Image = My.Resources.WappSchl
        resources.ApplyResources(Me.PB_Wappen, "PB_Wappen")
        Me.PB_Wappen.Name = "PB_Wappen"
        Me.PB_Wappen.TabStop = False
        '
        'PB_GenTools6
        '
        Me.PB_GenTools6.BackColor = System.Drawing.SystemColors.Control
        Me.PB_GenTools6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_GenTools6.Image = My.Resources.GenTools6
        resources.ApplyResources(Me.PB_GenTools6, "PB_GenTools6")
        Me.PB_GenTools6.Name = "PB_GenTools6"
        Me.PB_GenTools6.TabStop = False
        '
        'L_Version
        '
        resources.ApplyResources(Me.L_Version, "L_Version")
        Me.L_Version.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Version.Name = "L_Version"
        '
        'BN_Forum
        '
        Me.BN_Forum.BackColor = System.Drawing.Color.Beige
        Me.BN_Forum.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.BN_Forum, "BN_Forum")
        Me.BN_Forum.Name = "BN_Forum"
        Me.BN_Forum.UseVisualStyleBackColor = False
        '
        'MainForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BN_Forum)
        Me.Controls.Add(Me.L_Version)
        Me.Controls.Add(Me.PB_Wappen)
        Me.Controls.Add(Me.ToolStripStatLabl)
        Me.Controls.Add(Me.PB_SWText)
        Me.Controls.Add(Me.BN_myHome)
        Me.Controls.Add(Me.BN_Email)
        Me.Controls.Add(Me.PB_GenTools6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu
        Me.Name = "MainForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        CType(Me.PB_SWText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripStatLabl.ResumeLayout(False)
        Me.ToolStripStatLabl.PerformLayout()
        CType(Me.PB_Wappen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_GenTools6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

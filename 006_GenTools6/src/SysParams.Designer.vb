<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SysParams
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.GB_Path = New System.Windows.Forms.GroupBox
        Me.TB_Out1 = New System.Windows.Forms.TextBox
        Me.L_PathExe = New System.Windows.Forms.Label
        Me.GB_ProdInfos = New System.Windows.Forms.GroupBox
        Me.L_PVersion = New System.Windows.Forms.Label
        Me.TB_Out10 = New System.Windows.Forms.TextBox
        Me.TB_Out8 = New System.Windows.Forms.TextBox
        Me.TB_Out7 = New System.Windows.Forms.TextBox
        Me.TB_Out6 = New System.Windows.Forms.TextBox
        Me.TB_Out5 = New System.Windows.Forms.TextBox
        Me.L_Assembly = New System.Windows.Forms.Label
        Me.L_Culture = New System.Windows.Forms.Label
        Me.L_ProdName = New System.Windows.Forms.Label
        Me.L_Firmenname = New System.Windows.Forms.Label
        Me.L_Windows = New System.Windows.Forms.Label
        Me.TB_WinVers = New System.Windows.Forms.TextBox
        Me.GB_CompDaten = New System.Windows.Forms.GroupBox
        Me.L_Platform = New System.Windows.Forms.Label
        Me.L_Major = New System.Windows.Forms.Label
        Me.L_Minor = New System.Windows.Forms.Label
        Me.L_Build = New System.Windows.Forms.Label
        Me.L_Revision = New System.Windows.Forms.Label
        Me.L_MajRev = New System.Windows.Forms.Label
        Me.L_MinRev = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TB_MinR = New System.Windows.Forms.TextBox
        Me.TB_MajR = New System.Windows.Forms.TextBox
        Me.TB_Rev = New System.Windows.Forms.TextBox
        Me.TB_Build = New System.Windows.Forms.TextBox
        Me.TB_MinV = New System.Windows.Forms.TextBox
        Me.TB_MajV = New System.Windows.Forms.TextBox
        Me.TB_WinV = New System.Windows.Forms.TextBox
        Me.L_UnterVersion = New System.Windows.Forms.Label
        Me.TB_PlatForm = New System.Windows.Forms.TextBox
        Me.TB_RunVers = New System.Windows.Forms.TextBox
        Me.L_RunVers = New System.Windows.Forms.Label
        Me.GB_Header.SuspendLayout()
        Me.GB_Path.SuspendLayout()
        Me.GB_ProdInfos.SuspendLayout()
        Me.GB_CompDaten.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.Location = New System.Drawing.Point(16, 14)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(540, 48)
        Me.GB_Header.TabIndex = 1
        Me.GB_Header.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(54, 12)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(434, 31)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Systemparameter"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_Path
        '
        Me.GB_Path.Controls.Add(Me.TB_Out1)
        Me.GB_Path.Controls.Add(Me.L_PathExe)
        Me.GB_Path.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Path.Location = New System.Drawing.Point(16, 79)
        Me.GB_Path.Name = "GB_Path"
        Me.GB_Path.Size = New System.Drawing.Size(540, 55)
        Me.GB_Path.TabIndex = 2
        Me.GB_Path.TabStop = False
        Me.GB_Path.Text = "Verzeichnis"
        '
        'TB_Out1
        '
        Me.TB_Out1.BackColor = System.Drawing.Color.Cornsilk
        Me.TB_Out1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Out1.Location = New System.Drawing.Point(120, 21)
        Me.TB_Out1.Name = "TB_Out1"
        Me.TB_Out1.ReadOnly = True
        Me.TB_Out1.Size = New System.Drawing.Size(396, 22)
        Me.TB_Out1.TabIndex = 10
        Me.TB_Out1.TabStop = False
        Me.TB_Out1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_PathExe
        '
        Me.L_PathExe.AutoSize = True
        Me.L_PathExe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_PathExe.Location = New System.Drawing.Point(20, 24)
        Me.L_PathExe.Name = "L_PathExe"
        Me.L_PathExe.Size = New System.Drawing.Size(64, 15)
        Me.L_PathExe.TabIndex = 0
        Me.L_PathExe.Text = "EXE-Datei"
        '
        'GB_ProdInfos
        '
        Me.GB_ProdInfos.Controls.Add(Me.L_PVersion)
        Me.GB_ProdInfos.Controls.Add(Me.TB_Out10)
        Me.GB_ProdInfos.Controls.Add(Me.TB_Out8)
        Me.GB_ProdInfos.Controls.Add(Me.TB_Out7)
        Me.GB_ProdInfos.Controls.Add(Me.TB_Out6)
        Me.GB_ProdInfos.Controls.Add(Me.TB_Out5)
        Me.GB_ProdInfos.Controls.Add(Me.L_Assembly)
        Me.GB_ProdInfos.Controls.Add(Me.L_Culture)
        Me.GB_ProdInfos.Controls.Add(Me.L_ProdName)
        Me.GB_ProdInfos.Controls.Add(Me.L_Firmenname)
        Me.GB_ProdInfos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_ProdInfos.Location = New System.Drawing.Point(16, 140)
        Me.GB_ProdInfos.Name = "GB_ProdInfos"
        Me.GB_ProdInfos.Size = New System.Drawing.Size(540, 111)
        Me.GB_ProdInfos.TabIndex = 3
        Me.GB_ProdInfos.TabStop = False
        Me.GB_ProdInfos.Text = "Produktinformation"
        '
        'L_PVersion
        '
        Me.L_PVersion.AutoSize = True
        Me.L_PVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_PVersion.Location = New System.Drawing.Point(326, 50)
        Me.L_PVersion.Name = "L_PVersion"
        Me.L_PVersion.Size = New System.Drawing.Size(48, 15)
        Me.L_PVersion.TabIndex = 24
        Me.L_PVersion.Text = "Version"
        '
        'TB_Out10
        '
        Me.TB_Out10.BackColor = System.Drawing.Color.Cornsilk
        Me.TB_Out10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Out10.Location = New System.Drawing.Point(120, 75)
        Me.TB_Out10.Name = "TB_Out10"
        Me.TB_Out10.ReadOnly = True
        Me.TB_Out10.Size = New System.Drawing.Size(131, 22)
        Me.TB_Out10.TabIndex = 23
        Me.TB_Out10.TabStop = False
        Me.TB_Out10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Out8
        '
        Me.TB_Out8.BackColor = System.Drawing.Color.Cornsilk
        Me.TB_Out8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Out8.Location = New System.Drawing.Point(385, 75)
        Me.TB_Out8.Name = "TB_Out8"
        Me.TB_Out8.ReadOnly = True
        Me.TB_Out8.Size = New System.Drawing.Size(70, 22)
        Me.TB_Out8.TabIndex = 22
        Me.TB_Out8.TabStop = False
        Me.TB_Out8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Out7
        '
        Me.TB_Out7.BackColor = System.Drawing.Color.Cornsilk
        Me.TB_Out7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Out7.Location = New System.Drawing.Point(385, 47)
        Me.TB_Out7.Name = "TB_Out7"
        Me.TB_Out7.ReadOnly = True
        Me.TB_Out7.Size = New System.Drawing.Size(70, 22)
        Me.TB_Out7.TabIndex = 21
        Me.TB_Out7.TabStop = False
        Me.TB_Out7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Out6
        '
        Me.TB_Out6.BackColor = System.Drawing.Color.Cornsilk
        Me.TB_Out6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Out6.Location = New System.Drawing.Point(120, 47)
        Me.TB_Out6.Name = "TB_Out6"
        Me.TB_Out6.ReadOnly = True
        Me.TB_Out6.Size = New System.Drawing.Size(131, 22)
        Me.TB_Out6.TabIndex = 19
        Me.TB_Out6.TabStop = False
        Me.TB_Out6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Out5
        '
        Me.TB_Out5.BackColor = System.Drawing.Color.Cornsilk
        Me.TB_Out5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Out5.Location = New System.Drawing.Point(120, 19)
        Me.TB_Out5.Name = "TB_Out5"
        Me.TB_Out5.ReadOnly = True
        Me.TB_Out5.Size = New System.Drawing.Size(396, 22)
        Me.TB_Out5.TabIndex = 18
        Me.TB_Out5.TabStop = False
        Me.TB_Out5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Assembly
        '
        Me.L_Assembly.AutoSize = True
        Me.L_Assembly.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Assembly.Location = New System.Drawing.Point(20, 78)
        Me.L_Assembly.Name = "L_Assembly"
        Me.L_Assembly.Size = New System.Drawing.Size(59, 15)
        Me.L_Assembly.TabIndex = 1
        Me.L_Assembly.Text = "Assembly"
        '
        'L_Culture
        '
        Me.L_Culture.AutoSize = True
        Me.L_Culture.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Culture.Location = New System.Drawing.Point(326, 78)
        Me.L_Culture.Name = "L_Culture"
        Me.L_Culture.Size = New System.Drawing.Size(39, 15)
        Me.L_Culture.TabIndex = 11
        Me.L_Culture.Text = "Kultur"
        '
        'L_ProdName
        '
        Me.L_ProdName.AutoSize = True
        Me.L_ProdName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_ProdName.Location = New System.Drawing.Point(21, 50)
        Me.L_ProdName.Name = "L_ProdName"
        Me.L_ProdName.Size = New System.Drawing.Size(61, 15)
        Me.L_ProdName.TabIndex = 10
        Me.L_ProdName.Text = "ProduktID"
        '
        'L_Firmenname
        '
        Me.L_Firmenname.AutoSize = True
        Me.L_Firmenname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Firmenname.Location = New System.Drawing.Point(21, 22)
        Me.L_Firmenname.Name = "L_Firmenname"
        Me.L_Firmenname.Size = New System.Drawing.Size(78, 15)
        Me.L_Firmenname.TabIndex = 9
        Me.L_Firmenname.Text = "Firmenname"
        '
        'L_Windows
        '
        Me.L_Windows.AutoSize = True
        Me.L_Windows.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Windows.Location = New System.Drawing.Point(20, 22)
        Me.L_Windows.Name = "L_Windows"
        Me.L_Windows.Size = New System.Drawing.Size(57, 15)
        Me.L_Windows.TabIndex = 21
        Me.L_Windows.Text = "Windows"
        '
        'TB_WinVers
        '
        Me.TB_WinVers.BackColor = System.Drawing.Color.Cornsilk
        Me.TB_WinVers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_WinVers.Location = New System.Drawing.Point(120, 19)
        Me.TB_WinVers.Name = "TB_WinVers"
        Me.TB_WinVers.ReadOnly = True
        Me.TB_WinVers.Size = New System.Drawing.Size(396, 22)
        Me.TB_WinVers.TabIndex = 20
        Me.TB_WinVers.TabStop = False
        Me.TB_WinVers.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GB_CompDaten
        '
        Me.GB_CompDaten.Controls.Add(Me.L_Platform)
        Me.GB_CompDaten.Controls.Add(Me.L_Major)
        Me.GB_CompDaten.Controls.Add(Me.L_Minor)
        Me.GB_CompDaten.Controls.Add(Me.L_Build)
        Me.GB_CompDaten.Controls.Add(Me.L_Revision)
        Me.GB_CompDaten.Controls.Add(Me.L_MajRev)
        Me.GB_CompDaten.Controls.Add(Me.L_MinRev)
        Me.GB_CompDaten.Controls.Add(Me.Label3)
        Me.GB_CompDaten.Controls.Add(Me.TB_MinR)
        Me.GB_CompDaten.Controls.Add(Me.TB_MajR)
        Me.GB_CompDaten.Controls.Add(Me.TB_Rev)
        Me.GB_CompDaten.Controls.Add(Me.TB_Build)
        Me.GB_CompDaten.Controls.Add(Me.TB_MinV)
        Me.GB_CompDaten.Controls.Add(Me.TB_MajV)
        Me.GB_CompDaten.Controls.Add(Me.TB_WinV)
        Me.GB_CompDaten.Controls.Add(Me.L_UnterVersion)
        Me.GB_CompDaten.Controls.Add(Me.TB_PlatForm)
        Me.GB_CompDaten.Controls.Add(Me.TB_RunVers)
        Me.GB_CompDaten.Controls.Add(Me.TB_WinVers)
        Me.GB_CompDaten.Controls.Add(Me.L_Windows)
        Me.GB_CompDaten.Controls.Add(Me.L_RunVers)
        Me.GB_CompDaten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_CompDaten.Location = New System.Drawing.Point(16, 266)
        Me.GB_CompDaten.Name = "GB_CompDaten"
        Me.GB_CompDaten.Size = New System.Drawing.Size(540, 143)
        Me.GB_CompDaten.TabIndex = 7
        Me.GB_CompDaten.TabStop = False
        Me.GB_CompDaten.Text = "Installiertes Windows"
        '
        'L_Platform
        '
        Me.L_Platform.AutoSize = True
        Me.L_Platform.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Platform.Location = New System.Drawing.Point(20, 50)
        Me.L_Platform.Name = "L_Platform"
        Me.L_Platform.Size = New System.Drawing.Size(53, 15)
        Me.L_Platform.TabIndex = 41
        Me.L_Platform.Text = "Platform"
        '
        'L_Major
        '
        Me.L_Major.AutoSize = True
        Me.L_Major.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Major.Location = New System.Drawing.Point(368, 50)
        Me.L_Major.Name = "L_Major"
        Me.L_Major.Size = New System.Drawing.Size(31, 15)
        Me.L_Major.TabIndex = 7
        Me.L_Major.Text = "Maj."
        Me.L_Major.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'L_Minor
        '
        Me.L_Minor.AutoSize = True
        Me.L_Minor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Minor.Location = New System.Drawing.Point(441, 50)
        Me.L_Minor.Name = "L_Minor"
        Me.L_Minor.Size = New System.Drawing.Size(31, 15)
        Me.L_Minor.TabIndex = 40
        Me.L_Minor.Text = "Min."
        Me.L_Minor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'L_Build
        '
        Me.L_Build.AutoSize = True
        Me.L_Build.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Build.Location = New System.Drawing.Point(20, 78)
        Me.L_Build.Name = "L_Build"
        Me.L_Build.Size = New System.Drawing.Size(35, 15)
        Me.L_Build.TabIndex = 39
        Me.L_Build.Text = "Build"
        Me.L_Build.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'L_Revision
        '
        Me.L_Revision.AutoSize = True
        Me.L_Revision.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Revision.Location = New System.Drawing.Point(170, 78)
        Me.L_Revision.Name = "L_Revision"
        Me.L_Revision.Size = New System.Drawing.Size(31, 15)
        Me.L_Revision.TabIndex = 38
        Me.L_Revision.Text = "Rev."
        Me.L_Revision.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'L_MajRev
        '
        Me.L_MajRev.AutoSize = True
        Me.L_MajRev.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_MajRev.Location = New System.Drawing.Point(277, 78)
        Me.L_MajRev.Name = "L_MajRev"
        Me.L_MajRev.Size = New System.Drawing.Size(40, 15)
        Me.L_MajRev.TabIndex = 37
        Me.L_MajRev.Text = "MajR."
        Me.L_MajRev.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'L_MinRev
        '
        Me.L_MinRev.AutoSize = True
        Me.L_MinRev.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_MinRev.Location = New System.Drawing.Point(359, 78)
        Me.L_MinRev.Name = "L_MinRev"
        Me.L_MinRev.Size = New System.Drawing.Size(40, 15)
        Me.L_MinRev.TabIndex = 36
        Me.L_MinRev.Text = "MinR."
        Me.L_MinRev.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(572, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 15)
        Me.Label3.TabIndex = 35
        '
        'TB_MinR
        '
        Me.TB_MinR.BackColor = System.Drawing.Color.Cornsilk
        Me.TB_MinR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MinR.Location = New System.Drawing.Point(405, 75)
        Me.TB_MinR.MaxLength = 2
        Me.TB_MinR.Name = "TB_MinR"
        Me.TB_MinR.ReadOnly = True
        Me.TB_MinR.Size = New System.Drawing.Size(30, 22)
        Me.TB_MinR.TabIndex = 34
        Me.TB_MinR.TabStop = False
        Me.TB_MinR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_MajR
        '
        Me.TB_MajR.BackColor = System.Drawing.Color.Cornsilk
        Me.TB_MajR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MajR.Location = New System.Drawing.Point(323, 75)
        Me.TB_MajR.MaxLength = 2
        Me.TB_MajR.Name = "TB_MajR"
        Me.TB_MajR.ReadOnly = True
        Me.TB_MajR.Size = New System.Drawing.Size(30, 22)
        Me.TB_MajR.TabIndex = 32
        Me.TB_MajR.TabStop = False
        Me.TB_MajR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Rev
        '
        Me.TB_Rev.BackColor = System.Drawing.Color.Cornsilk
        Me.TB_Rev.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Rev.Location = New System.Drawing.Point(207, 75)
        Me.TB_Rev.Name = "TB_Rev"
        Me.TB_Rev.ReadOnly = True
        Me.TB_Rev.Size = New System.Drawing.Size(59, 22)
        Me.TB_Rev.TabIndex = 31
        Me.TB_Rev.TabStop = False
        Me.TB_Rev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Build
        '
        Me.TB_Build.BackColor = System.Drawing.Color.Cornsilk
        Me.TB_Build.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Build.Location = New System.Drawing.Point(120, 75)
        Me.TB_Build.MaxLength = 4
        Me.TB_Build.Name = "TB_Build"
        Me.TB_Build.ReadOnly = True
        Me.TB_Build.Size = New System.Drawing.Size(44, 22)
        Me.TB_Build.TabIndex = 30
        Me.TB_Build.TabStop = False
        Me.TB_Build.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_MinV
        '
        Me.TB_MinV.BackColor = System.Drawing.Color.Cornsilk
        Me.TB_MinV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MinV.Location = New System.Drawing.Point(486, 47)
        Me.TB_MinV.MaxLength = 2
        Me.TB_MinV.Name = "TB_MinV"
        Me.TB_MinV.ReadOnly = True
        Me.TB_MinV.Size = New System.Drawing.Size(30, 22)
        Me.TB_MinV.TabIndex = 29
        Me.TB_MinV.TabStop = False
        Me.TB_MinV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_MajV
        '
        Me.TB_MajV.BackColor = System.Drawing.Color.Cornsilk
        Me.TB_MajV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MajV.Location = New System.Drawing.Point(405, 47)
        Me.TB_MajV.MaxLength = 2
        Me.TB_MajV.Name = "TB_MajV"
        Me.TB_MajV.ReadOnly = True
        Me.TB_MajV.Size = New System.Drawing.Size(30, 22)
        Me.TB_MajV.TabIndex = 28
        Me.TB_MajV.TabStop = False
        Me.TB_MajV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_WinV
        '
        Me.TB_WinV.BackColor = System.Drawing.Color.Cornsilk
        Me.TB_WinV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_WinV.Location = New System.Drawing.Point(323, 47)
        Me.TB_WinV.MaxLength = 2
        Me.TB_WinV.Name = "TB_WinV"
        Me.TB_WinV.ReadOnly = True
        Me.TB_WinV.Size = New System.Drawing.Size(30, 22)
        Me.TB_WinV.TabIndex = 27
        Me.TB_WinV.TabStop = False
        Me.TB_WinV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_UnterVersion
        '
        Me.L_UnterVersion.AutoSize = True
        Me.L_UnterVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_UnterVersion.Location = New System.Drawing.Point(283, 50)
        Me.L_UnterVersion.Name = "L_UnterVersion"
        Me.L_UnterVersion.Size = New System.Drawing.Size(34, 15)
        Me.L_UnterVersion.TabIndex = 26
        Me.L_UnterVersion.Text = "Vers."
        '
        'TB_PlatForm
        '
        Me.TB_PlatForm.BackColor = System.Drawing.Color.Cornsilk
        Me.TB_PlatForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_PlatForm.Location = New System.Drawing.Point(120, 47)
        Me.TB_PlatForm.Name = "TB_PlatForm"
        Me.TB_PlatForm.ReadOnly = True
        Me.TB_PlatForm.Size = New System.Drawing.Size(146, 22)
        Me.TB_PlatForm.TabIndex = 25
        Me.TB_PlatForm.TabStop = False
        Me.TB_PlatForm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_RunVers
        '
        Me.TB_RunVers.BackColor = System.Drawing.Color.Cornsilk
        Me.TB_RunVers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_RunVers.Location = New System.Drawing.Point(120, 103)
        Me.TB_RunVers.Name = "TB_RunVers"
        Me.TB_RunVers.ReadOnly = True
        Me.TB_RunVers.Size = New System.Drawing.Size(177, 22)
        Me.TB_RunVers.TabIndex = 23
        Me.TB_RunVers.TabStop = False
        Me.TB_RunVers.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_RunVers
        '
        Me.L_RunVers.AutoSize = True
        Me.L_RunVers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_RunVers.Location = New System.Drawing.Point(20, 106)
        Me.L_RunVers.Name = "L_RunVers"
        Me.L_RunVers.Size = New System.Drawing.Size(77, 15)
        Me.L_RunVers.TabIndex = 22
        Me.L_RunVers.Text = "RunTimeSys"
        '
        'SysParams
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(570, 423)
        Me.Controls.Add(Me.GB_CompDaten)
        Me.Controls.Add(Me.GB_ProdInfos)
        Me.Controls.Add(Me.GB_Path)
        Me.Controls.Add(Me.GB_Header)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "SysParams"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SysParams"
        Me.GB_Header.ResumeLayout(False)
        Me.GB_Path.ResumeLayout(False)
        Me.GB_Path.PerformLayout()
        Me.GB_ProdInfos.ResumeLayout(False)
        Me.GB_ProdInfos.PerformLayout()
        Me.GB_CompDaten.ResumeLayout(False)
        Me.GB_CompDaten.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents GB_Path As System.Windows.Forms.GroupBox
    Friend WithEvents L_PathExe As System.Windows.Forms.Label
    Friend WithEvents GB_ProdInfos As System.Windows.Forms.GroupBox
    Friend WithEvents L_Culture As System.Windows.Forms.Label
    Friend WithEvents L_ProdName As System.Windows.Forms.Label
    Friend WithEvents L_Firmenname As System.Windows.Forms.Label
    Friend WithEvents L_Assembly As System.Windows.Forms.Label
    Friend WithEvents TB_Out1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_Out10 As System.Windows.Forms.TextBox
    Friend WithEvents TB_Out8 As System.Windows.Forms.TextBox
    Friend WithEvents TB_Out7 As System.Windows.Forms.TextBox
    Friend WithEvents TB_Out6 As System.Windows.Forms.TextBox
    Friend WithEvents TB_Out5 As System.Windows.Forms.TextBox
    Friend WithEvents TB_WinVers As System.Windows.Forms.TextBox
    Friend WithEvents L_Windows As System.Windows.Forms.Label
    Friend WithEvents GB_CompDaten As System.Windows.Forms.GroupBox
    Friend WithEvents TB_RunVers As System.Windows.Forms.TextBox
    Friend WithEvents L_RunVers As System.Windows.Forms.Label
    Friend WithEvents TB_PlatForm As System.Windows.Forms.TextBox
    Friend WithEvents TB_WinV As System.Windows.Forms.TextBox
    Friend WithEvents L_UnterVersion As System.Windows.Forms.Label
    Friend WithEvents TB_MajR As System.Windows.Forms.TextBox
    Friend WithEvents TB_Rev As System.Windows.Forms.TextBox
    Friend WithEvents TB_Build As System.Windows.Forms.TextBox
    Friend WithEvents TB_MinV As System.Windows.Forms.TextBox
    Friend WithEvents TB_MajV As System.Windows.Forms.TextBox
    Friend WithEvents TB_MinR As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents L_Major As System.Windows.Forms.Label
    Friend WithEvents L_Minor As System.Windows.Forms.Label
    Friend WithEvents L_Build As System.Windows.Forms.Label
    Friend WithEvents L_Revision As System.Windows.Forms.Label
    Friend WithEvents L_MajRev As System.Windows.Forms.Label
    Friend WithEvents L_MinRev As System.Windows.Forms.Label
    Friend WithEvents L_PVersion As System.Windows.Forms.Label
    Friend WithEvents L_Platform As System.Windows.Forms.Label
End Class

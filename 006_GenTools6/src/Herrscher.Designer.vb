<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Herrscher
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
        Me.components = New System.ComponentModel.Container
        Me.LB_HerrschNamen = New System.Windows.Forms.ListBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InDieZwischenablageKopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LB_HerrschKategorie = New System.Windows.Forms.ListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.BN_NamSort = New System.Windows.Forms.Button
        Me.BN_DatSort = New System.Windows.Forms.Button
        Me.L_VersEntrs = New System.Windows.Forms.Label
        Me.L_HerrschType = New System.Windows.Forms.Label
        Me.L_HerrschBez = New System.Windows.Forms.Label
        Me.L_BemerkHdr = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.L_Status = New System.Windows.Forms.Label
        Me.TB_Bemerk = New System.Windows.Forms.TextBox
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB_HerrschNamen
        '
        Me.LB_HerrschNamen.BackColor = System.Drawing.Color.GreenYellow
        Me.LB_HerrschNamen.ContextMenuStrip = Me.ContextMenuStrip1
        Me.LB_HerrschNamen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_HerrschNamen.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_HerrschNamen.ItemHeight = 16
        Me.LB_HerrschNamen.Location = New System.Drawing.Point(16, 226)
        Me.LB_HerrschNamen.Name = "LB_HerrschNamen"
        Me.LB_HerrschNamen.Size = New System.Drawing.Size(616, 196)
        Me.LB_HerrschNamen.TabIndex = 1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InDieZwischenablageKopierenToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(236, 26)
        '
        'InDieZwischenablageKopierenToolStripMenuItem
        '
        Me.InDieZwischenablageKopierenToolStripMenuItem.Name = "InDieZwischenablageKopierenToolStripMenuItem"
        Me.InDieZwischenablageKopierenToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.InDieZwischenablageKopierenToolStripMenuItem.Text = "In die Zwischenablage kopieren"
        '
        'LB_HerrschKategorie
        '
        Me.LB_HerrschKategorie.BackColor = System.Drawing.Color.Yellow
        Me.LB_HerrschKategorie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_HerrschKategorie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_HerrschKategorie.ItemHeight = 16
        Me.LB_HerrschKategorie.Location = New System.Drawing.Point(16, 96)
        Me.LB_HerrschKategorie.Name = "LB_HerrschKategorie"
        Me.LB_HerrschKategorie.Size = New System.Drawing.Size(312, 84)
        Me.LB_HerrschKategorie.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BN_NamSort)
        Me.GroupBox2.Controls.Add(Me.BN_DatSort)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(351, 102)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(160, 78)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        '
        'BN_NamSort
        '
        Me.BN_NamSort.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_NamSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_NamSort.Location = New System.Drawing.Point(8, 46)
        Me.BN_NamSort.Name = "BN_NamSort"
        Me.BN_NamSort.Size = New System.Drawing.Size(144, 25)
        Me.BN_NamSort.TabIndex = 3
        Me.BN_NamSort.Text = "NamSort"
        '
        'BN_DatSort
        '
        Me.BN_DatSort.BackColor = System.Drawing.SystemColors.Control
        Me.BN_DatSort.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_DatSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_DatSort.Location = New System.Drawing.Point(8, 15)
        Me.BN_DatSort.Name = "BN_DatSort"
        Me.BN_DatSort.Size = New System.Drawing.Size(144, 25)
        Me.BN_DatSort.TabIndex = 2
        Me.BN_DatSort.Text = "DatSort"
        Me.BN_DatSort.UseVisualStyleBackColor = False
        '
        'L_VersEntrs
        '
        Me.L_VersEntrs.Location = New System.Drawing.Point(528, 152)
        Me.L_VersEntrs.Name = "L_VersEntrs"
        Me.L_VersEntrs.Size = New System.Drawing.Size(100, 23)
        Me.L_VersEntrs.TabIndex = 10
        Me.L_VersEntrs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_HerrschType
        '
        Me.L_HerrschType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_HerrschType.Location = New System.Drawing.Point(16, 200)
        Me.L_HerrschType.Name = "L_HerrschType"
        Me.L_HerrschType.Size = New System.Drawing.Size(392, 23)
        Me.L_HerrschType.TabIndex = 11
        Me.L_HerrschType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_HerrschBez
        '
        Me.L_HerrschBez.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_HerrschBez.Location = New System.Drawing.Point(16, 72)
        Me.L_HerrschBez.Name = "L_HerrschBez"
        Me.L_HerrschBez.Size = New System.Drawing.Size(216, 23)
        Me.L_HerrschBez.TabIndex = 12
        Me.L_HerrschBez.Text = "Herrscherbezeichnungen"
        '
        'L_BemerkHdr
        '
        Me.L_BemerkHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_BemerkHdr.Location = New System.Drawing.Point(16, 446)
        Me.L_BemerkHdr.Name = "L_BemerkHdr"
        Me.L_BemerkHdr.Size = New System.Drawing.Size(304, 23)
        Me.L_BemerkHdr.TabIndex = 13
        Me.L_BemerkHdr.Text = "Bemerkungen zum ausgewählten Herrscher"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.L_Header)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(616, 48)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(24, 14)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(560, 26)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Regierungszeiten"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(1, 532)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(647, 24)
        Me.L_Status.TabIndex = 15
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_Bemerk
        '
        Me.TB_Bemerk.BackColor = System.Drawing.Color.Khaki
        Me.TB_Bemerk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Bemerk.Location = New System.Drawing.Point(16, 472)
        Me.TB_Bemerk.Multiline = True
        Me.TB_Bemerk.Name = "TB_Bemerk"
        Me.TB_Bemerk.Size = New System.Drawing.Size(616, 42)
        Me.TB_Bemerk.TabIndex = 16
        Me.TB_Bemerk.TabStop = False
        '
        'Herrscher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(648, 557)
        Me.Controls.Add(Me.TB_Bemerk)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.L_HerrschBez)
        Me.Controls.Add(Me.L_BemerkHdr)
        Me.Controls.Add(Me.L_HerrschType)
        Me.Controls.Add(Me.L_VersEntrs)
        Me.Controls.Add(Me.LB_HerrschKategorie)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.LB_HerrschNamen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "Herrscher"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Herrscher"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB_HerrschNamen As System.Windows.Forms.ListBox
    Friend WithEvents LB_HerrschKategorie As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents L_VersEntrs As System.Windows.Forms.Label
    Friend WithEvents L_HerrschType As System.Windows.Forms.Label
    Friend WithEvents L_HerrschBez As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents L_BemerkHdr As System.Windows.Forms.Label
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents BN_DatSort As System.Windows.Forms.Button
    Friend WithEvents L_Status As System.Windows.Forms.Label
    Friend WithEvents TB_Bemerk As System.Windows.Forms.TextBox
    Friend WithEvents BN_NamSort As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InDieZwischenablageKopierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class

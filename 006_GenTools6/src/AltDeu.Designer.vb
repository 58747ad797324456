<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AltDeu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InDieZwischenablageKopierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.TB_NameIn = New System.Windows.Forms.TextBox
        Me.L_SuchEin = New System.Windows.Forms.Label
        Me.LB_BezAlt = New System.Windows.Forms.ListBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InDieZwischenablageKopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LB_BezHeut = New System.Windows.Forms.ListBox
        Me.TB_BemAlt = New System.Windows.Forms.TextBox
        Me.TB_BemHeut = New System.Windows.Forms.TextBox
        Me.L_BemAlt = New System.Windows.Forms.Label
        Me.L_BezAlt = New System.Windows.Forms.Label
        Me.L_BemHeut = New System.Windows.Forms.Label
        Me.L_BezHeut = New System.Windows.Forms.Label
        Me.LB_BemAlt = New System.Windows.Forms.ListBox
        Me.LB_BemHeut = New System.Windows.Forms.ListBox
        Me.L_Version = New System.Windows.Forms.Label
        Me.L_Status = New System.Windows.Forms.Label
        Me.GB_Header.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.Location = New System.Drawing.Point(16, 16)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(656, 48)
        Me.GB_Header.TabIndex = 0
        Me.GB_Header.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(32, 14)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(592, 26)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Alte Begriffe und Bezeichnungen"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_NameIn
        '
        Me.TB_NameIn.BackColor = System.Drawing.SystemColors.Window
        Me.TB_NameIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_NameIn.Location = New System.Drawing.Point(280, 88)
        Me.TB_NameIn.Name = "TB_NameIn"
        Me.TB_NameIn.Size = New System.Drawing.Size(128, 22)
        Me.TB_NameIn.TabIndex = 0
        Me.TB_NameIn.Text = "TB_NameIn"
        '
        'L_SuchEin
        '
        Me.L_SuchEin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_SuchEin.Location = New System.Drawing.Point(152, 88)
        Me.L_SuchEin.Name = "L_SuchEin"
        Me.L_SuchEin.Size = New System.Drawing.Size(120, 18)
        Me.L_SuchEin.TabIndex = 2
        Me.L_SuchEin.Text = "Sucheingabe"
        Me.L_SuchEin.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LB_BezAlt
        '
        Me.LB_BezAlt.BackColor = System.Drawing.Color.GreenYellow
        Me.LB_BezAlt.ContextMenuStrip = Me.ContextMenuStrip1
        Me.LB_BezAlt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_BezAlt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_BezAlt.ItemHeight = 16
        Me.LB_BezAlt.Location = New System.Drawing.Point(16, 155)
        Me.LB_BezAlt.Name = "LB_BezAlt"
        Me.LB_BezAlt.Size = New System.Drawing.Size(248, 164)
        Me.LB_BezAlt.TabIndex = 1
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
        'LB_BezHeut
        '
        Me.LB_BezHeut.BackColor = System.Drawing.Color.Khaki
        Me.LB_BezHeut.ContextMenuStrip = Me.ContextMenuStrip1
        Me.LB_BezHeut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_BezHeut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_BezHeut.ItemHeight = 16
        Me.LB_BezHeut.Location = New System.Drawing.Point(16, 355)
        Me.LB_BezHeut.Name = "LB_BezHeut"
        Me.LB_BezHeut.Size = New System.Drawing.Size(656, 164)
        Me.LB_BezHeut.TabIndex = 2
        '
        'TB_BemAlt
        '
        Me.TB_BemAlt.BackColor = System.Drawing.Color.GreenYellow
        Me.TB_BemAlt.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TB_BemAlt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_BemAlt.Location = New System.Drawing.Point(280, 155)
        Me.TB_BemAlt.Multiline = True
        Me.TB_BemAlt.Name = "TB_BemAlt"
        Me.TB_BemAlt.ReadOnly = True
        Me.TB_BemAlt.Size = New System.Drawing.Size(392, 62)
        Me.TB_BemAlt.TabIndex = 5
        Me.TB_BemAlt.TabStop = False
        Me.TB_BemAlt.Text = "TB_BemAlt"
        '
        'TB_BemHeut
        '
        Me.TB_BemHeut.BackColor = System.Drawing.Color.Khaki
        Me.TB_BemHeut.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TB_BemHeut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_BemHeut.Location = New System.Drawing.Point(280, 257)
        Me.TB_BemHeut.Multiline = True
        Me.TB_BemHeut.Name = "TB_BemHeut"
        Me.TB_BemHeut.ReadOnly = True
        Me.TB_BemHeut.Size = New System.Drawing.Size(392, 62)
        Me.TB_BemHeut.TabIndex = 6
        Me.TB_BemHeut.TabStop = False
        Me.TB_BemHeut.Text = "TB_BemHeut"
        '
        'L_BemAlt
        '
        Me.L_BemAlt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_BemAlt.Location = New System.Drawing.Point(277, 129)
        Me.L_BemAlt.Name = "L_BemAlt"
        Me.L_BemAlt.Size = New System.Drawing.Size(368, 23)
        Me.L_BemAlt.TabIndex = 7
        Me.L_BemAlt.Text = "Bemerkung zum ausgewählten 'gefundenen alten Begriff'"
        '
        'L_BezAlt
        '
        Me.L_BezAlt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_BezAlt.Location = New System.Drawing.Point(16, 129)
        Me.L_BezAlt.Name = "L_BezAlt"
        Me.L_BezAlt.Size = New System.Drawing.Size(152, 23)
        Me.L_BezAlt.TabIndex = 8
        Me.L_BezAlt.Text = "Gefundener alter Begriff"
        '
        'L_BemHeut
        '
        Me.L_BemHeut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_BemHeut.Location = New System.Drawing.Point(277, 231)
        Me.L_BemHeut.Name = "L_BemHeut"
        Me.L_BemHeut.Size = New System.Drawing.Size(368, 23)
        Me.L_BemHeut.TabIndex = 9
        Me.L_BemHeut.Text = "Bemerkung zur ausgewählten 'heutigen Bezeichnung'"
        '
        'L_BezHeut
        '
        Me.L_BezHeut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_BezHeut.Location = New System.Drawing.Point(16, 329)
        Me.L_BezHeut.Name = "L_BezHeut"
        Me.L_BezHeut.Size = New System.Drawing.Size(224, 23)
        Me.L_BezHeut.TabIndex = 10
        Me.L_BezHeut.Text = "Heutige Bezeichnung/Übersetzung"
        '
        'LB_BemAlt
        '
        Me.LB_BemAlt.Location = New System.Drawing.Point(26, 93)
        Me.LB_BemAlt.Name = "LB_BemAlt"
        Me.LB_BemAlt.Size = New System.Drawing.Size(120, 17)
        Me.LB_BemAlt.TabIndex = 11
        Me.LB_BemAlt.UseTabStops = False
        Me.LB_BemAlt.Visible = False
        '
        'LB_BemHeut
        '
        Me.LB_BemHeut.Location = New System.Drawing.Point(26, 70)
        Me.LB_BemHeut.Name = "LB_BemHeut"
        Me.LB_BemHeut.Size = New System.Drawing.Size(120, 17)
        Me.LB_BemHeut.TabIndex = 12
        Me.LB_BemHeut.UseTabStops = False
        Me.LB_BemHeut.Visible = False
        '
        'L_Version
        '
        Me.L_Version.Location = New System.Drawing.Point(512, 90)
        Me.L_Version.Name = "L_Version"
        Me.L_Version.Size = New System.Drawing.Size(152, 16)
        Me.L_Version.TabIndex = 13
        Me.L_Version.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(1, 532)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(688, 24)
        Me.L_Status.TabIndex = 14
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AltDeu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(690, 557)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.L_Version)
        Me.Controls.Add(Me.LB_BemHeut)
        Me.Controls.Add(Me.LB_BemAlt)
        Me.Controls.Add(Me.L_BezHeut)
        Me.Controls.Add(Me.L_BemHeut)
        Me.Controls.Add(Me.L_BezAlt)
        Me.Controls.Add(Me.L_BemAlt)
        Me.Controls.Add(Me.TB_BemHeut)
        Me.Controls.Add(Me.TB_BemAlt)
        Me.Controls.Add(Me.LB_BezHeut)
        Me.Controls.Add(Me.LB_BezAlt)
        Me.Controls.Add(Me.L_SuchEin)
        Me.Controls.Add(Me.TB_NameIn)
        Me.Controls.Add(Me.GB_Header)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "AltDeu"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AltDeu"
        Me.GB_Header.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents TB_NameIn As System.Windows.Forms.TextBox
    Friend WithEvents L_SuchEin As System.Windows.Forms.Label
    Friend WithEvents TB_BemAlt As System.Windows.Forms.TextBox
    Friend WithEvents L_BemAlt As System.Windows.Forms.Label
    Friend WithEvents L_BemHeut As System.Windows.Forms.Label
    Friend WithEvents L_BezHeut As System.Windows.Forms.Label
    Friend WithEvents LB_BezHeut As System.Windows.Forms.ListBox
    Friend WithEvents TB_BemHeut As System.Windows.Forms.TextBox
    Friend WithEvents LB_BemAlt As System.Windows.Forms.ListBox
    Friend WithEvents LB_BemHeut As System.Windows.Forms.ListBox
    Friend WithEvents LB_BezAlt As System.Windows.Forms.ListBox
    Friend WithEvents L_BezAlt As System.Windows.Forms.Label
    Friend WithEvents L_Version As System.Windows.Forms.Label
    Friend WithEvents L_Status As System.Windows.Forms.Label
End Class

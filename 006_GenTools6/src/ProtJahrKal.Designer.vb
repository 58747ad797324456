<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProtJahrKal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TB_JahrInp As System.Windows.Forms.TextBox
    Friend WithEvents GB_JulGreg As System.Windows.Forms.GroupBox
    Friend WithEvents BN_Gregor As System.Windows.Forms.Button
    Friend WithEvents BN_Julian As System.Windows.Forms.Button
    Friend WithEvents LB_ProtKal As System.Windows.Forms.ListBox
    Friend WithEvents L_Status As System.Windows.Forms.Label
    Friend WithEvents L_JulGreg As System.Windows.Forms.Label
    Friend WithEvents L_Jahr As System.Windows.Forms.Label
    Friend WithEvents L_JuGrJahr As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InZwischenablageKopierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents L_Header As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.L_JuGrJahr = New System.Windows.Forms.Label
        Me.TB_JahrInp = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.L_Jahr = New System.Windows.Forms.Label
        Me.L_Header = New System.Windows.Forms.Label
        Me.L_JulGreg = New System.Windows.Forms.Label
        Me.LB_ProtKal = New System.Windows.Forms.ListBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InZwischenablageKopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GB_JulGreg = New System.Windows.Forms.GroupBox
        Me.BN_Gregor = New System.Windows.Forms.Button
        Me.BN_Julian = New System.Windows.Forms.Button
        Me.L_Status = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GB_JulGreg.SuspendLayout()
        Me.SuspendLayout()
        '
        'L_JuGrJahr
        '
        Me.L_JuGrJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JuGrJahr.Location = New System.Drawing.Point(406, 19)
        Me.L_JuGrJahr.Name = "L_JuGrJahr"
        Me.L_JuGrJahr.Size = New System.Drawing.Size(36, 16)
        Me.L_JuGrJahr.TabIndex = 0
        Me.L_JuGrJahr.Text = "Jahr"
        Me.L_JuGrJahr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_JahrInp
        '
        Me.TB_JahrInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_JahrInp.Location = New System.Drawing.Point(445, 16)
        Me.TB_JahrInp.MaxLength = 4
        Me.TB_JahrInp.Name = "TB_JahrInp"
        Me.TB_JahrInp.Size = New System.Drawing.Size(48, 22)
        Me.TB_JahrInp.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.L_Jahr)
        Me.GroupBox2.Controls.Add(Me.L_Header)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(502, 48)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'L_Jahr
        '
        Me.L_Jahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Jahr.Location = New System.Drawing.Point(386, 14)
        Me.L_Jahr.Name = "L_Jahr"
        Me.L_Jahr.Size = New System.Drawing.Size(56, 26)
        Me.L_Jahr.TabIndex = 4
        Me.L_Jahr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L_Header.Location = New System.Drawing.Point(24, 16)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(327, 23)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Protestantantischer  Jahreskalender"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_JulGreg
        '
        Me.L_JulGreg.AutoSize = True
        Me.L_JulGreg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_JulGreg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JulGreg.Location = New System.Drawing.Point(166, 19)
        Me.L_JulGreg.Name = "L_JulGreg"
        Me.L_JulGreg.Size = New System.Drawing.Size(34, 18)
        Me.L_JulGreg.TabIndex = 5
        Me.L_JulGreg.Text = "ZZZ"
        Me.L_JulGreg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB_ProtKal
        '
        Me.LB_ProtKal.BackColor = System.Drawing.SystemColors.Control
        Me.LB_ProtKal.ContextMenuStrip = Me.ContextMenuStrip1
        Me.LB_ProtKal.Cursor = System.Windows.Forms.Cursors.Default
        Me.LB_ProtKal.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_ProtKal.ForeColor = System.Drawing.Color.DarkBlue
        Me.LB_ProtKal.ItemHeight = 15
        Me.LB_ProtKal.Location = New System.Drawing.Point(16, 135)
        Me.LB_ProtKal.Name = "LB_ProtKal"
        Me.LB_ProtKal.Size = New System.Drawing.Size(502, 289)
        Me.LB_ProtKal.TabIndex = 4
        Me.LB_ProtKal.TabStop = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InZwischenablageKopierenToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(236, 26)
        '
        'InZwischenablageKopierenToolStripMenuItem
        '
        Me.InZwischenablageKopierenToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.InZwischenablageKopierenToolStripMenuItem.Name = "InZwischenablageKopierenToolStripMenuItem"
        Me.InZwischenablageKopierenToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.InZwischenablageKopierenToolStripMenuItem.Text = "In die Zwischenablage kopieren"
        '
        'GB_JulGreg
        '
        Me.GB_JulGreg.Controls.Add(Me.L_JulGreg)
        Me.GB_JulGreg.Controls.Add(Me.BN_Gregor)
        Me.GB_JulGreg.Controls.Add(Me.BN_Julian)
        Me.GB_JulGreg.Controls.Add(Me.L_JuGrJahr)
        Me.GB_JulGreg.Controls.Add(Me.TB_JahrInp)
        Me.GB_JulGreg.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB_JulGreg.Location = New System.Drawing.Point(16, 72)
        Me.GB_JulGreg.Name = "GB_JulGreg"
        Me.GB_JulGreg.Size = New System.Drawing.Size(502, 48)
        Me.GB_JulGreg.TabIndex = 6
        Me.GB_JulGreg.TabStop = False
        '
        'BN_Gregor
        '
        Me.BN_Gregor.BackColor = System.Drawing.SystemColors.Control
        Me.BN_Gregor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Gregor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Gregor.Location = New System.Drawing.Point(261, 15)
        Me.BN_Gregor.Name = "BN_Gregor"
        Me.BN_Gregor.Size = New System.Drawing.Size(140, 25)
        Me.BN_Gregor.TabIndex = 1
        Me.BN_Gregor.Text = "Button2"
        Me.BN_Gregor.UseVisualStyleBackColor = True
        '
        'BN_Julian
        '
        Me.BN_Julian.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Julian.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Julian.Location = New System.Drawing.Point(8, 15)
        Me.BN_Julian.Name = "BN_Julian"
        Me.BN_Julian.Size = New System.Drawing.Size(140, 25)
        Me.BN_Julian.TabIndex = 0
        Me.BN_Julian.Text = "Button1"
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 439)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(530, 24)
        Me.L_Status.TabIndex = 7
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProtJahrKal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(530, 463)
        Me.Controls.Add(Me.GB_JulGreg)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.LB_ProtKal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "ProtJahrKal"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ProtJahrKal"
        Me.GroupBox2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GB_JulGreg.ResumeLayout(False)
        Me.GB_JulGreg.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Latein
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
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.TB_NameIn = New System.Windows.Forms.TextBox
        Me.L_SuchEin = New System.Windows.Forms.Label
        Me.LB_BezLat = New System.Windows.Forms.ListBox
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InDieZwischenablageKopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LB_BezDeu = New System.Windows.Forms.ListBox
        Me.TB_BemLat = New System.Windows.Forms.TextBox
        Me.TB_BemDeu = New System.Windows.Forms.TextBox
        Me.L_BemLat = New System.Windows.Forms.Label
        Me.L_BezLat = New System.Windows.Forms.Label
        Me.L_BemDeu = New System.Windows.Forms.Label
        Me.L_BezDeu = New System.Windows.Forms.Label
        Me.LB_BemLat = New System.Windows.Forms.ListBox
        Me.LB_BemDeu = New System.Windows.Forms.ListBox
        Me.L_Version = New System.Windows.Forms.Label
        Me.L_Status = New System.Windows.Forms.Label
        Me.L_Index = New System.Windows.Forms.Label
        Me.GB_Header.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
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
        Me.L_Header.Text = "Lateinlexikon"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_NameIn
        '
        Me.TB_NameIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_NameIn.Location = New System.Drawing.Point(280, 88)
        Me.TB_NameIn.Name = "TB_NameIn"
        Me.TB_NameIn.Size = New System.Drawing.Size(128, 22)
        Me.TB_NameIn.TabIndex = 0
        '
        'L_SuchEin
        '
        Me.L_SuchEin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_SuchEin.Location = New System.Drawing.Point(152, 88)
        Me.L_SuchEin.Name = "L_SuchEin"
        Me.L_SuchEin.Size = New System.Drawing.Size(120, 18)
        Me.L_SuchEin.TabIndex = 2
        Me.L_SuchEin.Text = "Sucheingabe"
        Me.L_SuchEin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_BezLat
        '
        Me.LB_BezLat.BackColor = System.Drawing.Color.GreenYellow
        Me.LB_BezLat.ContextMenuStrip = Me.ContextMenuStrip2
        Me.LB_BezLat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_BezLat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_BezLat.HorizontalScrollbar = True
        Me.LB_BezLat.ItemHeight = 16
        Me.LB_BezLat.Location = New System.Drawing.Point(16, 155)
        Me.LB_BezLat.Name = "LB_BezLat"
        Me.LB_BezLat.Size = New System.Drawing.Size(248, 164)
        Me.LB_BezLat.TabIndex = 1
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InDieZwischenablageKopierenToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(236, 26)
        '
        'InDieZwischenablageKopierenToolStripMenuItem
        '
        Me.InDieZwischenablageKopierenToolStripMenuItem.Name = "InDieZwischenablageKopierenToolStripMenuItem"
        Me.InDieZwischenablageKopierenToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.InDieZwischenablageKopierenToolStripMenuItem.Text = "In die Zwischenablage kopieren"
        '
        'LB_BezDeu
        '
        Me.LB_BezDeu.BackColor = System.Drawing.Color.Khaki
        Me.LB_BezDeu.ContextMenuStrip = Me.ContextMenuStrip2
        Me.LB_BezDeu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_BezDeu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_BezDeu.HorizontalScrollbar = True
        Me.LB_BezDeu.ItemHeight = 16
        Me.LB_BezDeu.Location = New System.Drawing.Point(16, 355)
        Me.LB_BezDeu.Name = "LB_BezDeu"
        Me.LB_BezDeu.Size = New System.Drawing.Size(656, 164)
        Me.LB_BezDeu.TabIndex = 2
        '
        'TB_BemLat
        '
        Me.TB_BemLat.BackColor = System.Drawing.Color.GreenYellow
        Me.TB_BemLat.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TB_BemLat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_BemLat.Location = New System.Drawing.Point(280, 155)
        Me.TB_BemLat.Multiline = True
        Me.TB_BemLat.Name = "TB_BemLat"
        Me.TB_BemLat.ReadOnly = True
        Me.TB_BemLat.Size = New System.Drawing.Size(392, 62)
        Me.TB_BemLat.TabIndex = 5
        Me.TB_BemLat.TabStop = False
        '
        'TB_BemDeu
        '
        Me.TB_BemDeu.BackColor = System.Drawing.Color.Khaki
        Me.TB_BemDeu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TB_BemDeu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_BemDeu.Location = New System.Drawing.Point(280, 257)
        Me.TB_BemDeu.Multiline = True
        Me.TB_BemDeu.Name = "TB_BemDeu"
        Me.TB_BemDeu.ReadOnly = True
        Me.TB_BemDeu.Size = New System.Drawing.Size(392, 62)
        Me.TB_BemDeu.TabIndex = 6
        Me.TB_BemDeu.TabStop = False
        '
        'L_BemLat
        '
        Me.L_BemLat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_BemLat.Location = New System.Drawing.Point(277, 129)
        Me.L_BemLat.Name = "L_BemLat"
        Me.L_BemLat.Size = New System.Drawing.Size(368, 23)
        Me.L_BemLat.TabIndex = 7
        Me.L_BemLat.Text = "Bemerkung zum ausgewählten lateinischen Begriff"
        '
        'L_BezLat
        '
        Me.L_BezLat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_BezLat.Location = New System.Drawing.Point(16, 129)
        Me.L_BezLat.Name = "L_BezLat"
        Me.L_BezLat.Size = New System.Drawing.Size(216, 23)
        Me.L_BezLat.TabIndex = 8
        Me.L_BezLat.Text = "Gefundener lateinischer Begriff"
        '
        'L_BemDeu
        '
        Me.L_BemDeu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_BemDeu.Location = New System.Drawing.Point(277, 231)
        Me.L_BemDeu.Name = "L_BemDeu"
        Me.L_BemDeu.Size = New System.Drawing.Size(368, 23)
        Me.L_BemDeu.TabIndex = 9
        Me.L_BemDeu.Text = "Bemerkung zur ausgewählten 'deutschen Bedeutung'"
        '
        'L_BezDeu
        '
        Me.L_BezDeu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_BezDeu.Location = New System.Drawing.Point(16, 329)
        Me.L_BezDeu.Name = "L_BezDeu"
        Me.L_BezDeu.Size = New System.Drawing.Size(224, 23)
        Me.L_BezDeu.TabIndex = 10
        Me.L_BezDeu.Text = "Deutsche Bedeutung"
        '
        'LB_BemLat
        '
        Me.LB_BemLat.Location = New System.Drawing.Point(36, 70)
        Me.LB_BemLat.Name = "LB_BemLat"
        Me.LB_BemLat.Size = New System.Drawing.Size(120, 17)
        Me.LB_BemLat.TabIndex = 11
        Me.LB_BemLat.UseTabStops = False
        Me.LB_BemLat.Visible = False
        '
        'LB_BemDeu
        '
        Me.LB_BemDeu.Location = New System.Drawing.Point(36, 94)
        Me.LB_BemDeu.Name = "LB_BemDeu"
        Me.LB_BemDeu.Size = New System.Drawing.Size(120, 17)
        Me.LB_BemDeu.TabIndex = 12
        Me.LB_BemDeu.TabStop = False
        Me.LB_BemDeu.Visible = False
        '
        'L_Version
        '
        Me.L_Version.Location = New System.Drawing.Point(520, 88)
        Me.L_Version.Name = "L_Version"
        Me.L_Version.Size = New System.Drawing.Size(152, 16)
        Me.L_Version.TabIndex = 13
        Me.L_Version.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(1, 533)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(688, 24)
        Me.L_Status.TabIndex = 14
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Index
        '
        Me.L_Index.AutoSize = True
        Me.L_Index.Location = New System.Drawing.Point(625, 108)
        Me.L_Index.Name = "L_Index"
        Me.L_Index.Size = New System.Drawing.Size(0, 13)
        Me.L_Index.TabIndex = 15
        Me.L_Index.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Latein
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(689, 557)
        Me.Controls.Add(Me.L_Index)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.L_Version)
        Me.Controls.Add(Me.LB_BemDeu)
        Me.Controls.Add(Me.LB_BemLat)
        Me.Controls.Add(Me.L_BezDeu)
        Me.Controls.Add(Me.L_BemDeu)
        Me.Controls.Add(Me.L_BezLat)
        Me.Controls.Add(Me.L_BemLat)
        Me.Controls.Add(Me.TB_BemDeu)
        Me.Controls.Add(Me.TB_BemLat)
        Me.Controls.Add(Me.TB_NameIn)
        Me.Controls.Add(Me.LB_BezDeu)
        Me.Controls.Add(Me.LB_BezLat)
        Me.Controls.Add(Me.L_SuchEin)
        Me.Controls.Add(Me.GB_Header)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "Latein"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lateinische Bezeichnungen"
        Me.GB_Header.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents TB_NameIn As System.Windows.Forms.TextBox
    Friend WithEvents L_SuchEin As System.Windows.Forms.Label
    Friend WithEvents L_Version As System.Windows.Forms.Label
    Friend WithEvents LB_BezLat As System.Windows.Forms.ListBox
    Friend WithEvents L_BemLat As System.Windows.Forms.Label
    Friend WithEvents L_BezLat As System.Windows.Forms.Label
    Friend WithEvents L_BemDeu As System.Windows.Forms.Label
    Friend WithEvents L_BezDeu As System.Windows.Forms.Label
    Friend WithEvents LB_BemLat As System.Windows.Forms.ListBox
    Friend WithEvents LB_BemDeu As System.Windows.Forms.ListBox
    Friend WithEvents TB_BemLat As System.Windows.Forms.TextBox
    Friend WithEvents TB_BemDeu As System.Windows.Forms.TextBox
    Friend WithEvents LB_BezDeu As System.Windows.Forms.ListBox
    Friend WithEvents L_Status As System.Windows.Forms.Label
    Friend WithEvents L_Index As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InDieZwischenablageKopierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class

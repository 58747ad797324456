Partial Class KathJahrKal
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.L_JuGrJahr = New System.Windows.Forms.Label
        Me.TB_JahrInp = New System.Windows.Forms.TextBox
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Jahr = New System.Windows.Forms.Label
        Me.L_Header = New System.Windows.Forms.Label
        Me.L_JulGreg = New System.Windows.Forms.Label
        Me.LB_KathKal = New System.Windows.Forms.ListBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InDieZwischenablageKopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GB_JulGreg = New System.Windows.Forms.GroupBox
        Me.BN_Gregor = New System.Windows.Forms.Button
        Me.BN_Julian = New System.Windows.Forms.Button
        Me.L_Status = New System.Windows.Forms.Label
        Me.GB_Header.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GB_JulGreg.SuspendLayout()
        Me.SuspendLayout()
        '
        'L_JuGrJahr
        '
        Me.L_JuGrJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JuGrJahr.Location = New System.Drawing.Point(606, 21)
        Me.L_JuGrJahr.Name = "L_JuGrJahr"
        Me.L_JuGrJahr.Size = New System.Drawing.Size(40, 16)
        Me.L_JuGrJahr.TabIndex = 0
        Me.L_JuGrJahr.Text = "Jahr"
        Me.L_JuGrJahr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_JahrInp
        '
        Me.TB_JahrInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_JahrInp.Location = New System.Drawing.Point(652, 16)
        Me.TB_JahrInp.MaxLength = 4
        Me.TB_JahrInp.Name = "TB_JahrInp"
        Me.TB_JahrInp.Size = New System.Drawing.Size(48, 22)
        Me.TB_JahrInp.TabIndex = 2
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Jahr)
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.Location = New System.Drawing.Point(16, 16)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(709, 48)
        Me.GB_Header.TabIndex = 3
        Me.GB_Header.TabStop = False
        '
        'L_Jahr
        '
        Me.L_Jahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Jahr.Location = New System.Drawing.Point(475, 14)
        Me.L_Jahr.Name = "L_Jahr"
        Me.L_Jahr.Size = New System.Drawing.Size(56, 26)
        Me.L_Jahr.TabIndex = 2
        Me.L_Jahr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.L_Header.Location = New System.Drawing.Point(178, 14)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(271, 26)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Katholischer Jahreskalender"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_JulGreg
        '
        Me.L_JulGreg.AutoSize = True
        Me.L_JulGreg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_JulGreg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JulGreg.Location = New System.Drawing.Point(192, 20)
        Me.L_JulGreg.Name = "L_JulGreg"
        Me.L_JulGreg.Size = New System.Drawing.Size(2, 18)
        Me.L_JulGreg.TabIndex = 3
        Me.L_JulGreg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB_KathKal
        '
        Me.LB_KathKal.BackColor = System.Drawing.SystemColors.Control
        Me.LB_KathKal.ContextMenuStrip = Me.ContextMenuStrip1
        Me.LB_KathKal.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_KathKal.ForeColor = System.Drawing.Color.DarkBlue
        Me.LB_KathKal.ItemHeight = 15
        Me.LB_KathKal.Location = New System.Drawing.Point(15, 136)
        Me.LB_KathKal.Name = "LB_KathKal"
        Me.LB_KathKal.Size = New System.Drawing.Size(710, 289)
        Me.LB_KathKal.TabIndex = 3
        Me.LB_KathKal.TabStop = False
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
        'GB_JulGreg
        '
        Me.GB_JulGreg.Controls.Add(Me.L_JulGreg)
        Me.GB_JulGreg.Controls.Add(Me.BN_Gregor)
        Me.GB_JulGreg.Controls.Add(Me.BN_Julian)
        Me.GB_JulGreg.Controls.Add(Me.L_JuGrJahr)
        Me.GB_JulGreg.Controls.Add(Me.TB_JahrInp)
        Me.GB_JulGreg.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB_JulGreg.Location = New System.Drawing.Point(16, 70)
        Me.GB_JulGreg.Name = "GB_JulGreg"
        Me.GB_JulGreg.Size = New System.Drawing.Size(709, 48)
        Me.GB_JulGreg.TabIndex = 7
        Me.GB_JulGreg.TabStop = False
        '
        'BN_Gregor
        '
        Me.BN_Gregor.BackColor = System.Drawing.SystemColors.Control
        Me.BN_Gregor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Gregor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Gregor.Location = New System.Drawing.Point(306, 15)
        Me.BN_Gregor.Name = "BN_Gregor"
        Me.BN_Gregor.Size = New System.Drawing.Size(144, 25)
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
        Me.BN_Julian.Size = New System.Drawing.Size(144, 25)
        Me.BN_Julian.TabIndex = 0
        Me.BN_Julian.Text = "Button1"
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 444)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(743, 24)
        Me.L_Status.TabIndex = 8
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KathJahrKal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(743, 468)
        Me.Controls.Add(Me.LB_KathKal)
        Me.Controls.Add(Me.GB_Header)
        Me.Controls.Add(Me.GB_JulGreg)
        Me.Controls.Add(Me.L_Status)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "KathJahrKal"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "KathJahrKal"
        Me.GB_Header.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GB_JulGreg.ResumeLayout(False)
        Me.GB_JulGreg.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TB_JahrInp As System.Windows.Forms.TextBox
    Friend WithEvents GB_JulGreg As System.Windows.Forms.GroupBox
    Friend WithEvents BN_Gregor As System.Windows.Forms.Button
    Friend WithEvents BN_Julian As System.Windows.Forms.Button
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents L_Jahr As System.Windows.Forms.Label
    Friend WithEvents L_JulGreg As System.Windows.Forms.Label
    Friend WithEvents L_Status As System.Windows.Forms.Label
    Friend WithEvents LB_KathKal As System.Windows.Forms.ListBox
    Friend WithEvents L_JuGrJahr As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InDieZwischenablageKopierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class

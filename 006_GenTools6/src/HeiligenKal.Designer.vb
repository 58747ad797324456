Partial Class HeiligenKal
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LB_Monate As System.Windows.Forms.ListBox
    Friend WithEvents LB_HeiligenLBox As System.Windows.Forms.ListBox
    Friend WithEvents BN_DatSort As System.Windows.Forms.Button
    Friend WithEvents BN_NamSort As System.Windows.Forms.Button
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents L_Info As System.Windows.Forms.Label
    Friend WithEvents TB_Bemerkungen As System.Windows.Forms.TextBox
    Friend WithEvents L_Status As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InDieZwischenablageKopierenToolStripMenuItem As _
        System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents L_Bemerk As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.LB_Monate = New System.Windows.Forms.ListBox
        Me.LB_HeiligenLBox = New System.Windows.Forms.ListBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InDieZwischenablageKopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.L_Bemerk = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.BN_NamSort = New System.Windows.Forms.Button
        Me.BN_DatSort = New System.Windows.Forms.Button
        Me.L_Info = New System.Windows.Forms.Label
        Me.TB_Bemerkungen = New System.Windows.Forms.TextBox
        Me.L_Status = New System.Windows.Forms.Label
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GB_Header.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB_Monate
        '
        Me.LB_Monate.BackColor = System.Drawing.SystemColors.Control
        Me.LB_Monate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_Monate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Monate.ItemHeight = 16
        Me.LB_Monate.Location = New System.Drawing.Point(16, 75)
        Me.LB_Monate.Name = "LB_Monate"
        Me.LB_Monate.Size = New System.Drawing.Size(96, 52)
        Me.LB_Monate.TabIndex = 0
        '
        'LB_HeiligenLBox
        '
        Me.LB_HeiligenLBox.BackColor = System.Drawing.SystemColors.Control
        Me.LB_HeiligenLBox.ContextMenuStrip = Me.ContextMenuStrip1
        Me.LB_HeiligenLBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_HeiligenLBox.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_HeiligenLBox.ItemHeight = 16
        Me.LB_HeiligenLBox.Location = New System.Drawing.Point(16, 147)
        Me.LB_HeiligenLBox.Name = "LB_HeiligenLBox"
        Me.LB_HeiligenLBox.Size = New System.Drawing.Size(603, 164)
        Me.LB_HeiligenLBox.TabIndex = 3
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
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.Location = New System.Drawing.Point(16, 16)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(603, 48)
        Me.GB_Header.TabIndex = 6
        Me.GB_Header.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(48, 14)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(472, 26)
        Me.L_Header.TabIndex = 0
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Bemerk
        '
        Me.L_Bemerk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Bemerk.Location = New System.Drawing.Point(13, 323)
        Me.L_Bemerk.Name = "L_Bemerk"
        Me.L_Bemerk.Size = New System.Drawing.Size(304, 23)
        Me.L_Bemerk.TabIndex = 7
        Me.L_Bemerk.Text = "Label1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BN_NamSort)
        Me.GroupBox2.Controls.Add(Me.BN_DatSort)
        Me.GroupBox2.Location = New System.Drawing.Point(171, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(312, 47)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        '
        'BN_NamSort
        '
        Me.BN_NamSort.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_NamSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_NamSort.Location = New System.Drawing.Point(160, 14)
        Me.BN_NamSort.Name = "BN_NamSort"
        Me.BN_NamSort.Size = New System.Drawing.Size(144, 25)
        Me.BN_NamSort.TabIndex = 2
        Me.BN_NamSort.Text = "Sortiert nach Namen"
        '
        'BN_DatSort
        '
        Me.BN_DatSort.BackColor = System.Drawing.SystemColors.Control
        Me.BN_DatSort.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_DatSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_DatSort.Location = New System.Drawing.Point(8, 14)
        Me.BN_DatSort.Name = "BN_DatSort"
        Me.BN_DatSort.Size = New System.Drawing.Size(144, 25)
        Me.BN_DatSort.TabIndex = 1
        Me.BN_DatSort.Text = "Sortiert nach Datum"
        Me.BN_DatSort.UseVisualStyleBackColor = False
        '
        'L_Info
        '
        Me.L_Info.AutoSize = True
        Me.L_Info.Location = New System.Drawing.Point(527, 100)
        Me.L_Info.Name = "L_Info"
        Me.L_Info.Size = New System.Drawing.Size(39, 13)
        Me.L_Info.TabIndex = 9
        Me.L_Info.Text = "Label1"
        '
        'TB_Bemerkungen
        '
        Me.TB_Bemerkungen.BackColor = System.Drawing.SystemColors.Control
        Me.TB_Bemerkungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Bemerkungen.Location = New System.Drawing.Point(16, 349)
        Me.TB_Bemerkungen.Multiline = True
        Me.TB_Bemerkungen.Name = "TB_Bemerkungen"
        Me.TB_Bemerkungen.Size = New System.Drawing.Size(603, 47)
        Me.TB_Bemerkungen.TabIndex = 10
        Me.TB_Bemerkungen.TabStop = False
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 413)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(631, 24)
        Me.L_Status.TabIndex = 11
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HeiligenKal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(631, 437)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.TB_Bemerkungen)
        Me.Controls.Add(Me.L_Info)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.L_Bemerk)
        Me.Controls.Add(Me.GB_Header)
        Me.Controls.Add(Me.LB_HeiligenLBox)
        Me.Controls.Add(Me.LB_Monate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "HeiligenKal"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HeiligenKal"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GB_Header.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class

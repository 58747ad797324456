<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HeiligSrch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents TB_Name As System.Windows.Forms.TextBox
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents LB_SuchErgeb As System.Windows.Forms.ListBox
    Friend WithEvents L_NameIn As System.Windows.Forms.Label
    Friend WithEvents L_Bemerk2 As System.Windows.Forms.Label
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents L_VersTxt As System.Windows.Forms.Label
    Friend WithEvents TB_Bemerk As System.Windows.Forms.TextBox
    Friend WithEvents L_Status As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LB_SuchErgeb = New System.Windows.Forms.ListBox
        Me.L_Bemerk2 = New System.Windows.Forms.Label
        Me.TB_Name = New System.Windows.Forms.TextBox
        Me.L_NameIn = New System.Windows.Forms.Label
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.L_VersTxt = New System.Windows.Forms.Label
        Me.L_Status = New System.Windows.Forms.Label
        Me.TB_Bemerk = New System.Windows.Forms.TextBox
        Me.GB_Header.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB_SuchErgeb
        '
        Me.LB_SuchErgeb.BackColor = System.Drawing.SystemColors.Control
        Me.LB_SuchErgeb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_SuchErgeb.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_SuchErgeb.ItemHeight = 16
        Me.LB_SuchErgeb.Location = New System.Drawing.Point(16, 136)
        Me.LB_SuchErgeb.Name = "LB_SuchErgeb"
        Me.LB_SuchErgeb.Size = New System.Drawing.Size(554, 116)
        Me.LB_SuchErgeb.TabIndex = 1
        '
        'L_Bemerk2
        '
        Me.L_Bemerk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Bemerk2.Location = New System.Drawing.Point(13, 291)
        Me.L_Bemerk2.Name = "L_Bemerk2"
        Me.L_Bemerk2.Size = New System.Drawing.Size(295, 23)
        Me.L_Bemerk2.TabIndex = 2
        Me.L_Bemerk2.Text = "Bemerkungen zu dem ausgewählten Heiligen"
        '
        'TB_Name
        '
        Me.TB_Name.BackColor = System.Drawing.SystemColors.Window
        Me.TB_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Name.Location = New System.Drawing.Point(236, 96)
        Me.TB_Name.Name = "TB_Name"
        Me.TB_Name.Size = New System.Drawing.Size(128, 22)
        Me.TB_Name.TabIndex = 0
        '
        'L_NameIn
        '
        Me.L_NameIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_NameIn.Location = New System.Drawing.Point(118, 96)
        Me.L_NameIn.Name = "L_NameIn"
        Me.L_NameIn.Size = New System.Drawing.Size(112, 23)
        Me.L_NameIn.TabIndex = 4
        Me.L_NameIn.Text = "Suchbegriff"
        Me.L_NameIn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.Location = New System.Drawing.Point(16, 16)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(554, 48)
        Me.GB_Header.TabIndex = 5
        Me.GB_Header.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(31, 14)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(496, 26)
        Me.L_Header.TabIndex = 0
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_VersTxt
        '
        Me.L_VersTxt.Location = New System.Drawing.Point(432, 104)
        Me.L_VersTxt.Name = "L_VersTxt"
        Me.L_VersTxt.Size = New System.Drawing.Size(120, 16)
        Me.L_VersTxt.TabIndex = 7
        Me.L_VersTxt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 377)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(585, 24)
        Me.L_Status.TabIndex = 8
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_Bemerk
        '
        Me.TB_Bemerk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Bemerk.Location = New System.Drawing.Point(16, 317)
        Me.TB_Bemerk.Multiline = True
        Me.TB_Bemerk.Name = "TB_Bemerk"
        Me.TB_Bemerk.ReadOnly = True
        Me.TB_Bemerk.Size = New System.Drawing.Size(554, 41)
        Me.TB_Bemerk.TabIndex = 9
        Me.TB_Bemerk.TabStop = False
        '
        'HeiligSrch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(585, 402)
        Me.Controls.Add(Me.TB_Bemerk)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.L_VersTxt)
        Me.Controls.Add(Me.GB_Header)
        Me.Controls.Add(Me.L_NameIn)
        Me.Controls.Add(Me.L_Bemerk2)
        Me.Controls.Add(Me.LB_SuchErgeb)
        Me.Controls.Add(Me.TB_Name)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "HeiligSrch"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HeiligSrch"
        Me.GB_Header.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

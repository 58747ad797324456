<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatumRueck
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents L_JulGreg As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GB_Header = New System.Windows.Forms.GroupBox()
        Me.L_Header = New System.Windows.Forms.Label()
        Me.GB_JulGreg = New System.Windows.Forms.GroupBox()
        Me.L_JulGreg = New System.Windows.Forms.Label()
        Me.BN_Gregor = New System.Windows.Forms.Button()
        Me.BN_Julian = New System.Windows.Forms.Button()
        Me.GB_Input = New System.Windows.Forms.GroupBox()
        Me.RB_Wochen = New System.Windows.Forms.RadioButton()
        Me.TB_TagIn = New System.Windows.Forms.TextBox()
        Me.TB_MonatIn = New System.Windows.Forms.TextBox()
        Me.RB_Monate = New System.Windows.Forms.RadioButton()
        Me.TB_JahrIn = New System.Windows.Forms.TextBox()
        Me.L_AlterIn = New System.Windows.Forms.Label()
        Me.L_Bezugsdatum = New System.Windows.Forms.Label()
        Me.TB_Bezugsdatum = New System.Windows.Forms.TextBox()
        Me.L_Status = New System.Windows.Forms.Label()
        Me.L_AlterPlus = New System.Windows.Forms.Label()
        Me.L_AlterMinus = New System.Windows.Forms.Label()
        Me.TB_AlterPlusOut = New System.Windows.Forms.TextBox()
        Me.TB_AlterMinusOut = New System.Windows.Forms.TextBox()
        Me.GB_Header.SuspendLayout()
        Me.GB_JulGreg.SuspendLayout()
        Me.GB_Input.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.Location = New System.Drawing.Point(16, 16)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(472, 48)
        Me.GB_Header.TabIndex = 18
        Me.GB_Header.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(104, 14)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(272, 26)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Datum zurückrechnen"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_JulGreg
        '
        Me.GB_JulGreg.Controls.Add(Me.L_JulGreg)
        Me.GB_JulGreg.Controls.Add(Me.BN_Gregor)
        Me.GB_JulGreg.Controls.Add(Me.BN_Julian)
        Me.GB_JulGreg.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB_JulGreg.Location = New System.Drawing.Point(31, 72)
        Me.GB_JulGreg.Name = "GB_JulGreg"
        Me.GB_JulGreg.Size = New System.Drawing.Size(440, 48)
        Me.GB_JulGreg.TabIndex = 30
        Me.GB_JulGreg.TabStop = False
        '
        'L_JulGreg
        '
        Me.L_JulGreg.AutoSize = True
        Me.L_JulGreg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_JulGreg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JulGreg.Location = New System.Drawing.Point(181, 19)
        Me.L_JulGreg.Name = "L_JulGreg"
        Me.L_JulGreg.Size = New System.Drawing.Size(51, 18)
        Me.L_JulGreg.TabIndex = 6
        Me.L_JulGreg.Text = "Label1"
        '
        'BN_Gregor
        '
        Me.BN_Gregor.BackColor = System.Drawing.SystemColors.Control
        Me.BN_Gregor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Gregor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Gregor.Location = New System.Drawing.Point(288, 15)
        Me.BN_Gregor.Name = "BN_Gregor"
        Me.BN_Gregor.Size = New System.Drawing.Size(144, 25)
        Me.BN_Gregor.TabIndex = 1
        Me.BN_Gregor.Text = "Gregorian.  Kalender"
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
        Me.BN_Julian.Text = "Julian. Kalender"
        '
        'GB_Input
        '
        Me.GB_Input.Controls.Add(Me.RB_Wochen)
        Me.GB_Input.Controls.Add(Me.TB_TagIn)
        Me.GB_Input.Controls.Add(Me.TB_MonatIn)
        Me.GB_Input.Controls.Add(Me.RB_Monate)
        Me.GB_Input.Controls.Add(Me.TB_JahrIn)
        Me.GB_Input.Controls.Add(Me.L_AlterIn)
        Me.GB_Input.Controls.Add(Me.L_Bezugsdatum)
        Me.GB_Input.Controls.Add(Me.TB_Bezugsdatum)
        Me.GB_Input.Location = New System.Drawing.Point(31, 126)
        Me.GB_Input.Name = "GB_Input"
        Me.GB_Input.Size = New System.Drawing.Size(440, 80)
        Me.GB_Input.TabIndex = 35
        Me.GB_Input.TabStop = False
        Me.GB_Input.Text = "Eingabe"
        '
        'RB_Wochen
        '
        Me.RB_Wochen.AutoSize = True
        Me.RB_Wochen.Location = New System.Drawing.Point(371, 51)
        Me.RB_Wochen.Name = "RB_Wochen"
        Me.RB_Wochen.Size = New System.Drawing.Size(66, 17)
        Me.RB_Wochen.TabIndex = 7
        Me.RB_Wochen.TabStop = True
        Me.RB_Wochen.Text = "Wochen"
        Me.RB_Wochen.UseVisualStyleBackColor = True
        '
        'TB_TagIn
        '
        Me.TB_TagIn.BackColor = System.Drawing.SystemColors.Window
        Me.TB_TagIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_TagIn.Location = New System.Drawing.Point(316, 48)
        Me.TB_TagIn.MaxLength = 2
        Me.TB_TagIn.Name = "TB_TagIn"
        Me.TB_TagIn.Size = New System.Drawing.Size(24, 22)
        Me.TB_TagIn.TabIndex = 5
        Me.TB_TagIn.Text = "TextBox3"
        Me.TB_TagIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_MonatIn
        '
        Me.TB_MonatIn.BackColor = System.Drawing.SystemColors.Window
        Me.TB_MonatIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MonatIn.Location = New System.Drawing.Point(285, 48)
        Me.TB_MonatIn.MaxLength = 2
        Me.TB_MonatIn.Name = "TB_MonatIn"
        Me.TB_MonatIn.Size = New System.Drawing.Size(25, 22)
        Me.TB_MonatIn.TabIndex = 4
        Me.TB_MonatIn.Text = "TextBox2"
        Me.TB_MonatIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RB_Monate
        '
        Me.RB_Monate.AutoSize = True
        Me.RB_Monate.Checked = True
        Me.RB_Monate.Location = New System.Drawing.Point(371, 28)
        Me.RB_Monate.Name = "RB_Monate"
        Me.RB_Monate.Size = New System.Drawing.Size(61, 17)
        Me.RB_Monate.TabIndex = 6
        Me.RB_Monate.TabStop = True
        Me.RB_Monate.Text = "Monate"
        Me.RB_Monate.UseVisualStyleBackColor = True
        '
        'TB_JahrIn
        '
        Me.TB_JahrIn.BackColor = System.Drawing.SystemColors.Window
        Me.TB_JahrIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_JahrIn.Location = New System.Drawing.Point(247, 48)
        Me.TB_JahrIn.MaxLength = 3
        Me.TB_JahrIn.Name = "TB_JahrIn"
        Me.TB_JahrIn.Size = New System.Drawing.Size(32, 22)
        Me.TB_JahrIn.TabIndex = 3
        Me.TB_JahrIn.Text = "TextBox1"
        Me.TB_JahrIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_AlterIn
        '
        Me.L_AlterIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_AlterIn.Location = New System.Drawing.Point(8, 48)
        Me.L_AlterIn.Name = "L_AlterIn"
        Me.L_AlterIn.Size = New System.Drawing.Size(224, 23)
        Me.L_AlterIn.TabIndex = 2
        Me.L_AlterIn.Text = "Alter in [ Jahre ]+[ Monate ]+[ Tage ]"
        Me.L_AlterIn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Bezugsdatum
        '
        Me.L_Bezugsdatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Bezugsdatum.Location = New System.Drawing.Point(8, 16)
        Me.L_Bezugsdatum.Name = "L_Bezugsdatum"
        Me.L_Bezugsdatum.Size = New System.Drawing.Size(100, 23)
        Me.L_Bezugsdatum.TabIndex = 1
        Me.L_Bezugsdatum.Text = "Bezugsdatum"
        Me.L_Bezugsdatum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_Bezugsdatum
        '
        Me.TB_Bezugsdatum.BackColor = System.Drawing.SystemColors.Window
        Me.TB_Bezugsdatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Bezugsdatum.Location = New System.Drawing.Point(247, 17)
        Me.TB_Bezugsdatum.MaxLength = 10
        Me.TB_Bezugsdatum.Name = "TB_Bezugsdatum"
        Me.TB_Bezugsdatum.Size = New System.Drawing.Size(93, 22)
        Me.TB_Bezugsdatum.TabIndex = 2
        Me.TB_Bezugsdatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 304)
        Me.L_Status.Margin = New System.Windows.Forms.Padding(0)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(506, 24)
        Me.L_Status.TabIndex = 36
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_AlterPlus
        '
        Me.L_AlterPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_AlterPlus.Location = New System.Drawing.Point(54, 223)
        Me.L_AlterPlus.Name = "L_AlterPlus"
        Me.L_AlterPlus.Size = New System.Drawing.Size(274, 23)
        Me.L_AlterPlus.TabIndex = 37
        Me.L_AlterPlus.Text = "Bezugsdatum  plus  Alter ergibt das Datum"
        '
        'L_AlterMinus
        '
        Me.L_AlterMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_AlterMinus.Location = New System.Drawing.Point(54, 263)
        Me.L_AlterMinus.Name = "L_AlterMinus"
        Me.L_AlterMinus.Size = New System.Drawing.Size(274, 23)
        Me.L_AlterMinus.TabIndex = 38
        Me.L_AlterMinus.Text = "Bezugsdatum  minus  Alter ergibt das Datum"
        '
        'TB_AlterPlusOut
        '
        Me.TB_AlterPlusOut.BackColor = System.Drawing.SystemColors.Control
        Me.TB_AlterPlusOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_AlterPlusOut.Location = New System.Drawing.Point(344, 220)
        Me.TB_AlterPlusOut.Name = "TB_AlterPlusOut"
        Me.TB_AlterPlusOut.ReadOnly = True
        Me.TB_AlterPlusOut.Size = New System.Drawing.Size(96, 22)
        Me.TB_AlterPlusOut.TabIndex = 39
        Me.TB_AlterPlusOut.TabStop = False
        Me.TB_AlterPlusOut.Text = "TextBox1"
        Me.TB_AlterPlusOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_AlterMinusOut
        '
        Me.TB_AlterMinusOut.BackColor = System.Drawing.SystemColors.Control
        Me.TB_AlterMinusOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_AlterMinusOut.Location = New System.Drawing.Point(344, 260)
        Me.TB_AlterMinusOut.Name = "TB_AlterMinusOut"
        Me.TB_AlterMinusOut.ReadOnly = True
        Me.TB_AlterMinusOut.Size = New System.Drawing.Size(96, 22)
        Me.TB_AlterMinusOut.TabIndex = 40
        Me.TB_AlterMinusOut.TabStop = False
        Me.TB_AlterMinusOut.Text = "TextBox2"
        Me.TB_AlterMinusOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DatumRueck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(506, 328)
        Me.Controls.Add(Me.TB_AlterMinusOut)
        Me.Controls.Add(Me.TB_AlterPlusOut)
        Me.Controls.Add(Me.L_AlterMinus)
        Me.Controls.Add(Me.L_AlterPlus)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.GB_Input)
        Me.Controls.Add(Me.GB_JulGreg)
        Me.Controls.Add(Me.GB_Header)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "DatumRueck"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DatumRueck"
        Me.GB_Header.ResumeLayout(False)
        Me.GB_JulGreg.ResumeLayout(False)
        Me.GB_JulGreg.PerformLayout()
        Me.GB_Input.ResumeLayout(False)
        Me.GB_Input.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents GB_JulGreg As System.Windows.Forms.GroupBox
    Friend WithEvents BN_Gregor As System.Windows.Forms.Button
    Friend WithEvents BN_Julian As System.Windows.Forms.Button
    Friend WithEvents GB_Input As System.Windows.Forms.GroupBox
    Friend WithEvents L_Bezugsdatum As System.Windows.Forms.Label
    Friend WithEvents TB_Bezugsdatum As System.Windows.Forms.TextBox
    Friend WithEvents L_AlterIn As System.Windows.Forms.Label
    Friend WithEvents TB_JahrIn As System.Windows.Forms.TextBox
    Friend WithEvents TB_MonatIn As System.Windows.Forms.TextBox
    Friend WithEvents TB_TagIn As System.Windows.Forms.TextBox
    Friend WithEvents L_Status As System.Windows.Forms.Label
    Friend WithEvents L_AlterPlus As System.Windows.Forms.Label
    Friend WithEvents L_AlterMinus As System.Windows.Forms.Label
    Friend WithEvents TB_AlterPlusOut As System.Windows.Forms.TextBox
    Friend WithEvents TB_AlterMinusOut As System.Windows.Forms.TextBox
    Friend WithEvents RB_Wochen As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Monate As System.Windows.Forms.RadioButton
End Class

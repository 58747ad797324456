<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrthoOstern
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
        Me.L_JulKal = New System.Windows.Forms.Label
        Me.L_DatOutJahr = New System.Windows.Forms.Label
        Me.TB_JulOut = New System.Windows.Forms.TextBox
        Me.TB_GregOut = New System.Windows.Forms.TextBox
        Me.L_JuGrJahr = New System.Windows.Forms.Label
        Me.TB_JahrInp = New System.Windows.Forms.TextBox
        Me.L_GregKal = New System.Windows.Forms.Label
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.L_Status = New System.Windows.Forms.Label
        Me.L_DatOut2 = New System.Windows.Forms.Label
        Me.L_Wochentag = New System.Windows.Forms.Label
        Me.GB_Header.SuspendLayout()
        Me.SuspendLayout()
        '
        'L_JulKal
        '
        Me.L_JulKal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JulKal.Location = New System.Drawing.Point(112, 193)
        Me.L_JulKal.Name = "L_JulKal"
        Me.L_JulKal.Size = New System.Drawing.Size(136, 16)
        Me.L_JulKal.TabIndex = 5
        '
        'L_DatOutJahr
        '
        Me.L_DatOutJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_DatOutJahr.Location = New System.Drawing.Point(36, 124)
        Me.L_DatOutJahr.Name = "L_DatOutJahr"
        Me.L_DatOutJahr.Size = New System.Drawing.Size(196, 16)
        Me.L_DatOutJahr.TabIndex = 4
        '
        'TB_JulOut
        '
        Me.TB_JulOut.BackColor = System.Drawing.SystemColors.Control
        Me.TB_JulOut.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TB_JulOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_JulOut.Location = New System.Drawing.Point(32, 190)
        Me.TB_JulOut.Name = "TB_JulOut"
        Me.TB_JulOut.ReadOnly = True
        Me.TB_JulOut.Size = New System.Drawing.Size(64, 22)
        Me.TB_JulOut.TabIndex = 3
        Me.TB_JulOut.TabStop = False
        Me.TB_JulOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_GregOut
        '
        Me.TB_GregOut.BackColor = System.Drawing.SystemColors.Control
        Me.TB_GregOut.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TB_GregOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_GregOut.Location = New System.Drawing.Point(32, 165)
        Me.TB_GregOut.Name = "TB_GregOut"
        Me.TB_GregOut.ReadOnly = True
        Me.TB_GregOut.Size = New System.Drawing.Size(64, 22)
        Me.TB_GregOut.TabIndex = 2
        Me.TB_GregOut.TabStop = False
        Me.TB_GregOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_JuGrJahr
        '
        Me.L_JuGrJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JuGrJahr.Location = New System.Drawing.Point(16, 88)
        Me.L_JuGrJahr.Name = "L_JuGrJahr"
        Me.L_JuGrJahr.Size = New System.Drawing.Size(160, 18)
        Me.L_JuGrJahr.TabIndex = 1
        Me.L_JuGrJahr.Text = "Julian./ Gregorian. Jahr"
        Me.L_JuGrJahr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_JahrInp
        '
        Me.TB_JahrInp.BackColor = System.Drawing.SystemColors.Window
        Me.TB_JahrInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_JahrInp.Location = New System.Drawing.Point(192, 88)
        Me.TB_JahrInp.MaxLength = 4
        Me.TB_JahrInp.Name = "TB_JahrInp"
        Me.TB_JahrInp.Size = New System.Drawing.Size(40, 22)
        Me.TB_JahrInp.TabIndex = 0
        Me.TB_JahrInp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_GregKal
        '
        Me.L_GregKal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_GregKal.Location = New System.Drawing.Point(112, 168)
        Me.L_GregKal.Name = "L_GregKal"
        Me.L_GregKal.Size = New System.Drawing.Size(144, 16)
        Me.L_GregKal.TabIndex = 6
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GB_Header.Location = New System.Drawing.Point(16, 16)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(248, 48)
        Me.GB_Header.TabIndex = 7
        Me.GB_Header.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(16, 14)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(216, 26)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Orthodoxes Osterfest"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 242)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(280, 24)
        Me.L_Status.TabIndex = 8
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_DatOut2
        '
        Me.L_DatOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_DatOut2.Location = New System.Drawing.Point(33, 142)
        Me.L_DatOut2.Name = "L_DatOut2"
        Me.L_DatOut2.Size = New System.Drawing.Size(190, 16)
        Me.L_DatOut2.TabIndex = 9
        '
        'L_Wochentag
        '
        Me.L_Wochentag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Wochentag.Location = New System.Drawing.Point(32, 221)
        Me.L_Wochentag.Name = "L_Wochentag"
        Me.L_Wochentag.Size = New System.Drawing.Size(224, 16)
        Me.L_Wochentag.TabIndex = 10
        '
        'OrthoOstern
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(280, 266)
        Me.Controls.Add(Me.L_Wochentag)
        Me.Controls.Add(Me.L_DatOut2)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.GB_Header)
        Me.Controls.Add(Me.TB_GregOut)
        Me.Controls.Add(Me.TB_JulOut)
        Me.Controls.Add(Me.L_JuGrJahr)
        Me.Controls.Add(Me.TB_JahrInp)
        Me.Controls.Add(Me.L_DatOutJahr)
        Me.Controls.Add(Me.L_JulKal)
        Me.Controls.Add(Me.L_GregKal)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "OrthoOstern"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GB_Header.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents L_DatOut2 As System.Windows.Forms.Label
    Friend WithEvents L_Wochentag As System.Windows.Forms.Label
    Friend WithEvents TB_JulOut As System.Windows.Forms.TextBox
    Friend WithEvents TB_GregOut As System.Windows.Forms.TextBox
    Friend WithEvents TB_JahrInp As System.Windows.Forms.TextBox
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents L_Status As System.Windows.Forms.Label
    Friend WithEvents L_JulKal As System.Windows.Forms.Label
    Friend WithEvents L_DatOutJahr As System.Windows.Forms.Label
    Friend WithEvents L_JuGrJahr As System.Windows.Forms.Label
    Friend WithEvents L_GregKal As System.Windows.Forms.Label

End Class

Partial Class RamadanC
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'UserForm überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents TB_JulOut As System.Windows.Forms.TextBox
    Friend WithEvents TB_GregOut As System.Windows.Forms.TextBox
    Friend WithEvents TB_JahrInp As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LB_JuGrJahr As System.Windows.Forms.Label
    Friend WithEvents LB_Header As System.Windows.Forms.Label
    Friend WithEvents LB_JulKal As System.Windows.Forms.Label
    Friend WithEvents LB_GregKal As System.Windows.Forms.Label
    Friend WithEvents LB_DatOut As System.Windows.Forms.Label
    Friend WithEvents LB_WochTag As System.Windows.Forms.Label
    Friend WithEvents LB_DatOut2 As System.Windows.Forms.Label
    Friend WithEvents L_Status As System.Windows.Forms.Label
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LB_JulKal = New System.Windows.Forms.Label
        Me.LB_DatOut = New System.Windows.Forms.Label
        Me.TB_JulOut = New System.Windows.Forms.TextBox
        Me.TB_GregOut = New System.Windows.Forms.TextBox
        Me.LB_JuGrJahr = New System.Windows.Forms.Label
        Me.TB_JahrInp = New System.Windows.Forms.TextBox
        Me.LB_GregKal = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LB_Header = New System.Windows.Forms.Label
        Me.LB_WochTag = New System.Windows.Forms.Label
        Me.L_Status = New System.Windows.Forms.Label
        Me.LB_DatOut2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB_JulKal
        '
        Me.LB_JulKal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_JulKal.Location = New System.Drawing.Point(120, 182)
        Me.LB_JulKal.Name = "LB_JulKal"
        Me.LB_JulKal.Size = New System.Drawing.Size(136, 16)
        Me.LB_JulKal.TabIndex = 5
        '
        'LB_DatOut
        '
        Me.LB_DatOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_DatOut.Location = New System.Drawing.Point(24, 111)
        Me.LB_DatOut.Name = "LB_DatOut"
        Me.LB_DatOut.Size = New System.Drawing.Size(240, 16)
        Me.LB_DatOut.TabIndex = 4
        '
        'TB_JulOut
        '
        Me.TB_JulOut.BackColor = System.Drawing.SystemColors.Control
        Me.TB_JulOut.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TB_JulOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_JulOut.Location = New System.Drawing.Point(24, 176)
        Me.TB_JulOut.Name = "TB_JulOut"
        Me.TB_JulOut.Size = New System.Drawing.Size(88, 22)
        Me.TB_JulOut.TabIndex = 3
        Me.TB_JulOut.TabStop = False
        Me.TB_JulOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_GregOut
        '
        Me.TB_GregOut.BackColor = System.Drawing.SystemColors.Control
        Me.TB_GregOut.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TB_GregOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_GregOut.Location = New System.Drawing.Point(24, 152)
        Me.TB_GregOut.Name = "TB_GregOut"
        Me.TB_GregOut.Size = New System.Drawing.Size(88, 22)
        Me.TB_GregOut.TabIndex = 2
        Me.TB_GregOut.TabStop = False
        Me.TB_GregOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LB_JuGrJahr
        '
        Me.LB_JuGrJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_JuGrJahr.Location = New System.Drawing.Point(32, 88)
        Me.LB_JuGrJahr.Name = "LB_JuGrJahr"
        Me.LB_JuGrJahr.Size = New System.Drawing.Size(128, 18)
        Me.LB_JuGrJahr.TabIndex = 1
        Me.LB_JuGrJahr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TB_JahrInp
        '
        Me.TB_JahrInp.BackColor = System.Drawing.SystemColors.Window
        Me.TB_JahrInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_JahrInp.Location = New System.Drawing.Point(176, 86)
        Me.TB_JahrInp.MaxLength = 4
        Me.TB_JahrInp.Name = "TB_JahrInp"
        Me.TB_JahrInp.Size = New System.Drawing.Size(40, 22)
        Me.TB_JahrInp.TabIndex = 0
        Me.TB_JahrInp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LB_GregKal
        '
        Me.LB_GregKal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_GregKal.Location = New System.Drawing.Point(120, 158)
        Me.LB_GregKal.Name = "LB_GregKal"
        Me.LB_GregKal.Size = New System.Drawing.Size(144, 16)
        Me.LB_GregKal.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LB_Header)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 48)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'LB_Header
        '
        Me.LB_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Header.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LB_Header.Location = New System.Drawing.Point(24, 14)
        Me.LB_Header.Name = "LB_Header"
        Me.LB_Header.Size = New System.Drawing.Size(200, 24)
        Me.LB_Header.TabIndex = 0
        Me.LB_Header.Text = "Beginn des Ramadan"
        Me.LB_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB_WochTag
        '
        Me.LB_WochTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_WochTag.Location = New System.Drawing.Point(24, 206)
        Me.LB_WochTag.Name = "LB_WochTag"
        Me.LB_WochTag.Size = New System.Drawing.Size(232, 16)
        Me.LB_WochTag.TabIndex = 10
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 230)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(280, 24)
        Me.L_Status.TabIndex = 11
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB_DatOut2
        '
        Me.LB_DatOut2.AutoSize = True
        Me.LB_DatOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_DatOut2.Location = New System.Drawing.Point(24, 129)
        Me.LB_DatOut2.Name = "LB_DatOut2"
        Me.LB_DatOut2.Size = New System.Drawing.Size(0, 16)
        Me.LB_DatOut2.TabIndex = 12
        '
        'RamadanC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(280, 254)
        Me.Controls.Add(Me.LB_DatOut2)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.LB_WochTag)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TB_GregOut)
        Me.Controls.Add(Me.TB_JulOut)
        Me.Controls.Add(Me.TB_JahrInp)
        Me.Controls.Add(Me.LB_JuGrJahr)
        Me.Controls.Add(Me.LB_DatOut)
        Me.Controls.Add(Me.LB_JulKal)
        Me.Controls.Add(Me.LB_GregKal)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "RamadanC"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ramadan"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

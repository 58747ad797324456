<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatPluMiTage
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents L_Status As System.Windows.Forms.Label

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.L_Status = New System.Windows.Forms.Label
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.GB_JulGreg = New System.Windows.Forms.GroupBox
        Me.BN_Gregor = New System.Windows.Forms.Button
        Me.BN_Julian = New System.Windows.Forms.Button
        Me.TB_Dat1Inp = New System.Windows.Forms.TextBox
        Me.TB_Dat2Inp = New System.Windows.Forms.TextBox
        Me.TB_TagNInp = New System.Windows.Forms.TextBox
        Me.L_Dat1Inp = New System.Windows.Forms.Label
        Me.L_Dat2Inp = New System.Windows.Forms.Label
        Me.L_TagNInp = New System.Windows.Forms.Label
        Me.GB_DatTagInp = New System.Windows.Forms.GroupBox
        Me.BN_Dat1PTage = New System.Windows.Forms.Button
        Me.BN_Dat1MTage = New System.Windows.Forms.Button
        Me.BN_Dat1InTag = New System.Windows.Forms.Button
        Me.BN_TagNoInDat = New System.Windows.Forms.Button
        Me.BN_Dat2MDat1 = New System.Windows.Forms.Button
        Me.TB_DatumOut = New System.Windows.Forms.TextBox
        Me.TB_JaMoTaOut = New System.Windows.Forms.TextBox
        Me.TB_TagNOut = New System.Windows.Forms.TextBox
        Me.L_DatumOut = New System.Windows.Forms.Label
        Me.L_JaMoTaOut = New System.Windows.Forms.Label
        Me.L_TagNOut = New System.Windows.Forms.Label
        Me.L_JulGreg = New System.Windows.Forms.Label
        Me.GB_Header.SuspendLayout()
        Me.GB_JulGreg.SuspendLayout()
        Me.GB_DatTagInp.SuspendLayout()
        Me.SuspendLayout()
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 360)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(514, 24)
        Me.L_Status.TabIndex = 37
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.Location = New System.Drawing.Point(16, 16)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(480, 48)
        Me.GB_Header.TabIndex = 38
        Me.GB_Header.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(104, 14)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(272, 26)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Datum +/- Tage ausrechnen"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_JulGreg
        '
        Me.GB_JulGreg.Controls.Add(Me.L_JulGreg)
        Me.GB_JulGreg.Controls.Add(Me.BN_Gregor)
        Me.GB_JulGreg.Controls.Add(Me.BN_Julian)
        Me.GB_JulGreg.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GB_JulGreg.Location = New System.Drawing.Point(32, 72)
        Me.GB_JulGreg.Name = "GB_JulGreg"
        Me.GB_JulGreg.Size = New System.Drawing.Size(448, 48)
        Me.GB_JulGreg.TabIndex = 39
        Me.GB_JulGreg.TabStop = False
        '
        'BN_Gregor
        '
        Me.BN_Gregor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BN_Gregor.CausesValidation = False
        Me.BN_Gregor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Gregor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Gregor.Location = New System.Drawing.Point(296, 15)
        Me.BN_Gregor.Name = "BN_Gregor"
        Me.BN_Gregor.Size = New System.Drawing.Size(144, 25)
        Me.BN_Gregor.TabIndex = 9
        Me.BN_Gregor.Text = "Gregorian.  Kalender"
        Me.BN_Gregor.UseVisualStyleBackColor = True
        '
        'BN_Julian
        '
        Me.BN_Julian.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BN_Julian.CausesValidation = False
        Me.BN_Julian.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Julian.FlatAppearance.MouseDownBackColor = System.Drawing.Color.GreenYellow
        Me.BN_Julian.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Julian.Location = New System.Drawing.Point(8, 15)
        Me.BN_Julian.Name = "BN_Julian"
        Me.BN_Julian.Size = New System.Drawing.Size(144, 25)
        Me.BN_Julian.TabIndex = 8
        Me.BN_Julian.Text = "Julian. Kalender"
        '
        'TB_Dat1Inp
        '
        Me.TB_Dat1Inp.BackColor = System.Drawing.SystemColors.Window
        Me.TB_Dat1Inp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Dat1Inp.Location = New System.Drawing.Point(8, 40)
        Me.TB_Dat1Inp.Name = "TB_Dat1Inp"
        Me.TB_Dat1Inp.Size = New System.Drawing.Size(80, 22)
        Me.TB_Dat1Inp.TabIndex = 0
        Me.TB_Dat1Inp.Text = "TextBox1"
        Me.TB_Dat1Inp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_Dat2Inp
        '
        Me.TB_Dat2Inp.BackColor = System.Drawing.SystemColors.Window
        Me.TB_Dat2Inp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Dat2Inp.Location = New System.Drawing.Point(112, 40)
        Me.TB_Dat2Inp.Name = "TB_Dat2Inp"
        Me.TB_Dat2Inp.Size = New System.Drawing.Size(80, 22)
        Me.TB_Dat2Inp.TabIndex = 1
        Me.TB_Dat2Inp.Text = "TextBox2"
        Me.TB_Dat2Inp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_TagNInp
        '
        Me.TB_TagNInp.BackColor = System.Drawing.SystemColors.Window
        Me.TB_TagNInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_TagNInp.Location = New System.Drawing.Point(216, 40)
        Me.TB_TagNInp.Name = "TB_TagNInp"
        Me.TB_TagNInp.Size = New System.Drawing.Size(80, 22)
        Me.TB_TagNInp.TabIndex = 2
        Me.TB_TagNInp.Text = "TextBox3"
        Me.TB_TagNInp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Dat1Inp
        '
        Me.L_Dat1Inp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Dat1Inp.Location = New System.Drawing.Point(8, 16)
        Me.L_Dat1Inp.Name = "L_Dat1Inp"
        Me.L_Dat1Inp.Size = New System.Drawing.Size(80, 18)
        Me.L_Dat1Inp.TabIndex = 43
        Me.L_Dat1Inp.Text = "Datum1 "
        Me.L_Dat1Inp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Dat2Inp
        '
        Me.L_Dat2Inp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Dat2Inp.Location = New System.Drawing.Point(112, 16)
        Me.L_Dat2Inp.Name = "L_Dat2Inp"
        Me.L_Dat2Inp.Size = New System.Drawing.Size(80, 18)
        Me.L_Dat2Inp.TabIndex = 44
        Me.L_Dat2Inp.Text = "Datum2"
        Me.L_Dat2Inp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_TagNInp
        '
        Me.L_TagNInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TagNInp.Location = New System.Drawing.Point(190, 16)
        Me.L_TagNInp.Name = "L_TagNInp"
        Me.L_TagNInp.Size = New System.Drawing.Size(108, 18)
        Me.L_TagNInp.TabIndex = 45
        Me.L_TagNInp.Text = "Tage/TagesNr."
        Me.L_TagNInp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_DatTagInp
        '
        Me.GB_DatTagInp.Controls.Add(Me.TB_Dat1Inp)
        Me.GB_DatTagInp.Controls.Add(Me.TB_Dat2Inp)
        Me.GB_DatTagInp.Controls.Add(Me.TB_TagNInp)
        Me.GB_DatTagInp.Controls.Add(Me.L_Dat1Inp)
        Me.GB_DatTagInp.Controls.Add(Me.L_Dat2Inp)
        Me.GB_DatTagInp.Controls.Add(Me.L_TagNInp)
        Me.GB_DatTagInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_DatTagInp.Location = New System.Drawing.Point(104, 126)
        Me.GB_DatTagInp.Name = "GB_DatTagInp"
        Me.GB_DatTagInp.Size = New System.Drawing.Size(304, 72)
        Me.GB_DatTagInp.TabIndex = 46
        Me.GB_DatTagInp.TabStop = False
        Me.GB_DatTagInp.Text = "Eingabe"
        '
        'BN_Dat1PTage
        '
        Me.BN_Dat1PTage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Dat1PTage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Dat1PTage.Location = New System.Drawing.Point(32, 216)
        Me.BN_Dat1PTage.Name = "BN_Dat1PTage"
        Me.BN_Dat1PTage.Size = New System.Drawing.Size(144, 25)
        Me.BN_Dat1PTage.TabIndex = 3
        Me.BN_Dat1PTage.Text = "Datum1 + Tage"
        '
        'BN_Dat1MTage
        '
        Me.BN_Dat1MTage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Dat1MTage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Dat1MTage.Location = New System.Drawing.Point(184, 216)
        Me.BN_Dat1MTage.Name = "BN_Dat1MTage"
        Me.BN_Dat1MTage.Size = New System.Drawing.Size(144, 25)
        Me.BN_Dat1MTage.TabIndex = 4
        Me.BN_Dat1MTage.Text = "Datum1 - Tage"
        '
        'BN_Dat1InTag
        '
        Me.BN_Dat1InTag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Dat1InTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Dat1InTag.Location = New System.Drawing.Point(104, 247)
        Me.BN_Dat1InTag.Name = "BN_Dat1InTag"
        Me.BN_Dat1InTag.Size = New System.Drawing.Size(144, 25)
        Me.BN_Dat1InTag.TabIndex = 6
        Me.BN_Dat1InTag.Text = "Datum1 in TagesNr."
        '
        'BN_TagNoInDat
        '
        Me.BN_TagNoInDat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_TagNoInDat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_TagNoInDat.Location = New System.Drawing.Point(264, 247)
        Me.BN_TagNoInDat.Name = "BN_TagNoInDat"
        Me.BN_TagNoInDat.Size = New System.Drawing.Size(144, 25)
        Me.BN_TagNoInDat.TabIndex = 7
        Me.BN_TagNoInDat.Text = "TagesNr. in Datum"
        '
        'BN_Dat2MDat1
        '
        Me.BN_Dat2MDat1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Dat2MDat1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Dat2MDat1.Location = New System.Drawing.Point(336, 216)
        Me.BN_Dat2MDat1.Name = "BN_Dat2MDat1"
        Me.BN_Dat2MDat1.Size = New System.Drawing.Size(144, 25)
        Me.BN_Dat2MDat1.TabIndex = 5
        Me.BN_Dat2MDat1.Text = "Datum2 - Datum1"
        '
        'TB_DatumOut
        '
        Me.TB_DatumOut.BackColor = System.Drawing.SystemColors.Control
        Me.TB_DatumOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_DatumOut.Location = New System.Drawing.Point(56, 320)
        Me.TB_DatumOut.Name = "TB_DatumOut"
        Me.TB_DatumOut.Size = New System.Drawing.Size(100, 22)
        Me.TB_DatumOut.TabIndex = 52
        Me.TB_DatumOut.TabStop = False
        Me.TB_DatumOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_JaMoTaOut
        '
        Me.TB_JaMoTaOut.BackColor = System.Drawing.SystemColors.Control
        Me.TB_JaMoTaOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_JaMoTaOut.Location = New System.Drawing.Point(200, 320)
        Me.TB_JaMoTaOut.Name = "TB_JaMoTaOut"
        Me.TB_JaMoTaOut.Size = New System.Drawing.Size(112, 22)
        Me.TB_JaMoTaOut.TabIndex = 53
        Me.TB_JaMoTaOut.TabStop = False
        Me.TB_JaMoTaOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_TagNOut
        '
        Me.TB_TagNOut.BackColor = System.Drawing.SystemColors.Control
        Me.TB_TagNOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_TagNOut.Location = New System.Drawing.Point(352, 320)
        Me.TB_TagNOut.Name = "TB_TagNOut"
        Me.TB_TagNOut.Size = New System.Drawing.Size(100, 22)
        Me.TB_TagNOut.TabIndex = 54
        Me.TB_TagNOut.TabStop = False
        Me.TB_TagNOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_DatumOut
        '
        Me.L_DatumOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_DatumOut.Location = New System.Drawing.Point(80, 296)
        Me.L_DatumOut.Name = "L_DatumOut"
        Me.L_DatumOut.Size = New System.Drawing.Size(48, 18)
        Me.L_DatumOut.TabIndex = 55
        Me.L_DatumOut.Text = "Datum"
        Me.L_DatumOut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_JaMoTaOut
        '
        Me.L_JaMoTaOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JaMoTaOut.Location = New System.Drawing.Point(192, 296)
        Me.L_JaMoTaOut.Name = "L_JaMoTaOut"
        Me.L_JaMoTaOut.Size = New System.Drawing.Size(128, 18)
        Me.L_JaMoTaOut.TabIndex = 56
        Me.L_JaMoTaOut.Text = "Jahre/Monate/Tage"
        Me.L_JaMoTaOut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_TagNOut
        '
        Me.L_TagNOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TagNOut.Location = New System.Drawing.Point(345, 296)
        Me.L_TagNOut.Name = "L_TagNOut"
        Me.L_TagNOut.Size = New System.Drawing.Size(114, 18)
        Me.L_TagNOut.TabIndex = 57
        Me.L_TagNOut.Text = "Tage/TagesNr."
        Me.L_TagNOut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_JulGreg
        '
        Me.L_JulGreg.AutoSize = True
        Me.L_JulGreg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_JulGreg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_JulGreg.Location = New System.Drawing.Point(184, 19)
        Me.L_JulGreg.Name = "L_JulGreg"
        Me.L_JulGreg.Size = New System.Drawing.Size(51, 18)
        Me.L_JulGreg.TabIndex = 10
        Me.L_JulGreg.Text = "Label1"
        '
        'DatPluMiTage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(514, 384)
        Me.Controls.Add(Me.L_TagNOut)
        Me.Controls.Add(Me.L_JaMoTaOut)
        Me.Controls.Add(Me.L_DatumOut)
        Me.Controls.Add(Me.TB_TagNOut)
        Me.Controls.Add(Me.TB_JaMoTaOut)
        Me.Controls.Add(Me.TB_DatumOut)
        Me.Controls.Add(Me.BN_Dat2MDat1)
        Me.Controls.Add(Me.BN_TagNoInDat)
        Me.Controls.Add(Me.BN_Dat1InTag)
        Me.Controls.Add(Me.BN_Dat1MTage)
        Me.Controls.Add(Me.BN_Dat1PTage)
        Me.Controls.Add(Me.GB_DatTagInp)
        Me.Controls.Add(Me.GB_JulGreg)
        Me.Controls.Add(Me.GB_Header)
        Me.Controls.Add(Me.L_Status)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "DatPluMiTage"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datum +/- Tage ausrechnen"
        Me.GB_Header.ResumeLayout(False)
        Me.GB_JulGreg.ResumeLayout(False)
        Me.GB_JulGreg.PerformLayout()
        Me.GB_DatTagInp.ResumeLayout(False)
        Me.GB_DatTagInp.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents GB_JulGreg As System.Windows.Forms.GroupBox
    Friend WithEvents BN_Gregor As System.Windows.Forms.Button
    Friend WithEvents BN_Julian As System.Windows.Forms.Button
    Friend WithEvents TB_Dat1Inp As System.Windows.Forms.TextBox
    Friend WithEvents TB_Dat2Inp As System.Windows.Forms.TextBox
    Friend WithEvents L_Dat1Inp As System.Windows.Forms.Label
    Friend WithEvents L_Dat2Inp As System.Windows.Forms.Label
    Friend WithEvents GB_DatTagInp As System.Windows.Forms.GroupBox
    Friend WithEvents BN_Dat1PTage As System.Windows.Forms.Button
    Friend WithEvents BN_Dat1MTage As System.Windows.Forms.Button
    Friend WithEvents BN_TagNoInDat As System.Windows.Forms.Button
    Friend WithEvents BN_Dat2MDat1 As System.Windows.Forms.Button
    Friend WithEvents TB_DatumOut As System.Windows.Forms.TextBox
    Friend WithEvents TB_JaMoTaOut As System.Windows.Forms.TextBox
    Friend WithEvents L_DatumOut As System.Windows.Forms.Label
    Friend WithEvents L_JaMoTaOut As System.Windows.Forms.Label
    Friend WithEvents L_TagNOut As System.Windows.Forms.Label
    Friend WithEvents TB_TagNInp As System.Windows.Forms.TextBox
    Friend WithEvents L_TagNInp As System.Windows.Forms.Label
    Friend WithEvents TB_TagNOut As System.Windows.Forms.TextBox
    Friend WithEvents BN_Dat1InTag As System.Windows.Forms.Button
    Friend WithEvents L_JulGreg As System.Windows.Forms.Label
End Class

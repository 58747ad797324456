<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MassGew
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

    Friend WithEvents LB_Kategorie As System.Windows.Forms.ListBox
    Friend WithEvents L_Kategorie As System.Windows.Forms.Label
    Friend WithEvents L_NachMass As System.Windows.Forms.Label
    Friend WithEvents L_VonMass As System.Windows.Forms.Label
    Friend WithEvents LB_NachMass As System.Windows.Forms.ListBox
    Friend WithEvents LB_VonMass As System.Windows.Forms.ListBox
    Friend WithEvents GB_Umrech As System.Windows.Forms.GroupBox
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents GB_Sortierung As System.Windows.Forms.GroupBox
    Friend WithEvents BN_Regio As System.Windows.Forms.Button
    Friend WithEvents BN_Masse As System.Windows.Forms.Button
    Friend WithEvents TB_Input As System.Windows.Forms.TextBox
    Friend WithEvents L_MEVon As System.Windows.Forms.Label
    Friend WithEvents L_MENach As System.Windows.Forms.Label
    Friend WithEvents L_Fuss10 As System.Windows.Forms.Label
    Friend WithEvents L_Fuss12 As System.Windows.Forms.Label
    Friend WithEvents L_Fuss14 As System.Windows.Forms.Label
    Friend WithEvents L_Fuss16 As System.Windows.Forms.Label
    Friend WithEvents L_Ergebnis As System.Windows.Forms.Label
    Friend WithEvents L_Eingabe As System.Windows.Forms.Label
    Friend WithEvents PB_Pfeil As System.Windows.Forms.PictureBox
    Friend WithEvents L_UmrechF As System.Windows.Forms.Label
    Friend WithEvents L_Version As System.Windows.Forms.Label
    Friend WithEvents TB_Result As System.Windows.Forms.TextBox
    Friend WithEvents TB_UFaktor As System.Windows.Forms.TextBox
    Friend WithEvents L_Status As System.Windows.Forms.Label

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GB_Umrech = New System.Windows.Forms.GroupBox
        Me.L_Version = New System.Windows.Forms.Label
        Me.GB_Sortierung = New System.Windows.Forms.GroupBox
        Me.BN_Masse = New System.Windows.Forms.Button
        Me.BN_Regio = New System.Windows.Forms.Button
        Me.L_NachMass = New System.Windows.Forms.Label
        Me.L_VonMass = New System.Windows.Forms.Label
        Me.L_Kategorie = New System.Windows.Forms.Label
        Me.LB_NachMass = New System.Windows.Forms.ListBox
        Me.LB_VonMass = New System.Windows.Forms.ListBox
        Me.LB_Kategorie = New System.Windows.Forms.ListBox
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.TB_Input = New System.Windows.Forms.TextBox
        Me.L_MEVon = New System.Windows.Forms.Label
        Me.L_MENach = New System.Windows.Forms.Label
        Me.L_Fuss10 = New System.Windows.Forms.Label
        Me.L_Fuss12 = New System.Windows.Forms.Label
        Me.L_Fuss14 = New System.Windows.Forms.Label
        Me.L_Fuss16 = New System.Windows.Forms.Label
        Me.L_Ergebnis = New System.Windows.Forms.Label
        Me.L_Eingabe = New System.Windows.Forms.Label
        Me.PB_Pfeil = New System.Windows.Forms.PictureBox
        Me.L_UmrechF = New System.Windows.Forms.Label
        Me.L_Status = New System.Windows.Forms.Label
        Me.TB_Result = New System.Windows.Forms.TextBox
        Me.TB_UFaktor = New System.Windows.Forms.TextBox
        Me.GB_Umrech.SuspendLayout()
        Me.GB_Sortierung.SuspendLayout()
        Me.GB_Header.SuspendLayout()
        CType(Me.PB_Pfeil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GB_Umrech
        '
        Me.GB_Umrech.Controls.Add(Me.L_Version)
        Me.GB_Umrech.Controls.Add(Me.GB_Sortierung)
        Me.GB_Umrech.Controls.Add(Me.L_NachMass)
        Me.GB_Umrech.Controls.Add(Me.L_VonMass)
        Me.GB_Umrech.Controls.Add(Me.L_Kategorie)
        Me.GB_Umrech.Controls.Add(Me.LB_NachMass)
        Me.GB_Umrech.Controls.Add(Me.LB_VonMass)
        Me.GB_Umrech.Controls.Add(Me.LB_Kategorie)
        Me.GB_Umrech.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Umrech.Location = New System.Drawing.Point(16, 80)
        Me.GB_Umrech.Name = "GB_Umrech"
        Me.GB_Umrech.Size = New System.Drawing.Size(696, 368)
        Me.GB_Umrech.TabIndex = 0
        Me.GB_Umrech.TabStop = False
        Me.GB_Umrech.Text = "Längenmaße"
        '
        'L_Version
        '
        Me.L_Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Version.Location = New System.Drawing.Point(544, 136)
        Me.L_Version.Name = "L_Version"
        Me.L_Version.Size = New System.Drawing.Size(104, 16)
        Me.L_Version.TabIndex = 7
        Me.L_Version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_Sortierung
        '
        Me.GB_Sortierung.Controls.Add(Me.BN_Masse)
        Me.GB_Sortierung.Controls.Add(Me.BN_Regio)
        Me.GB_Sortierung.Location = New System.Drawing.Point(544, 32)
        Me.GB_Sortierung.Name = "GB_Sortierung"
        Me.GB_Sortierung.Size = New System.Drawing.Size(128, 88)
        Me.GB_Sortierung.TabIndex = 6
        Me.GB_Sortierung.TabStop = False
        Me.GB_Sortierung.Text = "Sortierung"
        '
        'BN_Masse
        '
        Me.BN_Masse.BackColor = System.Drawing.SystemColors.Control
        Me.BN_Masse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Masse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Masse.Location = New System.Drawing.Point(8, 56)
        Me.BN_Masse.Name = "BN_Masse"
        Me.BN_Masse.Size = New System.Drawing.Size(112, 25)
        Me.BN_Masse.TabIndex = 4
        Me.BN_Masse.Text = "nach Maßen"
        Me.BN_Masse.UseVisualStyleBackColor = False
        '
        'BN_Regio
        '
        Me.BN_Regio.BackColor = System.Drawing.SystemColors.Control
        Me.BN_Regio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BN_Regio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN_Regio.Location = New System.Drawing.Point(8, 24)
        Me.BN_Regio.Name = "BN_Regio"
        Me.BN_Regio.Size = New System.Drawing.Size(112, 25)
        Me.BN_Regio.TabIndex = 3
        Me.BN_Regio.Text = "nach Regionen"
        Me.BN_Regio.UseVisualStyleBackColor = False
        '
        'L_NachMass
        '
        Me.L_NachMass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_NachMass.Location = New System.Drawing.Point(8, 304)
        Me.L_NachMass.Name = "L_NachMass"
        Me.L_NachMass.Size = New System.Drawing.Size(112, 23)
        Me.L_NachMass.TabIndex = 5
        Me.L_NachMass.Text = "Nach Maßeinheit"
        '
        'L_VonMass
        '
        Me.L_VonMass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_VonMass.Location = New System.Drawing.Point(8, 184)
        Me.L_VonMass.Name = "L_VonMass"
        Me.L_VonMass.Size = New System.Drawing.Size(100, 23)
        Me.L_VonMass.TabIndex = 4
        Me.L_VonMass.Text = "Von Maßeinheit"
        '
        'L_Kategorie
        '
        Me.L_Kategorie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Kategorie.Location = New System.Drawing.Point(8, 72)
        Me.L_Kategorie.Name = "L_Kategorie"
        Me.L_Kategorie.Size = New System.Drawing.Size(80, 23)
        Me.L_Kategorie.TabIndex = 3
        Me.L_Kategorie.Text = "Kategorie"
        '
        'LB_NachMass
        '
        Me.LB_NachMass.BackColor = System.Drawing.SystemColors.Control
        Me.LB_NachMass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_NachMass.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_NachMass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_NachMass.ItemHeight = 16
        Me.LB_NachMass.Location = New System.Drawing.Point(128, 264)
        Me.LB_NachMass.Name = "LB_NachMass"
        Me.LB_NachMass.Size = New System.Drawing.Size(392, 82)
        Me.LB_NachMass.TabIndex = 2
        '
        'LB_VonMass
        '
        Me.LB_VonMass.BackColor = System.Drawing.SystemColors.Control
        Me.LB_VonMass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_VonMass.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_VonMass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_VonMass.ItemHeight = 16
        Me.LB_VonMass.Location = New System.Drawing.Point(128, 152)
        Me.LB_VonMass.Name = "LB_VonMass"
        Me.LB_VonMass.Size = New System.Drawing.Size(392, 82)
        Me.LB_VonMass.TabIndex = 1
        '
        'LB_Kategorie
        '
        Me.LB_Kategorie.BackColor = System.Drawing.SystemColors.Control
        Me.LB_Kategorie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Kategorie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB_Kategorie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Kategorie.ItemHeight = 16
        Me.LB_Kategorie.Location = New System.Drawing.Point(128, 40)
        Me.LB_Kategorie.Name = "LB_Kategorie"
        Me.LB_Kategorie.Size = New System.Drawing.Size(392, 82)
        Me.LB_Kategorie.TabIndex = 0
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.Location = New System.Drawing.Point(16, 16)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(696, 48)
        Me.GB_Header.TabIndex = 1
        Me.GB_Header.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(48, 14)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(592, 26)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Maße und Gewichte"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_Input
        '
        Me.TB_Input.BackColor = System.Drawing.SystemColors.Window
        Me.TB_Input.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Input.Location = New System.Drawing.Point(16, 496)
        Me.TB_Input.Name = "TB_Input"
        Me.TB_Input.Size = New System.Drawing.Size(104, 22)
        Me.TB_Input.TabIndex = 5
        '
        'L_MEVon
        '
        Me.L_MEVon.Location = New System.Drawing.Point(128, 502)
        Me.L_MEVon.Name = "L_MEVon"
        Me.L_MEVon.Size = New System.Drawing.Size(112, 16)
        Me.L_MEVon.TabIndex = 5
        Me.L_MEVon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_MENach
        '
        Me.L_MENach.Location = New System.Drawing.Point(352, 502)
        Me.L_MENach.Name = "L_MENach"
        Me.L_MENach.Size = New System.Drawing.Size(120, 16)
        Me.L_MENach.TabIndex = 6
        Me.L_MENach.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Fuss10
        '
        Me.L_Fuss10.Location = New System.Drawing.Point(592, 472)
        Me.L_Fuss10.Name = "L_Fuss10"
        Me.L_Fuss10.Size = New System.Drawing.Size(120, 16)
        Me.L_Fuss10.TabIndex = 7
        Me.L_Fuss10.Text = "Label1"
        '
        'L_Fuss12
        '
        Me.L_Fuss12.Location = New System.Drawing.Point(592, 488)
        Me.L_Fuss12.Name = "L_Fuss12"
        Me.L_Fuss12.Size = New System.Drawing.Size(120, 16)
        Me.L_Fuss12.TabIndex = 8
        Me.L_Fuss12.Text = "Label2"
        '
        'L_Fuss14
        '
        Me.L_Fuss14.Location = New System.Drawing.Point(592, 504)
        Me.L_Fuss14.Name = "L_Fuss14"
        Me.L_Fuss14.Size = New System.Drawing.Size(120, 16)
        Me.L_Fuss14.TabIndex = 9
        Me.L_Fuss14.Text = "Label3"
        '
        'L_Fuss16
        '
        Me.L_Fuss16.Location = New System.Drawing.Point(592, 520)
        Me.L_Fuss16.Name = "L_Fuss16"
        Me.L_Fuss16.Size = New System.Drawing.Size(120, 16)
        Me.L_Fuss16.TabIndex = 10
        Me.L_Fuss16.Text = "Label4"
        '
        'L_Ergebnis
        '
        Me.L_Ergebnis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Ergebnis.Location = New System.Drawing.Point(256, 472)
        Me.L_Ergebnis.Name = "L_Ergebnis"
        Me.L_Ergebnis.Size = New System.Drawing.Size(64, 16)
        Me.L_Ergebnis.TabIndex = 11
        Me.L_Ergebnis.Text = "Ergebnis"
        Me.L_Ergebnis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Eingabe
        '
        Me.L_Eingabe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Eingabe.Location = New System.Drawing.Point(32, 472)
        Me.L_Eingabe.Name = "L_Eingabe"
        Me.L_Eingabe.Size = New System.Drawing.Size(72, 16)
        Me.L_Eingabe.TabIndex = 12
        Me.L_Eingabe.Text = "Eingabe"
        Me.L_Eingabe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PB_Pfeil
        '
        Me.PB_Pfeil.Location = New System.Drawing.Point(159, 472)
        Me.PB_Pfeil.Name = "PB_Pfeil"
        Me.PB_Pfeil.Size = New System.Drawing.Size(43, 16)
        Me.PB_Pfeil.TabIndex = 13
        Me.PB_Pfeil.TabStop = False
        '
        'L_UmrechF
        '
        Me.L_UmrechF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_UmrechF.Location = New System.Drawing.Point(456, 472)
        Me.L_UmrechF.Name = "L_UmrechF"
        Me.L_UmrechF.Size = New System.Drawing.Size(128, 16)
        Me.L_UmrechF.TabIndex = 14
        Me.L_UmrechF.Text = "Umrechnungsfaktor"
        Me.L_UmrechF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 541)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(728, 24)
        Me.L_Status.TabIndex = 15
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_Result
        '
        Me.TB_Result.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Result.Location = New System.Drawing.Point(240, 496)
        Me.TB_Result.Name = "TB_Result"
        Me.TB_Result.Size = New System.Drawing.Size(104, 22)
        Me.TB_Result.TabIndex = 16
        Me.TB_Result.TabStop = False
        '
        'TB_UFaktor
        '
        Me.TB_UFaktor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_UFaktor.Location = New System.Drawing.Point(472, 496)
        Me.TB_UFaktor.Name = "TB_UFaktor"
        Me.TB_UFaktor.Size = New System.Drawing.Size(104, 22)
        Me.TB_UFaktor.TabIndex = 17
        Me.TB_UFaktor.TabStop = False
        '
        'MassGew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(728, 566)
        Me.Controls.Add(Me.TB_UFaktor)
        Me.Controls.Add(Me.TB_Result)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.L_UmrechF)
        Me.Controls.Add(Me.PB_Pfeil)
        Me.Controls.Add(Me.L_Eingabe)
        Me.Controls.Add(Me.L_Ergebnis)
        Me.Controls.Add(Me.L_Fuss16)
        Me.Controls.Add(Me.L_Fuss14)
        Me.Controls.Add(Me.L_Fuss12)
        Me.Controls.Add(Me.L_Fuss10)
        Me.Controls.Add(Me.L_MENach)
        Me.Controls.Add(Me.L_MEVon)
        Me.Controls.Add(Me.TB_Input)
        Me.Controls.Add(Me.GB_Umrech)
        Me.Controls.Add(Me.GB_Header)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "MassGew"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MassGew"
        Me.GB_Umrech.ResumeLayout(False)
        Me.GB_Sortierung.ResumeLayout(False)
        Me.GB_Header.ResumeLayout(False)
        CType(Me.PB_Pfeil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

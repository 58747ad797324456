<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SunRiseSet
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GB_Eingabedaten = New System.Windows.Forms.GroupBox
        Me.CB_Sommerzeit = New System.Windows.Forms.CheckBox
        Me.L_Zeitzonen = New System.Windows.Forms.Label
        Me.LB_Zeitzonen = New System.Windows.Forms.ListBox
        Me.L_Datum = New System.Windows.Forms.Label
        Me.TB_InpDatum = New System.Windows.Forms.TextBox
        Me.CB_SuedlB = New System.Windows.Forms.CheckBox
        Me.CB_NoerdlB = New System.Windows.Forms.CheckBox
        Me.TB_InpMinB = New System.Windows.Forms.TextBox
        Me.TB_InpGradB = New System.Windows.Forms.TextBox
        Me.TB_InpMinL = New System.Windows.Forms.TextBox
        Me.TB_InpGradL = New System.Windows.Forms.TextBox
        Me.CB_OestlL = New System.Windows.Forms.CheckBox
        Me.CB_WestlL = New System.Windows.Forms.CheckBox
        Me.L_GeoB = New System.Windows.Forms.Label
        Me.L_GeoL = New System.Windows.Forms.Label
        Me.L_Minuten = New System.Windows.Forms.Label
        Me.L_Grad = New System.Windows.Forms.Label
        Me.L_Status = New System.Windows.Forms.Label
        Me.TB_SoAufg = New System.Windows.Forms.TextBox
        Me.TB_SoUnterg = New System.Windows.Forms.TextBox
        Me.GB_Ausgabe = New System.Windows.Forms.GroupBox
        Me.L_UTC2 = New System.Windows.Forms.Label
        Me.L_UTC1 = New System.Windows.Forms.Label
        Me.L_SonnUnterg = New System.Windows.Forms.Label
        Me.L_SonnAufg = New System.Windows.Forms.Label
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.L_Ausgabe = New System.Windows.Forms.Label
        Me.PB_Pfeil2 = New System.Windows.Forms.PictureBox
        Me.GB_Eingabedaten.SuspendLayout()
        Me.GB_Ausgabe.SuspendLayout()
        Me.GB_Header.SuspendLayout()
        CType(Me.PB_Pfeil2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GB_Eingabedaten
        '
        Me.GB_Eingabedaten.Controls.Add(Me.CB_Sommerzeit)
        Me.GB_Eingabedaten.Controls.Add(Me.L_Zeitzonen)
        Me.GB_Eingabedaten.Controls.Add(Me.LB_Zeitzonen)
        Me.GB_Eingabedaten.Controls.Add(Me.L_Datum)
        Me.GB_Eingabedaten.Controls.Add(Me.TB_InpDatum)
        Me.GB_Eingabedaten.Controls.Add(Me.CB_SuedlB)
        Me.GB_Eingabedaten.Controls.Add(Me.CB_NoerdlB)
        Me.GB_Eingabedaten.Controls.Add(Me.TB_InpMinB)
        Me.GB_Eingabedaten.Controls.Add(Me.TB_InpGradB)
        Me.GB_Eingabedaten.Controls.Add(Me.TB_InpMinL)
        Me.GB_Eingabedaten.Controls.Add(Me.TB_InpGradL)
        Me.GB_Eingabedaten.Controls.Add(Me.CB_OestlL)
        Me.GB_Eingabedaten.Controls.Add(Me.CB_WestlL)
        Me.GB_Eingabedaten.Controls.Add(Me.L_GeoB)
        Me.GB_Eingabedaten.Controls.Add(Me.L_GeoL)
        Me.GB_Eingabedaten.Controls.Add(Me.L_Minuten)
        Me.GB_Eingabedaten.Controls.Add(Me.L_Grad)
        Me.GB_Eingabedaten.Location = New System.Drawing.Point(16, 97)
        Me.GB_Eingabedaten.Name = "GB_Eingabedaten"
        Me.GB_Eingabedaten.Size = New System.Drawing.Size(444, 221)
        Me.GB_Eingabedaten.TabIndex = 6
        Me.GB_Eingabedaten.TabStop = False
        Me.GB_Eingabedaten.Text = "Eingabedaten"
        '
        'CB_Sommerzeit
        '
        Me.CB_Sommerzeit.AutoSize = True
        Me.CB_Sommerzeit.Location = New System.Drawing.Point(233, 114)
        Me.CB_Sommerzeit.Name = "CB_Sommerzeit"
        Me.CB_Sommerzeit.Size = New System.Drawing.Size(80, 17)
        Me.CB_Sommerzeit.TabIndex = 9
        Me.CB_Sommerzeit.Text = "Sommerzeit"
        Me.CB_Sommerzeit.UseVisualStyleBackColor = True
        '
        'L_Zeitzonen
        '
        Me.L_Zeitzonen.Location = New System.Drawing.Point(11, 137)
        Me.L_Zeitzonen.Name = "L_Zeitzonen"
        Me.L_Zeitzonen.Size = New System.Drawing.Size(83, 13)
        Me.L_Zeitzonen.TabIndex = 22
        Me.L_Zeitzonen.Text = "Zeitzone"
        '
        'LB_Zeitzonen
        '
        Me.LB_Zeitzonen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Zeitzonen.FormattingEnabled = True
        Me.LB_Zeitzonen.ItemHeight = 16
        Me.LB_Zeitzonen.Location = New System.Drawing.Point(14, 153)
        Me.LB_Zeitzonen.Name = "LB_Zeitzonen"
        Me.LB_Zeitzonen.Size = New System.Drawing.Size(334, 52)
        Me.LB_Zeitzonen.TabIndex = 10
        '
        'L_Datum
        '
        Me.L_Datum.AutoSize = True
        Me.L_Datum.Location = New System.Drawing.Point(11, 114)
        Me.L_Datum.Name = "L_Datum"
        Me.L_Datum.Size = New System.Drawing.Size(38, 13)
        Me.L_Datum.TabIndex = 18
        Me.L_Datum.Text = "Datum"
        '
        'TB_InpDatum
        '
        Me.TB_InpDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_InpDatum.Location = New System.Drawing.Point(110, 109)
        Me.TB_InpDatum.Name = "TB_InpDatum"
        Me.TB_InpDatum.Size = New System.Drawing.Size(70, 22)
        Me.TB_InpDatum.TabIndex = 4
        '
        'CB_SuedlB
        '
        Me.CB_SuedlB.AutoSize = True
        Me.CB_SuedlB.Location = New System.Drawing.Point(335, 79)
        Me.CB_SuedlB.Name = "CB_SuedlB"
        Me.CB_SuedlB.Size = New System.Drawing.Size(97, 17)
        Me.CB_SuedlB.TabIndex = 8
        Me.CB_SuedlB.Text = "Südliche Breite"
        Me.CB_SuedlB.UseVisualStyleBackColor = True
        '
        'CB_NoerdlB
        '
        Me.CB_NoerdlB.AutoSize = True
        Me.CB_NoerdlB.Checked = True
        Me.CB_NoerdlB.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_NoerdlB.Location = New System.Drawing.Point(233, 79)
        Me.CB_NoerdlB.Name = "CB_NoerdlB"
        Me.CB_NoerdlB.Size = New System.Drawing.Size(84, 17)
        Me.CB_NoerdlB.TabIndex = 7
        Me.CB_NoerdlB.Text = "Nördl. Breite"
        Me.CB_NoerdlB.UseVisualStyleBackColor = True
        '
        'TB_InpMinB
        '
        Me.TB_InpMinB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_InpMinB.Location = New System.Drawing.Point(148, 78)
        Me.TB_InpMinB.Name = "TB_InpMinB"
        Me.TB_InpMinB.Size = New System.Drawing.Size(26, 22)
        Me.TB_InpMinB.TabIndex = 3
        '
        'TB_InpGradB
        '
        Me.TB_InpGradB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_InpGradB.Location = New System.Drawing.Point(110, 78)
        Me.TB_InpGradB.Name = "TB_InpGradB"
        Me.TB_InpGradB.Size = New System.Drawing.Size(32, 22)
        Me.TB_InpGradB.TabIndex = 2
        '
        'TB_InpMinL
        '
        Me.TB_InpMinL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_InpMinL.Location = New System.Drawing.Point(148, 46)
        Me.TB_InpMinL.Name = "TB_InpMinL"
        Me.TB_InpMinL.Size = New System.Drawing.Size(26, 22)
        Me.TB_InpMinL.TabIndex = 1
        '
        'TB_InpGradL
        '
        Me.TB_InpGradL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_InpGradL.Location = New System.Drawing.Point(110, 46)
        Me.TB_InpGradL.Name = "TB_InpGradL"
        Me.TB_InpGradL.Size = New System.Drawing.Size(32, 22)
        Me.TB_InpGradL.TabIndex = 0
        '
        'CB_OestlL
        '
        Me.CB_OestlL.AutoSize = True
        Me.CB_OestlL.Checked = True
        Me.CB_OestlL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_OestlL.Location = New System.Drawing.Point(233, 46)
        Me.CB_OestlL.Name = "CB_OestlL"
        Me.CB_OestlL.Size = New System.Drawing.Size(80, 17)
        Me.CB_OestlL.TabIndex = 5
        Me.CB_OestlL.Text = "Östl. Länge"
        Me.CB_OestlL.UseVisualStyleBackColor = True
        '
        'CB_WestlL
        '
        Me.CB_WestlL.AutoSize = True
        Me.CB_WestlL.Location = New System.Drawing.Point(335, 46)
        Me.CB_WestlL.Name = "CB_WestlL"
        Me.CB_WestlL.Size = New System.Drawing.Size(89, 17)
        Me.CB_WestlL.TabIndex = 6
        Me.CB_WestlL.Text = "Westl. Länge"
        Me.CB_WestlL.UseVisualStyleBackColor = True
        '
        'L_GeoB
        '
        Me.L_GeoB.AutoSize = True
        Me.L_GeoB.Location = New System.Drawing.Point(11, 83)
        Me.L_GeoB.Name = "L_GeoB"
        Me.L_GeoB.Size = New System.Drawing.Size(87, 13)
        Me.L_GeoB.TabIndex = 3
        Me.L_GeoB.Text = "Geograph. Breite"
        '
        'L_GeoL
        '
        Me.L_GeoL.AutoSize = True
        Me.L_GeoL.Location = New System.Drawing.Point(11, 51)
        Me.L_GeoL.Name = "L_GeoL"
        Me.L_GeoL.Size = New System.Drawing.Size(90, 13)
        Me.L_GeoL.TabIndex = 2
        Me.L_GeoL.Text = "Geograph. Länge"
        '
        'L_Minuten
        '
        Me.L_Minuten.AutoSize = True
        Me.L_Minuten.Location = New System.Drawing.Point(145, 30)
        Me.L_Minuten.Name = "L_Minuten"
        Me.L_Minuten.Size = New System.Drawing.Size(45, 13)
        Me.L_Minuten.TabIndex = 1
        Me.L_Minuten.Text = "Minuten"
        '
        'L_Grad
        '
        Me.L_Grad.AutoSize = True
        Me.L_Grad.Location = New System.Drawing.Point(107, 30)
        Me.L_Grad.Name = "L_Grad"
        Me.L_Grad.Size = New System.Drawing.Size(30, 13)
        Me.L_Grad.TabIndex = 0
        Me.L_Grad.Text = "Grad"
        '
        'L_Status
        '
        Me.L_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 421)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(475, 24)
        Me.L_Status.TabIndex = 7
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_SoAufg
        '
        Me.TB_SoAufg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_SoAufg.Location = New System.Drawing.Point(112, 16)
        Me.TB_SoAufg.Name = "TB_SoAufg"
        Me.TB_SoAufg.ReadOnly = True
        Me.TB_SoAufg.Size = New System.Drawing.Size(40, 22)
        Me.TB_SoAufg.TabIndex = 8
        Me.TB_SoAufg.TabStop = False
        '
        'TB_SoUnterg
        '
        Me.TB_SoUnterg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_SoUnterg.Location = New System.Drawing.Point(112, 44)
        Me.TB_SoUnterg.Name = "TB_SoUnterg"
        Me.TB_SoUnterg.ReadOnly = True
        Me.TB_SoUnterg.Size = New System.Drawing.Size(40, 22)
        Me.TB_SoUnterg.TabIndex = 9
        Me.TB_SoUnterg.TabStop = False
        '
        'GB_Ausgabe
        '
        Me.GB_Ausgabe.Controls.Add(Me.L_UTC2)
        Me.GB_Ausgabe.Controls.Add(Me.L_UTC1)
        Me.GB_Ausgabe.Controls.Add(Me.L_SonnUnterg)
        Me.GB_Ausgabe.Controls.Add(Me.L_SonnAufg)
        Me.GB_Ausgabe.Controls.Add(Me.TB_SoUnterg)
        Me.GB_Ausgabe.Controls.Add(Me.TB_SoAufg)
        Me.GB_Ausgabe.Location = New System.Drawing.Point(246, 324)
        Me.GB_Ausgabe.Name = "GB_Ausgabe"
        Me.GB_Ausgabe.Size = New System.Drawing.Size(214, 79)
        Me.GB_Ausgabe.TabIndex = 10
        Me.GB_Ausgabe.TabStop = False
        '
        'L_UTC2
        '
        Me.L_UTC2.AutoSize = True
        Me.L_UTC2.Location = New System.Drawing.Point(158, 49)
        Me.L_UTC2.Name = "L_UTC2"
        Me.L_UTC2.Size = New System.Drawing.Size(42, 13)
        Me.L_UTC2.TabIndex = 13
        Me.L_UTC2.Text = "UTC-xx"
        '
        'L_UTC1
        '
        Me.L_UTC1.AutoSize = True
        Me.L_UTC1.Location = New System.Drawing.Point(158, 22)
        Me.L_UTC1.Name = "L_UTC1"
        Me.L_UTC1.Size = New System.Drawing.Size(42, 13)
        Me.L_UTC1.TabIndex = 12
        Me.L_UTC1.Text = "UTC-xx"
        '
        'L_SonnUnterg
        '
        Me.L_SonnUnterg.Location = New System.Drawing.Point(6, 50)
        Me.L_SonnUnterg.Name = "L_SonnUnterg"
        Me.L_SonnUnterg.Size = New System.Drawing.Size(100, 23)
        Me.L_SonnUnterg.TabIndex = 11
        Me.L_SonnUnterg.Text = "Sonnenuntergang"
        '
        'L_SonnAufg
        '
        Me.L_SonnAufg.Location = New System.Drawing.Point(6, 22)
        Me.L_SonnAufg.Name = "L_SonnAufg"
        Me.L_SonnAufg.Size = New System.Drawing.Size(100, 23)
        Me.L_SonnAufg.TabIndex = 10
        Me.L_SonnAufg.Text = "Sonnenaufgang"
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.Location = New System.Drawing.Point(16, 16)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(444, 48)
        Me.GB_Header.TabIndex = 12
        Me.GB_Header.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(81, 14)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(284, 26)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Sonnenaufgang und -untergang"
        '
        'L_Ausgabe
        '
        Me.L_Ausgabe.AutoSize = True
        Me.L_Ausgabe.Location = New System.Drawing.Point(13, 326)
        Me.L_Ausgabe.Name = "L_Ausgabe"
        Me.L_Ausgabe.Size = New System.Drawing.Size(39, 13)
        Me.L_Ausgabe.TabIndex = 13
        Me.L_Ausgabe.Text = "Label1"
        '
        'PB_Pfeil2
        '
        Me.PB_Pfeil2.Image = My.Resources.PfeilW
        Me.PB_Pfeil2.Location = New System.Drawing.Point(200, 354)
        Me.PB_Pfeil2.Name = "PB_Pfeil2"
        Me.PB_Pfeil2.Size = New System.Drawing.Size(40, 24)
        Me.PB_Pfeil2.TabIndex = 14
        Me.PB_Pfeil2.TabStop = False
        '
        'SunRiseSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(475, 446)
        Me.Controls.Add(Me.PB_Pfeil2)
        Me.Controls.Add(Me.L_Ausgabe)
        Me.Controls.Add(Me.GB_Header)
        Me.Controls.Add(Me.GB_Ausgabe)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.GB_Eingabedaten)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "SunRiseSet"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SunRiseSet"
        Me.GB_Eingabedaten.ResumeLayout(False)
        Me.GB_Eingabedaten.PerformLayout()
        Me.GB_Ausgabe.ResumeLayout(False)
        Me.GB_Ausgabe.PerformLayout()
        Me.GB_Header.ResumeLayout(False)
        CType(Me.PB_Pfeil2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GB_Eingabedaten As System.Windows.Forms.GroupBox
    Friend WithEvents L_Grad As System.Windows.Forms.Label
    Friend WithEvents L_GeoB As System.Windows.Forms.Label
    Friend WithEvents L_GeoL As System.Windows.Forms.Label
    Friend WithEvents L_Minuten As System.Windows.Forms.Label
    Friend WithEvents CB_OestlL As System.Windows.Forms.CheckBox
    Friend WithEvents CB_WestlL As System.Windows.Forms.CheckBox
    Friend WithEvents TB_InpMinL As System.Windows.Forms.TextBox
    Friend WithEvents TB_InpMinB As System.Windows.Forms.TextBox
    Friend WithEvents TB_InpGradL As System.Windows.Forms.TextBox
    Friend WithEvents TB_InpGradB As System.Windows.Forms.TextBox
    Friend WithEvents CB_SuedlB As System.Windows.Forms.CheckBox
    Friend WithEvents CB_NoerdlB As System.Windows.Forms.CheckBox
    Friend WithEvents L_Status As System.Windows.Forms.Label
    Friend WithEvents TB_SoAufg As System.Windows.Forms.TextBox
    Friend WithEvents TB_SoUnterg As System.Windows.Forms.TextBox
    Friend WithEvents GB_Ausgabe As System.Windows.Forms.GroupBox
    Friend WithEvents L_SonnUnterg As System.Windows.Forms.Label
    Friend WithEvents L_SonnAufg As System.Windows.Forms.Label
    Friend WithEvents L_Datum As System.Windows.Forms.Label
    Friend WithEvents TB_InpDatum As System.Windows.Forms.TextBox
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents LB_Zeitzonen As System.Windows.Forms.ListBox
    Friend WithEvents L_Zeitzonen As System.Windows.Forms.Label
    Friend WithEvents CB_Sommerzeit As System.Windows.Forms.CheckBox
    Friend WithEvents L_UTC2 As System.Windows.Forms.Label
    Friend WithEvents L_UTC1 As System.Windows.Forms.Label
    Friend WithEvents L_Ausgabe As System.Windows.Forms.Label
    Friend WithEvents PB_Pfeil2 As System.Windows.Forms.PictureBox
End Class

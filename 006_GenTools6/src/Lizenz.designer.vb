<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lizenz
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
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.RT_LizenzText = New System.Windows.Forms.RichTextBox
        Me.GB_Header.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.Location = New System.Drawing.Point(16, 12)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(604, 48)
        Me.GB_Header.TabIndex = 1
        Me.GB_Header.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.AutoSize = True
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(138, 16)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(328, 24)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Nutzungsbedingungen für GenTools6"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RT_LizenzText
        '
        Me.RT_LizenzText.BackColor = System.Drawing.Color.MistyRose
        Me.RT_LizenzText.Cursor = System.Windows.Forms.Cursors.Default
        Me.RT_LizenzText.Location = New System.Drawing.Point(16, 80)
        Me.RT_LizenzText.Name = "RT_LizenzText"
        Me.RT_LizenzText.ReadOnly = True
        Me.RT_LizenzText.Size = New System.Drawing.Size(604, 211)
        Me.RT_LizenzText.TabIndex = 0
        Me.RT_LizenzText.Text = ""
        '
        'Lizenz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(635, 306)
        Me.Controls.Add(Me.RT_LizenzText)
        Me.Controls.Add(Me.GB_Header)
        Me.Location = New System.Drawing.Point(0, 55)
        Me.Name = "Lizenz"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lizenz"
        Me.GB_Header.ResumeLayout(False)
        Me.GB_Header.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents L_Header As System.Windows.Forms.Label
    Friend WithEvents RT_LizenzText As System.Windows.Forms.RichTextBox
End Class

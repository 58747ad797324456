<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReadMe
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'UserForm überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RT_ReadmeText = New System.Windows.Forms.RichTextBox
        Me.GB_Header = New System.Windows.Forms.GroupBox
        Me.L_Header = New System.Windows.Forms.Label
        Me.GB_Header.SuspendLayout()
        Me.SuspendLayout()
        '
        'RT_ReadmeText
        '
        Me.RT_ReadmeText.BackColor = System.Drawing.Color.MintCream
        Me.RT_ReadmeText.Cursor = System.Windows.Forms.Cursors.Default
        Me.RT_ReadmeText.Location = New System.Drawing.Point(16, 80)
        Me.RT_ReadmeText.Name = "RT_ReadmeText"
        Me.RT_ReadmeText.ReadOnly = True
        Me.RT_ReadmeText.Size = New System.Drawing.Size(604, 211)
        Me.RT_ReadmeText.TabIndex = 1
        Me.RT_ReadmeText.Text = ""
        '
        'GB_Header
        '
        Me.GB_Header.Controls.Add(Me.L_Header)
        Me.GB_Header.Location = New System.Drawing.Point(16, 12)
        Me.GB_Header.Name = "GB_Header"
        Me.GB_Header.Size = New System.Drawing.Size(604, 48)
        Me.GB_Header.TabIndex = 0
        Me.GB_Header.TabStop = False
        '
        'L_Header
        '
        Me.L_Header.AutoSize = True
        Me.L_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Header.Location = New System.Drawing.Point(185, 16)
        Me.L_Header.Name = "L_Header"
        Me.L_Header.Size = New System.Drawing.Size(228, 24)
        Me.L_Header.TabIndex = 0
        Me.L_Header.Text = "Readme-Datei GenTools6"
        Me.L_Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReadMe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(637, 308)
        Me.Controls.Add(Me.RT_ReadmeText)
        Me.Controls.Add(Me.GB_Header)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(0, 55)
        Me.MaximizeBox = False
        Me.Name = "ReadMe"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Readme"
        Me.GB_Header.ResumeLayout(False)
        Me.GB_Header.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RT_ReadmeText As System.Windows.Forms.RichTextBox
    Friend WithEvents GB_Header As System.Windows.Forms.GroupBox
    Friend WithEvents L_Header As System.Windows.Forms.Label
End Class

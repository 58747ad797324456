<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartProc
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
        Me.ProgBar = New System.Windows.Forms.ProgressBar()
        Me.LB_Progress = New System.Windows.Forms.Label()
        Me.L_ModName = New System.Windows.Forms.Label()
        Me.PB_GenTools6 = New System.Windows.Forms.PictureBox()
        CType(Me.PB_GenTools6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProgBar
        '
        Me.ProgBar.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ProgBar.ForeColor = System.Drawing.Color.Lime
        Me.ProgBar.Location = New System.Drawing.Point(12, 139)
        Me.ProgBar.Margin = New System.Windows.Forms.Padding(2)
        Me.ProgBar.Name = "ProgBar"
        Me.ProgBar.Size = New System.Drawing.Size(232, 16)
        Me.ProgBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgBar.TabIndex = 4
        Me.ProgBar.UseWaitCursor = True
        '
        'LB_Progress
        '
        Me.LB_Progress.AutoSize = True
        Me.LB_Progress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Progress.Location = New System.Drawing.Point(11, 168)
        Me.LB_Progress.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LB_Progress.Name = "LB_Progress"
        Me.LB_Progress.Size = New System.Drawing.Size(37, 15)
        Me.LB_Progress.TabIndex = 5
        Me.LB_Progress.Text = "Progr"
        Me.LB_Progress.UseWaitCursor = True
        '
        'L_ModName
        '
        Me.L_ModName.AutoSize = True
        Me.L_ModName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_ModName.Location = New System.Drawing.Point(12, 94)
        Me.L_ModName.Name = "L_ModName"
        Me.L_ModName.Size = New System.Drawing.Size(52, 16)
        Me.L_ModName.TabIndex = 8
        Me.L_ModName.Text = "RRRR"
        Me.L_ModName.UseWaitCursor = True
        '
        'PB_GenTools6
        '
        Me.PB_GenTools6.Image = My.Resources.Resources.GenTools6
        Me.PB_GenTools6.InitialImage = My.Resources.Resources.GenTools6
        Me.PB_GenTools6.Location = New System.Drawing.Point(12, 12)
        Me.PB_GenTools6.Name = "PB_GenTools6"
        Me.PB_GenTools6.Size = New System.Drawing.Size(232, 67)
        Me.PB_GenTools6.TabIndex = 9
        Me.PB_GenTools6.TabStop = False
        Me.PB_GenTools6.UseWaitCursor = True
        '
        'StartProc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(257, 196)
        Me.Controls.Add(Me.PB_GenTools6)
        Me.Controls.Add(Me.L_ModName)
        Me.Controls.Add(Me.LB_Progress)
        Me.Controls.Add(Me.ProgBar)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "StartProc"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "StartProc"
        Me.UseWaitCursor = True
        CType(Me.PB_GenTools6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents LB_Progress As System.Windows.Forms.Label
    Friend WithEvents L_ModName As System.Windows.Forms.Label
    Friend WithEvents PB_GenTools6 As System.Windows.Forms.PictureBox
End Class

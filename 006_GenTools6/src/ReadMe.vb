''' <summary>
''' Shows the program's read-me text in a rich text box. Load builds the title and header from
''' constants and myApplicationDatas(6), then loads ReadMeFileName, and Shown only sets the box's
''' background color.
''' </summary>
Public Class ReadMe
    Public Readonly ReadMeVers As String = "1.00"

    Private Sub Readme_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = RM_FormId & myApplicationDatas(6) & " " & RM_ReadMe & " V" & _
            ReadMeVers
        Icon = My.Resources.Wappen
        L_Header.Text = RM_Header & myApplicationDatas(6)
        RT_ReadmeText.LoadFile(ReadMeFileName)
    End Sub

    Private Sub ReadMe_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        RT_ReadmeText.BackColor = ReadmeBoxColor
    End Sub

End Class

' Form showing the license text: loading sets title, icon and fills the rich text box from the
' license file; once shown, it sets the header label and box color.
Imports GenTools6.M0Common
Imports GenTools6.M0Strings
Public Class Lizenz
    Public ReadOnly LizenzVers As String = "2.00"

    Private Sub Lizenz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = LZ_FormId & M0Common.myApplicationDatas(6) & " " & M0Strings.LZ_LizBed & "V" & LizenzVers
        Me.Icon = My.Resources.Wappen
        ' LoadFile with only a path reads the file as RTF, so the license file must exist and be
        ' valid RTF.
        RT_LizenzText.LoadFile(M0Common.LizenzFileName)
    End Sub

    Private Sub Lizenz_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        L_Header.Text = M0Strings.LZ_LizBed + M0Common.myApplicationDatas(6)
        RT_LizenzText.BackColor = M0Common.LizenzBoxColor
    End Sub

End Class

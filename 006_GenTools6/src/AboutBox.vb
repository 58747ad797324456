' Fills an about dialog from the assembly's metadata and resource strings when it loads, titles it
' with the application title plus a version string, and closes the form from an OK button handler.
Imports System.IO

Public NotInheritable Class AboutBox
    ''' <summary>
    ''' This field is never displayed here, because both version texts on the form come from
    ''' GT_Version instead.
    ''' </summary>
    Public ReadOnly AboutVers As String = "1.10"

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim ApplicationTitle As String
        ' An empty Title attribute falls back to the assembly name with its extension stripped.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' The chosen title is the only argument passed to the UG_Ueber format string.
        Me.Text = String.Format(M0Strings.UG_Ueber, ApplicationTitle) & " " & M0Common.GT_Version()
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.GTVersion.Text = String.Format(M0Strings.UG_Version, M0Common.GT_Version())
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
        Me.Icon = My.Resources.Resources.Wappen
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

End Class

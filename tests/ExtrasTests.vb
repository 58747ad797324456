Imports GenTools6

''' <summary>Extra menu and the coat-of-arms hint of the main window.</summary>
Public Class ExtrasTests
    Inherits WindowTests

    <Fact>
    Public Sub AboutBox_ShowsProductAndVersion()
        Dim W = Open(Of AboutBox)(Function(M) M.M_ABout)
        ' Product name, version label and window title must all agree on version 6.10.
        Assert.Equal("GenTools6", W.LabelProductName.Text)
        Assert.Equal("Version: 6.10", W.GTVersion.Text)
        Assert.Equal("Über GenTools6 6.10", W.Text)
    End Sub

    <Fact>
    Public Sub ReadMeAndLizenz_ShowTheirFiles()
        Dim R = Open(Of ReadMe)(Function(M) M.M_ReadMe)
        ' Only the opening words of each rich-text box are checked, enough to show that the right
        ' file was loaded.
        Assert.StartsWith("GenTools6 - Lies mich", R.RT_ReadmeText.Text)
        Dim L = Open(Of Lizenz)(Function(M) M.M_Lizenz)
        Assert.StartsWith("Lizenzbedingungen für GenTools6", L.RT_LizenzText.Text)
    End Sub

    <Fact>
    Public Sub Options_FlipSettingAndGlobal_KeptAfterSaveAndReload()
        Dim W = Open(Of Options)(Function(M) M.M_Options)
        Assert.True(W.CB_BeepOn.Checked)
        ' OnClick is raised directly to toggle the box as a click would, and the module flag must
        ' follow at once.
        Raise(W.CB_BeepOn, "OnClick", EventArgs.Empty)
        Try
            Assert.False(M0Common.BeepOn)
            ' What the program's shutdown saves is read at the next start.
            GenTools6.My.Settings.Save()
            GenTools6.My.Settings.Reload()
            Assert.False(GenTools6.My.Settings.BeepOnOff)
            Assert.Equal(M0Common.StdrdPage, GenTools6.My.Settings.UrlHTML)
        Finally
            ' Clicking again and saving restores the beep setting even when an assertion fails, so
            ' later tests and runs start with it on.
            Raise(W.CB_BeepOn, "OnClick", EventArgs.Empty)
            GenTools6.My.Settings.Save()
        End Try
        Assert.True(M0Common.BeepOn)
    End Sub

    <Fact>
    Public Sub SysParams_ShowsPlatformAndVersion()
        Dim W = Open(Of SysParams)(Function(M) M.M_SysParams)
        ' The platform field must equal the runtime's own value, so the check holds on any host.
        Assert.Equal(Environment.OSVersion.Platform.ToString(), W.TB_PlatForm.Text)
        Assert.Equal("6.10", W.TB_Out7.Text)
        Assert.Equal("GenTools6", W.TB_Out6.Text)
    End Sub

    <Fact>
    Public Sub MainForm_CoatOfArmsHint_AppearsAndClears()
        Dim M = MainWindow()
        ' Hovering writes the hint into the main window's status strip; leaving must empty it
        ' again.
        Raise(M.PB_Wappen, "OnMouseHover", EventArgs.Empty)
        Assert.Equal(M0Strings.Hint_Main_Wappen, M.ToolStripStatTxt.Text)
        Raise(M.PB_Wappen, "OnMouseLeave", EventArgs.Empty)
        Assert.Equal("", M.ToolStripStatTxt.Text)
    End Sub

End Class

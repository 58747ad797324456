''' <summary>
''' Starting the main window must leave the font check passing, show seven top-level menus with
''' these German captions, and display version 6.10.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_ChecksPass_MainWindowShowsSevenMenusWithCaptions()
        Dim M = MainWindow()
        Assert.True(GenTools6.M0Common.NormalFont)
        Assert.Equal({"Kalender", "Kalend.-Umr.", "Feste", "Berechnungen", "Wissen", "Heilige", "Extra"},
                     M.MainMenu.MenuItems.Cast(Of MenuItem)().Select(Function(I) I.Text).ToArray())
        Assert.Equal("6.10", M.L_Version.Text)
    End Sub

End Class

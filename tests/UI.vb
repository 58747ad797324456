Imports System.Globalization
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Drives the program as its user does: the start checks and the main window as StartProc joins
''' them, menu items clicked, keys pressed in a control, the result read back from the window.
''' </summary>
Public Module UI

    Private Main As GenTools6.MainForm

    ''' <summary>The main window, after GenToolsInit has run in the output folder.</summary>
    Public Function MainWindow() As GenTools6.MainForm
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Thread.CurrentThread.CurrentUICulture = New CultureInfo("de-DE")
        If Main Is Nothing Then
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
            GenTools6.M0GTInit.GenToolsInit()
            Main = New GenTools6.MainForm
            Main.Show()
            Application.DoEvents()
        End If
        Return Main
    End Function

    ''' <summary>Clicks a menu item of the main window and returns the window it opened.</summary>
    Public Function Open(Of T As Form)(Item As Func(Of GenTools6.MainForm, MenuItem)) As T
        Dim before = Application.OpenForms.OfType(Of T)().ToList()
        Item(MainWindow()).PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Except(before).Single()
    End Function

    ''' <summary>Types text into a control and presses a key in it (down, press, up).</summary>
    Public Sub Type(Ctrl As Control, Text As String, Optional Key As Keys = Keys.Enter)
        Ctrl.Focus()
        Ctrl.Text = Text
        Press(Ctrl, Key)
    End Sub

    Public Sub Press(Ctrl As Control, Key As Keys)
        Raise(Ctrl, "OnKeyDown", New KeyEventArgs(Key))
        If Key = Keys.Enter Then Raise(Ctrl, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Raise(Ctrl, "OnKeyUp", New KeyEventArgs(Key))
        Application.DoEvents()
    End Sub

    ''' <summary>Calls a protected On… method of a control, which raises its event.</summary>
    Public Sub Raise(Ctrl As Object, Method As String, Args As EventArgs)
        Ctrl.GetType().GetMethod(Method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public,
                                 Nothing, {Args.GetType()}, Nothing).Invoke(Ctrl, {Args})
    End Sub

    ''' <summary>Closes every window but the main one.</summary>
    Public Sub CloseOthers()
        For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If F IsNot Main Then F.Dispose()
        Next
        Application.DoEvents()
    End Sub

End Module

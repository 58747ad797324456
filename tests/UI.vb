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

    ''' <summary>
    ''' Points a window's private drawing surface (a Graphics field that the window takes from
    ''' CreateGraphics) at a blank bitmap, so that what it draws next can be read.
    ''' </summary>
    Public Function DrawInto(F As Form, Field As String, Width As Integer, Height As Integer) As Drawing.Bitmap
        Dim Bmp As New Drawing.Bitmap(Width, Height)
        F.GetType().GetField(Field, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(F, Drawing.Graphics.FromImage(Bmp))
        Return Bmp
    End Function

    ''' <summary>True when something dark (text, lines) was drawn inside the rectangle.</summary>
    Public Function Inked(Bmp As Drawing.Bitmap, X As Integer, Y As Integer, W As Integer, H As Integer) As Boolean
        For I = X To X + W - 1
            For J = Y To Y + H - 1
                If Bmp.GetPixel(I, J).GetBrightness() < 0.4 Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>The items of a list box as text.</summary>
    Public Function Lines(Box As ListBox) As String()
        Return Box.Items.Cast(Of Object)().Select(Function(I) I.ToString()).ToArray()
    End Function

    ''' <summary>Closes every window but the main one.</summary>
    Public Sub CloseOthers()
        For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If F IsNot Main Then F.Dispose()
        Next
        Application.DoEvents()
    End Sub

End Module

''' <summary>Base of the test classes that open windows: closes them after each test.</summary>
Public MustInherit Class WindowTests
    Implements IDisposable

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        CloseOthers()
    End Sub

End Class

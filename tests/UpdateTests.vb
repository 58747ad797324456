Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports GenTools6

''' <summary>
''' The update check at start, against the stand-in update server of stubs/ on 127.0.0.1, which
''' the program reaches as its web proxy (its own update URL stays as it is).
''' </summary>
Public Class UpdateTests
    Inherits WindowTests

    Private ReadOnly Server As Process

    Public Sub New()
        Dim Root = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
        Server = Process.Start(New ProcessStartInfo("python3", "stubs/update_server.py 0") With {
            .WorkingDirectory = Root, .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", CInt(Server.StandardOutput.ReadLine()))
    End Sub

    Public Overrides Sub Dispose()
        WebRequest.DefaultWebProxy = Nothing
        Server.Kill()
        MyBase.Dispose()
    End Sub

    <Fact>
    Public Sub DoLoGoodies_ReadsTheUpdateList()
        Dim D As New DownloadDLL.DownloadDLL.DoLoGoodies
        Assert.True(D.someToDo())
        Assert.Equal("GT6_Mitteilung.rtf", D.DownloadFileName())
        Assert.Equal("202612010800", D.JobsToDo_Date)
        Assert.Equal("6.1.0", D.GetGT6UpVersion())
        D.DelGT6DownLoc()
        Assert.False(Directory.Exists(D.DownLoc))
    End Sub

    ''' <summary>
    ''' Starts the program's start screen as the application does; a timer answers the modal
    ''' windows it opens, as the user would, and notes what it saw.
    ''' </summary>
    Private Function StartAndAnswer() As List(Of String)
        Dim Main = MainWindow()
        Dim Seen As New List(Of String)
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               For Each F In Application.OpenForms.Cast(Of Form)().ToList()
                                   Dim Msg = TryCast(F, NewMsgRTF)
                                   ' The box gets the default cursor once the message is loaded into it.
                                   If Msg IsNot Nothing AndAlso Msg.P_RTBox.Cursor Is Cursors.Default AndAlso Not Seen.Contains(Msg.P_RTBox.Text) Then
                                       Seen.Add(Msg.P_RTBox.Text)
                                       Msg.CB_UpDateMsg.Checked = True
                                       Msg.BN_Close.PerformClick()
                                   ElseIf TypeOf F Is MainForm AndAlso F IsNot Main AndAlso F.Visible Then
                                       Seen.Add("MainForm")
                                       F.Close()
                                   End If
                               Next
                           End Sub
        T.Start()
        Try
            Dim S As New StartProc
            S.Show()
        Catch ex As ObjectDisposedException
            ' StartProc disposes itself at the end of Load, once the main window is closed.
        Finally
            T.Stop()
        End Try
        Return Seen
    End Function

    <Fact>
    Public Sub StartOnline_ShowsTheMessageOnce_ThenTheMainWindow()
        Dim S = GenTools6.My.Settings
        S.GT6Online = True
        S.UpDateRTFMsg = True
        S.UpDateRTFDate = 0
        Try
            Assert.Equal({"Mitteilung zu GenTools6" & vbLf & vbLf & "Diese Mitteilung kommt vom Update-Server (hier: dem Stand-in aus stubs/).", "MainForm"},
                         StartAndAnswer().Select(Function(X) X.TrimEnd()).ToArray())
            ' "Don't show again" stored the time, which is later than the message's date.
            Assert.True(S.UpDateRTFDate > 202612010800L)
            Assert.Equal({"MainForm"}, StartAndAnswer())
        Finally
            S.GT6Online = False
            S.UpDateRTFDate = 0
            M0Common.GT6Online = False
        End Try
    End Sub

End Class

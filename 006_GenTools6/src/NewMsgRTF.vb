Imports DownloadDLL.DownloadDLL

''' <summary>
''' Shows the downloaded announcement. The Close button does nothing while a download is running.
''' </summary>
Public Class NewMsgRTF

  Public Readonly NewMsgRTFVers As String = "1.00"

  Private DownloadInProgress As Boolean

  WithEvents DLLDownObj As New DoLoGoodies

  Private Sub NewMsgRTF_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Application.DoEvents()
    DownloadInProgress = False
    DLLDownObj.someToDo()
  End Sub

  Private Sub DLLDownObj_FileDownloadSizeObtained(ByVal iFileSize As Long) Handles DLLDownObj.FileDownloadSizeObtained
    ProgBar.Value = 0
    ' Convert.ToInt32 throws OverflowException for sizes above Int32.MaxValue.
    ProgBar.Maximum = Convert.ToInt32(iFileSize)
  End Sub

  Private Sub DLLDownObj_FileDownloadComplete() Handles DLLDownObj.FileDownloadComplete
    ProgBar.Value = ProgBar.Maximum
    DownloadInProgress = False
  End Sub

  Private Sub DLLDownObj_FileDownloadFailed(ByVal ex As System.Exception) Handles DLLDownObj.FileDownloadFailed
    MessageBox.Show(U6_T4 + ex.Message, U6_T5, _
    MessageBoxButtons.OK, MessageBoxIcon.Error)
  End Sub

  Private Sub DLLDownObj_AmountDownloadedChanged(ByVal iNewProgress As Long) Handles DLLDownObj.AmountDownloadedChanged
    ' ProgressBar.Value throws unless the value lies within 0..Maximum, so the size event has to
    ' arrive first.
    ProgBar.Value = Convert.ToInt32(iNewProgress)
    LB_Progress.Text = DoLoGoodies.FormatFileSize(iNewProgress) + U6_T6 + _
      DoLoGoodies.FormatFileSize(ProgBar.Maximum) + U6_T7
    Application.DoEvents()

  End Sub

  Private Sub CB_UpDateMsg_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB_UpDateMsg.CheckedChanged
    Dim CurDate, DateKey As String
    ' Only checking stores a date. Unchecking leaves the stored value as it is.
    If CB_UpDateMsg.CheckState = CheckState.Checked Then

      CurDate = Now.ToString("u")
      'Miscrosoft benötigt wegen Kompatibilität für Linux einen anderen Zeitstring
      'für Windows ist "u" das richtige Format! DateKey ist der "sicherere" Teil des Strings, d.h. Jahr, Monat, Tag, Stunde, Minute
      'Sekunden lassen wir weg

      CurDate = Replace(CurDate, "-", "")
      CurDate = Replace(CurDate, ":", "")
      CurDate = Replace(CurDate, " ", "")

      ' "u" gives yyyy-MM-dd HH:mm:ssZ. Stripped, that is yyyyMMddHHmmssZ, and the first 12 digits
      ' keep yyyyMMddHHmm.
      DateKey = CurDate.Substring(0, 12)

      My.Settings.UpDateRTFDate = CLng(DateKey)

    End If
  End Sub

  Private Sub NewMsgRTF_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

    ' wir sind bereit, die Meldung runterzuladen ...

    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
 
    ' This is set before the download starts, so BN_Close ignores clicks until the completion
    ' event clears it.
    DownloadInProgress = True
    Application.DoEvents()

    If (Not DLLDownObj.DownloadFileWithProgress(DLLDownObj.UrlRoot + DLLDownObj.DownloadFileName(), _
                                                DLLDownObj.DownLoc + DLLDownObj.DownloadFileName())) Then
      ' On failure the form closes and the download location is removed. Exit Sub then skips
      ' LoadFile.
      Me.Close()
      DLLDownObj.DelGT6DownLoc()
      Exit Sub
    End If

    'D.h. die Meldung ist runtergeladen, also muss man nur noch die Flags setzen und dann geht es los ...

    My.Settings.UpDateRTFDate = 0
    My.Settings.UpDateRTFMsg = True
    UpDateMsgOn = True

    ' LoadFile with a path expects RTF content and throws ArgumentException for anything else.
    P_RTBox.LoadFile(DLLDownObj.DownLoc + DLLDownObj.DownloadFileName())

    Me.Cursor = System.Windows.Forms.Cursors.Default
    P_RTBox.Cursor = System.Windows.Forms.Cursors.Default


  End Sub

  Private Sub BN_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Close.Click
    If DownloadInProgress Then Exit Sub

    Me.Close()
    DLLDownObj.DelGT6DownLoc()
    Me.Dispose()


  End Sub
End Class

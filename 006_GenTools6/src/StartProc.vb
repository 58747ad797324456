Option Explicit On
Option Strict On
Imports DownloadDLL.DownloadDLL
Imports System.IO
''' <summary>
''' Acts as the start screen: when online, it reads a pending update job from the DoLoGoodies object
''' and picks an action by the job file's extension, then opens MainForm. The Load handler handles
''' RTF notices and HTML start-page changes on the spot. For an EXE update it only sets WhichUpDate
''' and leaves early, so the Shown handler runs the download with the progress bar and starts the
''' file. Every other Load path shows MainForm modally and disposes the form, so Shown continues
''' only when WhichUpDate is 3 or 8. The download events below drive ProgBar and LB_Progress while
''' DownloadFileWithProgress runs.
''' </summary>
Public Class StartProc
    ' 
    ' ------------------------------------------------------------------------
    ' ---------------------------------------------------------- StartProc ---
    ' ------------------------------------------------------------------------
    ' Der Start-Screen, der bei Programmstart geöffnet wird.
    ' 
    Public Shadows ReadOnly StartProcVers As String = "1.00"       'Die Versionsnummer des Moduls soll vorn stehen!
    ''' <summary>
    ''' WithEvents is what connects the four DLLDownObj_ handlers below to this object's download
    ''' events.
    ''' </summary>
    Private WithEvents DLLDownObj As New DownloadDLL.DownloadDLL.DoLoGoodies
    ''' <summary>
    ''' Set in Load and read in Shown: 0 means no EXE action, 3 means run an updater and wait for
    ''' it, and 8 means start the new setup and stop.
    ''' </summary>
    Private WhichUpDate As Short = 0                                                            'Zur Steuerung - Nach welcher Update-Art fragen wir
    ''' <summary>
    ''' Job date from the download object, compared against the dates stored in My.Settings to
    ''' decide whether a job is new.
    ''' </summary>
    Dim DateUpd As Long = 0                                                                     'Hier steht das Datum des Updates
    ''' <summary>
    ''' Current local time as a yyyyMMddHHmm number, written into My.Settings once a job has been
    ''' handled.
    ''' </summary>
    Dim DateToDay As Long                                                                       'Hier wird Jetzt gespeichert
    Private Sub StartProc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GenToolsInit()         'Globale Variablen für GT6 deklarieren und setzen - nicht bei Shown - da sonst labels root falsch!!
        Dim UpDateExtension, DateToDayString As String
        Dim CurrentDate As Date
        ' When offline, the whole update check is skipped and the code goes straight to MainForm.
        If GT6Online = False Then  'Ist das Programm Online?
        Else
            'Was immer in Sub Shown (dieses Proc mit dem Progress...) geschehen soll geht hier vorher
            UpDateExtension = ""
            CurrentDate = Now
            DateToDayString = ""
            ' The "u" pattern yields "yyyy-MM-dd HH:mm:ssZ". Removing the dashes, colons and space
            ' gives "yyyyMMddHHmmssZ", and the first 12 characters keep "yyyyMMddHHmm". Now is
            ' local time, and "u" only appends the Z without converting it.
            DateToDayString = CurrentDate.ToString("u")
            DateToDayString = Replace(DateToDayString, "-", "")
            DateToDayString = Replace(DateToDayString, ":", "")
            DateToDayString = Replace(DateToDayString, " ", "")
            DateToDay = CLng(DateToDayString.Substring(0, 12))
            Dim somestodo As Boolean = DLLDownObj.someToDo
            If somestodo Then   'Wir prüfen, was im Verzeichnis zu erledigen ist
                UpDateExtension = Path.GetExtension(DLLDownObj.DownloadFileName)
                ' CLng raises an exception if JobsToDo_Date is not numeric.
                DateUpd = CLng(DLLDownObj.JobsToDo_Date)
                Select Case UpDateExtension
                    Case Is = ".rtf"
                        If UpDateMsgOn = True Then
                            ' The RTF notice appears only if the stored RTF date is older than the
                            ' job date.
                            If My.Settings.UpDateRTFDate < DateUpd Then
                                Dim MesgRTF As New NewMsgRTF
                                MesgRTF.ShowDialog()
                            End If
                        End If
                    Case Is = ".exe"
                        If Path.GetFileNameWithoutExtension(DLLDownObj.DownloadFileName) = GT6_SetupFile Then
                            ' Both versions are compared as integers after the dots are removed.
                            ' For example, "6.05" becomes 605 and "6.04" becomes 604, so the
                            ' update is offered.
                            Dim GT6AktVers As String = Replace(GT_Version(), ".", "")
                            Dim GT6UpVers As String = Replace(DLLDownObj.GetGT6UpVersion(), ".", "")
                            If CInt(GT6UpVers) > CInt(GT6AktVers) Then
                                Dim ClickResult As DialogResult = MessageBox.Show(ControlChars.NewLine & "*********************************" & ControlChars.NewLine _
                                                              & "*    Die neue GenToools6-Version " & DLLDownObj.GetGT6UpVersion & "   *" & ControlChars.NewLine _
                                                              & "*    steht zum Download bereit.              *" & ControlChars.NewLine _
                                                              & "*********************************" & ControlChars.NewLine & ControlChars.NewLine _
                                                              & "Wollen Sie die neue Version herunterladen" & ControlChars.NewLine _
                                                              & "und installieren?", "                   Neue GenTools6-Version", MessageBoxButtons.YesNo, _
                                                              MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                If ClickResult = Windows.Forms.DialogResult.Yes Then
                                    WhichUpDate = 8
                                    ' Leaving Load here skips MainForm, so Shown performs the
                                    ' download and starts the setup.
                                    Exit Sub
                                End If
                            End If
                        Else
                            ' Any other EXE runs only once per newer job date. Shown stores
                            ' UpDateEXEDate after the process has finished.
                            If My.Settings.UpDateEXEDate < DateUpd Then
                                WhichUpDate = 3     'EXEs in beliebiger Reihenfolge auf Element 3
                                Exit Sub
                            End If
                        End If
                    Case Is = ".html"
                        If My.Settings.UpDateHTMLDate < DateUpd Then
                            ' If the job line is empty, StdrdPage is used as the start page.
                            ' Storing today's date stops the same job from being applied again.
                            If DLLDownObj.JobstodoLineToLastDot = "" Then
                                My.Settings.UpDateHTMLDate = DateToDay
                                My.Settings.UrlHTML = StdrdPage
                                HGSRECMD = StdrdPage
                            Else
                                My.Settings.UpDateHTMLDate = DateToDay
                                My.Settings.UrlHTML = DLLDownObj.JobstodoLineToLastDot
                                HGSRECMD = DLLDownObj.JobstodoLineToLastDot
                            End If
                        End If
                    Case Else
                        ' An unknown extension is only reported, and startup continues normally.
                        MsgBox("Aus 'StartProc': Datei-Suffix '" & UpDateExtension & "' in 'jobstodo' ist unbekannt!")
                End Select
            End If
            ' Only reached when Load did not exit early for an EXE update.
            DLLDownObj.DelGT6DownLoc()
        End If
        'Nächste Ebene aufrufen:
        Dim MainForm As New MainForm
        ' ShowDialog blocks until MainForm closes, and only then is the start screen disposed.
        MainForm.ShowDialog()
        Me.Dispose()
    End Sub
    Private Sub DLLDownObj_FileDownloadSizeObtained(ByVal iFileSize As Long) Handles DLLDownObj.FileDownloadSizeObtained
        ProgBar.Value = 0
        ' The maximum is set to the byte count, so the progress values can be assigned to ProgBar
        ' directly.
        ProgBar.Maximum = CInt(iFileSize)
    End Sub
    Private Sub DLLDownObj_FileDownloadComplete() Handles DLLDownObj.FileDownloadComplete
        ProgBar.Value = ProgBar.Maximum
    End Sub
    Private Sub DLLDownObj_FileDownloadFailed(ByVal ex As System.Exception) Handles DLLDownObj.FileDownloadFailed
        ' This only reports the error. The return value in Shown decides what happens next.
        MessageBox.Show(U6_T4 & ex.Message, U6_T5, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
    Private Sub DLLDownObj_AmountDownloadedChanged(ByVal iNewProgress As Long) Handles DLLDownObj.AmountDownloadedChanged
        'Dieser Event wird immer ausgelöst, wenn ein neues "Data-Chunk" vom Web empfangen wurde:
        ProgBar.Value = CInt(iNewProgress) 'Den Progressbar updaten
        ' Shows the downloaded amount and the total size, both formatted by FormatFileSize, joined
        ' by the U6_T6 and U6_T7 texts.
        LB_Progress.Text = DoLoGoodies.FormatFileSize(iNewProgress) & U6_T6 & DoLoGoodies.FormatFileSize(CLng(ProgBar.Maximum)) & U6_T7
        Application.DoEvents() 'Füren wichtige Hintergrund-Tasks aus - bleibt ständg statt
    End Sub
    Private Sub StartProc_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If IsDisposed Then Exit Sub 'Load hat MainForm schon gezeigt und den Start-Screen freigegeben
        ' Lets the form finish painting before the blocking download starts.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        L_ModName.Text = U6_T1 & DLLDownObj.DownloadFileName & ControlChars.NewLine & U6_T2
        ' Downloads from UrlRoot plus the file name into DownLoc. A False result means nothing was
        ' downloaded.
        If DLLDownObj.DownloadFileWithProgress(DLLDownObj.UrlRoot & DLLDownObj.DownloadFileName, DLLDownObj.DownLoc & DLLDownObj.DownloadFileName) = False Then           'Update durchführen, wenn nötig
            'Es lief nichts herunter, also alles OK, wir starten unser Prog
        Else ' Something to do
            If WhichUpDate = 3 Then 'wenn die Datei eine .exe ist, starte jetzt den EXE-Updater
                Me.Visible = False
                Dim oProcess As New Process
                oProcess = Process.Start(DLLDownObj.DownLoc & "\" & DLLDownObj.DownloadFileName)
                ' Waits for the updater to exit, then records today's date so this job counts as
                ' done.
                oProcess.WaitForExit()
                My.Settings.UpDateEXEDate = DateToDay
                oProcess.Close()
            ElseIf WhichUpDate = 8 Then 'Die neue GenTools6Version
                Me.Visible = False
                Dim oProcess As New Process
                oProcess = Process.Start(DLLDownObj.DownLoc & "\" & DLLDownObj.DownloadFileName)
                ' The setup is started without waiting. Disposing and exiting here skips both
                ' DelGT6DownLoc and MainForm, which leaves the downloaded setup file in place.
                oProcess.Close()
                Me.Dispose()
                Exit Sub
            End If
        End If
        ' The same closing sequence as in Load: clean up the download location, show MainForm
        ' modally, then dispose the start screen.
        DLLDownObj.DelGT6DownLoc()
        Dim MainForm As New MainForm
        MainForm.ShowDialog()
        Dispose()
    End Sub
End Class

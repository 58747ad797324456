Imports System.IO
Imports System.Net

''' <summary>
''' DoLoGoodies fetches control files from the fixed update root into a folder under the user's temp
''' directory. someToDo sets myLocDir and creates that folder, so call it before DownLoc,
''' GetGT6UpVersion or DelGT6DownLoc, which build their paths from myLocDir.
''' </summary>
Public Module DownloadDLL
    Public Class DoLoGoodies
		Public ReadOnly DownloadDLLVers As String = "2.10"
        ''' <summary>
        ''' Holds the first line of jobstodo_date.txt once someToDo has read it. LineOfjobstodo
        ''' holds the first line of jobstodo.txt.
        ''' </summary>
        Private jobstodoD As String = ""
        Private LineOfjobstodo As String = ""
        Private myLocDir As String = ""

        Private Const gentools6url As String = "http://updates.example/gt6_update/"
        ''' <summary>
        ''' gt6DownDir starts and ends with a backslash, so "temp + gt6DownDir + file name" needs no
        ''' extra separators.
        ''' </summary>
        Private Const gt6DownDir As String = "\gt6down\" : Private Const jobstodo As String = "jobstodo.txt" : Private Const jobstododate As String = "jobstodo_date.txt" : Private Const gt6UpVersion As String = "GT6UpVersion.txt"

        Public Event FileDownloadComplete()
        Public Event FileDownloadFailed(ByVal ex As Exception)
        Public Event AmountDownloadedChanged(ByVal iNewProgress As Long)
        Public Event FileDownloadSizeObtained(ByVal iFileSize As Long)

        ''' <summary>
        ''' Returns True only when the jobs file's first line is non-empty and the date line passes
        ''' all three checks. A failed first download returns the Boolean default False and leaves
        ''' the folder in place. Every other False path deletes the folder.
        ''' </summary>
        Public Function someToDo() As Boolean
            myLocDir = My.Computer.FileSystem.SpecialDirectories.Temp
            My.Computer.FileSystem.CreateDirectory(myLocDir + gt6DownDir)
            '1 Versuchen die jobstodo.txt-Datei herunter zuladen

            If (DownloadFile(gentools6url + jobstodo, myLocDir + "\gt6down\" + jobstodo)) Then
                '2 testen ob was drin steht
                Dim myFile As New StreamReader(myLocDir + "\gt6down\" + jobstodo)
                Dim myString As String = String.Empty
                myString = myFile.ReadLine
                ' A first line that is Nothing or "" means there is nothing to update.
                If (Not myString Is Nothing And Not myString = "") Then
                    LineOfjobstodo = myString
                Else
                    myFile.Close()
                    'Nix zum Updaten Aufrufprogramm kann beendet werden
                    GoTo Ende
                End If
                '3 jobstodo_date.txt-Datei herunter zuladen
                If (DownloadFile(gentools6url + jobstododate, myLocDir + "\gt6down\" + jobstododate)) Then
                    Dim myFileDate As New StreamReader(myLocDir + "\gt6down\" + jobstododate)
                    jobstodoD = myFileDate.ReadLine
                    myFile.Close()
                    myFileDate.Close()
                    ' The checks run in order: empty, then exactly 12 characters, then convertible
                    ' by CLng. For example, "123456789012" passes, while "12345678901A" fails only
                    ' at CLng.
                    If jobstodoD = "" Then
                        MsgBox("Datum der 'jobstodo.txt'-Datei" & vbCrLf & "wurde nicht angegeben!" & vbCrLf & "'jobstodo_date.txt'-Datei fehlt oder ist leer.", vbCritical, " >>> Achtung Systemadministrator <<<")
                    ElseIf jobstodoD.Length <> 12 Then
                        MsgBox("Datumsstring in der 'jobstodo_date.txt'-Datei" & vbCrLf & "'" & jobstodoD & "' hat nicht die richtige Länge." & vbCrLf & "Soll-Format: YYYYMMDDhhmm, 12 Zeichen!", vbCritical, " >>> Achtung Systemadministrator <<<")
                    Else
                        Try
                            Dim testLong As Long = CLng(jobstodoD)
                        Catch ex As Exception
                            MsgBox("Datumstring aus 'jobstodo_date.txt'-Datei" & vbCrLf & _
                                    "kann nicht in LongInteger gewandelt werden." & vbCrLf & _
                                    "Umzuwandelnder String = " & jobstodoD, vbCritical, " >>> Achtung Systemadministrator <<<")
                            GoTo Ende
                        End Try
                        ' On success the folder and both downloaded files are kept, so callers can
                        ' use them through DownLoc.
                        Return True
                    End If
                Else
                    myFile.Close()
                End If
' The GoTo statements jump here for an empty jobs line or a non-numeric date. Execution also falls
' through here after an empty or wrong-length date or a failed date download.
Ende:
				My.Computer.FileSystem.DeleteDirectory(myLocDir + gt6DownDir, FileIO.DeleteDirectoryOption.DeleteAllContents)
				Return False
            End If
        End Function

		Public ReadOnly Property JobsToDo_Date As String 
			Get
				Return jobstodoD
			End Get
		End Property

		Public ReadOnly Property UrlRoot As String 
			Get
				Return gentools6url
			End Get
		End Property

		Public ReadOnly Property DownLoc As String 
			Get
				' The result ends with a backslash, so callers can append a file name directly.
				Return myLocDir + gt6DownDir
			End Get
		End Property

        ''' <summary>
        ''' The existence check makes repeated calls harmless.
        ''' </summary>
        Public Sub DelGT6DownLoc()
            If Directory.Exists(myLocDir + gt6DownDir) Then
                My.Computer.FileSystem.DeleteDirectory(myLocDir + gt6DownDir, FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If
        End Sub

        ''' <summary>
        ''' Returns the text after the last "/": "a/b/c.zip" gives "c.zip". Without a slash,
        ''' LastIndexOf is -1 and Substring(0) returns the whole string. A Nothing URL throws, and
        ''' the catch returns it unchanged.
        ''' </summary>
        Public Function GetFileName(ByVal URL As String) As String
            Try
                Return (URL.Substring(URL.LastIndexOf("/") + 1))
            Catch ex As Exception
                Return URL
            End Try
        End Function

        ''' <summary>
        ''' Returns "" when the download fails or the first line is empty. In VB, Nothing = "" is
        ''' True, so an empty file also shows the message.
        ''' </summary>
        Public Function GetGT6UpVersion() As String
            If (DownloadFile(gentools6url + gt6UpVersion, myLocDir + "\gt6down\" + gt6UpVersion)) Then
                Dim myFile As New StreamReader(myLocDir + "\gt6down\" + gt6UpVersion)
                Dim myString As String = String.Empty
                myString = myFile.ReadLine
                If (Not myString = "") Then
                    myFile.Close()
                    Return myString
                Else
                    MsgBox("Version in 'GT6UpVersion.txt'-Datei" & vbCrLf & "wurde nicht angegeben!", vbCritical, " >>> Achtung Systemadministrator <<<")
                    myFile.Close()
                End If
            End If
            Return ""
        End Function

        Public Function DownloadFileName() As String
            Return LineOfjobstodo
        End Function

        ''' <summary>
        ''' Cuts at the last dot: "setup.v2.zip" gives "setup.v2". The line must contain a dot,
        ''' because otherwise Substring gets length -1 and throws.
        ''' </summary>
        Public Function JobstodoLineToLastDot() As String
            Return LineOfjobstodo.Substring(0, LineOfjobstodo.LastIndexOf("."))
        End Function

        ''' <summary>
        ''' This is a synchronous download. On failure it shows a message box and returns False
        ''' without raising FileDownloadFailed.
        ''' </summary>
        Public Function DownloadFile(ByVal URL As String, ByVal Location As String) As Boolean
            Try
                Dim objWC As New WebClient
                objWC.DownloadFile(URL, Location)
                RaiseEvent FileDownloadComplete()
                Return True

            Catch ex As Exception
                MsgBox("Es konnte keine Verbindungmit dem Server hergestellt werden.", vbCritical, "    GenTools6 meldet Fehler")
                Return False
            End Try

        End Function

        ''' <summary>
        ''' Streams the response into Location in chunks. It raises the size event once, then a
        ''' progress event after every read, then the complete event. Failure is reported only
        ''' through FileDownloadFailed.
        ''' </summary>
        Public Function DownloadFileWithProgress(ByVal URL As String, ByVal Location As String) As Boolean
            Dim SaveStream As FileStream = Nothing
            Dim objResp As WebResponse = Nothing
            Dim RespStream As Stream = Nothing
            Try
                ' The array has 257 elements, but each read requests at most 256 bytes.
                Dim Buffer(256) As Byte
                Dim BytesRead As Integer
                Dim BytesStored As Int32 = 0

                ' The target file is created before the request is sent, so a failed request
                ' leaves an empty or partial file behind.
                SaveStream = New FileStream(Location, FileMode.Create, FileAccess.Write)

                Dim objReq As WebRequest = WebRequest.Create(URL)
                objResp = objReq.GetResponse

                RaiseEvent FileDownloadSizeObtained(objResp.ContentLength)
                RespStream = objResp.GetResponseStream
                Do
                    BytesRead = RespStream.Read(Buffer, 0, 256)
                    SaveStream.Write(Buffer, 0, BytesRead)
                    BytesStored += BytesRead
                    ' Caps the reported amount at the announced length. With ContentLength 1000
                    ' and 1024 bytes stored, the event reports 1000.
                    If objResp.ContentLength < BytesStored Then
                        RaiseEvent AmountDownloadedChanged(objResp.ContentLength)
                    Else
                        RaiseEvent AmountDownloadedChanged(BytesStored)
                    End If

                Loop While Not BytesRead = 0

                RespStream.Close()
                SaveStream.Close()
                RaiseEvent FileDownloadComplete()

                Return True

            Catch ex As Exception
                ' Closes whichever streams were already opened, then hands the exception to
                ' listeners.
                If Not SaveStream Is Nothing Then
                    SaveStream.Close()
                    SaveStream = Nothing
                End If
                If Not RespStream Is Nothing Then
                    RespStream.Close()
                End If
                If Not objResp Is Nothing Then
                    objResp.Close()
                End If
                RaiseEvent FileDownloadFailed(ex)
                Return False

            End Try
        End Function


        ''' <summary>
        ''' Sizes under 1024 bytes print as whole bytes. Below 1000 KB the size is shown in KB,
        ''' below 1,000,000 KB in MB, and otherwise in GB, with the culture's "N" format. For
        ''' example, 1536 gives 1.50 KB, and 2,000,000 gives numKB 1953.125, which prints as 1.91
        ''' MB.
        ''' </summary>
        Public Shared Function FormatFileSize(ByVal Size As Long) As String
            Dim Result As String = "0"

            Try
                Dim KbSize As Integer = 1024
                Dim MbSize As Integer = (KbSize * KbSize)

                If Size < KbSize Then
                    Result = Size.ToString("D") & " Bytes"
                    Exit Try
                End If

                Dim numKB As Double = Size / KbSize
                If numKB < 1000 Then
                    Result = (Size / KbSize).ToString("N") & " KB"
                    Exit Try
                End If
                If numKB < 1000000 Then
                    Result = (Size / MbSize).ToString("N") & " MB"
                    Exit Try
                End If
                Result = (Size / MbSize / KbSize).ToString("N") & " GB"
            Catch ex As Exception
                ' If formatting throws, the plain number is returned without a unit.
                Result = Size.ToString
            End Try

            Return Result
        End Function
    End Class
End Module

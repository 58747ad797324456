' Runs the startup checks and applies the settings. GenToolsInit rejects unsupported platforms and
' screen DPI values, then checks that the help, readme, licence and library files exist. Only
' after that does it create the calendar object, through a separate method that is never inlined.
' It ends by loading the user settings and choosing menu and sheet fonts according to the DPI.
' Each failed check shows a message box and ends the program through one of the private
' terminators, so every later step can assume the earlier ones passed.
Imports System.Windows.Forms
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports System.Drawing
Imports System.Drawing.Graphics
Imports CalendarDLL.CalendarDLL
Imports Microsoft.VisualBasic

Public Module M0GTInit

    Public ReadOnly M0GTInitVers As String = "2.20"

    ''' <summary>
    ''' This object is created in GenToolsInit, after the file checks have run.
    ''' </summary>
    Friend DLLObj As Object

    ''' <summary>
    ''' NoInlining keeps the CalFunc reference inside this method, so its library is only resolved
    ''' when this method is compiled, which happens after the file checks. If it were inlined into
    ''' GenToolsInit, a missing library could fail before the check could show its message.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)> _
    Private Function CreateDLLObj() As Object
        Return New CalFunc
    End Function
    Public Sub GenToolsInit()

        Dim RegVers As Version = Environment.Version

        Dim SysVers As OperatingSystem = Environment.OSVersion
        Dim SysID As PlatformID = SysVers.Platform
        Dim SysVersion As Version = SysVers.Version
        Select Case SysID
            Case PlatformID.Win32S
            Case PlatformID.Win32Windows
            Case PlatformID.Win32NT
            Case PlatformID.WinCE
            Case Else
        End Select
        '
        ' ----------------------------------
        ' Nur für unterstützte Windows-Versionen
        ' ----------------------------------
        '
        Dim Maj As Integer = SysVersion.Major
        Dim MajR As Integer = SysVersion.MajorRevision
        Dim Min As Integer = SysVersion.Minor
        Dim MinR As Integer = SysVersion.MinorRevision
        Dim Build As Integer = SysVersion.Build
        Dim RT As Integer = SysVersion.Revision
        ' And binds tighter than Or, so each line is one accepted platform and version pair. Every
        ' Win32NT 6.x and every Unix (Mono) passes; anything else ends the program.
        If Not (SysID = PlatformID.Win32Windows And Maj = 4 And Min = 10 Or _
                SysID = PlatformID.Win32Windows And Maj = 4 And Min = 90 Or _
                SysID = PlatformID.Win32NT And Maj = 5 And Min = 0 Or _
                SysID = PlatformID.Win32NT And Maj = 5 And Min = 1 Or _
                SysID = PlatformID.Win32NT And Maj = 5 And Min = 2 Or _
                SysID = PlatformID.Win32NT And Maj = 6 Or _
                SysID = PlatformID.Unix) Then
            Call WrongSystemAndTerminate()
        End If
        '
        ' ----------------------------------
        ' Min 1024 x 768 DPI 96
        ' ----------------------------------
        '
        Dim MyScreen As System.Windows.Forms.Screen = My.Computer.Screen
        Dim MyRect As Rectangle = MyScreen.Bounds
        Dim MaxX As Short = CShort(MyRect.Width)
        Dim MaxY As Short = CShort(MyRect.Height)
        ' DPI comes from the Graphics of a throwaway button that is never shown; both are disposed
        ' right after reading.
        Dim TestButton As Control = New Button
        Dim TestGraphix As Graphics = TestButton.CreateGraphics
        Dim DpiX As Short = CShort(TestGraphix.DpiX)
        Dim DpiY As Short = CShort(TestGraphix.DpiY)
        TestGraphix.Dispose()
        TestButton.Dispose()
        ' Both flags are reset first and at most one becomes true. LargeFont later chooses between
        ' the two font sets.
        NormalFont = False
        LargeFont = False
        If DpiX = 96 And DpiY = 96 Then NormalFont = True
        If DpiX = 120 And DpiY = 120 Then LargeFont = True
        ' This runs before the general check, so an 800-pixel-wide screen with any DPI other than
        ' 96, 120×120 included, ends with the 800-specific message.
        If DpiX <> 96 And MaxX = 800 Then Call WrongDpI800(DpiX, DpiY)
        ' Only 96×96 and 120×120 get past this line, so from here on exactly one of NormalFont and
        ' LargeFont is true.
        If Not (DpiX = 96 And DpiY = 96 Or _
                  DpiX = 120 And DpiY = 120) _
                Then Call WrongDpI(DpiX, DpiY)
        '
        ' ----------------------------------
        '     GenTools-Dateien. Sind sie da?
        ' ----------------------------------
        '
        Dim HelpFileInfo As New FileInfo(HelpFileName) ' Hilfedatei
        Dim ReadMeFileInfo As New FileInfo(ReadMeFileName) ' ReadMe-Datei
        Dim LizenzFileInfo As New FileInfo(LizenzFileName) ' Lizenz-Datei
        '
        ' DLLs
        Dim AltDeuLexInfo As New FileInfo(AltDeuLexDLL)
        Dim CalendarInfo As New FileInfo(CalendarDLL)
        Dim HeiligeLexInfo As New FileInfo(HeiligeLexDLL)
        Dim HerrschLexInfo As New FileInfo(HerrschLexDLL)
        Dim LateinLexInfo As New FileInfo(LateinLexDLL)
        Dim LatGeoLexInfo As New FileInfo(LatGeoLexDLL)
        Dim MassGewLexInfo As New FileInfo(MassGewLexDLL)
        Dim DownloadInfo As New FileInfo(DownloadDLL)

        ' Files are checked in this fixed order. The first missing one is named and the program
        ' ends, so later missing files are not reported, and a relative name resolves against the
        ' current directory.
        If Not HelpFileInfo.Exists Then Call FileMissingErrorAndTerminate(HelpFileName)
        If Not ReadMeFileInfo.Exists Then Call FileMissingErrorAndTerminate(ReadMeFileName)
        If Not LizenzFileInfo.Exists Then Call FileMissingErrorAndTerminate(LizenzFileName)

        ' DLLs
        If Not AltDeuLexInfo.Exists Then Call FileMissingErrorAndTerminate(AltDeuLexDLL)
        If Not CalendarInfo.Exists Then Call FileMissingErrorAndTerminate(CalendarDLL)
        If Not HeiligeLexInfo.Exists Then Call FileMissingErrorAndTerminate(HeiligeLexDLL)
        If Not HerrschLexInfo.Exists Then Call FileMissingErrorAndTerminate(HerrschLexDLL)
        If Not LateinLexInfo.Exists Then Call FileMissingErrorAndTerminate(LateinLexDLL)
        If Not LatGeoLexInfo.Exists Then Call FileMissingErrorAndTerminate(LatGeoLexDLL)
        If Not MassGewLexInfo.Exists Then Call FileMissingErrorAndTerminate(MassGewLexDLL)
        If Not DownloadInfo.Exists Then Call FileMissingErrorAndTerminate(DownloadDLL)
        ' Created only after every library file was found; see CreateDLLObj.
        DLLObj = CreateDLLObj()
        '
        ' ---------------------------
        ' alle GenTools6-Einstellungen vornehmen
        ' ---------------------------
        '
        ShowHint = My.Settings.HintOnOff
        ' The stored hint setting is applied to MainForm's tooltip right away, besides being kept
        ' in ShowHint.
        MainForm.T_ToolTip.Active = ShowHint
        BeepOn = My.Settings.BeepOnOff
        UpDateMsgOn = My.Settings.UpDateRTFMsg
        HGSRECMD = My.Settings.UrlHTML
        GT6Online = My.Settings.GT6Online
        ' LargeFont (120 DPI) takes the L menu fonts, item spacing 4 and MoBlattFontNormB, and
        ' otherwise (96 DPI) the S fonts, spacing 8 and MoBlattFontNormS. Clone makes each global
        ' a separate Font instance from its original.
        If LargeFont Then
            MenuFontH = CType(LMenuFontH.Clone, Font)
            MenuFontS = CType(LMenuFontS.Clone, Font)
            MainMenuItemDist = 4
            theFont = MoBlattFontNormB.Clone
            Weltfont = WeltKalBFont.Clone
        Else
            MenuFontH = CType(SMenuFontH.Clone, Font)
            MenuFontS = CType(SMenuFontS.Clone, Font)
            MainMenuItemDist = 8
            theFont = MoBlattFontNormS.Clone
            Weltfont = WeltKalBFont.Clone
        End If

    End Sub

    ''' <summary>
    ''' Puts the missing file's name between two message texts in a critical box, then End stops the
    ''' program as soon as the box is closed.
    ''' </summary>
    Private Sub FileMissingErrorAndTerminate(ByVal FName As String)
        Call MsgBox(GT_01 & vbCrLf & _
                    "     " & FName & vbCrLf & _
                    GT_02, _
                    MsgBoxStyle.Critical, _
                    GT_03)
        End
    End Sub
    ''' <summary>
    ''' Shown when the platform check fails; End terminates once the box is dismissed.
    ''' </summary>
    Private Sub WrongSystemAndTerminate()
        Call MsgBox(GT_18, _
                    MsgBoxStyle.Critical, _
                    GT_21)
        End
    End Sub
    ''' <summary>
    ''' Same pattern for a registry failure: a critical message, then End.
    ''' </summary>
    Private Sub RegistryErrorAndTeminate()
        Call MsgBox(GT_19, _
                    MsgBoxStyle.Critical, _
                    GT_22)
        End
    End Sub
    ''' <summary>
    ''' Builds the message from text pieces with the measured X and Y DPI inserted, then ends the
    ''' program.
    ''' </summary>
    Private Sub WrongDpI800(ByVal X As Short, ByVal Y As Short)
        Call MsgBox(GT_23 & X & GT_24 & vbCrLf & _
                    GT_25 & Y & GT_26, _
                    MsgBoxStyle.Critical, _
                    GT_27)
        End
    End Sub
    ''' <summary>
    ''' Same layout as WrongDpI800 with its own texts, used for any DPI pair other than 96×96 or
    ''' 120×120.
    ''' </summary>
    Private Sub WrongDpI(ByVal X As Short, ByVal Y As Short)
        Call MsgBox(GT_28 & X & GT_29 & vbCrLf & _
                    GT_30 & Y & GT_31, _
                    MsgBoxStyle.Critical, _
                    GT_32)
        End
    End Sub

End Module

''' <summary>
''' Shows program, assembly, Windows and runtime details in one form. On Load it sets the icon and
''' title and calls DoOutput, which fills the value text boxes from System.Environment and from the
''' M0Common arrays. Shown runs after Load and sets every label and group caption from the SP_
''' strings, so values are in place before the captions change.
''' </summary>
Public Class SysParams

    ''' <summary>
    ''' Appended to the title after " V", so the window reads SP_FormId followed by " V1.10".
    ''' </summary>
    Public SysParamsVers As String = "1.10"

    Private Sub SysParams_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.Wappen
        Me.Text = SP_FormId & " V" & SysParamsVers

        ' Values are filled during Load, before the form is visible; captions wait for Shown.
        DoOutput()

    End Sub

    '==================================================================================================
    Private Sub DoOutput()

        ' DoOutput reads Environment.OSVersion once and splits its Version object into separate
        ' fields for display.
        Dim v_Major As Integer
        Dim v_Minor As Integer
        Dim v_MinorR As Integer
        Dim v_MajorR As Integer
        Dim v_Build As Integer
        Dim v_revision As Integer
        Dim myCLRVersion As System.Version
        Dim myOSVersion As OperatingSystem
        Dim myPlatformT As System.PlatformID
        Dim myOSVers As Version
        Dim winV As Integer
        Dim SysWin64 As Boolean = False

        'Version der CLR bestimmen
        myCLRVersion = System.Environment.Version

        'Die OSVersion-Klasse anlegen 
        myOSVersion = System.Environment.OSVersion
        'die Referenz auf die PlatformID-Enumeration erfragen
        myPlatformT = myOSVersion.Platform
        'Das Versions-Objekt ausgeben 
        myOSVers = myOSVersion.Version

        'Ausgabe ===================================================
        TB_Out1.Text = M0Common.myApplicationDatas(1)
        TB_Out5.Text = M0Common.myApplicationDatas(4)
        TB_Out6.Text = M0Common.myApplicationDatas(6)
        TB_Out7.Text = M0Common.GT_Version
        TB_Out8.Text = M0Common.myApplicationDatas(8)
        ' The product entries are taken by index from the M0Common arrays and shown as stored,
        ' without conversion.
        TB_Out10.Text = M0Common.myAssemlyDatas(2)

        TB_WinVers.Text = myOSVersion.ToString
        TB_PlatForm.Text = myPlatformT.ToString
        'Umwandlung nach Integer
        winV = CInt(myPlatformT)

        'Einzelwerte ausgeben ======================================
        'Major-Version
        v_Major = myOSVers.Major
        'Major-Revision
        v_MajorR = myOSVers.MajorRevision
        'Minor-Version
        v_Minor = myOSVers.Minor
        'Minor-Revision
        v_MinorR = myOSVers.MinorRevision
        'Build-Nummer
        v_Build = myOSVers.Build
        'Revision
        v_revision = myOSVers.Revision

        TB_WinV.Text = winV.ToString
        TB_MajV.Text = v_Major.ToString
        TB_MinV.Text = v_Minor.ToString
        TB_Build.Text = v_Build.ToString
        TB_MajR.Text = v_MajorR.ToString
        TB_MinR.Text = v_MinorR.ToString
        TB_Rev.Text = v_revision.ToString

        ' Environment.Version is the version of the running common language runtime, not of this
        ' program.
        TB_RunVers.Text = myCLRVersion.ToString

    End Sub

    Private Sub SysParams_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        L_Header.Text = SP_Header
        GB_Path.Text = SP_Path
        GB_ProdInfos.Text = SP_ProdInfos
        GB_CompDaten.Text = SP_CompDaten

        L_PathExe.Text = SP_PathExe
        'Produktinformation
        L_Firmenname.Text = SP_FirmenName
        L_ProdName.Text = SP_ProdName
        L_Assembly.Text = SP_Assembly
        L_Culture.Text = SP_Culture
        'installierte Windows   
        L_Windows.Text = SP_Windows
        L_UnterVersion.Text = SP_UnterVersion
        L_RunVers.Text = SP_RunVers
        L_PVersion.Text = SP_PVersion
        L_Platform.Text = SP_PlatForm

        L_Major.Text = SP_Major
        L_Minor.Text = SP_Minor
        L_Build.Text = SP_Build
        L_Revision.Text = SP_Revision

        L_MajRev.Text = SP_MajRev
        L_MinRev.Text = SP_MinRev

    End Sub

End Class

' The main window of a Windows Forms application. On Load it fills an icon array and sets the
' images, version label and title. On Shown it replaces every menu caption and button text with
' strings defined outside this class. Each menu command then opens a new tool form, and each
' button hands a string to the shell. The top-level menu items are owner-drawn: MeasureItem sizes
' each one and DrawItem paints its background, an icon and its caption. DrawItem reads the icon
' array that Load fills, indexed by the item's position in the menu.
Option Strict On
#Region "Imports"

Imports System.Drawing
Imports System.Drawing.Drawing2D

#End Region

Public Class MainForm

#Region "Fields"
    ''' <summary>
    ''' Declared with upper bound 6, so it holds seven icons, indexes 0 to 6. DrawItem picks an
    ''' entry by the menu item's position, not by the item itself. Reordering the top-level menu in
    ''' the designer therefore changes which icon each item shows, and an eighth owner-drawn item
    ''' would index past the end.
    ''' </summary>
    Private IconsH(6) As Icon
    Private MenuBrush As Brush = New SolidBrush(Color.Black)

    Public ReadOnly MainFormVers As String = "1.40"

#End Region

#Region " Constructor "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region "Formload"

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each icon is built from a resource icon at the 16x16 size. The order of these seven
        ' lines is the order of the top-level menu positions, e.g. the item at position 2 is drawn
        ' with IconsH(2).
        IconsH(0) = New Icon(My.Resources._1_Ziff, 16, 16)
        IconsH(1) = New Icon(My.Resources._2_Ziff, 16, 16)
        IconsH(2) = New Icon(My.Resources._3_Ziff, 16, 16)
        IconsH(3) = New Icon(My.Resources._4_Ziff, 16, 16)
        IconsH(4) = New Icon(My.Resources._5_Ziff, 16, 16)
        IconsH(5) = New Icon(My.Resources._6_Ziff, 16, 16)
        IconsH(6) = New Icon(My.Resources._7_Ziff, 16, 16)

        PB_Wappen.Image = My.Resources.WappSchl
        PB_GenTools6.Image = My.Resources.GenTools6
        L_Version.Text = GT_Version()

        Me.Icon = My.Resources.Wappen
        Me.Text = GT_04


#Region "Korrektur der FontSize"

        ' With LargeFont set, the three link buttons move up 15 pixels while X stays the same,
        ' e.g. a button at Y = 300 ends at Y = 285. Location is a Point structure, so a new Point
        ' has to be assigned; changing Y on the returned copy would not move the control.
        If LargeFont Then
            BN_myHome.Location = New Point(BN_myHome.Location.X, BN_myHome.Location.Y - 15)
            BN_Email.Location = New Point(BN_Email.Location.X, BN_Email.Location.Y - 15)
            BN_Forum.Location = New Point(BN_Forum.Location.X, BN_Forum.Location.Y - 15)
        End If
#End Region

    End Sub

#End Region

#Region "BN clicks"

    ''' <summary>
    ''' Process.Start with a single string goes through the shell, so the program registered for
    ''' that string's kind of target opens, rather than a specific executable. The two handlers
    ''' below work the same way with their own strings.
    ''' </summary>
    Private Sub BN_Email_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Email.Click
        System.Diagnostics.Process.Start(HGSEmail)
    End Sub

    Private Sub BN_myHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_myHome.Click
        System.Diagnostics.Process.Start(HGSURL)
    End Sub

    Private Sub BN_forum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_Forum.Click
        System.Diagnostics.Process.Start(HGSRECMD)
    End Sub



#End Region

#Region " PictureBox MouseHover for ToolTips and Tutorials"
    ''' <summary>
    ''' The hint text and yellow background stay in the status strip until MouseLeave below clears
    ''' the text and restores the system Control colour. The two handlers must therefore be kept as
    ''' a pair.
    ''' </summary>
    Private Sub PB_Wappen_MouseHover1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PB_Wappen.MouseHover
        ToolStripStatTxt.Text = Hint_Main_Wappen
        ToolStripStatTxt.BackColor = Color.Yellow
    End Sub

    Private Sub PB_Wappen_MouseLeave1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PB_Wappen.MouseLeave
        ToolStripStatTxt.Text = ""
        ToolStripStatTxt.BackColor = SystemColors.Control
    End Sub

#End Region

#Region "MenüClicks"

#Region "M.Kal"

#End Region

#Region "M.Datumsumrechnung"


#Region "Datum Spez"

    ''' <summary>
    ''' Every menu handler from here down follows one pattern: create a new instance of a form and
    ''' call Show. Show is not modal, so the main window stays usable, and clicking the same command
    ''' twice opens two independent windows. No reference is kept here, so each window lives on its
    ''' own until the user closes it.
    ''' </summary>
    Private Sub M_Ostern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Ostern.Click
        Dim OF1 As New Osterdatum

        OF1.Show()

    End Sub

    Private Sub M_OrthoOstern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_OrthoOstern.Click
        Dim OF1 As New OrthoOstern

        OF1.Show()

    End Sub

    Private Sub M_Soundex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Soundex.Click
        Dim OF1 As New SoundexC

        OF1.Show()

    End Sub

    Private Sub M_Ramadan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Ramadan.Click
        Dim OF1 As New RamadanC

        OF1.Show()

    End Sub

    Private Sub M_Pessach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Pessach.Click

        Dim OF1 As New Pessach
        OF1.Show()

    End Sub

#End Region

#End Region

#Region "M. Berech"

    Private Sub M_KathJahr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_KathJahr.Click
        Dim OF1 As New KathJahrKal

        OF1.Show()

    End Sub

    Private Sub M_ProtJahr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_ProtJahr.Click
        Dim OF1 As New ProtJahrKal

        OF1.Show()

    End Sub

    Private Sub M_WetltKal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_WeltKal.Click
        Dim OF1 As New WeltJahrKal

        OF1.Show()

    End Sub

#Region "M Heiligen"

    Private Sub M_HeiligKal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_HeiligKal.Click
        Dim OF1 As New HeiligenKal

        OF1.Show()

    End Sub

    Private Sub M_HeiligSuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_HeiligSuch.Click
        Dim OF1 As New HeiligSrch

        OF1.Show()

    End Sub

#End Region

    Private Sub M_Herrscher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Herrscher.Click
        Dim OF1 As New Herrscher

        OF1.Show()

    End Sub
#End Region

#Region "M Wissen"

    Private Sub M_AltDeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_AltDeu.Click
        Dim OF1 As New AltDeu

        OF1.Show()

    End Sub

    Private Sub M_LateinLex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_LateinLex.Click
        Dim OF1 As New Latein

        OF1.Show()

    End Sub

    Private Sub M_LatGeo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_LatGeo.Click
        Dim OF1 As New LatOrte

        OF1.Show()

    End Sub

    Private Sub M_MassGew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_MassGew.Click
        Dim OF1 As New MassGew

        OF1.Show()
    End Sub


#End Region

#Region "M Kalender anzeigens"

    Private Sub M_MoBlattJul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_MoBlattJul.Click
        Dim OF1 As New JulianKalMon

        OF1.Show()

    End Sub

    Private Sub M_MoBlattFranz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_MoBlattFranz.Click
        Dim OF1 As New FRKKalMon

        OF1.Show()

    End Sub

    Private Sub M_MoBlattJued_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_MoBlattJued.Click
        Dim OF1 As New JuedKalMon

        OF1.Show()

    End Sub

    Private Sub M_MoBlattIslam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_MoBlattIslam.Click
        Dim OF1 As New IslamKalMon

        OF1.Show()
    End Sub

#End Region

#Region "M Datum umrechnen"

    Private Sub M_UmrJul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_UmrJul.Click
        Dim OF1 As New UmrJul

        OF1.Show()

    End Sub

    Private Sub M_UmrJued_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_UmrJued.Click
        Dim OF1 As New UmrJued

        OF1.Show()

    End Sub

    Private Sub M_UmrIslam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_UmrIslam.Click
        Dim OF1 As New UmrIslam

        OF1.Show()

    End Sub

    Private Sub M_UmrFRK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_UmrFRK.Click
        Dim OF1 As New UmrFRK

        OF1.Show()

    End Sub


#End Region

#Region "M_Berech"

    Private Sub M_RoemZahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_RoemZahl.Click
        Dim OF1 As New RoemZahl

        OF1.Show()

    End Sub

    Private Sub M_MeridianUmr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_MeridianUmr.Click
        Dim OF1 As New FerroGreenw

        OF1.Show()
    End Sub

    Private Sub M_SunRiseSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_SunRiseSet.Click
        Dim OF1 As New SunRiseSet

        OF1.Show()
    End Sub

    Private Sub M_MondPhasen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_MondPhasen.Click
        Dim OF1 As New MondPhasen

        OF1.Show()

    End Sub

#End Region

#Region "M_Berech Datumsberechnungen"
    Private Sub M_DatumRueck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_DatumRueck.Click
        Dim OF1 As New DatumRueck

        OF1.Show()
    End Sub

    Private Sub M_DatPluMiTage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_DatPluMiTage.Click
        Dim OF1 As New DatPluMiTage

        OF1.Show()
    End Sub


    Private Sub M_TagesInfos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_TagesInfos.Click
        Dim OF1 As New TagesInfos

        OF1.Show()
    End Sub

    Private Sub M_MAKalender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_MAKalender.Click
        Dim OF1 As New MAKalender

        OF1.Show()
    End Sub


#End Region

#Region "M extra"

    Private Sub M_GenToolsDoku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_GenToolsDoku.Click
        ' Opens the help file named by HelpFileName, with this form as the parent of the help
        ' window.
        Help.ShowHelp(Me, HelpFileName)
    End Sub

    Private Sub M_ABout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_ABout.Click
        Dim OF1 As New AboutBox

        OF1.Show()

    End Sub

    Private Sub M_Options_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Options.Click
        Dim OF1 As New Options

        OF1.Show()

    End Sub

    Private Sub M_ReadMe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_ReadMe.Click
        Dim OF1 As New ReadMe

        OF1.Show()

    End Sub

    Private Sub M_Lizenz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Lizenz.Click
        Dim OF1 As New Lizenz

        OF1.Show()
    End Sub

    Private Sub M_SysParams_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_SysParams.Click
        Dim OF1 As New SysParams

        OF1.Show()

    End Sub


#End Region

#End Region

    ''' <summary>
    ''' Shown runs after Load, once the form is first displayed. Each caption set here overrides the
    ''' text given in the designer, one line per menu item and button. A menu item added in the
    ''' designer keeps its designer text unless a matching line is added here. The seven top-level
    ''' captions set first are also the texts that the owner-draw handlers below measure and paint.
    ''' </summary>
    Private Sub MainForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        M_MKalender.Text = MM_Kalender
        M_MDatumUmr.Text = MM_DatumUmr
        M_MDatSpez.Text = MM_DatSpez
        M_MBerech.Text = MM_Berech
        M_MWissen.Text = MM_Wissen
        M_MHeilige.Text = MM_Heilige
        M_MExtra.Text = MM_Extra

        M_WeltKal.Text = MM_WeltKal
        M_KathJahr.Text = MM_KathJahr
        M_ProtJahr.Text = MM_ProtJahr

        M_MoBlattJul.Text = MM_MoBlattJul
        M_MoBlattJued.Text = MM_MoBlattJued
        M_MoBlattIslam.Text = MM_MoBlattIslam
        M_MoBlattFranz.Text = MM_MoBlattFranz

        M_UmrJul.Text = MM_UmrJul
        M_UmrJued.Text = MM_UmrJued
        M_UmrIslam.Text = MM_UmrIslam
        M_UmrFRK.Text = MM_UmrFRK

        M_Ostern.Text = MM_Ostern
        M_OrthoOstern.Text = MM_OrthoOstern
        M_Pessach.Text = MM_Pessach
        M_Ramadan.Text = MM_Ramadan

        M_DatumRueck.Text = MM_DatumRueck
        M_DatPluMiTage.Text = MM_DatPluMiTage
        M_TagesInfos.Text = MM_TagesInfos
        M_MAKalender.Text = MM_MAKalender

        M_MassGew.Text = MM_MassGew
        M_MeridianUmr.Text = MM_MeridianUmr
        M_RoemZahl.Text = MM_RoemZahl
        M_MondPhasen.Text = MM_MondPhasen
        M_SunRiseSet.Text = MM_SunSetRise
        M_Soundex.Text = MM_Soundex

        M_AltDeu.Text = MM_AltDeu
        M_LateinLex.Text = MM_LateinLex
        M_LatGeo.Text = MM_LatGeo
        M_Herrscher.Text = MM_Herrscher

        M_HeiligKal.Text = MM_HeiligKal
        M_HeiligSuch.Text = MM_HeiligSuch

        M_ABout.Text = MM_About
        M_GenToolsDoku.Text = MM_GenToolsDoku
        M_ReadMe.Text = MM_ReadMe
        M_Lizenz.Text = MM_Lizenz
        M_Options.Text = MM_Optionen
        M_SysParams.Text = MM_SysParams

        BN_myHome.Text = myPage
        BN_Email.Text = myEmail
        BN_Forum.Text = myStdrdPage

    End Sub

#Region "Custom Draw MenuItems"
    ''' <summary>
    ''' Handles the seven top-level items that carry the IconsH images. DrawBackground paints the
    ''' normal or highlighted background for the item's state. The icon goes at the left edge, 2
    ''' pixels down, and the caption starts 14 pixels from the left edge. The caption is drawn in
    ''' MenuFontH with a new brush in e.ForeColor, so a selected item's text follows the state
    ''' colour the event supplies. The caption is read from the sender, so one handler serves all
    ''' seven items.
    ''' </summary>
    Private Sub M_MKalender_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles M_MKalender.DrawItem, _
M_MBerech.DrawItem, M_MExtra.DrawItem, M_MDatSpez.DrawItem, M_MDatumUmr.DrawItem, M_MWissen.DrawItem, M_MHeilige.DrawItem

        e.DrawBackground()
        e.Graphics.DrawIcon(IconsH(e.Index), e.Bounds.X, e.Bounds.Y + 2)
        e.Graphics.DrawString(CType(sender, MenuItem).Text, MenuFontH, New SolidBrush(e.ForeColor), e.Bounds.Left + 14, e.Bounds.Y + 2)

    End Sub

    ''' <summary>
    ''' Every top-level item gets a fixed height of 40. The width is the caption's measured width in
    ''' MenuFontH, the same font DrawItem uses, plus 6, converted to Integer, plus MainMenuItemDist.
    ''' CType from Single to Integer rounds rather than truncates. For example, a caption measuring
    ''' 52.4 pixels gives 58.4, rounded to 58, and with a MainMenuItemDist of 20 the item is 78
    ''' pixels wide.
    ''' </summary>
    Private Sub M_MKalender_MeasureItem(ByVal sender As Object, ByVal e As System.Windows.Forms.MeasureItemEventArgs) Handles M_MKalender.MeasureItem, _
    M_MBerech.MeasureItem, M_MExtra.MeasureItem, M_MDatSpez.MeasureItem, M_MDatumUmr.MeasureItem, M_MWissen.MeasureItem, M_MHeilige.MeasureItem
        e.ItemHeight = 40
        e.ItemWidth = CType(e.Graphics.MeasureString(CType(sender, MenuItem).Text, MenuFontH).Width + 6, Integer) + MainMenuItemDist

    End Sub
#End Region

End Class

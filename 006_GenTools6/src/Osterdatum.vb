Public Class Osterdatum

    Public ReadOnly OsterDatumVers As String = "1.10"

    ''' <summary>
    ''' Held as Object, so JuGrOstern is bound late; a wrong name or signature only fails at run
    ''' time.
    ''' </summary>
    Dim DLLObj As Object = New CalendarDLL.CalendarDLL.CalFunc

    '************************************************************
    '*
    '*  Form:         Osterdatum
    '*
    '*  Description:  Datumsberechnung des Ostersonntag
    '*                für Julianischen- und Gregorianischen 
    '*                Kalender.
    '*
    '*  Changes:   Current version see top
    '*
    '*  Date       Reason
    '*  09-Feb-04  Initial release.
    '*  10-Feb-04  Complete MultiLanguage.
    '*  13-Apr-05  Using CalendarDLL.
    '*  03-Sep-05  Adaption to new DLL version.
    '*  15-Nov-05  Error in <CalcAndOut> corrected.
    '*  30-Nov-05  TxtBox(es) with ReadOnly=True never get
    '*             focus. This does NOT depend on TabIndex
    '*             or TabStop property!
    '*  27-Mar-06  Adaption to VB.Net2.0
    '*  01-Sep-06  Added RefChanges.
    '*  30-Jul-09  Version check of CalendarDLL.
    '*  30-Apr-12  Moved RefChanges into History.txt.
    ' 
    '************************************************************

    Dim JahrIO As Boolean
    Dim JahrIn As Short

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Osterdatum_KeyPress(ByVal sender As Object, _
      ByVal e As System.Windows.Forms.KeyPressEventArgs) _
      Handles MyBase.KeyPress

        'Prevents beep on pressing Enter key.

        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' KeyPreview lets the form see Enter first; it is swallowed only when BeepOn is off.
            If Not BeepOn Then e.Handled = True
            ' No Beep.
        End If

    End Sub

    Private Sub Osterdatum_Load(ByVal sender As System.Object, _
      ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Wappen
        Me.Text = OD_FormId & " V" & OsterDatumVers
        L_Header.Text = OD_Header

        ' Initial JahrIn:
        JahrIn = DateTime.Today.Year
        TB_JahrInp.Text = JahrIn.ToString
        JahrIO = True

        CalcAndOut()

    End Sub

    Private Sub TB_JahrInp_KeyUp _
       (ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles TB_JahrInp.KeyUp

        'Handles year input.

        If e.KeyValue <> Keys.Enter Then
            ' Any key other than Enter marks the input as not yet accepted and clears the error
            ' state.
            JahrIO = False  ' Input nur gueltig, wenn Enter.
            L_Status.Text = ""
            L_Status.BackColor = SystemColors.Control
            TB_JahrInp.BackColor = Color.White
            Exit Sub
        End If

        ' Assigning the text to a Short throws on empty, non-numeric or too large input, which
        ' lands in the Catch.
        Try
            ' It's the Enter key:
            JahrIn = TB_JahrInp.Text

            ' The upper bound is exclusive: MaxJuGrJahr itself is rejected.
            If JahrIn < NicaJahr _
              Or JahrIn > MaxJuGrJahr - 1 Then
                UserErr(L_Status, C_Err33, "", 0)
                Exit Sub
            End If

            ' Input ok.
            TB_JulOut.Text = ""
            ' Outputs are cleared first so an aborted calculation leaves no date from the previous
            ' year.
            TB_GregOut.Text = ""
            L_DatOutJahr.Text = ""
            TB_JahrInp.BackColor = TxtBoxInpColor
            JahrIO = True
            CalcAndOut()

        Catch  ' Input error:
            UserErr(L_Status, C_ErrJahrInp, "", 0)
            Exit Sub
        End Try

    End Sub

    Private Sub CalcAndOut()

        'Main calculation via CalendarDLL.

        Dim PFDTable As Int16

        Dim OsternDatumX As Int16
        ' Julian. Datum des Ostersonntag
        Dim OsternDatum As Int16
        ' Greg. Osterdatum

        Dim OsternMonat As Int16
        Dim OsternTag As Int16

        ' Calculating Julian date:

        With DLLObj
            PFDTable = .JuGrOstern(JahrIn, True)
        End With

        OsternDatumX = PFDTable

        ' A negative result means the year could not be calculated; the Gregorian output is then
        ' left as it was.
        If OsternDatumX < 0 Then
            UserErr(L_Status, C_ErrJahrInp.ToString, "", 0)
            Exit Sub
        End If

        ' Julian. Datum: nach alter "Art" ausgeben.
        OsternMonat = OsternDatumX Mod 100
        ' The result packs day*100 + month, e.g. 2503 gives day 25, month 3.
        OsternTag = OsternDatumX \ 100

        TB_JulOut.Text _
          = " " & CStr(OsternTag) & ". " & C_MonatsNameL(OsternMonat - 1)

        L_DatOutJahr.Text = OD_DatOutJahr1 + TB_JahrInp.Text + OD_DatOutJahr2
        L_JulKal.Text = "[" & C_Julian1 & C_Kalender & "]"
        L_GregKal.Text = "[" & C_Gregor1 & C_Kalender & "]"

        ' Calculating Gregorian date:

        With DLLObj
            PFDTable = .JuGrOstern(JahrIn, False)
        End With

        OsternDatum = PFDTable

        ' A negative Gregorian result is not reported as an error; dashes are shown and the Julian
        ' date stays.
        If OsternDatum < 0 Then
            TB_GregOut.Text = " ----------------"
            Exit Sub
        End If

        OsternMonat = OsternDatum Mod 100
        OsternTag = OsternDatum \ 100

        TB_GregOut.Text _
          = " " & CStr(OsternTag) & ". " & C_MonatsNameL(OsternMonat - 1)

    End Sub

    Private Sub TB_JahrInp_MouseClick _
      (ByVal sender As System.Object, _
      ByVal e As System.Windows.Forms.MouseEventArgs) _
      Handles TB_JahrInp.MouseClick

        JahrIO = False
        L_Status.Text = ""
        L_Status.BackColor = SystemColors.Control
        TB_JahrInp.BackColor = Color.White
        TB_JahrInp.Focus()

    End Sub

    Private Sub TB_JahrInp_MouseHover(ByVal sender As Object, _
       ByVal e As System.EventArgs) Handles TB_JahrInp.MouseHover
        If ShowHint Then _
          MainForm.T_ToolTip.SetToolTip _
          (TB_JahrInp, Hint_OsternPeriod)

    End Sub

    Private Sub Osterdatum_Shown _
        (ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles Me.Shown

        ' Shown runs after Load, so these texts and colours override those set there.
        L_Header.Text = OD_Header
        L_JuGrJahr.Text = C_JuGrJahr
        L_Wochentag.Text = OD_Wochentag

        L_GregKal.Text = "[" & C_Gregor1 & C_Kalender & "]"
        L_JulKal.Text = "[" & C_Julian1 & C_Kalender & "]"

        TB_JahrInp.BackColor = TxtBoxInpColor
        TB_JulOut.BackColor = TxtBoxOutColor
        TB_GregOut.BackColor = TxtBoxOutColor

    End Sub

End Class

'==========================================================================================================
'Class UmrJued - This class contains the code to convert dates between the juedisch calendar and the
'                  Julian or Gregorian calendar in Tag-Monat-Jahr format.
'----------------------------------------------------------------------------------------------------------
'
'Functions:   Private Sub UmrJul_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
'             Private Sub UmrJul_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
'             Private Sub TB_JahrInp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_JahrInp.KeyUp
'             Private Sub TB_JahrInpG_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_JahrInpG.KeyUp
'             Private Sub LB_Monate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_Monate.SelectedIndexChanged
'             Private Sub LB_MonateG_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_MonateG.SelectedIndexChanged
'             Private Sub LB_Tage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_Tage.SelectedIndexChanged
'             Private Sub LB_TageG_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_TageG.SelectedIndexChanged
'             Private Sub CalcJuedToJulGreg(ByVal DatumJMT As Integer)
'             Private Sub CalcJulGregToJued(ByVal DatumJMT As Integer)
'             Private Sub ClearStatus()
'             Private Sub ClearAll()
'             Private Sub ClearAllG()
'             Private Sub BN_Gregor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BN_Gregor.Click
'             Private Sub BN_Julian_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BN_Julian.Click
'             Private Function CheckValidYear() As Boolean
'             Private Function CheckValidYearG() As Boolean
'             Private Sub TB_JahrInp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_JahrInp.MouseClick
'             Private Sub TB_JahrInpG_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_JahrInpG.MouseClick
'             Private Sub TB_JahrInpG_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInpG.MouseHover
'             Private Sub TB_JahrInp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInp.MouseHover
'             Private Sub UmrJued_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
'===========================================================================================================
Imports CalendarDLL
Imports System.Math
Imports System.Convert

Public Class UmrJued

   ''' <summary>
   ''' Shown in the title bar after the form id.
   ''' </summary>
   Public ReadOnly UmrJuedVers As String = "1.20"        'Global readonly string variable that contains the version number and subversion characters.
#Region "BC - 1 - Form Constants and Variable Declares"

   ''' <summary>
   ''' DLLObj is declared As Object, so every call on it is late-bound and only checked at run time;
   ''' a wrong member name or argument count fails on the call, not at compile time.
   ''' </summary>
   Private DLLObj As Object = New CalendarDLL.CalendarDLL.CalFunc     'Create an instance of the Calendar calculation DLL for later use.

   Private DatumInt As Integer               'Global variables used to contain the dates entered on the forms in the juedisch
   Private DatumIntG As Integer              '  dates STJM format.
   ''' <summary>
   ''' Holds indexes 0 to 10. Luach fills it for the given year; this form only reads ALuach(2),
   ''' which decides the length of months 2 and 3.
   ''' </summary>
   Private ALuach(10) As Int16               'Array used by the DLL routine that calculates the base date of the year, blat and if it
   '   is a leap year.
   Private JahrIn As Int16                   'Global variables use for the JMT components of the dates on the form for the Juedisch
   Private MonatIn As Int16                  '  calender dates and for greg. dates.
   Private TagIn As Int16
   Private TagInG As Int16
   Private MonatInG As Int16
   Private JahrInG As Int16
   ''' <summary>
   ''' Passed to every DLL call as the calendar selector.
   ''' </summary>
   Private JulGreg As Boolean                'Global boolean variable used as a flag to indicate if calculations use the Julian (True) or Gregorian calendar.
   ''' <summary>
   ''' The lists and calendar buttons only recalculate while the matching flag is True. The flag is
   ''' set by Enter in the year box and cleared by any other key or by a click on the box.
   ''' </summary>
   Private JahrInValid As Boolean            'Local values used as flags to insure that entries into the text box TB_JahrInp has
   Private JahrInValidG As Boolean           'been entered and is a valid valid value.

#End Region

#Region "BC - 2 - Form Load Form Initializer"

   Private Sub UmrJul_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Dim a As Int16                                         'Local variable

      Me.Icon = My.Resources.Wappen
      Me.Text = UJ_FormId & " V" & UmrJuedVers

      With Today                                             'Load the startup date in JMT internal format.
         JahrInG = .Year                                        'Use the .net infor for the Year, Month, Day of the 
         MonatInG = .Month                                      '   current date to initialize the global variables.
         TagInG = .Day                                          'Use the standard Julian/Gregorian Calendar for the date.
      End With
      ' Dates are kept as one integer, year * 10000 + month * 100 + day, so month 2, day 30 of
      ' year 5000 is 50000230. Range checks compare these integers directly, which works because
      ' year, month and day occupy separate digit positions.
      DatumIntG = JahrInG * CInt(10 ^ 4) + MonatInG * 100 + TagInG
      JulGreg = False
      ' In Visual Basic True is -1, so -JulGreg gives 0 for Gregorian and 1 for Julian; the
      ' C_KalStil* arrays are indexed that way throughout.
      L_JulGreg.Text = C_KalStilK(-JulGreg)
      DatumInt = DLLObj.JuGrToJued(DatumIntG, JulGreg)       'Convert the current (startup) Greg. date to a juedisch date
      DatIntToTMJ(DatumInt, TagIn, MonatIn, JahrIn)          '   for display and processing.
      TB_JahrInp.Text = JahrIn.ToString
      ' Both flags must be True before the SelectedIndex assignments below. Those assignments
      ' raise the SelectedIndexChanged handlers, which call CheckValidYear and CheckValidYearG and
      ' would otherwise report an invalid year during load.
      JahrInValid = True
      JahrInValidG = True

      PB_DoPfeil.Image = My.Resources.DoPfeilx                            'Set the bitmap files for the two directional
      PB_Pfeil1.Image = My.Resources.PfeilW                                  '   arrows on the form.
      PB_Pfeil2.Image = My.Resources.PfeilW

      For a = 0 To 13 Step 1                                 'Load the listbox that contains the juedisch months.
         LB_Monate.Items.Add(JuedMoNamen(a))                    '14 month names.
      Next a
      ' The day list starts with the base length of the converted month and is adjusted below for
      ' months 2 and 3.
      For a = 1 To JuedMoLa(MonatIn - 1) Step 1              'Load the ListBox that contains the days in a month
         LB_Tage.Items.Add(a.ToString)
      Next a
      DLLObj.Luach(JahrIn, ALuach, JulGreg)                  'Call the function to get the structure for the current and if
      ' JuedMoLa gives a fixed base length. When ALuach(2) is 2 a 30th day is added to month 2;
      ' when it is 3 the 30th day is removed from month 3. RemoveAt(29) needs the base length of
      ' month 3 to be at least 30.
      If MonatIn = 2 Or MonatIn = 3 Then                     '   necessary add the 30th day to Heshvan and Kislev dates.
         If MonatIn = 2 And ALuach(2) = 2 Then
            LB_Tage.Items.Add(30.ToString)
         End If
         If MonatIn = 3 And ALuach(2) = 3 Then
            LB_Tage.Items.RemoveAt(29)
         End If
      End If

      For a = 0 To 11 Step 1                                 'Load the listbox that contains the Gregorian months.
         LB_MonateG.Items.Add(C_MonatsNameL(a))                 '12 months.
      Next a
      For a = 1 To DLLObj.JuGrMonatsTage(MonatInG, JahrInG, JulGreg)   'Load the number of days in the current gregorian
         LB_TageG.Items.Add(a.ToString)                                  'Month in the listbox associated with dates.
      Next a

      MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_JuedToGreg)         'Load the text for the tool tips for the text boxes.
      MainForm.T_ToolTip.SetToolTip(TB_JahrInpG, Hint_JuedGregToJued)

      ' Each assignment fires its SelectedIndexChanged handler, which fills the output labels for
      ' the startup date.
      LB_Monate.SelectedIndex = MonatIn - 1                 'Initialize the month and day listboxes to the current date.
      LB_Tage.SelectedIndex = TagIn - 1
      LB_MonateG.SelectedIndex = MonatInG - 1               'Initialize the month and day listboxes to the current date.
      LB_TageG.SelectedIndex = TagInG - 1

      ' Each listbox grows by half its height, for example 52 becomes 78, using integer division.
      If LargeFont Then                                      'If the system is set to large fonts the height of the listboxes
         'may be too small.  For the tage (day) listbox.  If the system is set to
         LB_Tage.Size = New System.Drawing.Size(LB_Tage.Size.Width, LB_Tage.Size.Height + _
                                               LB_Tage.Size.Height \ 2)               'large fonts then the listbox for thedays and the monthlist
         LB_TageG.Size = New System.Drawing.Size(LB_TageG.Size.Width, LB_TageG.Size.Height _
                                                + LB_TageG.Size.Height \ 2)           'need to be resized to accomidate the larger font.  Adjust 
         LB_Monate.Size = New System.Drawing.Size(LB_Monate.Size.Width, LB_Monate.Size.Height _
                                                 + LB_Monate.Size.Height \ 2)          'the height by half to accormidate.
         LB_MonateG.Size = New System.Drawing.Size(LB_MonateG.Size.Width, LB_MonateG.Size.Height _
                                                 + LB_MonateG.Size.Height \ 2)
      End If

   End Sub

#End Region

#Region "BC - 3 - Entry Point Modules"

   Private Sub UmrJul_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
      ' KeyPreview is on, so the form sees keys before the focused control. Enter is marked
      ' handled unless BeepOn is set.
      If e.KeyChar = CChar(vbCr) And Not BeepOn Then e.Handled = True
   End Sub

   Private Sub TB_JahrInp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_JahrInp.KeyUp
      Dim a As Int32                                         'Local variables declare
      Dim d As Int32                                         'End local variable declare
      Dim c As Int16

      ' Any key other than Enter marks the year as not yet confirmed. The month and day lists then
      ' refuse changes until Enter is pressed in this box.
      If e.KeyValue = Keys.Enter Then                              'Trap the return value and if so enter code, if not turn off. 
         JahrInValid = False
         ClearStatus()
         Try
            ' CShort throws on empty or non-numeric text and on values above 32767. The Catch
            ' reports those as invalid characters.
            JahrIn = CShort(TB_JahrInp.Text)                          'Load the global value from the input in textbox TB_JahrInp.
            If JahrIn < 1 Then                                        'Look for the various types of invalid input
               UserErr(L_Status, C_ErrJahrInp, "", 0)
               Exit Sub
            ElseIf JahrIn > JuedLimJahr Or JahrIn < JuedKalAJahr Then 'Test for the low limit of the juedisch calendar
               UserErr(L_Status, C_ErrJahrInp, C_Err22, 0)            'to insure it is not exceeded.
               Exit Sub
            End If

            a = JahrIn * CInt(10 ^ 4) + MonatIn * 100 + TagIn         'Build the date in Juedisch calendar in JMT format.
            ' The new year is combined with the month and day already selected, so a year change
            ' is checked against the previous month and day.
            If a < JuedKalAGregDat And JulGreg = False Then           'See if the datum is with in the limit for the Greg. calendar
               UserErr(L_Status, C_ErrDatum, C_Err23, 0)
               Exit Sub
            End If

            ' The year is marked valid before the day list is set, whose handler checks it, and
            ' before the upper-limit test below.
            JahrInValid = True                                        'Load the Status variable so that it's checkd
            ' Only months 2 and 3 change length with the year, so only they need the day list
            ' rebuilt.
            If MonatIn = 2 Or MonatIn = 3 Then                        'Load the Tage listbox with the number of days for the
               LB_Tage.Items.Clear()                                     '   the current Month.
               For c = 1 To JuedMoLa(MonatIn - 1) Step 1
                  LB_Tage.Items.Add(c.ToString)
               Next c
               DLLObj.Luach(JahrIn, ALuach, JulGreg)                  'Call the function to get the structure for the new year.
               If MonatIn = 2 And ALuach(2) = 2 Then                  'Add the 30th day to Heshvan and Kislev according to 
                  LB_Tage.Items.Add(30.ToString)                         'the calculated base line date.
               End If
               If MonatIn = 3 And ALuach(2) = 3 Then
                  LB_Tage.Items.RemoveAt(29)
               End If
               d = CShort(LB_Tage.Items.Count)                        'List the new number of days in listbox Tage.
               ' A day beyond the new month length is clamped, so day 30 becomes 29 when the month
               ' has only 29 days.
               If TagIn > d Then TagIn = d
               ' Setting SelectedIndex raises LB_Tage_SelectedIndexChanged, which also
               ' recalculates the output.
               LB_Tage.SelectedIndex = TagIn - 1
            End If

            TB_JahrInp.BackColor = TxtBoxInpColor
            DatumInt = JahrIn * CInt(10 ^ 4) + MonatIn * 100 + TagIn  'Build the date in Juedisch calendar in JMT format.
            If DatumInt > JuedLimDat Then                             'Verify the date is not out-of-range for the juedisch calendar  
               UserErr(L_Status, C_ErrDatum, C_Err26, 0)              '  for the upper end of the juedisch calendar that is allowed.
               Exit Sub
            End If

            CalcJuedToJulGreg(DatumInt)                               'Convert the new date to the corresponding Greg. date.
         Catch
            UserErr(L_Status, C_ErrJahrInp, C_ErrInvalChar, 0)
            Exit Sub
         End Try
      Else
         TB_JahrInp.BackColor = System.Drawing.Color.White
         JahrInValid = False
      End If
   End Sub

   Private Sub TB_JahrInpG_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_JahrInpG.KeyUp

      Dim b As Int16
      Dim c As Int32

      If e.KeyValue = Keys.Enter Then                              'Look for the entry of the Return value on the JahrIn textbox
         JahrInValidG = False                                      '(TB_JahrInpG).
         ClearStatus()                                             'Initialize the Status message
         Try                                                       'Try/catch block to handle input error.
            JahrInG = CShort(TB_JahrInpG.Text)                     'Load the global value from textbox (TB_JahrInpG).
            If JahrInG < 1 Then                                    'If the input data is less then 1 then out-of-range
               UserErr(L_Status, C_ErrJahrInp, "", 0)
               Exit Sub
            ElseIf JahrInG > JuedMaxJahr Or _
               JahrInG < JuedKalJulA Then                          'Look for the various types of input values that are
               UserErr(L_Status, C_ErrJahrInp, C_Err24, 0)         'outside the juedisch calendar range. These are input
               Exit Sub                                            'errors
            ElseIf JulGreg = False And JahrInG < MinGregJahr Then
               UserErr(L_Status, C_ErrJahrInp, C_Err40, 0)
               Exit Sub
            End If
            JahrInValidG = True
            TB_JahrInpG.BackColor = TxtBoxInpColor

            ' Uses the previous month and day with the new year, the same as the Jewish side.
            c = CInt(JahrInG * CInt(10 ^ 4) + MonatInG * 100 + TagInG)        'Check to see if the input is out-of-range for the
            If c < GregKalBeginnDat And JulGreg = False Then 'Greg. calendar.
               UserErr(L_Status, C_ErrDatum, C_Err09, 0)
               Exit Sub
            End If

            ' February is the only month whose length depends on the year, so the day list for
            ' other months is kept as is.
            If MonatInG = 2 Then                                        'Check to see if the current month is Feb and 
               LB_TageG.Items.Clear()                                  'if so if there are 28 or 29 days in the month.
               For b = 1 To CInt(DLLObj.JuGrMonatsTage(MonatInG, JahrInG, JulGreg)) Step 1
                  LB_TageG.Items.Add(b.ToString)
               Next b
               ' The day is clamped to the new month length, so day 29 becomes 28 in a common
               ' year.
               If TagInG > LB_TageG.Items.Count Then TagInG = CShort(LB_TageG.Items.Count)
               LB_TageG.SelectedIndex = TagInG - 1
            End If

            DatumIntG = CInt(JahrInG * CInt(10 ^ 4) + MonatInG * 100 + TagInG)  'Build the date in internal JMT format.
            CalcJulGregToJued(DatumIntG)                            'Call the function to calculate the new Date string.

         Catch
            UserErr(L_Status, C_ErrJahrInp, C_ErrInvalChar, 0)
            Exit Sub
         End Try
      Else
         TB_JahrInpG.BackColor = System.Drawing.Color.White
         JahrInValidG = False
      End If
   End Sub

   Private Sub LB_Monate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_Monate.SelectedIndexChanged
      Dim a As Int32                                                  'Local variables
      Dim d As Int16
      Dim c As Int16                                                  'End local variables

      If CheckValidYear() = False Then                                'If the JahrIn textbox is invalid drop out of the routine.
         ' The list is put back to MonatIn, so the selection keeps matching the stored month while
         ' the year is unconfirmed. The reassignment raises this handler again.
         LB_Monate.SelectedIndex = MonatIn - 1
         Exit Sub                                                     '  and don't load anything.
      End If

      ClearStatus()
      MonatIn = LB_Monate.SelectedIndex + 1
      LB_Tage.Items.Clear()                                           'Load the Tage listbox with the number of days for the
      For d = 1 To JuedMoLa(MonatIn - 1) Step 1                       '   the current Month.
         LB_Tage.Items.Add(d.ToString)
      Next d
      c = CShort(LB_Tage.Items.Count)
      ' The list is refilled from the base length and then adjusted by ALuach(2), the same rule
      ' used at load and on year entry.
      If MonatIn = 2 Or MonatIn = 3 Then                              'If it is the month of Heshvan or Kislev...
         DLLObj.Luach(JahrIn, ALuach, JulGreg)                        ' the number of days varies.  Call the Luach DLL
         If MonatIn = 2 And ALuach(2) = 2 Then                        ' routine and get the core base structure and
            LB_Tage.Items.Add(30.ToString)                            ' add or subtract the 30th day of the month.
         End If
         If MonatIn = 3 And ALuach(2) = 3 Then
            LB_Tage.Items.RemoveAt(29)
         End If
         c = CShort(LB_Tage.Items.Count)                              'List the new number of days in listbox Tage.
      End If
      ' c is the final month length, so the stored day never points past the end of the list.
      If TagIn > c Then TagIn = c
      ' This raises LB_Tage_SelectedIndexChanged, which runs its own checks and conversion before
      ' this handler continues.
      LB_Tage.SelectedIndex = TagIn - 1
      ' CInt rounds the Double from 10 ^ 4 back to an exact integer date.
      a = CInt(JahrIn * (10 ^ 4) + MonatIn * 100 + TagIn)             'Build the date in JMT format
      If a > JuedLimDat Then
         UserErr(L_Status, C_ErrDatum, C_Err26, 0)
         Exit Sub
      End If
      If a < JuedKalAGregDat And JulGreg = False Then          'Check to see if the date is within the available 
         UserErr(L_Status, C_ErrDatum, C_Err23, 0)             '   range for the juedic calendar.  If not look printout
         Exit Sub
      End If

      DatumInt = a                                                    'Load the global value DatumInt.
      ClearAll()
      CalcJuedToJulGreg(DatumInt)                                     'Load the gregorian date parallel to the juedic date.
   End Sub

   Private Sub LB_MonateG_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_MonateG.SelectedIndexChanged
      Dim d As Int32                                                  'Local variables
      Dim c As Int16

      If CheckValidYearG() = False Then                               'If the JahrIn textbox is invalid drop out of the routine.
         LB_MonateG.SelectedIndex = MonatInG - 1
         Exit Sub                                                     '  and don't load anything.
      End If

      ClearStatus()
      MonatInG = LB_MonateG.SelectedIndex + 1

      ' The check uses the new month with the previous day, before the day list is rebuilt.
      d = CInt(JahrInG * CInt(10 ^ 4) + MonatInG * 100 + TagInG)                'Check to see if the input is out-of-range for the
      If d < GregKalBeginnDat And JulGreg = False Then             'Greg. calendar.
         UserErr(L_Status, C_ErrDatum, C_Err09, 0)
         Exit Sub
      End If
      LB_TageG.Items.Clear()
      For c = 1 To CInt(DLLObj.JuGrMonatsTage(MonatInG, JahrInG, JulGreg)) Step 1
         LB_TageG.Items.Add(c.ToString)
      Next c
      If TagInG > LB_TageG.Items.Count Then TagInG = CShort(LB_TageG.Items.Count)

      DatumIntG = CInt(JahrInG * CInt(10 ^ 4) + MonatInG * 100 + TagInG)  'Build the date in internal JMT format.
      ' This raises LB_TageG_SelectedIndexChanged, so the conversion can run twice for one month
      ' change.
      LB_TageG.SelectedIndex = TagInG - 1

      ClearAllG()
      CalcJulGregToJued(DatumIntG)                                    'Call the function to calculate the new Date string.
   End Sub

   Private Sub LB_Tage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_Tage.SelectedIndexChanged
      Dim a As Int32                                                  'Define Local variables

      If CheckValidYear() = False Then                                'If the JahrIn textbox is invalid drop out of the routine.
         LB_Tage.SelectedIndex = TagIn - 1
         Exit Sub                                                     '  and don't load anything.
      End If

      ClearStatus()
      TagIn = LB_Tage.SelectedIndex + 1                               'Load the global TagIn variable with the Tage input
      ' The day handler rechecks both the upper Jewish limit and the Gregorian start, because a
      ' day change alone can cross either one.
      a = CInt(JahrIn * (10 ^ 4) + MonatIn * 100 + TagIn)             'Load the temporary variable with the date in internal format
      If a > JuedLimDat Then
         UserErr(L_Status, C_ErrDatum, C_Err26, 0)
         Exit Sub
      ElseIf a < JuedKalAGregDat And JulGreg = False Then             'Check to see if the date is within the available 
         UserErr(L_Status, C_ErrDatum, C_Err23, 0)             '   range for the juedic calendar.  If not look printout
         Exit Sub
      End If

      DatumInt = a                                                    'Load the global value DatumInt.
      ClearAll()
      CalcJuedToJulGreg(DatumInt)                                     'Load the gregorian date parallel to the juedic date.
   End Sub

   Private Sub LB_TageG_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_TageG.SelectedIndexChanged
      Dim a As Int32                                                  'Local variables

      If CheckValidYearG() = False Then                               'If the JahrIn textbox is invalid drop out of the routine.
         LB_TageG.SelectedIndex = TagInG - 1
         Exit Sub                                                     '  and don't load anything.
      End If

      ClearStatus()
      TagInG = LB_TageG.SelectedIndex + 1
      ' In Gregorian mode the date must not precede GregKalBeginnDat. In either mode it must not
      ' precede JuedBeginnInJulDat.
      a = CInt(JahrInG * CInt(10 ^ 4) + MonatInG * 100 + TagInG)                  'Test to see if the date is valid for gregorian
      If a < GregKalBeginnDat And JulGreg = False Then                            '    calendar or if it is out-of-range for
         UserErr(L_Status, C_ErrDatum, C_Err09, 0)                                ' juedic calendar.
         Exit Sub
      ElseIf a < JuedBeginnInJulDat Then
         UserErr(L_Status, C_ErrDatum, C_Err19, 0)
         Exit Sub
      End If

      DatumIntG = a
      ClearAllG()
      CalcJulGregToJued(DatumIntG)                                     'Recalculate the JMT date using the switched package.
   End Sub

   Private Sub CalcJuedToJulGreg(ByVal DatumJMT As Integer)
      Dim intT As Int32                                                'Local variables
      Dim intJ As Int32
      Dim DatOutM As Int16
      Dim DatOutJ As Int16
      Dim WoTag As Int16
      Dim DatOutTag As Int16
      Dim InTag As Int16
      Dim InMonat As Int16
      Dim InJahr As Int16                                              'End local variables

      ' JuedToJuGr returns a date in the same integer format, or a negative code. -6 and -7 have
      ' their own messages. Every other negative value is reported as an internal error and ends
      ' the routine.
      intJ = DLLObj.JuedToJuGr(DatumJMT, JulGreg)                  'Convert from JMT format to equivalent JGre date in int format
      Select Case intJ
         Case CShort(-6)
            UserErr(L_Status, JU_Err1, "", 0)
            Exit Sub
         Case CShort(-7)
            UserErr(L_Status, JU_Err2, "", 0)
            Exit Sub
         Case Is < 0
            InternErr(Me, C_Err01, C_Err42, "JuedToJuGr:  " & intJ.ToString & " [UmrDatumInt]", False)
            Exit Sub
      End Select

      If intJ < 0 Then InternErr(Me, C_Err01, C_Err21, intJ.ToString, False)   'This error is an internal error since the
      intT = DatIntToTMJ(intJ, DatOutTag, DatOutM, DatOutJ)                    'previous test should have trapped the out-of-range
      If intT < 0 Then InternErr(Me, C_Err01, C_Err20, intT.ToString, False)
      DatIntToTMJ(DatumJMT, InTag, InMonat, InJahr)

      ' The weekday is computed from the converted Julian/Gregorian date, because JuGrWochenTag
      ' takes a date in that calendar.
      WoTag = DLLObj.JuGrWochenTag(intJ, JulGreg)
      ' Month numbers are 1-based and the name arrays are 0-based, hence InMonat - 1.
      L_UmrDatum1.Text = C_Der & InTag.ToString & ". " & JuedMoNamen(InMonat - 1) & " " & InJahr.ToString & _
                         C_im & UJ_juedisch & C_Kalender
      L_UmrDatum2.Text = C_istim & C_KalStilL(-JulGreg) & C_Kalender & C_derK
      TB_DatOut.Text = DatOutTag.ToString & ". " & C_MonatsNameL(DatOutM - 1) & _
                       " " & DatOutJ.ToString

      L_WochTag.Text = C_WoTag & C_WochenTag(WoTag) & "."
   End Sub

   Private Sub CalcJulGregToJued(ByVal DatumJMT As Integer)
      Dim intS As Int32                                                'Local variables
      Dim intT As Int32
      Dim DatOutM As Int16
      Dim DatOutJ As Int16
      Dim WoTag As Int16
      Dim DatOutTag As Int16
      Dim InTag As Int16
      Dim InMonat As Int16
      Dim InJahr As Int16                                              'End local variable

      intS = DLLObj.JuGrToJued(DatumJMT, JulGreg)                     'Call the DLL function to calculate the juedische date.
      If intS < 0 Then InternErr(Me, C_Err01, C_Err25, intS.ToString, False)
      intT = DatIntToTMJ(intS, DatOutTag, DatOutM, DatOutJ)           'Split the juedisch date into day, month and year.
      If intT < 0 Then InternErr(Me, C_Err01, C_Err20, intT.ToString, False)
      DatIntToTMJ(DatumJMT, InTag, InMonat, InJahr)                   'And split the date of the input for the Input display
      ' Here the input is already a Julian/Gregorian date, so it is passed to JuGrWochenTag
      ' directly.
      WoTag = DLLObj.JuGrWochenTag(DatumJMT, JulGreg)                          'Get the day of the week for the displayed day
      L_UmrDatumG1.Text = C_Der & InTag.ToString & ". " & C_MonatsNameK(InMonat - 1) & " " & InJahr.ToString & _
                         C_im & C_KalStil(-JulGreg) & C_Kalender
      L_UmrDatumG2.Text = C_istim & UJ_juedisch & C_Kalender & C_derK

      TB_DatOutG.Text = DatOutTag.ToString & ". " & JuedMoNamen(DatOutM - 1) & _
                        " " & DatOutJ.ToString
      L_WochTagG.Text = C_WoTag & C_WochenTag(WoTag) & "."

   End Sub
#End Region

#Region "BC - 4 - Clear Data Modules"

   Private Sub ClearStatus()
      L_Status.Text = ""
      L_Status.BackColor = System.Drawing.SystemColors.Control
   End Sub

   Private Sub ClearAll()
      L_UmrDatum1.Text = ""
      L_UmrDatum2.Text = ""
      TB_DatOut.Text = ""
      L_WochTag.Text = ""
   End Sub

   Private Sub ClearAllG()
      L_UmrDatumG1.Text = ""
      L_UmrDatumG2.Text = ""
      TB_DatOutG.Text = ""
      L_WochTagG.Text = ""
   End Sub
#End Region

#Region "BC - 5 - Menu Entry Point Functions"

   ''' <summary>
   ''' Switching to Gregorian rechecks the Jewish side against JuedKalAGregDat and the other side
   ''' against GregKalBeginnDat, because a date accepted under the Julian calendar can lie before it.
   ''' </summary>
   Private Sub BN_Gregor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BN_Gregor.Click
      JulGreg = False
      L_JulGreg.Text = C_KalStilK(-JulGreg)
      MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_JuedToGreg)
      MainForm.T_ToolTip.SetToolTip(TB_JahrInpG, Hint_JuedGregToJued)
      GB_DatumG.Text = C_GregJulKalL(-JulGreg)
      L_Status.BackColor = System.Drawing.SystemColors.Control
      BN_Julian.BackColor = BtnOffColor
      BN_Gregor.BackColor = BtnOnColor

      ClearAll()
      ' The Jewish side is only recalculated when its year was confirmed with Enter.
      If CheckValidYear() Then                                           'Recalculate using the new Kalendar display mode
         If JahrIn * CInt(10 ^ 4) + MonatIn * 100 + TagIn >= JuedKalAGregDat Then
            CalcJuedToJulGreg(DatumInt)
         Else
            UserErr(L_Status, C_ErrDatum, C_Err23, 0)
         End If
      End If

      ClearAllG()
      If CheckValidYearG() Then
         If JahrInG * CInt(10 ^ 4) + MonatInG * 100 + TagInG >= GregKalBeginnDat Then
            CalcJulGregToJued(DatumIntG)
         Else
            UserErr(L_Status, C_ErrDatum, C_Err09, 0)
         End If
      End If

   End Sub

   ''' <summary>
   ''' The Julian calendar has no GregKalBeginnDat limit, so both sides are recalculated without
   ''' that check.
   ''' </summary>
   Private Sub BN_Julian_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BN_Julian.Click
      JulGreg = True
      L_JulGreg.Text = C_KalStilK(-JulGreg)
      MainForm.T_ToolTip.SetToolTip(TB_JahrInp, Hint_JuedToJul)
      MainForm.T_ToolTip.SetToolTip(TB_JahrInpG, Hint_JuedJulToJued)
      GB_DatumG.Text = C_GregJulKalL(-JulGreg)
      L_Status.BackColor = System.Drawing.SystemColors.Control
      BN_Gregor.BackColor = BtnOffColor
      BN_Julian.BackColor = BtnOnColor

      ClearAll()
      If CheckValidYear() Then
         DatumInt = JahrIn * CInt(10 ^ 4) + MonatIn * 100 + TagIn
         If DatumInt > JuedLimDat Then UserErr(L_Status, C_ErrDatum, C_Err26, 0) Else CalcJuedToJulGreg(DatumInt)
      End If
      ClearAllG()
      If CheckValidYearG() Then
         DatumIntG = JahrInG * CInt(10 ^ 4) + MonatInG * 100 + TagInG
         CalcJulGregToJued(DatumIntG)
      End If
   End Sub

#End Region

#Region "BC - 6 - Support Functions Called from by Other Functions"

   ''' <summary>
   ''' When the check fails it shows the error and moves focus to TB_JahrInp, so the user can
   ''' confirm a year with Enter.
   ''' </summary>
   Private Function CheckValidYear() As Boolean
      If JahrInValid = True Then
         Return True
      Else
         UserErr(L_Status, C_ErrInvalidYearJ, "", 0)
         TB_JahrInp.Focus()
         Return False
      End If
   End Function

   Private Function CheckValidYearG() As Boolean
      If JahrInValidG = True Then
         Return True
      Else
         UserErr(L_Status, C_ErrInvalidYearJG, "", 0)
         TB_JahrInpG.Focus()
         Return False
      End If
   End Function

   ''' <summary>
   ''' Clicking the year box marks the year unconfirmed until Enter is pressed, the same as typing
   ''' into it.
   ''' </summary>
   Private Sub TB_JahrInp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_JahrInp.MouseClick
      JahrInValid = False
      TB_JahrInp.BackColor = System.Drawing.Color.White
      TB_JahrInp.Focus()
   End Sub

   Private Sub TB_JahrInpG_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_JahrInpG.MouseClick
      JahrInValidG = False
      TB_JahrInpG.BackColor = System.Drawing.Color.White
      TB_JahrInpG.Focus()
   End Sub

   ''' <summary>
   ''' The tooltip is reset on each hover, so it always matches the current calendar mode.
   ''' </summary>
   Private Sub TB_JahrInpG_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInpG.MouseHover
      Dim T As String

      If ShowHint = True Then
         T = Hint_JuedJulToJued
         If JulGreg = False Then T = Hint_JuedGregToJued
         MainForm.T_ToolTip.SetToolTip(TB_JahrInpG, T)
      End If
   End Sub

   Private Sub TB_JahrInp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_JahrInp.MouseHover
      Dim T As String

      If ShowHint = True Then
         T = Hint_JuedToJul
         If JulGreg = False Then T = Hint_JuedToGreg
         MainForm.T_ToolTip.SetToolTip(TB_JahrInp, T)
      End If
   End Sub

#End Region

#Region "BD - 1 - Clean-Up Routines"

   ''' <summary>
   ''' Display texts and colours are set here, after Load. TB_JahrInpG is filled here, while
   ''' TB_JahrInp is filled in Load.
   ''' </summary>
   Private Sub UmrJued_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
      L_HeaderL.Text = UJ_HeaderL
      L_HeaderR.Text = UJ_HeaderR
      GB_Datum.Text = UJ_DatumGB
      BN_Gregor.Text = C_GregBtn
      BN_Julian.Text = C_JulBtn
      GB_DatumG.Text = C_GregJulKalL(-JulGreg)
      L_JulGreg.BackColor = TxtBoxOutColor
      L_Tag.Text = C_Tag
      L_Monat.Text = C_Monat
      L_Jahr.Text = C_Jahr
      L_TagG.Text = C_Tag
      L_MonatG.Text = C_Monat
      L_JahrG.Text = C_Jahr

      TB_JahrInpG.Text = JahrInG.ToString
      BN_Gregor.BackColor = BtnOnColor
      BN_Julian.BackColor = BtnOffColor
      LB_Tage.BackColor = TxtBoxInpColor
      LB_Monate.BackColor = TxtBoxInpColor
      TB_JahrInp.BackColor = TxtBoxInpColor
      LB_TageG.BackColor = TxtBoxInpColor
      LB_MonateG.BackColor = TxtBoxInpColor
      TB_JahrInpG.BackColor = TxtBoxInpColor
      TB_DatOut.BackColor = TxtBoxOutColor
      TB_DatOutG.BackColor = TxtBoxOutColor

   End Sub

#End Region

End Class

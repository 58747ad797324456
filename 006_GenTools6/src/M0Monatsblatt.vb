Module M0Monatsblatt
#Region " Module Definitions"
    ' ===========================================================================================================
    '
    '                               M0-Common    M o n a t s b l a t t
    '
    '                                   C o d e    M o d u l u s
    '
    ' ===========================================================================================================
    '
    Public ReadOnly M0MonatsBlattVers As String = "1.00"    ' 08.09.2012
    '
    'V-01.00 Ausgagsversion-Neuberechnung
    '
    '  01.01 CalSheet Monatsblattberechnung
    '        Movedfrom Datumberechnungen.vb
    '
#End Region
#Region "Kalender: Monatsblatt"
    ' ===========================================================================================================
    '
    '                        K a l e n d e r   -     M o n a t s b l a t t     
    '
    '                         P e r p e t u a l   C a l e n d a r    Februar 2008
    '
    ' ===========================================================================================================
    '
    ' Diese Funktion berechnet ein Kalenderblatt für einen Monat
    '
    '    GraphObj,                    : die aufrufende Form
    '    WochTag                      : Monatsanfangswochentag
    '    Tage                         : Monatstage
    '    BTag                         : Tagesbeginn
    '    ETag                         : Tagesende
    '    xlu, ylf                     : Koordinaten für linke obere Ecke
    '    BkGrdColor, HeadColor,       : Hintergrund-, Kopf-, Feld-Farbe
    '    FieldColor   
    '    Sprache                      : Verzeichnisnummer der Kalendersprache (wie in PKalen.ini)
    '    Is6Lines                     : 6-zeiliges Monatsblatt
    '    theFont                      : Font
    '
    '------------------------------------------------------------------------------------


    Public Sub CalSheet(ByVal GraphObj As Graphics,
                        ByVal WochTag As Short, ByVal Tage As Short, ByVal BTag As Short, ByVal ETag As Short,
                        ByVal xLU As Short, ByVal yLU As Short,
                        ByVal BkGrdColor As System.Drawing.Color, ByVal HeadColor As System.Drawing.Color, ByVal FieldColor As System.Drawing.Color,
                        ByVal Sprache As Short, ByVal Is6Lines As Boolean, ByRef theFont As Font)

        ' Cells are 31 px wide and 22 px high. The sheet is 7*31+4 = 221 px wide and 7*22+7 = 161
        ' px high, enough for the header row plus six week rows.
        Dim DayM As Short = 31          ' Breite eines Tages
        Dim DayL As Short = 22          ' Höhe einer Tageszeile
        Dim bx As Short = DayM * 7 + 4  ' Blattbreite
        Dim by As Short = DayL * 7 + 7  ' Blatthöhe
        '
        Dim mrchObj As New System.Drawing.StringFormat
        Dim ssgvBrs As New SolidBrush(BkGrdColor)          ' Solide Pinsel
        Dim ssgfBrs As New SolidBrush(FieldColor)
        Dim ssghBrs As New SolidBrush(HeadColor)
        Dim ssBlack As New SolidBrush(Color.Black)         ' Schriftfarbe Blatt
        Dim ssRedBr As New SolidBrush(Color.Red)           ' Brush sonntags
        Dim ssGrayB As New SolidBrush(Color.Gray)          ' Brush inelevant
        '
        Dim sp1 As New Pen(Color.Black, 1)                 ' Feine, schwarze Pen
        Dim sp2 As New Pen(Color.Black, 2)                 ' Stärkere, schwarze Pen
        Dim sp3 As New Pen(Color.Black, 3)                 ' Am starkste, schwarze Pen
        Try
        Dim i, j, k, lc As Short
        Dim X1, X2, Ti, Y1, LastZ As Short
        Dim Day As Short
        Dim Margin, Lines5 As Boolean
        Dim SshD As String
        Dim Wochn(0 To 6) As String
        '
        ' --------------------------------------------------------------------------------------------------------
        ' X.01    Allgemeines
        '
        '
        ' X.02    Blatt aufziehen
        '
        GraphObj.FillRectangle(ssgvBrs, xLU, yLU, bx, by + 1)                   ' Blatt als Rechteck
        ' The background is filled before this check, so a month of zero days still leaves a blank
        ' sheet of full size. Only zero exits here; negative counts are caught further down.
        If Tage = 0 Then Exit Sub                                               ' keine Monatstage
        '
        ' X.03    Sprachauswahl_______________________________________
        '
        Select Case Sprache
            ' Sprache picks the weekday-name table. Entry 6 of each table lands in the last column
            ' and is drawn in red.
            Case 0
                For i = 0 To 6                        ' Wochentagsname für .C
                    Wochn(i) = C_ChrWoTg(i)
                Next
            Case 1
                For i = 0 To 6                        ' Wochentagsname für .F
                    Wochn(i) = C_FrzWoTg(i)
                Next
            Case 2
                For i = 0 To 6                        ' Wochentagsname für .J
                    Wochn(i) = C_JudWoTg(i)
                Next
            Case 3
                For i = 0 To 6                        ' Wochentagsname für .I
                    Wochn(i) = C_IslWoTg(i)
                Next
            ' Any Sprache outside 0..3 uses the C_ChrWoTg names.
            Case Else
                For i = 0 To 6                        ' Wochentagsname für .C
                    Wochn(i) = C_ChrWoTg(i)
                Next
        End Select
        '
        X1 = xLU + bx                                           ' X1: Ende Blattbreite
        ' X2 holds the bottom edge of the sheet, which is a y value.
        X2 = yLU + by                                           ' X2: Ende Blatthöhe
        ' A negative day count is drawn as a one-day month.
        If Tage < 0 Then Tage = 1                               ' Monatstage negativ auffangen
        If WochTag < 0 Then WochTag = 0                         ' Monatstag: Montag
        ' Y1 is the bottom of the day area. It starts at six rows and is raised by one row for
        ' each flag below.
        Y1 = X2 - 1                                             ' Blatthöhe abhängig von Wochentagen=0 und Monatstage=28
        Lines5 = True                                           ' Flag für 5-Zeilen-Monat
        Margin = False                                          ' Flag für 4-Zeilen-Monat
        ' With Is6Lines set, both flags keep their defaults and the full six-row height stays.
        If Not Is6Lines Then
            ' And binds tighter than Or. Six rows are needed when day 1 is in column 5 with 31
            ' days, or in column 6 with 30 or 31. For example, 31 days from column 5 fill rows of
            ' 2 + 4*7 + 1.
            If (WochTag > 4) And (Tage > 30) Or (WochTag > 5) And (Tage > 29) Then Lines5 = False     ' 6 Zeilen nötig
            ' 28 days from column 0 fill exactly four rows. Months under 7 days also get a
            ' four-row sheet, which is padded gray below.
            If (WochTag = 0) And (Tage = 28) Then Margin = True                                        ' max. 4 Zeilen
            If (Tage < 7) Then Margin = True
            ' Each step removes DayL+1 = 23 px. Margin only occurs together with Lines5, so the
            ' sheet shrinks from six rows to four.
            If Lines5 Then Y1 = X2 - (DayL + 1)             '   6    " --> 5 Zeilen
            If Margin Then Y1 = Y1 - (DayL + 1)             '   5    " --> 4 Zeilen
        End If
        '
        ' --------------------------------------------------------------------------------------------------------
        ' X.04    Blatt konfigurieren
        '
        GraphObj.DrawLine(sp2, xLU + 1, yLU + 25, X1 - 2, yLU + 25)
        '                                     ' Kopf aufziehen
        GraphObj.FillRectangle(ssghBrs, xLU + 2, yLU + 2, X1 - xLU - 4, DayL)
        '                                     ' Blatt aufziehen
        GraphObj.FillRectangle(ssgfBrs, xLU + 2, yLU + 26, X1 - xLU - 4, Y1 - yLU - 27)
        '
        ' X.05    Tagesnummern einfassen
        '
        If theFont.SizeInPoints = 12 Then Ti = 6
        ' Ti is the text inset within a cell. It is set only for 10 and 12 point fonts; for other
        ' sizes it stays 0 and text starts at the cell's left edge.
        If theFont.SizeInPoints = 10 Then Ti = 6
        For i = 0 To 5
            GraphObj.DrawString(Wochn(i), theFont, ssBlack, xLU + Ti - 1 + CShort(i * DayM), yLU + 4)   ' Wochentage einzeichnen
        Next i
        ' The last column uses the red brush and has no -1 offset.
        GraphObj.DrawString(Wochn(6), theFont, ssRedBr, xLU + Ti + 6 * DayM, yLU + 4)               '                   Sonntag rot
        '
        ' --------------------------------------------------------------------------------------------------------
        ' X.06    Monatstage berechnen
        '
        Day = 1
        j = 0
        Do                                          ' Hauptschleife--->>>>>

            If j = 0 Then                           ' beim ersten mal Monats-Start-Wochentag
                k = WochTag                         '
            Else                                    '
                k = 0                               ' Folgezeilen immer ab Montag
            End If                                  '
            '
            '   .1     Wochentage einzeichnen
            If k > 0 AndAlso BTag > 0 Then
                ' Gray marking is drawn only when BTag > 0. With BTag = 0 there is no shading at
                ' all and ETag is ignored.
                For i = 0 To k - 1
                    GraphObj.FillRectangle(ssGrayB, xLU + 2 + CShort(i * DayM), yLU + 26, DayM - 1, DayL)
                Next i
            End If
            '
            '   .2    Monatstage einzeichnen
            For i = k To 6
                SshD = Day.ToString
                ' Days before BTag or after ETag are grayed. The fill is painted before the number
                ' so the number stays visible.
                If (BTag > 0) AndAlso ((Day < BTag) Or (Day > ETag)) Then
                    GraphObj.FillRectangle(ssGrayB, xLU + 2 + CShort(i * DayM), yLU + 26 + CShort(j * DayL), DayM - 1, DayL)
                End If
                GraphObj.DrawString(SshD, theFont, ssBlack, xLU + Ti + (i * DayM), yLU + 28 + CShort(j * DayL))
                Day = Day + 1                   'Tag weiterzählen
                ' Exit For leaves i on the last day's column. If that is column 6 the row is full,
                ' and after the loop j is moved past it.
                If Day > Tage Then Exit For     'Monatsende abfangen
            Next i

            ' Leaves the loop once the last day is drawn. The Loop condition only stops it after
            ' six rows.
            If Day > Tage Then Exit Do          '   Hauptschleife-Ausstieg

            j = j + 1                           ' Monatzeile weiterzählen

        Loop While j <= 5                       ' Hauptschleife <<<<---
        '
        '   .3    Monatsende
        If i = 6 Or BTag = 0 Then j = j + 1                     ' letzten WochenTag ausfüllen
        '
        '   .4    Monatsende+BTag>0
        If (BTag > 0) And (i < 6) Then                          ' Mont ist schon zu Ende
            ' Grays the cells to the right of the last day in its row, then j moves past that row.
            For k = i + 1 To 6
                GraphObj.FillRectangle(ssGrayB, xLU + 2 + CShort(k * DayM), yLU + 26 + CShort(j * DayL), DayM - 1, DayL)
            Next k
            j = j + 1
        End If                                                  ' Monatsende+BTag+Tage<7
        '
        '   .5
        If (Tage < 7) And (j * 7) < 28 Then                     ' entliche Zeilen
            ' For months under 7 days, the four-row sheet set up by Margin is completed by graying
            ' rows j through 3.
            For lc = j To 3
                For k = 0 To 6
                    GraphObj.FillRectangle(ssGrayB, xLU + 2 + CShort(k * DayM), yLU + 26 + CShort(lc * DayL), DayM - 1, DayL)
                Next k
            Next lc
        End If
        '
        ' --------------------------------------------------------------------------------------------------------
        ' X.07    Rahmen und Linien ziehen
        '
        '
        '       .1    Rahmenlinien einzeichnen
        GraphObj.DrawRectangle(sp3, xLU + 1, yLU + 1, bx - 3, Y1 - yLU - 2)
        '
        '       .3    Längslinien einzeichnen
        LastZ = 5
        ' LastZ is the number of row separators: 5 by default and with Is6Lines, 6 when six rows
        ' are needed, and 4 for the four-row sheet.
        If Not Lines5 Then LastZ = 6
        If Margin Then LastZ = 4
        For i = 1 To LastZ
            ' Row lines run at yLU+26 + i*22, below the 26 px header band.
            GraphObj.DrawLine(sp1, xLU + 1, yLU + 26 + (i * DayL), X1 - 2, yLU + 26 + (i * DayL))
        Next
        '
        '       .2    Querlinien einzeichnen
        For i = 1 To 6
            ' Column separators at xLU+1 + i*31 run from the header top down to Y1.
            GraphObj.DrawLine(sp1, xLU + 1 + (i * DayM), yLU + 2, xLU + 1 + (i * DayM), Y1)
        Next
        Finally
            mrchObj.Dispose()
            ssgvBrs.Dispose()
            ssgfBrs.Dispose()
            ssghBrs.Dispose()
            ssBlack.Dispose()
            ssRedBr.Dispose()
            ssGrayB.Dispose()
            sp1.Dispose()
            sp2.Dispose()
            sp3.Dispose()
        End Try

    End Sub

#End Region

End Module

' Draws one calendar sheet as a grid of ten 31-pixel columns under a 22-pixel heading row. When
' KalArt is 1 it hands the whole job to M0Monatsblatt.CalSheet. Otherwise it fills the heading and
' day areas, draws the separators and writes the ten column labels, the last one in red. It then
' numbers the days row by row and, for a partial sheet, greys the cells after the last day. Every
' brush, pen and font copy created in a call is disposed before returning, while XFont stays with
' the caller.
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Graphics
Imports Microsoft.VisualBasic

Public Module M0FRKMonatsblatt

    Public ReadOnly M0FRKMonatsblattVers As String = "1.10"
    '
    ' Vollständigen oder Teil-Monat horizontal drucken
    '
    Friend Sub FRKCalSheet(ByVal GraphObj As Graphics, _
                           ByVal KalArt As Short, _
                           ByVal Tage As Short, ByVal WoTag As Short, _
                           ByVal xLU As Short, ByVal yLU As Short, _
                           ByVal BGColor As Color, _
                           ByVal HeadColor As Color, _
                           ByVal FieldColor As Color, _
                           ByVal FullSheet As Boolean, _
                           ByVal XFont As Font)

        ' Pixel height of the heading and of each day row; with xDays it fixes every coordinate
        ' below, e.g. yField = 22*4+7 = 95 for the heading plus three day rows.
        Dim NoDays As Short = 22
        ' Pixel width of one column; ten columns give xField = 31*10+4 = 314.
        Dim xDays As Short = 31


        ' Horizontal text inset inside each column; it stays 5 unless XFont is one of the two
        ' shared sheet fonts checked further down.
        Dim xTab As Short = 5
        Dim xField As Short = CShort(xDays * 10 + 4)
        Dim yField As Short = CShort(NoDays * 4 + 7)
        Dim BGBrush As New SolidBrush(BGColor)
        Dim FieldBrush As New SolidBrush(FieldColor)
        Dim HeadBrush As New SolidBrush(HeadColor)
        Dim ActivBrush As New SolidBrush(Color.Black)
        Dim FesttagBrush As New SolidBrush(Color.Red)
        Dim GrayFieldBrush As New SolidBrush(Color.Gray)
        Dim Pen1 As New Pen(Color.Black, 1)
        Dim Pen2 As New Pen(Color.Black, 2)
        Dim Pen3 As New Pen(Color.Black, 3)

        ' One label per column, ten in all; index 9 is drawn with the red brush and the rest in
        ' black.
        Dim MonTag() As String = {"Pr", "Du", "Tr", "Qu", "Qi", "Sx", "Sp", "Oc", "No", "Dé"}


        ' KalArt 1 passes Tage as both the day count and the last day to CalSheet. The local
        ' brushes and pens already exist at this point, so they are disposed before leaving.
        If KalArt = 1 Then
            '
            ' MoBlatt benutzen
            '
            Call M0Monatsblatt.CalSheet(GraphObj, WoTag, Tage, 1, Tage, xLU, yLU, _
                      BGColor, HeadColor, FieldColor, 1, False, XFont)
            DisposeAll(BGBrush, FieldBrush, HeadBrush, ActivBrush, FesttagBrush, GrayFieldBrush, Pen1, Pen2, Pen3)
            Exit Sub
        End If

        ' Working copy of the font, disposed with the other objects at the end, so XFont itself is
        ' never disposed here.
        Dim Font As Font = XFont.Clone

        '
        ' Monat voll
        '
        If Tage < 0 Then Tage = 1
        ' Zero days draws nothing. A negative count was just raised to 1, so it draws a single
        ' day.
        If Tage = 0 Then
            DisposeAll(BGBrush, FieldBrush, HeadBrush, ActivBrush, FesttagBrush, GrayFieldBrush, Pen1, Pen2, Pen3, Font)
            Exit Sub
        End If
        yLU = CShort(yLU + 1)
        Dim xRO As Short = CShort(xLU + xField)
        Dim yRU As Short = CShort(yLU + yField)
        ' Bottom edge of the drawn area: yLU+94 for a full sheet with three day rows, or yLU+51
        ' for a partial sheet, which leaves room for the heading and one day row.
        Dim yRUNextCol As Short = CShort(yRU - 1)
        If FullSheet = False Then yRUNextCol = CShort(yLU + (2 * NoDays + 7))

        '
        ' Kopfzile zeichnen
        '
        GraphObj.DrawLine(Pen2, xLU + 1, yLU + 25, xRO - 1, yLU + 25)
        GraphObj.FillRectangle(HeadBrush, xLU + 2, yLU + 2, CShort(xRO - xLU) - 4, NoDays)
        '
        ' Datenzeile zeichnen
        '
        GraphObj.FillRectangle(FieldBrush, xLU + 2, yLU + 26, CShort(xRO - xLU) - 4, CShort(yRUNextCol - yLU) - 27)
        '
        ' Horizontalen Trennzeilen zeichnen
        '
        Dim LineNo As Short
        Dim LastLine As Short = 3
        Dim j As Short
        Dim k As Short
        ' A partial sheet has only one day row, so only the line below it is drawn.
        If FullSheet = False Then LastLine = 1

        For LineNo = 1 To LastLine
            GraphObj.DrawLine(Pen1, xLU + 1, yLU + 26 + CShort(LineNo * NoDays), xRO - 2, yLU + 26 + CShort(LineNo * NoDays))
        Next LineNo
        '
        ' Vertikale Trennlinien zeichnen
        '
        For LineNo = 1 To 9
            GraphObj.DrawLine(Pen1, xLU + 1 + CShort(LineNo * xDays), yLU + 2, xLU + 1 + CShort(LineNo * xDays), yRUNextCol - 1)
        Next LineNo
        '
        ' Wochentagtexte eintragen
        '
        If XFont Is MoBlattFontNormS Then xTab = 8
        ' Is compares references, so only these exact Font instances change the inset to 8 or 6;
        ' any other font, a copy included, keeps 5.
        If XFont Is MoBlattFontNormB Then xTab = 6

        For LineNo = 0 To 8
            GraphObj.DrawString(MonTag(LineNo), Font, ActivBrush, CShort(xLU + xTab) - 1 + CShort(LineNo * xDays), yLU + 4)

        Next LineNo
        GraphObj.DrawString(MonTag(9), Font, FesttagBrush, CShort(xLU + xTab) - 1 + 9 * xDays, yLU + 4)
        '
        ' Das Datum eintragen
        '
        Dim D As Short = 1
        Dim str As String
        ' Numbers days 1 to Tage across rows of ten, and both loops stop right after day Tage. For
        ' Tage = 5 that leaves j = 0 and LineNo = 4; a row that completes without stopping leaves
        ' LineNo at 10 and moves j on.
        For j = 0 To 2
            For LineNo = 0 To 9
                str = D.ToString("#0")
                GraphObj.DrawString(str, Font, ActivBrush, CShort(xLU + xTab) + CShort(LineNo * xDays), yLU + 28 + CShort(j * NoDays))
                D += CShort(1)
                If D > Tage Then Exit For
            Next LineNo
            If D > Tage Then Exit For
        Next j
        '
        ' Graue Felder einsetzen, wenn Teilmonat
        '
        If FullSheet = False Then
            '
            ' Gefüllte Felder eintragen
            '
            For k = LineNo + 1 To 9
                ' Greys the cells after the last day in row j: for Tage = 5, k runs from 5 to 9,
                ' and for Tage = 10 LineNo is 9, so the loop does not run.
                GraphObj.FillRectangle(GrayFieldBrush, xLU + 2 + CShort(k * xDays), yLU + 26 + CShort(j * NoDays), xDays - 1, NoDays)
            Next k
        End If
        '
        ' Außenrand zeichnen
        '
        GraphObj.DrawRectangle(Pen3, xLU + 1, yLU + 0, xField - 4, CShort(yRUNextCol - yLU) - 2)
        ' Outer frame 310 pixels wide, and 92 high for a full sheet or 49 for a partial one; it is
        ' drawn after the fills and lines so its thick pen stays on top.
        DisposeAll(BGBrush, FieldBrush, HeadBrush, ActivBrush, FesttagBrush, GrayFieldBrush, Pen1, Pen2, Pen3, Font)
    End Sub

    ''' <summary>
    ''' Disposes each argument in turn and skips Nothing, so a caller can pass any mix of brushes,
    ''' pens and fonts in one call.
    ''' </summary>
    Private Sub DisposeAll(ByVal ParamArray Items() As System.IDisposable)
        For Each Item As System.IDisposable In Items
            If Item IsNot Nothing Then Item.Dispose()
        Next
    End Sub

End Module

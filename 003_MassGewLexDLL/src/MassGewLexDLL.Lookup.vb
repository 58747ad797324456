' Read-only lookups into unit tables, where a table index from 0 to 11 selects one of twelve
' two-dimensional string arrays whose rows are entries and whose columns are fields. The entry
' count comes from the first dimension of the chosen array. Both the item lookup and the count
' query route through that count helper, so it decides which indexes are valid. A separate
' two-column array MassGew, bounded by MMassGewTabs, gives a kind of measure and a name per row.
' Errors come back as an empty string or -1 rather than as exceptions.
Option Strict On
Option Explicit On 

Partial Module MassGewLexDLL
    Partial Public Class MassGewLexFunc

#Region "Hilfsfunktionen"
        ''' <summary>
        ''' Returns the row count of the selected table, or -1 for an index outside 0 to 11. CShort
        ''' raises an overflow if a table ever held more than 32767 rows.
        ''' </summary>
        Private Function GetAnzItems(ByVal MassTab As Short) As Short
            Select Case MassTab
                Case 0
                    Return CShort(AlFl.GetLength(0))
                Case 1
                    Return CShort(AAFl.GetLength(0))
                Case 2
                    Return CShort(AlHo.GetLength(0))
                Case 3
                    Return CShort(ScHo.GetLength(0))
                Case 4
                    Return CShort(EiHo.GetLength(0))
                Case 5
                    Return CShort(GeMa.GetLength(0))
                Case 6
                    Return CShort(AlGe.GetLength(0))
                Case 7
                    Return CShort(HtLg.GetLength(0))
                Case 8
                    Return CShort(AtLg.GetLength(0))
                Case 9
                    Return CShort(AlLg.GetLength(0))
                Case 10
                    Return CShort(RuLg.GetLength(0))
                Case 11
                    Return CShort(MeLg.GetLength(0))
                Case Else
                    Return -1
            End Select
        End Function
#End Region

#Region "MMassGewGetItem"
        '------------------------------------------------------------------------------
        '
        'Funktionsname   : MMassGewGetItem
        'Funktionstyp    : Abfrage
        'Beschreibung    : Abfrage-Routine, Einheiten
        'Eingabeparameter: Masstab, Eintrag in Liste, Feld
        'Ausgabeparameter: Leerstring = Fehler, Feldinhalt bei Erfolg
        '
        '------------------------------------------------------------------------------
        Public Function MMassGewGetItem(ByVal MassTab As Short, ByVal Entry As Short, ByVal Field As Byte) As String
            ' Bounds check before indexing. For an unknown table GetAnzItems gives -1, so any
            ' Entry of 0 or more fails the first test and "" comes back. Example: a table of 5
            ' rows accepts Entry 0 to 4, and Entry 5 gives "". Field is a Byte, so only its upper
            ' limit needs checking. Or does not short-circuit, so all three tests are evaluated.
            If Entry > GetAnzItems(MassTab) - 1 Or Entry < 0 Or Field > 2 Then Return ""
            Select Case MassTab
                Case 0
                    Return AlFl(Entry, Field)
                Case 1
                    Return AAFl(Entry, Field)
                Case 2
                    Return AlHo(Entry, Field)
                Case 3
                    Return ScHo(Entry, Field)
                Case 4
                    Return EiHo(Entry, Field)
                Case 5
                    Return GeMa(Entry, Field)
                Case 6
                    Return AlGe(Entry, Field)
                Case 7
                    Return HtLg(Entry, Field)
                Case 8
                    Return AtLg(Entry, Field)
                Case 9
                    Return AlLg(Entry, Field)
                Case 10
                    Return RuLg(Entry, Field)
                Case 11
                    Return MeLg(Entry, Field)
                Case Else
                    Return ""
            End Select
        End Function
#End Region

#Region "MMassGewAlle"
        '------------------------------------------------------------------------------
        '
        'Funktionsname   : MMassGewAlle
        'Funktionstyp    : Abfrage
        'Beschreibung    : Suchroutine, Einheiten
        'Eingabeparameter: Zeile, Masseinheit, Einheit
        'Ausgabeparameter: Masseinheit und Einheit, leer bei Fehler
        '
        '------------------------------------------------------------------------------
        Public Sub MMassGewAlle(ByVal Zeile As Short, ByRef MassArt As String, ByRef Name As String)
            ' The outputs are cleared first so that a rejected row leaves both of the caller's
            ' variables as empty strings.
            MassArt = ""
            Name = ""
            If Zeile > (MMassGewTabs - 1) Or Zeile < 0 Then Exit Sub
            ' Column 0 holds the kind of measure and column 1 holds the name.
            MassArt = MassGew(Zeile, 0)
            Name = MassGew(Zeile, 1)
        End Sub
#End Region

#Region "MMassGewAnz"
        '------------------------------------------------------------------------------
        '
        'Funktionsname   : MMassGewAnz
        'Funktionstyp    : Abfrage
        'Beschreibung    : Anzahl Einträge
        'Eingabeparameter: Masstab
        'Ausgabeparameter: -1 = Fehler, Anzahl bei Erfolg
        '
        '------------------------------------------------------------------------------
        Public Function MMassGewAnz(ByVal MassGew As Short) As Short
            ' The parameter is a table index, and inside this function it hides the MassGew array
            ' read by MMassGewAlle. An index is accepted only when it is below MMassGewTabs and
            ' also matches one of the twelve cases in GetAnzItems.
            If MassGew < 0 Or MassGew > MMassGewTabs - 1 Then Return -1
            Return GetAnzItems(MassGew)
        End Function
#End Region
    End Class
End Module

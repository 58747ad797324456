Imports System.Math

Public Module MassGewLexDLL

    Partial Public Class MassGewLexFunc

        ''' <summary>
        ''' ReadOnly fields can be set only in a declaration or a constructor, so both values stay
        ''' fixed for the life of an instance.
        ''' </summary>
        Public ReadOnly MassGewLexDLLVers As String
        Public ReadOnly MMassGewTabs As Int16
        '---------------------------------------------------------------------------------
        Private MassGew(,) As String ' Sorting: 1 Protons, 2 Neutrons, 3 Mass Number, 4 Atomic mass, 5 Symbol, 6 Z, 7 Natural percentage 

        ''' <summary>
        ''' These arrays have no bounds and stay Nothing until sized, so indexing one before that
        ''' throws.
        ''' </summary>
        Private HtLg(,) As String ' Halbwertszeiten Liste (auch nicht stabile)

        ''' <summary>
        ''' Numbers such as period or price are held as text and need parsing before sorting or
        ''' arithmetic; as strings "10" sorts before "9".
        ''' </summary>
        Private AtLg(,) As String   '1 atomic number, 2 physical element, 3 Name, 4 Period, 5 Group,  6 Category, 7 Price per kg €, 8 Symbol

        Private RuLg(,) As String   '1 Atomic number, 2 Russian Name, 3 language, 4 official source reference

        Private MeLg(,) As String   '1 Atomic number, 2 Middle Age German Name, 3 language, 4 official source reference

        Private AlLg(,) As String   '1 Atomic number, 2 Alsatian German or French Name, 3 Language

        Private AlFl(,) As String   '1 Atomic number, 2 Flemish Name,  3 Language
        Private AAFl(,) As String   '1 Atomic number, 2 Afrikaans Flemish Name

        Private AlHo(,) As String   '1 Atomic number, 2 Old Holland Name,  3 Language
        Private EiHo(,) As String   '1 Atomic number, 2 Neo Holland Name
        Private ScHo(,) As String   '1 Atomic number, 2 strict Holland Name

        Private GeMa(,) As String '1 Atomic number, 2 Irish Gaelic spelling traditional, 3 Irish Gaelic spelling modern
        Private AlGe(,) As String '1 Atomic number, 2, 3 old, 4 Gothic Meaning

    End Class

End Module

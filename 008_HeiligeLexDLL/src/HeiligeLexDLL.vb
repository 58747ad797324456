' Declares the fields of HeiligeLexFunc: a read-only version string, two Short limits and twelve
' two-dimensional string tables named by month.
Partial Public Module HeiligeLexDLL
    Partial Public Class HeiligeLexFunc
        Public ReadOnly HeiligeLexDLLVers As String
        Private MaxHeilString As Short
        Private MaxEntries As Short

        ''' <summary>
        ''' None of the twelve arrays is allocated here, so each stays Nothing until assigned.
        ''' </summary>
        Private A_JanHeil(,) As String
        Private A_FebHeil(,) As String
        Private A_MarHeil(,) As String
        Private A_AprHeil(,) As String
        Private A_MaiHeil(,) As String
        Private A_JunHeil(,) As String
        Private A_JulHeil(,) As String
        Private A_AugHeil(,) As String
        Private A_SepHeil(,) As String
        Private A_OktHeil(,) As String
        Private A_NovHeil(,) As String
        Private A_DezHeil(,) As String
    End Class
End Module

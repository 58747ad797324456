' Declares the state of a partial class: a version string, size limits, one two-dimensional string
' array for each of the letters A through W and Z, and entry counters. With Option Strict Off,
' implicit narrowing conversions and late binding compile.
Option Strict Off
Option Explicit On

Module AltDeuLexDLL
    Partial Public Class AltDeuLexFunc
        ''' <summary>
        ''' Readonly with no initializer, so only a constructor of this class can assign it.
        ''' </summary>
        Public Readonly AltDeuLexDLLVers As String
        Private MaxString As Short
        Public Readonly MAnzAltDeuLexTabs As Short
        Private MaxEntries As Short
        ''' <summary>
        ''' These arrays have no bounds here and stay Nothing until ReDim or an assignment sizes
        ''' them.
        ''' </summary>
        Private A_LaBegr(,) As String
        Private B_LaBegr(,) As String
        Private C_LaBegr(,) As String
        Private D_LaBegr(,) As String
        Private E_LaBegr(,) As String
        Private F_LaBegr(,) As String
        Private G_LaBegr(,) As String
        Private H_LaBegr(,) As String
        Private I_LaBegr(,) As String
        Private J_LaBegr(,) As String
        Private K_LaBegr(,) As String
        Private L_LaBegr(,) As String
        Private M_LaBegr(,) As String
        Private N_LaBegr(,) As String
        Private O_LaBegr(,) As String
        Private P_LaBegr(,) As String
        Private Q_LaBegr(,) As String
        Private R_LaBegr(,) As String
        Private S_LaBegr(,) As String
        Private T_LaBegr(,) As String
        Private U_LaBegr(,) As String
        Private V_LaBegr(,) As String
        Private W_LaBegr(,) As String
        Private Z_LaBegr(,) As String
        Private TotEntrs As Integer
        Private AnzEntrs() As Short
    End Class
End Module

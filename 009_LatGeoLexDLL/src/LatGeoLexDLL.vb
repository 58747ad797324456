' Declares only the fields of LatGeoLexFunc, nested in the LatGeoLexDLL module: a version string,
' Int16 limits and counters, and one string array per initial letter.
Partial Public Module LatGeoLexDLL
Partial Public Class LatGeoLexFunc
    ''' <summary>
    ''' Readonly, so it can be assigned only in its declaration or in a constructor of this class.
    ''' </summary>
    Public Readonly LatGeoLexDLLVers As String
    Private MaxString As Int16
    Public Readonly MAnzLatGeoLexTabs As Int16
    Private MaxEntries As Int16
    ''' <summary>
    ''' One array per letter, 23 in all, covering A to Z except J, X and Y.
    ''' </summary>
    Private A_LaBegr() As String
    Private B_LaBegr() As String
    Private C_LaBegr() As String
    Private D_LaBegr() As String
    Private E_LaBegr() As String
    Private F_LaBegr() As String
    Private G_LaBegr() As String
    Private H_LaBegr() As String
    Private I_LaBegr() As String
    Private K_LaBegr() As String
    Private L_LaBegr() As String
    Private M_LaBegr() As String
    Private N_LaBegr() As String
    Private O_LaBegr() As String
    Private P_LaBegr() As String
    Private Q_LaBegr() As String
    Private R_LaBegr() As String
    Private S_LaBegr() As String
    Private T_LaBegr() As String
    Private U_LaBegr() As String
    Private V_LaBegr() As String
    Private W_LaBegr() As String
    Private Z_LaBegr() As String
    Private TotEntrs As Int16
    Private AnzEntrs() As Int16
End Class
End Module

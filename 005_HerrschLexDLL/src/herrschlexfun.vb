' Declares the fields of a partial class nested in a partial module: a read-only version string, a
' read-only list count, twenty-nine private two-dimensional string tables, and a one-dimensional
' string array.
Partial Public Module HerrschLexDLL
Partial Public Class HerrschLexFunc
    ''' <summary>
    ''' As ReadOnly, it can be assigned only in an initializer or a constructor of this class, and
    ''' it stays fixed per instance after that.
    ''' </summary>
    Public ReadOnly HerrschLexDLLVers As String
    'Version number of dll
    Public ReadOnly MAnzHerrschTabs As Short
    'Number of available Herrscher Lists

#Region "Variablen"
    'Paepste|DeutschKK|FranzKo|TrBisch|KoeBisch|MaiBisch|PfaBeiRhein|Brandenbg|Sachsen|Augsburg|Bamberg|Basel|Eichstaedt|Freiburg|Freising|Fulda|Hildesheim|Luettich|Metz|MueBisch|Osnabruck|PaderBisch|Passau|Regensburg|Salzburg|Speier|Strassburg|Worms|Wuerzburg
    Private Paepste(,) As String
    ''' <summary>
    ''' Like every table here, it is declared without bounds, so it is Nothing until an array is
    ''' assigned, and indexing it before then throws a NullReferenceException.
    ''' </summary>
    Private DeutschKK(,) As String
    Private FranzKo(,) As String
    Private TrBisch(,) As String
    Private KoeBisch(,) As String
    Private MaiBisch(,) As String
    Private PfaBeiRhein(,) As String
    Private Brandenbg(,) As String
    Private Sachsen(,) As String
    Private Augsburg(,) As String
    Private Bamberg(,) As String
    Private Basel(,) As String
    Private Eichstaedt(,) As String
    Private Freiburg(,) As String
    Private Freising(,) As String
    Private Fulda(,) As String
    Private Hildesheim(,) As String
    Private Luettich(,) As String
    Private Metz(,) As String
    Private MueBisch(,) As String
    Private Osnabruck(,) As String
    Private PaderBisch(,) As String
    Private Passau(,) As String
    Private Regensburg(,) As String
    Private Salzburg(,) As String
    Private Speier(,) As String
    Private Strassburg(,) As String
    Private Worms(,) As String
    Private Wuerzburg(,) As String

    ''' <summary>
    ''' It has one dimension, unlike the tables, and it is likewise Nothing until assigned.
    ''' </summary>
    Private HerrschNamen() As String
#End Region
End Class
End Module

Partial Public Module LateinLexDLL

 Partial Public Class LateinLexFunc 'Definition der Klasse (aufgesplittet in mehrere Module)

    'Definition der eigenen (selbst definierten) Eigenschaften
    Public ReadOnly LateinLexDLLVers As String
    'Definition der Grösse der Nutzdaten:
    'Daten werden Buchstabenweise unterteilt:
    'ein Datei mit allen Wörtern (jeder eintrag mit /n abgeschlossen):
    Private MaxString As Short 'Grosse des Stringsarrays (Zeilen)
    ''' <summary>
    ''' ReadOnly, so it can only be set in its declaration or in a constructor of this class.
    ''' </summary>
    Private ReadOnly MAnzLatLexTabs As Short 'Anzahl der besetzten Daten-LexTable
    'Variablen für die Datenhaltung:
    Private MaxEntries As Short 'Maximale Einträge zu einem bestimmten Buchstaben
    ''' <summary>
    ''' Twenty-two lists, one per initial letter; J, W, X and Y have no list of their own.
    ''' </summary>
    Private A_LaBegr() As String 'Variablen für die Datenhaltung eines bestimmten Buchstabens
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
    Private Z_LaBegr() As String

    'Array für die faktische Anzahl der Einträge:
    Private TotEntrs As Short 'Faktische Anzahl der Einträge (Tasächliche Länge des Feldes Lat Begriffe)
    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until dimensioned; Short limits each count to
    ''' 32767.
    ''' </summary>
    Private AnzEntrs() As Short 'Faktische Anzahlde der Einträge zu einem bestimmten Buchstaben

  End Class

End Module

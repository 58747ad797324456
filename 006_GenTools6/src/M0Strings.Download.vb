' Holds German text pieces for download progress and error messages. Their leading and trailing
' spaces let a file name, source or error text be joined straight onto them.
Partial Module M0Strings
#Region " Error-Strings für LogFiles etc -- SprachModus E "

    Friend U6_T1 As String = "Die Datei "
    Friend U6_T2 As String = "wird heruntergeladen."

    Friend U6_T4 As String = "Beim Download wurde ein Fehler festgestellt: "
    Friend U6_T5 As String = "Fehler beim Download: "
    Friend U6_T6 As String = " von "
    Friend U6_T7 As String = " heruntergeladen"
    Friend U6_T8 As String = "Fehler: "

#End Region ' Error-Strings für LogFiles etc
End Module

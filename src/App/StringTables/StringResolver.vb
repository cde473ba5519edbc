' Stand-in for the program's own texts: they are kept hidden and are not in this repository, so
' nothing here decodes or holds them. Every id reads as one blank (a single space), so that texts
' built from these ids stay apart, the splits on them still find their parts, and the checks
' against them agree.
Namespace App.StringTables
Module StringResolver
    Public Function GetString(ByVal Id As Integer) As String
        Return " "
    End Function
End Module
End Namespace

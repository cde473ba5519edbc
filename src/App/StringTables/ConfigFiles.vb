' Keeps two file paths as shared module state, reports whether each file exists, and reads values
' out of them. The autocomplete file is a run of sections, each opened by a line holding its name.
' The options file holds "key:value" lines, and lines starting with '#' are skipped. Both paths
' must be set before the readers are called, because each reader opens its file straight from the
' field.
Imports System.IO
Namespace App.StringTables
Module ConfigFiles
    Public AutoComplete_FConfig_path As String
    Public OptionsFConfig_path As String


    Public Function AutoCompleteFileExists() As Boolean
        Dim Found As Boolean = False
        If File.Exists(AutoComplete_FConfig_path) Then
            Found = True
        End If
        Return Found
    End Function

    Public Function OptionsFileExists() As Boolean
        Dim Found As Boolean = False
        If File.Exists(OptionsFConfig_path) Then
            Found = True
        End If
        Return Found
    End Function

    ''' <summary>
    ''' The returned list starts at the line equal to Type and includes it. Reading stops at the
    ''' first line containing the next section name, and that line is added too, or at the end of
    ''' the file.
    ''' </summary>
    Public Function LoadAutoCompleteList(ByVal Type As String) As AutoCompleteStringCollection
        Dim AutocompleteList = New AutoCompleteStringCollection()
        Dim sr As StreamReader = New StreamReader(AutoComplete_FConfig_path)
        Dim line As String = ""
        Dim ToFind As String = ""
        Dim Continue_Add As Boolean = False

        ' The section order is Pays, Ville, Club, Province. Any other Type leaves ToFind empty.
        If Type = "Pays" Then
            ToFind = "Ville"
        ElseIf Type = "Ville" Then
            ToFind = "Club"
        ElseIf Type = "Club" Then
            ToFind = "Province"
        End If
        ' The stop test runs on every line, including lines before the Type header, and matches a
        ' substring without regard to case. For example, with Type "Ville" the list holds "Ville",
        ' its entries, and then the first line containing "club".
        Do
            line = sr.ReadLine
            If line = Type Then
                Continue_Add = True
            End If
            If Continue_Add Then
                AutocompleteList.Add(line)
            End If
        Loop Until sr.EndOfStream OrElse InStr(line, ToFind, CompareMethod.Text) > 0

        sr.Close()

        Return AutocompleteList
    End Function

    Public Function ReadOptionValue(ByVal Type As String)
        Dim Resultat As String = ""
        Dim Reslt As String = ""
        Dim sr As StreamReader = New StreamReader(OptionsFConfig_path)
        Dim line As String = ""

        ' The whole file is scanned, so if a key appears twice, the last matching line wins. If no
        ' line matches, the empty string is returned.
        Do
            line = sr.ReadLine
            If Len(line) > 0 Then
                If Not GetChar(line, 1) = "#" Then
                    Reslt = Split(line, ":", 2, CompareMethod.Text)(0)
                    If Reslt = Type Then
                        ' Only the first ':' splits the line. For example, "Langue:fr:be" with
                        ' Type "Langue" gives Reslt "Langue" (6 characters), and Mid from position
                        ' 8 returns "fr:be".
                        Resultat = Mid(line, Len(Reslt) + 2)
                    End If
                End If
            End If

        Loop Until sr.EndOfStream
        sr.Close()

        Return Resultat
    End Function

End Module
End Namespace

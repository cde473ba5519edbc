Namespace App.StringTables
Module FileHelper
    ' Clé propre au programme pour le chiffrement du fichier du concours
    Private Const CryptKey As String = "Petanque CUP - fichier du concours"

    ''' <summary>
    ''' With a tournament open, asks whether to save it: Yes saves and goes on, No goes on, Cancel
    ''' stops. With none open, goes on without asking.
    ''' </summary>
    Public Function YesNoMsgbox(ByVal NomConcours As String, ByVal FichierConcours As String, ByVal Style As MsgBoxStyle) As Boolean
        If String.IsNullOrEmpty(NomConcours) Then Return True
        Select Case MsgBox("Enregistrer le concours " & NomConcours & " ?", Style Or MsgBoxStyle.Question, NomConcours)
            Case MsgBoxResult.Yes
                TeamList.SaveConcours(Petanque_CUP.frm_Main.TypeEquipe, NomConcours, Petanque_CUP.frm_Main.Days)
                Return True
            Case MsgBoxResult.No
                Return True
        End Select
        Return False
    End Function

    Public Sub CleanTempDirectory(ByVal Folder As String)
        If Directory.Exists(Folder) Then
            For Each FileName As String In Directory.GetFiles(Folder)
                File.Delete(FileName)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The teams matching every criterion given: team number, player name in any of the three
    ''' names, club. An empty box or the reset text is no criterion.
    ''' </summary>
    Public Function GetDTGEquipeSearch(ByVal Coll As Collection, ByVal Numero As String, ByVal Nom As String, ByVal Club As String) As Collection
        Dim Found As New Collection
        For Each Equipe As Petanque_CUP.cls_Equipe In Coll
            If (NoCriterion(Numero) OrElse Equipe.Equipe = Val(Numero)) _
                AndAlso (NoCriterion(Nom) OrElse InStr(Equipe.Nom_1, Nom, CompareMethod.Text) > 0 OrElse InStr(Equipe.Nom_2, Nom, CompareMethod.Text) > 0 OrElse InStr(Equipe.Nom_3, Nom, CompareMethod.Text) > 0) _
                AndAlso (NoCriterion(Club) OrElse InStr(Equipe.Club, Club, CompareMethod.Text) > 0) Then
                Found.Add(Equipe)
            End If
        Next
        Return Found
    End Function

    Private Function NoCriterion(ByVal Text As String) As Boolean
        Return String.IsNullOrEmpty(Text) OrElse Text = StringResolver.GetString(736856823)
    End Function

    ''' <summary>
    ''' A copy of Source with the new upper bounds; the cells that both share keep their contents.
    ''' </summary>
    Public Function ResizeArray(ByVal Source As String(,), ByVal Rows As Integer, ByVal Cols As Integer) As String(,)
        Dim Result(Rows, Cols) As String
        If Source IsNot Nothing Then
            For Row As Integer = 0 To Math.Min(Rows, Source.GetUpperBound(0))
                For Col As Integer = 0 To Math.Min(Cols, Source.GetUpperBound(1))
                    Result(Row, Col) = Source(Row, Col)
                Next
            Next
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Sets LangageUI and writes it into the options file, in place of the line it had.
    ''' </summary>
    Public Sub ChangeUiLang(ByVal Lang As String)
        Petanque_CUP.frm_Main.LangageUI = Lang
        Dim Lines As New List(Of String)
        For Each Line As String In File.ReadAllLines(OptionsFConfig_path)
            If Not Line.StartsWith("LangageUI:") Then Lines.Add(Line)
        Next
        Lines.Add("LangageUI:" & Lang)
        File.WriteAllLines(OptionsFConfig_path, Lines)
    End Sub

    Private Function CryptProvider() As System.Security.Cryptography.TripleDESCryptoServiceProvider
        Dim Provider As New System.Security.Cryptography.TripleDESCryptoServiceProvider
        Using Hash As New System.Security.Cryptography.MD5CryptoServiceProvider
            Provider.Key = Hash.ComputeHash(System.Text.Encoding.UTF8.GetBytes(CryptKey))
        End Using
        Provider.Mode = System.Security.Cryptography.CipherMode.ECB
        Return Provider
    End Function

    ' TripleDES with the program's own key, as Base64 text
    Public Function TEncrypt(ByVal Text As String) As String
        Dim Data() As Byte = System.Text.Encoding.UTF8.GetBytes(Text)
        Using Provider = CryptProvider()
            Return Convert.ToBase64String(Provider.CreateEncryptor().TransformFinalBlock(Data, 0, Data.Length))
        End Using
    End Function

    Public Function TDecrypt(ByVal Text As String) As String
        Dim Data() As Byte = Convert.FromBase64String(Text)
        Using Provider = CryptProvider()
            Return System.Text.Encoding.UTF8.GetString(Provider.CreateDecryptor().TransformFinalBlock(Data, 0, Data.Length))
        End Using
    End Function

End Module
End Namespace

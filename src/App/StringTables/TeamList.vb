' Adds and removes team objects in a 1-based VB Collection that feeds a DataGridView. A new team
' takes an Id and seed one higher than those of the last item, and is keyed by its Id as text.
' Adding rebinds the grid through a new BindingSource. Removing finds the item by Id and leaves
' the refresh to Reload_Equipe.
Namespace App.StringTables
Partial Module TeamList
    Public Sub AddTeam(ByVal Id_Event As Integer, ByVal Nom_1 As String, ByVal Nom_2 As String, ByVal Nom_3 As String, ByVal Club As String, Lic_1 As String, Lic_2 As String, Lic_3 As String, PaieInscription As Boolean, Coll As Collection, dgView As DataGridView, SourceBind As BindingSource)
        Dim NewEquipe As Petanque_CUP.cls_Equipe
        Dim Higher_ID As Integer = 1
        If Not Coll.Count > 0 Then
            Higher_ID = 1
        Else
            ' The new Id comes from the last item, not the largest one. If the last Id is 5, the
            ' new team gets 6.
            Higher_ID = Coll.Item(Coll.Count).Id + 1
        End If
        Dim Higher_Seed As Integer = 1
        If Coll.Count > 0 Then
            Higher_Seed = Coll.Item(Coll.Count).Equipe + 1
        End If

        NewEquipe = New Petanque_CUP.cls_Equipe(Higher_ID, Higher_Seed, Nom_1, Nom_2, Nom_3, Club, Lic_1, Lic_2, Lic_3, PaieInscription)

        Coll.Add(NewEquipe, Higher_ID & "")

        dgView.DataSource = Nothing
        ' SourceBind is passed ByVal, so the new BindingSource reaches only the grid, not the
        ' caller's variable.
        SourceBind = Nothing

        SourceBind = New BindingSource
        SourceBind.DataSource = Coll
        dgView.DataSource = SourceBind
    End Sub

    Public Sub RemoveTeam(ByVal Id_Equipe As Integer, ByVal Coll As Collection, dgView As DataGridView)
        Dim Ctr As Integer
        Dim IndexToRemove As Integer
        Dim collTemp As Petanque_CUP.cls_Equipe

        If Coll.Count > 0 Then
            ' Collection indices start at 1, so 0 means no match has been found. The loop keeps
            ' the last matching position.
            IndexToRemove = 0
            For Ctr = 1 To Coll.Count
                collTemp = Coll.Item(Ctr)
                If collTemp.Id = Id_Equipe Then
                    IndexToRemove = Ctr
                End If
            Next
            Coll.Remove(IndexToRemove)
            Reload_Equipe(Coll, dgView)
        End If

    End Sub


End Module
End Namespace

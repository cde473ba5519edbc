''' <summary>
''' Checks that the main window opens with three tabs in the order Équipes, Concours, Résultats and
''' has a team collection.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub StartShowsTheThreeTabs()
        Ui.Run(Sub(Main)
                   Assert.Equal({"Équipes", "Concours", "Résultats"}, Main.TabControl1.TabPages.Cast(Of TabPage)().Select(Function(P) P.Text).ToArray())
                   Assert.NotNull(Main.ColEquipe)
               End Sub)
    End Sub
End Class

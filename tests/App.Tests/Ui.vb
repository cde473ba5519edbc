Imports System.Reflection
Imports System.Threading

' Starts the main window through the program's own start-up code on a thread of the test's, and
' answers the dialogs that the program opens.
Module Ui
    Private ReadOnly Lock As New Object

    Sub Run(ByVal Body As Action(Of frm_Main))
        Dim Failure As Exception = Nothing
        Dim Worker As New Thread(
            Sub()
                Dim App As New My.MyApplication()
                GetType(My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(App, Nothing)
                Dim Main As frm_Main = CType(App.GetType().BaseType.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(App), frm_Main)
                Try
                    Main.Show()
                    Application.DoEvents()
                    Body(Main)
                Catch Ex As Exception
                    Failure = Ex
                Finally
                    Main.Dispose()
                End Try
            End Sub)
        Worker.SetApartmentState(ApartmentState.STA)
        SyncLock Lock
            Worker.Start()
            Worker.Join()
        End SyncLock
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    ' Answers the modal dialogs opened from now on, one answer each, in order
    Sub Answer(ParamArray Answers() As Action(Of Form))
        Dim Pending As New Queue(Of Action(Of Form))(Answers)
        Dim Seen As New HashSet(Of Form)
        Dim Clock As New System.Windows.Forms.Timer With {.Interval = 150}
        AddHandler Clock.Tick,
            Sub()
                For Each Dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Pending.Count > 0 AndAlso Dialog.Modal AndAlso Dialog.Visible AndAlso Seen.Add(Dialog) Then Pending.Dequeue()(Dialog)
                Next
                If Pending.Count = 0 Then Clock.Stop()
            End Sub
        Clock.Start()
    End Sub

    ' Runs the action, answering the dialog it opens with this result; True when one was opened
    Function Asks(ByVal Result As DialogResult, ByVal Action As Action) As Boolean
        Dim Asked As Boolean = False
        Answer(Sub(Dialog)
                   Asked = True
                   Dialog.DialogResult = Result
               End Sub)
        Action()
        Return Asked
    End Function

    ' Presses the dialog's button that gives this result
    Function Press(ByVal Result As DialogResult) As Action(Of Form)
        Return Sub(Dialog) Dialog.DialogResult = Result
    End Function

    ' Types the text into the dialog's first text box, then presses OK
    Function Type(ByVal Text As String) As Action(Of Form)
        Return Sub(Dialog)
                   Controls(Dialog).OfType(Of TextBox)().First().Text = Text
                   Controls(Dialog).OfType(Of Button)().First(Function(B) B.Text.Replace("&", "") = "OK").PerformClick()
               End Sub
    End Function

    ' Fills the team dialog and presses OK
    Function Team(ByVal Name1 As String, ByVal Name2 As String, ByVal Club As String) As Action(Of Form)
        Return Sub(Dialog)
                   Dim Form As frm_AddTeam = CType(Dialog, frm_AddTeam)
                   Form.NameJ1TextBox.Text = Name1
                   Form.NameJ2TextBox.Text = Name2
                   Form.ClubTextBox.Text = Club
                   Form.OkButton.PerformClick()
               End Sub
    End Function

    ' Chooses this file in an open or save dialog
    Function Choose(ByVal FileName As String) As Action(Of Form)
        Return Sub(Dialog)
                   Controls(Dialog).OfType(Of ComboBox)().First(Function(C) C.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                   Controls(Dialog).OfType(Of Button)().First(Function(B) B.Text = "Save" Or B.Text = "Open").PerformClick()
               End Sub
    End Function

    ' Enters teams through the program's TeamList.AddTeam: "Nom1 Nom2 Club" each
    Sub Teams(ByVal Main As frm_Main, ByVal Count As Integer)
        For Number As Integer = 1 To Count
            TeamList.AddTeam(0, "Nom" & Number, "Autre" & Number, "", "Club" & Number, "", "", "", False, Main.ColEquipe, Main.GridControl1, Main.BindingSource_Player_team)
        Next
    End Sub

    ' Enters the teams, then draws the first round from the Concours tab
    Sub FirstRound(ByVal Main As frm_Main, ByVal Count As Integer)
        Teams(Main, Count)
        Main.TabControl1.SelectedTab = Main.TabPage2
        Main.buttonConcoursSuivant.PerformClick()
    End Sub

    ' Clicks in the middle of a grid's cell, as the mouse does
    Sub Click(ByVal Grid As DataGridView, ByVal Cell As DataGridViewCell)
        Dim Bounds As Rectangle = Grid.GetCellDisplayRectangle(Cell.ColumnIndex, Cell.RowIndex, False)
        Dim Args As New MouseEventArgs(MouseButtons.Left, 1, Bounds.X + Bounds.Width \ 2, Bounds.Y + Bounds.Height \ 2, 0)
        For Each Handler As String In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            GetType(DataGridView).GetMethod(Handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grid, {Args})
        Next
    End Sub

    ' Types a value into a cell of the grid the way a user ends an edit
    Sub Edit(ByVal Grid As DataGridView, ByVal Row As Integer, ByVal Column As DataGridViewColumn, ByVal Value As String)
        Grid.CurrentCell = Grid.Rows(Row).Cells(Column.Index)
        Grid.BeginEdit(True)
        Grid.EditingControl.Text = Value
        Grid.EndEdit()
    End Sub

    ' Types both scores of every match of the displayed round, team 1 winning 13 to Loser
    Sub Scores(ByVal Main As frm_Main, ByVal Loser As Integer)
        For Row As Integer = 0 To Main.GridControl_match.Rows.Count - 1
            Edit(Main.GridControl_match, Row, Main.columnConcoursScore1, "13")
            Edit(Main.GridControl_match, Row, Main.columnConcoursScore2, CStr(Loser))
        Next
    End Sub

    ' The team numbers of the displayed round, "1-2" a match
    Function Pairs(ByVal Main As frm_Main) As String()
        Return Main.GridControl_match.Rows.Cast(Of DataGridViewRow)().Select(Function(R) Split(CStr(R.Cells(Main.ColumnNine.Index).Value), " ")(1) & "-" & Split(CStr(R.Cells(Main.ColumnTwelve.Index).Value), " ")(1)).ToArray()
    End Function

    Function Controls(ByVal Parent As Control) As IEnumerable(Of Control)
        Return Parent.Controls.Cast(Of Control)().SelectMany(Function(C) {C}.Concat(Controls(C)))
    End Function
End Module

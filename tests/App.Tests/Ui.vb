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

    Function Controls(ByVal Parent As Control) As IEnumerable(Of Control)
        Return Parent.Controls.Cast(Of Control)().SelectMany(Function(C) {C}.Concat(Controls(C)))
    End Function
End Module

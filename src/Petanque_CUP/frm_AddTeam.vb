' Collects a team's three player names and club in a dialog. The caller fills the public fields
' before showing it. Load copies them into the text boxes, and only OK copies the edited text back
' and returns DialogResult.OK, so after Cancel the fields keep their original values. Text
' comparison makes the InStr name test in TextBox_Click case-insensitive.
Option Compare Text

Namespace Petanque_CUP
Public Class frm_AddTeam

    ''' <summary>
    ''' Empty by default, so the boxes start blank when the caller sets nothing.
    ''' </summary>
    Public Club As String = ""
    Public NameJ1 As String = ""
    Public NameJ2 As String = ""
    Public NameJ3 As String = ""

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf AddTeam_Load
        AddHandler Me.OkButton.Click, AddressOf OkButton_Click
    End Sub

    Private Sub AddTeam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NameJ1TextBox.Text = NameJ1
        NameJ2TextBox.Text = NameJ2
        NameJ3TextBox.Text = NameJ3
        ClubTextBox.Text = Club
        ' Autocomplete is attached only when the main form's flags allow it. Names and clubs draw
        ' on separate collections.
        If frm_Main.SuggestName Then
            Suggest(NameJ1TextBox, frm_Main.AutoCompleteSourceNoms)
            Suggest(NameJ2TextBox, frm_Main.AutoCompleteSourceNoms)
            Suggest(NameJ3TextBox, frm_Main.AutoCompleteSourceNoms)
        End If
        If frm_Main.SuggestClub Then Suggest(ClubTextBox, frm_Main.AutoCompleteSourceClubs)
    End Sub

    Private Sub Suggest(ByVal Box As TextBox, ByVal Source As AutoCompleteStringCollection)
        Box.AutoCompleteCustomSource = Source
        Box.AutoCompleteSource = AutoCompleteSource.CustomSource
        Box.AutoCompleteMode = AutoCompleteMode.SuggestAppend
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NameJ1 = NameJ1TextBox.Text
        NameJ2 = NameJ2TextBox.Text
        NameJ3 = NameJ3TextBox.Text
        Club = ClubTextBox.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TextBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameJ1TextBox.Click, ClubTextBox.Click, NameJ3TextBox.Click, NameJ2TextBox.Click, LicenceJ1TextBox.Click, LicenceJ3TextBox.Click, LicenceJ2TextBox.Click

        'Si un champ est sélectionné, on le mets tout entier en Highlight 
        Dim tb As New TextBox
        ' Only controls placed directly on the form are scanned. If none named like a text box has
        ' focus, tb stays a new detached box and SelectAll changes nothing on screen.
        For Each ctrl As Control In Me.Controls
            If InStr(ctrl.Name, "TextBox") > 0 Then
                If ctrl.Focused Then
                    tb = CType(ctrl, TextBox)
                End If
            End If
        Next
        tb.SelectAll()
    End Sub

End Class
End Namespace

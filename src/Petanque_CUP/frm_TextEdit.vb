' A modal dialog that shows a text file in a RichTextBox and saves the edits back to it. When the
' flag is set, each line goes through FileHelper.TDecrypt on load and TEncrypt on save.
' TextEdit_Show must store the file name and flag before ShowDialog, because the Load handler
' reads them. Cancel closes without writing.
Imports App.StringTables

Namespace Petanque_CUP
Public Class frm_TextEdit
    Private Filename As String
    Private NeedCrypt As Boolean

    Public Sub TextEdit_Show(ByVal FileEd As String, ByVal Crypt As Boolean)
        NeedCrypt = Crypt
        Filename = FileEd
        me.ShowDialog()
    End Sub

    Private Sub Button_TextEdit_Annul_Click(sender As System.Object, e As System.EventArgs) Handles Button_TextEdit_Annul.Click
        Me.Close()
    End Sub

    Private Sub frm_TextEdit_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The file is read again for the array size and for each line. Lines are handled one at a
        ' time, so each stored line maps to one displayed line.
        Dim file(System.IO.File.ReadAllLines(Filename).Length - 1) As String

        For Ctr As Integer = 0 To System.IO.File.ReadAllLines(Filename).Length - 1
            Dim line As String = ""
            If NeedCrypt Then
                line = FileHelper.TDecrypt(System.IO.File.ReadAllLines(Filename)(Ctr))
            Else
                line = System.IO.File.ReadAllLines(Filename)(Ctr)
            End If
            file(Ctr) = line
        Next
        Me.RichTextBox1.Lines = file
    End Sub

    Private Sub Button_TextEdit_OK_Click(sender As System.Object, e As System.EventArgs) Handles Button_TextEdit_OK.Click
        ' The array has one slot per line in the box, so the saved file has the same number of
        ' lines as the editor.
        Dim file(Me.RichTextBox1.Lines.Length - 1) As String

        For Ctr As Integer = 0 To Me.RichTextBox1.Lines.Length - 1
            Dim line As String = ""
            If NeedCrypt Then
                line = FileHelper.TEncrypt(Me.RichTextBox1.Lines(Ctr))
            Else
                line = Me.RichTextBox1.Lines(Ctr)
            End If
            file(Ctr) = line
        Next

        ' WriteAllLines replaces the whole file with the edited lines.
        System.IO.File.WriteAllLines(Filename, file)
        Me.Close()
    End Sub
End Class
End Namespace

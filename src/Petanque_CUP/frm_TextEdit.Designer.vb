Namespace Petanque_CUP
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_TextEdit
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_TextEdit))
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Button_TextEdit_OK = New System.Windows.Forms.Button()
        Me.Button_TextEdit_Annul = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        resources.ApplyResources(Me.RichTextBox1, "RichTextBox1")
        Me.RichTextBox1.Name = "RichTextBox1"
        '
        'Button_TextEdit_OK
        '
        resources.ApplyResources(Me.Button_TextEdit_OK, "Button_TextEdit_OK")
        Me.Button_TextEdit_OK.Image = My.Resources.Resource_PCUP.dialog_ok_3
        Me.Button_TextEdit_OK.Name = "Button_TextEdit_OK"
        Me.Button_TextEdit_OK.UseVisualStyleBackColor = True
        '
        'Button_TextEdit_Annul
        '
        resources.ApplyResources(Me.Button_TextEdit_Annul, "Button_TextEdit_Annul")
        Me.Button_TextEdit_Annul.Image = My.Resources.Resource_PCUP.dialog_close
        Me.Button_TextEdit_Annul.Name = "Button_TextEdit_Annul"
        Me.Button_TextEdit_Annul.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.Button_TextEdit_OK, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_TextEdit_Annul, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'frm_TextEdit
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Name = "frm_TextEdit"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button_TextEdit_OK As System.Windows.Forms.Button
    Friend WithEvents Button_TextEdit_Annul As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
End Namespace

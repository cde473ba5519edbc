Namespace Petanque_CUP
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AddTeam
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_AddTeam))
        Me.TableLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.ClubTextBox = New System.Windows.Forms.TextBox()
        Me.ClubLabel = New System.Windows.Forms.Label()
        Me.NameJ1Label = New System.Windows.Forms.Label()
        Me.NameJ1TextBox = New System.Windows.Forms.TextBox()
        Me.NameJ2Label = New System.Windows.Forms.Label()
        Me.NameJ2TextBox = New System.Windows.Forms.TextBox()
        Me.NameJ3Label = New System.Windows.Forms.Label()
        Me.NameJ3TextBox = New System.Windows.Forms.TextBox()
        Me.LicenceJ1Label = New System.Windows.Forms.Label()
        Me.LicenceJ1TextBox = New System.Windows.Forms.TextBox()
        Me.LicenceJ2Label = New System.Windows.Forms.Label()
        Me.LicenceJ2TextBox = New System.Windows.Forms.TextBox()
        Me.LicenceJ3Label = New System.Windows.Forms.Label()
        Me.LicenceJ3TextBox = New System.Windows.Forms.TextBox()
        Me.TableLayout.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayout, "TableLayoutPanel1")
        Me.TableLayout.Controls.Add(Me.OkButton, 0, 0)
        Me.TableLayout.Controls.Add(Me.CancelButton, 1, 0)
        Me.TableLayout.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OkButton, "OK_Button")
        Me.OkButton.Image = My.Resources.Resource_PCUP.dialog_ok_3
        Me.OkButton.Name = "OK_Button"
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.CancelButton, "Cancel_Button")
        Me.CancelButton.DialogResult = Global.System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = My.Resources.Resource_PCUP.dialog_close
        Me.CancelButton.Name = "Cancel_Button"
        '
        'TextBox_NewClub
        '
        resources.ApplyResources(Me.ClubTextBox, "TextBox_NewClub")
        Me.ClubTextBox.Name = "TextBox_NewClub"
        '
        'Label1
        '
        resources.ApplyResources(Me.ClubLabel, "Label1")
        Me.ClubLabel.Name = "Label1"
        '
        'Label_NewJ1
        '
        resources.ApplyResources(Me.NameJ1Label, "Label_NewJ1")
        Me.NameJ1Label.Name = "Label_NewJ1"
        '
        'TextBox_NewJ1
        '
        resources.ApplyResources(Me.NameJ1TextBox, "TextBox_NewJ1")
        Me.NameJ1TextBox.Name = "TextBox_NewJ1"
        '
        'Label_NewJ2
        '
        resources.ApplyResources(Me.NameJ2Label, "Label_NewJ2")
        Me.NameJ2Label.Name = "Label_NewJ2"
        '
        'TextBox_NewJ2
        '
        resources.ApplyResources(Me.NameJ2TextBox, "TextBox_NewJ2")
        Me.NameJ2TextBox.Name = "TextBox_NewJ2"
        '
        'Label_NewJ3
        '
        resources.ApplyResources(Me.NameJ3Label, "Label_NewJ3")
        Me.NameJ3Label.Name = "Label_NewJ3"
        '
        'TextBox_NewJ3
        '
        resources.ApplyResources(Me.NameJ3TextBox, "TextBox_NewJ3")
        Me.NameJ3TextBox.Name = "TextBox_NewJ3"
        '
        'Label_NewLicenceJ1
        '
        resources.ApplyResources(Me.LicenceJ1Label, "Label_NewLicenceJ1")
        Me.LicenceJ1Label.Name = "Label_NewLicenceJ1"
        '
        'TextBox_NewLicenceJ1
        '
        resources.ApplyResources(Me.LicenceJ1TextBox, "TextBox_NewLicenceJ1")
        Me.LicenceJ1TextBox.Name = "TextBox_NewLicenceJ1"
        '
        'Label_NewLicenceJ2
        '
        resources.ApplyResources(Me.LicenceJ2Label, "Label_NewLicenceJ2")
        Me.LicenceJ2Label.Name = "Label_NewLicenceJ2"
        '
        'TextBox_NewLicenceJ2
        '
        resources.ApplyResources(Me.LicenceJ2TextBox, "TextBox_NewLicenceJ2")
        Me.LicenceJ2TextBox.Name = "TextBox_NewLicenceJ2"
        '
        'Label_NewLicenceJ3
        '
        resources.ApplyResources(Me.LicenceJ3Label, "Label_NewLicenceJ3")
        Me.LicenceJ3Label.Name = "Label_NewLicenceJ3"
        '
        'TextBox_NewLicenceJ3
        '
        resources.ApplyResources(Me.LicenceJ3TextBox, "TextBox_NewLicenceJ3")
        Me.LicenceJ3TextBox.Name = "TextBox_NewLicenceJ3"
        '
        'frm_AddTeam
        '
        Me.AcceptButton = Me.OkButton
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.Controls.Add(Me.LicenceJ3Label)
        Me.Controls.Add(Me.LicenceJ3TextBox)
        Me.Controls.Add(Me.LicenceJ2Label)
        Me.Controls.Add(Me.LicenceJ2TextBox)
        Me.Controls.Add(Me.LicenceJ1Label)
        Me.Controls.Add(Me.LicenceJ1TextBox)
        Me.Controls.Add(Me.NameJ3Label)
        Me.Controls.Add(Me.NameJ3TextBox)
        Me.Controls.Add(Me.NameJ2Label)
        Me.Controls.Add(Me.NameJ2TextBox)
        Me.Controls.Add(Me.NameJ1Label)
        Me.Controls.Add(Me.NameJ1TextBox)
        Me.Controls.Add(Me.ClubLabel)
        Me.Controls.Add(Me.ClubTextBox)
        Me.Controls.Add(Me.TableLayout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_AddTeam"
        Me.ShowInTaskbar = False
        Me.TableLayout.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents ClubTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ClubLabel As System.Windows.Forms.Label
    Friend WithEvents NameJ1Label As System.Windows.Forms.Label
    Friend WithEvents NameJ1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameJ2Label As System.Windows.Forms.Label
    Friend WithEvents NameJ2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameJ3Label As System.Windows.Forms.Label
    Friend WithEvents NameJ3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents LicenceJ1Label As System.Windows.Forms.Label
    Friend WithEvents LicenceJ1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents LicenceJ2Label As System.Windows.Forms.Label
    Friend WithEvents LicenceJ2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents LicenceJ3Label As System.Windows.Forms.Label
    Friend WithEvents LicenceJ3TextBox As System.Windows.Forms.TextBox
End Class
End Namespace

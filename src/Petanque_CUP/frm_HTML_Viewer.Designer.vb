Namespace Petanque_CUP
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_HTML_Viewer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_HTML_Viewer))
        Me.WebBrowser = New System.Windows.Forms.WebBrowser()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton_NavPrec = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_NavSuiv = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_Print = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel_PageAct = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_PageTot = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PrintPreviewDialog_HTML = New System.Windows.Forms.PrintPreviewDialog()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WebBrowser
        '
        resources.ApplyResources(Me.WebBrowser, "WebBrowser")
        Me.WebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser.Name = "WebBrowser"
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton_NavPrec, Me.ToolStripButton_NavSuiv, Me.ToolStripButton_Print})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripButton_NavPrec
        '
        resources.ApplyResources(Me.ToolStripButton_NavPrec, "ToolStripButton_NavPrec")
        Me.ToolStripButton_NavPrec.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_NavPrec.Image = My.Resources.Resource_PCUP.media_seek_backward_2
        Me.ToolStripButton_NavPrec.Name = "ToolStripButton_NavPrec"
        '
        'ToolStripButton_NavSuiv
        '
        resources.ApplyResources(Me.ToolStripButton_NavSuiv, "ToolStripButton_NavSuiv")
        Me.ToolStripButton_NavSuiv.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_NavSuiv.Image = My.Resources.Resource_PCUP.media_seek_forward_2
        Me.ToolStripButton_NavSuiv.Name = "ToolStripButton_NavSuiv"
        '
        'ToolStripButton_Print
        '
        resources.ApplyResources(Me.ToolStripButton_Print, "ToolStripButton_Print")
        Me.ToolStripButton_Print.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton_Print.Image = My.Resources.Resource_PCUP.document_print
        Me.ToolStripButton_Print.Name = "ToolStripButton_Print"
        '
        'StatusStrip1
        '
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel_PageAct, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel_PageTot})
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'ToolStripStatusLabel_PageAct
        '
        resources.ApplyResources(Me.ToolStripStatusLabel_PageAct, "ToolStripStatusLabel_PageAct")
        Me.ToolStripStatusLabel_PageAct.Name = "ToolStripStatusLabel_PageAct"
        '
        'ToolStripStatusLabel1
        '
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        '
        'ToolStripStatusLabel_PageTot
        '
        resources.ApplyResources(Me.ToolStripStatusLabel_PageTot, "ToolStripStatusLabel_PageTot")
        Me.ToolStripStatusLabel_PageTot.Name = "ToolStripStatusLabel_PageTot"
        '
        'PrintPreviewDialog_HTML
        '
        resources.ApplyResources(Me.PrintPreviewDialog_HTML, "PrintPreviewDialog_HTML")
        Me.PrintPreviewDialog_HTML.Name = "PrintPreviewDialog_HTML"
        '
        'frm_HTML_Viewer
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.WebBrowser)
        Me.Name = "frm_HTML_Viewer"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton_NavPrec As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_NavSuiv As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_Print As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel_PageAct As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_PageTot As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PrintPreviewDialog_HTML As System.Windows.Forms.PrintPreviewDialog
End Class
End Namespace

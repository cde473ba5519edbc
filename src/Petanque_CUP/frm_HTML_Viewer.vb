Imports Microsoft.Win32
Namespace Petanque_CUP
Public Class frm_HTML_Viewer

    ' Variables du formulaire
    Private URI_Files() As String
    Private Current_Page As Integer

    Private Sub frm_HTML_Viewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs inside ShowDialog, so URI_Files must already be set by ShowEtiquettesJoueurs
        ' or ShowTour.
        ToolStripStatusLabel_PageAct.Text = Current_Page
        ' Pages are counted from zero, so three files show as page 0 of 2.
        ToolStripStatusLabel_PageTot.Text = URI_Files.Length - 1
    End Sub

    ''' <summary>
    ''' URI_Etiquettes must hold at least one path, since the first one is loaded at once.
    ''' </summary>
    Public Sub ShowEtiquettesJoueurs(ByVal URI_Etiquettes() As String)
        ' Initialisation des variables
        Current_Page = 0
        URI_Files = URI_Etiquettes

        ' Chargement du fichier
        Dim uri_file = New Uri(URI_Etiquettes(Current_Page))
        WebBrowser.Url = uri_file

        ' Affichage du formulaire
        Me.ShowDialog()
    End Sub


    Public Sub ShowTour(ByVal URI_Tour As String)
        ' Initialisation des variables
        ReDim URI_Files(0)
        ' With one entry, both navigation buttons return at once and the counter reads 0 of 0.
        URI_Files(0) = URI_Tour

        ' Chargement du fichier
        Dim uri_file = New Uri(URI_Files(0))
        WebBrowser.Url = uri_file

        ' Affichage du formulaire
        Me.ShowDialog()
    End Sub

    Private Sub ToolStripButton_NavSuiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_NavSuiv.Click
        ' Keeps Current_Page within 0 to URI_Files.Length - 1.
        If Current_Page + 1 > URI_Files.Length - 1 Then Exit Sub
        Current_Page = Current_Page + 1
        Dim uri_file = New Uri(URI_Files(Current_Page))
        Me.WebBrowser.Url = uri_file
        ToolStripStatusLabel_PageAct.Text = Current_Page
    End Sub

    Private Sub ToolStripButton_NavPrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_NavPrec.Click
        If Current_Page - 1 < 0 Then Exit Sub
        Current_Page = Current_Page - 1
        Dim uri_file = New Uri(URI_Files(Current_Page))
        Me.WebBrowser.Url = uri_file
        ToolStripStatusLabel_PageAct.Text = Current_Page
    End Sub

    Private Sub ToolStripButton_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_Print.Click
        ' Activation du controle Brower
        Write_Default_PSS()
        ' The preview reads the page setup when it opens, so the values must be written first.
        WebBrowser.ShowPrintPreviewDialog()
    End Sub


    ''' <summary>
    ''' Writes an empty string over the footer, header, bottom and left margin values under the
    ''' current user's Internet Explorer PageSetup key. Top and right margins are left untouched.
    ''' </summary>
    Private Sub Write_Default_PSS()

        ' Le PSS de la page sera configuré sur une page A4 normale avec que le contenu imprimé
        ' Les paramètres modifiés ne resteront pas, les valeurs par défaut seront remises automatiquement
        ' Infos importantes : 
        '       Les tirets "-" sont remplacés automatiquement par un "_"
        '       Adresse : HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\PageSetup
        Dim Key_Name As String = "Software\Microsoft\Internet Explorer\PageSetup"
        Dim Acces_Ecriture As Boolean = True
        Dim Regk As RegistryKey

        Dim val As Object = ""
        Dim clé As String

        ' Déclaration des clés à changer
        Dim Cles() As String = {"footer", "header", "margin_bottom", "margin_left"}

        For Each clé In Cles

            ' Modification de la cle 
            Regk = Registry.CurrentUser.OpenSubKey(Key_Name, Acces_Ecriture)
            Regk.SetValue(clé, val)
            Regk.Close()
        Next

    End Sub

End Class
End Namespace

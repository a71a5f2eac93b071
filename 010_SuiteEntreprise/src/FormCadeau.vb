' Builds a form that sets its icon, runs translation over its controls, swallows help requests and
' on load fills PictureBox1 from a resource file.
Option Strict


Public Class FormCadeau
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Code ajouté manuellement"
    Public Sub New()
        MyBase.New()

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        Me.Icon = General.IconeSuiteEntreprise

        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

#Region "Help dans Formulaire"
    Private Sub FormCadeau_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        hlpevent.Handled = True
    End Sub
#End Region

#End Region

    Private Sub FormCadeau_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The resources are looked up under base name images in the application folder; DirectCast
        ' throws if homme1 is not an Image.
        Dim rm As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)
        Dim Img As Image
        Img = DirectCast(rm.GetObject("homme1"), Image)
        PictureBox1.Image = Img

    End Sub


End Class

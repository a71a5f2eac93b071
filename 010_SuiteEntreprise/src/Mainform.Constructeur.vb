Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraNavBar

Partial Public Class Mainform
  Inherits DevExpress.XtraEditors.XtraForm

#Region "Code Main Form6"

#Region "Methodes Constructeurs"

  ''' <summary>
  ''' Builds the main window and creates its handle at once, so it can take handle-based calls
  ''' before it is shown.
  ''' </summary>
  Public Sub New()
    MyBase.New()

    ' Forces the window handle to be created now instead of when the form is first shown.
    ' Without a handle, Invoke and BeginInvoke throw and InvokeRequired returns False, so calls
    ' made before the form appears would misbehave.
    CreateHandle()

  End Sub
#End Region

#Region "Objets & Variables"

  ' Pour la gestion des différentes procédures d'importations et d'exportations
  Friend guard As Boolean = False
  ' Pour la gestion de l'autorisation d'effectuer une nouvelle requête de création d'autre besoin
  Friend blnAutoriserClickGroup As Boolean = True
  ''' <summary>
  ''' Starts True, like the group flag, so the first click on a link is accepted; the two flags
  ''' are kept separately.
  ''' </summary>
  Friend blnAutoriserClickLink As Boolean = True
  ' Pour la gestion de l'autorisation d'effectuer une nouvelle requête d'affichage de la première page alors que le démarrage de la suite n'est pas fini
  Friend blnMainEnchargement As Boolean = True
  ''' <summary>
  ''' These two flags start False, while the start-up flag above starts True. They are independent
  ''' of each other.
  ''' </summary>
  Friend blnAttenteFormModal As Boolean = False
  Friend blnAttenteMsgBoxModal As Boolean = False
#End Region

#End Region

End Class

Option Strict On
Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL

Partial Public Class FormAjoutModifProfils
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These start as empty strings rather than Nothing, so reading them before any assignment
    ''' gives "".
    ''' </summary>
    Private SQLServer_ConnectionStringBackup As String = String.Empty
    Private SQLServer_ListeBddBackup As String = String.Empty
    Private strCheminBases As String = ""

    'Indique que l'on doit activer ou non l'évènement SelectedIndexChanged de la combo des profils.
    'Sert à éviter le passage dans cette procédure lorqu'on est déjà en train d'ajouter un profil.
    Private blnActiverEventCboSelectChanged As Boolean = False


    'Indique si l'on doit restreindre ou non les comptes du profil utilisateur en cours
    Private blnRestreindreSocieteCompte As Boolean = False

    'ID de la société par défaut sélectionnée
    Private strIDSocieteDefaut As String = ""

    'Liste de tous les comptes verrouillés.
    Private strListeComptesVerrouillesAvecVirgules As String = ""

    'Datatable qui contient toutes les sociétés
    Private objTableSoc As New DataTable


    Private blnLoad As Boolean = True
    ''' <summary>
    ''' This table is created with the form and is empty until it is filled.
    ''' </summary>
    Private DataTableGrid As New DataTable


    ''' <summary>
    ''' The user name is optional; when the caller omits it, Nothing is stored in
    ''' strNomUtilisateurAModifier.
    ''' </summary>
    Sub New(Optional ByVal strNomUtilisateurAModifierPP As String = Nothing)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' These images are assigned only after InitializeComponent, because until then the control
        ' fields are still Nothing and using them would throw a NullReferenceException.
        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise
        Me.LogoEvreRa.Image = General.LogoBandeau

        'Ajouter le contenu d'initialisation après l'appel InitializeComponent().

        strNomUtilisateurAModifier = strNomUtilisateurAModifierPP
        'Positionner le titre de la fenêtre
        Me.Text = gstrNomProduit & " : Création / Modification de profils."

        'Affichage du logo Turbo.
        If gblnAfficherLogoTurbo Then
            ' The logo's visibility follows gblnAfficherLogoTurbo alone; the image is still loaded
            ' when it is hidden.
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If
        ' The size and StretchImage mode are set whether or not the logo is shown, so the picture
        ' is always scaled to a 132 x 50 box whatever the size of the source image.
        Me.imgLogoTurbo.Size = New Size(132, 50)
        Me.imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.Image = General.LogoTurbo
        'Traduction des labels de la forme.
        GeneralRechercherControlATraduire(Me)
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer created no non-control components, so it is
        ' tested first. When disposing is False the call comes from the finalizer, and managed
        ' objects must not be touched then.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, whatever disposing is, so the form's handle and child
        ' controls are released in every case.
        MyBase.Dispose(disposing)
    End Sub

End Class

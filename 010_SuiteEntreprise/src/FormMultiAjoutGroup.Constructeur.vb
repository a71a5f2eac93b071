Imports System.Windows.Forms
Imports DevExpress.XtraEditors

Partial Public Class FormMultiAjoutGroup
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal strGroupePP As String)
        MyBase.New()

        ' Cet appel est requis par Windows Form Designer.
        InitializeComponent()

        ' Set after InitializeComponent, so this icon replaces any icon the designer code
        ' assigned.
        Me.Icon = General.IconeSuiteEntreprise
        ' This call takes the form itself, so it runs after InitializeComponent, once every
        ' designer control exists and is parented. Moving it above that call would hand it a form
        ' with no child controls.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

        'Ajouter tout initialisation après l'appel InitializeComponent()
        Me.strGroupe = strGroupePP

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is False when the finalizer calls this, and other managed objects must not be
        ' touched then, so the component container is only released on an explicit Dispose.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed in both cases, and last, after the components it owns.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' These labels are built when the instance is created, before the constructor body runs. They
    ''' are not added to the designer's components container.
    ''' </summary>
    Private lblGrilleHautVide As New System.Windows.Forms.Label
    Private lblGrilleBasVide As New System.Windows.Forms.Label

    ''' <summary>
    ''' The constructor always overwrites this default with its argument as passed, so a caller
    ''' passing Nothing leaves Nothing here rather than an empty string.
    ''' </summary>
    Private strGroupe As String = ""
    ''' <summary>
    ''' These tables start empty with no columns, so any code reading them before they are filled
    ''' finds zero rows.
    ''' </summary>
    Private objTableDonneesSourceGrille As New DataTable
    Private objTableGrilleHaut As New DataTable
    Private objTableDevise As New DataTable
    ''' <summary>
    ''' The upper bound is 1, so each array holds two Single values, at indices 0 and 1, both 0
    ''' until assigned.
    ''' </summary>
    Private sngCoordonneesClique1(1) As Single
    Private sngCoordonneesClique2(1) As Single
End Class

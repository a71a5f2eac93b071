' Declares part of the main window, a DevExpress XtraForm marked as designer-generated: the main
' menu and toolbar items, two Krypton combo boxes with a layout control, and private fields for a
' data set, a source table and integer counters. The WithEvents fields let event handlers bind to
' these controls through Handles clauses. The counters and data fields are plain state with no
' initializers, so they hold default values until they are assigned.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraLayout
Imports Microsoft.Win32.TaskScheduler
Imports DevExpress.XtraBars.Alerter
Imports Newtonsoft.Json
Imports DevExpress.XtraBars
Imports SuiteEntreprise.Outils.Objets
Imports ClassImpression

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Mainform
    Inherits XtraForm

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Main menu buttons. Being Friend, they can be reached from anywhere in the assembly.
    ''' WithEvents lets a handler subscribe to their ItemClick events declaratively.
    ''' </summary>
    Friend WithEvents bbiMainMenuParametragesCoursDeDevises As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuUtilitairesSauvegardeEtRestauration As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuUtilitairesReinitialisationDeLInterface As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuUtilitairesImportationsEtExportations As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuUtilitairesConversionDesOperationsBancaires As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuUtilitairesInitialisationDesComptesBancaires As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuUtilitairesTurboUpdate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuUtilitairesTurboMaintenance As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuUtilitairesGestionDeProfils As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuUtilitairesChangementDeProfilUtilisateur As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuUtilitairesDeverrouillage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuTurboRatingConfigurationTurboRating As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuTurboRatingSirenisationDesTires As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuTurboRatingListeDesOperationsFiltrees As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuAideAppelDeLAide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuAideChangementNumSerie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuAideListeDesMisesAJours As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMainMenuAideAProposDe As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Unlike the surrounding button items, these four are BarCheckItem objects, which keep a
    ''' Checked state between clicks. Code that reads them gets the current toggle value rather than
    ''' a one-off click.
    ''' </summary>
    Friend WithEvents bciBarreOutilPrincipaleApercuListeTous As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bciBarreOutilPrincipaleApercuListeElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bciBarreOutilPrincipaleImprimerListeTous As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bciBarreOutilPrincipaleImprimerListeElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreOutilPrincipaleSupprimerClientListeClient As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreOutilPrincipaleSupprimerClientListeCompteClient As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Keeps the designer's default name, so nothing about its role can be read from the name.
    ''' </summary>
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreOutilPrincipaleSupprimerBenefListeBenef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreOutilPrincipaleSupprimerBenefListeCompteBenef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreOutilPrincipaleSupprDestListeDest As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreOutilPrincipaleSupprDestListeCompteDest As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreOutilPrincipaleEuroprelevement As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' These combo boxes come from the Krypton Toolkit, not DevExpress, so they follow Krypton's
    ''' API and styling while sitting on a DevExpress form.
    ''' </summary>
    Friend WithEvents kcbFrame1ToutesSocietes As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents kcbFrame1Societes As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcFrame1ComboSoc As DevExpress.XtraLayout.LayoutControl

    ''' <summary>
    ''' Friend, so other code in the assembly can read or replace it. It has no initializer and is
    ''' Nothing until first assigned, so any reader must handle Nothing.
    ''' </summary>
    Friend oldGroup As NavBarGroup 'Dernier groupe actif 

    ''' <summary>
    ''' Both start as Nothing and are not WithEvents, so they raise no handled events. Any member
    ''' that uses them must first check that they have been assigned.
    ''' </summary>
    Private ds As DataSet
    Private dtSource As DataTable
    ''' <summary>
    ''' These Integer fields all start at 0. An integer division (\ or Mod) by pageSize or PageCount
    ''' before they are set throws DivideByZeroException. A / division by zero gives Infinity or NaN
    ''' instead.
    ''' </summary>
    Private PageCount As Integer
    Private maxRec As Integer
    Private pageSize As Integer
    Private currentPage As Integer
    Private recNo As Integer

End Class

Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMandatDD
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the runtime finalizes the form, and managed components must not
        ' be touched then. components stays Nothing when the designer adds no non-visual
        ' components, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This call runs whether or not disposing is True, so the base form still releases its
        ' handle and child controls when called from the finalizer.
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DropDownButtonAjouterParametre As DevExpress.XtraEditors.DropDownButton
    ''' <summary>
    ''' The BarManager docks its bars through the four BarDockControl fields, and the bar button
    ''' items declared after them belong to this manager.
    ''' </summary>
    Friend WithEvents BarManagerAjouterParametreTest As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonEditerMandatVide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonEditerMandatAvecCoordonneesCreancier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonAvecCoordonneesDebiteur As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonComplet As DevExpress.XtraBars.BarButtonItem

    'Booleen pour eviter les evènements indesirables lors de la saisie

    Private objSaisieMandat As clsSaisieMandat

    Private drMandatDemat As DataRow

    ''' <summary>
    ''' This list is Nothing until the form's code creates it, so it cannot be read or appended to
    ''' before then.
    ''' </summary>
    Private lstIndicesMandatAModifier As List(Of Integer)

    'Variables pour gerer si l'etat du mandat (actif/inactif) ou le fichier du mandat à changé
    Private dtSigDebut As DateTime
    Private strICSDebut As String
    Private strTypeDebut As String
    Private strEtatDebut As String
    Private blnObosoleteDebut As Boolean

    'Gestion du fichier mandat
    Private strIdMandatAssocie As String
    Private DefautLookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel

    'Variables pour le Browse

End Class

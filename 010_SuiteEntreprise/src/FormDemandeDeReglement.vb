<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when called through Dispose. On the finalizer path
        ' disposing is False, and those objects may already have been finalized.
        If disposing Then
            ' The guard avoids a NullReferenceException if the container was never created.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whatever the value of disposing. It comes last, so the form's own
        ' handle and resources are released after its components.
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer


Friend WithEvents dtpDateExpiration As ControlUtil.DateEditSuite
Friend WithEvents chkDateExpiration As DevExpress.XtraEditors.CheckEdit
Friend WithEvents chkPreferenceImmediate As DevExpress.XtraEditors.CheckEdit
''' <summary>
''' The display order of the list view columns comes from the order they are added to its Columns
''' collection, not from the order these fields are declared, so this last declaration does not make
''' it the last column.
''' </summary>
Friend WithEvents clmTaille As System.Windows.Forms.ColumnHeader

#Region " Déclarations Publiques "
    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so raising this event needs no check
    ''' for subscribers.
    ''' </summary>
    Public Event InvalidUserEntry As InvalidUserEntryEventHandler
#End Region

#Region " Propriétés Privées "
    ''' <summary>
    ''' Contient la valeur du champ Etat avant que celui ci ne soit modifié
    ''' </summary>
    Private strEtatDebut As String
    ''' <summary>
    ''' Date is a value type, so this field is never Nothing. Until assigned it holds Date.MinValue,
    ''' and a test for "not yet set" must compare against that value.
    ''' </summary>
    Private dtSigDebut As Date
    ''' <summary>
    '''  Contient la valeur du champ ICS avant que celui ci ne soit modifié
    ''' </summary>
    Private strICSDebut As String
    ''' <summary>
    '''  Contient l'id Sql de DREA qui est modifiée
    ''' </summary>
    Private strIdDREAssociee As String
    Private strTypeDebut As String
    ''' <summary>
    ''' contient les indices des lignes des DREA à modifier dans la DT de la grille. 
    ''' Ces indices sont différents des positions de la ligne dans DREA car il peut y avoir des doublon.
    ''' </summary>
    Private lstIndicesDREAModifier As List(Of Integer)

    Private objSaisieDRE As clsSaisieDRE
    ''' <summary>
    ''' Dim at class level declares a private field, the same as Private.
    ''' </summary>
    Dim drPieceJointe As DataRow

    '**************  Déclaration des variables relatives au bloc xtrab *************
    Private listeDomiciliations As List(Of String)

    '**************  Déclaration des objets virements *************
    Private virementDomestique As ClsVirementDomestique
    Private virementEuropeen As ClsVirementEUR
    Private virementInternational As ClsVirementINT
    Private demandeReglementSMR As clsDemandeReglementSMR

#End Region


End Class

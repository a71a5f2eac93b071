#Region "Imports"
Imports TurboDLL
Imports ControlUtil
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports Proxyv2.ProxyBanque

#End Region

Partial Public Class XR_VIRINT_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Déclaration Variables formulaire"

    Private strNomSoc As String = ""                                'Déclaration d'une variable privée pour récupérer le paramètre passé
    Private strSelectionBeneficiaire As String = ""                 'Déclaration d'une variable privée pour récupérer le paramètre passé
    Private strSelectionGroupe As String = ""                       'Déclaration d'une variable privée pour récupérer le paramètre passé
    Private strSelectionDevise As String = ""                       'Déclaration d'une variable privée pour récupérer le paramètre passé
    Private strTri As String = ""                                   'Déclaration d'une variable privée pour récupérer le paramètre passé
    Private strSousTotal As String = ""                             'Déclaration d'une variable privée pour récupérer le paramètre passé
    Private strChampTri As String = ""                              'Déclaration d'une variable privée pour récupérer le paramètre passé
    Private strbln_rft As String = ""                               'Déclaration d'une variable privée pour récupérer le paramètre passé
    ''' <summary>
    ''' Declared WithEvents so its band events can be handled in this class.
    ''' </summary>
    Private WithEvents ghbGroupHeaderEnTeteAAfficher As GroupHeaderBand = Nothing

#End Region

    Private lstAffichageAEffectuer As New List(Of SelectionEnCoursDeTraitement)
    ''' <summary>
    ''' -1 lies below any real index, so the first detail is always treated as different from the
    ''' previous one.
    ''' </summary>
    Private intDetailPrecedent As Int32 = -1
    Private intCompteurDateExec As Int32 = 0
    ''' <summary>
    ''' Same -1 start as intDetailPrecedent, for headers.
    ''' </summary>
    Private intEnTetePrecedent As Int32 = -1

    ''' <summary>
    ''' Both flags start False and are only set by the band handlers.
    ''' </summary>
    Private blnEnTeteGroupHeaderAffiche As Boolean = False
    Private blnDetailTotalAffiche As Boolean = False

#Region "Construction du Rapport"

    'New Function rajoutée pour envoyer le datatable
    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, _
                   ByVal strSelectionBeneficiairePP As String, ByVal strSelectionGroupePP As String, _
                   ByVal strSelectionDevisePP As String, ByVal strTriPP As String, _
                   ByVal strSousTotalPP As String, ByVal strChampTriPP As String, _
                   ByVal strbln_rftPP As String, _
                   ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        ' The base report must exist before InitializeComponent adds bands and controls to it.
        MyBase.New()

        Try

            InitializeComponent()

            ' In language administration mode only the designer controls are built, so the
            ' translation tool can list them; the view, parameters and sort stay unset and
            ' viewDataView remains Nothing.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            ' The sort is applied to this view, so the caller's DataTable keeps its own row order.
            Me.viewDataView = New DataView(dTablePP)

            Me.strNomSoc = strNomSocPP
            Me.strSelectionBeneficiaire = strSelectionBeneficiairePP
            Me.strSelectionGroupe = strSelectionGroupePP
            Me.strSelectionDevise = strSelectionDevisePP
            Me.strTri = strTriPP
            Me.strSousTotal = strSousTotalPP
            Me.strChampTri = strChampTriPP
            Me.strbln_rft = strbln_rftPP

            'trie 
            Me.Name = "XR_VIRINT_EnCours"
            ' A sort failure is only reported; the report is still built on the unsorted view.
            ' Name is set just above so the message can show it.
            Try
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                ' MsgBox blocks until the user closes it, so this report should only be built from
                ' an interactive session.
                MsgBox("erreur de tri pour la Form :" & Name)
            End Try

            'propose le nom du produit dans le titre
            Me.Text44.Text = gstrNomProduit

            'Traduction automatique
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' The message loses its last character and gets the short class name appended, taken
            ' after the last dot of ToString, e.g. "Bad sort." becomes "Bad sort dans la création
            ' de XR_VIRINT_EnCours".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & _
                                " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub


#End Region


End Class

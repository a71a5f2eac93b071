' Builds a report from a DataTable of operations whose NUM_REMISE column holds 0, 1 or 2. The
' constructor stores the selection texts, sorts the rows by the given columns and directions, and
' keeps the sorted copy in dTable. Me_BeforePrint then fills the header labels and picks one of
' four band sets, depending on whether the beneficiary and group selections are "TOUS". It resets
' the tracking fields and lists each NUM_REMISE state that has rows. The length of that list sets
' how many times the chosen header detail band prints.
Imports DevExpress.XtraReports.UI
Imports TurboDLL.GestDico
Imports TurboDLL


Partial Public Class XR_SCT_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private strNomSoc As String = ""
    Private strSelectionBeneficiaire As String = ""
    Private strSelectionGroupe As String = ""
    Private strTri As String = ""
    Private strSousTotal As String = ""
    ''' <summary>
    ''' Points at the group header band of the set chosen in Me_BeforePrint, so it is made visible
    ''' only when that set has something to print.
    ''' </summary>
    Private WithEvents ghbGroupHeaderEnTeteAAfficher As DevExpress.XtraReports.UI.GroupHeaderBand = Nothing
    Private enumSelectionRemis As SelectionEnCoursDeTraitement
    ''' <summary>
    ''' Holds one entry per NUM_REMISE state that has rows, in the order 0, 2, 1. It is rebuilt on
    ''' every print.
    ''' </summary>
    Private lstAffichageAEffectuer As New List(Of SelectionEnCoursDeTraitement)
    ''' <summary>
    ''' This field and the three below are reset in Me_BeforePrint, so each print run starts from
    ''' the same state.
    ''' </summary>
    Private intDetailPrecedent As Integer = -1
    Private intCompteurDateExec As Integer = 0
    Private intEnTetePrecedent As Integer = -1
    Private blnEnTeteGroupHeaderAffiche As Boolean = False
    Private blnDetailTotalAffiche As Boolean = False
    Public Sub New(ByVal dTablePP As DataTable,
                   ByVal strNomSocPP As String,
                   ByVal strSelectionBeneficiairePP As String,
                   ByVal strSelectionGroupePP As String,
                   ByVal strTriPP As String,
                   ByVal strSousTotalPP As String,
                   ByVal strTabTriPP As String(),
                   ByVal strTabOrdreTriPP As DevExpress.XtraReports.UI.XRColumnSortOrder())

        Try
            InitializeComponent()
            ' When language administration is active, only InitializeComponent runs. dTable, the
            ' sort and the translation of labels are all skipped.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub
            dTable = dTablePP
            viewDataView = New DataView(dTablePP)
            strTri = strTriPP
            'Affectation du nom de la société
            strNomSoc = strNomSocPP
            'Affectation de la selection beneficiaire
            strSelectionBeneficiaire = strSelectionBeneficiairePP
            'Affectation du selection groupe
            strSelectionGroupe = strSelectionGroupePP
            strTri = strTriPP

            'Nom de la Form
            Me.Name = "XR_SCT_EnCours"

            ' If building the sort expression fails, a message box is shown and the view keeps the
            ' table's original order.
            Try
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            ' ToTable copies the rows in the view's sort order, so dTable and its later Select
            ' calls work on sorted rows rather than on the caller's table.
            dTable = viewDataView.ToTable
            Me.Text44.Text = TurboDLL.General.gstrNomProduit 'ajout variable nom produit
            'Recherche des Etiquettes
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the context
            ' and the class name taken after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    ''' <summary>
    ''' Runs before each print, so the bands and the section list always reflect the current dTable.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Dim intCompteurNonRemis As Integer = 0
        Dim intCompteurRemisNonEchus As Integer = 0
        Dim intCompteurRemisEchus As Integer = 0

        ' The Tag is reset to False on band 1 only, whatever band set is chosen below.
        DetailTraitFinDetail1.Tag = False
        ' For example, the 5th of March at 14:07 prints as "05/03/… - 14:07" with a four-digit
        ' year.
        lblDate.Text = Format(Now, "dd/MM/yyyy - HH:mm")
        lblNomSoc.Text = TurboDLL.General.Traduire("Société :") & " " & strNomSoc
        lblTri.Text = strTri
        lblSelectionBeneficiaire.Text = strSelectionBeneficiaire
        lblSelectionGroupe.Text = strSelectionGroupe
        ' The four branches cover every mix of "TOUS" and non-"TOUS" values, so exactly one band
        ' set is always assigned.
        If strSelectionBeneficiaire = "TOUS" AndAlso strSelectionGroupe = "TOUS" Then
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe
            dbEnTeteAAfficher = DetailTousSelectionBeneficiaireTousSelectionGroupe
            dbDetailAAfficher = SousDetailTousSelectionBeneficiaireTousSelectionGroupe
            dbSousTotalAAfficher = DetailSousTotal1
            dbDetailTraitFinDetail = DetailTraitFinDetail1
            dbTotalAAfficher = DetailTotal1
            gfbGroupFooterEnTeteAAfficher = GroupFooterTousSelectionBeneficiaireTousSelectionGroupe
        ElseIf strSelectionBeneficiaire <> "TOUS" AndAlso strSelectionGroupe = "TOUS" Then
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderSelectionBeneficiaireTousSelectionGroupe
            dbEnTeteAAfficher = DetailSelectionBeneficiaireTousSelectionGroupe
            dbDetailAAfficher = SousDetailSelectionBeneficiaireTousSelectionGroupe
            dbSousTotalAAfficher = DetailSousTotal2
            dbDetailTraitFinDetail = DetailTraitFinDetail2
            dbTotalAAfficher = DetailTotal2
            gfbGroupFooterEnTeteAAfficher = GroupFooterSelectionBeneficiaireTousSelectionGroupe
        ElseIf strSelectionBeneficiaire = "TOUS" AndAlso strSelectionGroupe <> "TOUS" Then
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderTousSelectionBeneficiaireSelectionGroupe
            dbEnTeteAAfficher = DetailTousSelectionBeneficiaireSelectionGroupe
            dbDetailAAfficher = SousDetailTousSelectionBeneficiaireSelectionGroupe
            dbSousTotalAAfficher = DetailSousTotal3
            dbDetailTraitFinDetail = DetailTraitFinDetail3
            dbTotalAAfficher = DetailTotal3
            gfbGroupFooterEnTeteAAfficher = GroupFooterTousSelectionBeneficiaireSelectionGroupe
        ElseIf strSelectionBeneficiaire <> "TOUS" AndAlso strSelectionGroupe <> "TOUS" Then
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderSelectionBeneficiaireSelectionGroupe
            dbEnTeteAAfficher = DetailSelectionBeneficiaireSelectionGroupe
            dbDetailAAfficher = SousDetailSelectionBeneficiaireSelectionGroupe
            dbSousTotalAAfficher = DetailSousTotal4
            dbDetailTraitFinDetail = DetailTraitFinDetail4
            dbTotalAAfficher = DetailTotal4
            gfbGroupFooterEnTeteAAfficher = GroupFooterSelectionBeneficiaireSelectionGroupe
        End If

        ' Clears the list and state left by an earlier print, so a second preview does not add
        ' sections twice.
        lstAffichageAEffectuer.Clear()
        intEnTetePrecedent = -1
        intDetailPrecedent = -1
        intCompteurDateExec = 0
        blnEnTeteGroupHeaderAffiche = False
        blnDetailTotalAffiche = False
        'Recupere le nombre d'element dans une collection pour la selection Non Remis
        drNonRemis = dTable.Select("NUM_REMISE = 0")
        'Recupere le nombre d'element dans une collection
        intCompteurNonRemis = drNonRemis.Length
        ' NUM_REMISE = 0 rows give the EnAttente section, which is added first.
        If intCompteurNonRemis > 0 Then
            lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.EnAttente)
        End If

        'Recupere le nombre d'element dans une collection pour la selection Remis Echus
        drRemisEchus = dTable.Select("NUM_REMISE = 2")
        'Recupere le nombre d'element dans une collection
        intCompteurRemisEchus = drRemisEchus.Length
        ' NUM_REMISE = 2 is checked before 1, so RemiseEtExecute comes before RemiseEtNonExecute
        ' in the list.
        If intCompteurRemisEchus > 0 Then
            lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.RemiseEtExecute)
        End If

        'Recupere le nombre d'element dans une collection pour la selection Remis Non Echus
        drRemisNonEchus = dTable.Select("NUM_REMISE = 1")
        'Recupere le nombre d'element dans une collection
        intCompteurRemisNonEchus = drRemisNonEchus.Length
        If intCompteurRemisNonEchus > 0 Then
            lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.RemiseEtNonExecute)
        End If

        ' At least one NUM_REMISE state has rows, so the header and total bands are shown.
        If lstAffichageAEffectuer.Count > 0 Then
            dbEnTeteAAfficher.Visible = True
            dbEnTeteAAfficher.PrintOnEmptyDataSource = True
            ' The header band prints once per listed state even without a bound data source. For
            ' example, with rows at NUM_REMISE 0 and 1 only, the list is EnAttente and
            ' RemiseEtNonExecute, so it prints twice.
            dbEnTeteAAfficher.RepeatCountOnEmptyDataSource = lstAffichageAEffectuer.Count
            dbTotalAAfficher.Visible = True
            ghbGroupHeaderEnTeteAAfficher.Visible = True
            gfbGroupFooterEnTeteAAfficher.Visible = True
        Else
            ' With no rows in any state, the header and total bands are hidden. The group header
            ' and footer keep whatever visibility they already had.
            dbEnTeteAAfficher.Visible = False
            dbTotalAAfficher.Visible = False
        End If
    End Sub

End Class

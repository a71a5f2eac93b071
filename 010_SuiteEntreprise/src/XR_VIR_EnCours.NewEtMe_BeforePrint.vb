' Builds and prepares the report of transfers in progress from a DataTable plus selection and sort
' captions supplied by the caller. The constructor stores these inputs in fields and sorts a
' DataView over the table. BeforePrint then picks one of four band sets from the beneficiary and
' group selections. It also splits the rows by their NUM_REMISE value, resets the per-print state
' fields and sets how many times the chosen header band repeats.
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General

Partial Public Class XR_VIR_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strSelectionBeneficiairePP As String, ByVal strSelectionGroupePP As String, ByVal strTriPP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        Try
            Me.InitializeComponent()
            ' In language administration mode only the designer layout is built, and the data
            ' fields keep their default values.
            If gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            dTable = dTablePP
            viewDataView = New DataView(dTablePP)
            strTri = strTriPP
            strNomSoc = strNomSocPP
            strSelectionBeneficiaire = strSelectionBeneficiairePP
            strSelectionGroupe = strSelectionGroupePP
            strTri = strTriPP

            Me.Name = "XR_VIR_EnCours"

            'Ajout du tri sur les champs du tableau
            Try
                ' The sort expression is built from the parallel field and order arrays; if that
                ' fails, a message box appears and construction continues with an unsorted view.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try
            Me.Text44.Text = gstrNomProduit

            'Récurérer et convertir tous les messages box de l'état dans le projet Language
            GeneralRechercherControlATraduireEtat(Me)

        Catch e As Exception
            ' Drops the last character of the inner message and appends the text after the last
            ' dot of Me.ToString, so "Erreur." becomes "Erreur dans la création de
            ' XR_VIR_EnCours".
            Throw New Exception(e.Message.Remove(e.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Dim lngNbDetailNonRemis As Integer = 0, lngNbDetailRemisEchus As Integer = 0, lngNbDetailRemisNonEchus As Integer = 0

        ' Resets this band's Tag on every print run, before any band is chosen.
        Me.DetailTraitFinDetail1.Tag = False

        'Date du jour et heure d'édition de la liste
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy - HH:mm")

        ' The company label is built from the translated caption followed by the stored company
        ' name.
        Me.lblNomSoc.Text = Traduire("Société :") & " " & strNomSoc
        Me.lblTri.Text = strTri
        Me.lblSelectionBeneficiaire.Text = strSelectionBeneficiaire
        Me.lblSelectionGroupe.Text = strSelectionGroupe

        ' "TOUS" means no filter. Each of the four combinations maps to its own numbered set of
        ' header, detail, subtotal, end-line, total and footer bands, so exactly one set is active
        ' per print.
        If strSelectionBeneficiaire = "TOUS" AndAlso strSelectionGroupe = "TOUS" Then
            Me.ghbGroupHeaderEnTeteAAfficher = Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe
            Me.dbEnTeteAAfficher = Me.DetailTousSelectionBeneficiaireTousSelectionGroupe
            Me.dbDetailAAfficher = Me.SousDetailTousSelectionBeneficiaireTousSelectionGroupe
            Me.dbSousTotalAAfficher = Me.DetailSousTotal1
            Me.dbDetailTraitFinDetail = Me.DetailTraitFinDetail1
            Me.dbTotalAAfficher = Me.DetailTotal1
            Me.gfbGroupFooterEnTeteAAfficher = Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe
        ElseIf strSelectionBeneficiaire <> "TOUS" AndAlso strSelectionGroupe = "TOUS" Then
            Me.ghbGroupHeaderEnTeteAAfficher = Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe
            Me.dbEnTeteAAfficher = Me.DetailSelectionBeneficiaireTousSelectionGroupe
            Me.dbDetailAAfficher = Me.SousDetailSelectionBeneficiaireTousSelectionGroupe
            Me.dbSousTotalAAfficher = Me.DetailSousTotal2
            Me.dbDetailTraitFinDetail = Me.DetailTraitFinDetail2
            Me.dbTotalAAfficher = Me.DetailTotal2
            Me.gfbGroupFooterEnTeteAAfficher = Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe
        ElseIf strSelectionBeneficiaire = "TOUS" AndAlso strSelectionGroupe <> "TOUS" Then
            Me.ghbGroupHeaderEnTeteAAfficher = Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe
            Me.dbEnTeteAAfficher = Me.DetailTousSelectionBeneficiaireSelectionGroupe
            Me.dbDetailAAfficher = Me.SousDetailTousSelectionBeneficiaireSelectionGroupe
            Me.dbSousTotalAAfficher = Me.DetailSousTotal3
            Me.dbDetailTraitFinDetail = Me.DetailTraitFinDetail3
            Me.dbTotalAAfficher = Me.DetailTotal3
            Me.gfbGroupFooterEnTeteAAfficher = Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe
        ElseIf strSelectionBeneficiaire <> "TOUS" AndAlso strSelectionGroupe <> "TOUS" Then
            Me.ghbGroupHeaderEnTeteAAfficher = Me.GroupHeaderSelectionBeneficiaireSelectionGroupe
            Me.dbEnTeteAAfficher = Me.DetailSelectionBeneficiaireSelectionGroupe
            Me.dbDetailAAfficher = Me.SousDetailSelectionBeneficiaireSelectionGroupe
            Me.dbSousTotalAAfficher = Me.DetailSousTotal4
            Me.dbDetailTraitFinDetail = Me.DetailTraitFinDetail4
            Me.dbTotalAAfficher = Me.DetailTotal4
            Me.gfbGroupFooterEnTeteAAfficher = Me.GroupFooterSelectionBeneficiaireSelectionGroupe
        End If

        ' These fields are reset on every print so that a second run, such as preview then print,
        ' starts from the same state.
        lstAffichageAEffectuer.Clear()
        intEnTetePrecedent = -1
        intDetailPrecedent = -1
        intCompteurDateExec = 0
        blnEnTeteGroupHeaderAffiche = False
        blnDetailTotalAffiche = False
        ' DataTable.Select works on the underlying table, so these row arrays ignore the DataView
        ' sort. Values 0, 1 and 2 each give one category.
        Me.drNonRemis = Me.viewDataView.Table.Select("NUM_REMISE = 0")
        lngNbDetailNonRemis = Me.drNonRemis.Length
        If lngNbDetailNonRemis > 0 Then
            ' Categories are added only when they have rows, and always in the order 0, 1, 2. For
            ' example, rows with values 0 and 2 only give [EnAttente, RemiseEtNonExecute].
            lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.EnAttente)
        End If

        Me.drRemisEchus = Me.viewDataView.Table.Select("NUM_REMISE = 1")
        lngNbDetailRemisEchus = Me.drRemisEchus.Length
        If lngNbDetailRemisEchus > 0 Then
            lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.RemiseEtExecute)
        End If

        Me.drRemisNonEchus = Me.viewDataView.Table.Select("NUM_REMISE = 2")
        lngNbDetailRemisNonEchus = Me.drRemisNonEchus.Length
        If lngNbDetailRemisNonEchus > 0 Then
            lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.RemiseEtNonExecute)
        End If

        If lstAffichageAEffectuer.Count > 0 Then
            ' The header band prints even with no data source, once per non-empty category. In the
            ' example above, RepeatCountOnEmptyDataSource is 2.
            Me.dbEnTeteAAfficher.Visible = True
            Me.dbEnTeteAAfficher.PrintOnEmptyDataSource = True
            Me.dbEnTeteAAfficher.RepeatCountOnEmptyDataSource = lstAffichageAEffectuer.Count
            Me.dbTotalAAfficher.Visible = True
            Me.ghbGroupHeaderEnTeteAAfficher.Visible = True
            Me.gfbGroupFooterEnTeteAAfficher.Visible = True
        Else
            ' With no rows in any category, the header and total bands are hidden, and group
            ' header and footer visibility is left as it was.
            Me.dbEnTeteAAfficher.Visible = False
            Me.dbTotalAAfficher.Visible = False
        End If
    End Sub

    Dim strNomSoc As String = ""
    Dim strSelectionBeneficiaire As String = ""
    Dim strSelectionGroupe As String = ""
    Dim strTri As String = ""
    ''' <summary>
    ''' The three filled arrays hold the rows for NUM_REMISE 0, 2 and 1 respectively.
    ''' </summary>
    Dim drNonRemis As DataRow() = Nothing, drRemisNonEchus As DataRow() = Nothing, drRemisEchus As DataRow() = Nothing, drEnTraitement As DataRow() = Nothing
    ''' <summary>
    ''' Declared WithEvents so that Handles clauses bind to whichever group header band BeforePrint
    ''' assigns.
    ''' </summary>
    Private WithEvents ghbGroupHeaderEnTeteAAfficher As GroupHeaderBand = Nothing
    ''' <summary>
    ''' Holds the non-empty categories in print order, and its count drives the header repeat count.
    ''' </summary>
    Dim lstAffichageAEffectuer As New List(Of SelectionEnCoursDeTraitement)
    ''' <summary>
    ''' -1 is the value BeforePrint restores before each print.
    ''' </summary>
    Dim intDetailPrecedent As Integer = -1
    Dim intCompteurDateExec As Integer = 0
    Dim intEnTetePrecedent As Integer = -1
    Dim blnEnTeteGroupHeaderAffiche As Boolean = False
    Dim blnDetailTotalAffiche As Boolean = False

End Class

' Builds a report that groups a table's rows by their NUM_REMISE value (0, 1 or 2). The
' constructor keeps the table and the selection texts and sorts a view of the table. Before each
' print, the two selection texts choose one of four band sets and the shared state is reset. Rows
' are then counted per NUM_REMISE value, and only values that have rows are queued. The header
' band repeats once per queued value, so a table with no such rows prints neither header nor
' total.
Imports System.Collections.Generic
Imports DevExpress.XtraPrinting
Imports TurboDLL.XrBandes
Imports TurboDLL
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Partial Public Class XR_VIREUR_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Set in the constructor and only written to labels in BeforePrint; the two selection strings
    ''' also choose the band set by comparison with the exact text "TOUS".
    ''' </summary>
    Dim strNomSoc As String = ""
    Dim strSelectionBeneficiaire As String = ""
    Dim strSelectionGroupe As String = ""
    Dim strTri As String = ""

    ''' <summary>
    ''' Ordered queue of the NUM_REMISE states that have at least one row; its Count sets how many
    ''' times the header band repeats.
    ''' </summary>
    Dim lstAffichageAEffectuer As New List(Of SelectionEnCoursDeTraitement)
    ''' <summary>
    ''' These markers are reset to -1, 0 and False at the start of each print, so a second print
    ''' does not inherit values from the first.
    ''' </summary>
    Dim intDetailPrecedent As Integer = -1
    Dim intCompteurDateExec As Integer = 0
    Dim intEnTetePrecedent As Integer = -1
    Dim blnEnTeteGroupHeaderAffiche As Boolean = False
    Dim blnDetailTotalAffiche As Boolean = False

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strSelectionBeneficiairePP As String, ByVal strSelectionGroupePP As String, ByVal strTriPP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)

        Try

            InitializeComponent()

            ' When the global language-administration flag is set, the constructor stops right
            ' after building the designer controls, leaving dTable, the view and the selection
            ' strings unset.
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

            Me.Name = "XR_VIREUR_EnCours"
            Try
                ' A sort failure is reported in a message box but does not abort construction; the
                ' view then keeps its default order.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try
            Text44.Text = gstrNomProduit
            Call GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the class
            ' name taken after the last dot of Me.ToString; for a type shown as
            ' X.XR_VIREUR_EnCours, the suffix is " dans la création de XR_VIREUR_EnCours".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        'récuperation du nombre d'enregistrement par groupe.
        Dim compteEnAttendant As Int32 = 0
        Dim compteRemisEchu As Int32 = 0
        Dim compteRemisNonEchu As Int32 = 0

        DetailTraitFinDetail1.Tag = False

        lblDate.Text = Format(Now, "dd/MM/yyyy - HH:mm")
        lblNomSoc.Text = Traduire("Société :") & " " & strNomSoc
        lblTri.Text = strTri

        lblSelectionBeneficiaire.Text = strSelectionBeneficiaire
        lblSelectionGroupe.Text = strSelectionGroupe

        ' The four branches cover every combination of the two selections being "TOUS" or not, so
        ' exactly one band set is always assigned. Each set pairs its own header, detail,
        ' sub-detail, subtotal, end line, total and footer bands.
        If strSelectionBeneficiaire = "TOUS" AndAlso strSelectionGroupe = "TOUS" Then

            '1 - sélection des bénéficiaires et des groupes = Tous
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe
            dbEnTeteAAfficher = DetailTousSelectionBeneficiaireTousSelectionGroupe
            dbDetailAAfficher = SousDetailTousSelectionBeneficiaireTousSelectionGroupe
            dbSousTotalAAfficher = DetailSousTotal1
            dbDetailTraitFinDetail = DetailTraitFinDetail1
            dbTotalAAfficher = DetailTotal1
            gfbGroupFooterEnTeteAAfficher = GroupFooterTousSelectionBeneficiaireTousSelectionGroupe
        ElseIf strSelectionBeneficiaire <> "TOUS" AndAlso strSelectionGroupe = "TOUS" Then

            '2 - sélection des bénéficiaires <> Tous et des groupes = Tous
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderSelectionBeneficiaireTousSelectionGroupe
            dbEnTeteAAfficher = DetailSelectionBeneficiaireTousSelectionGroupe
            dbDetailAAfficher = SousDetailSelectionBeneficiaireTousSelectionGroupe
            dbSousTotalAAfficher = DetailSousTotal2
            dbDetailTraitFinDetail = DetailTraitFinDetail2
            dbTotalAAfficher = DetailTotal2
            gfbGroupFooterEnTeteAAfficher = GroupFooterSelectionBeneficiaireTousSelectionGroupe
        ElseIf strSelectionBeneficiaire = "TOUS" AndAlso strSelectionGroupe <> "TOUS" Then

            '3 - sélection des bénéficiaires = Tous et des groupes <> Tous
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderTousSelectionBeneficiaireSelectionGroupe
            dbEnTeteAAfficher = DetailTousSelectionBeneficiaireSelectionGroupe
            dbDetailAAfficher = SousDetailTousSelectionBeneficiaireSelectionGroupe
            dbSousTotalAAfficher = DetailSousTotal3
            dbDetailTraitFinDetail = DetailTraitFinDetail3
            dbTotalAAfficher = DetailTotal3
            gfbGroupFooterEnTeteAAfficher = GroupFooterTousSelectionBeneficiaireSelectionGroupe
        ElseIf strSelectionBeneficiaire <> "TOUS" AndAlso strSelectionGroupe <> "TOUS" Then

            '4 - sélection des bénéficiaires <> Tous et des groupes <> Tous
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderSelectionBeneficiaireSelectionGroupe
            dbEnTeteAAfficher = DetailSelectionBeneficiaireSelectionGroupe
            dbDetailAAfficher = SousDetailSelectionBeneficiaireSelectionGroupe
            dbSousTotalAAfficher = DetailSousTotal4
            dbDetailTraitFinDetail = DetailTraitFinDetail4
            dbTotalAAfficher = DetailTotal4
            gfbGroupFooterEnTeteAAfficher = GroupFooterSelectionBeneficiaireSelectionGroupe
        End If


        ' State is reset here rather than only in the constructor, because BeforePrint can run
        ' again when the document is regenerated.
        lstAffichageAEffectuer.Clear()
        intEnTetePrecedent = -1
        intDetailPrecedent = -1
        intCompteurDateExec = 0
        blnEnTeteGroupHeaderAffiche = False
        blnDetailTotalAffiche = False
        ' Select runs on the underlying table, so the counts ignore the view's sort and include
        ' every row with that value.
        drNonRemis = viewDataView.Table.Select("NUM_REMISE = 0")
        compteEnAttendant = drNonRemis.Length

        ' States are added in this fixed order, which sets the order of the header repeats. For
        ' example, 3 rows at 0, none at 1 and 2 at 2 give [EnAttente, RemiseEtNonExecute].
        If compteEnAttendant > 0 Then lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.EnAttente)

        drRemisEchus = viewDataView.Table.Select("NUM_REMISE = 1")
        compteRemisEchu = drRemisEchus.Length

        If compteRemisEchu > 0 Then lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.RemiseEtExecute)

        drRemisNonEchus = viewDataView.Table.Select("NUM_REMISE = 2")
        compteRemisNonEchu = drRemisNonEchus.Length
        If compteRemisNonEchu > 0 Then lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.RemiseEtNonExecute)
        If lstAffichageAEffectuer.Count > 0 Then
            Me.dbEnTeteAAfficher.Visible = True
            ' PrintOnEmptyDataSource with RepeatCountOnEmptyDataSource makes the header band print
            ' once per queued state even without a bound data source; two queued states give two
            ' repeats.
            Me.dbEnTeteAAfficher.PrintOnEmptyDataSource = True
            Me.dbEnTeteAAfficher.RepeatCountOnEmptyDataSource = lstAffichageAEffectuer.Count
            Me.dbTotalAAfficher.Visible = True
            Me.ghbGroupHeaderEnTeteAAfficher.Visible = True
            Me.gfbGroupFooterEnTeteAAfficher.Visible = True
        Else
            ' With no rows in any of the three states, the header and total are hidden, while the
            ' chosen group header and footer keep their current visibility.
            Me.dbEnTeteAAfficher.Visible = False
            Me.dbTotalAAfficher.Visible = False
        End If
    End Sub

End Class

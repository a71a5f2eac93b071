' Prints a report listing items pending or already submitted under a remise (NUM_REMISE = 0, 1 or
' 2), for a company, a recipient selection and a group selection. The constructor stores the
' header texts, wraps the given table in a DataView sorted from the column and order arrays, then
' translates the report's controls. At print time, BeforePrint fills the header labels and picks
' one of four sets of bands from the two selections. It then counts rows per NUM_REMISE value and
' repeats the chosen header band once per non-empty category.
Imports System.Drawing.Printing

Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Partial Public Class XR_SDD_EnCours
    Inherits XtraReport

    Dim strNomSoc As String = ""
    Dim strSelectionDestinataire As String = ""
    Dim strSelectionGroupe As String = ""
    Dim strTri As String = ""
    Dim strSousTotal As String = ""
    ''' <summary>
    ''' The group header chosen at print time from the two selections; the other band fields are
    ''' assigned alongside it.
    ''' </summary>
    Private WithEvents ghbGroupHeaderEnTeteAAfficher As GroupHeaderBand = Nothing

    ''' <summary>
    ''' Categories with at least one row, in the order BeforePrint adds them. The list is a field,
    ''' so it outlives the handler and must be cleared before each pass.
    ''' </summary>
    Dim lstAffichageAEffectuer As New List(Of SelectionEnCoursDeTraitement)
    Dim intDetailPrecedent As Integer = -1
    Dim intCompteurDateExec As Integer = 0
    Dim intEnTetePrecedent As Integer = -1
    Dim blnEnTeteGroupHeaderAffiche As Boolean = False
    Dim blnDetailTotalAffiche As Boolean = False

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strSelectionDestinatairePP As String, _
        ByVal strSelectionGroupePP As String, ByVal strTriPP As String, ByVal strSousTotalPP As String, _
        ByVal strTabTriPP As String(), ByVal strTabOrdreTriPP As DevExpress.XtraReports.UI.XRColumnSortOrder())

        'Cette méthode est requise par le Concepteur 

        Try
            InitializeComponent()

            ' When the language administration module builds the report, only InitializeComponent
            ' runs, so dTable, the view and the labels stay unset.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
                'le constructeur à été lancé par le module d'administration des langues il ne faut pas executer le reste du code
                Exit Sub
            End If

            dTable = dTablePP
            viewDataView = New DataView(dTablePP)

            strTri = strTriPP
            strNomSoc = strNomSocPP
            strSelectionDestinataire = strSelectionDestinatairePP

            strSelectionGroupe = strSelectionGroupePP
            strTri = strTriPP

            Me.Name = "XR_SDD_EnCours"

            'conversion de tri(string et boolean)  en tableAu de string et de XRColumnSortOrder
            Try
                ' A sort error only shows a message box, and construction continues with the view
                ' unsorted.
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name, , Nothing)
            End Try

            'si langue Defaultez on affiche le nom du produit de l'autre coté c'est déjà traduit
            Text44.Text = TurboDLL.General.gstrNomProduit

            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the last character of the inner message and appends the text after the last
            ' dot of Me.ToString. For example, "Erreur." becomes "Erreur dans la création de "
            ' plus that name.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        Dim intNbNonRemis As Integer = 0
        Dim intNbRemisEchus As Integer = 0
        Dim intNbRemisNonEchus As Integer = 0

        ' Only the first end-of-detail line band gets its Tag reset, whatever selection is
        ' printed.
        DetailTraitFinDetail1.Tag = False

        lblDate.Text = Format(Now, "dd/MM/yyyy - HH:mm")
        lblNomSoc.Text = TurboDLL.General.Traduire("Société :") + " " + strNomSoc
        lblTri.Text = strTri
        lblSelectionDestinataire.Text = strSelectionDestinataire
        lblSelectionGroupe.Text = strSelectionGroupe

        ' The four branches cover every combination of the two selections being "TOUS" or not, so
        ' each print assigns every band field. The test is an exact, case-sensitive match on
        ' "TOUS".
        If strSelectionDestinataire = "TOUS" AndAlso strSelectionGroupe = "TOUS" Then
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderTousSelectionDestinataireTousSelectionGroupe
            dbEnTeteAAfficher = DetailTousSelectionDestinataireTousSelectionGroupe
            dbDetailAAfficher = SousDetailTousSelectionDestinataireTousSelectionGroupe
            dbSousTotalAAfficher = DetailSousTotal1
            dbDetailTraitFinDetail = DetailTraitFinDetail1
            dbTotalAAfficher = DetailTotal1
            gfbGroupFooterEnTeteAAfficher = GroupFooterTousSelectionDestinataireTousSelectionGroupe
        ElseIf strSelectionDestinataire <> "TOUS" AndAlso strSelectionGroupe = "TOUS" Then
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderSelectionDestinataireTousSelectionGroupe
            dbEnTeteAAfficher = DetailSelectionDestinataireTousSelectionGroupe
            dbDetailAAfficher = SousDetailSelectionDestinataireTousSelectionGroupe
            dbSousTotalAAfficher = DetailSousTotal2
            dbDetailTraitFinDetail = DetailTraitFinDetail2
            dbTotalAAfficher = DetailTotal2
            gfbGroupFooterEnTeteAAfficher = GroupFooterSelectionDestinataireTousSelectionGroupe
        ElseIf strSelectionDestinataire = "TOUS" AndAlso strSelectionGroupe <> "TOUS" Then
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderTousSelectionDestinataireSelectionGroupe
            dbEnTeteAAfficher = DetailTousSelectionDestinataireSelectionGroupe
            dbDetailAAfficher = SousDetailTousSelectionDestinataireSelectionGroupe
            dbSousTotalAAfficher = DetailSousTotal3
            dbDetailTraitFinDetail = DetailTraitFinDetail3
            dbTotalAAfficher = DetailTotal3
            gfbGroupFooterEnTeteAAfficher = GroupFooterTousSelectionDestinataireSelectionGroupe

        ElseIf strSelectionDestinataire <> "TOUS" AndAlso strSelectionGroupe <> "TOUS" Then
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderSelectionDestinataireSelectionGroupe
            dbEnTeteAAfficher = DetailSelectionDestinataireSelectionGroupe
            dbDetailAAfficher = SousDetailSelectionDestinataireSelectionGroupe
            dbSousTotalAAfficher = DetailSousTotal4
            dbDetailTraitFinDetail = DetailTraitFinDetail4
            dbTotalAAfficher = DetailTotal4
            gfbGroupFooterEnTeteAAfficher = GroupFooterSelectionDestinataireSelectionGroupe
        End If

        ' Select runs on the underlying table, not the view, so the view's sort does not apply to
        ' these arrays.
        drNonRemis = viewDataView.Table.Select("NUM_REMISE = 0")
        intNbNonRemis = drNonRemis.Length

        ' Clearing the list and resetting intEnTetePrecedent keeps a second print of the same
        ' report instance from reusing the previous pass's categories.
        lstAffichageAEffectuer.Clear()
        intEnTetePrecedent = -1

        ' Categories are added in the order 0, 2, 1, not in numeric order. For example, 3 rows at
        ' 0, none at 2 and 2 at 1 give [EnAttente, RemiseEtNonExecute].
        If intNbNonRemis > 0 Then
            lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.EnAttente)
        End If

        drRemisEchus = viewDataView.Table.Select("NUM_REMISE = 2")
        intNbRemisEchus = drRemisEchus.Length
        If intNbRemisEchus > 0 Then
            lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.RemiseEtExecute)
        End If

        drRemisNonEchus = viewDataView.Table.Select("NUM_REMISE = 1")
        intNbRemisNonEchus = drRemisNonEchus.Length
        If intNbRemisNonEchus > 0 Then
            lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.RemiseEtNonExecute)
        End If


        If lstAffichageAEffectuer.Count > 0 Then
            dbEnTeteAAfficher.Visible = True
            dbEnTeteAAfficher.PrintOnEmptyDataSource = True
            ' The header band prints once per category, so the example above prints it twice.
            dbEnTeteAAfficher.RepeatCountOnEmptyDataSource = lstAffichageAEffectuer.Count
            dbTotalAAfficher.Visible = True
            ghbGroupHeaderEnTeteAAfficher.Visible = True
            gfbGroupFooterEnTeteAAfficher.Visible = True
        Else
            ' With no rows in any category, only the header and total bands are hidden; the group
            ' header and footer keep their current visibility.
            dbEnTeteAAfficher.Visible = False
            dbTotalAAfficher.Visible = False
        End If


    End Sub

End Class

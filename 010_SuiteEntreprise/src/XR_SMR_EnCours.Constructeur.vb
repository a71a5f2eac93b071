' Builds a DevExpress report that lists pending items grouped by remittance state. The constructor
' keeps the caption strings and replaces the supplied table with a copy sorted by the requested
' columns. BeforePrint picks one of four band sets depending on whether the beneficiary and group
' selections are "TOUS". It then resets the display-state fields and splits the rows by NUM_REMISE
' 0, 1 and 2. Each non-empty state is queued, and the header band repeats once per queued state.
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General
Imports ComponentFactory.Krypton.Toolkit
Partial Public Class XR_SMR_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Stays Nothing until BeforePrint assigns one of the four group headers, so it is only usable
    ''' once printing has started.
    ''' </summary>
    Private WithEvents ghbGroupHeaderEnTeteAAfficher As GroupHeaderBand = Nothing
    Public Sub New( _
                ByVal dTablePP As DataTable, _
                ByVal strNomSocPP As String, _
                ByVal strSelectionBeneficiairePP As String, _
                ByVal strSelectionGroupePP As String, _
                ByVal strTriPP As String, _
                ByVal strSousTotalPP As String, _
                ByVal strTabTriPP() As String, _
                ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)

        MyBase.New()

        Try

            'Cet appel de méthode est requis par le Concepteur.
            InitializeComponent()
            ' While language administration is active, construction stops after the designer
            ' setup, so dTable, the view and every caption stay unset.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            'Ajouter une initialisation quelconque après l'appel InitializeComponent()
            dTable = dTablePP
            ' The view wraps the caller's unsorted table, and the sort is applied to it just
            ' below.
            viewDataView = New DataView(dTablePP)
            strTri = strTriPP
            strNomSoc = strNomSocPP
            strSelectionBeneficiaire = strSelectionBeneficiairePP
            strSelectionGroupe = strSelectionGroupePP
            strTri = strTriPP

            Me.Name = "XR_SMR_EnCours"


            Try
                ' The sort string is built from two parallel arrays of column names and sort
                ' orders. If it fails, only a message is shown and the view keeps its original
                ' order, so construction still goes on.
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            ' dTable becomes a new table holding the rows in the view's order, and BeforePrint
            ' later filters this copy.
            dTable = viewDataView.ToTable

            Text44.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' The last character of the message, such as a trailing period, is dropped, and the
            ' class name after the last dot of ToString is appended. For example, "Bad value."
            ' becomes "Bad value dans la création de XR_SMR_EnCours".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Dim intNbNonRemis As Integer
        Dim intNbEchus As Integer
        Dim intNbNonEchus As Integer
        intNbNonRemis = 0
        intNbEchus = 0
        intNbNonEchus = 0
        ' The Tag is reset to False on every print, so a re-print starts without a value left from
        ' the previous run.
        Me.DetailTraitFinDetail1.Tag = False

        lblDate.Text = Format(Now, "dd/MM/yyyy - HH:mm")
        lblNomSoc.Text = Traduire("Société :") & " " & strNomSoc
        lblTri.Text = strTri
        lblSelectionBeneficiaire.Text = strSelectionBeneficiaire
        lblSelectionGroupe.Text = strSelectionGroupe

        ' The four branches cover every combination of the two selections, so exactly one band set
        ' is chosen. The comparison is case-sensitive against "TOUS".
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

        ' Every per-print counter and flag goes back to its initial value, so printing the report
        ' a second time does not carry state over.
        lstAffichageAEffectuer.Clear()
        intEnTetePrecedent = -1
        intDetailPrecedent = -1
        intCompteurDateExec = 0
        blnEnTeteGroupHeaderAffiche = False
        blnDetailTotalAffiche = False
        ' The states are tested in the order 0, 1, 2, and that order fixes the order in which the
        ' queued states appear.
        drNonRemis = dTable.Select("NUM_REMISE = 0")
        intNbNonRemis = drNonRemis.Length
        If intNbNonRemis > 0 Then lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.EnAttente)

        drRemisEchus = dTable.Select("NUM_REMISE = 1")
        intNbEchus = drRemisEchus.Length
        If intNbEchus > 0 Then lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.RemiseEtExecute)

        drRemisNonEchus = dTable.Select("NUM_REMISE = 2")
        intNbNonEchus = drRemisNonEchus.Length
        If intNbNonEchus > 0 Then lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.RemiseEtNonExecute)

        If lstAffichageAEffectuer.Count > 0 Then
            dbEnTeteAAfficher.Visible = True
            dbEnTeteAAfficher.PrintOnEmptyDataSource = True
            ' If only rows with NUM_REMISE 0 and 2 exist, the list holds EnAttente and
            ' RemiseEtNonExecute, so the header band prints twice.
            dbEnTeteAAfficher.RepeatCountOnEmptyDataSource = lstAffichageAEffectuer.Count
            dbTotalAAfficher.Visible = True
            ghbGroupHeaderEnTeteAAfficher.Visible = True
            gfbGroupFooterEnTeteAAfficher.Visible = True
        Else
            dbEnTeteAAfficher.Visible = False
            dbTotalAAfficher.Visible = False
        End If
    End Sub
#Region "Traitement des affichages"
    Private strNomSoc As String = ""
    Private strSelectionBeneficiaire As String = ""
    Private strSelectionGroupe As String = ""
    Private strTri As String = ""
    Private strSousTotal As String = ""

    ''' <summary>
    ''' Holds the remittance states that have rows, in the order they are checked in BeforePrint.
    ''' </summary>
    Private lstAffichageAEffectuer As New List(Of SelectionEnCoursDeTraitement)

    ''' <summary>
    ''' -1 means no detail and no header have been recorded yet, and BeforePrint restores these
    ''' values before each print.
    ''' </summary>
    Private intDetailPrecedent As Integer = -1
    Private intCompteurDateExec As Integer = 0
    Private intEnTetePrecedent As Integer = -1
    Private blnEnTeteGroupHeaderAffiche As Boolean = False
    Private blnDetailTotalAffiche As Boolean = False
#End Region

End Class

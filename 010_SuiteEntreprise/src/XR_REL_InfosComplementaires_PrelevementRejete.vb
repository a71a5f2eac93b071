' Prints a DevExpress report for one received file, listing its rejected direct debits, rejected
' TIP debits or domiciled direct debits. The constructor keeps the rows of that file and splits
' them by record code into statement headers (31), detail lines (34) and totals (39), each sorted
' by ID_RELEVE. No data source is bound. Detail repeats once per header row, Details once per
' detail line of the current statement, and their BeforePrint handlers fill the labels by hand.
' intNumeroLigneEntete is the shared cursor: FillRecap advances it, so FillRecap must run before
' FillHeader, which then loads the next statement's header.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports SuiteEntreprise.General
Imports TurboDLL

Public Class XR_REL_InfosComplementaires_PrelevementRejete

    Dim viewDataView As DataView
    Dim drCurrentRows() As DataRow
    Dim dtEntetes, dtDetails, dtRecap, dtMain As DataTable

    ''' <summary>
    ''' Index of the current statement in both dtEntetes and dtRecap. The report's BeforePrint
    ''' resets it, and only FillRecap advances it.
    ''' </summary>
    Dim intNumeroLigneEntete As Integer = 0
    ''' <summary>
    ''' Position in drCurrentRows of the detail line being printed. At -1 no line has printed yet,
    ''' so the first increment in Details_BeforePrint gives 0.
    ''' </summary>
    Dim intNumeroLigneCurrentRow As Integer = -1
    Dim strNomFichier As String = ""
    Dim typeEdition As TypeOperation
    Dim intCompteurLigne As Integer = 0

    Public Enum TypeOperation
        PrélèvementRejeté = 0
        DébitTIPRejeté = 1
        PrélèvementsDomiciliés = 2
    End Enum

#Region "Evènements"

    Public Sub New(ByVal dtDataTableTraitementPP As DataTable, ByVal strNomFichierPP As String, Optional ByVal objTypeOperationPP As TypeOperation = TypeOperation.PrélèvementRejeté)
        MyBase.New()
        Try
            InitializeComponent()


            ' In this mode only the controls are built, and the data tables stay unset.
            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            typeEdition = objTypeOperationPP
            strNomFichier = strNomFichierPP

            ' Single quotes are doubled so that a name such as L'AB stays inside the filter's
            ' string literal.
            viewDataView = New DataView(dtDataTableTraitementPP, "NOM_FICHIER = '" & Replace(strNomFichier, "'", "''") & "'", "", DataViewRowState.CurrentRows)

            dtMain = viewDataView.ToTable

            Select Case objTypeOperationPP

                Case TypeOperation.PrélèvementRejeté
                    lblTitre.Text = "Prélèvements Rejetés"
                    lblNBPrelRejetes.Text = "Nb de prélèvements rejetés"
                    lblDestinataire.Text = "Destinataire"
                    lblDateRejetPrelevement.Text = "Prélèvements rejetés du :"

                Case TypeOperation.DébitTIPRejeté
                    lblTitre.Text = "Débit T.I.P Rejetés"
                    lblNBPrelRejetes.Text = "Nb de T.I.P Rejetés"
                    lblDestinataire.Text = "Destinataire"
                    lblDateRejetPrelevement.Text = "T.I.P rejetés du :"

                Case TypeOperation.PrélèvementsDomiciliés
                    lblTitre.Text = "Prélèvements domiciliés"
                    lblNBPrelRejetes.Text = "Nb de prélèvements reçus"
                    lblDestinataire.Text = "Destinataire"
                    lblDateRejetPrelevement.Text = "Prélèvements reçus du :"
            End Select

            Me.Name = "XR_REL_InfosComplementaires_PrelevementRejete"

            ' Each record code becomes its own table sorted by ID_RELEVE, so header row i and
            ' recap row i are read as the same statement.
            dtEntetes = (New DataView(dtMain, "CODE_ENREGISTREMENT = 31", "ID_RELEVE ASC", DataViewRowState.CurrentRows)).ToTable()
            dtDetails = (New DataView(dtMain, "CODE_ENREGISTREMENT = 34", "ID_RELEVE ASC", DataViewRowState.CurrentRows)).ToTable()
            dtRecap = (New DataView(dtMain, "CODE_ENREGISTREMENT = 39", "ID_RELEVE ASC", DataViewRowState.CurrentRows)).ToTable()

            Me.Text26.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As System.Exception
            ' Rethrows with the original message minus its last character, followed by the class's
            ' short name (the text after the last dot).
            Throw New System.Exception("" & ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblFichierAnalyse_Value.Text = strNomFichier

        ' The simplified edition prints only the header values and totals of each statement, one
        ' per Detail pass.
        If IsEditionSimplifiee() Then
            GroupHeaderEntetes.Visible = False
            GroupFooterRecap.Visible = False
            Details.Visible = False
            ' Detail, which has no height, stays visible: its BeforePrint moves to the next statement.
            XrCrossBandBox1.Visible = False
            XrCrossBandBox2.Visible = False
            XrCrossBandBox3.Visible = False
        End If

        ' Restarting at 0 makes every print begin with the first statement. FillHeader then loads
        ' its header before Detail prints.
        intNumeroLigneEntete = 0
        FillHeader()
        ' With no data source, Detail prints once per header row. For example, 3 headers give 3
        ' passes, one statement each.
        Detail.RepeatCountOnEmptyDataSource = dtEntetes.Rows.Count
        Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        intCompteurLigne += 1

        ' These are the detail lines of the current statement, matched on ID_RELEVE. FillRecap
        ' later reports how many there are.
        drCurrentRows = dtDetails.Select("ID_RELEVE = " & dtEntetes.Rows(intNumeroLigneEntete)("ID_RELEVE").ToString)


        intNumeroLigneCurrentRow = -1

        If IsEditionSimplifiee() Then

            ' A page break follows every statement except the last. With 3 headers, indexes 0 and
            ' 1 break and index 2 does not.
            If Not dtEntetes Is Nothing AndAlso intNumeroLigneEntete < dtEntetes.Rows.Count - 1 Then
                GroupFooterPageBreak.Visible = True
            Else
                GroupFooterPageBreak.Visible = False
            End If

            ' FillRecap writes this statement's totals and moves the cursor, so FillHeader then
            ' shows the next statement's header.
            FillRecap()
            FillHeader()

        Else

            ' A statement with no detail lines is closed here, because Details_BeforePrint will
            ' not run for it.
            If drCurrentRows.Length = 0 Then

                Details.Visible = False

                'Pagebreak
                If intNumeroLigneEntete >= dtEntetes.Rows.Count - 1 Then
                    GroupFooterPageBreak.Visible = False
                Else
                    GroupFooterPageBreak.Visible = True
                End If

                FillRecap()
                FillHeader()
            Else
                ' The Details band prints once per matched line, for example 4 times for 4 lines.
                Details.RepeatCountOnEmptyDataSource = drCurrentRows.Length
                GroupFooterPageBreak.Visible = False
                Details.Visible = True
            End If
        End If


    End Sub

    Private Sub Details_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Details.BeforePrint

        intNumeroLigneCurrentRow += 1

        If intNumeroLigneCurrentRow < drCurrentRows.Length Then

            lblDestinataire_Value.Text = drCurrentRows(intNumeroLigneCurrentRow)("ECR_DESTINATAIRE").ToString

            If drCurrentRows(intNumeroLigneCurrentRow)("ECR_DATE1") Is DBNull.Value Then
                lblDateEcheance_Value.Text = "-"
            Else
                lblDateEcheance_Value.Text = Format(drCurrentRows(intNumeroLigneCurrentRow)("ECR_DATE1"), "dd/MM/yyyy")
            End If

            lblReference_Value.Text = drCurrentRows(intNumeroLigneCurrentRow)("ECR_LIBELLE2").ToString
            lblRIB_Value.Text = drCurrentRows(intNumeroLigneCurrentRow)("ECR_LIBELLE3").ToString
            lblMontant_Value.Text = FormaterMontant(drCurrentRows(intNumeroLigneCurrentRow)("ECR_MONTANT").ToString, 2) & " " & drCurrentRows(intNumeroLigneCurrentRow)("ECR_MONNAIE").ToString
            lblMotifRejet_Value.Text = drCurrentRows(intNumeroLigneCurrentRow)("ECR_MOTIF_REJET").ToString
            lblLibelle_Value.Text = drCurrentRows(intNumeroLigneCurrentRow)("ECR_LIBELLE1").ToString

            ' On the statement's last line, the recap and header bands are shown and the cursor
            ' moves on. On earlier lines they are hidden so they do not repeat between lines.
            If intNumeroLigneCurrentRow >= drCurrentRows.Length - 1 Then

                If intNumeroLigneEntete < dtEntetes.Rows.Count - 1 Then
                    GroupFooterPageBreak.Visible = True
                Else
                    GroupFooterPageBreak.Visible = False
                End If

                AfficherRecap(True)
                AfficherHeaders(True)

                FillRecap()
                FillHeader()
            Else
                AfficherRecap(False)
                AfficherHeaders(False)
            End If

        End If

    End Sub
#End Region

#Region "Fonctions"

    Public Sub FillHeader()
        ' Past the last header nothing changes, so after the final statement the labels keep their
        ' last values.
        If intNumeroLigneEntete < dtEntetes.Rows.Count Then
            lblDateReception_Value.Text = Format(dtEntetes.Rows(intNumeroLigneEntete)("DATE_RECEPTION"), "dd/MM/yyyy")
            lblDateRejetPrelevement_Value.Text = Format(dtEntetes.Rows(intNumeroLigneEntete)("DATE_RELEVE"), "dd/MM/yyyy")

            lblDomBancaire_Value.Text = dtEntetes.Rows(intNumeroLigneEntete)("DOS_CB").ToString & " " & dtEntetes.Rows(intNumeroLigneEntete)("DOS_CG").ToString & " " & dtEntetes.Rows(intNumeroLigneEntete)("DOS_COMPTE").ToString & " " & dtEntetes.Rows(intNumeroLigneEntete)("DOS_CLERIB").ToString

            lblEmetteur_Value.Text = dtEntetes.Rows(intNumeroLigneEntete)("EMETEUR")

        End If
    End Sub

    Private Sub AfficherHeaders(ByVal blnAfficher As Boolean)
        Me.GroupHeaderInfos.Visible = blnAfficher
    End Sub

    Private Sub AfficherRecap(ByVal blnAfficher As Boolean)
        Me.GroupFooterRecap.Visible = blnAfficher
    End Sub

    Private Sub FillRecap()
        ' The cursor advances only when a recap row exists at the current index.
        If intNumeroLigneEntete < dtRecap.Rows.Count Then
            ' This is the count of detail lines selected for the statement, not a value read from
            ' the recap row.
            lblNBPrelRejetes_Value.Text = drCurrentRows.Length
            lblMontantTotal_Value.Text = FormaterMontant(dtRecap.Rows(intNumeroLigneEntete)("MONTANT_TOTAL").ToString, 2) & " " & dtRecap.Rows(intNumeroLigneEntete)("ECR_MONNAIE").ToString
            intNumeroLigneEntete += 1
        End If
    End Sub

#End Region

End Class

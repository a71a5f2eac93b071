' Prints one report per statement from a bank-statement file: each statement shows a header, its
' detail lines and a recap, and the field labels change with the operation type. The constructor
' keeps only the rows for one file name and splits them into statement rows (CODE_ENREGISTREMENT
' 31) and detail rows (34), both sorted by ID_RELEVE. DevExpress events then drive the output: the
' report's BeforePrint makes the Detail band repeat once per statement, Detail picks that
' statement's rows and sets how often the Details band repeats, and Details fills one line per
' pass. All of these share the cursor intNumeroLigneEntete, which only FillRecap moves forward, so
' FillRecap must always run before FillHeader.
#Region "Imports"

Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General

#End Region

Public Class XR_REL_InfosComplementaires_RestitutionSepa

    Enum TypeOperation
        PrélèvementRejeté = 0
        DébitTIPRejeté = 1
    End Enum

#Region "Constructeurs"

    Public Sub New(ByVal dtDataTableTraitementPP As DataTable, ByVal strNomFichierPP As String)

        MyBase.New()

        Try

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            If gblnAdministrationDesLanguesEnCours Then Exit Sub
            ' When the language-administration flag is set, the constructor returns right after
            ' InitializeComponent, and none of the tables below are built.
            strNomFichier = strNomFichierPP

            ' The file name is put inside a quoted RowFilter literal, so each quote is doubled: a
            ' name like l'extrait.txt becomes 'l''extrait.txt'.
            viewDataView = New DataView(dtDataTableTraitementPP, "NOM_FICHIER = '" & strNomFichier.Replace("'", "''") & "'", "", DataViewRowState.CurrentRows)

            dtMain = viewDataView.ToTable

            Me.Name = "XR_REL_InfosComplementaires_RestitutionSepa" ' on donne un p'tit nom à cet état

            '########### DATA TABLE - DETAILS PRINCIPAL ###########
            dtEntetes = New DataView(dtMain, "CODE_ENREGISTREMENT = 31", "ID_RELEVE ASC", DataViewRowState.CurrentRows).ToTable
            dtDetails = New DataView(dtMain, "CODE_ENREGISTREMENT = 34", "ID_RELEVE ASC", DataViewRowState.CurrentRows).ToTable

            Text26.Text = gstrNomProduit

            'Traduction de l'état dynamiquement
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Drops the last character of the original message and appends the text after the last
            ' dot of Me.ToString, so "Valeur nulle." becomes "Valeur nulle dans la création de
            ' XR_REL_InfosComplementaires_RestitutionSepa".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

#End Region

#Region "Déclaration des variables"

    '########### VIEW ###########
    Private viewDataView As DataView = Nothing

    '########### DATATABLE ###########
    Private drCurrentRows() As System.Data.DataRow
    Private dtEntetes As DataTable = Nothing
    Private dtDetails As DataTable = Nothing
    Private dtRecap As DataTable = Nothing
    ''' <summary>
    ''' Index of the statement being printed; reset to 0 in the report's BeforePrint and advanced
    ''' only by FillRecap.
    ''' </summary>
    Private intNumeroLigneEntete As Integer = 0
    ''' <summary>
    ''' Starts at -1 because Details_BeforePrint increments it before use, so the first detail row
    ''' is index 0.
    ''' </summary>
    Private intNumeroLigneCurrentRow As Integer = -1
    Private dtMain As DataTable = Nothing

    Private strType As String = ""
    Private strNomFichier As String = ""

    ''' <summary>
    ''' Counts Detail passes, which means one per statement printed.
    ''' </summary>
    Private intCompteurLigne As Integer = 0

#End Region

#Region "Events"

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")

        If Not dtDetails Is Nothing Then
            ' This report-level label choice uses the first detail row of the whole file;
            ' Detail_BeforePrint later chooses again for each statement.
            If dtDetails.Rows.Count > 0 Then strType = dtDetails.Rows(0)("TYPE_EXTRAIT").ToString Else strType = ""
            Select Case strType
                Case "Virement reçu", "Virement de trésorerie reçu"
                    lblEmetteur.Text = "Bénéficiaire :"
                    lblDestinataire.Text = "Emetteur"
                    lblMotifRejet.Text = "BIC"
                    XrLabel2.Text = "Infos Additionnelles"
                Case "Prélèvement domicilié", "Prélèvements SEPA domiciliés"
                    lblEmetteur.Text = "Bénéficiaire :"
                    lblDestinataire.Text = "Emetteur"
                    lblMotifRejet.Text = "Motif :"
                Case Else
                    lblEmetteur.Text = "Emetteur :"
                    lblDestinataire.Text = "Destinataire / Bénéficiaire"
                    lblMotifRejet.Text = "Motif de non-paiement:"
            End Select
            lblFichierAnalyse_Value.Text = strNomFichier

            ' In simplified mode only statement headers and recaps are printed, with no detail
            ' lines, boxes or group bands.
            If IsEditionSimplifiee() Then
                GroupHeaderEntetes.Visible = False
                GroupFooterRecap.Visible = False
                Details.Visible = False
                ' Detail, which has no height, stays visible: its BeforePrint moves to the next statement.
                XrCrossBandBox1.Visible = False
                XrCrossBandBox2.Visible = False
                XrCrossBandBox3.Visible = False
            End If
        End If

        ' Rewinds the cursor, so a second print of the same report starts again at the first
        ' statement.
        intNumeroLigneEntete = 0
        FillHeader()
        ' Detail has no data source, so it repeats once per statement row: with 3 statements,
        ' Detail_BeforePrint runs 3 times.
        Detail.RepeatCountOnEmptyDataSource = dtEntetes.Rows.Count
        Detail.PrintOnEmptyDataSource = True
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) _
    Handles Detail.BeforePrint

        intCompteurLigne += 1

        ' ID_RELEVE goes into the filter unquoted, so the expression compares it as a number.
        drCurrentRows = dtDetails.Select("ID_RELEVE = " & dtEntetes.Rows(intNumeroLigneEntete)("ID_RELEVE").ToString)
        intNumeroLigneCurrentRow = -1

        If IsEditionSimplifiee() Then
            ' A page break follows every statement except the last: with 3 statements, indexes 0
            ' and 1 get one and index 2 does not.
            If (Not dtEntetes Is Nothing) AndAlso (intNumeroLigneEntete < dtEntetes.Rows.Count - 1) Then DetailSautDePage.Visible = True Else DetailSautDePage.Visible = False
            ' FillRecap advances the cursor first, so the FillHeader call after it loads the next
            ' statement's header.
            FillRecap()
            FillHeader()
            Exit Sub
        End If

        ' A statement with no detail lines is finished here, because Details_BeforePrint will not
        ' run to close it.
        If drCurrentRows.Length = 0 Then
            Details.Visible = False
            If intNumeroLigneEntete >= dtEntetes.Rows.Count - 1 Then DetailSautDePage.Visible = False Else DetailSautDePage.Visible = True
            FillRecap()
            FillHeader()
        Else
            ' The Details band repeats once per detail row of this statement, and
            ' Details_BeforePrint walks drCurrentRows through intNumeroLigneCurrentRow.
            Me.Details.RepeatCountOnEmptyDataSource = drCurrentRows.Length
            DetailSautDePage.Visible = False
            Details.Visible = True
        End If

        lblEmetteur.Text = "Emetteur :"
        lblDestinataire.Text = "Destinataire / Bénéficiaire"

        If Not drCurrentRows Is Nothing AndAlso drCurrentRows.Length > 0 Then
            ' The first detail row of the statement decides the labels. "Transfert reçu" differs
            ' from the other received transfers only in the amount label, "Montant initial".
            strType = If(IsEmpty(drCurrentRows(0)("TYPE_EXTRAIT"), True), "", drCurrentRows(0)("TYPE_EXTRAIT").ToString)
            Select Case strType
                Case "Virement reçu", "Virement de trésorerie reçu"
                    lblEmetteur.Text = "Bénéficiaire :"
                    lblDestinataire.Text = "Emetteur"
                    lblMotifRejet.Text = "BIC"
                    XrLabel2.Text = "Infos Additionnelles"
                    lblMontant.Text = "Montant"
                Case "Transfert reçu"
                    lblEmetteur.Text = "Bénéficiaire :"
                    lblDestinataire.Text = "Emetteur"
                    lblMotifRejet.Text = "BIC"
                    XrLabel2.Text = "Infos Additionnelles"
                    lblMontant.Text = "Montant initial"
                Case "Prélèvement domicilié", "Prélèvements SEPA domiciliés"
                    lblEmetteur.Text = "Bénéficiaire :"
                    lblDestinataire.Text = "Emetteur"
                    lblMotifRejet.Text = "Motif :"
                    lblMontant.Text = "Montant"
                Case Else
                    lblEmetteur.Text = "Emetteur :"
                    lblDestinataire.Text = "Destinataire / Bénéficiaire"
                    lblMotifRejet.Text = "Motif de non-paiement:"
                    lblMontant.Text = "Montant"
            End Select
        End If
    End Sub

    Private Sub Details_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) _
    Handles Details.BeforePrint


        intNumeroLigneCurrentRow += 1
        ' The type always comes from the statement's first row, not from the current row.
        strType = If(IsEmpty(drCurrentRows(0)("TYPE_EXTRAIT"), True), "", drCurrentRows(0)("TYPE_EXTRAIT").ToString)

        ' Extra passes beyond the number of selected rows leave the labels unchanged.
        If intNumeroLigneCurrentRow < drCurrentRows.Length Then
            lblDestinataire_Value.Text = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("ECR_DESTINATAIRE"), False, True)
            ' A null due date prints as "-" instead of being formatted.
            If drCurrentRows(intNumeroLigneCurrentRow)("ECR_DATE1") Is System.DBNull.Value Then
                lblDateEcheance_Value.Text = "-"
            Else
                lblDateEcheance_Value.Text = Format(drCurrentRows(intNumeroLigneCurrentRow)("ECR_DATE1"), "dd/MM/yyyy")
            End If
            lblReference_Value.Text = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("ECR_LIBELLE2"), False, True)
            lblRIB_Value.Text = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("ECR_LIBELLE3"), False, True)
            ' The amount gets two decimals, and the currency comes from the statement row, not
            ' from the detail row.
            lblMontant_Value.Text = FormaterMontant(TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("ECR_MONTANT"), False, True), 2) & " " & TransformeCStr(dtEntetes.Rows(intNumeroLigneEntete)("ECR_MONNAIE"), False, True)
            lblMotifRejet_Value.Text = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("ECR_MOTIF_REJET"), False, True)

            Dim strInfosAdd As String = String.Empty

            ' Remplissage des informations additionnelles
            If drCurrentRows(intNumeroLigneCurrentRow)("NOM_CREANCIER").ToString <> "" Then
                lblDetailsAdd.Text = "Issu d'un " & drCurrentRows(intNumeroLigneCurrentRow)("NOM_CREANCIER").ToString
                strInfosAdd = "Issu d'un " & drCurrentRows(intNumeroLigneCurrentRow)("NOM_CREANCIER").ToString

                If drCurrentRows(intNumeroLigneCurrentRow)("NOM_DEBITEUR").ToString <> "" Then
                    lblDetailsAdd.Text = "Issu d'un " & drCurrentRows(intNumeroLigneCurrentRow)("NOM_CREANCIER").ToString & " de " & drCurrentRows(intNumeroLigneCurrentRow)("NOM_DEBITEUR").ToString
                    strInfosAdd = "Issu d'un " & drCurrentRows(intNumeroLigneCurrentRow)("NOM_CREANCIER").ToString & " de " & drCurrentRows(intNumeroLigneCurrentRow)("NOM_DEBITEUR").ToString
                End If
            ElseIf drCurrentRows(intNumeroLigneCurrentRow)("NOM_DEBITEUR").ToString <> "" Then
                If strType <> "Rejet de virement" Then
                    lblDetailsAdd.Text = "Issu d'une remise de " & drCurrentRows(intNumeroLigneCurrentRow)("NOM_DEBITEUR").ToString
                    strInfosAdd = "Issu d'une remise de " & drCurrentRows(intNumeroLigneCurrentRow)("NOM_DEBITEUR").ToString
                Else
                    lblDetailsAdd.Text = "-"
                End If
            Else
                lblDetailsAdd.Text = "-"
            End If

            ' Remplissage du RUM
            Dim strRUM As String = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("MANDAT_REF"), False, True)
            ' The mandate reference is added after a line break, so with no creditor or debtor the
            ' text begins with that break.
            If Not IsEmpty(strRUM, True) Then strInfosAdd &= vbCrLf & "RUM : " & strRUM

            ' This replaces whatever the branches above assigned, so in the "-" cases the label
            ' ends up empty unless a RUM is present.
            lblDetailsAdd.Text = strInfosAdd

            ' Type-specific overrides run last and win over the generic values set above.
            Select Case strType
                Case "Virement reçu", "Virement de trésorerie reçu"
                    ' For received transfers, the reason column shows the debtor name, and both an
                    ' empty name and " () " print as "-".
                    If drCurrentRows(intNumeroLigneCurrentRow)("NOM_DEBITEUR").ToString <> "" AndAlso drCurrentRows(intNumeroLigneCurrentRow)("NOM_DEBITEUR").ToString <> " () " Then
                        lblMotifRejet_Value.Text = drCurrentRows(intNumeroLigneCurrentRow)("NOM_DEBITEUR").ToString
                    Else
                        lblMotifRejet_Value.Text = "-"
                    End If
                    If drCurrentRows(intNumeroLigneCurrentRow)("COMPTE_DEBITEUR").ToString <> "" Then
                        lblRIB_Value.Text = drCurrentRows(intNumeroLigneCurrentRow)("COMPTE_DEBITEUR").ToString
                    Else
                        lblRIB_Value.Text = ""
                    End If
                    lblDetailsAdd.Text = "-"
                Case "Transfert reçu"
                    ' For "Transfert reçu", the booked amount is followed by ORIGINAL_MESSAGE_ID,
                    ' and a charges line with ICQX is added only when MONTANT_COMM_DEBITS is not
                    ' null.
                    lblDetailsAdd.Text = "Montant comptabilisé :" & FormaterMontant(TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("MONTANT_COMM_CREDITS"), False, True), 2) & " " & TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("ORIGINAL_MESSAGE_ID"), False, True).ToString
                    If Not drCurrentRows(intNumeroLigneCurrentRow)("MONTANT_COMM_DEBITS") Is System.DBNull.Value Then
                        lblDetailsAdd.Text &= Environment.NewLine & "Charges : " & FormaterMontant(TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("MONTANT_COMM_DEBITS"), False, True), 2) & " " & TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("ICQX"), False, True).ToString
                    End If
                Case Else
                    ' Any other type shows "Non précisé" when the row gives no rejection reason.
                    If lblMotifRejet_Value.Text = "" Then lblMotifRejet_Value.Text = "Non précisé"
            End Select

            lblLibelle_Value.Text = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("ECR_LIBELLE1"), False, True)

            ' On the statement's last row the recap and header bands are shown and the cursor
            ' moves to the next statement. On earlier rows those bands stay hidden, so they print
            ' once per statement.
            If intNumeroLigneCurrentRow >= drCurrentRows.Length - 1 Then
                If intNumeroLigneEntete < dtEntetes.Rows.Count - 1 Then DetailSautDePage.Visible = True Else DetailSautDePage.Visible = False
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

    ''' <summary>
    ''' Loads the header labels for the statement at the cursor. Once the cursor passes the last
    ''' statement it does nothing, and the labels keep their old values.
    ''' </summary>
    Public Sub FillHeader()
        ' remplissage des lignes sur la 1er page de l'état
        If (intNumeroLigneEntete < dtEntetes.Rows.Count) Then
            lblDateReception_Value.Text = Format(dtEntetes.Rows(intNumeroLigneEntete)("DATE_RECEPTION"), "dd/MM/yyyy")

            If Not dtEntetes.Rows(intNumeroLigneEntete)("STATUT") Is System.DBNull.Value Then
                Select Case dtEntetes.Rows(intNumeroLigneEntete)("STATUT").ToString
                    Case "PDNG"
                        ' For pending entries, the ten characters after the "/DTCP/" prefix are
                        ' read as a date and marked with "*". A short or unparsable value prints
                        ' "-".
                        If Not dtEntetes.Rows(intNumeroLigneEntete)("INFOS_ADD") Is Nothing AndAlso dtEntetes.Rows(intNumeroLigneEntete)("INFOS_ADD").ToString.StartsWith("/DTCP/") Then
                            Try
                                lblDateComptabilisation.Text = CDate(dtEntetes.Rows(intNumeroLigneEntete)("INFOS_ADD").ToString.Substring("/DTCP/".Length, 10)) & "*"
                            Catch ex As Exception
                                lblDateComptabilisation.Text = "-"
                            End Try
                        End If
                    ' Booked entries use DATE_RELEVE. Any other status, or PDNG without the
                    ' prefix, keeps the previous statement's accounting date.
                    Case "BOOK"
                        If Not dtEntetes.Rows(intNumeroLigneEntete)("DATE_RELEVE") Is System.DBNull.Value Then
                            lblDateComptabilisation.Text = Format(dtEntetes.Rows(intNumeroLigneEntete)("DATE_RELEVE"), "dd/MM/yyyy")
                        End If
                End Select
            Else
                lblDateComptabilisation.Text = "-"
            End If

            lblDateRejetPrelevement_Value.Text = Format(dtEntetes.Rows(intNumeroLigneEntete)("ECR_DATE2"), "dd/MM/yyyy")
            lblDomBancaire_Value.Text = TransformeCStr(dtEntetes.Rows(intNumeroLigneEntete)("DOS_CB"), False, True)
            lblEmetteur_Value.Text = TransformeCStr(dtEntetes.Rows(intNumeroLigneEntete)("EMETEUR"), False, True)

            ' A null type leaves the label as the previous statement left it.
            If Not dtEntetes.Rows(intNumeroLigneEntete)("TYPE_EXTRAIT") Is System.DBNull.Value Then
                strTypeOperations.Text = TransformeCStr(dtEntetes.Rows(intNumeroLigneEntete)("TYPE_EXTRAIT"), False, True)
                strTypeOperations.Visible = True
            End If
        End If
    End Sub

    Private Sub AfficherHeaders(ByVal blnAfficher As Boolean)
        GroupHeaderInfos.Visible = blnAfficher
    End Sub

    Private Sub AfficherRecap(ByVal blnAfficher As Boolean)
        GroupFooterRecap.Visible = blnAfficher
    End Sub

    ''' <summary>
    ''' Fills the recap totals for the statement at the cursor, then advances the cursor. This is
    ''' the only place it moves, and it stops at the statement count.
    ''' </summary>
    Private Sub FillRecap()
        ' remplissage  du récapitulatif de la page
        If intNumeroLigneEntete < dtEntetes.Rows.Count Then
            ' NB_ECRITURES is assigned to Text through an implicit conversion.
            lblNbDebit_Value.Text = dtEntetes.Rows(intNumeroLigneEntete)("NB_ECRITURES")
            lblMontantDebit_Value.Text = FormaterMontant(TransformeCStr(dtEntetes.Rows(intNumeroLigneEntete)("MONTANT_TOTAL"), False, True), 2) & " " & TransformeCStr(dtEntetes.Rows(intNumeroLigneEntete)("ECR_MONNAIE"), False, True)
            intNumeroLigneEntete += 1
        End If
    End Sub

    ''' <summary>
    ''' These handlers uppercase the label text at print time, after the band handlers have set the
    ''' value.
    ''' </summary>
    Private Sub lblLibelle_Value_BeforePrint_1(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblLibelle_Value.BeforePrint
        lblLibelle_Value.Text = lblLibelle_Value.Text.ToUpper
    End Sub

    Private Sub lblRIB_Value_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblRIB_Value.BeforePrint
        lblRIB_Value.Text = lblRIB_Value.Text.ToUpper
    End Sub

    Private Sub lblDestinataire_Value_BeforePrint_1(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDestinataire_Value.BeforePrint
        lblDestinataire_Value.Text = lblDestinataire_Value.Text.ToUpper
    End Sub

    Private Sub lblReference_Value_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblReference_Value.BeforePrint
        lblReference_Value.Text = lblReference_Value.Text.ToUpper
    End Sub

#End Region
End Class

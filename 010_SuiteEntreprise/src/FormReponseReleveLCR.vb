Imports System
Imports System.Data
Imports System.Windows.Forms
Imports System.Drawing

Public Class FormReponseReleveLCR

#Region "Declaration des variables"

    ' Objets tables de données
    Private objTableLCR As DataTable = New DataTable
    Private objTableMotifs As DataTable = New DataTable
    Private objTableTemp As DataTable = New DataTable
    Private intIdReleve As Integer = -1
    Private dblMontantAccepteAvantModif As Double
    Private dblMontantRefuseAvantModif As Double
    Private blnActiverMotifPourTous As Boolean = False

#End Region

    Public Sub New()
        InitializeComponent()

        ' The relevé id is read once, at construction, so the selection must be set before the
        ' form is created.
        intIdReleve = General.gintIdElementSelectionne
        Me.Icon = General.IconeSuiteEntreprise
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub RepositoryItemTextEditMontantAccepte_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemTextEditMontantAccepte.Leave

        ' Declaration des variables
        Dim dblMontantRefuse As Double

        Dim dblTotalMontantAcc As Double
        Dim dblTotalMontantRefuse As Double
        Dim dblTotalMontantInitial As Double

        Dim drRow As DataRow


        ' S'il n'y a pas de montant accepté
        If IsNothing(CType(sender, DevExpress.XtraEditors.TextEdit).EditValue.ToString) Or CType(sender, DevExpress.XtraEditors.TextEdit).EditValue.ToString = "" Then
            ' Remplir le montant refusé par le montant initial
            GridViewReponse.SetRowCellValue(GridViewReponse.FocusedRowHandle, "LCR_MONTANT_REFUS", GridViewReponse.GetFocusedRowCellValue(GridViewReponse.Columns("LCR_MONTANT_INITIAL")))
            ' Remplir le montant accepté par 0
            GridViewReponse.SetRowCellValue(GridViewReponse.FocusedRowHandle, "LCR_MONTANT_ACC", 0)

        Else
            ' Calculer la différence entre le montant initial et le montant accepté pour avoir la valeur refusée
            dblMontantRefuse = CDbl(GridViewReponse.GetFocusedRowCellValue(GridViewReponse.Columns("LCR_MONTANT_INITIAL"))) - CDbl(General.TransformerMontant(CType(sender, DevExpress.XtraEditors.TextEdit).EditValue.ToString, True, 2))
            ' Remplir le montant refusé
            GridViewReponse.SetRowCellValue(GridViewReponse.FocusedRowHandle, "LCR_MONTANT_REFUS", dblMontantRefuse)
        End If

        ' Recalculer le total du montant accepté
        dblTotalMontantInitial = 0
        dblTotalMontantAcc = 0
        dblTotalMontantRefuse = 0

        ' Recalculer les totaux et affecter le motif auto 90 si on a des refus partiels
        For Each drRow In DataTableReponse.Rows
            dblTotalMontantAcc += CDbl(drRow("LCR_MONTANT_ACC"))
            dblTotalMontantRefuse += CDbl(drRow("LCR_MONTANT_REFUS"))
            dblTotalMontantInitial += CDbl(drRow("LCR_MONTANT_INITIAL"))
            ' A partial row, where neither amount equals the initial one, gets code 90 in both
            ' code columns. Example: initial 100.00, accepted 60.00, refused 40.00.
            ' TestValidationChamps rejects a partial row without 90 with message 55413.
            If CDbl(drRow("LCR_MONTANT_ACC")) <> CDbl(drRow("LCR_MONTANT_INITIAL")) AndAlso CDbl(drRow("LCR_MONTANT_REFUS")) <> CDbl(drRow("LCR_MONTANT_INITIAL")) Then
                drRow("LCR_MOTIF_REFUS") = 90
                drRow("LCR_MOTIF") = 90
            End If
        Next

        ' Afficher le total du montant accepté dans le label approprié
        lblTotalAcc.Text = TurboDLL.General.FormaterMontant(dblTotalMontantAcc, 2)
        lblTotalRefuse.Text = TurboDLL.General.FormaterMontant(dblTotalMontantRefuse, 2)
        lblTotalInitial.Text = TurboDLL.General.FormaterMontant(dblTotalMontantInitial, 2)

    End Sub


    Private Sub RepositoryItemTextEditMontantAccepte_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles RepositoryItemTextEditMontantAccepte.EditValueChanging
        Dim strValeur As String
        strValeur = Replace(CType(e.NewValue, String), ".", General.gstrSymboleSepDecimales)
        ' A value above the initial amount is cancelled and the cell is set to the initial amount
        ' instead, so the accepted amount never exceeds it. The "." is first replaced by the local
        ' decimal separator so a typed point still parses.
        If CDbl(General.TransformerMontant(strValeur, True, 2)) > CDbl(GridViewReponse.GetFocusedRowCellValue(GridViewReponse.Columns("LCR_MONTANT_INITIAL"))) Then
            e.Cancel = True
            GridViewReponse.SetFocusedRowCellValue("LCR_MONTANT_ACC", GridViewReponse.GetFocusedRowCellValue(GridViewReponse.Columns("LCR_MONTANT_INITIAL")))
        End If
    End Sub


    Private Sub RepositoryItemTextEditMontantRefuse_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles RepositoryItemTextEditMontantRefuse.EditValueChanging
        Dim strValeur As String

        strValeur = Replace(CType(e.NewValue, String), ".", General.gstrSymboleSepDecimales)
        If strValeur <> "" Then
            ' This applies the same cap as for the accepted amount. Double.Parse uses the current
            ' culture, which is why "." was replaced first. An empty value is let through here and
            ' handled on Leave.
            If Double.Parse(strValeur) > CDbl(GridViewReponse.GetFocusedRowCellValue(GridViewReponse.Columns("LCR_MONTANT_INITIAL"))) Then
                e.Cancel = True
                GridViewReponse.SetFocusedRowCellValue("LCR_MONTANT_REFUS", GridViewReponse.GetFocusedRowCellValue(GridViewReponse.Columns("LCR_MONTANT_INITIAL")))
            End If
        End If
    End Sub


    Private Sub RepositoryItemLookUpEditMotif_EditValueChanging(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEditMotif.Enter
        ' This handles Enter despite its name. It loads the row's stored code as text so the
        ' lookup opens on it.
        CType(sender, DevExpress.XtraEditors.LookUpEdit).EditValue = GridViewReponse.GetFocusedRowCellValue("LCR_MOTIF_REFUS").ToString
    End Sub

    Private Sub RepositoryItemTextEditMontantRefuse_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemTextEditMontantRefuse.Leave

        Dim dblMontantAccepte As Double

        Dim dblTotalMontantAcc As Double
        Dim dblTotalMontantRefuse As Double
        Dim dblTotalMontantInitial As Double

        Dim drRow As DataRow

        ' S'il n'y a pas de montant refusé
        If IsNothing(CType(sender, DevExpress.XtraEditors.TextEdit).EditValue.ToString) Or CType(sender, DevExpress.XtraEditors.TextEdit).EditValue.ToString = "" Then
            ' An empty refused amount becomes 0, and the accepted amount is left as it was.
            GridViewReponse.SetRowCellValue(GridViewReponse.FocusedRowHandle, "LCR_MONTANT_REFUS", 0)
        End If

        If Not IsNothing(CType(sender, DevExpress.XtraEditors.TextEdit).EditValue.ToString) AndAlso CType(sender, DevExpress.XtraEditors.TextEdit).EditValue.ToString <> "" Then
            ' Calculer la différence entre le montant initial et le montant refusé pour avoir la valeur acceptée
            dblMontantAccepte = CDbl(GridViewReponse.GetFocusedRowCellValue(GridViewReponse.Columns("LCR_MONTANT_INITIAL"))) - CDbl(CType(sender, DevExpress.XtraEditors.TextEdit).EditValue.ToString)

            ' Remplir le montant accepté
            GridViewReponse.SetRowCellValue(GridViewReponse.FocusedRowHandle, "LCR_MONTANT_ACC", dblMontantAccepte)
        End If


        ' Recalculer le total du montant refusé
        dblTotalMontantInitial = 0
        dblTotalMontantAcc = 0
        dblTotalMontantRefuse = 0

        ' Recalculer les totaux et affecter le motif auto 90 si on a des refus partiels
        For Each drRow In DataTableReponse.Rows
            dblTotalMontantAcc += CDbl(drRow("LCR_MONTANT_ACC"))
            dblTotalMontantRefuse += CDbl(drRow("LCR_MONTANT_REFUS"))
            dblTotalMontantInitial += CDbl(drRow("LCR_MONTANT_INITIAL"))
            If CDbl(drRow("LCR_MONTANT_ACC")) <> CDbl(drRow("LCR_MONTANT_INITIAL")) AndAlso CDbl(drRow("LCR_MONTANT_REFUS")) <> CDbl(drRow("LCR_MONTANT_INITIAL")) Then
                drRow("LCR_MOTIF_REFUS") = 90
                drRow("LCR_MOTIF") = 90
            End If
        Next

        ' Afficher le total du montant accepté dans le label approprié
        lblTotalAcc.Text = TurboDLL.General.FormaterMontant(dblTotalMontantAcc, 2)
        lblTotalRefuse.Text = TurboDLL.General.FormaterMontant(dblTotalMontantRefuse, 2)
        lblTotalInitial.Text = TurboDLL.General.FormaterMontant(dblTotalMontantInitial, 2)

    End Sub

#Region "Fonctions spécifiques aux listings (déclaration)"

    ''' <summary>
    ''' Returns the message number of the first failing row. When every row passes, the function
    ''' falls through and returns 0, the Integer default, which Closing treats as success.
    ''' </summary>
    Private Function TestValidationChamps() As Integer
        ' Déclaration des variables
        Dim Ligne As Integer = 0
        Dim drRow2 As DataRow

        ' Boucle pour trouver toutes les lignes contenant des montants refusés
        For Ligne = 0 To DataTableReponse.Rows.Count - 1
            drRow2 = DataTableReponse.Rows(Ligne)

            ' Si il y a un montant refusé sans motif renseigné
            If CDbl(drRow2("LCR_MONTANT_REFUS")) > 0 AndAlso (drRow2("LCR_MOTIF_REFUS").ToString = "" OrElse TurboDLL.General.TransformeCInt(drRow2("LCR_MOTIF_REFUS"), 0) = 0) Then
                ' A row with a refused amount above zero needs a refusal code.
                Return 5540
            End If

            ' si une ligne de montant est partiellement acceptée ou refusée, le motif 90 automatique
            If Not CDbl(drRow2("LCR_MONTANT_ACC")) = CDbl(drRow2("LCR_MONTANT_INITIAL")) AndAlso Not CDbl(drRow2("LCR_MONTANT_REFUS")) = CDbl(drRow2("LCR_MONTANT_INITIAL")) AndAlso Not TurboDLL.General.TransformeCInt(drRow2("LCR_MOTIF_REFUS"), 0) = 90 Then
                Return 55413
            End If

        Next

        For Each drRow2 In DataTableReponse.Rows
            'récupérer la ligne du LCR en cours
            GridViewReponse.GetRowHandle(CInt(drRow2("ID_LCR_A_PAYER")))
        Next
    End Function

    Private Sub RemplirChampsCompte(ByVal intIdCompte As Integer)
        '------------------------------------------------------------------------------------
        '  Cette Fonction Recherche toutes les informations relatives au Tireur
        '------------------------------------------------------------------------------------
        Dim sSQL As String

        ' On vide la table temporaire
        objTableTemp = Nothing

        ' On recupere les infos relatives au Tireur
        sSQL = "SELECT " & _
               "IIF(DOMICILIATION_SOCIETE.DOS_AGENCE Is NULL OR DOMICILIATION_SOCIETE.DOS_AGENCE = '' , DOMICILIATION_SOCIETE.DOS_INTITULE,DOMICILIATION_SOCIETE.DOS_AGENCE) AS DOS_AGENCE , " & _
               "DOMICILIATION_SOCIETE.DOS_CB, " & _
               "DOMICILIATION_SOCIETE.DOS_CG, " & _
               "DOMICILIATION_SOCIETE.DOS_COMPTE, " & _
               "DOMICILIATION_SOCIETE.DOS_CLERIB, " & _
               "SOCIETE.SOC_NOM " & _
               " FROM " & _
               "SOCIETE, " & _
               "DOMICILIATION_SOCIETE " & _
               "WHERE DOMICILIATION_SOCIETE.DOS_CODE = " & intIdCompte & _
               " AND SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE;"

        ' The bank label falls back to DOS_INTITULE when DOS_AGENCE is null or empty.
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(sSQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        ' A missing or empty result shows message 8104 and leaves the account labels as they were.
        If objTableTemp Is Nothing OrElse (Not objTableTemp Is Nothing AndAlso objTableTemp.Rows.Count = 0) Then
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
        Else
            ' Charger les infos relatives au Tireur

            'nom de la société
            If objTableTemp.Rows(0)("SOC_NOM") IsNot DBNull.Value Then
                Me.lblTire.Text = objTableTemp.Rows(0)("SOC_NOM")
            End If

            'libellé Compte
            If objTableTemp.Rows(0)("DOS_AGENCE") IsNot DBNull.Value Then
                Me.lblCompte.Text = objTableTemp.Rows(0)("DOS_AGENCE")
            End If

            'codebanque
            If objTableTemp.Rows(0)("DOS_CB") IsNot DBNull.Value Then
                Me.lblRib1.Text = objTableTemp.Rows(0)("DOS_CB")
            End If

            'codeguichet
            If objTableTemp.Rows(0)("DOS_CG") IsNot DBNull.Value Then
                Me.lblRib2.Text = objTableTemp.Rows(0)("DOS_CG")
            End If

            'numero de compte
            If objTableTemp.Rows(0)("DOS_COMPTE") IsNot DBNull.Value Then
                Me.lblRib3.Text = objTableTemp.Rows(0)("DOS_COMPTE")
            End If

            'clef
            If objTableTemp.Rows(0)("DOS_CLERIB") IsNot DBNull.Value Then
                Me.lblRib4.Text = objTableTemp.Rows(0)("DOS_CLERIB")
            End If


        End If

    End Sub

    Private Sub RemplirChampsReleve()
        '------------------------------------------------------------------------------------
        ' Cette Fonction remplit les champs par rapport au relevé courant
        '------------------------------------------------------------------------------------
        Dim sSQL As String

        ' On vide la table temporaire
        objTableTemp = Nothing

        ' On recupere les infos relatives au releve
        sSQL = "SELECT * FROM RELEVE_LCR WHERE ID_RELEVE_LCR = " & intIdReleve & ";"
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(sSQL, TurboDLL.BaseDeDonnees.ListeBDD.RELEVELCR, True, Nothing, -1, Nothing, Nothing)

        ' A missing relevé shows message 8104, and the account is then not loaded.
        If objTableTemp Is Nothing OrElse (Not objTableTemp Is Nothing AndAlso objTableTemp.Rows.Count = 0) Then
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
        Else

            'numéro relevé LCR
            If objTableTemp.Rows(0)("REL_LCR_NUM_RELEVE") IsNot DBNull.Value Then
                lblNumero.Text = objTableTemp.Rows(0)("REL_LCR_NUM_RELEVE")
            End If

            'date limite de paiement
            If objTableTemp.Rows(0)("REL_LCR_DATE_LIMITE") IsNot DBNull.Value Then
                lblDateLimite.Text = objTableTemp.Rows(0)("REL_LCR_DATE_LIMITE")
            End If

            ' Charger les informations relatives au compte
            RemplirChampsCompte(objTableTemp.Rows(0)("DOS_CODE"))

        End If

    End Sub


    Private Sub RemplirListeMotifs()
        ' Déclaration des variables
        Dim strSQLMotifs As String
        Dim drDr As DataRow

        strSQLMotifs = "SELECT DISTINCT ECR_MOTIF_REJET AS LCR_MOTIF_REFUS,  ECR_LIBMOTIF AS  ECR_LIBMOTIF2  FROM MOTIF_REJET  WHERE ECR_TYPECLIENT = true ORDER BY ECR_MOTIF_REJET;"
        objTableMotifs = Nothing
        ' Keeps only codes whose ECR_TYPECLIENT is true, one per code and label, sorted by code.
        objTableMotifs = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQLMotifs, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        ' Si on a la chance de récupérer des données, les mettre dans le grid des mofis
        If objTableMotifs Is Nothing Then Exit Sub
        If objTableMotifs.Rows.Count > 0 Then
            ' Charger une LoockUpEdit
            RepositoryItemLookUpEditMotif.DataSource = objTableMotifs
            ' Display and value are both the code column, so the cell shows the code. The
            ' description appears only in the drop-down.
            RepositoryItemLookUpEditMotif.DisplayMember = "LCR_MOTIF_REFUS"
            RepositoryItemLookUpEditMotif.ValueMember = "LCR_MOTIF_REFUS"
        End If

        'charger la ComboBoxEdit
        For Each drDr In objTableMotifs.Rows
            ' Codes are appended after the three items set in the designer.
            RepositoryItemComboBoxMotif.Items.Add(drDr("LCR_MOTIF_REFUS"))
        Next drDr

    End Sub

    Private Sub PreremplirDataGrid()


        Dim intI As Integer
        Dim drRow As DataRow
        Dim drRowTemp As DataRow
        Dim strSQL As String


        DataTableReponse.BeginLoadData()
        ' Clears any earlier rows so a reload does not duplicate bills.
        DataTableReponse.Clear()
        DataTableReponse.EndLoadData()

        ' Charger la grille avec les LCR du relevé en cours d'analyse
        strSQL = _
    " SELECT" & _
    " LCR_A_PAYER.ID_LCR_A_PAYER AS ID_LCR_A_PAYER, " & _
    " LCR_A_PAYER.LCR_NOM_TIREUR AS LCR_NOM_TIREUR, " & _
    " LCR_A_PAYER.LCR_DATE_ECHEANCE AS LCR_DATE_ECHEANCE, " & _
    " LCR_A_PAYER.LCR_REF_TIREUR AS LCR_REF_TIREUR, " & _
    " LCR_A_PAYER.LCR_REF_TIRE AS LCR_REF_TIRE, " & _
    " LCR_A_PAYER.LCR_ACCEPTATION AS LCR_ACCEPTATION2, " & _
    " LCR_A_PAYER.LCR_MONTANT_ACC AS LCR_MONTANT_ACC, " & _
    " LCR_A_PAYER.LCR_MONTANT_REFUS AS LCR_MONTANT_REFUS, " & _
    " LCR_A_PAYER.LCR_MOTIF_REFUS AS LCR_MOTIF_REFUS, " & _
    " LCR_A_PAYER.LCR_MONTANT_INITIAL AS LCR_MONTANT_INITIAL, " & _
    " 0 AS LCR_MOTIF " & _
    " FROM(LCR_A_PAYER) " & _
    " WHERE (((LCR_A_PAYER.ID_RELEVE_LCR)=" & intIdReleve & ")); "


        ' Exécuter la commande pour avoir les LCR
        objTableLCR = Nothing
        objTableLCR = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.BaseDeDonnees.ListeBDD.RELEVELCR, True, Nothing, -1, Nothing, Nothing)

        ' With no result, the grid stays empty and no row is focused.
        If objTableLCR Is Nothing Then
            Exit Sub
        End If

        ' Ajouter l'identifiant unique du LCR au Grid
        If objTableLCR.Rows.Count <> 0 Then
            DataTableReponse.BeginLoadData()
            For Each drRow In objTableLCR.Rows

                drRowTemp = DataTableReponse.NewRow

                ' Vérifier si les données récupérées sont != DBNull
                For intI = 1 To 9
                    If drRow(intI) Is DBNull.Value AndAlso intI <> 2 Then
                        If intI = 1 Or intI = 3 Or intI = 4 Or intI = 5 Or intI = 8 Then
                            drRow(intI) = ""
                        Else
                            drRow(intI) = 0
                        End If
                    End If
                Next

                drRowTemp("ID_LCR_A_PAYER") = drRow("ID_LCR_A_PAYER")
                drRowTemp("LCR_NOM_TIREUR") = drRow("LCR_NOM_TIREUR")
                ' The date is stored as "dd/MM/yyyy" text; the column has no DataType, so it holds
                ' a string.
                drRowTemp("LCR_DATE_ECHEANCE") = TurboDLL.General.TransformeCDateTime(drRow("LCR_DATE_ECHEANCE")).Date.ToString("dd/MM/yyyy")
                drRowTemp("LCR_REF_TIREUR") = drRow("LCR_REF_TIREUR")
                drRowTemp("LCR_REF_TIRE") = drRow("LCR_REF_TIRE")

                ' The value is converted to a number before the Cases, so "1" matches Case 1. Codes
                ' outside 0 to 3 leave the cell empty.
                Select Case TurboDLL.General.TransformeCInt(drRow("LCR_ACCEPTATION2"), -1)
                    Case 0
                        drRowTemp("LCR_ACCEPTATION2") = "NA"
                    Case 1
                        drRowTemp("LCR_ACCEPTATION2") = "ACC"
                    Case 2
                        drRowTemp("LCR_ACCEPTATION2") = "BOR"
                    Case 3
                        drRowTemp("LCR_ACCEPTATION2") = "ATT"
                End Select

                drRowTemp("LCR_MONTANT_ACC") = drRow("LCR_MONTANT_ACC")
                drRowTemp("LCR_MONTANT_REFUS") = drRow("LCR_MONTANT_REFUS")
                drRowTemp("LCR_MOTIF") = drRow("LCR_MOTIF_REFUS")

                ' LCR_MOTIF_REFUS is a Double column, so only numeric codes are copied. An empty
                ' or non-numeric code stays DBNull, which TestValidationChamps reads as a missing
                ' code.
                If IsNumeric(drRow("LCR_MOTIF_REFUS")) Then
                    drRowTemp("LCR_MOTIF_REFUS") = drRow("LCR_MOTIF_REFUS")
                End If
                drRowTemp("LCR_MONTANT_INITIAL") = drRow("LCR_MONTANT_INITIAL")

                DataTableReponse.Rows.Add(drRowTemp)

            Next drRow
        End If

        DataTableReponse.EndLoadData()

        ' Sélectionner la 1ère ligne
        SelectionnerLigneOuCellule(0)

    End Sub

    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")

        ' With no selected row, the requested handle is not applied.
        If GridViewReponse.SelectedRowsCount = 0 Then Exit Sub ' Cas où le focus a été perdu

        ' Pour l'affichage du focus 
        GridViewReponse.FocusedRowHandle = intRowHandleGVPP

        ' Pour l'affichage du focus dans le cas des cellules
        If strNomColumnPP <> "" Then
            GridViewReponse.SelectCell(intRowHandleGVPP, GridViewReponse.Columns(strNomColumnPP))
        End If

    End Sub

    ''' <summary>
    ''' Writes the accepted amount, refused amount and code for every row, whether changed or not.
    ''' An empty grid returns True without touching the database.
    ''' </summary>
    Private Function ModifierLCR() As Boolean

        ' Déclaration des variables
        Dim intIndex As Integer
        Dim UneLigneRecupere As DataRow
        Dim strRequetesSQL() As String

        ' S'il n'y a aucune ligne à récupérer depuis la table DataTable
        If DataTableReponse.Rows.Count = 0 Then Return True

        ' Initialiser les variables
        intIndex = 0
        ' One UPDATE per row, all run together by ExecuterTransaction. A -1 result is reported as
        ' False.
        ReDim strRequetesSQL(0 To DataTableReponse.Rows.Count - 1)

        ' Lire chaque ligne dans la table DataTable
        For Each UneLigneRecupere In DataTableReponse.Rows

            ' Modifier chaque LCR concerné
            strRequetesSQL(intIndex) = "UPDATE LCR_A_PAYER SET " & _
                   "LCR_MONTANT_ACC =" & General.TransformerMontant(UneLigneRecupere("LCR_MONTANT_ACC").ToString, False, 2) & ", " & _
                   "LCR_MONTANT_REFUS=" & General.TransformerMontant(UneLigneRecupere("LCR_MONTANT_REFUS").ToString, False, 2) & ", " & _
                   "LCR_MOTIF_REFUS='" & UneLigneRecupere("LCR_MOTIF_REFUS").ToString & "'" & _
                   " WHERE ID_LCR_A_PAYER = " & UneLigneRecupere("ID_LCR_A_PAYER").ToString & ";"

            intIndex = intIndex + 1

        Next UneLigneRecupere

        'Exécuter toutes les requetes SQL dans une transaction
        If TurboDLL.BaseDeDonnees.ExecuterTransaction(strRequetesSQL, TurboDLL.BaseDeDonnees.ListeBDD.RELEVELCR) = -1 Then Return False

        Return True

    End Function

#End Region

#Region "Fonctions Intrafiches"

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown

        ' La touche Entree passe au champ suivant
        'Entrées par "{tab}" est faite manuellement pour éviter la saisie auto des dates et autres
        If e.KeyCode = Keys.Return OrElse e.KeyCode = Keys.Return Then
            ' KeyPreview is on, so the form sees Enter before the focused editor and turns it into
            ' a Tab.
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub FormReponseReleveLCR_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        '--------------------------------------------------------------------------------------------------
        'Affichage de la fenêtre d'action correspondante
        '--------------------------------------------------------------------------------------------------

        Aide.AideMajParametres(TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR, "#Modifier", "")

        ' The help topic is set first, then the main form handles the display.
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub

    Private Sub FormReponseReleveLCR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' on déclare ici (car Designer)
        Me.RepositoryItemTextEditMontantAccepte.Mask.EditMask = TurboDLL.General.setEditMaskMontant(10, 2)
        Me.RepositoryItemTextEditMontantRefuse.Mask.EditMask = TurboDLL.General.setEditMaskMontant(10, 2)
        Me.RepositoryItemTextEditMontantAPayer.Mask.EditMask = TurboDLL.General.setEditMaskMontant(10, 2)


        ' écriture du titre
        RemplirChampsReleve()

        ' Remplir la liste des motifs
        RemplirListeMotifs()

        ' Remplir la grille 
        PreremplirDataGrid()

        General.GeneralAfficherForm(Me)

        ' Calculer le total du montant accepté
        Dim indexLigne As Integer = 0
        Dim drRow As DataRow
        Dim dblTotalMontantInitial As Double = 0
        Dim dblTotalMontantAcc As Double = 0
        Dim dblTotalMontantRefuse As Double = 0

        ' These are load-time totals only. Code 90 is not assigned here, only on leaving an amount
        ' cell.
        For Each drRow In DataTableReponse.Rows
            dblTotalMontantAcc += CDbl(drRow("LCR_MONTANT_ACC"))
            dblTotalMontantRefuse += CDbl(drRow("LCR_MONTANT_REFUS"))
            dblTotalMontantInitial += CDbl(drRow("LCR_MONTANT_INITIAL"))
        Next

        ' Afficher le total du montant accepté dans le label approprié
        lblTotalAcc.Text = TurboDLL.General.FormaterMontant(dblTotalMontantAcc, 2)
        lblTotalRefuse.Text = TurboDLL.General.FormaterMontant(dblTotalMontantRefuse, 2)
        lblTotalInitial.Text = TurboDLL.General.FormaterMontant(dblTotalMontantInitial, 2)

        General.GeneralAfficherForm(Me)

    End Sub

    ''' <summary>
    ''' Saving happens here on Closing, not on the Valider click; btnValider only sets DialogResult
    ''' to OK. With OK, the rows are validated, every bill is updated and then the statement totals
    ''' are rewritten. Any other result closes the form without writing anything.
    ''' </summary>
    Private Sub FormReponseReleveLCR_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Déclaration des variables
        Dim intTestValid As Integer
        Dim dblTotalMontantAcc As Double
        Dim dblTotalMontantRefuse As Double
        Dim drRow As DataRow
        Dim strRequseSQL As String

        ' Si l'utilisateur clique sur OK depuis la fiche de dialogue
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then

            'Vérifications des champs sauvegarde de la réponse
            intTestValid = TestValidationChamps()
            ' Any non-zero result is a message number. It is shown, and e.Cancel keeps the dialog
            ' open with nothing saved.
            If intTestValid > 0 Then
                ' Test échoué, afficher le message d'erreur
                Alerte1.AlerteAfficherMessage(intTestValid, "", "", "")
                ' Ne pas fermer la fenêtre
                e.Cancel = True
            Else
                ' tout se passe bien, enregistrer dans la BDD
                If Not ModifierLCR() Then
                    e.Cancel = True
                    Exit Sub
                End If

                ' Calculer les totaux des montants acceptés et refusés
                dblTotalMontantAcc = 0
                dblTotalMontantRefuse = 0

                ' The totals are summed from the grid rows after ModifierLCR, so RELEVE_LCR
                ' receives the same figures that were written to the bills.
                For Each drRow In DataTableReponse.Rows
                    dblTotalMontantAcc += CDbl(drRow("LCR_MONTANT_ACC"))
                    dblTotalMontantRefuse += CDbl(drRow("LCR_MONTANT_REFUS"))
                Next

                ' Enregistrer les sommes dans la table RELEVE_LCR
                strRequseSQL = "UPDATE RELEVE_LCR SET " & _
                      "REL_LCR_MONTANT_ACC =" & General.TransformerMontant(dblTotalMontantAcc.ToString, False, 2) & ", " & _
                      "REl_LCR_MONTANT_REFUS=" & General.TransformerMontant(dblTotalMontantRefuse.ToString, False, 2) & _
                      " WHERE ID_RELEVE_LCR = " & intIdReleve & ";"

                TurboDLL.BaseDeDonnees.ExecuterRequete(strRequseSQL, TurboDLL.BaseDeDonnees.ListeBDD.RELEVELCR, True, Nothing, True, -1, Nothing)

                Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
            End If

        End If

    End Sub

#End Region

#Region "Evènements du formulaire"

    Private Sub btnPayerTout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayerTout.Click

        Dim dblValAcc, dblValRef As Double
        Dim drRow As DataRow
        Dim intLigne As Integer

        If DataTableReponse.Rows.Count = 0 Then
            Return
        Else

            ' Accepter le montant initial de chaque effet, remettre à zéro le refus et le motif
            For Each drRow In DataTableReponse.Rows
                drRow.BeginEdit()
                ' The indexes follow the designer's column order. 6 is the accepted amount, 7 the
                ' refused amount, 8 LCR_MOTIF_REFUS, 9 LCR_MOTIF and 10 the initial amount.
                ' Reordering the DataTableReponse columns silently changes what these assignments
                ' touch, here and in btnRefuserTout.
                drRow(6) = drRow(10)
                drRow(7) = 0
                drRow(8) = 0
                drRow(9) = ""
                drRow.EndEdit()
            Next drRow

            blnActiverMotifPourTous = False

            dblValAcc = 0
            dblValRef = 0

            For intLigne = 0 To DataTableReponse.Rows.Count - 1

                ' DirectCast needs the boxed value to be a Double. Columns 6 and 7 are typed
                ' Double and were just set, so it is.
                dblValAcc += DirectCast(DataTableReponse.Rows(intLigne).Item(6), Double)

                dblValRef += DirectCast(DataTableReponse.Rows(intLigne).Item(7), Double)

            Next intLigne

            ' The initial total cannot change here, so its label is not refreshed.
            lblTotalAcc.Text = TurboDLL.General.FormaterMontant(dblValAcc, 2)
            lblTotalRefuse.Text = TurboDLL.General.FormaterMontant(dblValRef, 2)

        End If

    End Sub

    Private Sub btnRefuserTout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefuserTout.Click
        ' Refuser le montant initial de chaque effet, remettre à zéro l'acceptation et le motif

        Dim drRow As DataRow
        Dim intLigne As Integer
        Dim dblValAcc, dblValRef As Double

        For Each drRow In DataTableReponse.Rows
            drRow.BeginEdit()
            drRow(6) = 0
            drRow(7) = drRow(10)
            drRow(8) = 0
            drRow(9) = ""
            drRow.EndEdit()
        Next drRow

        blnActiverMotifPourTous = True

        dblValAcc = 0
        dblValRef = 0

        For intLigne = 0 To DataTableReponse.Rows.Count - 1
            ' This is the same summing as in btnPayerTout. After a full refusal, the accepted
            ' total is 0 and the refused total equals the initial total.
            dblValAcc += DirectCast(DataTableReponse.Rows(intLigne).Item(6), Double)
            dblValRef += DirectCast(DataTableReponse.Rows(intLigne).Item(7), Double)
        Next intLigne

        lblTotalAcc.Text = TurboDLL.General.FormaterMontant(dblValAcc, 2)
        lblTotalRefuse.Text = TurboDLL.General.FormaterMontant(dblValRef, 2)

    End Sub

#End Region

End Class

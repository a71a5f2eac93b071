Imports System.IO
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Partial Class FormPrepRemisePrel

#Region "Déclarations des variables et constantes"

    'Tables de données
    Private objTableComptes As DataTable
    Private objTableTypesPrel As DataTable
    Private objTablePrel As DataTable
    Private objTableTemp As DataTable

    'Booléens
    Private blnActiverEventCboSelectChanged As Boolean


    'Autres variables
    Private blnMasquerDate As Boolean
    ''' <summary>
    ''' Stays -1 until an account row is read. It is passed to PrelevementsGestionRemise as the
    ''' account identifier.
    ''' </summary>
    Private intIdCompte As Integer = -1
    Private intCodeSociete As Integer = -1
    Private strNomFic As String
    Private sizeOrigin As Size
    Private intHauteurGbxReference As Integer

#End Region

#Region "Evenements du formulaire"

    ''' <summary>
    ''' Contrôle des champs avant validation
    ''' </summary>
    ''' <remarks></remarks>
    Private Function TestValidationChamps() As Integer

        Dim strRib As String
        Dim strControlerRib As String

        strRib = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

        'Contrôle si le compte a été choisi
        If cboCompte.Text = "" Then
            cboCompte.Focus()
            Return 5304
        End If

        'Contrôle si la date d'exécution choisie n'est pas antérieure à aujourd'hui
        'Si la date est hors limite, erreur 8101
        If dtpDateExecution.Visible Then
            ' A positive DateDiff means the chosen date is before today. For example, yesterday
            ' gives 1 and is rejected, while today gives 0 and passes. The check is skipped while
            ' the picker is hidden, because the debits' own dates are then used.
            If DateDiff(DateInterval.Day, dtpDateExecution.DateTime, Today) > 0 Then
                dtpDateExecution.Focus()
                Return 8101
            End If
        End If

        'Contrôle si le RIB est valide
        strControlerRib = GeneralControlerRib(strRib)
        ' Any result other than "97" from GeneralControlerRib is rejected. The four read-only RIB
        ' parts are concatenated in display order before the check.
        If strControlerRib <> "97" Then
            txtnumRib1.Focus()
            Return 5601
        End If

        'Contrôle si le fichier joint existe
        If CheckEditAddPieceJointe.Checked Then
            ' A checked box with an empty path passes both attachment checks. Only a non-empty
            ' path must exist and fit the size limit.
            If TextEditPathPieceJointe.Text.Trim.Length > 0 Then
                If Not File.Exists(TextEditPathPieceJointe.Text) Then
                    TextEditPathPieceJointe.Focus()
                    Return 89693 'Le fichier joint n'existe pas
                End If
            End If
        End If


        'Contrôle si la taille du fichier est inférieure à la taille maximale autorisée
        If CheckEditAddPieceJointe.Checked Then
            If TextEditPathPieceJointe.Text.Trim.Length > 0 Then
                If File.Exists(TextEditPathPieceJointe.Text) Then
                    Dim fi As New IO.FileInfo(TextEditPathPieceJointe.Text)
                    ' FileInfo.Length is in bytes, so gintTailleMaxPieceJointe is compared as a
                    ' byte count. A file exactly at the limit is accepted.
                    If fi.Length > gintTailleMaxPieceJointe Then
                        TextEditPathPieceJointe.Focus()
                        Return 89692 'Le fichier joint dépasse la taille maximale
                    End If
                End If
            End If
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Remplit le combobox de la liste des comptes correspondant à la société sélectionnée
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemplirComboCompte()

        Dim strSql As String 'Variable de requête SQL
        Dim strRestrictionSociete As String = Nothing 'Variable de requête SQL

        ' Rebinding DataSource raises SelectedIndexChanged. The flag keeps
        ' cboCompte_SelectedIndexChanged from reloading account fields until the list is fully
        ' bound.
        blnActiverEventCboSelectChanged = False

        'Restreindre les sociétés si c'est spécifié dans les paramètres
        If gblnRestreindreSociete Then
            ' gstrListeComptes is inserted as-is into the IN list, so it must already be a
            ' comma-separated list of DOS_CODE values.
            strRestrictionSociete = " AND domiciliation_societe.DOS_CODE IN (" & gstrListeComptes & ") "
        End If

        'Construction de la requête SQL
        strSql = "SELECT SOCIETE.SOC_NOM, SOCIETE.SOC_SIRET, DOMICILIATION_SOCIETE.DOS_CODE, DOMICILIATION_SOCIETE.DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_AGENCE & ' - ' & DOMICILIATION_SOCIETE.DOS_INTITULE  AS INTITULE, DOMICILIATION_SOCIETE.DOS_CB, DOMICILIATION_SOCIETE.DOS_CG, " & _
                              "DOMICILIATION_SOCIETE.DOS_COMPTE, DOMICILIATION_SOCIETE.DOS_CLERIB, DOMICILIATION_SOCIETE.DOS_BANQUE, DOMICILIATION_SOCIETE.DOS_SIEGE, DOMICILIATION_SOCIETE.DOS_NOMFIC, NO_EMETTEUR.DOS_EMETTEUR " & _
                              "from SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE " & _
                              "SOCIETE.SOC_CODE = " & gintSocieteSelectionne & strRestrictionSociete & _
                              " AND " & _
                              "DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE " & _
                              " AND NO_EMETTEUR.DOS_CODE = DOMICILIATION_SOCIETE.DOS_CODE " & _
                              " AND NO_EMETTEUR.APPL_CODE = 'GTAW' " & _
                              "ORDER BY DOS_AGENCE ASC, DOS_INTITULE ASC ;"

        'Récupération des enregistrements dans la base de données
        objTableComptes = Nothing
        objTableComptes = RecupererDonneesBase(strSql, ModuleSociete.BDD)

        'Remplissage du combobox des comptes
        If Not objTableComptes Is Nothing Then
            Me.cboCompte.DataSource = Nothing
            Me.cboCompte.DataSource = objTableComptes
            Me.cboCompte.DisplayMember = "INTITULE"
            Me.cboCompte.ValueMember = "DOS_CODE"

            'Si la liste déroulante ne comporte qu'un seul compte alors le sélectionner
            If objTableComptes.Rows.Count = 1 Then
                ' The event handler is suppressed at this point, so the single account's fields
                ' are filled directly here.
                cboCompte.SelectedIndex = 0
                RemplirChampsCompte(cboCompte.SelectedIndex)
            Else
                cboCompte.SelectedIndex = -1
            End If
        End If

        blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' Remplit le combobox de la liste des types de prélèvements et sélectionne par défaut la valeur de CORE
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemplirComboTypePrel()

        Dim strSql As String 'Variable de requête SQL


        blnActiverEventCboSelectChanged = False

        'Construction de la requête SQL
        strSql = "SELECT TYP_LIBELLE, TYP_CODE from TYPE_PRELEVEMENT ORDER BY TYP_LIBELLE;"

        'Récupération des enregistrements dans la base de données
        objTableTypesPrel = Nothing
        objTableTypesPrel = RecupererDonneesBase(strSql, BaseDeDonnees.ListeBDD.BPEURO)

        'Remplissage du combobox des types de prélèvement
        If Not cboTypePrel Is Nothing Then
            Me.cboTypePrel.DataSource = Nothing
            Me.cboTypePrel.DataSource = objTableTypesPrel
            Me.cboTypePrel.DisplayMember = "TYP_LIBELLE"
            Me.cboTypePrel.ValueMember = "TYP_CODE"
            ' Index 1 is the second type in TYP_LIBELLE order, not a fixed code. The table must
            ' therefore hold at least two types.
            Me.cboTypePrel.SelectedIndex = 1
        End If


        blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' Remplit les champs relatifs à la sélection du compte
    ''' </summary>
    ''' <param name="intIndex"></param>
    ''' <remarks></remarks>
    Private Sub RemplirChampsCompte(ByVal intIndex As Integer)

        'On met à jour les champs de coordonnées bancaires
        Dim drwCompte As DataRow

        drwCompte = objTableComptes.Rows(intIndex)
        Try
            intIdCompte = drwCompte("DOS_CODE")
        Catch ex As Exception 'Dtb.comptes verrouillée
            Alerte1.AlerteAfficherMessage(8104)
            Exit Sub
        End Try

        'Récupérer les champs RIB, IBAN et classification du compte
        If Not drwCompte("DOS_CB") Is DBNull.Value Then
            txtnumRib1.Text = drwCompte("DOS_CB")
        Else
            txtnumRib1.Text = ""
        End If

        If Not drwCompte("DOS_CG") Is DBNull.Value Then
            txtnumRib2.Text = drwCompte("DOS_CG")
        Else
            txtnumRib2.Text = ""
        End If

        If Not drwCompte("DOS_COMPTE") Is DBNull.Value Then
            txtRib3.Text = drwCompte("DOS_COMPTE")
        Else
            txtRib3.Text = ""
        End If
        If Not drwCompte("DOS_CLERIB") Is DBNull.Value Then
            txtnumRib4.Text = drwCompte("DOS_CLERIB")
        Else
            txtnumRib4.Text = ""
        End If

        If Not drwCompte("DOS_EMETTEUR") Is DBNull.Value Then
            txtEmetteur.Text = drwCompte("DOS_EMETTEUR")
        Else
            txtEmetteur.Text = ""
        End If

        If Not drwCompte("DOS_NOMFIC") Is DBNull.Value Then
            strNomFic = drwCompte("DOS_NOMFIC")
        Else
            strNomFic = ""
        End If

    End Sub

    ''' <summary>
    ''' Enregistrement de la remise dans la table REMISE_PRELEVEMENT
    ''' </summary>
    ''' <param name="DateExecution">Date d'exécution des prélèvements</param>
    ''' <returns>Retourne le numéro de la remise à la création de celle-ci dans la base de données</returns>
    ''' <remarks></remarks>
    Private Function EnregistrerRemise(ByVal DateExecution As Date) As Integer

        Dim intNumRemise As Integer = -1
        Dim strSQL As String
        Dim strTypePrelevementCode As String
        Dim strSQLSelect As String

        'Getion du cas particulier de CORE: on masque le 0 dans le code de CORE
        strTypePrelevementCode = CStr(cboTypePrel.SelectedValue)
        ' The combo returns "8" for this type, while the table stores the two-character code "08".
        ' Other codes are written unchanged.
        If strTypePrelevementCode = "8" Then
            strTypePrelevementCode = "08"
        End If

        'Enregistrer la remise dans la table REMISE_PRELEVEMENT
        strSQL = "INSERT INTO REMISE_PRELEVEMENT " & _
                 "( TYP_CODE, DOS_CODE, REP_CREATION, REP_DATE, REP_CB, REP_CG, REP_COMPTE, REP_CLERIB, REP_AGENCE, REP_BANQUE, REP_SIEGE, REP_REFERENCE ) " & _
                 "VALUES ( '" & strTypePrelevementCode & "', '" & CInt(Me.cboCompte.SelectedValue).ToString & "', " & FormaterDate(Now) & ", " & _
                  FormaterDate(DateExecution) & ", '" & txtnumRib1.Text & "', '" & txtnumRib2.Text & "', '" & txtRib3.Text & "', '" & txtnumRib4.Text & "', '" & _
                  objTableComptes.Rows(cboCompte.SelectedIndex)("DOS_AGENCE").ToString.Replace("'", "''") & "', '" & objTableComptes.Rows(cboCompte.SelectedIndex)("DOS_BANQUE").ToString.Replace("'", "''") & "', '" & _
                  objTableComptes.Rows(cboCompte.SelectedIndex)("DOS_SIEGE").ToString.Replace("'", "''") & "', '" & txtRefRemise.Text.Replace("'", "''") & "');"

        If ExecuterRequete(strSQL, ModulePrelevement.BDD) > 0 Then
            'Récupérer le numéro de la remise créée
            strSQLSelect = "SELECT REP_NUM from REMISE_PRELEVEMENT WHERE TYP_CODE = @P1 AND DOS_CODE = @P2 AND REP_REFERENCE = @P3 ORDER BY REP_NUM DESC;"
            objTableTemp = Nothing
            objTableTemp = RecupererDonneesBase(strSQLSelect, ModulePrelevement.BDD, False, Nothing, -1, Nothing, New List(Of System.Data.SqlClient.SqlParameter) From {New System.Data.SqlClient.SqlParameter("@P1", strTypePrelevementCode), New System.Data.SqlClient.SqlParameter("@P2", CInt(Me.cboCompte.SelectedValue)), New System.Data.SqlClient.SqlParameter("@P3", txtRefRemise.Text)})
            If objTableTemp Is Nothing Then Return 0
            If objTableTemp.Rows.Count = 0 Then Return 0

            intNumRemise = objTableTemp.Rows(0)("REP_NUM")

        End If

        Return intNumRemise

    End Function

    ''' <summary>
    ''' Historisation du prélèvement dans la table P_PRELEVEMENT
    ''' </summary>
    ''' <param name="objTable">DataTable représentant l'ensemble des prélèvements à ajouter</param>
    ''' <param name="DateExecution">Date d'exécution des prélèvements</param>
    ''' <param name="intNumRemise">Numéro de la remise</param>
    ''' <returns>Retourne un booléen signifiant si l'ajout s'est fait correctement ou pas (rollback)</returns>
    ''' <remarks></remarks>
    Private Function HistorierPrel(ByVal objTable As DataTable, ByVal DateExecution As Date, ByVal intNumRemise As Integer) As Boolean

        Dim strSQL(objTable.Rows.Count - 1) As String
        Dim strSQLGA(objTable.Rows.Count - 1) As String
        Dim i As Integer
        Dim intCodeRetour As Integer

        'Vérifier si c'est une remise de prélèvement créée depuis le noeud prelevements en attente
        If gstrNoeudSelectionne = ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE Then
            'On met à jour la table PRELEVEMENT avec le numéro de remise et la date d'exécution
            For i = 0 To objTable.Rows.Count - 1
                strSQL(i) = "UPDATE PRELEVEMENT SET REP_NUM='" & intNumRemise.ToString & "', " & _
                            "PRE_EXECUTION = " & FormaterDate(DateExecution) & _
                            " WHERE PRE_NUM = " & objTable.Rows(i)(0).ToString & ";"
            Next

        Else 'Sinon c'est une nouvelle remise de prélèvement ou créée depuis les recherches effectuées lors de la génération automatique
            For i = 0 To objTable.Rows.Count - 1

                'Construire la chaine de caractère contenant la requête SQL
                strSQL(i) = "INSERT INTO PRELEVEMENT " & _
                "( SOC_CODE, REP_NUM, DOD_CODE, DEST_CODE, ID_DEST, PRE_MONTANT, PRE_MONNAIE, PRE_LIBELLE, PRE_REF, PRE_EXECUTION, " & _
                "PRE_RS, PRE_AD1, PRE_AD2, PRE_CP, PRE_VILLE, PRE_TEL, PRE_CB, PRE_CG, PRE_COMPTE, PRE_CLERIB, PRE_AGENCE, PRE_REPERE ) " & _
                "VALUES " & _
                "( '" & objTable.Rows(i)(21).ToString.Replace("'", "''") & "', '" & intNumRemise.ToString & "', '" & objTable.Rows(i)(22).ToString.Replace("'", "''") & "', '" & objTable.Rows(i)(3).ToString.Replace("'", "''") & "', '" & _
                objTable.Rows(i)(16).ToString.Replace("'", "''") & "', '" & objTable.Rows(i)(5).ToString.Replace("'", "''") & "', 'E', '" & objTable.Rows(i)(10).ToString.Replace("'", "''") & "', '" & objTable.Rows(i)(24).ToString.Replace("'", "''") & "', " & _
                FormaterDate(objTable.Rows(i)(6)) & ", '" & objTable.Rows(i)(4).ToString.Replace("'", "''") & "', '" & objTable.Rows(i)(17).ToString.Replace("'", "''") & "', '" & objTable.Rows(i)(18).ToString.Replace("'", "''") & "', " & _
                "'" & objTable.Rows(i)(19).ToString.Replace("'", "''") & "', '" & objTable.Rows(i)(20).ToString.Replace("'", "''") & "', '" & objTable.Rows(i)(15).ToString.Replace("'", "''") & "', '" & objTable.Rows(i)(11).ToString.Replace("'", "''") & "', '" & _
                objTable.Rows(i)(12).ToString.Replace("'", "''") & "', '" & objTable.Rows(i)(13).ToString.Replace("'", "''") & "', '" & objTable.Rows(i)(14).ToString.Replace("'", "''") & "', '" & objTable.Rows(i)(8).ToString.Replace("'", "''") & "', '" & _
                objTable.Rows(i)(7).ToString.Replace("'", "''") & "' );"

            Next

            'Si c'est une remise de prélèvement créée suite à une génération automatique alors ajouter la maj SQL
            If gstrNoeudSelectionne = ModulePrelevement.PREL_GENERATION_AUTOMATIQUE Then
                For i = 0 To objTable.Rows.Count - 1
                    ' DEST_TOP_DATE is only moved forward. It is set when the stored date is older
                    ' or NULL, so an earlier execution date never overwrites a later one.
                    strSQLGA(i) = "UPDATE REPERE_DESTINATAIRE " & _
                                  "SET DEST_TOP_DATE = " & FormaterDate(objTable.Rows(i)(6)) & " " & _
                                  "WHERE ID_DEST = " & objTable.Rows(i)(16).ToString & " AND DOD_CODE =  " & objTable.Rows(i)(22).ToString & " AND DEST_REPERE = '" & objTable.Rows(i)(7).ToString.Replace("'", "''") & "' " & _
                                  "AND ( DEST_TOP_DATE < " & FormaterDate(objTable.Rows(i)(6)) & " OR DEST_TOP_DATE IS NULL) ;"

                Next
            End If

        End If

        'Exécution de la transaction en retournant un booléen pour l'historisation des prélèvements
        intCodeRetour = ExecuterTransaction(strSQL, ModulePrelevement.BDD)

        'Vérifier si tous les prélèvements sont correctement historisés: si c'est le cas, passer au test de la MAJ de date de  génération auto
        If intCodeRetour <> objTable.Rows.Count Then
            Return False
        End If

        'Exécution de la transaction pour la MAJ des dates de génération automatique
        'Tester si c'est une remise de prélèvement créée suite à une génération automatique
        If gstrNoeudSelectionne = ModulePrelevement.PREL_GENERATION_AUTOMATIQUE Then
            If ExecuterTransaction(strSQLGA, ModulePrelevement.BDD) = -1 Then
                Return False
            End If
        End If

        Return True

    End Function


    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        ElseIf e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub FormPrepRemisePrel_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        AideMajParametres(ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE, "", "REMISE PRELEVEMENTS")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub


#End Region

#Region "Evènements du formulaire"

    Private Sub FormPrepRemisePrel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim dblTotal As Double
        Dim i As Integer
        Dim intNbreTotal As Integer = 0

        lblTaille_Value.Text = ""
        lblType_Value.Text = ""


        'Initialiser la date d'exécution par défaut avec la date du jour
        dtpDateExecution.DateTime = Today

        'Initialisations
        i = 0
        dblTotal = 0
        txtSociete.Text = ""
        'Récupérer la dataTable contenant les prélèvements à exécuter
        Dim objTableTemp As DataTable
        objTableTemp = DataGrid1.DataGridRecupererTable()

        objTablePrel = Nothing
        objTablePrel = objTableTemp.Copy


        '-------------------------------------------------
        'Si c'est une remise de prélèvement créée suite à une génération automatique alors faire la sélection des prélèvements à exécuter
        'si ce n'est pas d'autres régles les rendent exclusifs.

        If gstrNoeudSelectionne = ModulePrelevement.PREL_GENERATION_AUTOMATIQUE And gblnFaireGenerationAutoAuDemarrage Then

            'Copier la table des résultats de recherche (structure et données) dans la dataview des résultats de recherche puis trier par code société
            Dim dvPrel As New DataView(objTableTemp.Clone)

            Dim strChaineDeRecherche As String
            strChaineDeRecherche = "SOC_CODE = " & intCodeSociete
            Dim strChampTriRecherche As String
            strChampTriRecherche = "SOC_CODE"
            Dim objTableChaineTriee As DataRow()
            objTableChaineTriee = objTableTemp.Select(strChaineDeRecherche, strChampTriRecherche, DataViewRowState.CurrentRows)

            If objTableChaineTriee.Length <> 0 Then
                For Each Row As DataRow In objTableChaineTriee
                    'Créer une nouvelle ligne dans la table cible option Métier
                    dvPrel.Table.Rows.Add(Row.ItemArray)
                Next

            End If
            objTablePrel = dvPrel.Table

            ' Date d'exécution par défaut un mois après aujourd'hui
            dtpDateExecution.DateTime = Today.AddMonths(1)
            radDate1.Text = Traduire("Choix d'une nouvelle date d'exécution pour l'ensemble des prélèvements automatiques")
            radDate2.Text = Traduire("Conserver les dates d'exécution de chaque prélèvement automatique")

            'Affecter le nom de la société sélectionnée
            txtSociete.Text = CType(objTablePrel.Rows(0).Item("SOC_NOM"), String)
            If txtSociete.Text = "" Then
                txtSociete.Text = gstrSocieteSelectionne
            End If
        Else
            '-------------------------------------------
            'Si ce n'est pas une remise de prélèvements
            'dû à la génération automatique alors :
            'supprimer de la table de travail les enregistrements dont le prélèvement est nul
            Dim intIndexMax As Integer
            intIndexMax = objTableTemp.Rows.Count - 1
            For i = 0 To intIndexMax
                If CDbl(objTablePrel.Rows(i).Item("PRE_MONTANT")) = 0 Then
                    objTablePrel.Rows(i).Delete()
                    ' AcceptChanges removes the deleted row at once, so the next row shifts into
                    ' index i. The index and the upper bound are stepped back to read that row.
                    objTablePrel.AcceptChanges()
                    i = i - 1
                    intIndexMax = intIndexMax - 1
                End If

                If intIndexMax = i Then
                    Exit For
                End If
            Next

            'Tester et traiter chaque action liée au noeud sélectionné
            Select Case gstrNoeudSelectionne

                Case ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                    'Vérifier si dans la table y-a-t-il un prélèvement sans date :
                    'si c'est le cas, pas de masquage de date
                    If objTablePrel.Rows(0).Item("PRE_EXECUTION") Is DBNull.Value Then
                        Me.blnMasquerDate = False
                    End If
                    'Afficher le nom de la société sélectionnée
                    txtSociete.Text = gstrSocieteSelectionne

                Case ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                    Me.blnMasquerDate = False
                    Me.radDate1.Visible = False
                    Me.radDate2.Visible = False
                    ' The Double results are narrowed to Integer for the Point. For example, a
                    ' width of 422 and a picker of 92 gives x = 211 - 46 = 165.
                    Me.dtpDateExecution.Location = New System.Drawing.Point(gbxDateExec.Size.Width / 2 - dtpDateExecution.Size.Width / 2, _
                                                                            gbxDateExec.Size.Height / 2 - dtpDateExecution.Size.Height / 2)
                    'Afficher le nom de la société sélectionnée
                    txtSociete.Text = gstrSocieteSelectionne

                Case ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
                    Dim RechercheArray As Object()
                    RechercheArray = RechercheRecupererElementRecherche()
                    Me.dtpDateExecution.DateTime = CDate(RechercheArray(0))

                    'Afficher le nom de la société sélectionnée
                    txtSociete.Text = gstrSocieteSelectionne

            End Select
        End If
        intNbreTotal = objTablePrel.Rows.Count

        'Récupérer la somme totale des montants de prélèvements
        For i = 0 To objTablePrel.Rows.Count - 1
            ' DirectCast requires PRE_MONTANT to be typed Double in the grid table. A Decimal or
            ' String column would throw here, unlike the CDbl used in the zero-amount filter
            ' above.
            dblTotal = dblTotal + DirectCast(objTablePrel.Rows(i).Item("PRE_MONTANT"), Double)
        Next i


        'Remplir les combobox de la liste des comptes et des types de prélèvements
        RemplirComboCompte()
        RemplirComboTypePrel()

        'Si aucun compte sélectionné alors désactiver le bouton valider
        If cboCompte.SelectedIndex = -1 Then
            btnValider.Enabled = False
        End If


        'Afficher le total prélèvements
        If intNbreTotal = 1 Then
            lblTotal.Text = "1 " & Traduire("prélèvement pour un montant de") & " " & _
                            FormaterMontant(CStr(dblTotal), 2) & " EUR"
        Else
            lblTotal.Text = intNbreTotal & " " & Traduire("prélèvements pour un montant de") & " " & _
                            FormaterMontant(CStr(dblTotal), 2) & " EUR"
        End If
        If gblnAfficherEquivalent Then
            lblTotal.Text = lblTotal.Text & vbCrLf & _
                            Traduire("Equivalent à") & " " & _
                            FormaterMontant(CStr(dblTotal * ValeurEuro), 2) & " FRF"
        End If

        ' Checking radDate2 unchecks radDate1, since both are in RadioGroupIndex 1. It also fires
        ' radDate2_CheckedChanged, which hides the date picker when blnMasquerDate is True. The
        ' form therefore opens in per-debit-date mode.
        radDate2.Checked = True
        GeneralAfficherForm(Me)

    End Sub

    Private Sub FormPrepRemisePrel_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim strInformations(5) As String
        Dim dvPrel As DataView
        Dim dtrPrel As DataRow
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim blnPartialSubmit As Boolean
        Dim intNbTotalPrel As Integer
        Dim dblMontantGlobalRemiseToBeHistorized As Double
        Dim blnSuccessfulBankExchange As Boolean
        Dim aDateExecutionRemise() As Date
        Dim dvPrelGrouped As DataView
        Dim MontantTotalGroupe As Double
        Dim dtrPrelGrouped() As DataRow
        Dim intNbTotalGroupe As Integer
        Dim strMonFiltre As String

        Dim intCodeRetour As Integer = -1

        'Si l'on valide alors tester les champs
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then

            Dim intCodeErreur As Integer
            intCodeErreur = TestValidationChamps()
            ' A non-zero code cancels the close, so the form stays open with the offending field
            ' focused.
            If intCodeErreur <> 0 Then
                AlerteAfficherMessage(intCodeErreur)

                e.Cancel = True

                Exit Sub
            End If


            'Stocker dans la dataRow toutes les informations affichées dans le compte
            'concernant le bénéficiaire pour toutes les lignes
            strInformations(0) = strNomFic 'Nom du fichier de remise de prélèvements
            strInformations(1) = CStr(objTableComptes.Rows(cboCompte.SelectedIndex)("SOC_NOM")) 'Nom de la société
            strInformations(2) = cboCompte.Text 'Intitulé du compte
            strInformations(3) = txtnumRib1.Text 'Code banque
            strInformations(4) = txtnumRib2.Text 'Code guichet
            strInformations(5) = txtRib3.Text 'Numéro de compte


            'Redéfinition du schéma de la DataTable des prélèvements
            objTablePrel.BeginInit()

            ' Columns are added only when missing, so the schema change survives a second
            ' validation attempt on the same table.
            If Not objTablePrel.Columns.Contains("REP_NUM") Then
                objTablePrel.Columns.Add(New DataColumn("REP_NUM"))
            End If
            If Not objTablePrel.Columns.Contains("TYPE_LIBELLE") Then
                objTablePrel.Columns.Add(New DataColumn("TYPE_LIBELLE"))
            End If
            If Not objTablePrel.Columns.Contains("REP_REFERENCE") Then
                objTablePrel.Columns.Add(New DataColumn("REP_REFERENCE"))
            End If
            If Not objTablePrel.Columns.Contains("MONTANT_TOTAL") Then
                objTablePrel.Columns.Add(New DataColumn("MONTANT_TOTAL", System.Type.GetType("System.Double")))
            End If
            If Not objTablePrel.Columns.Contains("NOMBRE_TOTAL") Then
                objTablePrel.Columns.Add(New DataColumn("NOMBRE_TOTAL"))
            End If

            objTablePrel.EndInit()

            'Reset du nom de fichier dans PRELTOOLS.DLL
            InitNomFichierRemisePrelevement()

            'Si l'on est dans le cas d'une remise de prélèvements  groupés alors enregistrer directement la remise
            If radDate1.Checked Or gstrNoeudSelectionne = ModulePrelevement.PREL_PRELEVEMENTS_GROUPES Then
                ' With a single date for all debits, the form date overwrites every row's
                ' PRE_EXECUTION before submission.
                For Each dtrPrel In objTablePrel.Rows
                    'Appliquer la date d'exécution du formulaire à tous les prélèvements
                    dtrPrel.Item("PRE_EXECUTION") = dtpDateExecution.DateTime
                Next
                blnPartialSubmit = False

                'Gérer la remise, l'historisation des prélèvements et obtenir le MontantRemise exécuté correctement
                blnSuccessfulBankExchange = PrelevementsGestionRemise(intIdCompte, objTablePrel.Copy, strInformations, CStr(cboTypePrel.SelectedValue), txtEmetteur.Text, dtpDateExecution.DateTime, txtRefRemise.Text, True, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, blnPartialSubmit)

                Me.Refresh()

                If blnSuccessfulBankExchange Then
                    'Enregistrer la remise dans la table REMISE_PRELEVEMENT et récupérer le numéro de la remise
                    intCodeRetour = EnregistrerRemise(dtpDateExecution.DateTime)

                    'Historiser les prélèvements
                    intNbTotalPrel = objTablePrel.Rows.Count
                    dblMontantGlobalRemiseToBeHistorized = 0
                    For Each dtrPrel In objTablePrel.Rows
                        dblMontantGlobalRemiseToBeHistorized = dblMontantGlobalRemiseToBeHistorized + DirectCast(dtrPrel.Item("PRE_MONTANT"), Double)
                    Next

                    If intCodeRetour > 0 Then

                        If Not HistorierPrel(objTablePrel, dtpDateExecution.DateTime, intCodeRetour) Then
                            AlerteAfficherMessage(8801)
                            Return
                        End If

                        'Récupérer le numéro de la remise et l'ajouter à chaque enregistrement de la dataTable des prélèvements
                        objTablePrel.BeginInit()
                        For Each dtrPrel In objTablePrel.Rows
                            dtrPrel.Item("REP_NUM") = intCodeRetour
                            dtrPrel.Item("REP_REFERENCE") = txtRefRemise.Text
                            dtrPrel.Item("TYPE_LIBELLE") = cboTypePrel.Text
                            dtrPrel.Item("MONTANT_TOTAL") = dblMontantGlobalRemiseToBeHistorized
                            dtrPrel.Item("NOMBRE_TOTAL") = intNbTotalPrel
                        Next
                        objTablePrel.EndInit()

                    Else
                        'Afficher un message d'erreur: le prélèvement n'a pas été enregistré, opération annulée
                        AlerteAfficherMessage(8801)
                        Return
                    End If

                Else
                    'Afficher un message d'erreur: le prélèvement n'a pas été exécuté
                    If Not blnPartialSubmit Then
                        ' Message 88021 is shown only when blnPartialSubmit is False after the
                        ' call. In both cases the close goes ahead with Tag set to Nothing, so the
                        ' caller receives no result table.
                        AlerteAfficherMessage(88021)
                    End If
                    Me.Tag = Nothing
                    e.Cancel = False
                    Return
                End If

            Else
                'SI RADIO 2 
                'Si l'on est dans le cas des prélèvements en attente ou prélèvement créés suite à la génération automatique

                If gstrNoeudSelectionne = ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE Then
                    'Vérifier si la date d'exécution dans la table est vide alors utiliser la date du formulaire
                    For Each dtrPrel In objTablePrel.Rows
                        ' Pending debits without a date take the form date, so each row can be
                        ' grouped by date below.
                        If dtrPrel.Item("PRE_EXECUTION") Is DBNull.Value Then
                            dtrPrel.Item("PRE_EXECUTION") = dtpDateExecution.DateTime
                        End If
                    Next
                End If


                'SI c'est une génération automatique
                '-----------
                'Faire une copie des données dans le dataview
                ' Bloc ordonné par dates d'exécution différentes et submit par groupe de date
                'la DateView reçoit la table des résultats de recherche

                dvPrel = New DataView(objTablePrel)

                'Trier la table des résultats de recherche par date d'exécution
                dvPrel.Sort = "PRE_EXECUTION"

                aDateExecutionRemise = Nothing

                'Boucler sur la table des résultats de recherche et récupérer dans un tableau les dates d'exécution différentes
                For i = 0 To dvPrel.Count - 1
                    If aDateExecutionRemise Is Nothing Then
                        ' Dates are appended only when they differ from the last one stored, which
                        ' yields distinct dates only because the view is sorted on PRE_EXECUTION.
                        ' For example, 01/03, 01/03, 15/03 gives two groups. Every row needs a
                        ' date here, since DirectCast to Date fails on DBNull.
                        ReDim Preserve aDateExecutionRemise(0)
                        ' Stocker la date unique d'exécution existante
                        aDateExecutionRemise(aDateExecutionRemise.Length - 1) = dvPrel(i).Item("PRE_EXECUTION")
                    ElseIf DirectCast(dvPrel(i).Item("PRE_EXECUTION"), Date) <> aDateExecutionRemise(aDateExecutionRemise.Length - 1) Then
                        ReDim Preserve aDateExecutionRemise(aDateExecutionRemise.Length)
                        ' Stocker la date unique d'exécution existante
                        aDateExecutionRemise(aDateExecutionRemise.Length - 1) = dvPrel(i).Item("PRE_EXECUTION")
                    End If
                Next

                'Traitement par groupe de date
                For i = 0 To aDateExecutionRemise.Length - 1
                    strMonFiltre = "PRE_EXECUTION = " + FormaterDate(aDateExecutionRemise(i))

                    'Selectionner les prélèvements correspondant à la date d'exécution d'un groupe à envoyer
                    dtrPrelGrouped = objTablePrel.Select(strMonFiltre, "PRE_EXECUTION")

                    'Créer une DataView pour stocker les prélèvements du groupe
                    dvPrelGrouped = New DataView(dvPrel.Table.Clone)

                    ' boucler sur les prélèvements du groupe et les copier dans la DataView dédiée au groupe
                    For j = 0 To dtrPrelGrouped.Length - 1
                        dvPrelGrouped.Table.Rows.Add(dtrPrelGrouped(j).ItemArray)
                    Next
                    'Déterminer le nombre total de prélèvements du groupe
                    intNbTotalGroupe = dtrPrelGrouped.Length
                    MontantTotalGroupe = 0
                    ' Calculer le montant total du groupe de prélèvements
                    For Each dtrPrel In dtrPrelGrouped
                        MontantTotalGroupe = MontantTotalGroupe + DirectCast(dtrPrel.Item("PRE_MONTANT"), Double)
                    Next
                    'Reset du nom de fichier dans PRELTOOLS.DLL pour le premier groupe
                    ' Donc route à nouveau le prochain groupe sur la même remise
                    blnPartialSubmit = False
                    ' Only the first group passes True to PrelevementsGestionRemise. Later groups
                    ' pass False, so they continue the same remise file instead of starting a new
                    ' one.
                    If i = 0 Then
                        'Faire la remise, l'historisation des prélèvements et obtenir le MontantRemise exécuté correctement
                        blnSuccessfulBankExchange = PrelevementsGestionRemise(intIdCompte, dvPrelGrouped.Table.Copy, strInformations, CStr(cboTypePrel.SelectedValue), txtEmetteur.Text, aDateExecutionRemise(i), txtRefRemise.Text, True, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, blnPartialSubmit)
                    Else
                        'Faire la remise, l'historisation des prélèvements et obtenir le MontantRemise exécuté correctement
                        blnSuccessfulBankExchange = PrelevementsGestionRemise(intIdCompte, dvPrelGrouped.Table.Copy, strInformations, CStr(cboTypePrel.SelectedValue), txtEmetteur.Text, aDateExecutionRemise(i), txtRefRemise.Text, False, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, blnPartialSubmit)
                    End If

                    Me.Refresh()

                    If blnSuccessfulBankExchange Then
                        'Enregistrer la remise dans la table REMISE_PRELEVEMENT et récupérer le numéro de la remise
                        intCodeRetour = EnregistrerRemise(aDateExecutionRemise(i))

                        If intCodeRetour > 0 Then

                            'Si réponse CFONB envoyée, alors historiser les prélèvements
                            If Not HistorierPrel(dvPrelGrouped.Table, aDateExecutionRemise(i), intCodeRetour) Then
                                AlerteAfficherMessage(8801)
                                Return
                            End If

                            'Récupérer le numéro de la remise et l'ajouter à chaque enregistrement de la dataTable des prélèvements
                            objTablePrel.BeginInit()
                            For Each dtrPrel In objTablePrel.Rows
                                ' Only rows of the current date group receive this group's
                                ' REP_NUM, totals and count.
                                If DirectCast(dtrPrel.Item("PRE_EXECUTION"), Date) = aDateExecutionRemise(i) Then
                                    dtrPrel.Item("REP_NUM") = intCodeRetour
                                    dtrPrel.Item("REP_REFERENCE") = txtRefRemise.Text
                                    dtrPrel.Item("TYPE_LIBELLE") = cboTypePrel.Text
                                    dtrPrel.Item("MONTANT_TOTAL") = MontantTotalGroupe
                                    dtrPrel.Item("NOMBRE_TOTAL") = intNbTotalGroupe
                                End If
                            Next
                            objTablePrel.EndInit()

                        Else
                            'Afficher un message d'erreur: le prélèvement n'a pas été enregistré, opération annulée
                            AlerteAfficherMessage(8801)
                            Return
                        End If

                    Else
                        'Afficher un message d'erreur: le prélèvement n'a pas été exécuté

                        If Not blnPartialSubmit Then
                            AlerteAfficherMessage(88021)
                        End If
                        Me.Tag = Nothing
                        e.Cancel = False
                        Return
                    End If

                Next

            End If

            GestionLogs.GestionLog.InsertLog(Traduire("Prélèvement"), 1, 93, "93", True, Nothing, True, Nothing, Nothing, Traduire("Le fichier") & " """ & gstrCheminRemises & "\" & gstrNomFichierRemise & """ " & Traduire("a été créé par") & " " & gstrNomUtilisateurProfilEnCours, True, Nothing, Nothing)

            'convertir en DataTable
            Me.Tag = objTablePrel.Copy

            If gstrNoeudSelectionne = ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE Then
                MiseEnFormeFormPrincipale(False, False)
                RechercheMAJPanelRecherche(False, Nothing, False, True)
            ElseIf gstrNoeudSelectionne <> ModulePrelevement.PREL_PRELEVEMENTS_GROUPES Then
                If gblnFaireGenerationAutoAuDemarrage Then
                    DataGrid1.DatagridRemplirRafraichirDatagrid(PrelevementRecupererRequeteSQLGenerationAutomatiqueAuDemarage)
                Else
                    RechercheMAJPanelRecherche(False, Nothing, False, True)

                End If
            End If

        ElseIf Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
            Me.Tag = Nothing
        End If

    End Sub

    Private Sub CheckEditAddPieceJointe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEditAddPieceJointe.CheckedChanged
        PanelControlPieceJointe.Enabled = CheckEditAddPieceJointe.Checked
    End Sub

    Private Sub SimpleButtonBrowsePieceJointe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonBrowsePieceJointe.Click
        Using fpj As New FormTurboBrowser(ModuleTSS.ValeurModule)
            fpj.ShowDialog()
            TextEditPathPieceJointe.Text = fpj.SelectedFile

            ' Récupérer le type et la taille de la pièce jointe sélectionnée
            If File.Exists(fpj.SelectedFile) Then
                Dim cBuffer() As Byte = New Byte() {}
                Try
                    Using fs2 As New IO.FileStream(fpj.SelectedFile, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                        cBuffer = ReadAllBytesFromStream2(fs2)
                        fs2.Close()
                    End Using
                Catch ex As Exception
                    ' An unreadable file clears the path, so validation never sees a file that
                    ' could not be read.
                    Alerte1.AlerteAfficherMessage(89600, fpj.SelectedFile)
                    TextEditPathPieceJointe.Text = ""
                    Exit Sub
                End Try

                ' The extension is shown without its dot, so "report.pdf" gives "pdf".
                lblType_Value.Text = Path.GetExtension(fpj.SelectedFile).Replace(".", "")

                ' Sizes use decimal units. For example, 1536 bytes gives 1.536, which rounds to
                ' 1.54 Ko.
                If cBuffer.Length < 1000 Then
                    lblTaille_Value.Text = CStr(cBuffer.Length) & " bytes"
                ElseIf cBuffer.Length >= 1000 And cBuffer.Length < 1000000 Then
                    lblTaille_Value.Text = Math.Round(CDbl(cBuffer.Length / 1000), 2) & " Ko"
                Else
                    lblTaille_Value.Text = Math.Round(CDbl(cBuffer.Length / 1000000), 2) & " Mo"
                End If

            End If
        End Using

    End Sub

    Private Sub SimpleButtonCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCheck.Click
        Try
            ' The path is opened with its associated application. Any failure, including an empty
            ' path, shows the missing-file message.
            Process.Start(TextEditPathPieceJointe.Text)
        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(89693)
        End Try
    End Sub

    Private Sub cboCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompte.SelectedIndexChanged
        'On met à jour les champs de coordonnées bancaires
        If blnActiverEventCboSelectChanged And Not cboCompte.SelectedIndex = -1 Then
            RemplirChampsCompte(cboCompte.SelectedIndex)
            'Activer le bouton Valider
            btnValider.Enabled = True
        End If

    End Sub

    Private Sub radDate2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDate2.CheckedChanged
        ' The picker is hidden only in per-debit-date mode when dates are masked, and hiding it
        ' also skips the date validation.
        If radDate2.Checked And blnMasquerDate Then
            dtpDateExecution.Visible = False
        Else
            dtpDateExecution.Visible = True
        End If
    End Sub

#End Region


End Class

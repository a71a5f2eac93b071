' Fills the detail panel for the element whose key is in gintIdElementSelectionne, so that value
' must be set before any of these routines runs. Each public routine queries a database (the SEPA
' direct debit base for mandates, the SEPAmail base for payment requests and payees) and writes
' the results into labels and grids. The mandate routine derives two status texts and binds a
' history table. The pending-request routine shows the first matching request row and wraps its
' long motive through cutStringToArray. The payee routine fills labels from the first account row,
' then builds one grid row per account, with a sub-query per account for its attached groups.
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Module Details
#Region "Déclaration des contrôles"

#End Region

    ''' <summary>
    ''' The first status text is picked by priority. The invalidated flag (-1) wins first, then a
    ''' used single-use mandate, then a missing signature date, and otherwise the mandate is
    ''' functional. For example, a row with MANDAT_TERMINE 0, ETAT_MANDAT "ooff" and a last-use date
    ''' gets the single-use message even when its signature date is null.
    ''' </summary>
    Public Sub MAJDetailSDD_GESTION_DES_MANDATS()
        Dim RecupStruct As DataRow
        Dim TableHISTO_MANDAT As DataTable

        'récupère les infos du mandat
        Dim strSelect As String = "SELECT * FROM MANDAT WHERE MANDAT.ID_MANDAT=" & gintIdElementSelectionne & ";"
        ' The result is one row or Nothing. When it is Nothing, the status and last-use labels
        ' keep their earlier text, but the history grid below is still reloaded.
        RecupStruct = BaseDeDonnees.RecupererDonneesDataRow(strSelect, ListeModule.ModuleSEPADebitDirect.BDD, Nothing, True, -1, Nothing, Nothing)

        ' This runs before the Nothing check, so this layout item is reset whether or not a
        ' mandate row is found.
        lciFrame3SDDGestionDesMandatsEtatMandat2.Text = " "

        If RecupStruct IsNot Nothing Then
            'Si un utilisateur à supprimé le mandat (cas où la suppression des mandats ne se fait pas au niveau de la BDD mais représentative)
            If CInt(RecupStruct("MANDAT_TERMINE")) = -1 Then
                lblFrame3SDDGestionDesMandatsEtatMandat1.Text = TurboDLL.General.Traduire("Ce mandat n'est plus utilisable car il a été invalidé par un utilisateur")
                'Si le mandat est un mandat unique et qu'on a déjà utilisé le mandat (on ne peut plus s'en servir une nouvelle fois) : ça ne concerne pas l'étape 3. En effet, le but est de ne plus le priorisé lors de l'affichage ou de l'utilisation du mandat.
            ElseIf RecupStruct("ETAT_MANDAT").ToString.ToUpper() = "OOFF" AndAlso Not (IsDBNull(RecupStruct("MANDAT_LAST_DATE_USE"))) Then
                lblFrame3SDDGestionDesMandatsEtatMandat1.Text = TurboDLL.General.Traduire("Ce mandat n'est plus utilisable car c'est un mandat unique qui à déjà été attaché à un ordre.")
            Else
                If RecupStruct("MANDAT_DATE_SIGN") Is DBNull.Value Then
                    lblFrame3SDDGestionDesMandatsEtatMandat1.Text = TurboDLL.General.Traduire("Ce mandat n'est pas encore utilisable car la date de signature n'a pas été saisie.")
                Else
                    lblFrame3SDDGestionDesMandatsEtatMandat1.Text = TurboDLL.General.Traduire("Ce mandat est fonctionnel.")
                End If
            End If

            'Etat courant du mandat selon son type.
            If TurboDLL.General.TransformeCStr(RecupStruct("MANDAT_TYPE"), False, True).ToUpper = "RÉCURRENT" AndAlso RecupStruct("ETAT_MANDAT").ToString.ToUpper() = "FRST" Then
                lblFrame3SDDGestionDesMandatsEtatMandat2.Text = TurboDLL.General.Traduire("Ce mandat est récurrent et aucun ordre avec celui-ci n'a encore été transmis.")
            ElseIf TurboDLL.General.TransformeCStr(RecupStruct("MANDAT_TYPE"), False, True).ToUpper = "RÉCURRENT" AndAlso RecupStruct("ETAT_MANDAT").ToString.ToUpper() = "RCUR" Then
                lblFrame3SDDGestionDesMandatsEtatMandat2.Text = TurboDLL.General.Traduire("Ce mandat est récurrent, un ou plusieurs ordre(s) avec celui-ci ont été transmis.")
            ElseIf TurboDLL.General.TransformeCStr(RecupStruct("MANDAT_TYPE"), False, True).ToUpper = "RÉCURRENT" AndAlso RecupStruct("ETAT_MANDAT").ToString.ToUpper() = "FNAL" Then
                lblFrame3SDDGestionDesMandatsEtatMandat2.Text = TurboDLL.General.Traduire("Ce mandat est récurrent, un utilisateur à demandé la fin du mandat un dernier ordre à été ou va être transmis.")
            ElseIf TurboDLL.General.TransformeCStr(RecupStruct("MANDAT_TYPE"), False, True).ToUpper = "PONCTUEL" Then
                lblFrame3SDDGestionDesMandatsEtatMandat2.Text = TurboDLL.General.Traduire("Ce mandat est ponctuel.")
            End If

            'affichage de la date de la dernière date d'utilisation
            If IsDBNull(RecupStruct("MANDAT_LAST_DATE_USE")) Then
                lblFrame3SDDGestionDesMandatsDerniereUtilisation.Text = ""
            Else
                If RecupStruct("MANDAT_LAST_DATE_USE").ToString <> "" Then
                    lblFrame3SDDGestionDesMandatsDerniereUtilisation.Text = Format(RecupStruct("MANDAT_LAST_DATE_USE"), "dd/MM/yyyy")
                Else
                    lblFrame3SDDGestionDesMandatsDerniereUtilisation.Text = ""
                End If
            End If
        End If

        'Chargement de la table HISTO
        TableHISTO_MANDAT = BaseDeDonnees.RecupererDonneesBase("SELECT DATE_ENTREE, PROFIL_SE, LIBELLE, IIF(CONVERSION = 0,'Saisie manuelle',IIF(CONVERSION = 1,'Conversion de fichier',IIF(CONVERSION = 2,'Importation','Intégration'))) AS CONVERSION FROM HISTO_MANDAT WHERE ID_MANDAT = " & gintIdElementSelectionne, ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
        ' The grid is bound to the newly loaded table on each call, which replaces the history of
        ' the previously selected mandate.
        gcFrame3SDDGestionDesMandats.DataSource = TableHISTO_MANDAT

    End Sub

    ''' <summary>
    ''' The request is looked up by DRE_NUM equal to the selected key. Only the first row of the
    ''' result, ordered by Dest_CODE, feeds the labels. When no row comes back, only the layout item
    ''' text is changed.
    ''' </summary>
    Public Sub MAJDetailSMR_EN_ATTENTE()
        Dim strDRE_IBAN_BBAN As String = ""
        Dim TableDemandeRegalement As New DataTable
        Dim TableDemandeRegalement_Destinataires As New DataTable
        Dim strSelect As String

        'Lecture de la demande de règlement par son DRE_NUM pour affichage Frame 3
        strSelect = "SELECT * FROM DEMANDE_REGLEMENT WHERE DEMANDE_REGLEMENT.DRE_NUM=" & gintIdElementSelectionne & " " & "ORDER BY DEMANDE_REGLEMENT.Dest_CODE;"
        TableDemandeRegalement = BaseDeDonnees.RecupererDonneesBase(strSelect, ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)

        lciFrame3SMREnAttenteDetailDestAdresseDest2.Text = " "
        If TableDemandeRegalement IsNot Nothing AndAlso TableDemandeRegalement.Rows.Count > 0 Then
            ' Rows(0) is read only when the table holds at least one row.
            lblFrame3SMREnAttenteDetailDestCodeDest.Text = IIf(TableDemandeRegalement.Rows(0)("DEST_CODE") IsNot DBNull.Value, TableDemandeRegalement.Rows(0)("DEST_CODE"), "").ToString
            lblFrame3SMREnAttenteDetailDestNomDest.Text = IIf(TableDemandeRegalement.Rows(0)("DRE_RS") IsNot DBNull.Value, TableDemandeRegalement.Rows(0)("DRE_RS"), "").ToString
            lblFrame3SMREnAttenteDetailDestCompteBancaire.Text = IIf(TableDemandeRegalement.Rows(0)("DRE_AGENCE") IsNot DBNull.Value, TableDemandeRegalement.Rows(0)("DRE_AGENCE"), "").ToString

            'Protection des données RGPD
            strDRE_IBAN_BBAN = GeneralFormaterIbanBban(TableDemandeRegalement.Rows(0)("DRE_IBAN"), 1, "FR")
            lblFrame3SMREnAttenteDetailDestIBAN.Text = IIf(strDRE_IBAN_BBAN IsNot DBNull.Value, strDRE_IBAN_BBAN, "").ToString

            ' The QXBAN label is filled only when IsEmpty reports a value. Otherwise it is cleared
            ' so the previous request's value does not remain on screen.
            If TurboDLL.General.IsEmpty(TableDemandeRegalement.Rows(0)("DRE_QXBAN"), True) = False Then
                Dim strQXBAN As String = TurboDLL.General.GeneralFormaterQXBAN(TableDemandeRegalement.Rows(0)("DRE_QXBAN"), "FR")
                lblFrame3SMREnAttenteDetailDestQXBAN.Text = IIf(strQXBAN IsNot DBNull.Value, strQXBAN, "").ToString
            Else
                lblFrame3SMREnAttenteDetailDestQXBAN.Text = ""
            End If

            lblFrame3SMREnAttenteDetailDestAdresseDest1.Text = IIf(TableDemandeRegalement.Rows(0)("DRE_AD1") IsNot DBNull.Value, TableDemandeRegalement.Rows(0)("DRE_AD1"), "").ToString
            lblFrame3SMREnAttenteDetailDestAdresseDest2.Text = IIf(TableDemandeRegalement.Rows(0)("DRE_AD2") IsNot DBNull.Value, TableDemandeRegalement.Rows(0)("DRE_AD2"), "").ToString
            lblFrame3SMREnAttenteDetailDestEmail.Text = IIf(TableDemandeRegalement.Rows(0)("DRE_Dest_MAIL") IsNot DBNull.Value, TableDemandeRegalement.Rows(0)("DRE_Dest_MAIL"), "").ToString
            lblFrame3SMREnAttenteDetailDestReference.Text = IIf(TableDemandeRegalement.Rows(0)("DRE_DEST_REF") IsNot DBNull.Value, TableDemandeRegalement.Rows(0)("DRE_DEST_REF"), "").ToString
            lblFrame3SMREnAttenteDetailDestNomBanque.Text = IIf(TableDemandeRegalement.Rows(0)("DRE_BQE_NOM") IsNot DBNull.Value, TableDemandeRegalement.Rows(0)("DRE_BQE_NOM"), "").ToString
            lblFrame3SMREnAttenteDetailDestBIC.Text = IIf(TableDemandeRegalement.Rows(0)("DRE_BQE_BIC") IsNot DBNull.Value, TableDemandeRegalement.Rows(0)("DRE_BQE_BIC"), "").ToString

            'Virement - Montant
            lblFrame3SMREnAttenteDetailVirementMontant.Text = IIf(TableDemandeRegalement.Rows(0)("DRE_MONTANT") IsNot DBNull.Value, TurboDLL.General.FormaterMontant(TableDemandeRegalement.Rows(0)("DRE_MONTANT"), 2) & " EUR", "").ToString

            'Virement - Execution prévue et Réf. ID
            If IsDBNull(TableDemandeRegalement.Rows(0)("DRE_EXECUTION")) Then
                lblFrame3SMREnAttenteDetailVirementExecutionPrev.Text = TurboDLL.General.Traduire("Non définie")
            Else
                lblFrame3SMREnAttenteDetailVirementExecutionPrev.Text = IIf(TableDemandeRegalement.Rows(0)("DRE_EXECUTION") IsNot DBNull.Value, Microsoft.VisualBasic.Left(TableDemandeRegalement.Rows(0)("DRE_EXECUTION"), 10), "").ToString
            End If


            lblFrame3SMREnAttenteDetailVirementReference.Text = IIf(TableDemandeRegalement.Rows(0)("DRE_REF_ID") IsNot DBNull.Value, TableDemandeRegalement.Rows(0)("DRE_REF_ID"), "").ToString

            'Virement - Motif (RI)
            Dim strDREMotif As String = IIf(TableDemandeRegalement.Rows(0)("DRE_RI") IsNot DBNull.Value, TableDemandeRegalement.Rows(0)("DRE_RI"), "").ToString

            'Detect string bigger than XtraEditors.LabelControl width
            If strDREMotif.Length > 20 Then
                Dim ArrayCut As List(Of String) = cutStringToArray(strDREMotif, 20)
                strDREMotif = String.Join(vbNewLine, ArrayCut.ToArray)
            End If

            lblFrame3SMREnAttenteDetailDREMotif.Text = strDREMotif

        End If


    End Sub

    ''' <summary>
    ''' The chunks are consecutive and non-overlapping. Near the end, chunkSize is reduced so
    ''' Substring never runs past the string. Tracing 45 characters with size 20: i takes 0, 20 and
    ''' 40, and at 40 the sum 60 exceeds 45, so the last chunk shrinks to 5. An empty string yields
    ''' an empty list, and a positive chunk size is required.
    ''' </summary>
    Private Function cutStringToArray(ByVal str As String, ByVal chunkSize As Int32) As List(Of String)
        Dim list As New List(Of String)
        For i As Integer = 0 To str.Length - 1 Step chunkSize
            If i + chunkSize > str.Length Then chunkSize = str.Length - i
            list.Add(str.Substring(i, chunkSize))
        Next
        Return list
    End Function

    ''' <summary>
    ''' The payee is selected by ID_Dest. The query joins its bank accounts
    ''' (DOMICILIATION_DESTINATAIRE) with the payee and the bank, so the result has one row per
    ''' account, ordered by Dest_CODE.
    ''' </summary>
    Public Sub MAJDetailSMR_DESTINATAIRES()
        'Destinataires
        Dim TableDestinataires As New DataTable
        Dim TableDestinataires_Destinataires As New DataTable

        Dim strSelect As String = "SELECT * FROM DOMICILIATION_DESTINATAIRE, DESTINATAIRE, BANQUE " & _
                                  "WHERE DOMICILIATION_DESTINATAIRE.ID_Dest=DESTINATAIRE.ID_Dest " & _
                                  "AND DESTINATAIRE.ID_Dest=" & gintIdElementSelectionne.ToString & _
                                  " AND DOMICILIATION_DESTINATAIRE.ID_BANQUE=BANQUE.ID_BANQUE " & _
                                  "ORDER BY DESTINATAIRE.Dest_CODE;"

        TableDestinataires = BaseDeDonnees.RecupererDonneesBase(strSelect, ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)

        '================================================
        '=== destinataires de l'étape 3
        lciFrame3SMRDestinatairesComplement.Text = " "
        ' With no bank account rows, the grid and the payee labels are emptied and the method
        ' returns.
        If TableDestinataires.Rows.Count = 0 Then
            gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3SMR_DESTINATAIRES").Clear()
            lblFrame3SMRDestinatairesCodeDest.Text = ""
            lblFrame3SMRDestinatairesNom.Text = ""
            lblFrame3SMRDestinatairesAdresse.Text = ""
            lblFrame3SMRDestinatairesComplement.Text = ""
            lblFrame3SMRDestinatairesEMail.Text = ""
            lblFrame3SMRDestinatairesCodePays.Text = ""
            Exit Sub
        End If
        Dim i As Integer = 0
        Dim row As DataRow

        Dim DestR As DataRow
        Dim a As Integer = 0

        Dim strDOD_IBAN_BBAN As String = ""
        ' The DataView wraps the grid table held in gfrmFormDonnees.DataSetGrilleFrame3, so the
        ' grid shows whatever rows are added to that shared table. BeginLoadData suspends
        ' notifications and constraint checks while the table is cleared and refilled. EndLoadData
        ' re-enables them after the loop.
        Dim Dview As DataView = New DataView(gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3SMR_DESTINATAIRES"))
        gcFrame3SMRDestinataires.DataSource = Dview
        Dview.Table.BeginLoadData()
        Dview.Table.Clear()

        If TableDestinataires IsNot Nothing Then
            For Each row In TableDestinataires.Rows
                ' The payee labels come from the first account row only. ComblerString pads each
                ' value with spaces to 35 characters, while the e-mail and country code are shown
                ' as they are.
                If i = 0 Then
                    'Mise à jours code/nom/adresse/complément/mail du 1er destinataire
                    lblFrame3SMRDestinatairesCodeDest.Text = TurboDLL.General.ComblerString(IIf(row("DEST_CODE") IsNot DBNull.Value, row("DEST_CODE"), ""), False, " ", 35)
                    lblFrame3SMRDestinatairesNom.Text = TurboDLL.General.ComblerString(IIf(row("DEST_RS") IsNot DBNull.Value, row("DEST_RS"), ""), False, " ", 35)
                    lblFrame3SMRDestinatairesAdresse.Text = TurboDLL.General.ComblerString(IIf(row("DEST_AD1") IsNot DBNull.Value, row("DEST_AD1"), ""), False, " ", 35)
                    lblFrame3SMRDestinatairesComplement.Text = TurboDLL.General.ComblerString(IIf(row("DEST_AD2") IsNot DBNull.Value, row("DEST_AD2"), ""), False, " ", 35)
                    lblFrame3SMRDestinatairesEMail.Text = IIf(row("DEST_MAIL") IsNot DBNull.Value, row("DEST_MAIL"), "").ToString

                    lblFrame3SMRDestinatairesCodePays.Text = IIf(TableDestinataires.Rows(0)("DEST_CODEPAYS") IsNot DBNull.Value, TableDestinataires.Rows(0)("DEST_CODEPAYS"), "").ToString
                End If

                ' i counts loop passes, so TableDestinataires.Rows(i) is the same row as the
                ' current loop variable.
                If i >= 0 Then
                    'REMPLISSAGE DES DESTINATAIRES , 
                    Dim row2 As DataRow = Dview.Table.NewRow
                    ' DEST
                    If TableDestinataires.Rows(i)("DOD_IBAN") IsNot DBNull.Value Then
                        strDOD_IBAN_BBAN = GeneralFormaterIbanBban(TableDestinataires.Rows(i)("DOD_IBAN"), 1, "FR")
                    Else
                        strDOD_IBAN_BBAN = ""
                    End If


                    Dim strDOD_QXBAN As String = String.Empty


                    If TableDestinataires.Rows(i)("DOD_IBAN") IsNot DBNull.Value Then
                        strDOD_IBAN_BBAN = GeneralFormaterIbanBban(TableDestinataires.Rows(i)("DOD_IBAN"), 1, "FR")
                    Else
                        strDOD_IBAN_BBAN = ""
                    End If

                    row2("DOD_AGENCE") = IIf(TableDestinataires.Rows(i)("DOD_AGENCE") IsNot DBNull.Value, TableDestinataires.Rows(i)("DOD_AGENCE"), "").ToString
                    ' The grid gets the formatted IBAN, or an empty string when DOD_IBAN is null.
                    row2("IBAN") = IIf(strDOD_IBAN_BBAN IsNot DBNull.Value, strDOD_IBAN_BBAN, "").ToString
                    ' The QXBAN goes into the grid as stored, without the GeneralFormaterQXBAN
                    ' formatting that the pending-request view applies.
                    row2("QXBAN") = If(TurboDLL.General.IsEmpty(TableDestinataires.Rows(i)("DOD_QXBAN"), True), "", TableDestinataires.Rows(i)("DOD_QXBAN").ToString())
                    row2("BQE_NOM") = IIf(TableDestinataires.Rows(i)("BQE_NOM") IsNot DBNull.Value, TableDestinataires.Rows(i)("BQE_NOM"), "").ToString
                    ' The bank country code is copied without a null check, so a DBNull here
                    ' reaches the grid as DBNull.
                    row2("BQE_CODEPAYS") = TableDestinataires.Rows(i)("BQE_CODEPAYS")
                    row2("BQE_BIC") = IIf(TableDestinataires.Rows(i)("BQE_BIC") IsNot DBNull.Value, TableDestinataires.Rows(i)("BQE_BIC"), "").ToString
                    '==== Récupére la liste des groupes rattachés à l'adresse courante
                    strSelect = "SELECT * FROM REPERE_DESTINATAIRE WHERE REPERE_DESTINATAIRE.DOD_CODE=" & row("DOD_CODE") & " AND REPERE_DESTINATAIRE.ID_DEST=" & row("DOMICILIATION_DESTINATAIRE.ID_DEST") & " ORDER BY REPERE_DESTINATAIRE.DEST_REPERE;"

                    TableDestinataires_Destinataires = BaseDeDonnees.RecupererDonneesBase(strSelect, ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)
                    ' An account without groups shows the translated "no group attached" message
                    ' in its REPERE cell.
                    If TableDestinataires_Destinataires.Rows.Count = 0 Then
                        row2("REPERE") = TurboDLL.General.Traduire("Aucun groupe rattaché à ce compte.")
                    Else
                        Dim rowTab As New List(Of String)

                        ' Each group is rendered as repere, ten spaces, amount plus " EUR", ten
                        ' spaces, then reference id. Only the first group (a = 0) also gets
                        ' DEST_RI appended directly, with no separator. For example, two groups
                        ' give "G1 ... R1RI1, G2 ... R2" once joined.
                        For Each DestR In TableDestinataires_Destinataires.Rows
                            If a = 0 Then
                                row2("REPERE") = IIf(DestR("DEST_REPERE") IsNot DBNull.Value, DestR("DEST_REPERE"), "").ToString + Space(10) + IIf(DestR("DEST_MONTANT") IsNot DBNull.Value, DestR("DEST_MONTANT"), "").ToString + " EUR" + Space(10) + IIf(DestR("DEST_REF_ID") IsNot DBNull.Value, DestR("DEST_REF_ID"), "").ToString
                                row2("REPERE") = row2("REPERE").ToString + IIf(DestR("DEST_RI") IsNot DBNull.Value, DestR("DEST_RI"), "").ToString
                            Else
                                row2("REPERE") = IIf(DestR("DEST_REPERE") IsNot DBNull.Value, DestR("DEST_REPERE"), "").ToString + Space(10) + IIf(DestR("DEST_MONTANT") IsNot DBNull.Value, DestR("DEST_MONTANT"), "").ToString + " EUR" + Space(10) + IIf(DestR("DEST_REF_ID") IsNot DBNull.Value, DestR("DEST_REF_ID"), "").ToString
                            End If
                            If a <> TableDestinataires_Destinataires.Rows.Count Then
                                row2("REPERE") = row2("REPERE").ToString

                            End If

                            rowTab.Add(row2("REPERE").ToString)
                            a = a + 1
                        Next
                        ' The REPERE cell ends up holding every group text for this account,
                        ' joined with ", ".
                        row2("REPERE") = String.Join(", ", rowTab.ToArray)

                    End If

                    Dview.Table.Rows.Add(row2)
                End If



                i = i + 1
                ' a is reset after each account, so the first group of the next account again
                ' receives its DEST_RI text.
                a = 0
            Next
            ' This is reached only inside the IsNot Nothing branch, which closes the load started
            ' on the shared grid table before the loop.
            Dview.Table.EndLoadData()
        End If

    End Sub
End Module

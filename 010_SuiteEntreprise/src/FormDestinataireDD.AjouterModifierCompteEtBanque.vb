' Saves the recipient edit form to the SEPA direct-debit database by building SQL text from
' control values, doubling apostrophes in text, and running it through BaseDeDonnees against
' ListeModule.ModuleSEPADebitDirect.BDD(). The methods share form fields: intIdDEST identifies the
' recipient. intIdBanque is set by AjouterCreationBanque and read by AjouterCompte, ModifierCompte
' and ModifierBanque. intIdCompte is set by AjouterCompte and read when updating the account, its
' mandates and its groups. gstrAncienBIC and gstrAncienIBAN hold the values from before editing,
' and comparing against them decides whether RCUR mandates go back to FRST and which HISTO_MANDAT
' lines are written. Checked statements that return 0, or lookups that come back empty, make a
' method return False without undoing statements already run.
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports ComponentFactory.Krypton.Toolkit
Partial Public Class FormDestinataireDD
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Insertion d'un destinataire"

    ''' <summary>
    ''' Builds one UPDATE for the recipient row identified by intIdDEST; the code and company name
    ''' are always written, while empty optional text fields are stored as NULL rather than as empty
    ''' strings.
    ''' </summary>
    Private Function Modifierdestinataire() As Boolean

        Dim strRequete As String

        strRequete = "UPDATE DESTINATAIRE SET " _
                   & "DEST_CODE='" & Replace(CType(Me.cbosCodeDEST, KryptonComboBox).Text, "'", "''") & "', " _
                   & "DEST_RS='" & Replace(Me.txtRaisonSociale.Text, "'", "''") & "', "

        If Me.txtAdresse1.Text <> "" Then
            strRequete = strRequete & "DEST_AD1= '" & Replace(Me.txtAdresse1.Text, "'", "''") & "', "
        Else
            strRequete = strRequete & "DEST_AD1= NULL, "
        End If

        If Me.txtAdresse2.Text <> "" Then
            strRequete = strRequete & "DEST_AD2= '" & Replace(Me.txtAdresse2.Text, "'", "''") & "', "
        Else
            strRequete = strRequete & "DEST_AD2= NULL, "
        End If

        ' The country code is taken from the combo's SelectedValue through TransformeCStr, not
        ' from its displayed text.
        strRequete = strRequete & "DEST_CODEPAYS='" & TurboDLL.General.TransformeCStr(Me.cboCodePays.SelectedValue, False, True) & "', "

        If Me.txtMail.Text <> "" Then
            strRequete = strRequete & "DEST_MAIL= '" & Replace(Me.txtMail.Text, "'", "''") & "', "
        Else
            strRequete = strRequete & "DEST_MAIL= NULL, "
        End If

        ' DEST_REF is the last assigned column, so both of its branches end with a space instead
        ' of a comma before the WHERE clause is appended.
        If Me.txtIdentification.Text <> "" Then
            strRequete = strRequete & "DEST_REF= '" & Replace(Me.txtIdentification.Text, "'", "''") & "' "
        Else
            strRequete = strRequete & "DEST_REF= NULL "
        End If


        strRequete = strRequete & "WHERE ID_DEST=" & intIdDEST & ";"

        ' A return of 0 from ExecuterRequete is treated as failure and reported to the caller as
        ' False.
        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSEPADebitDirect.BDD()) = 0 Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Inserts a new account line linking intIdDEST to the bank in intIdBanque, so the bank must
    ''' already have been resolved; on success intIdCompte holds the DOD_CODE read back afterwards.
    ''' </summary>
    Private Function AjouterCompte() As Boolean

        Dim strRequete As String
        Dim strIBAN As String

        strIBAN = RecupererIban()

        strRequete = "INSERT INTO DOMICILIATION_DESTINATAIRE " _
                     & "( ID_DEST, DOD_IBAN, ID_BANQUE, DOD_AGENCE ) " _
                     & "VALUES ( '" _
                     & intIdDEST & "', " _
                     & "'" & Replace(strIBAN, "'", "''") _
                     & "', " & intIdBanque & ", " _
                     & "'" & Replace(CType(Me.cbosCompte, KryptonComboBox).Text, "'", "''") & "' );"

        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSEPADebitDirect.BDD()) = 0 Then
            Return False
        End If

        ' Récupération Id compte
        strRequete = "SELECT DOD_CODE from DOMICILIATION_DESTINATAIRE " _
                     & "WHERE DOD_AGENCE = '" & Replace(CType(Me.cbosCompte, KryptonComboBox).Text, "'", "''") & "' " _
                     & "AND ID_DEST = " & intIdDEST _
                     & " ORDER BY DOD_CODE DESC;"

        ' The code is read back by agency text and recipient, sorted descending, so the first row
        ' carries the highest matching DOD_CODE; for example with matching rows 12 and 40, 40 is
        ' taken.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSEPADebitDirect.BDD())
        If objTableTemp Is Nothing Then
            Return False
        End If
        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        ' intIdCompte is then used as the DOD_CODE key by ModifierCompte, ModifierBanque and
        ' EnregistrerGroupes.
        intIdCompte = objTableTemp.Rows(0).Item("DOD_CODE")
        Return True

    End Function

    ''' <summary>
    ''' Rewrites the account line, and first records BIC or IBAN changes on this account's mandates
    ''' by comparing the form values with gstrAncienBIC and gstrAncienIBAN.
    ''' </summary>
    Private Function ModifierCompte() As Boolean

        Dim strRequete As String = ""
        Dim strIBAN As String
        Dim strNouveauBIC As String
        Dim objGestionMandat As clsGestionEtatMandat

        strIBAN = RecupererIban()
        strNouveauBIC = Me.txtCodeBic.Text

        ' The clsGestionEtatMandat instance supplies the RCUR and FRST state codes written into
        ' the MANDAT statements.
        objGestionMandat = clsGestionEtatMandat.getInstance

        'Dans un premier temps, on va chercher à mettre à jour l'IBAN si le change que sur l'IBAN 
        'sinon on en profitera dans une autre requête pour modifier le BIC et l'IBAN
        If Strings.Left(strNouveauBIC, 8) <> Strings.Left(gstrAncienBIC, 8) OrElse (strNouveauBIC <> gstrAncienBIC AndAlso strIBAN <> gstrAncienIBAN) Then
            ' A change in the first 8 characters of the BIC, or any BIC change together with an
            ' IBAN change, moves this account's RCUR mandates to FRST and saves only the old BIC;
            ' for example old AAAABBCCXXX and new AAAABBCC123 with the same IBAN match neither
            ' branch, and with a new IBAN match this one.
            strRequete = "UPDATE MANDAT SET OLD_DEST_BIC='" & Replace(gstrAncienBIC, "'", "''") & "', OLD_UPDATE_DEST_BIC=" & CStr(True) & ", ETAT_MANDAT='" & objGestionMandat.EtatMandat.FRST.Code & "' WHERE DOD_CODE=" & intIdCompte & " AND ETAT_MANDAT='" & objGestionMandat.EtatMandat.RCUR.Code & "';"
        ElseIf strIBAN <> gstrAncienIBAN Then
            ' Reached only when the IBAN changed and the BIC did not change at all; the mandate
            ' state is kept, the old IBAN is saved, and one HISTO_MANDAT line with CONVERSION 0 is
            ' inserted for every mandate of this account, whatever its state.
            strRequete = "UPDATE MANDAT SET OLD_DEST_IBAN='" & Replace(gstrAncienIBAN, "'", "''") & "', OLD_UPDATE_DEST_IBAN=" & CStr(True) & " WHERE DOD_CODE=" & intIdCompte & " AND ETAT_MANDAT='" & objGestionMandat.EtatMandat.RCUR.Code & "';"

            'Insertion de la ligne appropriée dans la table HISTO_MANDAT
            BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) SELECT ID_MANDAT,'{1}','{2}',0 FROM MANDAT WHERE DOD_CODE = {0}", intIdCompte, Replace(TurboDLL.General.gstrNomUtilisateurProfilEnCours, "'", "''"), Replace("Changement de compte du destinataire.  Ancien IBAN : " & gstrAncienIBAN & ", nouvel IBAN : " & strIBAN, "'", "''")), ListeModule.ModuleSEPADebitDirect.BDD())
        End If

        ' strRequete stays empty when neither condition above held, so no MANDAT update is sent.
        If strRequete <> "" Then
            BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSEPADebitDirect.BDD())
        End If

        'En effectuant cela on risque d'insérer plusieurs modifications identique à la suite. Par exemple, si on change 3 fois d'IBAN de BIC et d'IBAN
        'Dans ce cas cela risque d'insérer trois lignes identiques
        If strNouveauBIC <> gstrAncienBIC Then
            ' This history line, with CONVERSION 1, is written whenever the BIC text differs at
            ' all, independently of which MANDAT branch ran, and again targets every mandate of
            ' the account.
            BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) SELECT ID_MANDAT,'{1}','{2}',1 FROM MANDAT WHERE DOD_CODE = {0}", intIdCompte, Replace(TurboDLL.General.gstrNomUtilisateurProfilEnCours, "'", "''"), "Changement de BIC du destinataire. Ancien code BIC : " & Replace(gstrAncienBIC, "'", "''") & ", nouveau code BIC : " & Replace(strNouveauBIC, "'", "''") & ". Passage à l''état -Première utilisation du mandat (FRST)-"), ListeModule.ModuleSEPADebitDirect.BDD())
        End If

        ' The account line is rewritten last with the current IBAN, bank id and agency, keyed by
        ' both intIdDEST and intIdCompte; only this statement's result decides the return value.
        strRequete = "UPDATE DOMICILIATION_DESTINATAIRE " _
                     & "SET DOD_IBAN='" & Replace(strIBAN, "'", "''") _
                     & "', ID_BANQUE=" & intIdBanque _
                     & ", DOD_AGENCE='" & Replace(CType(Me.cbosCompte, KryptonComboBox).Text, "'", "''") & "' " _
                     & "WHERE ID_DEST=" & intIdDEST _
                     & " AND DOD_CODE=" & intIdCompte _
                     & ";"


        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSEPADebitDirect.BDD()) = 0 Then
            Return False
        End If

        Return True

    End Function


    ''' <summary>
    ''' Resolves intIdBanque for the BIC typed on the form: a bank with exactly that BIC is reused,
    ''' otherwise a new BANQUE row is created under a name made unique.
    ''' </summary>
    Private Function AjouterCreationBanque() As Boolean

        Dim ligne As DataRow
        Dim strRequete As String
        Dim index As Integer
        Dim strNomBanque As String
        Dim strNomTenus As String

        'vérifier si le bic entré correspond bien à une banque. Si une ligne est récupérée, 
        'Cela veut dire que le BIC est bien renseigné. Dans ce cas, on stocke le résultat
        'Sinon on vérifie si le nom de la banque existe. S'il existe, il y a deux cas :
        'soit le BIC n'a pas été trouvé car il a été modifié
        'soit le BIC n'a pas été trouvé car il a été renseigné et il est erroné
        'Dans ces deux cas, on crée une nouvelle banque. S'il y a une erreur sur le BIC, à la fenêtre suivante on pourra forcer le BIC.
        'Dans le cas ou le nom existe dejà dans la banque, on va suffixer le nom d'un chiffre pour pouvoir le stocker

        ligne = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_BIC = '" & Replace(txtCodeBic.Text, "'", "''") & "'", ListeModule.ModuleSEPADebitDirect.BDD())
        ' An exact BIC match returns at once with that bank's ID, leaving its name and country
        ' untouched.
        If Not ligne Is Nothing Then
            intIdBanque = ligne.Item("ID_BANQUE")
            Return True
        End If

        ' When no bank name is typed, the BIC itself serves as the name.
        strNomBanque = txtNomBanque.Text
        If TurboDLL.General.IsEmpty(strNomBanque, True) Then
            strNomBanque = Me.txtCodeBic.Text
        End If

        'Vérifier que le nom n'existe pas déjà. Sinon récupérer le plus grand de la base qui commence par le nouveau nom
        ligne = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & Replace(strNomBanque, "'", "''") & "'", ListeModule.ModuleSEPADebitDirect.BDD())
        ' The loop appends 1, 2, 3 and so on to the original name until a lookup finds no bank
        ' with that name.
        If Not ligne Is Nothing Then
            index = 0
            strNomTenus = strNomBanque
            Do
                index += 1
                ' Names are capped at 70 characters by cutting the base before the suffix: a
                ' 70-character base with index 1 gives 71, so 69 characters plus "1" are kept; a
                ' 69-character base with index 10 keeps 68 characters plus "10".
                If strNomTenus.Length + index.ToString.Length > 70 Then
                    'On est obligé de tronquer le nom de la banque pour que cela fasse moins de 70 caractères
                    strNomBanque = strNomTenus.Substring(0, 70 - index.ToString.Length) & index.ToString
                Else
                    strNomBanque = strNomTenus & index.ToString
                End If
                ligne = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & Replace(strNomBanque, "'", "''") & "'", ListeModule.ModuleSEPADebitDirect.BDD())
            Loop Until ligne Is Nothing
        End If

        'si pas d'erreur bloquante sur la banque on isert un nouvel enregistrement et on récupère son clé primaire
        strRequete = "INSERT INTO BANQUE (" _
                     & " BQE_CODEPAYS, BQE_NOM, BQE_BIC" _
                     & " )" _
                     & " VALUES ( '" _
                     & TurboDLL.General.TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) & "', '" _
                     & Replace(Strings.Left(strNomBanque, 70), "'", "''") & "', '" _
                     & Replace(Me.txtCodeBic.Text, "'", "''") & "' );"
        ' Strings.Left above still trims a name longer than 70 that was free at the first lookup;
        ' the new key is read directly after this insert succeeds, with no other statement sent in
        ' between.
        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSEPADebitDirect.BDD()) = 0 Then
            Return False
        End If
        'Récupération automatique du dernier Id inseré
        intIdBanque = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ListeModule.ModuleSEPADebitDirect.BDD())

        Return True

    End Function


    ''' <summary>
    ''' Updates bank row intIdBanque from the form; a changed BIC first moves this account's RCUR
    ''' mandates to FRST and logs a HISTO_MANDAT line for every mandate of the account.
    ''' </summary>
    Private Function ModifierBanque() As Boolean

        Dim strRequete As String = String.Empty
        Dim strNouveauBIC As String
        Dim objGestionMandat As clsGestionEtatMandat

        strNouveauBIC = Me.txtCodeBic.Text

        objGestionMandat = clsGestionEtatMandat.getInstance

        If strNouveauBIC <> gstrAncienBIC Then
            strRequete = "UPDATE MANDAT SET OLD_DEST_BIC='" & Replace(gstrAncienBIC, "'", "''") & "', OLD_UPDATE_DEST_BIC=" & CStr(True) & ", ETAT_MANDAT='" & objGestionMandat.EtatMandat.FRST.Code & "' WHERE DOD_CODE=" & intIdCompte & " AND ETAT_MANDAT='" & objGestionMandat.EtatMandat.RCUR.Code & "';"
            BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (PROFIL_SE, CONVERSION,LIBELLE,ID_MANDAT) SELECT '{0}',0,'Passage en état first (Modification du code BIC de la domiciliation rattachée)',ID_MANDAT FROM MANDAT WHERE DOD_CODE = {1}", Replace(TurboDLL.General.gstrNomUtilisateurProfilEnCours, "'", "''"), intIdCompte), ListeModule.ModuleSEPADebitDirect.BDD())
        End If

        BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSEPADebitDirect.BDD())

        strRequete = "UPDATE BANQUE " _
                     & "SET BQE_CODEPAYS='" & TurboDLL.General.TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) & "', " _
                     & "BQE_NOM='" & Replace(Strings.Left(Me.txtNomBanque.Text, 70), "'", "''") & "', " _
                     & "BQE_BIC='" & Replace(Me.txtCodeBic.Text, "'", "''") _
                     & "' WHERE ID_BANQUE=" & intIdBanque.ToString & ";"

        ' The name is cut to 70 characters, the same limit AjouterCreationBanque keeps; only this
        ' UPDATE decides the return value.
        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSEPADebitDirect.BDD()) = 0 Then
            Return False
        End If

        Return True

    End Function
    ''' <summary>
    ''' Ajouter le ultimate debtor
    ''' </summary>
    Private Function AjouterUltimateDebtor() As Boolean

        Dim strRequete As String
        Dim strFiltre As String
        ' Requires both the global setting gintUltimate to equal 1 and the ultimate debtor group
        ' box to be shown.
        Dim bGestionVisible As Boolean = (General.gintUltimate = 1 And gbxUltimateDebtor.Visible)
        Dim intUltimateRowCount As Integer
        ' intUltimateRowCount works as a 0/1 flag: an empty combo or its placeholder prompt means
        ' there is no ultimate debtor to insert.
        If Me.cbosCodeUltimateDebtorDEST.Text = Nothing OrElse Me.cbosCodeUltimateDebtorDEST.Text = "" OrElse Me.cbosCodeUltimateDebtorDEST.Text = "- Sélectionnez un destinataire final -" Then
            intUltimateRowCount = 0
        Else
            intUltimateRowCount = 1
        End If

        ' Boolean and Integer are mixed in And: True becomes -1 and -1 And 1 gives 1, so the block
        ' runs; False gives 0 And 1 = 0, so it is skipped.
        If bGestionVisible And intUltimateRowCount Then

            'construction de la requête d'ajout d'un ultimate Debtor car il n'existe pas 
            strRequete = " INSERT INTO ULTIMATE_DEBTOR ( " _
                          & " ULTDBT_RS, " _
                          & " ULTDBT_AD1, " _
                          & " ULTDBT_AD2, " _
                          & " ULTDBT_CODEPAYS, " _
                          & " ULTDBT_IDENT, " _
                          & " ID_DEST" _
                          & " ) VALUES ( '" _
                          & Replace(Me.cbosCodeUltimateDebtorDEST.Text, "'", "''") & "', '" _
                          & TurboDLL.General.TransformeCStr(Me.txtUltimateDebtorAdresse1.strDoubleApostrophe) & "', '" _
                          & TurboDLL.General.TransformeCStr(Me.txtUltimateDebtorAdresse2.strDoubleApostrophe) & "', '" _
                          & Convert.ToString(Me.cboUltimateDebtorCodePays.SelectedValue) & "', '" _
                          & TurboDLL.General.TransformeCStr(Me.txtUltimateDebtorIdentification.strDoubleApostrophe) & "', " _
                          & intIdDEST & ");"

            ' A new ULTIMATE_DEBTOR row is added for intIdDEST with the combo text as its name;
            ' address and identification pass through strDoubleApostrophe rather than Replace.
            If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSEPADebitDirect.BDD()) = 0 Then
                Return False
            End If

            ' The row is read back by name and recipient to fill strUltimateRs; with several rows
            ' sharing that name the first returned is used, and an empty result gives False even
            ' though the insert ran.
            strFiltre = " SELECT * FROM ULTIMATE_DEBTOR " _
                          & " WHERE ULTDBT_RS = '" & Replace(Me.cbosCodeUltimateDebtorDEST.Text, "'", "''") _
                          & "' AND ID_DEST = " & intIdDEST _
                          & " ; "

            objTableTemp = Nothing
            objTableTemp = BaseDeDonnees.RecupererDonneesBase(strFiltre, ListeModule.ModuleSEPADebitDirect.BDD())
            If objTableTemp Is Nothing Then
                Return False
            End If
            If objTableTemp.Rows.Count = 0 Then
                Return False
            End If

            strUltimateRs = objTableTemp.Rows(0).Item("ULTDBT_RS")

        End If

        ' When the section is hidden or no name was chosen, nothing is written and True is
        ' returned.
        Return True

    End Function

    ''' <summary>
    ''' Updates the address, country and identification of the ultimate debtor matched by combo name
    ''' and intIdDEST; it runs only with the section visible, and a 0 from ExecuterRequete gives
    ''' False.
    ''' </summary>
    Private Function ModifierUltimateDebtor() As Boolean

        Dim bGestionVisible As Boolean = (General.gintUltimate = 1 And gbxUltimateDebtor.Visible)

        If bGestionVisible Then

            'construction de la requête de modification
            Dim strRequete As String
            strRequete = " UPDATE ULTIMATE_DEBTOR SET " _
                          & " ULTDBT_AD1 = '" & TurboDLL.General.TransformeCStr(Me.txtUltimateDebtorAdresse1.strDoubleApostrophe) _
                          & "',  ULTDBT_AD2 = '" & TurboDLL.General.TransformeCStr(Me.txtUltimateDebtorAdresse2.strDoubleApostrophe) _
                          & "',  ULTDBT_CODEPAYS = '" & Convert.ToString(Me.cboUltimateDebtorCodePays.SelectedValue) _
                          & "',  ULTDBT_IDENT = '" & TurboDLL.General.TransformeCStr(Me.txtUltimateDebtorIdentification.strDoubleApostrophe) _
                          & "' WHERE ULTDBT_RS = '" & Replace(Me.cbosCodeUltimateDebtorDEST.Text, "'", "''") _
                          & "' AND ID_DEST = " & intIdDEST _
                          & ";"
            If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSEPADebitDirect.BDD()) = 0 Then
                Return False
            End If

        End If

        Return True

    End Function

#End Region
#Region "Insertion des groupes"

    ''' <summary>
    ''' Synchronises REPERE_DESTINATAIRE with the grid in DataTableGroupe: stored groups with the
    ''' same name are updated, new ones inserted, and stored groups missing from the grid deleted.
    ''' </summary>
    Private Function EnregistrerGroupes() As Boolean

        Dim strRequete As String = Nothing
        Dim dtDestinataireEnCours As DataTable
        Dim dtTestNombreMandat As DataTable


        ' Stored groups are loaded by account code intIdCompte, while the later UPDATE and DELETE
        ' statements filter by intIdDEST and group name.
        strRequete = "SELECT * FROM REPERE_DESTINATAIRE WHERE  DOD_CODE = " & intIdCompte.ToString & ";" 'code compte
        dtDestinataireEnCours = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSEPADebitDirect.BDD())

        dtTestNombreMandat = New DataTable
        strRequete = "SELECT * from MANDAT;"
        dtTestNombreMandat = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSEPADebitDirect.BDD())
        ' Nothing is saved, and False is returned, when the MANDAT table holds no rows at all.
        If IsNothing(dtTestNombreMandat) OrElse (dtTestNombreMandat.Rows.Count = 0) Then
            Return False
        End If

        Dim nCountRows As Integer = -1
        Dim nDeleteRow As Integer = -1
        If Not IsNothing(DataTableGroupe) Then
            If Not IsNothing(DataTableGroupe.Rows) Then
                If Not IsNothing(DataTableGroupe.Rows.Count) Then
                    nDeleteRow = DataTableGroupe.Rows.Count
                End If
            End If
        End If
        If Not IsNothing(dtDestinataireEnCours) Then
            If Not IsNothing(dtDestinataireEnCours.Rows) Then
                If Not IsNothing(dtDestinataireEnCours.Rows.Count) Then
                    nCountRows = dtDestinataireEnCours.Rows.Count
                End If
            End If
        End If

        Dim objRowGroupe As DataRow
        Dim strNouveauGroupe As String
        Dim strCodeAbregeRepere As String
        Dim Montant As Double
        Dim MontantFinal As String
        Dim strRow As String
        Dim strRI As String
        Dim flagTrouve As Boolean


        Dim objRowDestinataire As DataRow
        Dim strNomDeGroupeEnCours As String
        Dim strDeleteOrphelin As String
        Dim Orphelin As Boolean
        Dim objBoucleRow As DataRow
        Dim strNomGroupeAvantModif As String


        For Each objRowGroupe In DataTableGroupe.Rows
            ' Grid column 0 holds the group name and is compared with column 2 of the stored rows.
            strNouveauGroupe = objRowGroupe.Item(0)
            flagTrouve = False
            strCodeAbregeRepere = Replace(objRowGroupe.Item("DEST_REF_ID").ToString, "'", "''")

            strRI = Nothing
            'verifier si RI vide ou non
            If Trim(objRowGroupe.Item("DEST_RI").ToString) = "" Then
                strRI = "NULL"
            Else
                strRI = "'" & Replace(objRowGroupe.Item("DEST_RI").ToString, "'", "''") & "'"
            End If

            ' The amount goes through Double and back to text in the current culture, then the
            ' decimal separator becomes a dot: with separator "," a cell holding 12,5 becomes 12.5
            ' and is written as "12.5".
            Montant = objRowGroupe.Item(1).ToString
            'remplacer dans montant "," ant "." car c'est notre symbole de decimal et effectuer la transformation vers String
            MontantFinal = Replace(Montant, General.gstrSymboleSepDecimales, ".")

            ' The first stored row with the same name is updated and the search stops; the
            ' UPDATE's result is not checked.
            For Each objRowDestinataire In dtDestinataireEnCours.Rows
                strNomDeGroupeEnCours = objRowDestinataire.Item(2)

                'si les deux groupes sont égaux on update
                If strNouveauGroupe = objRowDestinataire.Item(2) Then
                    strRow = "UPDATE " _
                                  & "  REPERE_DESTINATAIRE " _
                                  & " SET " _
                                  & "DEST_MONTANT=" & MontantFinal & "," _
                                  & "DEST_RI=" & strRI & ", " _
                                  & "DEST_REF_ID='" & strCodeAbregeRepere _
                                  & "' WHERE ID_DEST =" & intIdDEST _
                                  & " AND DEST_REPERE = " & "'" & Replace(objRowGroupe("DEST_REPERE").ToString, "'", "''") & "'" & ";"
                    BaseDeDonnees.ExecuterRequete(strRow, ListeModule.ModuleSEPADebitDirect.BDD())
                    flagTrouve = True
                    Exit For
                End If
            Next
            ' supprimer les orphelins dont l'ID_DEST = -100 en les identifiant par leurs nom de groupe.
            strDeleteOrphelin = "DELETE" _
                                    & " *  FROM REPERE_DESTINATAIRE " _
                                    & " WHERE ID_DEST = " _
                                    & "-100 " _
                                    & " AND DEST_REPERE = " & "'" & Replace(objRowGroupe("DEST_REPERE").ToString, "'", "''") & "'" & ";"
            ' For every grid row, matched or not, any row with ID_DEST -100 and this group name is
            ' deleted before the insert decision.
            BaseDeDonnees.ExecuterRequete(strDeleteOrphelin, ListeModule.ModuleSEPADebitDirect.BDD())

            ' New groups are inserted with the currency fixed to EUR and the amount formatted by
            ' General.TransformerMontant from DEST_MONTANT, not by the separator swap used for
            ' updates; a failing insert returns False, leaving rows from earlier passes of the
            ' loop already written.
            If Not flagTrouve Then
                strRequete = "INSERT INTO REPERE_DESTINATAIRE" _
                              & " (" _
                              & " ID_DEST," _
                              & " DOD_CODE," _
                              & " DEST_REPERE," _
                              & " DEST_MONTANT," _
                              & " DEST_DEVISE," _
                              & " DEST_REF_ID," _
                              & " DEST_RI" _
                              & " )" _
                              & " VALUES ( '" _
                              & intIdDEST & "', '" _
                              & intIdCompte & "', '" _
                              & Replace(objRowGroupe("DEST_REPERE").ToString, "'", "''") & "', " _
                              & General.TransformerMontant(objRowGroupe("DEST_MONTANT").ToString) & ", '" _
                              & "EUR" & "', '" _
                              & strCodeAbregeRepere & "', " _
                              & strRI & ");"
                If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSEPADebitDirect.BDD()) = 0 Then
                    Return False
                End If
            End If
        Next


        ' gerer orphelins
        For Each objBoucleRow In dtDestinataireEnCours.Rows
            ' Second pass: each stored group whose name no longer appears in grid column 0 is
            ' deleted by recipient and name.
            strNomGroupeAvantModif = objBoucleRow.Item(2)
            Orphelin = True
            For Each objRowGroupe In DataTableGroupe.Rows
                If strNomGroupeAvantModif = objRowGroupe.Item(0) Then
                    Orphelin = False
                    Exit For
                End If
            Next
            If Orphelin Then
                strDeleteOrphelin = "DELETE " _
                                    & " FROM REPERE_DESTINATAIRE " _
                                    & " WHERE ID_DEST = " _
                                    & intIdDEST _
                                    & " AND DEST_REPERE = " & "'" & Replace(objBoucleRow("DEST_REPERE").ToString, "'", "''") & "'" & ";"
                BaseDeDonnees.ExecuterRequete(strDeleteOrphelin, ListeModule.ModuleSEPADebitDirect.BDD())
            End If
        Next

        ' Deletions are not checked, so True is returned once every insert has succeeded.
        Return True

    End Function

#End Region

End Class

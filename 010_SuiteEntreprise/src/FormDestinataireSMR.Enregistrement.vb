' Saves the recipient form in a fixed order: Enregistrer first asks the TestEnregistrer functions
' what each part needs, then writes the bank, the recipient, the company link, the account, the
' account's groups and the ultimate debtor. The form fields intIdBanque, intIdDest and intIdCompte
' carry the keys from one step to the next, so a step must run after the one that sets the key it
' reads. objTableTemp is reused by each read-back query. Each write is its own ExecuterRequete
' call, apart from the groups, which go through one ExecuterTransaction, so a failing later step
' returns False after the earlier writes have already run.
Option Strict Off
Option Explicit On

Imports System
Imports ControlUtil
Imports TurboDLL
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Toolkit
Imports System.Data.SqlClient
Imports Newtonsoft.Json

Partial Public Class FormDestinataireSMR
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Code généré par le Concepteur Windows Form "

#Region " Instructions Imports "
#End Region

#End Region

#Region "Déclarations"

#End Region

    ''' <summary>
    ''' With an empty group table it shows the empty panel and focuses nothing. Otherwise it focuses
    ''' the given row, selects the named cell when a column is given, and opens the editor through
    ''' focuserLaGrille. RepositoryItemComboBoxRepere_Leave uses it to send the user back to the
    ''' marker cell.
    ''' </summary>
    Private Overloads Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")
        ' valide la présence de données dans le grid Groupe
        If DataTableGroupe.Rows.Count = 0 Then
            AfficherPanelGroupeVide()
        Else
            lblGroupeVideDataGridGroupe.Hide()
            btnDissocier.Enabled = True
            GridViewGroupe.FocusedRowHandle = intRowHandleGVPP
            If strNomColumnPP <> "" Then
                GridViewGroupe.SelectCell(intRowHandleGVPP, GridViewGroupe.Columns(strNomColumnPP))
            End If
            ' on focus le datagridGroupe
            focuserLaGrille(strNomColumnPP)
        End If
    End Sub

    ''' <summary>
    ''' Builds the INSERT column by column. Empty optional boxes become an unquoted SQL NULL instead
    ''' of ''. The code and the mail double their apostrophes here. The name, address and reference
    ''' boxes are used as they are, because Enregistrer has already put their apostrophe-doubled
    ''' text into them. After the insert, the new ID_DEST is read back by code and the company link
    ''' is added. A zero result from ExecuterRequete counts as failure.
    ''' </summary>
    Private Function Ajouterdestinataire() As Boolean

        '---------------------------------------------------------------------------------------------------
        'Fonction         : Ajouterdestinataire
        'But              : Ajoute un nouveau destinataire 

        Dim strRequete As String
        Dim strRequete1 As String

        ' La requete d'ajout de destinataire
        strRequete = "INSERT INTO destinataire " & _
          "( DEST_CODE, " & _
          "DEST_RS, " & _
          "DEST_AD1, " & _
          "DEST_AD2, " & _
          "DEST_CODEPAYS, " & _
          "DEST_MAIL, " & _
          "DEST_REF ) " & _
    "VALUES ( " & _
    "'" & Replace(cbosCodeDest.Text, "'", "''") & "', '" & _
    txtRaisonSociale.Text & "', "
        ' For example, an empty Adresse 1 gives "NULL, " in the VALUES list, so DEST_AD1 is stored
        ' as NULL, not as an empty string.
        If txtAdresse1.Text <> "" Then
            strRequete = strRequete & "'" & txtAdresse1.Text & "', "
        Else
            strRequete = strRequete & "NULL, "
        End If

        If txtAdresse2.Text <> "" Then
            strRequete = strRequete & "'" & txtAdresse2.Text & "', "
        Else
            strRequete = strRequete & "NULL, "
        End If

        ' The country is always written quoted, taken from the combo's SelectedValue. It never
        ' becomes NULL, even when nothing is selected.
        strRequete = strRequete & "'" & TransformeCStr(cboCodePays.SelectedValue, False, True) & "', "

        If txtMail.Text <> "" Then
            strRequete = strRequete & "'" & Replace(txtMail.Text, "'", "''") & "', "
        Else
            strRequete = strRequete & "NULL, "
        End If

        If txtIdentification.Text <> "" Then
            strRequete = strRequete & "'" & txtIdentification.Text & "' "
        Else
            strRequete = strRequete & "NULL "
        End If
        ' The DEST_REF value is the only one written without a trailing comma, so the statement
        ' can be closed here.
        strRequete = strRequete & ");"
        ' on execute la requete et on teste le retour de la fonction
        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then Return False
        ' la requete de recuperation de l IID dest
        strRequete1 = "SELECT ID_DEST from destinataire WHERE DEST_CODE = '" & Replace(cbosCodeDest.Text, "'", "''") & "' ORDER BY ID_DEST DESC;"
        ' on vide le datatable  pour enlever les résultats des requtes précedentes
        objTableTemp = Nothing
        ' recuperer les ID
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete1, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' These early returns happen after the INSERT has already run, so the recipient row stays
        ' in the base even when the id cannot be read back.
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False
        ' ORDER BY ID_DEST DESC makes row 0 the highest id with this code, so the newest row wins
        ' when several share the code. The id must be set before AjouterSocieteDest,
        ' AjouterCompte, EnregistrerGroupes and AjouterUltimateDebtor run, because each of them
        ' writes it.
        intIdDest = objTableTemp.Rows(0).Item("ID_DEST")
        ' on ajoute la relation entre la societe et le destinataire
        If Not AjouterSocieteDest() Then Return False


        ' l'ajout a réussie 
        Return True

    End Function

    ''' <summary>
    ''' Links the company held in General.gintSocieteSelectionne to intIdDest, with both values
    ''' quoted. It relies on intIdDest having been set first. Enregistrer can call it again after
    ''' Ajouterdestinataire when blnAjouterDestASocieteSelectionnee is True.
    ''' </summary>
    Private Function AjouterSocieteDest() As Boolean

        Dim strRequete As String
        strRequete = "INSERT INTO SOCIETE_DESTINATAIRE " & _
                    "( SOC_CODE, " & _
        "ID_DEST ) " & _
  "VALUES ( " & _
  "'" & General.gintSocieteSelectionne & "', '" & _
  intIdDest & "');"
        ' on execute la requete et on teste le retour de la fonction
        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then Return False
        ' l'ajout a réussie 
        Return True
    End Function

    ''' <summary>
    ''' Writes the same columns as Ajouterdestinataire, with the same NULL rules, to the row keyed
    ''' by intIdDest. DEST_CODE is rewritten too, so a changed code renames the existing recipient
    ''' instead of creating one.
    ''' </summary>
    Private Function Modifierdestinataire() As Boolean
        '----------------------------------------------------------------------------------------------------
        'Fonction         : Modifierdestinataire
        'But              : Modifie un destinataire 

        Dim strRequete As String

        strRequete = "UPDATE destinataire " & _
        "SET DEST_CODE='" & Replace(cbosCodeDest.Text, "'", "''") & "', " & _
        "DEST_RS='" & txtRaisonSociale.Text & "', "
        If txtAdresse1.Text <> "" Then
            strRequete = strRequete & "DEST_AD1= '" & txtAdresse1.Text & "', "
        Else
            strRequete = strRequete & "DEST_AD1= NULL, "
        End If
        If txtAdresse2.Text <> "" Then
            strRequete = strRequete & "DEST_AD2= '" & txtAdresse2.Text & "', "
        Else
            strRequete = strRequete & "DEST_AD2= NULL, "
        End If
        strRequete = strRequete & "DEST_CODEPAYS='" & TransformeCStr(cboCodePays.SelectedValue, False, True) & "', "
        If txtMail.Text <> "" Then
            strRequete = strRequete & "DEST_MAIL= '" & Replace(txtMail.Text, "'", "''") & "', "
        Else
            strRequete = strRequete & "DEST_MAIL= NULL, "
        End If
        If txtIdentification.Text <> "" Then
            strRequete = strRequete & "DEST_REF= '" & txtIdentification.Text & "' "
        Else
            strRequete = strRequete & "DEST_REF= NULL "
        End If
        strRequete = strRequete & "WHERE ID_DEST=" & intIdDest & ";"
        ' on execute la requete et on teste le retour de la fonction
        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then Return False
        ' L'update a réussie 
        Return True
    End Function

    ''' <summary>
    ''' Inserts the account for intIdDest with the bank id that AjouterCreationBanque set earlier,
    ''' then reads back its DOD_CODE into intIdCompte by branch text and recipient.
    ''' EnregistrerGroupes then uses that value for the groups.
    ''' </summary>
    Private Function AjouterCompte() As Boolean
        '---------------------------------------------------------------------------------------------------
        'Fonction         : AjouterCompte
        'But              : Ajoute un nouveau compte au destinataire

        Dim strRequete As String, strRequete1 As String
        Dim strIban As String
        Dim strQxBan As String

        strIban = RecupererIban()
        strQxBan = RecupererQXBAN()
        ' RecupererQXBAN always starts with "QX", so a length of 2 means all three QXBAN boxes
        ' were empty. In that case the account stores an empty string instead of a bare "QX".
        If IsEmpty(strQxBan, True) OrElse strQxBan.Length = 2 Then
            strQxBan = String.Empty
        End If

        '   la requete d'ajout de Compte
        strRequete = "INSERT INTO DOMICILIATION_DESTINATAIRE " & _
 "( ID_DEST, " & _
          "DOD_IBAN, " & _
          "DOD_QXBAN, " & _
          "ID_BANQUE, " & _
          "DOD_AGENCE ) " & _
    "VALUES ( " & _
    "'" & intIdDest & "', " & _
    "'" & Replace(strIban, "'", "''") & "', " & _
    "'" & Replace(strQxBan, "'", "''") & "', " & _
    intIdBanque & _
    ", '" & Replace(cbosCompte.Text, "'", "''") & _
      "' );"

        ' on execute la requete et on teste le retour de la fonction
        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then Return False

        ' la requete de recuperation du compte
        strRequete1 = "SELECT DOD_CODE from DOMICILIATION_DESTINATAIRE WHERE DOD_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "" & _
            "' AND ID_DEST = " & intIdDest & " ORDER BY DOD_CODE DESC;"
        ' on vide le datatable  pour enlever les résultats des requtes précedentes
        objTableTemp = Nothing
        ' recuperer les ID
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete1, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False
        ' ORDER BY DOD_CODE DESC takes the newest account when the same recipient already has
        ' another account with the same branch text.
        intIdCompte = objTableTemp.Rows(0).Item("DOD_CODE")

        ' l'ajout a réussie 
        Return True

    End Function

    ''' <summary>
    ''' Updates the account row matched by both intIdDest and intIdCompte. If the pair matches no
    ''' row, ExecuterRequete's zero result makes the method return False.
    ''' </summary>
    Private Function ModifierCompte() As Boolean

        Dim strRequete As String
        Dim strIban As String
        Dim strQxBan As String

        ' AjouterCompte stores an empty IBAN as '', but this update swaps it for a single space
        ' further down.
        strIban = RecupererIban()
        strQxBan = RecupererQXBAN()
        If IsEmpty(strQxBan, True) OrElse strQxBan.Length = 2 Then
            strQxBan = String.Empty
        End If

        ' Dans notre cas ici on ne peut pas mettre un IBAN vide
        ' c'est donc "blanc qui prend sa place"
        If IsEmpty(strIban, True) OrElse strIban.Length = 2 Then
            strIban = " "
        End If

        strRequete = "UPDATE DOMICILIATION_DESTINATAIRE " & _
                "SET DOD_IBAN='" & Replace(strIban, "'", "''") & "', " & _
"DOD_QXBAN='" & Replace(strQxBan, "'", "''") & "', " & _
"ID_BANQUE=" & intIdBanque & ", " & _
"DOD_AGENCE='" & Replace(cbosCompte.Text, "'", "''") & _
"' WHERE ID_DEST=" & intIdDest & _
" AND DOD_CODE=" & intIdCompte & ";"
        ' on execute la requete et on teste le retour de la fonction
        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then Return False
        ' L'update a réussie 
        Return True


    End Function

    ''' <summary>
    ''' Reuses the bank whose BIC matches and only sets intIdBanque. Otherwise it inserts a bank
    ''' whose name is free in BANQUE, falling back to the BIC when the name box is empty. The new id
    ''' comes from RecupererDonneeIdDernierChampInserer right after the insert, so no other insert
    ''' may run in between.
    ''' </summary>
    Private Function AjouterCreationBanque() As Boolean
        ' juste avant de creer compte il faut ajouter la banque 

        Dim rowBqe As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_BIC = '" & Replace(txtCodeBic.Text, "'", "''") & "'", AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), Nothing, True, -1, Nothing, Nothing)
        If rowBqe IsNot Nothing Then
            intIdBanque = CInt(rowBqe("ID_BANQUE"))
            Return True
        End If

        Dim strRequete As String
        Dim strNomBanque As String = txtNomBanque.Text
        If IsEmpty(strNomBanque, True) Then
            strNomBanque = txtCodeBic.Text
        End If
        ' A bank name that is already taken by another BIC is not reused. The loop below looks for
        ' a free variant.
        rowBqe = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & Replace(strNomBanque, "'", "''") & "'", AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), Nothing, True, -1, Nothing, Nothing)
        If rowBqe IsNot Nothing Then
            Dim intI As Integer = 0
            Dim strNomBanquePrincipal As String = strNomBanque
            Do

                intI = intI + 1
                ' Each try appends the counter and keeps the total at 70 characters or less. For a
                ' taken 69-character name, try 1 gives the name plus "1" (70 characters). Try 10
                ' would be 69+2=71, so the base is cut to 68 characters and "10" is added.
                If strNomBanquePrincipal.Length + intI.ToString().Length > 70 Then
                    strNomBanque = strNomBanquePrincipal.Substring(0, 70 - intI.ToString().Length) & intI
                Else
                    strNomBanque = strNomBanquePrincipal & intI
                End If

                rowBqe = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & Replace(strNomBanque, "'", "''") & "'", AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), Nothing, True, -1, Nothing, Nothing)
            Loop While rowBqe IsNot Nothing
        End If

        ' il faut trnasformer la chaine de caractére
        strRequete = "INSERT INTO BANQUE " & _
          "( BQE_CODEPAYS, " & _
          "BQE_NOM, " & _
          "BQE_BIC ) " & _
    "VALUES ( '" & _
    TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', '" & _
   Replace(Microsoft.VisualBasic.Left(strNomBanque, 70), "'", "''") & "', '" & _
    Replace(txtCodeBic.Text, "'", "''") & _
        "' );"

        ' on execute la requete et on teste le retour de la fonction
        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then Return False
        ' recuperer l ID de la banque que l'on vient de creer
        intIdBanque = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), -1, Nothing, Nothing)
        ' AjouterCompte and ModifierCompte read intIdBanque, which is why Enregistrer saves the
        ' bank before the account.
        Return True

    End Function

    ''' <summary>
    ''' Inserts a row only when the ultimate-debtor feature is on, its box is visible and a real
    ''' name is chosen. In every other case it returns True without writing anything. After the
    ''' insert it reads the row back by name and recipient and keeps the stored name in
    ''' strUltimateRs.
    ''' </summary>
    Private Function AjouterUltimateDebtor() As Boolean

        Dim strRequete As String, strRequete1 As String

        If General.gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            ' In Visual Basic a String compared with Nothing equals "", so the first two tests
            ' match the same empty text. The placeholder entry of the combo also counts as no
            ' choice.
            If cbosCodeUltimateDebtorDest.Text = Nothing Or cbosCodeUltimateDebtorDest.Text = "" Or cbosCodeUltimateDebtorDest.Text = "- Sélectionnez un Destinataire final -" Then

            Else
                'requete ajout ultimateDebtor
                strRequete = " INSERT INTO ULTIMATE_DEBTOR " & _
                                    "(  ULTDBT_RS, " & _
                                " ULTDBT_AD1, " & _
                                " ULTDBT_AD2, " & _
                                " ULTDBT_CODEPAYS, " & _
                                " ULTDBT_IDENT, " & _
                                " ID_DEST ) " & _
                                "VALUES ( '" & _
            Replace(cbosCodeUltimateDebtorDest.Text, "'", "''") & "', '" & _
            TransformeCStr(txtUltimateDebtorAdresse1.strDoubleApostrophe, False, True) & "', '" & _
            TransformeCStr(txtUltimateDebtorAdresse2.strDoubleApostrophe, False, True) & "', '" & _
            TransformeCStr(cboUltimateDebtorCodePays.SelectedValue, False, True) & "', '" & _
            TransformeCStr(txtUltimateDebtorIdentification.strDoubleApostrophe, False, True) & "', " & _
            intIdDest & ");"
                ' on execute la requete et on teste le retour de la fonction
                If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then Return False
                ' verifie que l'ajout a réellement réussi (puisque si la société existe deja l'insertion ne pourra pas se faire)
                ' la requete de recuperation de l IID dest
                strRequete1 = " SELECT * FROM ULTIMATE_DEBTOR " & _
                         " WHERE ULTDBT_RS = '" & Replace(cbosCodeUltimateDebtorDest.Text, "'", "''") & "'" & _
                         " AND ID_DEST = " & intIdDest & " ; "
                ' on vide le datatable  pour enlever les résultats des requtes précedentes
                objTableTemp = Nothing
                ' recuperer les ID
                objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete1, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)
                ' A zero-row read-back, for example when the insert did not create a row, is
                ' reported as failure.
                If objTableTemp Is Nothing Then Return False
                If objTableTemp.Rows.Count = 0 Then Return False
                strUltimateRs = objTableTemp.Rows(0).Item("ULTDBT_RS")
            End If
            ' l'ajout a réuissie 

        End If

        Return True
    End Function

    ''' <summary>
    ''' Finds the row by its name (ULTDBT_RS) and intIdDest and rewrites only the addresses, country
    ''' and identifier. The name itself is never changed here. Choosing another name in the combo
    ''' targets another row, or none.
    ''' </summary>
    Private Function ModifierUltimateDebtor() As Boolean

        If General.gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            Dim strRequete As String
            strRequete = " UPDATE ULTIMATE_DEBTOR" & _
    " SET  ULTDBT_AD1 = '" & TransformeCStr(txtUltimateDebtorAdresse1.strDoubleApostrophe, False, True) & "', " & _
    " ULTDBT_AD2 = '" & TransformeCStr(txtUltimateDebtorAdresse2.strDoubleApostrophe, False, True) & "', " & _
    " ULTDBT_CODEPAYS = '" & TransformeCStr(cboUltimateDebtorCodePays.SelectedValue, False, True) & "', " & _
    " ULTDBT_IDENT = '" & TransformeCStr(txtUltimateDebtorIdentification.strDoubleApostrophe, False, True) & "'" & _
    " WHERE ULTDBT_RS = '" & TransformeCStr(cbosCodeUltimateDebtorDest.Text, False, True) & "'" & _
    " AND ID_DEST = " & intIdDest & ";"
            ' on execute la requete et on teste le retour de la fonction
            If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then Return False
            ' modification a réussie
        End If

        Return True

    End Function

    Private Function EnregistrerGroupes() As Boolean
        'vide la table et repart de 0
        ' The deletions and inserts are written together at the end, so a group that cannot be
        ' written leaves the stored groups of the account as they were.
        Dim lstRequetes As New List(Of String)
        Dim strRequete As String
        ' The first statement empties every group of the account. With an empty grid, the
        ' transaction therefore only clears the stored groups.
        strRequete = "DELETE * FROM REPERE_DESTINATAIRE WHERE DOD_CODE = " & intIdCompte.ToString & ";"
        lstRequetes.Add(strRequete)

        Dim dtrRows As DataRow
        If DataTableGroupe.Rows.Count > 0 Then

            Dim strRequeteGroupe As String = ""

            For Each dtrRows In DataTableGroupe.Rows
                ' il faut d'abord supprimer la repere du destinataire quand il n'avait plus de facture.
                strRequete = "DELETE *  FROM REPERE_DESTINATAIRE " & _
                " WHERE ID_DEST = -100 " & _
                " AND DEST_REPERE = '" & Replace(dtrRows.Item("DEST_REPERE").ToString, "'", "''") & "';"
                lstRequetes.Add(strRequete)

                Dim strDEST_REF_ID As String
                ' An empty reference becomes an unquoted NULL. Any other value is quoted with its
                ' apostrophes doubled.
                If dtrRows.Item("DEST_REF_ID").ToString = "" Then
                    strDEST_REF_ID = "NULL"
                Else
                    strDEST_REF_ID = "'" & Replace(dtrRows.Item("DEST_REF_ID").ToString, "'", "''") & "' "
                End If

                Dim strDEST_RI As String
                If dtrRows.Item("DEST_RI").ToString = "" Then
                    strDEST_RI = "NULL"
                Else
                    strDEST_RI = "'" & Replace(dtrRows.Item("DEST_RI").ToString, "'", "''") & "' "
                End If

                Dim nbJours As String
                ' The day count is written unquoted: the cell text as it stands, or NULL when the
                ' cell is empty.
                If dtrRows.Item("NB_JOURS_AVANT_EXPIRATION").ToString = "" Then
                    nbJours = "NULL"
                Else
                    nbJours = dtrRows.Item("NB_JOURS_AVANT_EXPIRATION").ToString
                End If

                ' The amount goes through TransformerMontant with 2 as its last argument.
                ' MODIF_MONTANT_ACCEPTEE and PAIEMENT_IMMEDIAT are inserted unquoted as the text
                ' of their cells, so those cells must hold text the database accepts as a literal.
                strRequeteGroupe = "INSERT INTO REPERE_DESTINATAIRE " &
                "( ID_DEST, " &
                "DOD_CODE, " &
                "DEST_REPERE, " &
                "DEST_MONTANT, " &
                "DEST_REF_ID, " &
                "DEST_RI, " &
                "MODIF_MONTANT_ACCEPTEE, " &
                "PAIEMENT_IMMEDIAT, " &
                "NB_JOURS_AVANT_EXPIRATION ) " &
                "VALUES ( '" & intIdDest & "', '" &
                intIdCompte & "', '" &
                Replace(dtrRows.Item("DEST_REPERE").ToString, "'", "''") & "', " &
                TransformerMontant(dtrRows.Item("DEST_MONTANT").ToString, False, 2) & ", " &
                strDEST_REF_ID & ", " &
                strDEST_RI & ", " &
                dtrRows.Item("MODIF_MONTANT_ACCEPTEE").ToString & ", " &
                dtrRows.Item("PAIEMENT_IMMEDIAT").ToString & ", " &
                nbJours & " );"

                lstRequetes.Add(strRequeteGroupe)
            Next dtrRows
        End If
        ' A negative result from ExecuterTransaction is the only outcome treated as failure.
        Return BaseDeDonnees.ExecuterTransaction(lstRequetes, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD()) >= 0
    End Function

    ''' <summary>
    ''' Runs the checks in order: domiciliation, recipient, account, groups, then the ultimate
    ''' debtor. Each TestEnregistrer result uses the codes of the cTestEnregistrer constants: 1
    ''' update, 2 create, 3 cancel, 4 keep and stop. A result of 3 restores the saved ids and
    ''' returns False before anything is written. The writes then follow in key order: bank,
    ''' recipient, company link, account, groups, ultimate debtor. Every write failure shows message
    ''' 8124 and returns False.
    ''' </summary>
    Private Function Enregistrer() As Boolean
        ' cette fonction permet de verifier si toute sla col€s peut ête sauve correctement
        ' elle fait fonction de Commit


        Dim blnOk As Boolean = True
        ' These hold the TestEnregistrer codes. A code that stays 0 means that part is left
        ' unwritten by the dispatch below.
        Dim lngCode As Integer
        Dim lngCodeCompte As Integer
        Dim lngCodeGroupe As Integer
        Dim lngCodeUltimateDebtor As Integer

        ' The TestEnregistrer functions can move intIdCompte, intIdDest and intIdBanque, so the
        ' values from before the checks are kept here to be put back when a check cancels.
        Dim lngSauvCodeCompte As Integer
        Dim lngSauvCodeBanque As Integer
        Dim lngSauvCodeDest As Integer

        ' dans cet event on teste si nos modif sont OK
        lngSauvCodeCompte = intIdCompte
        lngSauvCodeDest = intIdDest
        lngSauvCodeBanque = intIdBanque
        ' blnActiverEventCboSelectChanged is False while TestMajDomiciliation runs. If that check
        ' fails, the method returns with the flag still False.
        blnPoserQuestion = True
        blnActiverEventCboSelectChanged = False

        blnOk = TestMajDomiciliation()
        If Not blnOk Then Return False
        blnActiverEventCboSelectChanged = True


        lngCode = TestEnregistrerdestinataire()
        ' Code 4 returns True with nothing written, so the caller treats it as a completed save.
        If lngCode = 3 Then
            intIdCompte = lngSauvCodeCompte
            intIdDest = lngSauvCodeDest
            intIdBanque = lngSauvCodeBanque
            Return False
        ElseIf lngCode = 4 Then
            ' la beneficiaire peut €tre un demandeur
            Return True
        End If


        lngCodeCompte = TestEnregistrerCompte()
        If lngCodeCompte = 3 Then
            intIdCompte = lngSauvCodeCompte
            intIdDest = lngSauvCodeDest
            intIdBanque = lngSauvCodeBanque
            Return False
        End If


        ' On a cancel here only the account and recipient ids are put back. intIdBanque keeps
        ' whatever the checks left in it.
        lngCodeGroupe = TestEnregistrerGroupes()
        If lngCodeGroupe = 3 Then
            intIdCompte = lngSauvCodeCompte
            intIdDest = lngSauvCodeDest
            Return False
        Else
            'ne rien faire
        End If


        ' When this condition or the name test fails, lngCodeUltimateDebtor stays 0, and the
        ' dispatch at the end then writes no ultimate debtor.
        If General.gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            ' si c'est un 3G celon oblige et qu'il y a une saisie d'ultimate debtor 
            If cbosCodeUltimateDebtorDest.Text = Nothing Or cbosCodeUltimateDebtorDest.Text = "" Or cbosCodeUltimateDebtorDest.Text = "- Sélectionnez un Destinataire final -" Then

            Else
                lngCodeUltimateDebtor = TestEnregistrerUltimateDebtor()
                If lngCodeUltimateDebtor = 3 Then
                    intIdCompte = lngSauvCodeCompte
                    intIdDest = lngSauvCodeDest
                    intIdBanque = lngSauvCodeBanque

                    Return False
                Else
                    ' ne rien faire 
                End If
            End If
        End If

        ' annihilation des ' par des '' pour eviter les erreurs dans les requetes
        Dim strSauvRaisonSociale As String = txtRaisonSociale.Text
        Dim strSauvAdresse1 As String = txtAdresse1.Text
        Dim strSauvAdresse2 As String = txtAdresse2.Text
        Dim strSauvIdentification As String = txtIdentification.Text
        ' Ajouterdestinataire and Modifierdestinataire put these four Text values into SQL without
        ' Replace, so the apostrophe-doubled text is swapped in before the writes. The original
        ' text is put back on the bank failure path and right after the recipient write.
        txtRaisonSociale.Text = txtRaisonSociale.strDoubleApostrophe
        txtAdresse1.Text = txtAdresse1.strDoubleApostrophe
        txtAdresse2.Text = txtAdresse2.strDoubleApostrophe
        txtIdentification.Text = txtIdentification.strDoubleApostrophe

        'on sauvegarde la banque
        blnOk = AjouterCreationBanque()
        ' The bank comes first because AjouterCompte and ModifierCompte read intIdBanque.
        If Not blnOk Then
            txtRaisonSociale.Text = strSauvRaisonSociale
            txtAdresse1.Text = strSauvAdresse1
            txtAdresse2.Text = strSauvAdresse2
            txtIdentification.Text = strSauvIdentification
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        'si ajout alors Ajouterdestinataire
        If lngCode = 2 Then
            ' With code 0 neither call runs, and blnOk keeps the True value left by the bank step.
            blnOk = Ajouterdestinataire()
        ElseIf lngCode = 1 Then
            blnOk = Modifierdestinataire()
        End If
        txtRaisonSociale.Text = strSauvRaisonSociale
        txtAdresse1.Text = strSauvAdresse1
        txtAdresse2.Text = strSauvAdresse2
        txtIdentification.Text = strSauvIdentification
        If blnOk = False Then
            AlerteAfficherMessage(8124, "", "", "")
            Return False

        End If

        ' For a new recipient, Ajouterdestinataire has already added one link. When this flag is
        ' True, a further link for the same company and recipient is inserted.
        If blnAjouterDestASocieteSelectionnee = True Then
            ' ajout uniquement si une société créer et que l'on souhaite utiliser la nouvelle societé
            blnOk = AjouterSocieteDest()
        End If
        If blnOk = False Then
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' The account is written after the recipient because both of its statements use intIdDest.
        If lngCodeCompte = 1 Then
            blnOk = ModifierCompte()
        ElseIf lngCodeCompte = 2 Then
            blnOk = AjouterCompte()
        End If
        If blnOk = False Then
            AlerteAfficherMessage(8124, "", "", "")
            Return False

        End If

        ' Groups are rewritten only for code 1. Any other code leaves the stored groups untouched.
        If lngCodeGroupe = 1 Then
            blnOk = EnregistrerGroupes()
        End If
        If blnOk = False Then
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        If General.gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            If cbosCodeUltimateDebtorDest.Text = Nothing Or cbosCodeUltimateDebtorDest.Text = "" Or cbosCodeUltimateDebtorDest.Text = "- Sélectionnez un Destinataire final -" Then

            Else
                ' This runs after the recipient write, so AjouterUltimateDebtor inserts with the
                ' final intIdDest, including the one just created.
                If lngCodeUltimateDebtor = 1 Then
                    blnOk = ModifierUltimateDebtor()
                ElseIf lngCodeUltimateDebtor = 2 Then
                    blnOk = AjouterUltimateDebtor()
                End If
            End If
        End If


        If blnOk = False Then
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' Reaching this line means every step that ran succeeded, so blnOk is True here.
        Return blnOk

    End Function

End Class

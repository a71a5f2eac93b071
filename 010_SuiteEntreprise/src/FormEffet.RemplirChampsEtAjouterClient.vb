' Loads a client's identity and bank accounts from the portfolio database into the form, and
' writes client, account, company link and effet rows back through SQL strings built by
' concatenation. The methods share the form fields intIdClient, intIdCompte and intIdEffet, plus
' the tables objTableClient and objTableTemp. When saving, the calls must run in order:
' AjouterClient sets intIdClient, AjouterCompte needs it to set intIdCompte, and AjouterEffet
' needs both before it sets intIdEffet. Before any text value is embedded in a query, its single
' quotes are doubled.
Imports TurboDLL
Imports ControlUtil
Imports Microsoft.Office.Interop
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports System.Drawing.Printing
Imports ClassImpression
Imports TurboDLL.AccesModules
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.General.EnregistrementDocuments

Partial Public Class FormEffet
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables Globales"

#End Region

#Region "Module"

#Region "Client"

    ''' <summary>
    ''' Objet/role : Rempli les champs du client
    ''' </summary>
    ''' <param name="idClient"> identifiant du client </param>
    ''' <returns>
    ''' <para>0 : Probleme</para>
    ''' <para>1 : si compte client</para>
    ''' <para>2 : si compte prospect</para>
    ''' </returns>
    Private Function RemplirChampsClient(ByVal idClient As Integer) As Integer

        ' Starts at 0, so both the Exit Function path and a failed data retrieval return 0.
        RemplirChampsClient = 0 '0 = PB

        'Récupération des données du client
        If PortefeuilleRecupererDonneesClient(idClient, objTableClient) Then

            'Il existe un client
            If objTableClient.Rows.Count = 0 Then
                ' An empty result means no client was found: the user is warned, the elements are
                ' released, and both identifiers are reset to -1.
                AlerteAfficherMessage(8104)
                'On évite tt plantage et on débloque le client en maj au cas où il avait été bloqué
                BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur)
                intIdEffet = -1
                intIdClient = -1
            Else
                'Remplissage des champs Client
                intIdClient = idClient
                ' Client identity fields are read from row 0 only. The row count is used further
                ' down to decide how the accounts are handled.
                Dim row As DataRow = objTableClient.Rows(0)

                ' Each control is written only when its column is not null, so a null column
                ' leaves whatever text the control already held.
                If row("CLI_RS") IsNot DBNull.Value Then txtRaisonSociale.Text = row("CLI_RS")
                If row("CLI_AD1") IsNot DBNull.Value Then txtAdresse1.Text = row("CLI_AD1")
                If row("CLI_AD2") IsNot DBNull.Value Then txtAdresse2.Text = row("CLI_AD2")
                If row("CLI_CP") IsNot DBNull.Value Then txtnumCodePostal.Text = row("CLI_CP")

                'Remplissage de la Combo Ville Suivant le CP
                GeneralRecupererVille(txtnumCodePostal.Text, cboVilles, txtVille)

                ' GeneralRecupererVille has already been called for this postal code, so the combo
                ' is filled before its text is set. The combo is updated only when visible, but
                ' txtVille always receives the stored city.
                If row("CLI_VILLE") IsNot DBNull.Value Then
                    If cboVilles.Visible Then cboVilles.Text = row("CLI_VILLE")
                    txtVille.Text = row("CLI_VILLE")
                End If

                If row("CLI_TEL") IsNot DBNull.Value Then txtnumTelephone.Text = row("CLI_TEL")
                ' The stored reference is trimmed before display.
                If row("CLI_REFTIRE") IsNot DBNull.Value Then txtRefTire.Text = Trim(row("CLI_REFTIRE"))

                'Remplissage du Siren
                Dim strAdresseActuelleDemandeSiren As String = "" 'Pour voir si l'on envoie pour remplir le siren ou non
                ' The text box shows the trimmed SIREN, but RemplirChampCoface and strSirenTampon
                ' receive the raw column value.
                If row("CLI_SIREN") IsNot DBNull.Value Then
                    txtnumSiren.Text = Trim(row("CLI_SIREN"))
                    RemplirChampCoface(row("CLI_SIREN"))
                End If

                'Enregistrement du SIREN
                If row("CLI_SIREN") IsNot DBNull.Value Then strSirenTampon = row("CLI_SIREN")

                If row("CLI_MAIL") IsNot DBNull.Value Then txtMail.Text = row("CLI_MAIL")

                'Enregistrement du CP
                strCodePostalInitial = txtnumCodePostal.Text

                ' Set to 1 before the accounts are examined. The else branch below can change it
                ' to 2.
                RemplirChampsClient = 1 '1 = Client

                '___________ Remplissage du/des compte(s) client _____________
                PortefeuilleRemplirComboCompte(objTableClient, cbosCompte, blnActiverEventCboSelectChanged)

                'il existe qu'un compte client ( + 1 cf sql)
                If objTableClient.Rows.Count = 2 And objTableClient.Rows(0).Item("DOC_CODE") IsNot DBNull.Value Then

                    ' This branch runs only when there are exactly 2 rows and row 0 has a
                    ' DOC_CODE. Example: 2 rows with DOC_CODE 15 in row 0 selects index 0, fills
                    ' the RIB fields and returns 1. The flag is cleared around the SelectedIndex
                    ' change so the selection is made while blnActiverEventCboSelectChanged is
                    ' False, then it is restored.
                    blnActiverEventCboSelectChanged = False
                    cbosCompte.SelectedIndex = 0
                    RemplirChampsCompte(0)
                    blnActiverEventCboSelectChanged = True
                Else 'C'est le compte prospect ou  compte client + prospect
                    'Vider les champs compte
                    ViderChampsCompte(True)
                    ' Covers every other case. With 3 rows, or a null DOC_CODE in row 0, the
                    ' account fields are cleared and the function returns 2.
                    RemplirChampsClient = 2 ' 2 = Compte Prospect
                End If
                '_______________________________________________________________

                'Libellé du nombre de compte client
                If cbosCompte.Items.Count - 1 = 1 Then
                    ' Items.Count - 1 is used as the number of accounts. With 4 combo items the
                    ' label reads "(3 comptes)". With 1 item or none, the label is left unchanged.
                    lblCompte.Text = Traduire("Domiciliation * (1 compte)")
                ElseIf cbosCompte.Items.Count - 1 > 1 Then
                    lblCompte.Text = Traduire("Domiciliation *") & " (" & cbosCompte.Items.Count - 1 & " " & Traduire("comptes") & ")"
                End If

            End If

        Else
            'Erreur appli
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Objet/role : Rempli les champs du compte client
    ''' </summary>
    ''' <param name="intIndex"> ligne dans la table client</param>
    Private Sub RemplirChampsCompte(Optional ByVal intIndex As Integer = -1)

        ' Remplit les Champs Compte Client

        Dim Ligne As DataRow = objTableClient.Rows(intIndex)
        ' DOC_CODE is read first, inside the Try, so a failed conversion stops the method before
        ' any RIB field, radio button or blnMajRIB is touched.
        Try
            intIdCompte = Ligne("DOC_CODE")
        Catch ex As Exception
            'On a eu une MAJ avant l'appel de cette fonction
            'Solution pour éviter le plantage : recommencer la procedure
            AlerteAfficherMessage(8104)
            Exit Sub
        End Try

        ' As with the client fields, a null column keeps the previous text in the RIB box.
        If Ligne("DOC_CB") IsNot DBNull.Value Then txtnumRib1.Text = Ligne("DOC_CB")
        If Ligne("DOC_CG") IsNot DBNull.Value Then txtnumRib2.Text = Ligne("DOC_CG")
        If Ligne("DOC_COMPTE") IsNot DBNull.Value Then txtRib3.Text = Ligne("DOC_COMPTE")
        If Ligne("DOC_CLERIB") IsNot DBNull.Value Then txtnumRib4.Text = Ligne("DOC_CLERIB")

        'Si compte prospect alors au rib0 , on affiche le forcage automatiquement
        If cbosCompte.Text = "COMPTE PROSPECT" AndAlso txtnumRib1.Text = "00000" AndAlso txtnumRib2.Text = "00000" AndAlso txtRib3.Text = "00000000000" AndAlso txtnumRib4.Text = "00" Then
            ' A prospect account with placeholder RIB values locks the acceptance choice to "en
            ' attente" by disabling the other three options.
            radEnAttente.Checked = True
            radAccepte.Enabled = False
            radBillet.Enabled = False
            radNonAccepte.Enabled = False
        Else
            ' Re-enables the options a previous prospect selection may have disabled. Whatever
            ' option is currently checked is left as it is.
            radAccepte.Enabled = True
            radBillet.Enabled = True
            radNonAccepte.Enabled = True
        End If

        ' Reached only when DOC_CODE was read successfully.
        blnMajRIB = True

    End Sub

#End Region

#Region "Effet"


    ''' <summary>
    ''' Test la présence de doublon des effets dans la base
    ''' </summary>
    Private Function TestPresenceBaseEffet() As Boolean

        Dim strRequete As String

        ' Looks for other effets of the same client, company, account and amount that have no
        ' REE_NUM, excluding the effet currently being edited.
        strRequete = "SELECT EFF_NUM, EFF_ECHEANCE from EFFET Where ID_CLIENT = " & intIdClient & " AND EFF_NUM <> " & intIdEffet & " AND SOC_CODE = " & General.gintSocieteSelectionne & " AND DOC_CODE = " & intIdCompte & " AND EFF_MONTANT = " & txtMontant.getMontant() & " AND REE_NUM IS NULL And EFF_NUM <> " & intIdEffet
        ' An effet à vue adds no due-date filter, so matching effets with any due date are
        ' returned.
        If chkEffetVue.Checked Then
            'Effet à vue ( echeance à null)
        Else
            strRequete += " AND EFF_ECHEANCE = " & FormaterDate(dtpEcheance.DateTime)
        End If
        strRequete += ";"
        ' Cleared first, so a failed query leaves Nothing instead of a previous result.
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strRequete, ListeModule.ModulePortefeuille.BDD())
        If objTableTemp Is Nothing Then
            'Probleme SQL, Connexion Probleme
            Return False
        End If

        ' True only means the query ran. Any duplicates found are left in objTableTemp for the
        ' caller to count.
        Return True

    End Function


#End Region

#Region "Autre"

    ''' <summary>
    ''' Inserts the CLIENT row, reads its new ID_CLIENT back into intIdClient, then links it to the
    ''' selected company. It returns False at the first step that fails.
    ''' </summary>
    Private Function AjouterClient() As Boolean

        Dim strRequete As String
        Dim strRequeteSelect As String
        ' Despite its name, this holds either the SQL keyword NULL or the quoted mail address.
        Dim blnOkPourMail As String = "NULL"


        ' An empty mail box stores NULL in CLI_MAIL rather than an empty string.
        If txtMail.Text <> "" Then blnOkPourMail = "'" & Replace(txtMail.Text, "'", "''") & "'"

        strRequete = "INSERT INTO CLIENT ( CLI_CODE, CLI_RS, CLI_AD1, CLI_AD2, CLI_CP, CLI_VILLE, CLI_TEL, CLI_MAIL, CLI_SIREN ) VALUES ( '" & Replace(cbosCodeClient.Text, "'", "''") & "', '" & Replace(txtRaisonSociale.Text, "'", "''") & "', '" & Replace(txtAdresse1.Text, "'", "''") & "', '" & Replace(txtAdresse2.Text, "'", "''") & "', '" & Replace(txtnumCodePostal.Text, "'", "''") & "', '" & Replace(txtVille.Text, "'", "''") & "', '" & Replace(txtnumTelephone.Text, "'", "''") & "', " & blnOkPourMail & ", '" & Replace(txtnumSiren.Text, "'", "''") & "' );"
        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModulePortefeuille.BDD()) Then
            'Societe code non envoyé, sera ajouté ds la requete AjouterSocieteClient()
            strRequeteSelect = "SELECT ID_CLIENT from CLIENT WHERE CLI_CODE = '" & Replace(cbosCodeClient.Text, "'", "''") & "' " & "ORDER BY ID_CLIENT DESC;"
            objTableTemp = Nothing
            objTableTemp = RecupererDonneesBase(strRequeteSelect, ListeModule.ModulePortefeuille.BDD())
            If objTableTemp Is Nothing Then
                Return False
            Else
                If objTableTemp.Rows.Count = 0 Then
                    Return False
                Else
                    intIdClient = CInt(objTableTemp.Rows(0).Item("ID_CLIENT"))
                End If
            End If

            ' Depends on intIdClient having been set just above.
            If Not AjouterSocieteClient() Then
                Return False
            End If
        Else
            Return False

        End If

        Return True

    End Function

    ''' <summary>
    ''' Fonction qui enregistre quelle client pour quelle société
    ''' </summary>
    Private Function AjouterSocieteClient() As Boolean

        Dim strRequete As String

        ' Links the current company to intIdClient. Both numbers are written as quoted literals.
        strRequete = "INSERT INTO SOCIETE_CLIENT ( SOC_CODE, ID_CLIENT ) VALUES ( '" & General.gintSocieteSelectionne & "', '" & intIdClient & "');"
        If Not BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModulePortefeuille.BDD()) Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Rewrites every editable column of the client identified by intIdClient, so that field must
    ''' already hold an existing id. An empty mail box sets CLI_MAIL to NULL.
    ''' </summary>
    Private Function ModifierClient() As Boolean
        Dim strRequete As String
        Dim blnOkPourMail As String = "NULL"

        If txtMail.Text <> "" Then blnOkPourMail = "'" & Replace(txtMail.Text, "'", "''") & "'"

        strRequete = "UPDATE CLIENT SET CLI_CODE='" & Replace(cbosCodeClient.Text, "'", "''") & "', CLI_RS='" & Replace(txtRaisonSociale.Text, "'", "''") & "', CLI_AD1='" & Replace(txtAdresse1.Text, "'", "''") & "', CLI_AD2='" & Replace(txtAdresse2.Text, "'", "''") & "', CLI_CP='" & Replace(txtnumCodePostal.Text, "'", "''") & "', CLI_VILLE='" & Replace(txtVille.Text, "'", "''") & "', CLI_TEL='" & Replace(txtnumTelephone.Text, "'", "''") & "', CLI_MAIL=" & blnOkPourMail & ", CLI_SIREN ='" & Replace(txtnumSiren.Text, "'", "''") & "' WHERE ID_CLIENT=" & intIdClient & ";"
        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModulePortefeuille.BDD()) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Fonction qui enregistre le compte d'un client
    ''' </summary>
    ''' <returns>vrai si ajout ok, faux s'il y a un probleme</returns>
    Private Function AjouterCompte() As Boolean

        Dim strRequete As String
        Dim strRequeteSelect As String

        ' DOC_AGENCE stores the text shown in the account combo, and that text is used below to
        ' find the row again.
        strRequete = "INSERT INTO DOMICILIATION_CLIENT ( ID_CLIENT, DOC_CB, DOC_CG, DOC_COMPTE, DOC_CLERIB, DOC_AGENCE ) VALUES ( '" & intIdClient & "', '" & Replace(txtnumRib1.Text, "'", "''") & "', '" & Replace(txtnumRib2.Text, "'", "''") & "', '" & Replace(txtRib3.Text, "'", "''") & "', '" & Replace(txtnumRib4.Text, "'", "''") & "', '" & Replace(cbosCompte.Text, "'", "''") & "' );"
        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModulePortefeuille.BDD()) Then
            ' Finds the account by label and client, newest first. If two accounts share a label,
            ' the highest DOC_CODE becomes intIdCompte.
            strRequeteSelect = "SELECT DOC_CODE from DOMICILIATION_CLIENT WHERE DOC_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "' AND ID_CLIENT = " & intIdClient & " ORDER BY DOC_CODE DESC;"
            objTableTemp = Nothing
            objTableTemp = RecupererDonneesBase(strRequeteSelect, ListeModule.ModulePortefeuille.BDD())
            If objTableTemp Is Nothing Then
                Return False
            Else
                If objTableTemp.Rows.Count = 0 Then
                    Return False
                Else
                    intIdCompte = CInt(objTableTemp.Rows(0).Item("DOC_CODE"))
                End If
            End If
        Else
            Return False

        End If

        Return True

    End Function

    ''' <summary>
    ''' Fonction qui modifie le compte d'un client
    ''' </summary>
    ''' <returns>Booleen : vrai si OK ou faux s'il y a un probleme</returns>
    Private Function ModifierCompte() As Boolean

        Dim strRequete As String

        ' Updates only the account matching both intIdClient and intIdCompte.
        strRequete = "UPDATE DOMICILIATION_CLIENT SET DOC_CB='" & Replace(txtnumRib1.Text, "'", "''") & "', DOC_CG='" & Replace(txtnumRib2.Text, "'", "''") & "', DOC_COMPTE='" & Replace(txtRib3.Text, "'", "''") & "', DOC_CLERIB='" & Replace(txtnumRib4.Text, "'", "''") & "', DOC_AGENCE='" & Replace(cbosCompte.Text, "'", "''") & "' WHERE ID_CLIENT=" & intIdClient & " AND DOC_CODE=" & intIdCompte & ";"
        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModulePortefeuille.BDD()) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Fonction qui enregistre ou modifie un effet
    ''' </summary>
    ''' <returns>vrai si ajout/maj ok, faux s'il y a un probleme</returns>
    Private Function AjouterEffet() As Boolean

        Dim strRequete As String
        Dim strRequeteSelect As String
        Dim intAccepte As String = ""
        Dim blnOkPourMail As String = "NULL"

        'Ajoute ou MAJ un effet
        If blnForcage AndAlso (intEtatForcage = 1 Or intEtatForcage = 0) Then 'C'est un effet forçé également
            ' A forced effet whose intEtatForcage is 0 or 1 is stored with acceptance code 3,
            ' whatever option is checked.
            intAccepte = "3"
        Else
            ' The options are tested one after another. Codes: 0 non accepté, 1 accepté, 2 billet,
            ' 3 en attente. If none is checked, an empty string is stored.
            If radNonAccepte.Checked Then
                intAccepte = "0"
            End If
            If radAccepte.Checked Then
                intAccepte = "1"
            End If
            If radBillet.Checked Then
                intAccepte = "2"
            End If
            If radEnAttente.Checked Then
                intAccepte = "3"
            End If
        End If

        If txtMail.Text <> "" Then blnOkPourMail = "'" & Replace(txtMail.Text, "'", "''") & "'"

        ' Client, address and bank details are copied into the EFFET row itself, along with the
        ' ids. The amount is inserted unquoted, as returned by getMontant.
        strRequete = "INSERT INTO EFFET ( SOC_CODE, DOC_CODE, CLI_CODE, ID_CLIENT, EFF_MONTANT, EFF_MONNAIE, EFF_CREATION, EFF_ECHEANCE, EFF_ACCEPT, EFF_REFTIRE, EFF_REFTIREUR, EFF_CATEGORIE, EFF_RS, EFF_AD1, EFF_AD2, EFF_CP, EFF_VILLE, EFF_TEL, EFF_CB, EFF_CG, EFF_COMPTE, EFF_CLERIB, EFF_AGENCE, EFF_MAIL, EFF_SIREN ) VALUES ( '" & General.gintSocieteSelectionne & "', '" & intIdCompte & "', '" & Replace(cbosCodeClient.Text, "'", "''") & "', '" & intIdClient & "', " & txtMontant.getMontant() & ", 'E', "
        strRequete = strRequete & FormaterDate(dtpCreation.DateTime) & ", "
        ' An effet à vue stores a NULL due date.
        If chkEffetVue.Checked = False Then
            strRequete = strRequete & FormaterDate(dtpEcheance.DateTime) & ", "
        Else
            strRequete = strRequete & "NULL, "
        End If
        strRequete = strRequete & "'" & intAccepte & "', '" & Replace(txtRefTire.Text, "'", "''") & "', '" & Replace(txtRefTireur.Text, "'", "''") & "', '" & Replace(cbosCategorie.Text, "'", "''") & "', '" & Replace(txtRaisonSociale.Text, "'", "''") & "', '" & Replace(txtAdresse1.Text, "'", "''") & "', '" & Replace(txtAdresse2.Text, "'", "''") & "', '" & Replace(txtnumCodePostal.Text, "'", "''") & "', '" & Replace(txtVille.Text, "'", "''") & "', '" & Replace(txtnumTelephone.Text, "'", "''") & "', '" & Replace(txtnumRib1.Text, "'", "''") & "', '" & Replace(txtnumRib2.Text, "'", "''") & "', '" & Replace(txtRib3.Text, "'", "''") & "', '" & Replace(txtnumRib4.Text, "'", "''") & "', '" & Replace(cbosCompte.Text, "'", "''") & "', " & blnOkPourMail & ", '" & Replace(txtnumSiren.Text, "'", "''") & "' );"

        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModulePortefeuille.BDD()) Then
            'Select nécessité pour recupérer le code de l'effet ajouté pour une utilisation ultérieure
            strRequeteSelect = "SELECT EFF_NUM, EFF_ECHEANCE from EFFET Where ID_CLIENT = " & intIdClient & " AND EFF_NUM <> " & intIdEffet & " AND SOC_CODE = " & General.gintSocieteSelectionne & " AND DOC_CODE = " & intIdCompte & " AND EFF_MONTANT = " & txtMontant.getMontant()

            ' The read-back uses the same criteria as TestPresenceBaseEffet, without the REE_NUM
            ' filter, and orders by descending EFF_NUM so row 0 is the newest match.
            If chkEffetVue.Checked Then
                'Effet à vue ( echeance à null)
            Else
                strRequeteSelect += " AND EFF_ECHEANCE = " & FormaterDate(dtpEcheance.DateTime)
            End If
            strRequeteSelect += " ORDER BY EFF_NUM DESC;"

            objTableTemp = Nothing
            objTableTemp = RecupererDonneesBase(strRequeteSelect, ListeModule.ModulePortefeuille.BDD())
            If objTableTemp Is Nothing Then
                Return False
            Else
                If objTableTemp.Rows.Count = 0 Then
                    Return False
                Else
                    ' intIdEffet is set before MAJForcage is called, so MAJForcage runs with the
                    ' id of the effet just inserted.
                    intIdEffet = CInt(objTableTemp.Rows(0).Item("EFF_NUM"))
                    MAJForcage()
                End If
            End If
        Else
            Return False
        End If

        Return True

    End Function


#End Region

#End Region

End Class

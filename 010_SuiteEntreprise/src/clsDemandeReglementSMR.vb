' Holds one payment request (DRE) and moves it between the request form and the DEMANDE_REGLEMENT
' table. The form constructor copies only the values of controls painted couleurVerr. Ajouter
' inserts a row and then reads its DRE_NUM back into intIdDRE. Modifier rewrites the row named by
' intIdDRE, so the constructor, majID or Ajouter must set that number first. Compare checks for a
' duplicate against another instance in memory, and CompterDoublonsBase counts duplicates among
' stored rows. Ajouter and CompterDoublonsBase both overwrite the shared objTable with their query
' result.
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Public Class clsDemandeReglementSMR

    ''' <summary>
    ''' Number of the stored request (DRE_NUM). Modifier updates this row, while the read-back in
    ''' Ajouter and CompterDoublonsBase leave it out of their searches. Ajouter replaces it with the
    ''' number found after insertion.
    ''' </summary>
    Public intIdDRE As Integer
    Public intIdDest As Integer
    Public intIdBanque As Integer
    ''' <summary>
    ''' The value -1 means no account, and every query then writes or matches DOD_CODE 0 instead.
    ''' </summary>
    Public intIdCompte As Integer
    Public strCodeDest As String
    Public strRaisonSociale As String
    Public strAdresse1 As String
    Public strAdresse2 As String
    Public strCodePaysDest As String
    Public strEmail As String
    Public strIdentifiantDest As String
    Public strDomiciliation As String
    Public strNomBanque As String
    Public strCodeBic As String
    Public strCodePaysBanque As String
    ''' <summary>
    ''' The form constructor builds it as fixed-width blocks, and fills each unmodified block after
    ''' the first with spaces.
    ''' </summary>
    Public strIban As String
    Public strDevise As String
    ''' <summary>
    ''' Written into SQL without quotes, so it must already be a numeric literal the database
    ''' accepts. Compare uses this text, not dblMontant.
    ''' </summary>
    Public strMontant As String
    Public strReferenceDRE As String
    Public strMotif As String
    ''' <summary>
    ''' When False, the execution date is stored as NULL, left out of the duplicate queries and
    ''' ignored by Compare.
    ''' </summary>
    Public blnDateExecution As Boolean
    Public dtDateExecution As DateTime
    Public strCodeEco As String
    Public strCodePaysBDP As String
    Public dblMontant As Double
    Public blnDateExpiration As Boolean
    Public dtDateExpiration As DateTime
    Public blnPaiementImmediat As Boolean
    Public blnModificationPaiementAcceptee As Boolean
    ''' <summary>
    ''' strFiltre is written to DRE_REPERE only when this is True, and only by Ajouter; Modifier
    ''' never writes that column.
    ''' </summary>
    Public blnFiltre As Boolean
    Public strFiltre As String

    ''' <summary>
    ''' Replaced by each call of Ajouter and CompterDoublonsBase with that call's query result.
    ''' </summary>
    Public objTable As New DataTable

    ' Couleur des controles modifies, par rapport a une cession :
    Dim couleurVerr As Color = Color.Yellow
    Dim couleurFond As Color = System.Drawing.SystemColors.Window


    ''' <summary>
    ''' Constructeur par defaut
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Constructeur avec passage d'une instance en parametre
    ''' </summary>
    ''' <param name="frm"></param>
    Public Sub New(ByVal frm As FormDemandeDeReglement, ByVal pIdCompte As Integer, ByVal pIdDest As Integer, ByVal pIdBanque As Integer, ByVal pIdDRE As Integer)

        ' Identifiant de la DRE :
        intIdDRE = pIdDRE

        ' Code du destinataire :
        If frm.cbosCodeDest.BackColor = couleurVerr Then
            ' A control counts as entered only when painted couleurVerr. Otherwise the field keeps
            ' its default (Nothing or 0), and an id parameter is stored only together with its
            ' text.
            strCodeDest = frm.cbosCodeDest.Text
            intIdDest = pIdDest
        End If

        ' Raison sociale du destinataire :
        If frm.txtRaisonSociale.BackColor = couleurVerr Then
            strRaisonSociale = frm.txtRaisonSociale.Text
        End If

        ' Adresse du destinataire :
        If frm.txtAdresse1.BackColor = couleurVerr Then
            strAdresse1 = frm.txtAdresse1.Text
        End If

        ' Deuxieme ligne de l'adresse du destinataire :
        If frm.txtAdresse2.BackColor = couleurVerr Then
            strAdresse2 = frm.txtAdresse2.Text
        End If

        ' Code "pays" du destinataire :
        If frm.cboCodePays.BackColor = couleurVerr Then
            strCodePaysDest = frm.cboCodePays.SelectedValue
        End If

        ' Adresse e-mail du destinataire :
        If frm.txtMail.BackColor = couleurVerr Then
            strEmail = frm.txtMail.Text
        End If

        ' Numero "casac" du destinataire :
        If frm.txtReferenceDest.BackColor = couleurVerr Then
            strIdentifiantDest = frm.txtReferenceDest.Text
        End If


        ' Domiciliation / agence du compte
        If frm.cbosCompte.BackColor = couleurVerr Then
            strDomiciliation = frm.cbosCompte.Text
            intIdCompte = pIdCompte
        End If

        ' Nom de la banque
        If frm.txtNomBanque.BackColor = couleurVerr Then
            strNomBanque = frm.txtNomBanque.Text
            intIdBanque = pIdBanque
        End If

        ' Code BIC de la banque
        If frm.txtCodeBic.BackColor = couleurVerr Then
            strCodeBic = frm.txtCodeBic.Text
        End If

        ' Code "pays" de la banque
        If frm.cboCodePaysBanque.BackColor = couleurVerr Then
            strCodePaysBanque = frm.cboCodePaysBanque.SelectedValue
        End If

        ' IBAN
        strIban = frm.txtIban1.Text

        If frm.txtIban2.BackColor = couleurVerr Then
            strIban = strIban & frm.txtIban2.Text
        Else
            strIban = strIban & "  "
        End If

        If frm.txtIban3.BackColor = couleurVerr Then
            strIban = strIban & frm.txtIban3.Text
        Else
            strIban = strIban & "    "
        End If

        If frm.txtIban4.BackColor = couleurVerr Then
            strIban = strIban & frm.txtIban4.Text
        Else
            strIban = strIban & "    "
        End If

        If frm.txtIban5.BackColor = couleurVerr Then
            strIban = strIban & frm.txtIban5.Text
        Else
            strIban = strIban & "    "
        End If

        If frm.txtIban6.BackColor = couleurVerr Then
            strIban = strIban & frm.txtIban6.Text
        Else
            strIban = strIban & "    "
        End If

        If frm.txtIban7.BackColor = couleurVerr Then
            strIban = strIban & frm.txtIban7.Text
        Else
            strIban = strIban & "    "
        End If

        If frm.txtIban8.BackColor = couleurVerr Then
            strIban = strIban & frm.txtIban8.Text
        Else
            strIban = strIban & "    "
        End If

        If frm.txtIban9.BackColor = couleurVerr Then
            strIban = strIban & frm.txtIban9.Text
        Else
            strIban = strIban & "    "
        End If

        If frm.txtIban10.BackColor = couleurVerr Then
            strIban = strIban & frm.txtIban10.Text
        Else
            strIban = strIban & "    "
        End If


        ' Montant de la DRE
        If frm.txtMontant.getTextbox.BackColor = couleurVerr Then
            ' Both values come from the same amount control: the text goes into SQL, and the
            ' Double is kept in dblMontant.
            strMontant = frm.txtMontant.getMontant
            dblMontant = frm.txtMontant.getMontantBrutDouble
        End If

        ' Devise, toujours = EUR
        strDevise = "EUR"

        ' Reference de la DRE 
        If frm.txtReferencePaiement.BackColor = couleurVerr Then
            strReferenceDRE = frm.txtReferencePaiement.Text
        End If

        ' Motif du paiement
        If frm.txtMotif1.BackColor = couleurVerr Then
            strMotif = frm.txtMotif1.Text
        End If

        ' Case a cocher "date d'execution souhaitee"
        If frm.chkDateExecution.BackColor = couleurVerr Then
            blnDateExecution = frm.chkDateExecution.Checked
        End If
        ' Date d'execution lorsque "date d'execution souhaitee" est coche
        If frm.chkDateExecution.BackColor = couleurVerr Then
            blnDateExecution = frm.chkDateExecution.Checked
        End If
        If frm.chkDateExecution.BackColor = couleurVerr Then
            ' The picker's text is converted implicitly to DateTime. It is read whenever the
            ' checkbox is highlighted, whether or not the box is checked.
            dtDateExecution = frm.dtpDateExecution.Text
        End If

        ' Code "ECO"
        If frm.cboEco.BackColor = couleurVerr Then
            strCodeEco = frm.cboEco.SelectedValue
        Else
            strCodeEco = gstrCodeEco ' Si non modifie, il prend la valeur par defaut de la societe
        End If

        ' Code de motif Banque de France
        If frm.cboPaysBDF.BackColor = couleurVerr AndAlso frm.cboPaysBDF.Text <> "" AndAlso frm.cboPaysBDF.Text <> "0" Then
            ' A blank or "0" selection leaves strCodePaysBDP at Nothing, even when the control is
            ' highlighted.
            strCodePaysBDP = frm.cboPaysBDF.SelectedValue
        End If

    End Sub

    ''' <summary>
    ''' Identifiant permettant d'appeler les fonctions d'ajout / mise a jour / modif TimeStamp
    ''' </summary>
    ''' <param name="pIdCompte"></param>
    ''' <param name="pIdDest"></param>
    ''' <param name="pIdBanque"></param>
    ''' <param name="pIdDRE"></param>
    ''' <remarks></remarks>
    Public Sub majID(ByVal pIdCompte As Integer, ByVal pIdDest As Integer, ByVal pIdBanque As Integer, ByVal pIdDRE As Integer)

        ' These four fields drive the WHERE clauses of Modifier, CompterDoublonsBase and the
        ' read-back in Ajouter, and supply the id columns they write.
        intIdBanque = pIdBanque
        intIdDest = pIdDest
        intIdCompte = pIdCompte
        intIdDRE = pIdDRE

    End Sub

    ''' <summary>
    ''' Double les apostrophes d'une valeur texte inseree dans une requete
    ''' </summary>
    Private Function EchapperTexte(ByVal valeur As String) As String
        ' Nothing passes through unchanged. Once concatenated between quotes it becomes an empty
        ' string, so the column receives ''.
        If valeur Is Nothing Then
            Return Nothing
        End If
        ' Example: O'Neil becomes O''Neil, which SQL reads back as a single apostrophe.
        Return valeur.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Ajout a la base de donnees
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Ajouter() As Boolean

        Dim requete As String
        Dim requeteVerif As String

        ' The VALUES list must match the column list above one for one. Optional text columns
        ' become NULL when empty, and the other text columns are always quoted.
        requete = "INSERT INTO DEMANDE_REGLEMENT ( " &
                        "SOC_CODE, " &
                        "DOD_CODE, " &
                        "DEST_CODE, " &
                        "ID_DEST, " &
                        "DRE_RS, " &
                        "DRE_AD1, " &
                        "DRE_AD2, " &
                        "DRE_DEST_CODEPAYS, " &
                        "DRE_DEST_REF, " &
                        "DRE_DEST_MAIL, " &
                        "DRE_AGENCE, " &
                        "ID_BANQUE, " &
                        "DRE_BQE_NOM, " &
                        "DRE_BQE_CODEPAYS, " &
                        "DRE_BQE_BIC, " &
                        "DRE_REPERE, " &
                        "DRE_IBAN, " &
                        "DRE_MONTANT, " &
                        "DRE_DEVISE, " &
                        "DRE_REF_ID, " &
                        "DRE_RI, " &
                        "DRE_ECO, " &
                        "DRE_CODEPAYS_BDF, " &
                        "DRE_EXECUTION, " &
                        "DRE_EXPIRATION, " &
                        "PAIEMENT_IMMEDIAT, " &
                        "MODIF_MONTANT_ACCEPTEE " &
                        ") " &
                        "VALUES ( '" & gintSocieteSelectionne & "', '" & If(intIdCompte <> -1, intIdCompte, 0) & "', '" & EchapperTexte(strCodeDest) & "', '" _
                        & intIdDest & "', '" & EchapperTexte(strRaisonSociale) & "',"

        ' VB's string <> treats Nothing as equal to "", so an unset address and a blank one both
        ' give NULL.
        If strAdresse1 <> "" Then
            requete = requete & "'" & EchapperTexte(strAdresse1) & "', "
        Else
            requete = requete & "NULL, "
        End If

        If strAdresse2 <> "" Then
            requete = requete & "'" & EchapperTexte(strAdresse2) & "', "
        Else
            requete = requete & "NULL, "
        End If

        requete = requete & "'" & EchapperTexte(strCodePaysDest) & "', "

        If strIdentifiantDest <> "" Then
            requete = requete & "'" & EchapperTexte(strIdentifiantDest) & "', "
        Else
            requete = requete & "NULL, "
        End If

        If strEmail <> "" Then
            requete = requete & "'" & EchapperTexte(strEmail) & "', "
        Else
            requete = requete & "NULL, "
        End If

        requete = requete & "'" & EchapperTexte(strDomiciliation) & "', '" & intIdBanque & "', '" & EchapperTexte(strNomBanque) & "', '" & EchapperTexte(strCodePaysBanque) & "', '" & EchapperTexte(strCodeBic) & "', "

        If blnFiltre = True Then
            requete = requete & "'" & EchapperTexte(strFiltre) & "', "
        Else
            requete = requete & "NULL, "
        End If

        ' The amount goes in unquoted as a number. The currency is always written as EUR, whatever
        ' strDevise holds.
        requete = requete & "'" & EchapperTexte(strIban) & "', " & strMontant & ", 'EUR', '" & EchapperTexte(strReferenceDRE) & "', '" & EchapperTexte(strMotif) & "', "

        ' A code of "0" means none was chosen, so it is stored as NULL; Modifier applies the same
        ' rule.
        If strCodeEco <> "0" Then
            requete = requete & "'" & EchapperTexte(strCodeEco) & "', "
        Else
            requete = requete & "NULL, "
        End If

        If strCodePaysBDP <> "0" Then
            requete = requete & "'" & EchapperTexte(strCodePaysBDP) & "', "
        Else
            requete = requete & "NULL, "
        End If

        If blnDateExecution = True Then
            requete = requete & FormaterDate(dtDateExecution, False) & ", "
        Else
            requete = requete & "NULL, "
        End If

        If blnDateExpiration = True Then
            requete = requete & FormaterDate(dtDateExpiration, False) & ", "
        Else
            requete = requete & "NULL, "
        End If

        ' Flags are written as the bare literals True and False.
        If blnPaiementImmediat = True Then
            requete = requete & "True, "
        Else
            requete = requete & "False, "
        End If

        If blnModificationPaiementAcceptee = True Then
            requete = requete & "True)"
        Else
            requete = requete & "False)"
        End If

        ' A return of 0 from ExecuterRequete is treated as failure.
        If BaseDeDonnees.ExecuterRequete(requete, ModuleSEPAmailRUBIS.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        Else


            ' The insert returns no key, so the new DRE_NUM is searched for among rows with the
            ' same company, recipient, account, amount and, if set, execution date. Sorting by
            ' DRE_NUM DESC puts the highest matching number first, and that row is taken as the
            ' new one. The number intIdDRE held before insertion is excluded.
            requeteVerif = "SELECT DRE_NUM, DRE_EXECUTION from DEMANDE_REGLEMENT Where ID_DEST = " & intIdDest & " AND DRE_NUM <> " & intIdDRE & " AND SOC_CODE = " & gintSocieteSelectionne & " AND "
            If intIdCompte <> -1 Then
                requeteVerif = requeteVerif & "DOD_CODE = " & intIdCompte & " AND "
            Else
                requeteVerif = requeteVerif & "DOD_CODE = '0' AND "
            End If

            ' With no execution date the date condition is left out, so rows on any date match.
            If blnDateExecution = False Then
            Else
                requeteVerif = requeteVerif & " DRE_EXECUTION = " & FormaterDate(dtDateExecution, False) & " AND "
            End If
            requeteVerif = requeteVerif & "DRE_MONTANT = " & strMontant & " ORDER BY DRE_NUM DESC; "

            objTable = Nothing
            objTable = BaseDeDonnees.RecupererDonneesBase(requeteVerif, ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)
            If objTable Is Nothing Then
                Return False
            ElseIf objTable.Rows.Count = 0 Then
                Return False
            Else
                ' Storing DRE_NUM here makes a later Modifier target the inserted row. Returning
                ' False above means the row was inserted but its number could not be read back.
                intIdDRE = objTable.Rows(0)("DRE_NUM")
                Return True
            End If

        End If

    End Function

    ''' <summary>
    ''' Modifie l'enregistrement en base correspondant a intIdDRE.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Modifier() As Boolean

        Dim requete As String

        ' Every column except DRE_REPERE is rewritten from the current fields, using the same
        ' NULL, "0" and -1 rules as Ajouter.
        requete = "UPDATE DEMANDE_REGLEMENT SET SOC_CODE = '" & gintSocieteSelectionne & "', "

        If intIdCompte <> -1 Then
            requete = requete & "DOD_CODE = '" & intIdCompte & "', "
        Else
            requete = requete & "DOD_CODE = '0', "
        End If

        requete = requete & "DEST_CODE = '" & EchapperTexte(strCodeDest) & "', " _
                        & "ID_DEST= '" & intIdDest & "', " _
                        & "DRE_RS= '" & EchapperTexte(strRaisonSociale) & "', "

        If strAdresse1 <> "" Then
            requete = requete & "DRE_AD1= '" & EchapperTexte(strAdresse1) & "', "
        Else
            requete = requete & "DRE_AD1= NULL, "
        End If

        If strAdresse2 <> "" Then
            requete = requete & "DRE_AD2= '" & EchapperTexte(strAdresse2) & "', "
        Else
            requete = requete & "DRE_AD2= NULL, "
        End If

        requete = requete & "DRE_DEST_CODEPAYS= '" & EchapperTexte(strCodePaysDest) & "', "

        If strEmail <> "" Then
            requete = requete & "DRE_DEST_MAIL= '" & EchapperTexte(strEmail) & "', "
        Else
            requete = requete & "DRE_DEST_MAIL= NULL, "
        End If

        If strIdentifiantDest <> "" Then
            requete = requete & "DRE_DEST_REF= '" & EchapperTexte(strIdentifiantDest) & "', "
        Else
            requete = requete & "DRE_DEST_REF= NULL, "
        End If

        If strCodeEco <> "0" Then
            requete = requete & "DRE_ECO ='" & EchapperTexte(strCodeEco) & "', "
        Else
            requete = requete & "DRE_ECO = NULL, "
        End If

        If strCodePaysBDP <> "0" Then
            requete = requete & "DRE_CODEPAYS_BDF= '" & EchapperTexte(strCodePaysBDP) & "', "
        Else
            requete = requete & "DRE_CODEPAYS_BDF= NULL, "
        End If

        requete = requete & "DRE_AGENCE= '" & EchapperTexte(strDomiciliation) & "', " _
                        & "ID_BANQUE = '" & intIdBanque & "', " _
                        & "DRE_BQE_NOM = '" & EchapperTexte(strNomBanque) & "', " _
                        & "DRE_BQE_CODEPAYS= '" & EchapperTexte(strCodePaysBanque) & "', " _
                        & "DRE_BQE_BIC= '" & EchapperTexte(strCodeBic) & "', " _
                        & "DRE_IBAN= '" & EchapperTexte(strIban) & "', " _
                        & "DRE_MONTANT= " & strMontant & ", " _
                        & "DRE_DEVISE = 'EUR', " _
                        & "DRE_REF_ID= '" & EchapperTexte(strReferenceDRE) & "', " _
                        & "DRE_RI= '" & EchapperTexte(strMotif) & "', "

        If blnDateExecution = True Then
            requete = requete & "DRE_EXECUTION= " & FormaterDate(dtDateExecution, False) & ", "
        Else
            requete = requete & "DRE_EXECUTION=NULL, "
        End If

        If blnDateExpiration = True Then
            requete = requete & "DRE_EXPIRATION= " & FormaterDate(dtDateExpiration, False) & ", "
        Else
            requete = requete & "DRE_EXPIRATION=NULL, "
        End If

        If blnPaiementImmediat = True Then
            requete = requete & "PAIEMENT_IMMEDIAT=True, "
        Else
            requete = requete & "PAIEMENT_IMMEDIAT=False, "
        End If

        If blnModificationPaiementAcceptee = True Then
            requete = requete & "MODIF_MONTANT_ACCEPTEE=True "
        Else
            requete = requete & "MODIF_MONTANT_ACCEPTEE=False "
        End If

        ' Only the row whose DRE_NUM equals intIdDRE is changed.
        requete = requete & "WHERE DRE_NUM=" & intIdDRE & ";"

        ' As in Ajouter, a return of 0 from ExecuterRequete means failure, and any other value
        ' means success.
        If BaseDeDonnees.ExecuterRequete(requete, ModuleSEPAmailRUBIS.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        Else
            Return True
        End If

    End Function


    ''' <summary>
    ''' Compare l'instance avec une autre et retourne un boolean
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Compare(ByVal objet2 As clsDemandeReglementSMR) As Boolean

        'Suppression volonaire de la comparaison de la date d'expiration car la date est apres excution souhaitee + 1 an. (et provoque ainsi une doublon sans raison apparente a l'utilisateur)
        If strCodeDest <> objet2.strCodeDest _
            OrElse strRaisonSociale <> objet2.strRaisonSociale _
            OrElse strAdresse1 <> objet2.strAdresse1 _
            OrElse strAdresse2 <> objet2.strAdresse2 _
            OrElse strCodePaysDest <> objet2.strCodePaysDest _
            OrElse strEmail <> objet2.strEmail _
            OrElse strIdentifiantDest <> objet2.strIdentifiantDest _
            OrElse strDomiciliation <> objet2.strDomiciliation _
            OrElse strNomBanque <> objet2.strNomBanque _
            OrElse strCodeBic <> objet2.strCodeBic _
            OrElse strCodePaysBanque <> objet2.strCodePaysBanque _
            OrElse strIban <> objet2.strIban _
            OrElse strDevise <> objet2.strDevise _
            OrElse strMontant <> objet2.strMontant _
            OrElse strReferenceDRE <> objet2.strReferenceDRE _
            OrElse strMotif <> objet2.strMotif _
            OrElse blnDateExecution <> objet2.blnDateExecution _
            OrElse (blnDateExecution = True AndAlso dtDateExecution <> objet2.dtDateExecution) _
            OrElse strCodeEco <> objet2.strCodeEco _
            OrElse strCodePaysBDP <> objet2.strCodePaysBDP Then
            ' Any differing field makes the two requests distinct. The execution date counts only
            ' when this instance has one, so two requests without a date compare equal even if
            ' their dtDateExecution values differ. The ids, expiration, immediate-payment,
            ' amount-change and filter fields are never compared.
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Retourne le nombre de doublons
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CompterDoublonsBase() As Integer

        Dim requete As String
        ' -1 signals a failed query, as distinct from 0 duplicates.
        CompterDoublonsBase = -1

        ' Uses the same criteria as the read-back in Ajouter, plus REDRE_NUM IS NULL, so rows with
        ' a REDRE_NUM are never counted. The request's own row is excluded through intIdDRE.
        requete = "SELECT DRE_NUM from DEMANDE_REGLEMENT Where ID_DEST = " & intIdDest & " AND DRE_NUM <> " & intIdDRE & " AND SOC_CODE = " & gintSocieteSelectionne & " AND DOD_CODE = " & If(intIdCompte <> -1, intIdCompte, 0) & " AND DRE_MONTANT = " & strMontant & " AND REDRE_NUM IS NULL "

        ' Without an execution date any date matches. Example: two 100.00 requests to the same
        ' recipient and account on different dates count as duplicates.
        If blnDateExecution = False Then
        Else
            requete = requete & " AND DRE_EXECUTION = " & FormaterDate(dtDateExecution, False)
        End If
        requete = requete & ";"

        objTable = Nothing
        objTable = BaseDeDonnees.RecupererDonneesBase(requete, ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTable Is Nothing Then
            Return -1
        Else
            ' Returns the number of matching rows, which is 0 when none match.
            Return objTable.Rows.Count
        End If

    End Function

End Class

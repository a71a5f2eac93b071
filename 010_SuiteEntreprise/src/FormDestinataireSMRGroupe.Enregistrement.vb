Imports TurboDLL
Imports System.Data.SqlClient

Partial Public Class FormDestinataireSMRGroupe
  Inherits DevExpress.XtraEditors.XtraForm


  ''' <summary>
  ''' Ajouter un destinataire
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function Ajouterdestinataire() As Boolean

    ' Empty optional fields become SQL NULL rather than ''. The code and mail double their
    ' apostrophes here; the other text boxes already hold the doubled form that Enregistrer swaps
    ' in before calling.
    Dim strRequeteSQL As String = "INSERT INTO destinataire ( DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CODEPAYS, DEST_REF, DEST_MAIL ) " _
                                    & "VALUES ( '" & cbosCodeDest.Text.Replace("'", "''") & "', '" & txtRaisonSociale.Text & "', "

    If txtAdresse1.Text <> "" Then
      strRequeteSQL &= "'" & txtAdresse1.Text & "', "
    Else
      strRequeteSQL &= "NULL, "
    End If

    If txtAdresse2.Text <> "" Then
      strRequeteSQL &= "'" & txtAdresse2.Text & "', "
    Else
      strRequeteSQL &= "NULL, "
    End If

    strRequeteSQL &= "'" & TransformeCStr(Me.cboCodePays.SelectedValue, False, True) & "', "

    If txtIdentification.Text <> "" Then
      strRequeteSQL &= "'" & txtIdentification.Text & "', "
    Else
      strRequeteSQL &= "NULL, "
    End If

    If txtMail.Text <> "" Then
      strRequeteSQL &= "'" & txtMail.Text.Replace("'", "''") & "' "
    Else
      strRequeteSQL &= "NULL "
    End If

    strRequeteSQL &= ");"

    ' A return of 0 from ExecuterRequete counts as failure, and the read-back below is skipped.
    If BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
      Return False
    End If

    ' Reads the key back by code, highest ID_DEST first. Rows(0) is the largest ID carrying this
    ' code, and that value becomes intIdDest.
    Dim strRequete As String = "SELECT ID_DEST from destinataire WHERE DEST_CODE = '" & Me.cbosCodeDest.Text.Replace("'", "''") & "' ORDER BY ID_DEST DESC;"

    objTableTemp = Nothing

    objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

    If objTableTemp Is Nothing Then Return False

    If objTableTemp.Rows.Count = 0 Then Return False

    ' From here intIdDest is the key used by AjouterSocieteDest, AjouterCompte, EnregistrerGroupes
    ' and both MAJ* updates.
    intIdDest = CInt(objTableTemp.Rows(0).Item("ID_DEST"))

    ' A new recipient is always linked to the selected company here. Enregistrer may call
    ' AjouterSocieteDest again when blnAjouterDestASocieteSelectionnee is set.
    If AjouterSocieteDest() = False Then
      Return False
    End If

    Return True

  End Function

  ''' <summary>
  ''' Links intIdDest to the company number in General.gintSocieteSelectionne, so intIdDest must
  ''' already hold the recipient's key. Both values are written as quoted strings.
  ''' </summary>
  Private Function AjouterSocieteDest() As Boolean
    Dim strRequeteSQL As String = "INSERT INTO SOCIETE_destinataire ( SOC_CODE, ID_DEST ) " _
                                    & "VALUES ( '" & General.gintSocieteSelectionne.ToString() & "', '" & intIdDest.ToString & "');"

    If BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
      Return False
    End If

    Return True
  End Function

  ''' <summary>
  ''' Modifier un destinataire
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function Modifierdestinataire() As Boolean

    Dim strRequeteSQL As String

    ' Writes the same columns as the insert, setting empty optional fields to NULL. The row is
    ' chosen only by intIdDest, so that field must hold the edited recipient.
    strRequeteSQL = "UPDATE destinataire " _
                        & "SET DEST_CODE='" & Me.cbosCodeDest.Text.Replace("'", "''") & "', " _
                        & "DEST_RS='" & txtRaisonSociale.Text & "', "

    If txtAdresse1.Text <> "" Then
      strRequeteSQL &= "DEST_AD1= '" & txtAdresse1.Text & "', "
    Else
      strRequeteSQL &= "DEST_AD1= NULL, "
    End If

    If txtAdresse2.Text <> "" Then
      strRequeteSQL &= "DEST_AD2= '" & txtAdresse2.Text & "', "
    Else
      strRequeteSQL &= "DEST_AD2= NULL, "
    End If

    strRequeteSQL &= "DEST_CODEPAYS='" & TransformeCStr(Me.cboCodePays.SelectedValue, False, True) & "', "

    If txtIdentification.Text <> "" Then
      strRequeteSQL &= "DEST_REF= '" & txtIdentification.Text & "', "
    Else
      strRequeteSQL &= "DEST_REF= NULL, "
    End If

    If txtMail.Text <> "" Then
      strRequeteSQL &= "DEST_MAIL= '" & txtMail.Text.Replace("'", "''") & "' "
    Else
      strRequeteSQL &= "DEST_MAIL= NULL "
    End If

    strRequeteSQL &= "WHERE ID_DEST=" & intIdDest & ";"

    If BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
      Return False
    End If

    Return True

  End Function

  ''' <summary>
  ''' Ajouter une domicialiation associée à un destinataire
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function AjouterCompte() As Boolean

    Dim strRequeteSQL As String
    Dim strRequete As String

    ' The IBAN comes from ten boxes, with the first padded to its MaxLength (see RecupererIban).
    Dim strIban As String = RecupererIban()
    'QXBAN
    Dim strQxban As String = RecupererQxban()

    ' A QXBAN that is empty or exactly two characters long is stored as an empty string instead.
    If TurboDLL.General.IsEmpty(strQxban, True) OrElse strQxban.Length = 2 Then
      strQxban = String.Empty
    End If

    ' Needs both intIdDest and intIdBanque, so the bank and recipient steps must already have run.
    ' ID_BANQUE is written unquoted.
    strRequeteSQL = "INSERT INTO DOMICILIATION_destinataire ( ID_DEST, DOD_IBAN, DOD_QXBAN, ID_BANQUE, DOD_AGENCE ) " _
    & "VALUES ( '" & intIdDest & "', " _
    & "'" & strIban.Replace("'", "''") & "', " _
    & "'" & strQxban.Replace("'", "''") & "', " _
    & intIdBanque & ", '" & Me.cbosCompte.Text.Replace("'", "''") & "') ;"

    If BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
      Return False
    End If

    ' Reads the new domiciliation key back by agency text and recipient, highest DOD_CODE first,
    ' into intIdCompte. The group steps then use it.
    strRequete = "SELECT DOD_CODE from DOMICILIATION_destinataire WHERE DOD_AGENCE = '" & Me.cbosCompte.Text.Replace("'", "''") & "' AND ID_DEST = " & intIdDest & " ORDER BY DOD_CODE DESC;"
    objTableTemp = Nothing
    objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)
    If objTableTemp Is Nothing Then Return False

    If objTableTemp.Rows.Count = 0 Then Return False

    intIdCompte = CInt(objTableTemp.Rows(0).Item("DOD_CODE"))

    Return True

  End Function

  ''' <summary>
  ''' Modifier la domiciliation d'un destinataire
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function ModifierCompte() As Boolean

    Dim strRequeteSQL As String
    Dim strIban2 As String
    Dim strIban As String = RecupererIban()
    Dim strQxban As String = RecupererQxban()

    strIban2 = Me.txtCodeBic.Text
    strRequeteSQL = ""
    If TurboDLL.General.IsEmpty(strQxban, True) OrElse strQxban.Length = 2 Then
      strQxban = String.Empty
    End If

    ' Unlike the QXBAN, an empty or two-character IBAN is written as a single space, not an empty
    ' string.
    If TurboDLL.General.IsEmpty(strIban, True) OrElse strIban.Length = 2 Then
      strIban = " "
    End If

    ' Targets only the row that matches both intIdDest and intIdCompte, and repoints it to the
    ' current intIdBanque.
    strRequeteSQL = "UPDATE DOMICILIATION_destinataire " _
                    & "SET DOD_IBAN='" & strIban.Replace("'", "''") & "', " _
                    & "DOD_QXBAN='" & strQxban.Replace("'", "''") & "', " _
                    & "ID_BANQUE=" & intIdBanque & ", " _
                    & "DOD_AGENCE='" & Me.cbosCompte.Text.Replace("'", "''") & "' " _
                    & "WHERE ID_DEST=" & intIdDest & " AND DOD_CODE=" & intIdCompte & ";"


    If BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
      Return False
    End If

    Return True

  End Function


  ''' <summary>
  ''' Ajouter une banque
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function AjouterBanque() As Boolean

    Dim strRequeteSQL As String
    Dim strRequete As String

    ' The bank key is generated by the database; only country, name and BIC are supplied.
    strRequeteSQL = "INSERT INTO BANQUE ( BQE_CODEPAYS, BQE_NOM, BQE_BIC ) " _
                        & "VALUES ( '" & TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) & "', '" _
                        & Me.txtNomBanque.Text.Replace("'", "''") & "', '" & Me.txtCodeBic.Text.Replace("'", "''") & "' );"

    If BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
      Return False
    End If

    ' The new bank is found again by name, highest ID_BANQUE first. An older bank with the same
    ' name has a lower ID, so Rows(0) is the newest.
    strRequete = "SELECT ID_BANQUE from BANQUE WHERE BQE_NOM = '" & Me.txtNomBanque.Text.Replace("'", "''") & "' ORDER BY ID_BANQUE DESC;"

    objTableTemp = Nothing

    objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

    If objTableTemp Is Nothing Then Return False

    If objTableTemp.Rows.Count = 0 Then Return False

    ' AjouterCompte, called later in Enregistrer, writes this value as ID_BANQUE.
    intIdBanque = CInt(objTableTemp.Rows(0).Item("ID_BANQUE"))

    Return True

  End Function

  ''' <summary>
  ''' Modifier la banque d'un destinataire
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function ModifierBanque() As Boolean

    Dim strRequeteSQL As String

    ' Updates the bank row whose key is in intIdBanque. Every recipient pointing at that bank sees
    ' the change.
    strRequeteSQL = "UPDATE BANQUE " _
                        & "SET BQE_CODEPAYS='" & TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) & "', " _
                        & "BQE_NOM='" & Me.txtNomBanque.Text.Replace("'", "''") & "', " _
                        & "BQE_BIC='" & Me.txtCodeBic.Text.Replace("'", "''") & "' " _
                        & "WHERE ID_BANQUE=" & intIdBanque.ToString & ";"

    If BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
      Return False
    End If

    Return True

  End Function

  ''' <summary>
  ''' Ajout ou modification du groupe
  ''' </summary>
  Private Function EnregistrerGroupes() As Boolean
    Dim strRequeteSQL As String
    Dim drRTypes() As DataRow = Nothing
    Dim strTopReglementAuto, strMotifr1 As String

    ' The deletions and the insert are written together at the end, so a group line that cannot
    ' be written leaves the stored one as it was.
    Dim lstRequetes As New List(Of String)
    ' Removes this account's existing line for the group, so the insert below replaces it instead
    ' of adding a second one.
    strRequeteSQL = "DELETE * FROM REPERE_DESTINATAIRE WHERE DOD_CODE = " & intIdCompte.ToString & " AND DEST_REPERE = '" & strGroupe & "';"
    lstRequetes.Add(strRequeteSQL)

    ' Also clears any line for the same group stored with ID_DEST -100.
    strRequeteSQL = "DELETE * FROM REPERE_DESTINATAIRE WHERE ID_DEST = -100 AND DEST_REPERE = '" & strGroupe & "';"
    lstRequetes.Add(strRequeteSQL)

    drRTypes = Nothing

    strTopReglementAuto = String.Empty
    strMotifr1 = ""

    Dim strTermeR1 As String
    strTermeR1 = "INSERT INTO REPERE_DESTINATAIRE ( ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_DEVISE, DEST_REF_ID, DEST_RI, DEST_TOP_DATE, MODIF_MONTANT_ACCEPTEE, PAIEMENT_IMMEDIAT,NB_JOURS_AVANT_EXPIRATION,PREFERENCE_IMMEDIATE"
    ' The currency is fixed to 'EUR'. The amount comes unquoted from txtMontant.getMontant(), and
    ' the group reference goes into DEST_REF_ID.
    strRequeteSQL = strTermeR1 & ") VALUES ( '" & intIdDest & "', '" & intIdCompte & "', '" & strGroupe & "', " & txtMontant.getMontant() & ", 'EUR', '" & txtReferenceGroupe.Text & "', "


    'MOTIF r1
    If txtMotif1.Text <> "" Then
      strRequeteSQL &= "'" & txtMotif1.Text & "', "
    Else
      strRequeteSQL &= "NULL, "
    End If

    'DATE r1
    If txtDernierDemReg.Text <> "" Then
      ' The last-request date goes in through FormaterDate. An empty box gives NULL.
      strRequeteSQL &= FormaterDate(CDate(txtDernierDemReg.EditValue), False) & ", "
    Else
      strRequeteSQL &= "NULL, "
    End If

    ' Booleans go in as True/False text. PAIEMENT_IMMEDIAT and PREFERENCE_IMMEDIATE both take
    ' chkPaiementImmediat.
    strRequeteSQL &= chkModificationPaiementAcceptee.Checked.ToString() & ", " & chkPaiementImmediat.Checked.ToString & ", " & NombreJoursExpiration() & ", " & chkPaiementImmediat.Checked.ToString()

    strRequeteSQL &= ");"


    lstRequetes.Add(strRequeteSQL)

    ' A negative result from ExecuterTransaction is failure. Any other value, including 0, counts
    ' as success.
    Return BaseDeDonnees.ExecuterTransaction(lstRequetes, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD()) >= 0

  End Function

  ''' <summary>
  ''' The Test* checks run first, and a result of 3 (or 0 for the automatic direct-debit check)
  ''' aborts before any write. Otherwise 1 means modify and 2 means add. Writes follow in
  ''' key-dependency order: bank, recipient, company link, account, group. Any failed write shows
  ''' message 8124 and stops, leaving earlier writes in place.
  ''' </summary>
  Private Function Enregistrer() As Boolean
    Dim blnModifOK As Boolean = True
    Dim lngIdCompte, lngIdDest As Integer
    Dim intRetourBanque, intRetourDest, intRetourCompte, intRetourGroupe, intRetourPrelAuto As Integer

    Dim intIdBanqueInitial As Integer
    ' Keys are saved at entry so an aborted check can put them back. The bank abort restores only
    ' intIdBanque; recipient and account aborts restore all three keys; group and
    ' automatic-payment aborts restore intIdCompte and intIdDest.
    lngIdCompte = intIdCompte
    lngIdDest = intIdDest
    intIdBanqueInitial = intIdBanque
    blnPoserQuestion = True

    intRetourBanque = TestEnregistrerBanque()
    If intRetourBanque = 3 Then
      intIdBanque = intIdBanqueInitial
      Return False
    End If
    intRetourDest = TestEnregistrerdestinataire()
    If intRetourDest = 3 Then
      intIdCompte = lngIdCompte
      intIdDest = lngIdDest
      intIdBanque = intIdBanqueInitial
      Return False
    End If
    intRetourCompte = TestEnregistrerCompte()
    If intRetourCompte = 3 Then
      intIdCompte = lngIdCompte
      intIdDest = lngIdDest
      intIdBanque = intIdBanqueInitial
      Return False
    End If

    intRetourGroupe = TestEnregistrerGroupes()
    If intRetourGroupe = 3 Then
      intIdCompte = lngIdCompte
      intIdDest = lngIdDest
      Return False
    End If

    intRetourPrelAuto = TestEnregistrerPrelevementAuto()
    If intRetourPrelAuto = 0 Then
      intIdCompte = lngIdCompte
      intIdDest = lngIdDest
      Return False
    End If
    ' The typed texts are saved, then each box is set to its strDoubleApostrophe value while the
    ' SQL is built. The array order must match RestaurerTextesSaisis.
    Dim strTextesSaisis() As String = {txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtIdentification.Text, txtReferenceGroupe.Text, txtMotif1.Text}
    txtRaisonSociale.Text = txtRaisonSociale.strDoubleApostrophe
    txtAdresse1.Text = txtAdresse1.strDoubleApostrophe
    txtAdresse2.Text = txtAdresse2.strDoubleApostrophe
    txtIdentification.Text = txtIdentification.strDoubleApostrophe
    txtReferenceGroupe.Text = txtReferenceGroupe.strDoubleApostrophe
    txtMotif1.Text = txtMotif1.strDoubleApostrophe

    ' With a result other than 1 or 2, blnModifOK stays True and the bank step is skipped. The
    ' same holds for the recipient and account steps below.
    If intRetourBanque = 1 Then
      blnModifOK = ModifierBanque()
    ElseIf intRetourBanque = 2 Then
      blnModifOK = AjouterBanque()
    End If

    If blnModifOK = False Then
      RestaurerTextesSaisis(strTextesSaisis)
      Alerte1.AlerteAfficherMessage(8124, "", "", "")
      Return False
    End If

    If intRetourDest = 1 Then
      blnModifOK = Modifierdestinataire()
    ElseIf intRetourDest = 2 Then
      blnModifOK = Ajouterdestinataire()
    End If

    If blnModifOK = False Then
      RestaurerTextesSaisis(strTextesSaisis)
      Alerte1.AlerteAfficherMessage(8124, "", "", "")
      Return False
    End If

    ' Adds a second company link when the flag asks for it, even for an existing recipient.
    If blnAjouterDestASocieteSelectionnee Then
      blnModifOK = AjouterSocieteDest()
    End If

    If blnModifOK = False Then
      RestaurerTextesSaisis(strTextesSaisis)
      Alerte1.AlerteAfficherMessage(8124, "", "", "")
      Return False
    End If

    If intRetourCompte = 1 Then
      blnModifOK = ModifierCompte()
    ElseIf intRetourCompte = 2 Then
      blnModifOK = AjouterCompte()
    End If

    If blnModifOK = False Then
      RestaurerTextesSaisis(strTextesSaisis)
      Alerte1.AlerteAfficherMessage(8124, "", "", "")
      Return False
    End If

    If blnModifOK = False Then
      Alerte1.AlerteAfficherMessage(8124, "", "", "")
      Return False
    End If

    'GROUPES
    'Enregistrement du type r1
    If intRetourGroupe = 1 Then
      blnModifOK = EnregistrerGroupes()
    End If
    ' The original texts are restored once the group write has run, whether or not it succeeded.
    ' The later updates do not read these boxes.
    RestaurerTextesSaisis(strTextesSaisis)

    If blnModifOK = False Then
      Alerte1.AlerteAfficherMessage(8124, "", "", "")
      Return False
    End If

    'Bug 4891 : [NG] Appliquer le réglement auto à toutes les lignes à la création
    blnModifOK = MAJDemandeReglementAuto()
    ' The automatic settlement update and the miscellaneous settings update run even when no group
    ' line was rewritten. They use their own message codes.
    If blnModifOK = False Then
      Alerte1.AlerteAfficherMessage(89785, "", "", "")
      Return False
    End If

    ' Anything other than "OK" is exception text, which is passed to the alert as a message
    ' parameter.
    Dim strResultat As String = MAJParametresDivers()
    If strResultat <> "OK" Then
      Alerte1.AlerteAfficherMessage(89786, strResultat, "", "")
      Return False
    End If

    Return blnModifOK
  End Function

  ''' <summary>
  ''' Indices 0 to 5 follow the array built in Enregistrer: company name, address 1, address 2,
  ''' identification, group reference, reason.
  ''' </summary>
  Private Sub RestaurerTextesSaisis(ByVal strTextes() As String)
    txtRaisonSociale.Text = strTextes(0)
    txtAdresse1.Text = strTextes(1)
    txtAdresse2.Text = strTextes(2)
    txtIdentification.Text = strTextes(3)
    txtReferenceGroupe.Text = strTextes(4)
    txtMotif1.Text = strTextes(5)
  End Sub

  ''' <summary>The expiry days as the insert and the update write them: NULL unless the box is checked with a number.</summary>
  Private Function NombreJoursExpiration() As String
    Dim strNombreExp As String = "NULL"
    Dim intNombreExp As Integer
    ' With the box checked, " 30 " gives "30". An empty text, exactly "-1", non-numeric text or an
    ' unchecked box each give "NULL".
    If chkExpiration.Checked AndAlso Not TurboDLL.General.IsEmpty(txtNombreJoursExpiration.Text, True) AndAlso txtNombreJoursExpiration.Text <> "-1" _
       AndAlso Integer.TryParse(txtNombreJoursExpiration.Text.Trim(), intNombreExp) Then
      strNombreExp = intNombreExp.ToString()
    End If
    Return strNombreExp
  End Function

  Private Function MAJParametresDivers() As String

    Try
      Dim strMAJ As New System.Text.StringBuilder()
      With strMAJ
        ' Rewrites the same four settings that EnregistrerGroupes inserted, so they are also set
        ' when the group step was skipped.
        .Append("UPDATE REPERE_DESTINATAIRE SET ")
        .Append("MODIF_MONTANT_ACCEPTEE = ").Append(chkModificationPaiementAcceptee.Checked.ToString).Append(",")
        .Append("PAIEMENT_IMMEDIAT = ").Append(chkPaiementImmediat.Checked.ToString()).Append(",")
        .Append("NB_JOURS_AVANT_EXPIRATION = ").Append(NombreJoursExpiration()).Append(",")
        .Append("PREFERENCE_IMMEDIATE = ").Append(chkPaiementImmediat.Checked.ToString())
        .Append(" WHERE ID_DEST = " & intIdDest)
        .Append(" AND DEST_REPERE = '" & strGroupe & "'")
        .Append(" AND DOD_CODE = " & intIdCompte)
      End With

      ' The ExecuterRequete return value is not checked. Only an exception changes the result.
      BaseDeDonnees.ExecuterRequete(strMAJ.ToString(), AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing)

      ' "OK" is the success marker that Enregistrer tests against.
      Return "OK"
    Catch ex As Exception
      Return ex.Message & ex.StackTrace
    End Try

  End Function


  Private Function MAJDemandeReglementAuto() As Boolean

    Dim strRetour As Boolean

    ' Without automatic settlement, only DEST_AUTO is cleared. The periodicity and date columns
    ' keep their stored values, and the function returns True whatever the update did.
    If blnReglementAuto = False Then
      ' This assigns the form-level strRequeteSQL, which the code below also uses, not a local
      ' variable.
      Me.strRequeteSQL = "UPDATE REPERE_DESTINATAIRE SET DEST_AUTO = 0 WHERE ID_DEST = " & intIdDest & " AND DEST_REPERE = '" & strGroupe & "' AND DOD_CODE = " & intIdCompte

      BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing)

      Return True
    End If

    Try

      Dim dtPremierDem As Date


      ' In this branch blnReglementAuto is True, so DEST_AUTO is written as '-1'.
      strRequeteSQL = "UPDATE REPERE_DESTINATAIRE SET "
      If blnReglementAuto = False Then
        strRequeteSQL &= "DEST_AUTO = '0',"
      Else
        strRequeteSQL &= "DEST_AUTO = '-1',"
      End If


      strRequeteSQL &= "DEST_PERIODICITE = " & TransformeCStr(Me.txtnumPeriodicite.EditValue, False, True) & ", "

      dtPremierDem = Me.dtpPremierDem.DateTime

      strRequeteSQL &= "DEST_PREMIER_DRE = " & FormaterDate(CDate(Me.dtpPremierDem.EditValue), False) & ", "

      ' When the total-count option is not chosen, DEST_NB_DRE is 0. When the last-date option is
      ' not chosen, DEST_FIN_DRE is NULL.
      If Me.radDureeNbTotalDemReg.CheckState = CheckState.Checked Then
        strRequeteSQL &= "DEST_NB_DRE = " & TransformeCStr(Me.txtnumNbPrel.EditValue, False, True) & ", "
      Else
        strRequeteSQL &= "DEST_NB_DRE = 0, "
      End If

      If Me.radDureeDernierDemReg.CheckState = CheckState.Checked Then
        strRequeteSQL &= "DEST_FIN_DRE = " & FormaterDate(CDate(Me.dtpDernierPrel.EditValue), False) & ", "
      Else
        strRequeteSQL &= "DEST_FIN_DRE = NULL, "
      End If

      'Enlever les 2 derniers caracteres ", "
      strRequeteSQL = strRequeteSQL.Substring(0, strRequeteSQL.Length - 2)

      ' The WHERE clause is appended after the trailing ", " has been cut. Every SET clause ends
      ' with ", ", so "DEST_FIN_DRE = NULL, " becomes "DEST_FIN_DRE = NULL". The row is identified
      ' by recipient, group and account.
      strRequeteSQL &= " WHERE ID_DEST = " & intIdDest
      strRequeteSQL &= " AND DEST_REPERE = '" & strGroupe & "'"
      strRequeteSQL &= " AND DOD_CODE = " & intIdCompte

      BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing)

      strRetour = True

    Catch ex As Exception
      ' Any exception, for example a date box whose value CDate cannot convert, gives False.
      ' Enregistrer then shows message 89785.
      strRetour = False
    End Try

    Return strRetour

  End Function

  Private Sub AfficherPanelGroupeVide(ByVal blnAfficherAucunGroupePP As Boolean)

    lblGroupeVideDataGridAutreGroupe.Text = Traduire("Aucun groupe associé au compte.")
    lblGroupeVideDataGridAutreGroupe.TextAlign = ContentAlignment.MiddleCenter
    lblGroupeVideDataGridAutreGroupe.BackColor = Color.White
    lblGroupeVideDataGridAutreGroupe.Location = New Point(8, 27)
    ' The label is placed just under the grid header and is 20 pixels narrower than the grid. Its
    ' left/right anchor keeps it stretched when the grid is resized.
    lblGroupeVideDataGridAutreGroupe.Size = New Size(GridControlAutreGroupe.Width - 20, 20)
    lblGroupeVideDataGridAutreGroupe.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
    lblGroupeVideDataGridAutreGroupe.Show()

    ' The label is added to the grid's controls only once, so repeated calls do not duplicate it.
    If GridControlAutreGroupe.Controls.Contains(lblGroupeVideDataGridAutreGroupe) = False Then
      GridControlAutreGroupe.Controls.Add(lblGroupeVideDataGridAutreGroupe)
    End If

    ' The flag decides the final visibility after the unconditional Show above.
    If blnAfficherAucunGroupePP = True Then
      lblGroupeVideDataGridAutreGroupe.Show()
    Else
      lblGroupeVideDataGridAutreGroupe.Hide()
    End If


  End Sub

  Private Function RecupererIban() As String
    ' The first box is padded with spaces up to its MaxLength so the later boxes start at a fixed
    ' position. For example, with MaxLength 4 and "FR" typed, two spaces follow before txtIban2.
    ' With every box empty, the result is MaxLength spaces.
    Dim strIban As String = Me.txtIban1.Text & Space(Me.txtIban1.Properties.MaxLength - Me.txtIban1.Text.Length) & Me.txtIban2.Text & Me.txtIban3.Text & Me.txtIban4.Text & Me.txtIban5.Text & Me.txtIban6.Text & Me.txtIban7.Text & Me.txtIban8.Text & Me.txtIban9.Text & Me.txtIban10.Text

    Return strIban

  End Function

  Private Function RecupererQxban() As String

    ' The four QXBAN boxes are joined with no padding or separators, so the length varies with
    ' what was typed.
    Dim strQxban As String = Me.txtQXBANQX.Text & Me.txtQXBANCle.Text & Me.txtQXBANBIC.Text & Me.txtQXBANIdentifiantInterneBIC.Text

    Return strQxban

  End Function
End Class

' Saves the transfer form in three layers: the beneficiary, its bank account and then the transfer
' itself. Enregistrer first calls the three TestEnregistrer functions, which each return a code: 1
' means update, 2 means insert and 3 means abort. Only after that does it run the matching Ajouter
' or Modifier helpers in that order. Each insert reads back the new row's id by taking the newest
' matching row. Later SQL is built from intIdBenef, intIdCompte and intIdVir, so the order of
' steps matters. Every lookup overwrites the shared objTableTemp.
Imports TurboDLL
Imports TurboDLL.General
Imports System.Data.SqlClient
Imports SuiteEntreprise.General
Imports TurboDLL.QualaTro
Imports ControlUtil
Partial Public Class FormVirement
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIABLES GLOBALES"

#End Region

#Region "PROCEDURES"
    ''' <summary>
    ''' Copies the account columns of row intIndex of objTableBeneficiaire into the RIB fields.
    ''' intIndex must be a valid row index of that table. A DBNull column leaves the matching field
    ''' with its previous text.
    ''' </summary>
    Private Sub RemplirChampsCompte(Optional ByVal intIndex As Integer = -1)
        Dim drw As DataRow = objTableBeneficiaire.Rows(intIndex)

        Try
            ' If DOB_CODE cannot be read, alert 8104 is shown and the Sub exits before any field
            ' or blnMajRIB changes.
            intIdCompte = drw("DOB_CODE")
        Catch ex As Exception
            ' Erreur de transfert de données
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try

        If Not drw("DOB_CB") Is DBNull.Value Then
            txtnumRib1.Text = drw("DOB_CB")
        End If


        If Not drw("DOB_CG") Is DBNull.Value Then
            txtnumRib2.Text = drw("DOB_CG")
        End If


        If Not drw("DOB_COMPTE") Is DBNull.Value Then
            txtRib3.Text = drw("DOB_COMPTE")
        End If

        If Not drw("DOB_CLERIB") Is DBNull.Value Then
            txtnumRib4.Text = drw("DOB_CLERIB")
        End If

        ' The label, reference and amount are copied only when chkFiltre is checked.
        If chkFiltre.Checked Then
            If Not drw("BENEF_LIBELLE") Is DBNull.Value Then
                ' A field locked with F8, shown in couleurVerr, keeps the user's value and is not
                ' overwritten from the row.
                If Not txtLibelle.BackColor.Equals(couleurVerr) Then
                    txtLibelle.Text = drw("BENEF_LIBELLE")
                End If
            End If

            If Not drw("BENEF_REF") Is DBNull.Value Then
                If Not txtReference.BackColor.Equals(couleurVerr) Then
                    txtReference.Text = drw("BENEF_REF")
                End If
            End If

            If Not drw("BENEF_MONTANT") Is DBNull.Value Then
                If Not txtMontant.getTextbox.BackColor.Equals(couleurVerr) Then
                    ' The amount is formatted with the control's own integer length and decimal
                    ' count.
                    txtMontant.setMontantFormate(drw("BENEF_MONTANT"), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
                End If
            End If
        End If

        ' This is reached only after DOB_CODE was read successfully.
        blnMajRIB = True

    End Sub

    ''' <summary>
    ''' Looks for other unreversed transfers (REV_NUM IS NULL) with the same beneficiary, company,
    ''' account and amount, leaving out the current transfer intIdVir. The rows go into
    ''' objTableTemp. The function returns False only when the lookup returns Nothing. An empty
    ''' result still returns True, and TestEnregistrerVirement then checks the row count.
    ''' </summary>
    Private Function TestPresenceBaseVirement() As Boolean

        Dim strTempSql As String = "SELECT VIR_NUM from VIREMENT Where ID_BENEF = " & intIdBenef & " AND VIR_NUM <> " & intIdVir _
                                & " AND SOC_CODE = " & gintSocieteSelectionne _
                                & " AND DOB_CODE = " & intIdCompte _
                                & " AND VIR_MONTANT = " & txtMontant.getMontant() _
                                & " AND REV_NUM IS NULL And VIR_NUM <> " & intIdVir

        ' When the execution date is unchecked, no date condition is added, so transfers on any
        ' date match.
        If chkDateExecution.Checked = False Then
        Else
            strTempSql += " AND VIR_EXECUTION = " & FormaterDate(dtpDateExecution.DateTime, False)
        End If
        strTempSql += ";"

        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strTempSql, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Inserts the beneficiary from the form, then reads back its id by searching on the same code
    ''' with the highest ID_BENEF first. A failure at any step returns False. An insert that already
    ''' ran is not undone here.
    ''' </summary>
    Private Function AjouterBeneficiaire() As Boolean

        Dim strTmpSQL As String = "INSERT INTO BENEFICIAIRE ( BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, BENEF_CP, BENEF_VILLE, BENEF_TEL ) VALUES " _
                            & "( '" & ProtegerApostrophes(cbosCodeBenef.Text) & "', '" & ProtegerApostrophes(txtRaisonSociale.Text) & "', '" & ProtegerApostrophes(txtAdresse1.Text) _
                            & "', '" & ProtegerApostrophes(txtAdresse2.Text) & "', '" & ProtegerApostrophes(txtnumCodePostal.Text) & "', '" & ProtegerApostrophes(txtVille.Text) & "', '" _
                            & ProtegerApostrophes(txtnumTelephone.Text) & "' );"

        ' A zero result from ExecuterRequete is treated as failure, here and in every helper
        ' below.
        If ExecuterRequete(strTmpSQL, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        strTmpSQL = "SELECT ID_BENEF from BENEFICIAIRE WHERE BENEF_CODE = '" & ProtegerApostrophes(cbosCodeBenef.Text) & "' ORDER BY ID_BENEF DESC;"

        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strTmpSQL, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        ' Row 0 of the descending query is the most recently created beneficiary with this code.
        intIdBenef = objTableTemp.Rows(0)("ID_BENEF")

        ' A new beneficiary is always linked to the selected company before it counts as added.
        If AjouterSocieteBenef() = False Then
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' Links intIdBenef to gintSocieteSelectionne, so intIdBenef must already be set. Both values
    ''' are written as quoted text.
    ''' </summary>
    Private Function AjouterSocieteBenef() As Boolean

        Dim strTmpSQL As String = "INSERT INTO SOCIETE_BENEFICIAIRE ( SOC_CODE, ID_Benef ) VALUES ( '" & gintSocieteSelectionne _
                                & "', '" & intIdBenef & "');"


        If ExecuterRequete(strTmpSQL, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Overwrites all seven beneficiary columns of row intIdBenef with the form values. intIdBenef
    ''' must already point to the row chosen by TestEnregistrerBeneficiaire.
    ''' </summary>
    Private Function ModifierBeneficiaire() As Boolean

        Dim strTmpSQL As String = "UPDATE BENEFICIAIRE SET BENEF_CODE='" & ProtegerApostrophes(cbosCodeBenef.Text) _
                                & "', BENEF_RS='" & ProtegerApostrophes(txtRaisonSociale.Text) _
                                & "', BENEF_AD1='" & ProtegerApostrophes(txtAdresse1.Text) _
                                & "', BENEF_AD2='" & ProtegerApostrophes(txtAdresse2.Text) _
                                & "', BENEF_CP='" & ProtegerApostrophes(txtnumCodePostal.Text) _
                                & "', BENEF_VILLE='" & ProtegerApostrophes(txtVille.Text) _
                                & "', BENEF_TEL='" & ProtegerApostrophes(txtnumTelephone.Text) _
                                & "' WHERE ID_BENEF=" & intIdBenef & ";"

        If ExecuterRequete(strTmpSQL, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True

    End Function


    ''' <summary>
    ''' Inserts an account for intIdBenef, so it must run after the beneficiary step has set that
    ''' id. It then reads back the newest DOB_CODE for the same agency and beneficiary as
    ''' intIdCompte.
    ''' </summary>
    Private Function AjouterCompte() As Boolean

        Dim strTmpSQL As String = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( ID_BENEF, DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB, DOB_AGENCE ) VALUES " _
                                & "( '" & intIdBenef & "', '" & ProtegerApostrophes(txtnumRib1.Text) _
                                & "', '" & ProtegerApostrophes(txtnumRib2.Text) _
                                & "', '" & ProtegerApostrophes(txtRib3.Text) _
                                & "', '" & ProtegerApostrophes(txtnumRib4.Text) _
                                & "', '" & ProtegerApostrophes(cbosCompte.Text) & "' );"

        If ExecuterRequete(strTmpSQL, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        strTmpSQL = "SELECT DOB_CODE from DOMICILIATION_BENEFICIAIRE WHERE DOB_AGENCE = '" & ProtegerApostrophes(cbosCompte.Text) & "' AND ID_BENEF = " & intIdBenef & " ORDER BY DOB_CODE DESC;"

        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strTmpSQL, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        intIdCompte = objTableTemp.Rows(0)("DOB_CODE")

        Return True

    End Function

    ''' <summary>
    ''' The update matches on both intIdBenef and intIdCompte, so the account is changed only under
    ''' the current beneficiary.
    ''' </summary>
    Private Function ModifierCompte() As Boolean

        Dim strTmpSQL As String = "UPDATE DOMICILIATION_BENEFICIAIRE SET DOB_CB='" & ProtegerApostrophes(txtnumRib1.Text) _
                                & "', DOB_CG='" & ProtegerApostrophes(txtnumRib2.Text) _
                                & "', DOB_COMPTE='" & ProtegerApostrophes(txtRib3.Text) _
                                & "', DOB_CLERIB='" & ProtegerApostrophes(txtnumRib4.Text) _
                                & "', DOB_AGENCE='" & ProtegerApostrophes(cbosCompte.Text) _
                                & "' WHERE ID_BENEF=" & intIdBenef & " AND DOB_CODE=" & intIdCompte & ";"

        If ExecuterRequete(strTmpSQL, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True


    End Function


    ''' <summary>
    ''' The 21 column names and the values appended below must stay in the same order. VIR_MONNAIE
    ''' is always 'E' and the amount is written without quotes.
    ''' </summary>
    Private Function AjouterVirement() As Boolean

        Dim strTmpSQL As String = "INSERT INTO VIREMENT ( SOC_CODE, DOB_CODE, BENEF_CODE, ID_BENEF, VIR_MONTANT, VIR_MONNAIE, VIR_LIBELLE, VIR_REF, VIR_EXECUTION, VIR_RS, VIR_AD1, VIR_AD2, VIR_CP, VIR_VILLE, VIR_TEL, VIR_CB, VIR_CG, VIR_COMPTE, VIR_CLERIB, VIR_REPERE, VIR_AGENCE ) VALUES " _
                                & "( '" & gintSocieteSelectionne _
                                & "', '" & intIdCompte _
                                & "', '" & ProtegerApostrophes(cbosCodeBenef.Text) _
                                & "', '" & intIdBenef _
                                & "', " & txtMontant.getMontant() & ", 'E', '" & ProtegerApostrophes(txtLibelle.Text) _
                                & "', '" & ProtegerApostrophes(txtReference.Text) & "', "

        ' An unchecked execution date stores NULL.
        If chkDateExecution.Checked = True Then
            strTmpSQL += FormaterDate(dtpDateExecution.DateTime, False) & ", "
        Else
            strTmpSQL += "NULL, "
        End If

        strTmpSQL += "'" & ProtegerApostrophes(txtRaisonSociale.Text) _
                        & "', '" & ProtegerApostrophes(txtAdresse1.Text) _
                        & "', '" & ProtegerApostrophes(txtAdresse2.Text) _
                        & "', '" & ProtegerApostrophes(txtnumCodePostal.Text) _
                        & "', '" & ProtegerApostrophes(txtVille.Text) _
                        & "', '" & ProtegerApostrophes(txtnumTelephone.Text) _
                        & "', '" & ProtegerApostrophes(txtnumRib1.Text) _
                        & "', '" & ProtegerApostrophes(txtnumRib2.Text) _
                        & "', '" & ProtegerApostrophes(txtRib3.Text) _
                        & "', '" & ProtegerApostrophes(txtnumRib4.Text) & "', "

        ' VIR_REPERE gets the filter combo text only when the filter is checked, otherwise an
        ' empty string.
        If chkFiltre.Checked = True Then
            strTmpSQL += "'" & ProtegerApostrophes(cboFiltre.Text) & "', "
        Else
            strTmpSQL += "'', "
        End If

        strTmpSQL += "'" & ProtegerApostrophes(cbosCompte.Text) & "' );"

        If ExecuterRequete(strTmpSQL, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If


        ' This clause ends with AND. It is completed either by the date clause, which itself ends
        ' with AND, or directly by the VIR_MONTANT condition.
        strTmpSQL = "SELECT VIR_NUM, VIR_EXECUTION from VIREMENT Where ID_BENEF = " & intIdBenef & " AND VIR_NUM <> " & intIdVir _
            & " AND SOC_CODE = " & gintSocieteSelectionne _
            & " AND DOB_CODE = " & intIdCompte _
            & " AND "


        If chkDateExecution.Checked = False Then
        Else
            strTmpSQL += " VIR_EXECUTION = " & FormaterDate(dtpDateExecution.DateTime, False) & " AND "
        End If
        strTmpSQL += "VIR_MONTANT = " & txtMontant.getMontant() & " ORDER BY VIR_NUM DESC; "

        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strTmpSQL, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        ' The highest VIR_NUM among matching transfers becomes the id of the transfer just
        ' inserted.
        intIdVir = objTableTemp.Rows(0)("VIR_NUM")
        Return True

    End Function

    ''' <summary>
    ''' Rewrites every stored column of transfer intIdVir except VIR_REPERE, which keeps its value.
    ''' </summary>
    Private Function ModifierVirement() As Boolean

        Dim strTmpSQL As String = "UPDATE VIREMENT SET SOC_CODE='" & gintSocieteSelectionne _
                                & "', DOB_CODE='" & intIdCompte _
                                & "', BENEF_CODE='" & ProtegerApostrophes(cbosCodeBenef.Text) _
                                & "', ID_BENEF='" & intIdBenef _
                                & "', VIR_MONTANT=" & txtMontant.getMontant() & ", VIR_MONNAIE='E', VIR_LIBELLE='" & ProtegerApostrophes(txtLibelle.Text) _
                                & "', VIR_REF='" & ProtegerApostrophes(txtReference.Text) _
                                & "', "

        If chkDateExecution.Checked = True Then
            strTmpSQL += "VIR_EXECUTION= " & FormaterDate(dtpDateExecution.DateTime, False) & ", "
        Else
            strTmpSQL += "VIR_EXECUTION=NULL, "
        End If

        strTmpSQL += "VIR_RS='" & ProtegerApostrophes(txtRaisonSociale.Text) _
                        & "', VIR_AD1='" & ProtegerApostrophes(txtAdresse1.Text) _
                        & "', VIR_AD2='" & ProtegerApostrophes(txtAdresse2.Text) _
                        & "', VIR_CP='" & ProtegerApostrophes(txtnumCodePostal.Text) _
                        & "', VIR_VILLE='" & ProtegerApostrophes(txtVille.Text) _
                        & "', VIR_TEL='" & ProtegerApostrophes(txtnumTelephone.Text) _
                        & "', VIR_CB='" & ProtegerApostrophes(txtnumRib1.Text) _
                        & "', VIR_CG='" & ProtegerApostrophes(txtnumRib2.Text) _
                        & "', VIR_COMPTE='" & ProtegerApostrophes(txtRib3.Text) _
                        & "', VIR_CLERIB='" & ProtegerApostrophes(txtnumRib4.Text) _
                        & "', VIR_AGENCE='" & ProtegerApostrophes(cbosCompte.Text) _
                        & "' WHERE VIR_NUM=" & intIdVir & ";"


        If ExecuterRequete(strTmpSQL, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True


    End Function

    ''' <summary>
    ''' Returns True only when every requested write succeeds. An abort shows its own dialogs, while
    ''' a failed write shows alert 8124.
    ''' </summary>
    Private Function Enregistrer() As Boolean
        Dim blnRes As Boolean = True
        Dim intCompte, intBenefic, intVir As Integer
        ' The ids are saved before the tests run, because the tests may replace them with an
        ' existing beneficiary or account. A code of 3 restores them.
        Dim intTmp As Integer = intIdCompte
        Dim intCodeBenef As Integer = intIdBenef

        ' A transfer prefilled from virementDomestique does not ask the multi-company confirmation
        ' question.
        If virementDomestique Is Nothing Then
            blnPoserQuestion = True
        Else
            blnPoserQuestion = False
        End If

        intBenefic = TestEnregistrerBeneficiaire()

        If intBenefic = 3 Then
            intIdCompte = intTmp
            intIdBenef = intCodeBenef
            Return False
        End If

        ' All three tests run before any write, so an abort at this stage leaves the database
        ' unchanged.
        intCompte = TestEnregistrerCompte()

        If intCompte = 3 Then
            intIdCompte = intTmp
            intIdBenef = intCodeBenef
            Return False
        End If

        intVir = TestEnregistrerVirement()

        If intVir = 3 Then
            intIdCompte = intTmp
            intIdBenef = intCodeBenef
            Return False
        End If

        ' Only 1 (update) and 2 (insert) write anything. Codes 0 and 4 skip the step and keep
        ' blnRes. For example, a beneficiary code of 4 with an account code of 2 and a transfer
        ' code of 2 inserts only the account and the transfer.
        If intBenefic = 1 Then
            blnRes = ModifierBeneficiaire()
        ElseIf intBenefic = 2 Then
            blnRes = AjouterBeneficiaire()
        End If

        If blnRes = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' TestEnregistrerBeneficiaire sets this flag when it adopts a beneficiary from another
        ' company.
        If blnAjouterBenefASocieteSelectionnee = True Then
            blnRes = AjouterSocieteBenef()
        End If

        If blnRes = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If


        ' The account step runs after the beneficiary step because AjouterCompte and
        ' ModifierCompte use intIdBenef.
        If intCompte = 1 Then
            blnRes = ModifierCompte()
        ElseIf intCompte = 2 Then
            blnRes = AjouterCompte()
        End If

        If blnRes = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' The transfer is written last, because it stores both intIdCompte and intIdBenef.
        If intVir = 1 Then
            blnRes = ModifierVirement()
        ElseIf intVir = 2 Then
            blnRes = AjouterVirement()
        End If

        If blnRes = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        Return blnRes
    End Function

    ' Double les apostrophes d'un texte inséré entre quotes dans une requête
    Private Function ProtegerApostrophes(ByVal strTexte As String) As String
        Return Replace(strTexte, "'", "''")
    End Function

#End Region

End Class

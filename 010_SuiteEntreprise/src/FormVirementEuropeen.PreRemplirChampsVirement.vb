' Fills the European transfer form's beneficiary, bank, amount, reason and option controls, either
' from a VIREMENT row read by the form's current transfer id or from a ClsVirementEUR object
' already in memory, and separately fills the beneficiary and account controls when a beneficiary
' is picked. The methods share form fields: the ids intIdVir, intIdBenef, intIdCompte and
' intIdBanque, the tables objTableTemp and objTableBeneficiaire, and the flag
' blnActiverEventCboSelectChanged that they set around combo changes made from code. A source
' value is copied only when it is not DBNull, so a missing value leaves the control as it was.
' Order matters: the bank country combo is set before the IBAN panel is formatted from it, and the
' account combo must hold its items before its value is chosen.
Option Strict Off
Option Explicit On

Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors

Partial Public Class FormVirementEuropeen
    Inherits DevExpress.XtraEditors.XtraForm

#Region "DECLARATIONS Functions & Subs"

#Region "FUNCTIONS"

    ''' <summary>
    ''' Loads the transfer whose VIR_NUM equals intIdVir and copies its columns into the controls.
    ''' When no row comes back it warns, resets intIdBenef and intIdVir to -1 and returns False;
    ''' otherwise it returns True. Only the first returned row is read.
    ''' </summary>
    Private Function PreRemplirChampsVirement() As Boolean


        'OBJECTIF   : Prérmplir les champs en sélectionnant un enregistrement dans la
        'GRILLE VIREMENTS  tout en affichant le beneficiaire lui associé

        'VALEUR RETOUR: Boolean

        'VARIABLES LOCALES: 

        Dim strSql As String               'Requete SQL

        'INITIALISATIONS
        strSql = "SELECT * from VIREMENT WHERE VIREMENT.VIR_NUM = " & intIdVir & ";"

        ' Cleared first so that if the read throws, the shared table does not still hold an
        ' earlier transfer's row.
        objTableTemp = Nothing

        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)

        'TEST SUR LA TABLE

        'Cas 1: Table vide(impossible normalement puisqu'on affiche les virements qui
        'existent ET qui ont BENEF_CODE <> null
        If objTableTemp Is Nothing OrElse objTableTemp.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(INFO_NUMERO_ERREUR.INF_RECORD_NOTFOUND, "", "", "")
            ' On a missing record the connection resources for the current user are released and
            ' both ids are set to -1, the same reset RemplirChampsBenef applies.
            TurboDLL.BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
            intIdBenef = -1
            intIdVir = -1
            PreRemplirChampsVirement = False
            Exit Function
        End If

        '-------------------------------------------------------------------------
        'REMPLISSAGE DES DIFFERENTS CHAMPS DU VIREMENT
        '-------------------------------------------------------------------------
        'COMBOS
        If objTableTemp.Rows(0)("DOB_CODE") IsNot DBNull.Value Then
            ' An id is overwritten only when its column holds a value; a DBNull column keeps
            ' whatever id the form already held, for example from a transfer shown earlier.
            intIdCompte = CInt(objTableTemp.Rows(0)("DOB_CODE"))
        End If
        If objTableTemp.Rows(0)("ID_BENEF") IsNot DBNull.Value Then
            intIdBenef = CInt(objTableTemp.Rows(0)("ID_BENEF"))
        End If
        If objTableTemp.Rows(0)("ID_BANQUE") IsNot DBNull.Value Then
            intIdBanque = CInt(objTableTemp.Rows(0)("ID_BANQUE"))
        End If

        ' The flag is lowered before the combos are set from code; it is also passed to the
        ' account-combo fill call below.
        blnActiverEventCboSelectChanged = False
        'Prérempli choix du Beneficiaire
        cbosCodeBenef.SelectedValue = intIdBenef
        'Prérempli compte beneficiaire
        VirementsEuropeensRecupererDonneesBeneficiaire(intIdBenef, objTableBeneficiaire, (chkFiltre.Checked), CStr(cboFiltre.SelectedItem))
        ' The account combo is rebuilt from the beneficiary rows just retrieved into
        ' objTableBeneficiaire, using the filter checkbox and filter item, so it lists that
        ' beneficiary's accounts before one is selected.
        VirementsInternationaux.VirementsInternationauxRemplirComboCompte(objTableBeneficiaire, cbosCompte, blnActiverEventCboSelectChanged, False)
        ' Lowered again after the fill call so it is false when cbosCompte's value is set,
        ' whatever that call left in it.
        blnActiverEventCboSelectChanged = False
        ' Selecting by DOB_CODE relies on the combo having been refilled just above; the shown
        ' text is later overridden from VIR_AGENCE.
        cbosCompte.SelectedValue = intIdCompte


        cbosBanque.SelectedValue = intIdBanque

        'beneficiaire
        'TexteBase
        If objTableTemp.Rows(0)("BENEF_CODE") IsNot DBNull.Value Then
            cbosCodeBenef.Text = CStr(objTableTemp.Rows(0)("BENEF_CODE"))
        End If
        'code beneficiaire
        If objTableTemp.Rows(0)("BENEF_CODE") IsNot DBNull.Value Then
            txtCodeBenef.Text = CStr(objTableTemp.Rows(0)("BENEF_CODE"))
        End If
        'raison sociale
        If objTableTemp.Rows(0)("VIR_RS") IsNot DBNull.Value Then
            txtRaisonSociale.Text = CStr(objTableTemp.Rows(0)("VIR_RS"))
        End If
        'adresse1
        If objTableTemp.Rows(0)("VIR_AD1") IsNot DBNull.Value Then
            txtAdresse1.Text = CStr(objTableTemp.Rows(0)("VIR_AD1"))
        End If
        'adresse2
        If objTableTemp.Rows(0)("VIR_AD2") IsNot DBNull.Value Then
            txtAdresse2.Text = CStr(objTableTemp.Rows(0)("VIR_AD2"))
        End If
        'adresse3
        If objTableTemp.Rows(0)("VIR_AD3") IsNot DBNull.Value Then
            txtAdresse3.Text = CStr(objTableTemp.Rows(0)("VIR_AD3"))
        End If
        'code pays benef
        If objTableTemp.Rows(0)("VIR_BENEF_CODEPAYS") IsNot DBNull.Value Then
            cboCodePays.SelectedValue = objTableTemp.Rows(0)("VIR_BENEF_CODEPAYS")
        End If
        'Identification
        If objTableTemp.Rows(0)("VIR_IDNAT") IsNot DBNull.Value Then
            txtIdentification.Text = CStr(objTableTemp.Rows(0)("VIR_IDNAT"))
        End If
        'telephone
        If objTableTemp.Rows(0)("VIR_TEL") IsNot DBNull.Value Then
            txtnumTelephone.Text = CStr(objTableTemp.Rows(0)("VIR_TEL"))
        End If

        If objTableTemp.Rows(0)("VIR_AGENCE") IsNot DBNull.Value Then
            ' Replaces the text cbosCompte displays after its value was selected, so the agency
            ' stored on the transfer is what shows.
            cbosCompte.Text = CStr(objTableTemp.Rows(0)("VIR_AGENCE"))
        End If

        'code pays banque
        If objTableTemp.Rows(0)("VIR_BQE_CODEPAYS") IsNot DBNull.Value Then
            cboCodePaysBanque.SelectedValue = objTableTemp.Rows(0)("VIR_BQE_CODEPAYS")
        End If
        'adresse1 banque
        If objTableTemp.Rows(0)("VIR_BQE_AD1") IsNot DBNull.Value Then
            txtAdresseBanque1.Text = CStr(objTableTemp.Rows(0)("VIR_BQE_AD1"))
        End If
        'adresse2 banque
        If objTableTemp.Rows(0)("VIR_BQE_AD2") IsNot DBNull.Value Then
            txtAdresseBanque2.Text = CStr(objTableTemp.Rows(0)("VIR_BQE_AD2"))
        End If
        'adresse3 banque
        If objTableTemp.Rows(0)("VIR_BQE_AD3") IsNot DBNull.Value Then
            txtAdresseBanque3.Text = CStr(objTableTemp.Rows(0)("VIR_BQE_AD3"))
        End If
        'code bic
        If objTableTemp.Rows(0)("VIR_BQE_BIC") IsNot DBNull.Value Then
            ' The BIC is then checked against the EUR rule through ErrorProvider1 even when the
            ' column was null, so in that case the text the box already held is what gets
            ' validated.
            txtCodeBic.Text = CStr(objTableTemp.Rows(0)("VIR_BQE_BIC"))
        End If
        'test code BIC
        General.GeneralTestCodeBic("EUR", txtCodeBic, ErrorProvider1)
        'montant
        If objTableTemp.Rows(0)("VIR_MONTANT") IsNot DBNull.Value Then
            txtMontant.setMontantFormate(CStr(objTableTemp.Rows(0)("VIR_MONTANT")), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
        End If
        'Reference
        If objTableTemp.Rows(0)("VIR_REF_OPE") IsNot DBNull.Value Then
            txtReference.Text = CStr(objTableTemp.Rows(0)("VIR_REF_OPE"))
        End If
        'Motif1
        If objTableTemp.Rows(0)("VIR_MOTIF1") IsNot DBNull.Value Then
            txtMotif1.Text = CStr(objTableTemp.Rows(0)("VIR_MOTIF1"))
        End If
        'Motif2
        If objTableTemp.Rows(0)("VIR_MOTIF2") IsNot DBNull.Value Then
            txtMotif2.Text = CStr(objTableTemp.Rows(0)("VIR_MOTIF2"))
        End If
        'Motif3
        If objTableTemp.Rows(0)("VIR_MOTIF3") IsNot DBNull.Value Then
            txtMotif3.Text = CStr(objTableTemp.Rows(0)("VIR_MOTIF3"))
        End If
        'Motif4
        If objTableTemp.Rows(0)("VIR_MOTIF4") IsNot DBNull.Value Then
            txtMotif4.Text = CStr(objTableTemp.Rows(0)("VIR_MOTIF4"))
        End If

        'code BDF
        If objTableTemp.Rows(0)("VIR_CODEPAYS_BDF") IsNot DBNull.Value AndAlso _
        Not objTableTemp.Rows(0)("VIR_CODEPAYS_BDF").ToString = "" Then
            ' A non-empty BDF country code ticks the checkbox and selects the code; if the combo
            ' then yields no value, the code was not among its items, so the checkbox is cleared
            ' and the combo set to -1 as in the empty case.
            chkCodePaysBDF.Checked = True
            cboPaysBDF.SelectedValue = objTableTemp.Rows(0)("VIR_CODEPAYS_BDF")
            If TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue, False, True) = Nothing Then
                chkCodePaysBDF.Checked = False
                cboPaysBDF.SelectedValue = -1
            End If
        Else
            chkCodePaysBDF.Checked = False
            cboPaysBDF.SelectedValue = -1
        End If

        'Date execution
        If objTableTemp.Rows(0)("VIR_EXECUTION") IsNot DBNull.Value Then
            ' The date and its checkbox are set only when a date is stored; with DBNull neither
            ' control is touched, so an earlier ticked state can remain.
            dtpDateExecution.DateTime = CDate(objTableTemp.Rows(0)("VIR_EXECUTION"))
            chkDateExecution.Checked = True
        End If

        'IBAN - BBAn
        If objTableTemp.Rows(0)("VIR_IBAN") IsNot DBNull.Value _
        AndAlso CStr(objTableTemp.Rows(0)("VIR_IBAN")).Length > 0 Then
            ' The IBAN panel is formatted, shown in mode 1 and filled from cboCodePaysBanque's
            ' selected value, which is why the bank country is set earlier in this method; with no
            ' IBAN stored the panel is left as it was.
            General.GeneralFormaterChampsIbanBban(pnlIbanBban, CStr(cboCodePaysBanque.SelectedValue), "")
            General.GeneralMontrerChampsIbanBban(pnlIbanBban, CStr(cboCodePaysBanque.SelectedValue), 1, "")
            General.GeneralPreremplirChampsIbanBban(pnlIbanBban, CStr(objTableTemp.Rows(0)("VIR_IBAN")), 1, CStr(cboCodePaysBanque.SelectedValue), "")
        End If

        'label des comptes
        If cbosCompte.Items.Count - 1 = 1 Then
            ' Items.Count - 1 leaves one combo item uncounted: 3 items give "Domiciliation* (2
            ' comptes)", 2 items the single-account text, and 0 or 1 items leave the label
            ' unchanged.
            lblCompte.Text = TurboDLL.General.Traduire("Domiciliation* (1 compte)")
        ElseIf cbosCompte.Items.Count - 1 > 1 Then
            lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*") & " (" & cbosCompte.Items.Count - 1 & TurboDLL.General.Traduire(" comptes") & ")"
        End If


        'frais
        If objTableTemp.Rows(0)("VIR_FRAIS") IsNot DBNull.Value Then
            cboFrais.SelectedValue = objTableTemp.Rows(0)("VIR_FRAIS")
        End If
        'eco
        If objTableTemp.Rows(0)("VIR_ECO") IsNot DBNull.Value AndAlso Not objTableTemp.Rows(0)("VIR_ECO").ToString = "" Then
            ' A null or empty economic code falls back to the global General.gstrCodeEco instead
            ' of keeping the previous selection.
            cboEco.SelectedValue = objTableTemp.Rows(0)("VIR_ECO")
        Else
            cboEco.SelectedValue = General.gstrCodeEco
        End If

        'mode_reg
        If objTableTemp.Rows(0)("VIR_MODE_REG") IsNot DBNull.Value Then
            cboModeReg.SelectedValue = objTableTemp.Rows(0)("VIR_MODE_REG")
        End If

        ' The bank country combo is locked when VirementsInternationauxExistBenefLiesALaBanque
        ' returns True for intIdBanque, and unlocked otherwise.
        If VirementsInternationaux.VirementsInternationauxExistBenefLiesALaBanque(intIdBanque) Then
            ' virement noncliquable
            cboCodePaysBanque.Enabled = False
        Else
            ' virement cliquable
            cboCodePaysBanque.Enabled = True
        End If

        Return True

    End Function

    ''' <summary>
    ''' Does the same filling from a ClsVirementEUR already in memory: no query, no failure path,
    ''' always True. It neither retrieves beneficiary data nor refills the account combo, so
    ''' cbosCompte must already hold the matching items. Unlike the database overload, it also sets
    ''' the bank name text and writes the amount with no null check. blnEventCombo, False by
    ''' default, gives blnActiverEventCboSelectChanged its value while the combos are set.
    ''' </summary>
    Private Function PreRemplirChampsVirement(ByVal virementEuropeen As ClsVirementEUR, _
                                             Optional ByVal blnEventCombo As Boolean = False) As Boolean

        'OBJECTIF   : Prérmplir les champs en sélectionnant un enregistrement dans la
        'GRILLE VIREMENTS  tout en affichant le beneficiaire lui associé

        'VALEUR RETOUR: Boolean

        intIdCompte = virementEuropeen.intIdCompte
        intIdBenef = virementEuropeen.intIdBenef
        intIdBanque = virementEuropeen.intIdBanque

        ' The caller's value is applied rather than forced to False, and it is set again before
        ' the account and bank combos are chosen.
        blnActiverEventCboSelectChanged = blnEventCombo
        'Prérempli choix du Beneficiaire
        cbosCodeBenef.SelectedValue = intIdBenef
        'Prérempli compte beneficiaire

        blnActiverEventCboSelectChanged = blnEventCombo
        cbosCompte.SelectedValue = intIdCompte
        cbosBanque.SelectedValue = intIdBanque

        If virementEuropeen.strCodeBenef IsNot DBNull.Value Then
            cbosCodeBenef.Text = virementEuropeen.strCodeBenef
        End If
        'code beneficiaire
        If virementEuropeen.strCodeBenef IsNot DBNull.Value Then
            txtCodeBenef.Text = virementEuropeen.strCodeBenef
        End If
        'raison sociale
        If virementEuropeen.strRaisonSociale IsNot DBNull.Value Then
            txtRaisonSociale.Text = virementEuropeen.strRaisonSociale
        End If
        'adresse1
        If virementEuropeen.strAdresse1 IsNot DBNull.Value Then
            txtAdresse1.Text = virementEuropeen.strAdresse1
        End If
        'adresse2
        If virementEuropeen.strAdresse2 IsNot DBNull.Value Then
            txtAdresse2.Text = virementEuropeen.strAdresse2
        End If
        'adresse3
        If virementEuropeen.strAdresse3 IsNot DBNull.Value Then
            txtAdresse3.Text = virementEuropeen.strAdresse3
        End If
        'code pays benef
        If virementEuropeen.strCodePaysBenef IsNot DBNull.Value AndAlso _
        virementEuropeen.strCodePaysBenef <> "" Then
            ' Country codes must also be non-empty here, so an empty string does not replace the
            ' current selection.
            cboCodePays.SelectedValue = virementEuropeen.strCodePaysBenef
        End If
        'Identification
        If virementEuropeen.strIdentifiantBenef IsNot DBNull.Value Then
            txtIdentification.Text = virementEuropeen.strIdentifiantBenef
        End If
        'telephone
        If virementEuropeen.strTelephone IsNot DBNull.Value Then
            txtnumTelephone.Text = virementEuropeen.strTelephone
        End If


        If virementEuropeen.strDomiciliation IsNot DBNull.Value Then
            cbosCompte.Text = virementEuropeen.strDomiciliation
        End If
        'nom banque
        If virementEuropeen.strNomBanque IsNot DBNull.Value Then
            ' Only this overload sets the bank name text; the database overload leaves cbosBanque
            ' showing whatever its selection produced.
            cbosBanque.Text = virementEuropeen.strNomBanque
        End If

        'code pays banque
        If virementEuropeen.strCodePaysBanque IsNot DBNull.Value AndAlso _
        virementEuropeen.strCodePaysBanque <> "" Then
            cboCodePaysBanque.SelectedValue = virementEuropeen.strCodePaysBanque
        End If
        'adresse1 banque
        If virementEuropeen.strAdresse1Banque IsNot DBNull.Value Then
            txtAdresseBanque1.Text = virementEuropeen.strAdresse1Banque
        End If
        'adresse2 banque
        If virementEuropeen.strAdresse2Banque IsNot DBNull.Value Then
            txtAdresseBanque2.Text = virementEuropeen.strAdresse2Banque
        End If
        'adresse3 banque
        If virementEuropeen.strADresse3Banque IsNot DBNull.Value Then
            txtAdresseBanque3.Text = virementEuropeen.strADresse3Banque
        End If
        'code bic
        If virementEuropeen.strCodeBic IsNot DBNull.Value Then
            txtCodeBic.Text = virementEuropeen.strCodeBic
        End If
        'test code BIC
        General.GeneralTestCodeBic("EUR", txtCodeBic, ErrorProvider1)
        'montant
        txtMontant.setMontantFormate(CStr(virementEuropeen.dblMontant), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
        'Reference
        If virementEuropeen.strReferenceVirement IsNot DBNull.Value Then
            txtReference.Text = virementEuropeen.strReferenceVirement
        End If
        'Motif1
        If virementEuropeen.strMotif1 IsNot DBNull.Value Then
            txtMotif1.Text = virementEuropeen.strMotif1
        End If
        'Motif2
        If virementEuropeen.strMotif2 IsNot DBNull.Value Then
            txtMotif2.Text = virementEuropeen.strMotif2
        End If
        'Motif3
        If virementEuropeen.strMotif3 IsNot DBNull.Value Then
            txtMotif3.Text = virementEuropeen.strMotif3
        End If
        'Motif4
        If virementEuropeen.strMotif4 IsNot DBNull.Value Then
            txtMotif4.Text = virementEuropeen.strMotif4
        End If

        'code BDF
        If virementEuropeen.strCodePaysBDF IsNot DBNull.Value AndAlso _
        virementEuropeen.strCodePaysBDF <> "" Then
            chkCodePaysBDF.Checked = True
            ' Here an empty string marks a code the combo could not select; the outcome is the
            ' same unticked checkbox and -1 selection.
            cboPaysBDF.SelectedValue = virementEuropeen.strCodePaysBDF
            If TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue, False, True) = "" Then
                chkCodePaysBDF.Checked = False
                cboPaysBDF.SelectedValue = -1
            End If
        Else
            chkCodePaysBDF.Checked = False
            cboPaysBDF.SelectedValue = -1
            cboPaysBDF.SelectedValue = -1
            ' ResetText also clears any text the combo still displays after the -1 selection.
            cboPaysBDF.ResetText()
        End If

        'Date execution
        If virementEuropeen.blnDateExecution Then
            ' The object's boolean flag, not the date value, decides whether a date is loaded;
            ' when it is False the date controls keep their values.
            dtpDateExecution.DateTime = virementEuropeen.dtDateExecution
            chkDateExecution.Checked = True
        End If

        'IBAN - BBAn
        If virementEuropeen.strIban IsNot DBNull.Value _
        AndAlso virementEuropeen.strIban.Length > 0 Then
            General.GeneralFormaterChampsIbanBban(pnlIbanBban, CStr(cboCodePaysBanque.SelectedValue), "")
            General.GeneralMontrerChampsIbanBban(pnlIbanBban, CStr(cboCodePaysBanque.SelectedValue), 1, "")
            General.GeneralPreremplirChampsIbanBban(pnlIbanBban, virementEuropeen.strIban, 1, CStr(cboCodePaysBanque.SelectedValue), "")
        End If

        'label des comptes
        If cbosCompte.Items.Count - 1 = 1 Then
            lblCompte.Text = TurboDLL.General.Traduire("Domiciliation* (1 compte)")
        ElseIf cbosCompte.Items.Count - 1 > 1 Then
            lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*") & " (" & cbosCompte.Items.Count - 1 & TurboDLL.General.Traduire(" comptes") & ")"
        End If


        'frais
        If virementEuropeen.strCodeFrais IsNot DBNull.Value Then
            cboFrais.SelectedValue = virementEuropeen.strCodeFrais
        End If
        'eco
        If virementEuropeen.strCodeEco IsNot DBNull.Value AndAlso virementEuropeen.strCodeEco <> "0" Then
            ' Here "0", not an empty string, triggers the fallback to General.gstrCodeEco.
            cboEco.SelectedValue = virementEuropeen.strCodeEco
        Else
            cboEco.SelectedValue = General.gstrCodeEco
        End If

        'mode_reg
        If virementEuropeen.strModeReglement IsNot DBNull.Value Then
            cboModeReg.SelectedValue = virementEuropeen.strModeReglement
        End If

        If VirementsInternationaux.VirementsInternationauxExistBenefLiesALaBanque(intIdBanque) Then
            ' virement noncliquable
            cboCodePaysBanque.Enabled = False
        Else
            ' virement cliquable
            cboCodePaysBanque.Enabled = True
        End If

        Return True

    End Function


    ''' <summary>
    ''' Loads beneficiary idBeneficiaire with the current filter settings and fills its identity
    ''' fields and account combo. Returns 0 when the retrieval call returns False (no message) or
    ''' yields an empty table (warning, ids reset to -1). Returns 1 when exactly one account exists
    ''' and its DOB_CODE is set, so that account is selected automatically; returns 2 otherwise,
    ''' with the account fields cleared.
    ''' </summary>
    Private Function RemplirChampsBenef(ByVal idBeneficiaire As Integer) As Integer

        'OBJECTIF   : remplir la fiche du beneficiaire lorqu'on sélectionne un
        'beneficiaire en cliquant sur le combo des beneficiaires

        'VALEUR RETOUR: 1 si un seul compte a été sélectionné, 2 sinon, 0 en cas d'échec

        'VARIABLE LOC: Nbre de comptes benef
        Dim intNbreComptesBenef As Integer

        'VALEUR RETOUR
        RemplirChampsBenef = 0

        ' The retrieval result gates the rest of the method and fills the shared
        ' objTableBeneficiaire; when it is False the return value stays at its initial 0.
        If VirementsEuropeensRecupererDonneesBeneficiaire(idBeneficiaire, objTableBeneficiaire, (chkFiltre.Checked), CStr(cboFiltre.SelectedItem)) Then

            'TEST SUR LA TABLE
            'Cas 1: Table vide(la récupération à échouée)
            If objTableBeneficiaire.Rows.Count = 0 Then
                Alerte1.AlerteAfficherMessage(INFO_NUMERO_ERREUR.INF_RECORD_NOTFOUND, "", "", "")
                TurboDLL.BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
                intIdBenef = -1
                intIdVir = -1
                Return 0
            End If

            'BENEFICIAIRE TROUVE
            intIdBenef = idBeneficiaire
            'Données du bénéfciaire enregistré dans une table temporaire
            With objTableBeneficiaire.Rows(0)

                'TEXTBOXES
                'Raison sociale du bénéficiaire
                If .Item("BENEF_RS") IsNot DBNull.Value Then
                    ' intIdBenef is recorded only once the table has proved non-empty; the
                    ' identity boxes then take the first row's columns, and DBNull columns leave a
                    ' box unchanged.
                    txtRaisonSociale.Text = CStr(.Item("BENEF_RS"))
                End If
                'Adresse1
                If .Item("BENEF_AD1") IsNot DBNull.Value Then
                    txtAdresse1.Text = CStr(.Item("BENEF_AD1"))
                End If
                'Adresse2
                If .Item("BENEF_AD2") IsNot DBNull.Value Then
                    txtAdresse2.Text = CStr(.Item("BENEF_AD2"))
                End If
                'Adresse3
                If .Item("BENEF_AD3") IsNot DBNull.Value Then
                    txtAdresse3.Text = CStr(.Item("BENEF_AD3"))
                End If
                'Telephone
                If .Item("BENEF_TEL") IsNot DBNull.Value Then
                    txtnumTelephone.Text = CStr(.Item("BENEF_TEL"))
                End If
                'Identification
                If .Item("BENEF_IDNAT") IsNot DBNull.Value Then
                    txtIdentification.Text = CStr(.Item("BENEF_IDNAT"))
                End If


                'OBJECTS combo
                'Combo code pays
                If .Item("BENEF_CODEPAYS") IsNot DBNull.Value Then
                    cboCodePays.SelectedValue = .Item("BENEF_CODEPAYS")
                End If

                'Combo comptes
                VirementsInternationauxRemplirComboCompte(objTableBeneficiaire, cbosCompte, blnActiverEventCboSelectChanged, chkFiltre.Checked)
                ' The account count is the number of combo items, less one when the filter is off:
                ' unchecked with 3 items gives 2 accounts, checked with 3 items gives 3.
                intNbreComptesBenef = cbosCompte.Items.Count
                If Not chkFiltre.Checked Then
                    intNbreComptesBenef -= 1
                End If

                ' Single-account case: the only entry is selected with the flag lowered and its
                ' details are filled through RemplirChampsCompte(0). The flag is then raised, so
                ' it stays True after this method. A DBNull DOB_CODE sends even a single entry to
                ' the clearing branch.
                If intNbreComptesBenef = 1 And Not objTableBeneficiaire.Rows(0)("DOB_CODE") Is DBNull.Value Then
                    blnActiverEventCboSelectChanged = False
                    cbosCompte.SelectedIndex = 0
                    RemplirChampsCompte(0)
                    blnActiverEventCboSelectChanged = True
                    'C'est pour réfréchir le contenu de la Combobox Compte
                    RemplirChampsBenef = 1
                Else
                    ' Any other count, zero included, clears the account fields through
                    ' ViderChampsCompte with both options set and returns 2; the flag is left as
                    ' it was.
                    ViderChampsCompte(True, True)
                    RemplirChampsBenef = 2
                End If

                If (intNbreComptesBenef = 1) Then
                    lblCompte.Text = TurboDLL.General.Traduire("Domiciliation* (1 compte)")
                ElseIf (intNbreComptesBenef > 1) Then
                    ' Unlike the transfer loaders, no space precedes "(" here, and a count of zero
                    ' resets the label to the bare "Domiciliation*" text.
                    lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*") & "(" & intNbreComptesBenef & TurboDLL.General.Traduire(" comptes") & ")"
                Else
                    lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*")
                End If

            End With 'With objTableBeneficiaire.Rows(0)
        End If 'If VirementsEuropeensRecupererDonneesBeneficiaire(idBeneficiaire) Then


    End Function


#End Region

#End Region
End Class

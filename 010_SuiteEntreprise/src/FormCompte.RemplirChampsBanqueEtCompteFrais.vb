' Loads one company bank account into the account form. A single query joins DOMICILIATION_SOCIETE
' to COMPTE_RFT on DOS_CODE, and its first row fills the identity, RIB, IBAN, BIC and bank fields.
' Once RecupererDonneesAppli succeeds, the per-module checkboxes and emitter numbers are filled as
' well. A five-character flag string from DOS_STRUCT_REMISE, padded when short, sets the
' remittance options and the form-level arrays strDonneesVirInt and strDonneesSwift, which the
' VIRINT and RFT branches then read. The two smaller routines refill bank details or the
' fees-account IBAN from cached tables for a row index.
Imports TurboDll
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports TurboDLL.AccesModules

Partial Public Class FormCompte
	Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' remplit les champs Rib et visa : intervient au chargement de la fiche
    ''' </summary>
    ''' <returns>vrai: remplissage des champs réussi, faux: erreur sql</returns>
    Private Function RemplirChamps() As Boolean

        ' Shared SQL text buffer; it is built once for the account query and not reused
        ' afterwards.
        Dim strSQL As String
        ' Filled from DOS_ACC before the module loop, because only the TPFW branch reads it to
        ' tick chkAcc.
        Dim blnCompteAcc As Boolean = False
        ' Stays Nothing (Date.MinValue) unless DOS_ACC is true and DOS_ACC_DATE is not null; the
        ' TPFW branch tests for exactly that default.
        Dim datDateAccCompte As Date = Nothing
        ' Stays 0 when DOS_MONTANT_DECOUVERT is null or zero; it is shown only if the TRVW module
        ' is linked.
        Dim dblMontantDecouvert As Double
        ' Holds the account row first, then becomes the loop variable over the module rows, so it
        ' no longer points at the account row after that loop.
        Dim draLigneTemp As DataRow

        ' --- On déclare "temporairement" la nouvelle devise à utiliser
        strDevise = "EUR"

        ' --- Récupération des données sql du compte
        strSQL = "SELECT * "
        ' The LEFT JOIN keeps the account even without a COMPTE_RFT row; the RFT columns then
        ' arrive as DBNull and are skipped below.
        strSQL &= "from DOMICILIATION_SOCIETE LEFT JOIN COMPTE_RFT "
        strSQL &= "ON DOMICILIATION_SOCIETE.DOS_CODE = COMPTE_RFT.DOS_CODE "
        ' intIdCompte is concatenated directly into the SQL text, so it must already hold the
        ' numeric DOS_CODE of the account being opened.
        strSQL &= "WHERE DOMICILIATION_SOCIETE.DOS_CODE = " & intIdCompte & ";"
        ' objTableTemp is a form-level table, reset here so a failed read cannot leave a previous
        ' result in place.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSociete.BDD, True)

        ' Returns False both on a failed read and on an unknown code; in either case no control
        ' below is touched and SauvegarderDonnees is not reached.
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False
        ' Only the first row is used; with several COMPTE_RFT rows for one DOS_CODE, the others
        ' are ignored.
        draLigneTemp = objTableTemp.Rows(0)
        
        ' --- Récupération de la devise
        If draLigneTemp("DOS_DEVISE") IsNot DBNull.Value Then
            strDevise = draLigneTemp("DOS_DEVISE")
        End If
       
        ' An empty stored currency also falls back to EUR, so strDevise is never blank when the
        ' labels are built.
        If strDevise = "" Then
            strDevise = "EUR"
        End If

        ' =======================================================================
        ' Remplissage des controles identité bq
        ' =======================================================================
        If draLigneTemp("DOS_INTITULE") IsNot DBNull.Value Then
            ' Each column below is copied only when not null, so a null leaves whatever text the
            ' control already held.
            txtIntitule.Text = (draLigneTemp("DOS_INTITULE"))
        End If

        If draLigneTemp("DOS_CB") IsNot DBNull.Value Then
            txtnumRib1.Text = (draLigneTemp("DOS_CB"))
        End If

        If draLigneTemp("DOS_CG") IsNot DBNull.Value Then
            txtnumRib2.Text = (draLigneTemp("DOS_CG"))
        End If

        If draLigneTemp("DOS_COMPTE") IsNot DBNull.Value Then
            txtRib3.Text = (draLigneTemp("DOS_COMPTE"))
        End If

        If draLigneTemp("DOS_CLERIB") IsNot DBNull.Value Then
            txtnumRib4.Text = (draLigneTemp("DOS_CLERIB"))
        End If

        Dim strPremieresLettresIBAN As String = ""
        If draLigneTemp("DOS_IBAN") IsNot DBNull.Value Then
            ' Only an IBAN longer than four characters is split; characters 3–4 (the check digits,
            ' e.g. "76" in "FR76…") go to txtIban2 and are kept for a later restore.
            If CStr(draLigneTemp("DOS_IBAN")).Length > 4 Then
                txtIban2.Text = (draLigneTemp("DOS_IBAN")).ToString.Substring(2, 2)
                strPremieresLettresIBAN = (draLigneTemp("DOS_IBAN")).ToString.Substring(2, 2)
            End If
        End If

        ' The column is tested first because the query uses SELECT *, so DOS_QXBAN may be absent
        ' from the result; the value is parsed only when longer than two characters.
        If objTableTemp.Columns.Contains("DOS_QXBAN") Then
            If draLigneTemp("DOS_QXBAN") IsNot DBNull.Value Then
                If CStr(draLigneTemp("DOS_QXBAN")).Length > 2 Then
                    ' --- On desagrege le starustico pour alimenter le clé QXBAN et l'identifiant BIC
                    Call SEPAmailModule.SMRRemplirQXBAN(draLigneTemp("DOS_QXBAN"), txtQXBANCle, txtQXBANBIC, txtQXBANIdentifiantInterneBIC)
                End If
            End If
        End If

        ' The label shows the translated "RIB" followed by the currency in parentheses, e.g.
        ' "(EUR)".
        lblRib.Text = TurboDLL.General.Traduire("RIB") & " (" & strDevise & ")"
        lblDevise.Text = strDevise

        ' Captured now so that the stored IBAN, not the edited fields, later decides whether the
        ' IBAN panel stays hidden.
        Dim strIbanDB As String = TurboDLL.General.TransformeCStr(draLigneTemp("DOS_IBAN"))

        ' --- Mise à jour de l'iban
        MajIban()

        If draLigneTemp("DOS_BIC") IsNot DBNull.Value Then
            ' The BIC is read after MajIban and before the bank lookup, so the lookup below can
            ' compare against it.
            txtCodeBIC.Text = (draLigneTemp("DOS_BIC"))
        End If

        ' --- On récupére le nom de la banque à partir du fichier XML
        General.GeneralRecupererBanqueFR(txtnumRib1.Text, txtNomBanque, objTableBanque, strRib1Initial)

        ' Filter and sort strings for a DataTable.Select against the cached bank table
        ' objTableBanque.
        Dim strFiltres As String
        Dim strTris As String
        Dim drs() As DataRow = Nothing

        ' --- On controle si la banque retrouvée par le code etablissement est la meme que la banque en bdd !
        If TurboDLL.General.IsEmpty(draLigneTemp("DOS_BANQUE")) = False Then
            If TurboDLL.General.IsEmpty(txtNomBanque.Text) Then
                ' Single quotes are doubled because DataTable.Select uses quoted string literals;
                ' all four values (name, BIC, head office, fax) must match a cached row.
                strFiltres = "DOS_BANQUE = '" & draLigneTemp("DOS_BANQUE").ToString.Replace("'", "''") & "' AND DOS_BIC = '" & draLigneTemp("DOS_BIC").ToString.Replace("'", "''") & "' AND DOS_SIEGE = '" & draLigneTemp("DOS_SIEGE").ToString.Replace("'", "''") & "' AND DOS_NUMFAX = '" & draLigneTemp("DOS_NUMFAX").ToString.Replace("'", "''") & "'"
                strTris = "DOS_BANQUE ASC, DOS_BIC ASC, DOS_SIEGE, DOS_NUMFAX ASC"

                ' Only the first sorted match is used; its name is written with
                ' blnActiverEventCboSelectChanged cleared, so code that checks this flag can tell
                ' the change came from loading.
                drs = objTableBanque.Select(strFiltres, strTris, DataViewRowState.CurrentRows)
                If Not drs.Length = 0 Then
                    blnActiverEventCboSelectChanged = False
                    txtNomBanque.Text = drs(0)("DOS_BANQUE")
                    blnActiverEventCboSelectChanged = True
                Else
                    txtNomBanque.Text = draLigneTemp("DOS_BANQUE")
                End If

                txtNomBanque.Text = draLigneTemp("DOS_BANQUE")
            End If
        End If

        ' Records the bank code as loaded, as the baseline for later comparisons of txtnumRib1.
        strRib1Initial = (txtnumRib1.Text)

        ' Checks the loaded BIC under the "FR" rules and reports through ErrorProvider1.
        General.GeneralTestCodeBic("FR", txtCodeBIC, ErrorProvider1)

        If draLigneTemp("DOS_AGENCE") IsNot DBNull.Value Then
            txtAgence.Text = (draLigneTemp("DOS_AGENCE"))
        End If

        If draLigneTemp("DOS_SIEGE") IsNot DBNull.Value Then
            txtSiege.Text = (draLigneTemp("DOS_SIEGE"))
        End If
        If draLigneTemp("DOS_NUMFAX") IsNot DBNull.Value Then
            txtnumFax.Text = (draLigneTemp("DOS_NUMFAX"))
        End If

        If draLigneTemp("DOS_NOMFIC") IsNot DBNull.Value Then
            txtNomFichier.Text = (draLigneTemp("DOS_NOMFIC"))
        End If

        ' DOS_ACC is cast directly to Boolean, so the column must hold a non-null bit value for
        ' every account.
        If DirectCast(draLigneTemp("DOS_ACC"), Boolean) = True Then
            blnCompteAcc = True
            ' The acceptance date is kept only when present; otherwise datDateAccCompte keeps its
            ' default and dtpDateAcc is left alone.
            If draLigneTemp("DOS_ACC_DATE") IsNot DBNull.Value Then datDateAccCompte = CDate(draLigneTemp("DOS_ACC_DATE"))
        Else
            blnCompteAcc = False
        End If

        ' 14/09/2006 - PPRESTO 08380
        Dim strStructRemiseBinaire As String = ""
        ' Each character of DOS_STRUCT_REMISE is a flag: position 0 is execution remittance, 1 is
        ' internal-transfer remittance type, 2 is the old standard, 3 is NBP, 4 is SWIFT
        ' remittance type.
        If draLigneTemp("DOS_STRUCT_REMISE") IsNot DBNull.Value Then
            strStructRemiseBinaire = CStr(draLigneTemp("DOS_STRUCT_REMISE"))
        End If
        ' Short strings are completed from the default "11101" by keeping the stored prefix, e.g.
        ' "10" becomes "10" & "101" = "10101". Strings of five or more characters are left
        ' unchanged, so every Substring below is in range.
        If strStructRemiseBinaire.Length = 0 Then
            strStructRemiseBinaire = "11101" ' 29 / 04 / 2014 PB 20510 : Auparavant, 01101. Devrait être le premier custom à utiliser (Suède)

        ElseIf strStructRemiseBinaire.Length = 1 Then
            strStructRemiseBinaire = strStructRemiseBinaire & "1101" ' 29 / 04 / 2014 PB 20510 : Auparavant, 101. Devrait être le premier custom à utiliser (Suède)

        ElseIf strStructRemiseBinaire.Length = 2 Then
            strStructRemiseBinaire = strStructRemiseBinaire & "101" ' 29 / 04 / 2014 PB 20510 : Auparavant, 01. Devrait être le deuxième custom à utiliser (Suède

        ElseIf strStructRemiseBinaire.Length = 3 Then
            strStructRemiseBinaire = strStructRemiseBinaire & "01" ' 29 / 04 / 2014 PB 20510 : Auparavant, 1. Devrait être le troisième custom à utiliser (Suède)

        ElseIf strStructRemiseBinaire.Length = 4 Then
            strStructRemiseBinaire = strStructRemiseBinaire & "1"

        End If

        ' --- Accès nbp pour virements internes
        If strStructRemiseBinaire.Substring(3, 1) = "1" Then
            ' The flag is only ever raised here and never lowered, so it keeps any true value it
            ' already had.
            blnVerrueNBP = True
        End If
        ' The second flag is later converted to Integer for cboTypeRemise, so it must be a digit.
        strDonneesVirInt(0) = strStructRemiseBinaire.Substring(1, 1)
        ' The fees-account label and IBAN are kept as Nothing when null; the VIRINT branch uses
        ' that Nothing to clear the fees combo.
        If draLigneTemp("DOS_FRAIS_INTITULE") IsNot DBNull.Value Then
            strDonneesVirInt(1) = draLigneTemp("DOS_FRAIS_INTITULE")
        End If
        If draLigneTemp("DOS_FRAIS_IBAN") IsNot DBNull.Value Then
            strDonneesVirInt(2) = draLigneTemp("DOS_FRAIS_IBAN")
        End If

        ' --- Accès norme "ancienne" pour virements internes et swizss
        If strStructRemiseBinaire.Substring(2, 1) = "0" Then
            ' The flag is derived from position 2 and then forced to False just below, so
            ' chkAncNorme and chkAncNorme2 always end unchecked.
            blnVerrueAncNorme = False
        Else
            blnVerrueAncNorme = True
        End If

        ' 20220916 - Suppression de l'accès à la norme ancienne car elle est obsolète.
        blnVerrueAncNorme = False

        ' The fifth flag becomes the SWIFT remittance type and is converted to Integer in the RFT
        ' branch.
        strDonneesSwift(0) = strStructRemiseBinaire.Substring(4, 1)
        If draLigneTemp("DOS_BANQUE_RFT") IsNot DBNull.Value Then
            ' strDonneesSwift(1) later selects cbosBanqueDebiter; when it stays Nothing, that
            ' combo is cleared instead.
            strDonneesSwift(1) = (draLigneTemp("DOMICILIATION_SOCIETE.DOS_CODE"))
        End If
        If draLigneTemp("DOS_BIC_RFT") IsNot DBNull.Value Then
            strDonneesSwift(2) = draLigneTemp("DOS_BIC_RFT")
        End If
        ' Indexes 3–6 hold the debit account's country code, currency, account kind ("1", "0" or
        ' other) and account number, all used only when RFT is linked.
        If draLigneTemp("DOS_CODEPAYS_RFT") IsNot DBNull.Value Then
            strDonneesSwift(3) = draLigneTemp("DOS_CODEPAYS_RFT")
        End If
        If draLigneTemp("DOS_DEVISE_RFT") IsNot DBNull.Value Then
            strDonneesSwift(4) = draLigneTemp("DOS_DEVISE_RFT")
        End If
        If draLigneTemp("DOS_TYPE_RFT") IsNot DBNull.Value Then
            strDonneesSwift(5) = draLigneTemp("DOS_TYPE_RFT")
        End If
        If draLigneTemp("DOS_IBAN_RFT") IsNot DBNull.Value Then
            strDonneesSwift(6) = draLigneTemp("DOS_IBAN_RFT")
        End If

        dblMontantDecouvert = 0
        ' A non-null value is cast directly to Double, so the column type must be a floating-point
        ' number; zero and null both leave 0.
        If Not draLigneTemp("DOS_MONTANT_DECOUVERT") Is DBNull.Value Then
            If DirectCast(draLigneTemp("DOS_MONTANT_DECOUVERT"), Double) = 0 Then
            Else
                dblMontantDecouvert = draLigneTemp("DOS_MONTANT_DECOUVERT")
            End If
        End If

        ' --- Récupération des modules associés au compte BQE
        If RecupererDonneesAppli() Then

            ' Iterates objTableTemp as it stands after RecupererDonneesAppli returns True; each
            ' row is one linked module with its APPL_CODE and DOS_EMETTEUR.
            For Each draLigneTemp In objTableTemp.Rows
                ' A null module code aborts the whole load with False, which also skips the IBAN
                ' panel logic, SauvegarderDonnees and the duplication presets.
                If draLigneTemp("APPL_CODE") Is DBNull.Value Then
                    Return False
                End If

                ' Unknown codes match no Case and are ignored; each known code ticks its checkbox,
                ' enables its field and copies the trimmed emitter number.
                Select Case draLigneTemp("APPL_CODE").ToString
                    Case "GTAW"
                        chkPrelevements.Checked = True
                        txtPrelevements.Enabled = True
                        If draLigneTemp("DOS_EMETTEUR") IsNot DBNull.Value Then
                            txtPrelevements.Text = draLigneTemp("DOS_EMETTEUR").ToString.Trim
                        End If

                    Case "GTVW"
                        chkVirements.Checked = True
                        txtVirements.Enabled = True
                        If draLigneTemp("DOS_EMETTEUR") IsNot DBNull.Value Then
                            txtVirements.Text = draLigneTemp("DOS_EMETTEUR").ToString.Trim
                        End If

                    Case "TPFW"
                        chkPortefeuille.Checked = True
                        chkAcc.Enabled = True
                        If blnCompteAcc Then
                            chkAcc.Checked = True
                            ' Comparing with Nothing compares with Date.MinValue, so the picker is
                            ' set only when DOS_ACC_DATE was actually read.
                            If datDateAccCompte <> Nothing Then
                                dtpDateAcc.DateTime = datDateAccCompte
                            End If
                        Else
                            chkAcc.Checked = False
                        End If
                        txtPortefeuille.Enabled = True
                        If draLigneTemp("DOS_EMETTEUR") IsNot DBNull.Value Then
                            txtPortefeuille.Text = draLigneTemp("DOS_EMETTEUR").ToString.Trim
                        End If

                    Case "VIREUR"
                        If blnVerrueNBP Then
                            chkFluxNxBP.Checked = True
                            chkFluxNxBP2.Checked = True
                        End If

                        chkVirEur.Checked = True
                        txtVirEur.Enabled = True
                        chkRemiseExecution.Enabled = True
                        If draLigneTemp("DOS_EMETTEUR") IsNot DBNull.Value Then
                            txtVirEur.Text = draLigneTemp("DOS_EMETTEUR").ToString.Trim
                        End If
                        ' Flag 0, e.g. the leading "1" of "11101", ticks execution remittance.
                        If strStructRemiseBinaire.Substring(0, 1) = "1" Then
                            chkRemiseExecution.Checked = True
                        Else
                            chkRemiseExecution.Checked = False
                        End If

                    Case "VIRINT"
                        ' --- Accès nbp pour virements internes
                        If blnVerrueNBP Then
                            chkFluxNxBP.Checked = True
                            chkFluxNxBP2.Checked = True
                        End If

                        ' --- Accès norme ancienne pour virements internes
                        If blnVerrueAncNorme = False Then
                            chkAncNorme.Checked = False
                            chkAncNorme2.Checked = False
                        Else
                            chkAncNorme.Checked = True
                            chkAncNorme2.Checked = True
                        End If

                        chkVirInt.Checked = True
                        txtVirInt.Enabled = True
                        cboTypeRemise.Enabled = True
                        pnlCompteFrais.Enabled = True
                        If draLigneTemp("DOS_EMETTEUR") IsNot DBNull.Value Then
                            txtVirInt.Text = draLigneTemp("DOS_EMETTEUR").ToString.Trim
                        End If

                        ' CType turns the flag character into an Integer, e.g. "1" becomes 1, so a
                        ' non-digit flag here raises an exception.
                        cboTypeRemise.SelectedValue = CType(strDonneesVirInt(0), Integer)
                        If strDonneesVirInt(1) IsNot Nothing Then
                            blnActiverEventCboSelectChanged = False
                            cbosCompteFrais.SelectedValue = strDonneesVirInt(1)
                            blnActiverEventCboSelectChanged = True

                            ' Only an IBAN of at least 27 characters is split into 2,4,4,4,4,4,3
                            ' groups from index 2, e.g. "FR7630006000011234567890189" gives
                            ' 76/3000/6000/0112/3456/7890/189. The country code is not copied.
                            If strDonneesVirInt(2) IsNot Nothing AndAlso strDonneesVirInt(2).Length >= 27 Then
                                txtIbanFrais2.Text = strDonneesVirInt(2).Substring(2, 2)
                                txtIbanFrais3.Text = strDonneesVirInt(2).Substring(4, 4)
                                txtIbanFrais4.Text = strDonneesVirInt(2).Substring(8, 4)
                                txtIbanFrais5.Text = strDonneesVirInt(2).Substring(12, 4)
                                txtIbanFrais6.Text = strDonneesVirInt(2).Substring(16, 4)
                                txtIbanFrais7.Text = strDonneesVirInt(2).Substring(20, 4)
                                txtIbanFrais8.Text = strDonneesVirInt(2).Substring(24, 3)
                            End If
                        Else
                            blnActiverEventCboSelectChanged = False
                            cbosCompteFrais.SelectedIndex = -1
                            blnActiverEventCboSelectChanged = True
                        End If

                    Case "RFT"
                        ' --- Accès norme ancienne pour virements internes
                        If blnVerrueAncNorme = False Then
                            chkAncNorme.Checked = False
                            chkAncNorme2.Checked = False
                        Else
                            chkAncNorme.Checked = True
                            chkAncNorme2.Checked = True
                        End If
                        chkSwift.Checked = True
                        txtSwift.Enabled = True
                        cboTypeRemiseSwift.Enabled = True
                        pnlCompteDebiter.Enabled = True
                        If draLigneTemp("DOS_EMETTEUR") IsNot DBNull.Value Then
                            txtSwift.Text = draLigneTemp("DOS_EMETTEUR").ToString.Trim
                        End If

                        ' The SWIFT remittance type follows the same digit rule as the
                        ' internal-transfer type.
                        cboTypeRemiseSwift.SelectedValue = CType(strDonneesSwift(0), Integer)
                        If strDonneesSwift(1) IsNot Nothing Then
                            blnActiverEventCboSelectChanged = False
                            cbosBanqueDebiter.SelectedValue = strDonneesSwift(1)
                            blnActiverEventCboSelectChanged = True
                            If strDonneesSwift(2) IsNot Nothing Then
                                txtCodeBicDebiter.Text = strDonneesSwift(2)
                            End If
                            ' The debit BIC is checked under the "INT" rules, unlike the domestic
                            ' "FR" check used for the account's own BIC.
                            General.GeneralTestCodeBic("INT", txtCodeBicDebiter, ErrorProvider1)

                            If strDonneesSwift(3) IsNot Nothing Then
                                cboCodePaysDebiter.SelectedValue = strDonneesSwift(3)
                            End If

                            If strDonneesSwift(4) IsNot Nothing Then
                                cboDeviseDebiter.SelectedValue = strDonneesSwift(4)
                            End If

                            ' Debit account fields are laid out only when an account number and a
                            ' kind are both stored.
                            If strDonneesSwift(6) IsNot Nothing Then
                                If strDonneesSwift(6).Length > 0 Then
                                    If strDonneesSwift(5) IsNot Nothing Then
                                        ' Kind "1" selects IBAN, "0" selects free format, and any
                                        ' other value selects BBAN.
                                        If strDonneesSwift(5) = "1" Then
                                            radIBANDebiter.Checked = True
                                            txtIbanDebiter1.Text = strDonneesSwift(6)
                                        ElseIf strDonneesSwift(5) = "0" Then
                                            '23 / 05 / 2014 PB 20630 : Libre
                                            radLibreDebiter.Checked = True
                                        Else
                                            radBBANDebiter.Checked = True
                                        End If
                                        ' An IBAN is formatted by the debit country code, while
                                        ' BBAN and free format use the "VIDE" layout. CInt on the
                                        ' kind requires it to be numeric.
                                        If radIBANDebiter.Checked Then
                                            ' --- Formatage
                                            General.GeneralFormaterChampsIbanBban(pnlCompteDebiter, strDonneesSwift(3), "Debiter")
                                            ' --- Mise en forme iban : montrer les bon champs
                                            General.GeneralMontrerChampsIbanBban(pnlCompteDebiter, strDonneesSwift(3), strDonneesSwift(5), "Debiter")
                                            ' --- Préremplissage de l'IBAN
                                            General.GeneralPreremplirChampsIbanBban(pnlCompteDebiter, strDonneesSwift(6), CInt(strDonneesSwift(5)), strDonneesSwift(3), "Debiter")
                                        ElseIf radBBANDebiter.Checked OrElse radLibreDebiter.Checked Then
                                            ' --- Formatage
                                            General.GeneralFormaterChampsIbanBban(pnlCompteDebiter, "VIDE", "Debiter")
                                            ' --- Mise en forme iban : montrer les bon champs
                                            General.GeneralMontrerChampsIbanBban(pnlCompteDebiter, "VIDE", strDonneesSwift(5), "Debiter")
                                            ' --- Préremplissage de l'IBAN
                                            General.GeneralPreremplirChampsIbanBban(pnlCompteDebiter, strDonneesSwift(6), CInt(strDonneesSwift(5)), "VIDE", "Debiter")
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            blnActiverEventCboSelectChanged = False
                            cbosBanqueDebiter.SelectedIndex = -1
                            blnActiverEventCboSelectChanged = True
                        End If

                    Case "TRVW"
                        chkReleve.Checked = True
                        txtMontantDecouvert.Enabled = True
                        ' Formats the overdraft with the control's own integer-part length and
                        ' decimal count; 0 is shown when no amount is stored.
                        txtMontantDecouvert.setMontantFormate(CStr(dblMontantDecouvert), txtMontantDecouvert.longueurPartieEntiereDuMontant, txtMontantDecouvert.NbDecimales)

                    Case "SCT"
                        chkSCT.Checked = True
                        txtSCT.Enabled = True
                        If draLigneTemp("DOS_EMETTEUR") IsNot DBNull.Value Then
                            txtSCT.Text = draLigneTemp("DOS_EMETTEUR").ToString.Trim
                        End If

                    Case "SDD"
                        chkSDD.Checked = True
                        txtSDD.Enabled = True
                        If draLigneTemp("DOS_EMETTEUR") IsNot DBNull.Value Then
                            txtSDD.Text = draLigneTemp("DOS_EMETTEUR").ToString.Trim
                        End If

                    Case "B2B"
                        chkSDD_B2B.Checked = True
                        txtSDDB2B.Enabled = True
                        If draLigneTemp("DOS_EMETTEUR") IsNot DBNull.Value Then
                            txtSDDB2B.Text = draLigneTemp("DOS_EMETTEUR").ToString.Trim
                        End If

                    Case "SMR"
                        chkSMR.Checked = True
                        txtSEPAmailICQX.Enabled = True
                        If draLigneTemp("DOS_EMETTEUR") IsNot DBNull.Value Then
                            txtSEPAmailICQX.Text = draLigneTemp("DOS_EMETTEUR").ToString.Trim
                        End If

                End Select
            Next

        End If

        ' The IBAN panel is hidden only when none of the seven payment modules is checked and the
        ' stored IBAN is empty. For example, an account with only TRVW and no IBAN hides it, while
        ' the same account with SCT shows it.
        If Not chkVirEur.Checked Then
            If Not chkVirInt.Checked Then
                If Not chkSwift.Checked Then
                    If Not chkSCT.Checked Then
                        If Not chkSDD.Checked Then
                            If Not chkSDD_B2B.Checked Then
                                If Not chkSMR.Checked Then
                                    If TurboDLL.General.IsEmpty(strIbanDB) Then
                                        pnlIban.Visible = False
                                        pnlIban.Enabled = False
                                        BoutonTooltip1.Visible = True
                                        ' Jumping past the show branch also skips restoring the
                                        ' IBAN check digits.
                                        GoTo SUITE
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        pnlIban.Visible = True
        pnlIban.Enabled = True
        BoutonTooltip1.Visible = False

        ' Puts back the check digits taken from DOS_IBAN, after MajIban has run, whenever the
        ' panel is shown.
        If strPremieresLettresIBAN <> "" Then
            txtIban2.Text = strPremieresLettresIBAN
        End If


SUITE:

        ' Runs once every loaded field is in place and before the duplication presets below, so
        ' those presets are applied after this call.
        SauvegarderDonnees()

        ' --- Cas particulier de la duplication, on rempli le ICS si dispo et si le module concernés sont: SDD, B2B et on rempli le compte si module "prélèvements" est coché ou NNE
        If strModuleConcerneCreation IsNot Nothing Then
            ' The module list is pipe-separated, e.g. "SDD|4" ticks SDD with the suggested ICS and
            ' ticks direct debits with the suggested NNE. Unknown entries are ignored.
            For Each rmt As String In strModuleConcerneCreation.Split("|")
                Select Case rmt
                    Case "SCT"
                        chkSCT.Checked = True
                    Case "SDD"
                        chkSDD.Checked = True
                        If strICSSuggere IsNot Nothing Then
                            txtSDD.Text = strICSSuggere
                        End If
                    Case "B2B"
                        chkSDD_B2B.Checked = True
                        If strICSSuggere IsNot Nothing Then
                            txtSDDB2B.Text = strICSSuggere
                        End If
                    Case "SMR"
                        chkSMR.Checked = True
                    Case "GTAW", "4" '4 = NNE
                        chkPrelevements.Checked = True
                        If strNNESuggere IsNot Nothing Then
                            txtPrelevements.Text = strNNESuggere
                        End If
                End Select
            Next
        End If

        ' True means the account row was read and, if module rows exist, none had a null code.
        Return True

    End Function
    ''' <summary>
    ''' Refills head office, fax and BIC from the cached bank row at intIndex, which must be a valid
    ''' index into objTableBanque. With a missing or empty table, the three fields are just left
    ''' cleared.
    ''' </summary>
    Private Sub RemplirChampsBanque(ByVal intIndex As Integer)

        ' Clearing first ensures that null columns in the chosen row leave blank fields, not those
        ' of the previous bank.
        txtSiege.ResetText()
        txtnumFax.ResetText()
        txtCodeBIC.ResetText()

        If Not objTableBanque Is Nothing Then

            If objTableBanque.Rows.Count <> 0 Then

                Dim intCompteur As Integer = 0
                Dim draLigneTemp As DataRow = objTableBanque.Rows(intIndex)

                If Not draLigneTemp Is Nothing Then

                    ' -- siege
                    If draLigneTemp("DOS_SIEGE") IsNot DBNull.Value Then
                        txtSiege.Text = draLigneTemp("DOS_SIEGE")
                    End If

                    ' -- fax
                    If draLigneTemp("DOS_NUMFAX") IsNot DBNull.Value Then
                        txtnumFax.Text = draLigneTemp("DOS_NUMFAX")
                    End If

                    If draLigneTemp("DOS_BIC") IsNot DBNull.Value Then
                        txtCodeBIC.Text = draLigneTemp("DOS_BIC")
                    End If

                    ' The refilled BIC is checked under the "FR" rules, as on load.
                    General.GeneralTestCodeBic("FR", txtCodeBIC, ErrorProvider1)

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Refills the fees-account IBAN boxes from the row at intIndex of objTableComptesFrais, which
    ''' must be a valid index. All boxes are cleared first, so a null or non-27-character IBAN
    ''' leaves them blank.
    ''' </summary>
    Private Sub RemplirChampsCompteFrais(ByVal intIndex As Integer)

        txtIbanFrais2.ResetText()
        txtIbanFrais3.ResetText()
        txtIbanFrais4.ResetText()
        txtIbanFrais5.ResetText()
        txtIbanFrais6.ResetText()
        txtIbanFrais7.ResetText()
        txtIbanFrais8.ResetText()

        If Not objTableComptesFrais Is Nothing Then

            If objTableComptesFrais.Rows.Count <> 0 Then

                Dim intCompteur As Integer = 0
                Dim draLigneTemp As DataRow = objTableComptesFrais.Rows(intIndex)

                If Not draLigneTemp Is Nothing Then
                    Dim strLignesIban As String = ""
                    '13 / 05 / 2011 PB 14687
                    'Si iban
                    If draLigneTemp("DOS_FRAIS_IBAN") IsNot DBNull.Value Then
                        strLignesIban = draLigneTemp("DOS_FRAIS_IBAN")
                    End If
                    ' Only exactly 27 characters are split, into the same 2,4,4,4,4,4,3 groups
                    ' from index 2 used when loading the account.
                    If strLignesIban.Length = 27 Then
                        txtIbanFrais2.Text = strLignesIban.Substring(2, 2)
                        txtIbanFrais3.Text = strLignesIban.Substring(4, 4)
                        txtIbanFrais4.Text = strLignesIban.Substring(8, 4)
                        txtIbanFrais5.Text = strLignesIban.Substring(12, 4)
                        txtIbanFrais6.Text = strLignesIban.Substring(16, 4)
                        txtIbanFrais7.Text = strLignesIban.Substring(20, 4)
                        txtIbanFrais8.Text = strLignesIban.Substring(24, 3)
                    End If
                End If

            End If

        End If

    End Sub

End Class

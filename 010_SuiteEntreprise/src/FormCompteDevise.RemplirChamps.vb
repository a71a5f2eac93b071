Option Strict Off
Option Explicit On
Imports ADODB
Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL
Imports Microsoft.Win32.TaskScheduler

Partial Public Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm

    'Récupérer les données dans la table comptes appelations
    '********************************
    Private Function RemplirChamps() As Boolean
        Dim strRequete As String
        Dim strTri As String
        Dim drwExtract As DataRow
        Dim drwExtractAppl() As DataRow
        Dim strFraisToutNormal() As String
        Dim drwAppliCourante As DataRow
        Dim blnRemplirChps As Boolean
        Dim dblMontantDecouvert As Double
        'Confection de la requète pour recup appellations du compte
        strRequete = "SELECT * from DOMICILIATION_SOCIETE LEFT JOIN COMPTE_RFT ON DOMICILIATION_SOCIETE.DOS_CODE = COMPTE_RFT.DOS_CODE " & _
                     "WHERE DOMICILIATION_SOCIETE.SOC_CODE = " & General.gintSocieteSelectionne.ToString & _
                     " AND DOMICILIATION_SOCIETE.DOS_CODE = " & intIdCompte & ";"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD)
        ' A failed query or a missing account returns False before any field is changed.
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False

        'Rasembler tous les codes et donnees de raison sociale dans un seul enregistrement
        drwExtract = objTableTemp.Rows(0)

        'SEPAMAIL : Si Rubis resto-in Sous SEPA-Mail et que le champ QixBAnk n'est pas vide
        If AccesModules.AccesModule.NumeroSerie.SEPAmailRUBIS AndAlso _
           objTableTemp.Columns.Contains("DOS_QXBAN") AndAlso _
           Not drwExtract("DOS_QXBAN") Is DBNull.Value AndAlso _
           CStr(drwExtract("DOS_QXBAN")).Length > 2 Then

            'remplir les champs de qixbank
            SEPAmailModule.SMRRemplirQXBAN(CStr(drwExtract("DOS_QXBAN")), txtQXBANCle, txtQXBANBIC, txtQXBANIdentifiantInterneBIC)

        End If

        'Récupérer le banque de domiciliation
        strRequete = "DOS_BANQUE = '" & drwExtract("DOS_BANQUE").ToString.Replace("'", "''") & "' AND DOS_BIC = '" & drwExtract("DOS_BIC").ToString.Replace("'", "''") & "' AND DOS_AD1 = '" & drwExtract("DOS_AD1").ToString.Replace("'", "''") & "' AND DOS_AD2 = '" & drwExtract("DOS_AD2").ToString.Replace("'", "''") & "' AND DOS_AD3 = '" & drwExtract("DOS_AD3").ToString.Replace("'", "''") & "' AND DOS_NUMFAX = '" & drwExtract("DOS_NUMFAX").ToString.Replace("'", "''") & "'"
        strTri = "DOS_BANQUE ASC, DOS_BIC ASC, DOS_AD1 ASC, DOS_AD2 ASC, DOS_AD3 ASC, DOS_NUMFAX ASC"
        ' Looks for a bank in the list whose name, BIC, address lines and fax all match the saved
        ' account. The sort makes the first match the same one each time.
        drwExtractAppl = objTableBanque.Select(strRequete, strTri, DataViewRowState.CurrentRows)
        If drwExtractAppl.Length <> 0 Then
            ' The flag is cleared only while the value is set from code and is restored right
            ' after. Keep the pair together so the flag is never left False.
            blnActiverEventCboSelectChanged = False
            cbosBanque.SelectedValue = drwExtractAppl(0)("DOS_BANQUE")
            blnActiverEventCboSelectChanged = True
        Else
            ' No listed bank matches, so the saved name is shown as free text.
            cbosBanque.Text = drwExtract("DOS_BANQUE")
        End If
        If Not drwExtract("DOS_BIC") Is DBNull.Value Then txtBIC.Text = drwExtract("DOS_BIC")
        ' This runs even when DOS_BIC is null, testing whatever the box already holds.
        General.GeneralTestCodeBic("INT", txtBIC, ErrorProvider1)
        If Not drwExtract("DOS_AD1") Is DBNull.Value Then txtAdresse1.Text = drwExtract("DOS_AD1")
        If Not drwExtract("DOS_AD2") Is DBNull.Value Then txtAdresse2.Text = drwExtract("DOS_AD2")
        If Not drwExtract("DOS_AD3") Is DBNull.Value Then txtAdresse3.Text = drwExtract("DOS_AD3")
        If Not drwExtract("DOS_NUMFAX") Is DBNull.Value Then txtnumFax.Text = drwExtract("DOS_NUMFAX")
        If Not drwExtract("DOS_CODEPAYS") Is DBNull.Value Then ' cette rubrique différent de Null si et seulement si l'adresse n'est ps vide!
            cboCodePaysBanque.SelectedValue = drwExtract("DOS_CODEPAYS")
            cboCodePays.SelectedValue = drwExtract("DOS_CODEPAYS")
            cboCodesPaysFrais.SelectedValue = drwExtract("DOS_CODEPAYS")
            ' Outside FR and MC the statement box starts unchecked and the overdraft amount is
            ' disabled. The TRVW case below re-checks only for FR or MC, so for other countries it
            ' stays unchecked.
            If TransformeCStr(cboCodePaysBanque.SelectedValue) <> "FR" AndAlso TransformeCStr(cboCodePaysBanque.SelectedValue) <> "MC" Then
                chkReleve.Checked = False
                chkReleve.Enabled = True
                txtMontantDecouvert.Enabled = False
            End If

        End If
        'populate widgets destination 
        If Not drwExtract("DOS_INTITULE") Is DBNull.Value Then txtIntitule.Text = drwExtract("DOS_INTITULE")
        If Not drwExtract("DOS_DEVISE") Is DBNull.Value Then
            cboDevise.SelectedValue = drwExtract("DOS_DEVISE")
            lblDevise.Text = drwExtract("DOS_DEVISE")
        End If
        If Not drwExtract("DOS_IBAN") Is DBNull.Value AndAlso _
                 CStr(drwExtract("DOS_IBAN")).Length > 0 Then
            ' When DOS_TYPE is null, no account field is formatted, shown or filled even though an
            ' IBAN is stored.
            If Not drwExtract("DOS_TYPE") Is DBNull.Value Then
                If (drwExtract("DOS_TYPE").ToString() = "1") Then
                    ' Only the country code from cboCodePaysBanque goes in the first IBAN box.
                    ' This relies on the country combo having been set from DOS_CODEPAYS above.
                    txtIban1.Text = cboCodePaysBanque.SelectedValue
                Else
                    radBBAN.Checked = True
                End If

                'Formate les champs en fonction du pays
                General.GeneralFormaterChampsIbanBban(gbxCompteBancaire, CStr(cboCodePaysBanque.SelectedValue))

                'Montre les champs en fonction du pays et du type
                General.GeneralMontrerChampsIbanBban(gbxCompteBancaire, CStr(cboCodePaysBanque.SelectedValue), CInt(drwExtract("DOS_TYPE")))

                'Pré-remplis les champs en fonction du type
                General.GeneralPreremplirChampsIbanBban(gbxCompteBancaire, CStr(drwExtract("DOS_IBAN")), CInt(drwExtract("DOS_TYPE")), cboCodePaysBanque.SelectedValue)

            End If
        Else
            'Si l'iban n'est pas rempli et si c'est un compte français
            If TransformeCStr(cboCodePaysBanque.SelectedValue) = "FR" Then

                ' A French account with no IBAN is read as a BBAN built from the four legacy
                ' columns, concatenated in the order DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB. A
                ' null part is skipped, so the string comes out shorter rather than padded.
                radBBAN.Checked = True

                'Lire à l'aide du bban de la banque ancienne norme
                Dim strRib As String = ""

                If Not drwExtract("DOS_CB") Is DBNull.Value Then
                    strRib = strRib & drwExtract("DOS_CB").ToString
                End If

                If Not drwExtract("DOS_CG") Is DBNull.Value Then
                    strRib = strRib & drwExtract("DOS_CG").ToString
                End If

                If Not drwExtract("DOS_COMPTE") Is DBNull.Value Then
                    strRib = strRib & drwExtract("DOS_COMPTE").ToString
                End If

                If Not drwExtract("DOS_CLERIB") Is DBNull.Value Then
                    strRib = strRib & drwExtract("DOS_CLERIB").ToString
                End If

                'Formate les champs en fonction du pays
                General.GeneralFormaterChampsIbanBban(gbxCompteBancaire, CStr(cboCodePaysBanque.SelectedValue))

                'Montre les champs en fonction du pays et du type
                General.GeneralMontrerChampsIbanBban(gbxCompteBancaire, CStr(cboCodePaysBanque.SelectedValue), 2)

                'Pré-remplis les champs en fonction du type
                General.GeneralPreremplirChampsIbanBban(gbxCompteBancaire, strRib, 2, cboCodePaysBanque.SelectedValue)
            End If

        End If
        'remplir le combobox des comptes pour frais bancaire. Créer ici parce qu'elle est nécessaire a remplir dans le cas d'ancienne norme
        RemplirComboComptesFrais()
        'populate widgets compte pour frais bancaire
        If Not drwExtract("DOS_FRAIS_INTITULE") Is DBNull.Value Then
            blnActiverEventCboSelectChanged = False
            cbosCompteFrais.SelectedValue = drwExtract("DOS_FRAIS_INTITULE")
            blnActiverEventCboSelectChanged = True

            'iban pour le compte frais
            If Not drwExtract("DOS_FRAIS_IBAN") Is DBNull.Value AndAlso Not drwExtract("DOS_FRAIS_TYPE") Is DBNull.Value Then

                If (drwExtract("DOS_FRAIS_TYPE").ToString() = "1") Then
                    ' Type "1" means IBAN, and only the country code goes in the first box. Any
                    ' other type falls back to BBAN.
                    txtIbanFrais1.Text = cboCodePaysBanque.SelectedValue
                Else
                    'Si c'est un iban ambiguu, on selectionne le bouton bban
                    radBBANFrais.Checked = True

                End If

                'Formate les champs en fonction du pays
                General.GeneralFormaterChampsIbanBban(pnlCompteFrais, CStr(cboCodePaysBanque.SelectedValue), "Frais")

                'Montre les champs en fonction du pays et du type
                General.GeneralMontrerChampsIbanBban(pnlCompteFrais, CStr(cboCodePaysBanque.SelectedValue), CInt(drwExtract("DOS_FRAIS_TYPE")), "Frais")

                'Pré-remplis les champs en fonction du type
                General.GeneralPreremplirChampsIbanBban(pnlCompteFrais, CStr(drwExtract("DOS_FRAIS_IBAN")), CInt(drwExtract("DOS_FRAIS_TYPE")), cboCodePaysBanque.SelectedValue, "Frais")
            End If

            'devise pour le compte frais
            If Not drwExtract("DOS_FRAIS_DEVISE") Is DBNull.Value Then cboDeviseFrais.SelectedValue() = drwExtract("DOS_FRAIS_DEVISE")
        Else
            blnActiverEventCboSelectChanged = False
            ' With no fee account, both the fee account and its currency are cleared with events
            ' disabled.
            cbosCompteFrais.SelectedIndex = -1
            cboDeviseFrais.SelectedValue() = -1
            blnActiverEventCboSelectChanged = True
        End If


        If Not drwExtract("DOS_NOMFIC") Is DBNull.Value Then txtNomFichier.Text = drwExtract("DOS_NOMFIC")

        'Test de type d'applis et remplissage des champs correspondants
        'Dans quels applis cette banque est-elle rentrée
        Dim strDebit As String = ""
        ' A null structure stays empty and is completed to the defaults below.
        If Not drwExtract("DOS_STRUCT_REMISE") Is DBNull.Value Then
            strDebit = drwExtract("DOS_STRUCT_REMISE")
        End If

        'Corriger
        If strDebit.Length = 0 Then
            ' A missing or short DOS_STRUCT_REMISE is completed from the right so it always has at
            ' least five characters. Positions 1, 2 and 4 are read below. Worked example: "2"
            ' becomes "21101", "" becomes "11101" and "102" becomes "10201". A value of five or
            ' more characters is kept as it is.
            strDebit = "11101"
        ElseIf strDebit.Length = 1 Then
            strDebit = strDebit & "1101"
        ElseIf strDebit.Length = 2 Then
            strDebit = strDebit & "101"
        ElseIf strDebit.Length = 3 Then
            strDebit = strDebit & "01"
        ElseIf strDebit.Length = 4 Then
            strDebit = strDebit & "1"
        End If

        ' Slots: (0) character at index 1 of the completed structure, (1) fee account title, (2)
        ' fee account type, (3) fee account IBAN. Slot 0 is later passed to CInt, so a non-digit
        ' at that position throws instead of returning False.
        strFraisToutNormal = New String() {Nothing, Nothing, Nothing, Nothing}
        'Remplir intitule compte à partir des de la chaine chaine structure
        strFraisToutNormal(0) = strDebit.Substring(1, 1)

        'remplir les chps du compte pour frais si necessaire
        If Not drwExtract("DOS_FRAIS_INTITULE") Is DBNull.Value Then strFraisToutNormal(1) = drwExtract("DOS_FRAIS_INTITULE")
        If Not drwExtract("DOS_FRAIS_TYPE") Is DBNull.Value Then strFraisToutNormal(2) = drwExtract("DOS_FRAIS_TYPE")
        If Not drwExtract("DOS_FRAIS_IBAN") Is DBNull.Value Then strFraisToutNormal(3) = drwExtract("DOS_FRAIS_IBAN")

        'Vérifier si c'est une banque ancienne
        If strDebit.Substring(2, 1) = "0" Then ' c'est de type Tout normal
            ' Only a "0" at index 2 clears the flag. Any other character sets it, including the
            ' "1" that the defaults add.
            blnVerrueAncNorme = False
        Else
            blnVerrueAncNorme = True
        End If

        ' Slot 0 gets the character at index 4 of the structure. Slots 1 to 6 hold the debit bank
        ' code, BIC, country, currency, account type and IBAN, left empty where the column is
        ' null. Slot 0 is passed to CInt for the Swift remittance type.
        strDonneesSwift(0) = strDebit.Substring(4, 1) ' le type d'utilisation Offert, Commandé
        ' Maintenant tester et remplir les champs RFT
        'Remplir le dictionnaire de données pour le RFT
        If Not drwExtract("DOS_BANQUE_RFT") Is DBNull.Value Then strDonneesSwift(1) = drwExtract("DOMICILIATION_SOCIETE.DOS_CODE") 'banqueDebiter
        ' Only the debit side filled here is used by the RFT case. The bank slot takes the
        ' DOMICILIATION_SOCIETE.DOS_CODE column.
        If Not drwExtract("DOS_BIC_RFT") Is DBNull.Value Then strDonneesSwift(2) = drwExtract("DOS_BIC_RFT") 'bicDebiter
        If Not drwExtract("DOS_CODEPAYS_RFT") Is DBNull.Value Then strDonneesSwift(3) = drwExtract("DOS_CODEPAYS_RFT") 'codePaysDebiter
        If Not drwExtract("DOS_DEVISE_RFT") Is DBNull.Value Then strDonneesSwift(4) = drwExtract("DOS_DEVISE_RFT") 'deviseDebiter
        If Not drwExtract("DOS_TYPE_RFT") Is DBNull.Value Then strDonneesSwift(5) = drwExtract("DOS_TYPE_RFT") 'typeCompte
        If Not drwExtract("DOS_IBAN_RFT") Is DBNull.Value Then strDonneesSwift(6) = drwExtract("DOS_IBAN_RFT") 'ibanDebiter
        'Remplir les renseignements juste après client, il faut d'abord lui associer un banque, avant de lui sélectionner une raison sociale

        'Remplir montant decouvert
        dblMontantDecouvert = 0
        ' A null or zero overdraft stays at 0. The amount is shown only by the TRVW case.
        If Not drwExtract("DOS_MONTANT_DECOUVERT") Is DBNull.Value Then
            If CDbl(drwExtract("DOS_MONTANT_DECOUVERT")) <> 0 Then
                dblMontantDecouvert = drwExtract("DOS_MONTANT_DECOUVERT")
            End If
        End If

        'Remplir les info de structure remise
        If RecupererDonneesAppli() Then
            ' The loop reads objTableTemp after RecupererDonneesAppli. Everything needed from the
            ' account row must already be copied into drwExtract and the locals above before that
            ' call.
            For Each drwAppliCourante In objTableTemp.Rows
                ' A row without APPL_CODE makes the method return False, because blnRemplirChps is
                ' never set. The remaining rows are not handled, and neither are the IBAN forcing
                ' and SauvegarderDonnees(False).
                If drwAppliCourante("APPL_CODE") Is DBNull.Value Then
                    'champs vide
                    RemplirChamps = blnRemplirChps
                    Exit Function
                End If
                Select Case drwAppliCourante("APPL_CODE").ToString
                    Case "VIRINT"
                        'Remplir données spécifiques contenaht NBP, AncNorme, Frais de compte etc..
                        If blnVerrueNBP Then
                            chkFluxNxBP.Checked = True
                            'Afficher le bouton de configuration de NBP
                            chkFluxNxBP.Checked = True
                        End If
                        ' The old-standard boxes are only ever unchecked here, never checked.
                        If Not blnVerrueAncNorme Then
                            chkAncNorme.Checked = False
                            chkAncNorme2.Checked = False
                        End If
                        chkVirInt.Checked = True
                        txtVirInt.Enabled = True

                        cboTypeRemise.Enabled = True

                        pnlCompteFrais.Enabled = True

                        If drwAppliCourante("DOS_EMETTEUR") IsNot DBNull.Value Then txtVirInt.Text = drwAppliCourante("DOS_EMETTEUR")

                        ' CInt of one character from the remittance structure. With the defaults
                        ' this is "1".
                        cboTypeRemise.SelectedValue = CInt(strFraisToutNormal(0))
                        If Not strFraisToutNormal(1) Is Nothing Then
                            blnActiverEventCboSelectChanged = False
                            cbosCompteFrais.SelectedValue = strFraisToutNormal(1)
                            blnActiverEventCboSelectChanged = True
                            If Not strFraisToutNormal(3) Is Nothing Then
                                If Not strFraisToutNormal(2) Is Nothing Then
                                    If (strFraisToutNormal(2) = "1") Then
                                        txtIbanFrais1.Text = cboCodePaysBanque.SelectedValue
                                    Else
                                        'Si c'est un iban ambiguu, on selectionne le bouton bban
                                        radBBANFrais.Checked = True
                                    End If

                                    'Formate les champs en fonction du pays
                                    General.GeneralFormaterChampsIbanBban(pnlCompteFrais, CStr(cboCodePaysBanque.SelectedValue), "Frais")

                                    'Montre les champs en fonction du pays et du type
                                    General.GeneralMontrerChampsIbanBban(pnlCompteFrais, CStr(cboCodePaysBanque.SelectedValue), CInt(strFraisToutNormal(2)), "Frais")

                                    'Pré-remplis les champs en fonction du type
                                    General.GeneralPreremplirChampsIbanBban(pnlCompteFrais, strFraisToutNormal(3), CInt(strFraisToutNormal(2)), cboCodePaysBanque.SelectedValue, "Frais")
                                End If
                            End If
                        Else
                            blnActiverEventCboSelectChanged = False
                            cbosCompteFrais.SelectedIndex = -1
                            cboDeviseFrais.SelectedValue() = -1
                            blnActiverEventCboSelectChanged = True
                        End If

                    Case "TRVW"
                        'Gerer le relevé de compte et la configuration de relevé de compte
                        If TransformeCStr(cboCodePaysBanque.SelectedValue) = "FR" _
                        Or TransformeCStr(cboCodePaysBanque.SelectedValue) = "MC" Then
                            ' The statement and overdraft are enabled only for FR or MC accounts,
                            ' even when TRVW is present.
                            chkReleve.Checked = True
                            txtMontantDecouvert.Enabled = True
                            txtMontantDecouvert.setMontantFormate(dblMontantDecouvert, txtMontantDecouvert.longueurPartieEntiereDuMontant, txtMontantDecouvert.NbDecimales)
                        End If

                    Case "SCT"
                        ChkSCT.Checked = True
                        txtSCT.Enabled = True
                        If drwAppliCourante("DOS_EMETTEUR") IsNot DBNull.Value Then txtSCT.Text = drwAppliCourante("DOS_EMETTEUR")
                    Case "SDD"
                        chkSDD.Checked = True
                        txtSDD.Enabled = True
                        If Not drwAppliCourante("DOS_EMETTEUR") Is DBNull.Value Then txtSDD.Text = drwAppliCourante("DOS_EMETTEUR")
                    Case "B2B"
                        chkSDD_B2B.Checked = True
                        txtSDDB2B.Enabled = True
                        If drwAppliCourante("DOS_EMETTEUR") IsNot DBNull.Value Then txtSDDB2B.Text = drwAppliCourante("DOS_EMETTEUR")
                    Case "SMR"
                        chkSMR.Checked = True
                        txtSEPAmailICQX.Enabled = True
                        If drwAppliCourante("DOS_EMETTEUR") IsNot DBNull.Value Then
                            ' Trimmed, unlike the other issuer numbers, which are copied as
                            ' stored.
                            txtSEPAmailICQX.Text = drwAppliCourante("DOS_EMETTEUR").ToString.Trim()
                        End If
                    Case "RFT"
                        'Gérer la structure remise combiné avec swift
                        If Not blnVerrueAncNorme Then
                            chkAncNorme.Checked = False
                            chkAncNorme2.Checked = False
                        End If
                        'Cocher le checkbox Swift et remplir ses données
                        chkSwift.Checked = True
                        txtSwift.Enabled = True
                        cboTypeRemiseSwift.Enabled = True

                        pnlCompteDebiter.Enabled = True

                        If drwAppliCourante("DOS_EMETTEUR") IsNot DBNull.Value Then txtSwift.Text = drwAppliCourante("DOS_EMETTEUR")

                        ' CInt of the character taken from index 4 of the structure.
                        cboTypeRemiseSwift.SelectedValue = CInt(strDonneesSwift(0))
                        'Verifier que le compte de débit est renseigné
                        If Not strDonneesSwift(1) Is Nothing Then
                            blnActiverEventCboSelectChanged = False
                            cbosBanqueDebiter.SelectedValue = strDonneesSwift(1)

                            blnActiverEventCboSelectChanged = True
                            'BIC
                            If Not strDonneesSwift(2) Is Nothing Then txtBICDebiter.Text = strDonneesSwift(2)

                            ' This runs even when slot 2 is empty, testing whatever the BIC box
                            ' already holds.
                            General.GeneralTestCodeBic("INT", txtBICDebiter, ErrorProvider1)

                            'Pays
                            If Not strDonneesSwift(3) Is Nothing Then cboCodePaysDebiter.SelectedValue = strDonneesSwift(3)
                            'devise
                            If Not strDonneesSwift(4) Is Nothing Then cboDeviseDebiter.SelectedValue = strDonneesSwift(4)
                            'Iban ou Bban
                            If Not strDonneesSwift(6) Is Nothing AndAlso CStr(strDonneesSwift(6)).Length > 0 Then
                                If Not strDonneesSwift(5) Is Nothing Then
                                    ' "1" selects IBAN and puts the whole stored IBAN in the first
                                    ' box, "0" selects free format, and any other value selects
                                    ' BBAN. The same type goes through CInt below, so a
                                    ' non-numeric type throws.
                                    Select Case strDonneesSwift(5)
                                        Case "1" 'Iban
                                            radIBANDebiter.Checked = True
                                            txtIbanDebiter1.Text = strDonneesSwift(6)
                                        Case "0" 'Libre
                                            radLibreDebiter.Checked = True
                                        Case Else
                                            radBBANDebiter.Checked = True
                                    End Select

                                    'Formate les champs en fonction du pays
                                    General.GeneralFormaterChampsIbanBban(pnlCompteDebiter, strDonneesSwift(3), "Debiter")

                                    'Montre les champs en fonction du pays et du type
                                    General.GeneralMontrerChampsIbanBban(pnlCompteDebiter, strDonneesSwift(3), CInt(strDonneesSwift(5)), "Debiter")

                                    'Pré-remplis les champs en fonction du type
                                    General.GeneralPreremplirChampsIbanBban(pnlCompteDebiter, strDonneesSwift(6), CInt(strDonneesSwift(5)), strDonneesSwift(3), "Debiter")
                                End If
                            End If
                        Else
                            ' le coté debiteur est vide et doit être vide
                            blnActiverEventCboSelectChanged = False
                            cbosBanqueDebiter.SelectedIndex = -1
                            blnActiverEventCboSelectChanged = True
                        End If
                End Select
            Next
        End If

        'Toujours choisir Iban dès qu'il y a un SEPA (SCT, SDD ou SMR)
        If ChkSCT.Checked OrElse chkSDD.Checked _
        OrElse chkSMR.Checked Then
            ' This comes after the loop because the SCT, SDD and SMR boxes are only checked inside
            ' it. With any of them, the account is forced to IBAN and BBAN is locked.
            radIBAN.Checked = True
            radBBAN.Enabled = False
        Else
            radBBAN.Enabled = True
        End If

        ' Reached only when every application row had a code.
        SauvegarderDonnees(False)

        Return True
    End Function
    '********************************


End Class

' Loads a beneficiary's bank account into the international transfer form and writes beneficiary,
' company link, bank and account records to the transfer database. RemplirChampsCompte reads one
' row of objTableBeneficiaire, locks that row's bank for the current user, then fills the bank,
' IBAN/BBAN and, when chkFiltre is ticked, the beneficiary's default transfer fields. Each Ajouter
' function inserts a row, then reads back the highest identifier matching a text key into
' intIdBenef, intIdBanque or intIdCompte. Later statements read these shared fields, so the
' beneficiary and bank identifiers must be set before AjouterCompte or ModifierCompte runs. Every
' database function returns False when a statement reports 0 or a lookup finds nothing, and
' objTableTemp is reused as scratch storage by each lookup.
#Region "Imports"
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls.Localization
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing
Imports ComponentFactory.Krypton
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Workspace
Imports DevExpress.XtraEditors.Controls
Imports ADODB
Imports ADODB.CommandTypeEnum
Imports ADODB.CursorOptionEnum
Imports ADODB.EventStatusEnum
Imports ADODB.FieldAttributeEnum
Imports ADODB.LockTypeEnum
Imports ADODB.ObjectStateEnum
Imports ADODB.ParameterAttributeEnum
Imports ADODB.ParameterDirectionEnum
Imports ADODB.DataTypeEnum
Imports DevExpress.XtraGrid.Views.Layout
Imports System.Runtime.InteropServices
Imports Microsoft.Win32.TaskScheduler
Imports Microsoft.Office.Interop
Imports DevExpress.XtraGauges.Core.Model
Imports Microsoft.Office.Interop.Outlook
Imports Microsoft.Office.Core
Imports ClassImpression
Imports System.Xml.Serialization
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraCharts
Imports ExportationEbics
Imports System.Web.Mail
Imports System.Data.SqlClient
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
#End Region

Partial Public Class FormVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions - personnelles"
    '********************************************************************
    'But : Remplir les champs du compte du virement en fonction du bénéficiaire
    'Appelée par : LoadBeneficiaire , cboCompte_SelectionChangeCommitted
    'Appelle : RemplirChampsBanque , ViderChampsBanque
    'Entrée : 
    '   Paramètres entrant : 
    '   Paramètres sortants :
    'Remarque : 
    '********************************************************************
    Private Sub RemplirChampsCompte(Optional intIndex As Integer = -1)
        ' The default of -1 is not a valid row position, so callers must pass the index of the
        ' wanted beneficiary row in objTableBeneficiaire.
        Dim objRow As DataRow = objTableBeneficiaire.Rows(intIndex)
        strNbDecimalesGroupe = CStr(0)
        ' Lecture de l'id du compte du bénéficiaire
        Try
            ' A null or non-numeric DOB_CODE makes the conversion throw. Alert 8104 is then shown
            ' and the method exits before any field is touched, so intIdCompte keeps its previous
            ' value.
            intIdCompte = CInt(objRow("DOB_CODE"))
        Catch ex As System.Exception
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            '"Erreur lors de la lecture (réservé à l'administrateur). Impossible de lire la colonne DOB_CODE dans la table MESDOMICIL."
            Exit Sub
        End Try

        ' Lecture de l'identifiant banque
        If objRow("ID_BANQUE") IsNot DBNull.Value Then
            ' Remplissage des champs relatifs à la banque
            blnActiverEventCboSelectChanged = False
            blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, CInt(objRow("ID_BANQUE")), intIdBanque, 0, 0, General.gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, -1, 0)
            If blnModifAutorisee Then
                ' The bank is selected first, and the bank fields are then filled from the combo's
                ' resulting value rather than from the row.
                cbosBanque.SelectedValue = objRow("ID_BANQUE")
                RemplirChampsBanque(cbosBanque.SelectedValue)
            Else
                ' Bank locked by someone else: the combo and all bank fields are cleared so the
                ' locked bank cannot stay selected. Focus is then returned to the combo so another
                ' bank can be chosen.
                Alerte1.AlerteAfficherMessage(8608, "", "", "")
                'Fiche verrouillée par un autre utilisateur
                'Message non bloquant - Affichage en bas de l'écran
                cbosBanque.SelectedValue = -1
                blnActiverEventCboSelectChanged = False
                cbosBanque.SelectedValue = -1
                cbosBanque.ResetText()
                ViderChampsBanque(True)
                cbosBanque.Focus()
            End If
            ' Restored on both the locked and unlocked paths, so later user changes to cbosBanque
            ' fire the handler again.
            blnActiverEventCboSelectChanged = True
        End If
        ' ----- Mise à jour du IBAN/BBAN : ----------------------------------------

        If objRow("DOB_IBAN") IsNot DBNull.Value AndAlso CStr(objRow("DOB_IBAN")).Length > 0 Then
            If objRow("DOB_TYPE") IsNot DBNull.Value Then
                ' A stored type of "1" means IBAN, and every other non-null value is treated as
                ' BBAN. This matches the '1'/'2' written by AjouterCompte and ModifierCompte.
                If objRow("DOB_TYPE").ToString = "1" Then 'C'est un IBAN
                    radIBAN.Checked = True
                    ' The first IBAN box receives the value currently selected in
                    ' cboCodePaysBanque.
                    txtIban1.Text = cboCodePaysBanque.SelectedValue
                Else
                    radBBAN.Checked = True
                End If

                ' Formater les champs de saisie en fonction du code Pays
                General.GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "")

                ' Montrer les champs de saisie en fonction du type de Iban/Bban
                General.GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, objRow("DOB_TYPE"), "")

                ' Préremplir les champs de saisie du Iban/Bban avec la base de données
                General.GeneralPreremplirChampsIbanBban(pnlIbanBban, objRow("DOB_IBAN"), objRow("DOB_TYPE"), cboCodePaysBanque.SelectedValue, "")
            Else
                ' A number with no type cannot be split, so the panel is cleared. In IBAN mode the
                ' country value is put back into the first box only when a country is actually
                ' selected.
                General.GeneralViderChampsIbanBban(pnlIbanBban, "")
                If radIBAN.Checked AndAlso cboCodePaysBanque.SelectedIndex <> -1 Then
                    txtIban1.Text = cboCodePaysBanque.SelectedValue
                End If
            End If
        Else
            ' Vider les champs si le compte n'a pas de IBAN/Bban
            General.GeneralViderChampsIbanBban(pnlIbanBban, "")
            If radIBAN.Checked AndAlso cboCodePaysBanque.SelectedIndex <> -1 Then
                txtIban1.Text = cboCodePaysBanque.SelectedValue
            End If
        End If

        ' The beneficiary's stored defaults are copied only when chkFiltre is ticked. A control
        ' whose BackColor equals couleurVerr is left as it is, so only controls without that
        ' colour are overwritten.
        If chkFiltre.Checked = True Then
            If objRow("BENEF_REF_OPE") IsNot DBNull.Value AndAlso Not Object.Equals(txtReference.BackColor, couleurVerr) Then
                txtReference.Text = CStr(objRow("BENEF_REF_OPE"))
            End If

            ' All four reason lines depend on txtMotif1's colour. A null column leaves the current
            ' text of that line unchanged rather than blanking it.
            If Not Object.Equals(txtMotif1.BackColor, couleurVerr) Then
                If objRow("BENEF_MOTIF1") IsNot DBNull.Value Then
                    txtMotif1.Text = CStr(objRow("BENEF_MOTIF1"))
                End If

                If objRow("BENEF_MOTIF2") IsNot DBNull.Value Then
                    txtMotif2.Text = CStr(objRow("BENEF_MOTIF2"))
                End If

                If objRow("BENEF_MOTIF3") IsNot DBNull.Value Then
                    txtMotif3.Text = CStr(objRow("BENEF_MOTIF3"))
                End If

                If objRow("BENEF_MOTIF4") IsNot DBNull.Value Then
                    txtMotif4.Text = CStr(objRow("BENEF_MOTIF4"))
                End If
            End If

            If Not Object.Equals(chkCodePaysBDF.BackColor, couleurVerr) Then
                ' An empty string counts as no BDF country, just like a null.
                If (objRow("BENEF_CODEPAYS_BDF") IsNot DBNull.Value) AndAlso (objRow("BENEF_CODEPAYS_BDF").ToString <> "") Then
                    chkCodePaysBDF.Checked = True
                    cboPaysBDF.SelectedValue = objRow("BENEF_CODEPAYS_BDF")
                    'Lecture d'un paramétrage existant plus vérifier la validité
                    If TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue, False, True) = Nothing Then
                        chkCodePaysBDF.Checked = False
                        cboPaysBDF.SelectedValue = -1
                    End If
                Else
                    chkCodePaysBDF.Checked = False
                    cboPaysBDF.SelectedValue = -1
                End If
            End If

            ' The decimal count is read before the currency and amount are assigned, and only when
            ' the currency combo does not carry couleurVerr.
            If objRow("BENEF_NBDECIMALE") IsNot DBNull.Value AndAlso Not Object.Equals(cboDevise.BackColor, couleurVerr) Then
                strNbDecimalesGroupe = CStr(objRow("BENEF_NBDECIMALE"))
            End If
            If objRow("BENEF_DEVISE") IsNot DBNull.Value AndAlso Not Object.Equals(cboDevise.BackColor, couleurVerr) Then
                cboDevise.SelectedValue = objRow("BENEF_DEVISE")
            End If
            If objRow("BENEF_MONTANT") IsNot DBNull.Value AndAlso Not Object.Equals(txtMontant.getTextbox.BackColor, couleurVerr) Then
                ' The stored amount is reformatted with the control's own integer length and
                ' decimal count.
                txtMontant.setMontantFormate(CStr(objRow("BENEF_MONTANT")), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
            End If
            strNbDecimalesGroupe = CStr(0)

            'Lecture des frais par défaut
            If Not Object.Equals(cboEco.BackColor, couleurVerr) Then
                ' The economic code default comes from General.gstrCodeEco and is also recorded in
                ' donneesBase(27). When it is empty, the first list item is selected instead.
                If General.gstrCodeEco <> "" Then
                    cboEco.SelectedValue = General.gstrCodeEco
                    ' Mémorisation dans donneesBase()
                    donneesBase(27) = General.gstrCodeEco
                Else
                    cboEco.SelectedIndex = 0
                End If
            End If

            ' The fee code default follows the same pattern from General.gstrCodeFrais.
            If Not Object.Equals(cboFrais.BackColor, couleurVerr) Then
                If General.gstrCodeFrais <> "" Then
                    cboFrais.SelectedValue = General.gstrCodeFrais
                    'Mémorisation dans donneesBase()
                    donneesBase(28) = General.gstrCodeFrais
                Else
                    cboFrais.SelectedIndex = 0
                End If
            End If
            ' The payment mode default follows the same pattern from General.gstrModeReg.
            If Not Object.Equals(cboModeReg.BackColor, couleurVerr) Then
                If General.gstrModeReg <> "" Then
                    cboModeReg.SelectedValue = General.gstrModeReg
                    'Mémorisation dans donneesBase()
                    donneesBase(28) = General.gstrModeReg
                Else
                    cboModeReg.SelectedIndex = 0
                End If
            End If
        End If

    End Sub

#End Region

#Region "Fonctions - Banque"

    '********************************************************************
    'But : Test de presence de la manière de paiement du virement dans la base de données 
    'Appelée par :  ValiderVirement
    '               
    'Appelle :
    'Entrée : 
    '   Paramètres entrant : 
    '   Paramètres sortants :
    'Remarque : 
    '********************************************************************
    Private Function TestPresenceBaseVirement() As Boolean
        Dim strRequete As String

        ' Looks for another live transfer (REV_NUM null, VIR_NUM different from intIdVir) with the
        ' same beneficiary, company, account and amount. The intIdVir exclusion appears twice with
        ' the same value.
        strRequete = "SELECT VIR_NUM from VIREMENT Where ID_BENEF = " & intIdBenef & " AND VIR_NUM <> " & intIdVir & " AND SOC_CODE = " & General.gintSocieteSelectionne & " AND DOB_CODE = " & intIdCompte & " AND VIR_MONTANT = " & txtMontant.getMontant & " AND REV_NUM IS NULL And VIR_NUM <> " & intIdVir
        ' The execution date is added as a condition only when chkDateExecution is ticked.
        ' Otherwise transfers on any date match.
        If chkDateExecution.Checked = False Then
        Else
            strRequete = strRequete & " AND VIR_EXECUTION = " & TurboDLL.General.FormaterDate(dtpDateExecution.DateTime, False)
        End If

        strRequete = strRequete & ";"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleVIRINT.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' The result depends only on whether a table object comes back, and the row count is not
        ' read here. The returned rows remain in objTableTemp.
        If objTableTemp Is Nothing Then
            Return False
        End If

        Return True
    End Function

    '********************************************************************
    'But : Ajout du bénéficiaire du virement dans la base de données 
    'Appelée par : ValiderVirement()
    'Appelle : AjouterSocieteBenef()
    'Entrée : 
    '   Paramètres entrant : 
    '   Paramètres sortants :
    'Remarque : 
    '********************************************************************
    Private Function AjouterBeneficiaire() As Boolean
        Dim strRequete As String
        Dim strRequete2 As String

        ' Formatage de la requéte 
        strRequete = "INSERT INTO BENEFICIAIRE ( BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, BENEF_AD3, BENEF_CODEPAYS, BENEF_TEL, BENEF_IDNAT ) VALUES ( '" & Replace(cbosCodeBenef.Text, "'", "''") & "', '" & Replace(txtRaisonSociale.Text, "'", "''") & "', '" & Replace(txtAdresse1.Text, "'", "''") & "', '" & Replace(txtAdresse2.Text, "'", "''") & "', '" & Replace(txtAdresse3.Text, "'", "''") & "', '" & TurboDLL.General.TransformeCStr(cboCodePays.SelectedValue, False, True) & "', '" & Replace(txtnumTelephone.Text, "'", "''") & "', '" & Replace(txtIdentification.Text, "'", "''") & "' );"

        ' Exécution de la requete
        If (BaseDeDonnees.ExecuterRequete(strRequete, ModuleVIRINT.BDD(), True, Nothing, True, -1, Nothing) = 0) Then
            Return False
        End If

        ' Formatage de la requéte 
        strRequete2 = "SELECT ID_BENEF from BENEFICIAIRE WHERE BENEF_CODE = '" & Replace(cbosCodeBenef.Text, "'", "''") & "' ORDER BY ID_BENEF DESC;"

        ' Exécution de la requete
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete2, ModuleVIRINT.BDD(), True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        Else
            intIdBenef = CInt(objTableTemp.Rows(0)("ID_BENEF"))
        End If

        ' The company link uses the intIdBenef just read, so it has to follow the lookup. A
        ' failure here leaves the beneficiary row inserted but returns False.
        If AjouterSocieteBenef() = False Then
            Return False
        End If

        Return True
    End Function

    '********************************************************************
    'But : Ajout du bénéficiaire lié à la société du virement dans la base de données 
    'Appelée par : AjouterBeneficiaire()
    'Appelle : 
    'Entrée : 
    '   Paramètres entrant : 
    '   Paramètres sortants :
    'Remarque : 
    '********************************************************************
    Private Function AjouterSocieteBenef() As Boolean
        Dim strRequete As String

        ' Formatage de la requéte 
        strRequete = "INSERT INTO SOCIETE_BENEFICIAIRE ( SOC_CODE, ID_BENEF ) VALUES ( '" & General.gintSocieteSelectionne.ToString & "', '" & intIdBenef.ToString & "');"

        ' Exécution de la requete
        If (BaseDeDonnees.ExecuterRequete(strRequete, ModuleVIRINT.BDD(), True, Nothing, True, -1, Nothing) = 0) Then
            Return False
        End If

        Return True
    End Function

    '********************************************************************
    'But : Modifier le bénéficiaire du virement dans la base de données 
    'Appelée par : ValiderVirement()
    'Appelle : 
    'Entrée : 
    '   Paramètres entrant : 
    '   Paramètres sortants :
    'Remarque : 
    '********************************************************************
    Private Function ModifierBeneficiaire() As Boolean
        Dim strRequete As String
        ' Formatage de la requéte 
        strRequete = "UPDATE BENEFICIAIRE SET BENEF_CODE='" & Replace(cbosCodeBenef.Text, "'", "''") & "', BENEF_RS='" & Replace(txtRaisonSociale.Text, "'", "''") & "', BENEF_AD1='" & Replace(txtAdresse1.Text, "'", "''") & "', BENEF_AD2='" & Replace(txtAdresse2.Text, "'", "''") & "', BENEF_AD3='" & Replace(txtAdresse3.Text, "'", "''") & "', BENEF_CODEPAYS='" & TurboDLL.General.TransformeCStr(cboCodePays.SelectedValue, False, True) & "', BENEF_TEL='" & Replace(txtnumTelephone.Text, "'", "''") & "', BENEF_IDNAT='" & Replace(txtIdentification.Text, "'", "''") & "' WHERE ID_BENEF=" & intIdBenef.ToString & ";"

        ' Exécution de la requete
        If (BaseDeDonnees.ExecuterRequete(strRequete, ModuleVIRINT.BDD(), True, Nothing, True, -1, Nothing) = 0) Then
            Return False
        End If

        Return True
    End Function

    '********************************************************************
    'But : Ajout d'un compte domiciliation du bénéficiaire dans la base de données 
    'Appelée par : ValiderVirement
    'Appelle : 
    'Entrée : 
    '   Paramètres entrant : 
    '   Paramètres sortants :
    'Remarque : 
    '********************************************************************
    Private Function AjouterCompte() As Boolean
        Dim strRequete As String
        Dim strIbanBban As String
        Dim objControl As System.Windows.Forms.Control
        Dim objTextBox As ControlUtil.TextboxUtil
        Dim intIndex As Integer = 0
        Dim StrComplete As String = ""

        ' The IBAN or BBAN typed in the panel. Unlike ModifierCompte, an empty value is accepted
        ' and stored as empty.
        strIbanBban = RecupererIbanBban()

        strRequete = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( ID_BENEF, DOB_IBAN, DOB_TYPE, ID_BANQUE, DOB_AGENCE ) VALUES ( '" & intIdBenef.ToString & "', "
        ' In VB, And/AndAlso bind tighter than Or/OrElse. An IBAN is therefore stored only when it
        ' differs from the text of txtIban1 alone, and a BBAN only when it is non-empty. For
        ' example, an IBAN panel holding just the country value stores an empty number.
        If radIBAN.Checked AndAlso strIbanBban <> txtIban1.Text OrElse Not radIBAN.Checked And strIbanBban <> "" Then

            ' This reads as IBAN, or (BBAN with pnlBbanInconnu enabled): the raw value is stored
            ' in both cases. Otherwise the known-format BBAN is rebuilt from its fixed-width
            ' boxes.
            If radIBAN.Checked Or radBBAN.Checked And pnlBbanInconnu.Enabled = True Then
                strRequete = strRequete & "'" & Replace(strIbanBban, "'", "''") & "', "
            Else

                ' Indexes 1 to 4 are looped outside the control scan, so the parts are joined in
                ' txtBban1..txtBban4 order whatever the panel's control order.
                For intIndex = 1 To 4
                    For Each objControl In pnlBbanConnu.Controls
                        If objControl.Name = "txtBban" & intIndex Then
                            objTextBox = CType(objControl, ControlUtil.TextboxUtil)

                            If objTextBox.Text.Length < objTextBox.Properties.MaxLength Then
                                StrComplete = StrComplete & objTextBox.Text & Space(objTextBox.Properties.MaxLength - objTextBox.Text.Length)
                            Else
                                StrComplete = StrComplete & objTextBox.Text
                            End If
                        End If
                    Next
                Next

                StrComplete = StrComplete.TrimEnd
                strRequete = strRequete & "'" & Replace(StrComplete, "'", "''") & "', "
            End If
            ' The type is written as '1' for IBAN and '2' for any other mode. RemplirChampsCompte
            ' reads these codes back.
            If radIBAN.Checked = True Then
                strRequete = strRequete & "'1', "
            Else
                strRequete = strRequete & "'2', "
            End If
        Else
            ' With no number to store, both DOB_IBAN and DOB_TYPE are written as empty strings.
            strRequete = strRequete & "'', "
            strRequete = strRequete & "'', "
        End If
        ' intIdBanque is inserted unquoted and must already hold the bank's identifier. The
        ' account label comes from the cbosCompte text.
        strRequete = strRequete & intIdBanque & ", '" & Replace(cbosCompte.Text, "'", "''") & "' );"

        If (BaseDeDonnees.ExecuterRequete(strRequete, ModuleVIRINT.BDD(), True, Nothing, True, -1, Nothing) = 0) Then
            Return False
        End If

        ' The new account is read back by label and beneficiary, highest DOB_CODE first, and that
        ' value becomes intIdCompte.
        strRequete = "SELECT DOB_CODE from DOMICILIATION_BENEFICIAIRE WHERE DOB_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "' AND ID_BENEF = " & intIdBenef.ToString & " ORDER BY DOB_CODE DESC;"

        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleVIRINT.BDD(), True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        Else
            intIdCompte = CInt(objTableTemp.Rows(0)("DOB_CODE"))
        End If

        Return True

    End Function

    '********************************************************************
    'But : modification d'un compte domiciliation du bénéficiaire dans la base de données 
    'Appelée par : ValiderVirement
    'Appelle : 
    'Entrée : 
    '   Paramètres entrant : 
    '   Paramètres sortants :
    'Remarque : 
    '********************************************************************
    Private Function ModifierCompte() As Boolean
        Dim blnReturn As Boolean
        Dim strRequete As String
        Dim strIbanBban As String
        Dim objControl As System.Windows.Forms.Control
        Dim objTextBox As ControlUtil.TextboxUtil
        Dim intIndex As Integer = 0
        Dim StrComplete As String = ""

        ' Lecture du Iban ou Bban
        strIbanBban = RecupererIbanBban()

        ' Test de remplissage : le Iban ou Bban doit être rempli ,  si ce n'est pas le cas demander le code BBAN
        If TurboDLL.General.IsEmpty(strIbanBban, True) Then
            If radBBAN.Checked Then
                ' Message bloquant
                Alerte1.AlerteAfficherMessage(5615, "", "", "") 'Veuillez saisir un numéro de compte
            Else
                ' Message bloquant
                Alerte1.AlerteAfficherMessage(5602, "", "", "") 'Le code Iban est obligatoire
            End If
            Return False
        End If

        ' Formatage de la requéte 
        strRequete = "UPDATE DOMICILIATION_BENEFICIAIRE SET "
        If radIBAN.Checked AndAlso strIbanBban <> txtIban1.Text OrElse Not radIBAN.Checked And strIbanBban <> "" Then

            If radIBAN.Checked Or radBBAN.Checked And pnlBbanInconnu.Enabled = True Then
                strRequete = strRequete & "DOB_IBAN = '" & Replace(strIbanBban, "'", "''") & "', "
            Else

                For intIndex = 1 To 4
                    For Each objControl In pnlBbanConnu.Controls
                        If objControl.Name = "txtBban" & intIndex Then
                            objTextBox = CType(objControl, ControlUtil.TextboxUtil)

                            If objTextBox.Text.Length < objTextBox.Properties.MaxLength Then
                                StrComplete = StrComplete & objTextBox.Text & Space(objTextBox.Properties.MaxLength - objTextBox.Text.Length)
                            Else
                                StrComplete = StrComplete & objTextBox.Text
                            End If
                        End If
                    Next
                Next

                StrComplete = StrComplete.TrimEnd
                strRequete = strRequete & "DOB_IBAN = '" & Replace(StrComplete, "'", "''") & "', "
            End If

            If radIBAN.Checked = True Then
                strRequete = strRequete & "DOB_TYPE = '1', "
            Else
                strRequete = strRequete & "DOB_TYPE = '2', "
            End If
        Else
            strRequete = strRequete & "DOB_IBAN = '', "
            strRequete = strRequete & "DOB_TYPE = '', "
        End If
        ' The WHERE clause requires both ID_BENEF and DOB_CODE, so no row is changed unless
        ' intIdCompte belongs to intIdBenef.
        strRequete = strRequete & "ID_BANQUE=" & intIdBanque & ", DOB_AGENCE='" & Replace(cbosCompte.Text, "'", "''") & "' WHERE ID_BENEF=" & intIdBenef & " AND DOB_CODE=" & intIdCompte & ";"

        blnReturn = False
        ' A return of 0 is treated as failure. Only a successful update is logged.
        If (BaseDeDonnees.ExecuterRequete(strRequete, ModuleVIRINT.BDD(), True, Nothing, True, -1, Nothing) = 0) Then
            blnReturn = False
        Else
            blnReturn = True
        End If

        ' Log pour la modification du bénéficiaire
        If blnReturn Then
            ' The log line combines translated fixed text with the beneficiary's name and code and
            ' the selected company's name.
            TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Virement international"), TurboDLL.GestionLogs.CodeActionLog.MODIFICATION, TurboDLL.GestionLogs.TypeElementLog.BENEFICIAIRE, "", True, Nothing, True, Nothing, Nothing, TurboDLL.General.Traduire("Modification du bénéficiaire") & " """ & txtRaisonSociale.Text & """ (" & cbosCodeBenef.Text & ") " & TurboDLL.General.Traduire("dans la société") & " """ & TurboDLL.General.gstrSocieteSelectionne & """", True, Nothing, Nothing)
        End If

        Return blnReturn

    End Function

    '********************************************************************
    'But : Ajout d'une banque du bénéficiaire dans la base de données 
    'Appelée par : ValiderVirement
    'Appelle : 
    'Entrée : 
    '   Paramètres entrant : 
    '   Paramètres sortants :
    'Remarque : 
    '********************************************************************
    Private Function AjouterBanque() As Boolean
        Dim strRequete As String
        Dim strRequete2 As String

        ' The bank country passes through TransformeCStr, and quotes in the name, addresses and
        ' BIC are doubled.
        strRequete = "INSERT INTO BANQUE ( BQE_CODEPAYS, BQE_NOM, BQE_AD1, BQE_AD2, BQE_AD3, BQE_BIC ) VALUES ( '" & TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', '" & Replace(cbosBanque.Text, "'", "''") & "', '" & Replace(txtAdresseBanque1.Text, "'", "''") & "', '" & Replace(txtAdresseBanque2.Text, "'", "''") & "', '" & Replace(txtAdresseBanque3.Text, "'", "''") & "', '" & Replace(txtCodeBic.Text, "'", "''") & "' );"

        If (BaseDeDonnees.ExecuterRequete(strRequete, ModuleVIRINT.BDD(), True, Nothing, True, -1, Nothing) = 0) Then
            Return False
        End If

        ' The new bank is read back by name, highest ID_BANQUE first. A reused name therefore
        ' resolves to the newest bank, whose identifier is then used by AjouterCompte.
        strRequete2 = "SELECT ID_BANQUE from BANQUE WHERE BQE_NOM = '" & Replace(cbosBanque.Text, "'", "''") & "' ORDER BY ID_BANQUE DESC;"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete2, ModuleVIRINT.BDD(), True, Nothing, -1, Nothing, Nothing)

        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        Else
            intIdBanque = CInt(objTableTemp.Rows(0)("ID_BANQUE"))
        End If

        Return True

    End Function


#End Region

End Class

' Builds the group row and the other-groups list for the beneficiary form, and saves beneficiary,
' bank and account records with SQL text built from the form's controls. The insert methods chain
' through shared fields: AjouterBeneficiaire sets intIdBenef and then calls AjouterSocieteBenef,
' AjouterBanque sets intIdBanque, and AjouterCompte reads both and sets intIdCompte, which
' ModifierCompte uses in its WHERE clause. So intIdBenef and intIdBanque must hold the right ids
' before AjouterCompte or ModifierCompte runs. Each write method returns False as soon as a
' statement gives 0 or an id lookup finds no row.
Imports ControlUtil
Imports TurboDLL.General
Imports TurboDLL.Securite
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports TurboDLL.BaseDeDonnees
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraInputPanel
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors.Repository
Imports TurboDLL.Suppression
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraEditors.DXErrorProvider
Imports TurboDLL
Imports DevExpress.XtraSplashScreen

Partial Public Class FormBeneficiaireInternationalGroupe
    Inherits XtraForm

    ''' <summary>
    ''' Fills the single edit row of DataTableGroupe from Ligne when one is given, otherwise with
    ''' blank defaults; it also fills or clears the four motif text boxes.
    ''' </summary>
    Private Sub PreremplirDataGridGroupe(Optional ByVal Ligne As DataRow = Nothing)
        Dim intAttente As Integer = 0
        Dim CopyDataTable As DataTable = New DataTable
        ' The grid always edits a single row, row 0. A new row is added only when the table is
        ' empty, and drW then refers to row 0 in every case.
        Dim drW As DataRow = DataTableGroupe.NewRow()
        If DataTableGroupe.Rows.Count = 0 Then
            DataTableGroupe.Rows.Add(drW)
        End If
        drW = DataTableGroupe.Rows(0)

        ' drW and DataTableGroupe.Rows(0) are the same row, so the typed values written in the
        ' BENEF_AUTO branch below replace the string copies made first.
        If Ligne Is Nothing = False Then
            ' Copies all nineteen columns through TransformeCStr before the schedule columns are
            ' set again with their proper types.
            DataTableGroupe.Rows(0).Item("BENEF_REPERE") = TransformeCStr(Ligne.Item("BENEF_REPERE"))
            DataTableGroupe.Rows(0).Item("BENEF_MONTANT") = TransformeCStr(Ligne.Item("BENEF_MONTANT"))
            DataTableGroupe.Rows(0).Item("BENEF_DEVISE") = TransformeCStr(Ligne.Item("BENEF_DEVISE"))
            DataTableGroupe.Rows(0).Item("BENEF_REF_OPE") = TransformeCStr(Ligne.Item("BENEF_REF_OPE"))
            DataTableGroupe.Rows(0).Item("BENEF_CODEPAYS_BDF") = TransformeCStr(Ligne.Item("BENEF_CODEPAYS_BDF"))
            DataTableGroupe.Rows(0).Item("BENEF_ECO") = TransformeCStr(Ligne.Item("BENEF_ECO"))
            DataTableGroupe.Rows(0).Item("BENEF_FRAIS") = TransformeCStr(Ligne.Item("BENEF_FRAIS"))
            DataTableGroupe.Rows(0).Item("BENEF_MODE_REG") = TransformeCStr(Ligne.Item("BENEF_MODE_REG"))
            DataTableGroupe.Rows(0).Item("BENEF_MOTIF1") = TransformeCStr(Ligne.Item("BENEF_MOTIF1"))
            DataTableGroupe.Rows(0).Item("BENEF_MOTIF2") = TransformeCStr(Ligne.Item("BENEF_MOTIF2"))
            DataTableGroupe.Rows(0).Item("BENEF_MOTIF3") = TransformeCStr(Ligne.Item("BENEF_MOTIF3"))
            DataTableGroupe.Rows(0).Item("BENEF_MOTIF4") = TransformeCStr(Ligne.Item("BENEF_MOTIF4"))
            DataTableGroupe.Rows(0).Item("BENEF_PERIODICITE") = TransformeCStr(Ligne.Item("BENEF_PERIODICITE"))
            DataTableGroupe.Rows(0).Item("BENEF_PREMIER_VIR") = TransformeCStr(Ligne.Item("BENEF_PREMIER_VIR"))
            DataTableGroupe.Rows(0).Item("BENEF_NB_VIR") = TransformeCStr(Ligne.Item("BENEF_NB_VIR"))
            DataTableGroupe.Rows(0).Item("BENEF_FIN_VIR") = TransformeCStr(Ligne.Item("BENEF_FIN_VIR"))
            DataTableGroupe.Rows(0).Item("BENEF_TOP_DATE") = TransformeCStr(Ligne.Item("BENEF_TOP_DATE"))
            DataTableGroupe.Rows(0).Item("BENEF_NBDECIMALE") = TransformeCStr(Ligne.Item("BENEF_NBDECIMALE"))
            DataTableGroupe.Rows(0).Item("BENEF_AUTO") = TransformeCStr(Ligne.Item("BENEF_AUTO"))

            ' Ligne's BENEF_AUTO must not be DBNull here, since CBool of DBNull throws
            ' InvalidCastException.
            If CBool(Ligne("BENEF_AUTO")) Then
                drW.Item("BENEF_PERIODICITE") = Ligne.Item("BENEF_PERIODICITE")
                ' Uses CDate with no null check, so an automatic row needs a first transfer date;
                ' the end date and top date below are checked and keep DBNull.
                drW.Item("BENEF_PREMIER_VIR") = CDate(Ligne.Item("BENEF_PREMIER_VIR"))
                drW.Item("BENEF_NB_VIR") = Ligne.Item("BENEF_NB_VIR")

                If Ligne.Item("BENEF_FIN_VIR") Is DBNull.Value Then
                    drW.Item("BENEF_FIN_VIR") = DBNull.Value
                Else
                    drW.Item("BENEF_FIN_VIR") = CDate(Ligne.Item("BENEF_FIN_VIR"))
                End If

                If Ligne.Item("BENEF_TOP_DATE") Is DBNull.Value Then
                    drW.Item("BENEF_TOP_DATE") = DBNull.Value
                Else
                    drW.Item("BENEF_TOP_DATE") = CDate(Ligne.Item("BENEF_TOP_DATE"))
                End If

                drW.Item("BENEF_NBDECIMALE") = Ligne.Item("BENEF_NBDECIMALE")
                drW.Item("BENEF_AUTO") = True
            Else
                ' Without automatic transfers the schedule is reset: periodicity and count "0",
                ' first transfer today with no time part, no end date and no top date. The decimal
                ' count still comes from Ligne.
                drW.Item("BENEF_PERIODICITE") = "0"
                drW.Item("BENEF_PREMIER_VIR") = Date.Today
                drW.Item("BENEF_NB_VIR") = "0"
                drW.Item("BENEF_FIN_VIR") = DBNull.Value
                drW.Item("BENEF_TOP_DATE") = DBNull.Value
                drW.Item("BENEF_NBDECIMALE") = Ligne.Item("BENEF_NBDECIMALE")
                drW.Item("BENEF_AUTO") = False
            End If


            ' These assignments read Ligne directly rather than through TransformeCStr, so a
            ' DBNull motif would fail to convert to the Text string.
            txtMotif1.Text = Ligne("BENEF_MOTIF1")
            txtMotif2.Text = Ligne("BENEF_MOTIF2")
            txtMotif3.Text = Ligne("BENEF_MOTIF3")
            txtMotif4.Text = Ligne("BENEF_MOTIF4")
        Else
            ' The new-group defaults use strGroupe as the group marker, a zero amount and two
            ' decimals.
            DataTableGroupe.Rows(0).Item("BENEF_REPERE") = strGroupe
            DataTableGroupe.Rows(0).Item("BENEF_MONTANT") = "0"
            DataTableGroupe.Rows(0).Item("BENEF_DEVISE") = ""
            DataTableGroupe.Rows(0).Item("BENEF_REF_OPE") = ""
            DataTableGroupe.Rows(0).Item("BENEF_CODEPAYS_BDF") = ""
            DataTableGroupe.Rows(0).Item("BENEF_ECO") = ""
            DataTableGroupe.Rows(0).Item("BENEF_FRAIS") = ""
            DataTableGroupe.Rows(0).Item("BENEF_MODE_REG") = ""
            DataTableGroupe.Rows(0).Item("BENEF_MOTIF1") = ""
            DataTableGroupe.Rows(0).Item("BENEF_MOTIF2") = ""
            DataTableGroupe.Rows(0).Item("BENEF_MOTIF3") = ""
            DataTableGroupe.Rows(0).Item("BENEF_MOTIF4") = ""
            DataTableGroupe.Rows(0).Item("BENEF_PERIODICITE") = ""
            ' Now keeps the current time of day, whereas the non-automatic branch above uses
            ' Date.Today.
            DataTableGroupe.Rows(0).Item("BENEF_PREMIER_VIR") = Now
            DataTableGroupe.Rows(0).Item("BENEF_NB_VIR") = 0
            DataTableGroupe.Rows(0).Item("BENEF_FIN_VIR") = DBNull.Value
            DataTableGroupe.Rows(0).Item("BENEF_TOP_DATE") = DBNull.Value
            DataTableGroupe.Rows(0).Item("BENEF_NBDECIMALE") = "2"
            DataTableGroupe.Rows(0).Item("BENEF_AUTO") = False

            txtMotif1.ResetText()
            txtMotif2.ResetText()
            txtMotif3.ResetText()
            txtMotif4.ResetText()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds DataTableAutreGroupe from objTableGroupesCompteSelectionne and then picks the
    ''' display mode from the number of rows.
    ''' </summary>
    Private Sub PreremplirDataGridAutresGroupes()
        Dim ligneDR As DataRow

        ' The table is cleared before the count check, so an empty source also leaves the grid
        ' empty instead of keeping earlier rows.
        DataTableAutreGroupe.BeginLoadData()
        DataTableAutreGroupe.Clear()
        DataTableAutreGroupe.EndLoadData()

        Dim CopyDataTable As DataTable = New DataTable

        ' Only five columns are copied into the Autre-prefixed columns. For example, three source
        ' rows give three grid rows and AUTRES_GROUPES_REDUIT.
        If objTableGroupesCompteSelectionne.Rows.Count > 0 Then
            DataTableAutreGroupe.BeginLoadData()
            DataTableAutreGroupe.Clear()
            For Each ligneDR In objTableGroupesCompteSelectionne.Rows
                Dim drW As DataRow = DataTableAutreGroupe.NewRow()
                drW.Item("AutreBENEF_REPERE") = ligneDR.Item("BENEF_REPERE")
                drW.Item("AutreBENEF_MONTANT") = ligneDR.Item("BENEF_MONTANT")
                drW.Item("AutreBENEF_DEVISE") = ligneDR.Item("BENEF_DEVISE")
                drW.Item("AutreBENEF_NBDECIMALE") = ligneDR.Item("BENEF_NBDECIMALE")
                drW.Item("AutreBENEF_AUTO") = ligneDR.Item("BENEF_AUTO")
                DataTableAutreGroupe.Rows.Add(drW)
            Next ligneDR
            DataTableAutreGroupe.EndLoadData()
        End If
        ' An empty list selects AUCUN_AUTRE_GROUPE, and any row selects AUTRES_GROUPES_REDUIT.
        If DataTableAutreGroupe.Rows.Count = 0 Then
            Afficher(AUCUN_AUTRE_GROUPE)
        Else
            Afficher(AUTRES_GROUPES_REDUIT)
        End If
    End Sub

#Region "Base de données"

    ''' <summary>
    ''' Inserts the beneficiary, reads back its id into intIdBenef, and then adds the company link;
    ''' it returns True only when all three steps succeed.
    ''' </summary>
    Private Function AjouterBeneficiaire() As Boolean
        Dim strRequete As String
        ' An empty mail box gives the bare SQL keyword NULL, while any text is escaped and quoted.
        ' For example, "a@b" becomes 'a@b'.
        Dim strMail As String = "NULL" ' Pour gérer la valeur NULL dans la base de donnée
        If txtMail.Text <> "" Then
            strMail = "'" & EchapperTexteSql(txtMail.Text) & "'"
        End If
        strRequete = "INSERT INTO BENEFICIAIRE ( " _
                     & "BENEF_CODE, " _
                     & "BENEF_RS, " _
                     & "BENEF_AD1, " _
                     & "BENEF_AD2, " _
                     & "BENEF_AD3, " _
                     & "BENEF_CODEPAYS, " _
                     & "BENEF_TEL, " _
                     & "BENEF_MAIL, " _
                     & "BENEF_IDNAT " _
                     & ") VALUES ( " _
                     & "'" & EchapperTexteSql(cbosCodeBenef.Text) & "', " _
                     & "'" & EchapperTexteSql(txtRaisonSociale.Text) & "', " _
                     & "'" & EchapperTexteSql(txtAdresse1.Text) & "', " _
                     & "'" & EchapperTexteSql(txtAdresse2.Text) & "', " _
                     & "'" & EchapperTexteSql(txtAdresse3.Text) & "', " _
                     & "'" & TransformeCStr(cboCodePays.SelectedValue) & "', " _
                     & "'" & EchapperTexteSql(txtnumTelephone.Text) & "', " _
                     & strMail & ", " _
                     & "'" & EchapperTexteSql(txtIdentification.Text) & "' );"

        ' A result of 0 from ExecuterRequete is taken as failure, and the id lookup below is then
        ' skipped.
        If ExecuterRequete(strRequete, ListeModule.ModuleVIRINT.BDD) = 0 Then
            Return False
        End If

        'on enregiste l'id du bénéficiare en mémoire
        Dim strDonnees As String
        ' The new row is found by its code, and the descending order puts the highest ID_BENEF
        ' first. If several rows share the code, the latest one is taken.
        strDonnees = "SELECT ID_BENEF from BENEFICIAIRE WHERE BENEF_CODE = '" & EchapperTexteSql(cbosCodeBenef.Text) & "' ORDER BY ID_BENEF DESC;"
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strDonnees, ListeModule.ModuleVIRINT.BDD)
        If objTableTemp Is Nothing Then
            Return False
        Else
            If objTableTemp.Rows.Count = 0 Then
                Return False
            End If
        End If
        ' intIdBenef must be set before AjouterSocieteBenef runs, because that insert reads it.
        intIdBenef = CInt(objTableTemp.Rows(0).Item("ID_BENEF"))

        'on ajoute dans la table SOCIETE_BENEFICIAIRE
        If AjouterSocieteBenef() = False Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Links the selected company gintSocieteSelectionne to intIdBenef; both numbers are written
    ''' inside quotes.
    ''' </summary>
    Private Function AjouterSocieteBenef() As Boolean
        Dim strRequete As String
        strRequete = "INSERT INTO SOCIETE_BENEFICIAIRE ( " _
                        & "SOC_CODE, " _
                        & "ID_BENEF " _
                        & ") VALUES ( " _
                        & "'" & gintSocieteSelectionne.ToString & "', " _
                        & "'" & intIdBenef.ToString & "');"

        If ExecuterRequete(strRequete, ListeModule.ModuleVIRINT.BDD) = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Updates every beneficiary field of the row whose ID_BENEF equals intIdBenef, with the same
    ''' NULL rule for an empty mail box as the insert.
    ''' </summary>
    Private Function ModifierBeneficiaire() As Boolean
        Dim strRequete As String
        Dim strMail As String = "NULL" ' Pour gérer la valeur NULL dans la base de donnée
        If txtMail.Text <> "" Then
            strMail = "'" & EchapperTexteSql(txtMail.Text) & "'"
        End If
        '---
        strRequete = "UPDATE BENEFICIAIRE SET " _
                   & "BENEF_CODE='" & EchapperTexteSql(cbosCodeBenef.Text) & "', " _
                   & "BENEF_RS='" & EchapperTexteSql(txtRaisonSociale.Text) & "', " _
                   & "BENEF_AD1='" & EchapperTexteSql(txtAdresse1.Text) & "', " _
                   & "BENEF_AD2='" & EchapperTexteSql(txtAdresse2.Text) & "', " _
                   & "BENEF_AD3='" & EchapperTexteSql(txtAdresse3.Text) & "', " _
                   & "BENEF_CODEPAYS='" & TransformeCStr(cboCodePays.SelectedValue) & "', " _
                   & "BENEF_TEL='" & EchapperTexteSql(txtnumTelephone.Text) & "', " _
                   & "BENEF_MAIL=" & strMail & ", " _
                   & "BENEF_IDNAT='" & EchapperTexteSql(txtIdentification.Text) & "' WHERE ID_BENEF=" & intIdBenef.ToString & ";"

        ' A result of 0, for example when no row has that ID_BENEF, gives False.
        If ExecuterRequete(strRequete, ListeModule.ModuleVIRINT.BDD) = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Inserts the bank account for intIdBenef and intIdBanque. The IBAN or BBAN column comes from
    ''' the mode radios, and the new DOB_CODE is read back into intIdCompte.
    ''' </summary>
    Private Function AjouterCompte() As Boolean
        Dim strRequete As String
        Dim strDonnees As String
        'on gére le format de l'iban
        Dim strIban As String
        ' RecupererIbanBban gives the account number that the gate below compares with the first
        ' IBAN box.
        strIban = RecupererIbanBban()
        strRequete = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( " _
                         & "ID_BENEF, " _
                         & "DOB_IBAN, " _
                         & "DOB_TYPE, " _
                         & "ID_BANQUE, " _
                         & "DOB_AGENCE " _
                         & ") VALUES ( " _
                         & "'" & intIdBenef.ToString & "', "
        ' The empty branches mean "write the number". In IBAN mode the value must differ from
        ' txtIban1 alone, and in BBAN mode it must be non-empty. Any other case writes empty
        ' DOB_IBAN and DOB_TYPE values.
        If radIBAN.Checked AndAlso strIban <> txtIban1.Text Then
        ElseIf Not radIBAN.Checked And Not (strIban = "") Then
        Else
            strRequete &= "'', "
            strRequete &= "'', "
            ' The jump skips both the number and the type, so exactly two values are added on
            ' every path before Suite.
            GoTo Suite
        End If
        ' The value from RecupererIbanBban is used in IBAN mode or when the unknown-BBAN panel is
        ' shown; otherwise the known-BBAN boxes are joined.
        If radIBAN.Checked Or (radBBAN.Checked And pnlBbanInconnu.Visible = True) Then
            strRequete &= "'" & EchapperTexteSql(strIban) & "', "
        Else
            Dim objTextBox As Control = Nothing
            Dim objTextBoxTry As TextboxUtil = Nothing
            Dim ContainerCourant As Integer = 0
            Dim strTooltip As String = ""

            ' The outer loop fixes the order txtBban1 to txtBban4 whatever the order of the
            ' panel's Controls collection, and hidden boxes are skipped.
            For ContainerCourant = 1 To 4
                For Each objTextBox In pnlBbanConnu.Controls
                    If objTextBox.Name = "txtBban" & ContainerCourant Then
                        If objTextBox.Visible = True Then
                            objTextBoxTry = objTextBox
                            ' Each visible box is padded with spaces to its MaxLength so every
                            ' part starts at a fixed position. For example, "123" in a 5-character
                            ' box followed by "45678" gives "123  45678".
                            If objTextBoxTry.Text.Length < objTextBoxTry.Properties.MaxLength Then
                                strTooltip &= objTextBoxTry.Text & Space(objTextBoxTry.Properties.MaxLength - objTextBoxTry.Text.Length)
                            Else
                                strTooltip &= objTextBoxTry.Text
                            End If
                        End If
                    End If
                Next objTextBox
            Next ContainerCourant
            ' Only trailing padding is removed; spaces inside, between parts, are kept.
            strTooltip = strTooltip.TrimEnd()
            strRequete &= "'" & EchapperTexteSql(strTooltip) & "', "
        End If
        ' The type column is '1' for IBAN mode and '2' otherwise.
        If radIBAN.Checked Then
            strRequete &= "'1', "
        Else
            strRequete &= "'2', "
        End If
' intIdBanque is written unquoted as a number, and the agency text comes from cbosCompte.
Suite:
        strRequete &= intIdBanque.ToString & ", " _
                     & "'" & EchapperTexteSql(cbosCompte.Text) & "' );"

        If ExecuterRequete(strRequete, ListeModule.ModuleVIRINT.BDD) = 0 Then
            Return False
        End If

        'on enregistre l'id du compte en mémoire
        strDonnees = "SELECT DOB_CODE from DOMICILIATION_BENEFICIAIRE WHERE DOB_AGENCE = '" & EchapperTexteSql(cbosCompte.Text) & "' AND ID_BENEF = " & intIdBenef.ToString & " ORDER BY DOB_CODE DESC;"

        ' The lookup matches on agency and beneficiary and takes the highest DOB_CODE, which
        ' becomes intIdCompte for later updates.
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strDonnees, ListeModule.ModuleVIRINT.BDD)
        If objTableTemp Is Nothing Then
            Return False
        Else
            If objTableTemp.Rows.Count = 0 Then
                Return False
            End If
        End If
        intIdCompte = CInt(objTableTemp.Rows(0).Item("DOB_CODE"))

        Return True
    End Function

    ''' <summary>
    ''' Updates the account identified by both intIdBenef and intIdCompte, with the same IBAN/BBAN
    ''' rules as AjouterCompte written as column assignments.
    ''' </summary>
    Private Function ModifierCompte() As Boolean
        Dim strRequete As String
        Dim strIban As String
        strIban = RecupererIbanBban()
        strRequete = "UPDATE DOMICILIATION_BENEFICIAIRE SET "
        ' The same gate as in AjouterCompte: an IBAN equal to the first box alone, or an empty
        ' BBAN, blanks both DOB_IBAN and DOB_TYPE.
        If radIBAN.Checked AndAlso strIban <> txtIban1.Text Then
        ElseIf Not radIBAN.Checked And Not (strIban = "") Then

        Else
            strRequete &= "DOB_IBAN = '', "
            strRequete &= "DOB_TYPE = '', "
            GoTo Suite
        End If

        ' IBAN mode or the unknown-BBAN panel uses the value from RecupererIbanBban directly;
        ' otherwise the boxes are joined below.
        If radIBAN.Checked Or (radBBAN.Checked And pnlBbanInconnu.Visible = True) Then
            strRequete &= "DOB_IBAN = '" & EchapperTexteSql(strIban) & "', "
        Else
            Dim objTextBox As Control = Nothing
            Dim objTextBoxTry As TextboxUtil = Nothing
            Dim ContainerCourant As Integer = 0
            Dim strTooltip As String = ""

            ' The known BBAN is padded and joined in the same way as in AjouterCompte, so both
            ' methods store identical text for identical input.
            For ContainerCourant = 1 To 4
                For Each objTextBox In pnlBbanConnu.Controls
                    If objTextBox.Name = "txtBban" & ContainerCourant Then
                        If objTextBox.Visible = True Then
                            objTextBoxTry = objTextBox
                            If objTextBoxTry.Text.Length < objTextBoxTry.Properties.MaxLength Then
                                strTooltip &= objTextBoxTry.Text & Space(objTextBoxTry.Properties.MaxLength - objTextBoxTry.Text.Length)
                            Else
                                strTooltip &= objTextBoxTry.Text
                            End If
                        End If
                    End If
                Next objTextBox
            Next ContainerCourant
            strTooltip = strTooltip.TrimEnd()
            strRequete &= "DOB_IBAN = '" & EchapperTexteSql(strTooltip) & "', "
        End If
        ' DOB_TYPE is reached only when the gate above let the number through.
        If radIBAN.Checked Then
            strRequete &= "DOB_TYPE = '1', "
        Else
            strRequete &= "DOB_TYPE = '2', "
        End If

' The bank, the agency and the WHERE clause are always written, even when the number and type were
' blanked.
Suite:
        strRequete &= "ID_BANQUE=" & intIdBanque.ToString & ", " _
                    & "DOB_AGENCE='" & EchapperTexteSql(cbosCompte.Text) & "' WHERE ID_BENEF=" & intIdBenef.ToString & " AND DOB_CODE=" & intIdCompte.ToString & ";"
        If ExecuterRequete(strRequete, ListeModule.ModuleVIRINT.BDD) = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Inserts a bank from the bank fields and then reads its id back into intIdBanque, which the
    ''' account methods use.
    ''' </summary>
    Private Function AjouterBanque() As Boolean
        Dim strRequete As String
        strRequete = "INSERT INTO BANQUE ( " _
                         & "BQE_CODEPAYS, " _
                         & "BQE_NOM, " _
                         & "BQE_AD1, " _
                         & "BQE_AD2, " _
                         & "BQE_AD3, " _
                         & "BQE_BIC " _
                         & ") VALUES ( " _
                         & "'" & TransformeCStr(cboCodePaysBanque.SelectedValue) & "', " _
                         & "'" & EchapperTexteSql(cbosBanque.Text) & "', " _
                         & "'" & EchapperTexteSql(txtAdresseBanque1.Text) & "', " _
                         & "'" & EchapperTexteSql(txtAdresseBanque2.Text) & "', " _
                         & "'" & EchapperTexteSql(txtAdresseBanque3.Text) & "', " _
                         & "'" & EchapperTexteSql(txtCodeBic.Text) & "' );"

        If ExecuterRequete(strRequete, ListeModule.ModuleVIRINT.BDD) = 0 Then
            Return False
        End If

        'on enregiste l'id de la banque en mémoire
        Dim strDonnees As String = "SELECT ID_BANQUE from BANQUE WHERE BQE_NOM = '" & EchapperTexteSql(cbosBanque.Text) & "' ORDER BY ID_BANQUE DESC;"
        ' The id is found by bank name and the highest ID_BANQUE is taken, so a repeated name
        ' resolves to the latest row.
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strDonnees, ListeModule.ModuleVIRINT.BDD)
        If objTableTemp Is Nothing Then
            Return False
        Else
            If objTableTemp.Rows.Count = 0 Then
                Return False
            End If
        End If
        ' intIdBanque is set only when the insert and the lookup both succeed; on failure it keeps
        ' its earlier value.
        intIdBanque = CInt(objTableTemp.Rows(0).Item("ID_BANQUE"))

        Return True
    End Function

    ''' <summary>
    ''' Overwrites every field of the BANQUE row with ID_BANQUE equal to intIdBanque; a result of 0
    ''' gives False.
    ''' </summary>
    Private Function ModifierBanque() As Boolean

        Dim strRequete As String
        strRequete = "UPDATE BANQUE SET " _
        & "BQE_CODEPAYS='" & TransformeCStr(cboCodePaysBanque.SelectedValue) & "', " _
        & "BQE_NOM='" & EchapperTexteSql(cbosBanque.Text) & "', " _
        & "BQE_AD1='" & EchapperTexteSql(txtAdresseBanque1.Text) & "', " _
        & "BQE_AD2='" & EchapperTexteSql(txtAdresseBanque2.Text) & "', " _
        & "BQE_AD3='" & EchapperTexteSql(txtAdresseBanque3.Text) & "', " _
        & "BQE_BIC='" & EchapperTexteSql(txtCodeBic.Text) & "' WHERE ID_BANQUE=" & intIdBanque.ToString & ";"

        If ExecuterRequete(strRequete, ListeModule.ModuleVIRINT.BDD) = 0 Then
            Return False
        End If

        Return True
    End Function

    ' Double les apostrophes d'une valeur texte insérée dans une requête
    Private Function EchapperTexteSql(ByVal strValeur As String) As String
        ' Nothing becomes an empty string, so callers can pass control text directly. For example,
        ' l'Isle becomes l''Isle.
        If strValeur Is Nothing Then
            Return ""
        End If
        Return strValeur.Replace("'", "''")
    End Function

#End Region

End Class

' Holds one euro transfer in public fields, fills them from one of three forms, and writes them to
' the VIREMENT table with SQL built by string concatenation. The caller builds an instance from a
' form and sets the four ids, either through the constructor or through majID. It then calls
' Ajouter to insert a row and read its VIR_NUM back into intIdVirement, or Modifier to update the
' row with that number. Ajouter and CompterDoublonsBase both look for other rows with the same
' beneficiary, company, account, amount and optional execution date, and both overwrite the shared
' objTable. Compare matches two instances field by field, and IsEuropeen runs a fixed series of
' checks on the stored values.
Option Strict Off
Option Explicit On
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules

Public Class ClsVirementEUR

    Public intIdVirement As Integer
    Public intIdBenef As Integer
    Public intIdDest As Integer
    Public intIdBanque As Integer
    Public intIdCompte As Integer
    Public strCodeBenef As String
    Public strCodeDest As String
    Public strRaisonSociale As String
    Public strAdresse1 As String
    Public strAdresse2 As String
    Public strAdresse3 As String
    Public strCodePaysBenef As String
    Public strCodePaysDest As String
    Public strTelephone As String
    Public strIdentifiantBenef As String
    Public strIdentifiantDest As String
    Public strDomiciliation As String
    Public strNomBanque As String
    Public strCodeBic As String
    Public strCodePaysBanque As String
    Public strAdresse1Banque As String
    Public strAdresse2Banque As String
    Public strADresse3Banque As String
    Public strIban As String
    Public strDevise As String
    ''' <summary>
    ''' Concatenated into the SQL without quotes, so it must be text the database reads as a number.
    ''' </summary>
    Public strMontant As String
    Public strReferenceVirement As String
    Public strMotif1 As String
    Public strMotif2 As String
    Public strMotif3 As String
    Public strMotif4 As String
    ''' <summary>
    ''' When False, dtDateExecution is ignored everywhere. Ajouter and Modifier write NULL, the
    ''' duplicate queries add no date condition, and Compare skips the date.
    ''' </summary>
    Public blnDateExecution As Boolean
    Public dtDateExecution As Date
    Public strCodeEco As String
    Public strCodeFrais As String
    Public strModeReglement As String
    Public strCodePaysBDF As String
    ''' <summary>
    ''' Numeric form of the amount. Only the threshold checks against
    ''' General.SEUIL_BALANCE_PAIEMENTS read it.
    ''' </summary>
    Public dblMontant As Double
    ''' <summary>
    ''' Only Ajouter reads blnFiltre and strFiltre. It writes strFiltre into VIR_REPERE when
    ''' blnFiltre is set, and an empty string otherwise. Modifier leaves VIR_REPERE unchanged.
    ''' </summary>
    Public blnFiltre As Boolean
    Public strFiltre As String

    ''' <summary>
    ''' Overwritten by each query in Ajouter and CompterDoublonsBase, so after either call it holds
    ''' that call's result.
    ''' </summary>
    Public objTable As New DataTable

    ''' <summary>
    ''' Marks the controls the FormVirementEuropeen constructor reads: a field is copied only when
    ''' its control has this BackColor.
    ''' </summary>
    Private couleurVerr As System.Drawing.Color = Color.Yellow
    Private couleurFond As System.Drawing.Color = SystemColors.Window

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Reads only the controls whose BackColor equals couleurVerr. Every other string field stays
    ''' Nothing and every other number keeps its default. intIdVirement defaults to -1, which marks
    ''' an unsaved transfer for Ajouter's read-back query. Each id is taken from its parameter only
    ''' when the matching code or name control is coloured.
    ''' </summary>
    Public Sub New(ByVal frm As FormVirementEuropeen, ByVal pIdCompte As Integer, ByVal pIdBenef As Integer, ByVal pIdBanque As Integer, Optional ByVal pIdVirement As Integer = -1)

        intIdVirement = pIdVirement
        If frm.cbosCodeBenef.BackColor = couleurVerr Then strCodeBenef = frm.cbosCodeBenef.Text : intIdBenef = pIdBenef

        If frm.txtRaisonSociale.BackColor = couleurVerr Then strRaisonSociale = frm.txtRaisonSociale.Text
        If frm.txtAdresse1.BackColor = couleurVerr Then strAdresse1 = frm.txtAdresse1.Text
        If frm.txtAdresse2.BackColor = couleurVerr Then strAdresse2 = frm.txtAdresse2.Text
        If frm.txtAdresse3.BackColor = couleurVerr Then strAdresse3 = frm.txtAdresse3.Text
        If frm.cboCodePays.BackColor = couleurVerr Then strCodePaysBenef = frm.cboCodePays.SelectedValue
        If frm.txtnumTelephone.BackColor = couleurVerr Then strTelephone = frm.txtnumTelephone.Text
        If frm.txtIdentification.BackColor = couleurVerr Then strIdentifiantBenef = frm.txtIdentification.Text
        If frm.cbosCompte.BackColor = couleurVerr Then strDomiciliation = frm.cbosCompte.Text : intIdCompte = pIdCompte


        If frm.cbosBanque.BackColor = couleurVerr Then strNomBanque = frm.cbosBanque.Text : intIdBanque = pIdBanque
        If frm.txtCodeBic.BackColor = couleurVerr Then strCodeBic = frm.txtCodeBic.Text
        If frm.cboCodePaysBanque.BackColor = couleurVerr Then strCodePaysBanque = frm.cboCodePaysBanque.SelectedValue
        If frm.txtAdresseBanque1.BackColor = couleurVerr Then strAdresse1Banque = frm.txtAdresseBanque1.Text
        If frm.txtAdresseBanque2.BackColor = couleurVerr Then strAdresse2Banque = frm.txtAdresseBanque2.Text
        If frm.txtAdresseBanque3.BackColor = couleurVerr Then strADresse3Banque = frm.txtAdresseBanque3.Text

        ' The first IBAN segment is always taken. Each later segment that is not coloured is
        ' replaced by spaces: two for the second segment, four for each of the others. If only
        ' segments 1 and 2 are coloured, the string ends with 7 × 4 = 28 spaces after their text.
        strIban = frm.txtIban1.Text
        If frm.txtIban2.BackColor = couleurVerr Then strIban = strIban & frm.txtIban2.Text Else strIban = strIban & "  "
        If frm.txtIban3.BackColor = couleurVerr Then strIban = strIban & frm.txtIban3.Text Else strIban = strIban & "    "
        If frm.txtIban4.BackColor = couleurVerr Then strIban = strIban & frm.txtIban4.Text Else strIban = strIban & "    "
        If frm.txtIban5.BackColor = couleurVerr Then strIban = strIban & frm.txtIban5.Text Else strIban = strIban & "    "
        If frm.txtIban6.BackColor = couleurVerr Then strIban = strIban & frm.txtIban6.Text Else strIban = strIban & "    "
        If frm.txtIban7.BackColor = couleurVerr Then strIban = strIban & frm.txtIban7.Text Else strIban = strIban & "    "
        If frm.txtIban8.BackColor = couleurVerr Then strIban = strIban & frm.txtIban8.Text Else strIban = strIban & "    "
        If frm.txtIban9.BackColor = couleurVerr Then strIban = strIban & frm.txtIban9.Text Else strIban = strIban & "    "

        ' The text amount and its double are taken together, so strMontant and dblMontant come
        ' from the same control state.
        If frm.txtMontant.getTextbox.BackColor = couleurVerr Then strMontant = frm.txtMontant.getMontant : dblMontant = frm.txtMontant.getMontantBrutDouble
        strDevise = "EUR"
        If frm.txtReference.BackColor = couleurVerr Then strReferenceVirement = frm.txtReference.Text

        ' The colour of txtMotif1 alone decides whether all four reason lines are copied.
        If frm.txtMotif1.BackColor = couleurVerr Then
            strMotif1 = frm.txtMotif1.Text
            strMotif2 = frm.txtMotif2.Text
            strMotif3 = frm.txtMotif3.Text
            strMotif4 = frm.txtMotif4.Text

        End If
        If frm.chkDateExecution.BackColor = couleurVerr Then blnDateExecution = frm.chkDateExecution.Checked
        ' Under Option Strict Off, the picker's Text is converted to Date implicitly. A text that
        ' cannot be converted raises an error here.
        If frm.chkDateExecution.BackColor = couleurVerr Then dtDateExecution = frm.dtpDateExecution.Text
        ' When the economic-code combo is not coloured, the global default code is used instead of
        ' leaving the field empty.
        If frm.cboEco.BackColor = couleurVerr Then
            strCodeEco = frm.cboEco.SelectedValue
        Else
            strCodeEco = General.gstrCodeEco
        End If
        ' The fee and payment-mode codes are always read, whatever the colour of their combos.
        strCodeFrais = frm.cboFrais.SelectedValue
        strModeReglement = frm.cboModeReg.SelectedValue

        ' The central-bank country code is set only when its combo is coloured and its checkbox is
        ' ticked. Otherwise it stays Nothing.
        If frm.cboPaysBDF.BackColor = couleurVerr Then
            If frm.chkCodePaysBDF.Checked Then
                strCodePaysBDF = frm.cboPaysBDF.SelectedValue
            End If
        End If


    End Sub

    ''' <summary>
    ''' Fills every field straight from FormCreditTransfert, cutting text through GeneralSubstring
    ''' with fixed limits of 35, 9 or 16. The three bank address lines, the third beneficiary
    ''' address line and the telephone are set to empty strings. The fee code is fixed to "14" and
    ''' the payment mode to "0", the values IsEuropeen requires. All ids are set to -1, for majID to
    ''' replace.
    ''' </summary>
    Public Sub New(ByVal frm As FormCreditTransfert)


        intIdBanque = -1
        intIdBenef = -1
        intIdCompte = -1
        intIdVirement = -1
        strCodeBenef = General.GeneralSubstring(frm.cbosCodeBenef.Text, 0, 35)
        strRaisonSociale = General.GeneralSubstring(frm.txtRaisonSociale.Text, 0, 35)
        strAdresse1 = General.GeneralSubstring(frm.txtAdresse1.Text, 0, 35)
        strAdresse2 = General.GeneralSubstring(frm.txtAdresse2.Text, 0, 35)
        strAdresse3 = ""
        strCodePaysBenef = frm.cboCodePays.SelectedValue
        strTelephone = ""
        strIdentifiantBenef = General.GeneralSubstring(frm.txtReferenceBenef.Text, 0, 9)
        strDomiciliation = General.GeneralSubstring(frm.cbosCompte.Text, 0, 35)
        strNomBanque = General.GeneralSubstring(frm.txtNomBanque.Text, 0, 35)
        strCodeBic = frm.txtCodeBic.Text
        strCodePaysBanque = frm.cboCodePaysBanque.SelectedValue
        strAdresse1Banque = ""
        strAdresse2Banque = ""
        strADresse3Banque = ""
        ' The nine IBAN boxes are joined with no padding, unlike the FormVirementEuropeen
        ' constructor.
        strIban = frm.txtIban1.Text & frm.txtIban2.Text & frm.txtIban3.Text & frm.txtIban4.Text & frm.txtIban5.Text & frm.txtIban6.Text & frm.txtIban7.Text & frm.txtIban8.Text & frm.txtIban9.Text
        strDevise = "EUR"
        strMontant = frm.txtMontant.getMontant
        strReferenceVirement = General.GeneralSubstring(frm.txtReferencePaiement.Text, 0, 16)

        ' All four reason lines are slices of txtMotif1, taken with the bounds (0,35), (35,70),
        ' (70,105) and (105,140) passed to GeneralSubstring.
        strMotif1 = General.GeneralSubstring(frm.txtMotif1.Text, 0, 35)
        strMotif2 = General.GeneralSubstring(frm.txtMotif1.Text, 35, 70)
        strMotif3 = General.GeneralSubstring(frm.txtMotif1.Text, 70, 105)
        strMotif4 = General.GeneralSubstring(frm.txtMotif1.Text, 105, 140)

        blnDateExecution = frm.chkDateExecution.Checked
        dtDateExecution = frm.dtpDateExecution.Text
        strCodeEco = frm.cboEco.SelectedValue
        strCodeFrais = "14"
        strModeReglement = "0"
        strCodePaysBDF = frm.cboPaysBDF.SelectedValue

        dblMontant = frm.txtMontant.getMontantBrutDouble

        ' An amount above the threshold with economic code "0" is exactly the case IsEuropeen
        ' rejects. Rewriting the code to "010" keeps transfers built here from failing that check.
        If dblMontant > General.SEUIL_BALANCE_PAIEMENTS AndAlso strCodeEco = "0" Then
            strCodeEco = "010"
        End If

    End Sub

    ''' <summary>
    ''' Same steps as the FormCreditTransfert constructor, but it fills the Dest fields
    ''' (strCodeDest, intIdDest, strCodePaysDest, strIdentifiantDest). The Benef counterparts keep
    ''' their defaults, and those are what Ajouter, Modifier, Compare and IsEuropeen read.
    ''' </summary>
    Public Sub New(ByVal frm As FormDebitDirect)


        intIdBanque = -1
        intIdDest = -1
        intIdCompte = -1
        intIdVirement = -1
        strCodeDest = General.GeneralSubstring(frm.cbosCodeDest.Text, 0, 35)
        strRaisonSociale = General.GeneralSubstring(frm.txtRaisonSociale.Text, 0, 35)
        strAdresse1 = General.GeneralSubstring(frm.txtAdresse1.Text, 0, 35)
        strAdresse2 = General.GeneralSubstring(frm.txtAdresse2.Text, 0, 35)
        strAdresse3 = ""
        strCodePaysDest = frm.cboCodePays.SelectedValue
        strTelephone = ""
        strIdentifiantDest = General.GeneralSubstring(frm.txtReferenceDest.Text, 0, 9)
        strDomiciliation = General.GeneralSubstring(frm.cbosCompte.Text, 0, 35)
        strNomBanque = General.GeneralSubstring(frm.txtNomBanque.Text, 0, 35)
        strCodeBic = frm.txtCodeBic.Text
        strCodePaysBanque = frm.cboCodePaysBanque.SelectedValue
        strAdresse1Banque = ""
        strAdresse2Banque = ""
        strADresse3Banque = ""
        strIban = frm.txtIban1.Text & frm.txtIban2.Text & frm.txtIban3.Text & frm.txtIban4.Text & frm.txtIban5.Text & frm.txtIban6.Text & frm.txtIban7.Text & frm.txtIban8.Text & frm.txtIban9.Text
        strDevise = "EUR"
        strMontant = frm.txtMontant.getMontant
        strReferenceVirement = General.GeneralSubstring(frm.txtReferencePaiement.Text, 0, 16)

        strMotif1 = General.GeneralSubstring(frm.txtMotif1.Text, 0, 35)
        strMotif2 = General.GeneralSubstring(frm.txtMotif1.Text, 35, 70)
        strMotif3 = General.GeneralSubstring(frm.txtMotif1.Text, 70, 105)
        strMotif4 = General.GeneralSubstring(frm.txtMotif1.Text, 105, 140)

        blnDateExecution = frm.chkDateExecution.Checked
        dtDateExecution = frm.dtpDateExecution.Text
        strCodeEco = frm.cboEco.SelectedValue
        strCodeFrais = "14"
        strModeReglement = "0"
        strCodePaysBDF = frm.cboPaysBDF.SelectedValue

        dblMontant = frm.txtMontant.getMontantBrutDouble

        If dblMontant > General.SEUIL_BALANCE_PAIEMENTS AndAlso strCodeEco = "0" Then
            strCodeEco = "010"
        End If

    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value such as O'Neil becomes O''Neil inside the quoted SQL
    ''' literals.
    ''' </summary>
    Private Shared Function SqlTexte(ByVal valeur As String) As String
        Return Replace(valeur, "'", "''")
    End Function

    ''' <summary>
    ''' Sets the four ids after construction. The form constructors leave them at -1, and Modifier
    ''' targets the row whose VIR_NUM is intIdVirement.
    ''' </summary>
    Public Sub majID(ByVal pIdCompte As Integer, ByVal pIdBenef As Integer, ByVal pIdBanque As Integer, ByVal pIdVirement As Integer)

        intIdBanque = pIdBanque
        intIdBenef = pIdBenef
        intIdCompte = pIdCompte
        intIdVirement = pIdVirement

    End Sub

    ''' <summary>
    ''' Returns False if the INSERT reports 0 or if the row cannot be found again. On success,
    ''' intIdVirement holds the new VIR_NUM.
    ''' </summary>
    Public Function Ajouter() As Boolean

        Dim strSQL As String
        Dim strQuery As String

        ' VIR_TYPE '1', VIR_DEVISE 'EUR', VIR_NBDECIMALE 2 and VIR_MODULE 1 are fixed values. The
        ' company code and the ids are written inside quotes, while the amount is written bare.
        strSQL = "INSERT INTO VIREMENT ( SOC_CODE, DOB_CODE, BENEF_CODE, ID_BENEF, VIR_RS, VIR_AD1, " & _
        "VIR_AD2, VIR_AD3, VIR_BENEF_CODEPAYS, VIR_TEL, VIR_IDNAT, VIR_AGENCE, ID_BANQUE, VIR_BQE_NOM," & _
        " VIR_BQE_CODEPAYS, VIR_BQE_AD1, VIR_BQE_AD2, VIR_BQE_AD3, VIR_BQE_BIC, VIR_IBAN, VIR_TYPE, VIR_MONTANT," & _
        " VIR_DEVISE, VIR_NBDECIMALE, VIR_REF_OPE, VIR_MOTIF1, VIR_MOTIF2, VIR_MOTIF3, VIR_MOTIF4, " & _
        "VIR_EXECUTION, VIR_REPERE, VIR_CODEPAYS_BDF, VIR_ECO, VIR_FRAIS, VIR_MODE_REG, VIR_MODULE ) " & _
         "VALUES ( '" & gintSocieteSelectionne & "', '" & intIdCompte & "', '" & SqlTexte(strCodeBenef) & "', '" & intIdBenef & "', '" & SqlTexte(strRaisonSociale) & "', '" & SqlTexte(strAdresse1) & "', " & _
         "'" & SqlTexte(strAdresse2) & "', '" & SqlTexte(strAdresse3) & "', '" & SqlTexte(strCodePaysBenef) & "', '" & SqlTexte(strTelephone) & "', '" & SqlTexte(strIdentifiantBenef) & "', '" & SqlTexte(strDomiciliation) & "', '" & intIdBanque & "', " & _
         "'" & SqlTexte(strNomBanque) & "', '" & SqlTexte(strCodePaysBanque) & "', '" & SqlTexte(strAdresse1Banque) & "', '" & SqlTexte(strAdresse2Banque) & "', '" & SqlTexte(strADresse3Banque) & "', '" & SqlTexte(strCodeBic) & "', '" & SqlTexte(strIban) & "', " & _
         "'1', " & strMontant & ", 'EUR', 2, '" & SqlTexte(strReferenceVirement) & "', '" & SqlTexte(strMotif1) & "', '" & SqlTexte(strMotif2) & "', '" & SqlTexte(strMotif3) & "', '" & SqlTexte(strMotif4) & "', "


        If blnDateExecution = True Then
            ' The result of FormaterDate is appended without added quotes.
            strSQL = strSQL & FormaterDate(dtDateExecution, False) & ", "
        Else
            strSQL = strSQL & "NULL, "
        End If

        If blnFiltre Then
            strSQL = strSQL & "'" & SqlTexte(strFiltre) & "', "
        Else
            strSQL = strSQL & "'', "
        End If

        strSQL = strSQL & "'" & SqlTexte(strCodePaysBDF) & "', "
        strSQL = strSQL & "'" & SqlTexte(strCodeEco) & "', "
        strSQL = strSQL & "'" & SqlTexte(strCodeFrais) & "', " & _
        "'" & SqlTexte(strModeReglement) & "', 1 );"

        If ExecuterRequete(strSQL, ListeModule.ModuleVIREUR.BDD) = 0 Then Return False


        ' Finds the inserted row by matching the values just written. The condition VIR_NUM <>
        ' intIdVirement excludes the row being replaced, and the ORDER BY VIR_NUM DESC ordering
        ' lets row 0 be taken as the newest match. With no id (-1), the condition excludes no row.
        strQuery = "SELECT VIR_NUM, VIR_EXECUTION from VIREMENT Where ID_BENEF = " & intIdBenef & " AND VIR_NUM <> " & intIdVirement & " AND SOC_CODE = " & gintSocieteSelectionne & " AND "
        If intIdCompte <> -1 Then
            strQuery = strQuery & "DOB_CODE = " & intIdCompte & " AND "
        Else
            strQuery = strQuery & "DOB_CODE = '-1' AND "

        End If

        ' The empty Then branch means the date condition is added only when an execution date is
        ' set.
        If blnDateExecution = False Then Else strQuery = strQuery & " VIR_EXECUTION = " & FormaterDate(dtDateExecution, False) & " AND "
        strQuery = strQuery & "VIR_MONTANT = " & strMontant & " ORDER BY VIR_NUM DESC; "

        objTable = Nothing
        objTable = RecupererDonneesBase(strQuery, ListeModule.ModuleVIREUR.BDD)

        If objTable Is Nothing Then Return False

        ' If no row matches, for example because the stored amount no longer equals strMontant as
        ' text, the insert is still in the table but the method returns False.
        If objTable.Rows.Count = 0 Then Return False Else intIdVirement = objTable.Rows(0).Item("VIR_NUM")


        Return True

    End Function

    ''' <summary>
    ''' Rewrites every column of the row VIR_NUM = intIdVirement except VIR_REPERE. It returns False
    ''' when ExecuterRequete reports 0, which also happens when intIdVirement is -1 and no row
    ''' matches.
    ''' </summary>
    Public Function Modifier() As Boolean

        Dim strSQL As String

        strSQL = "UPDATE VIREMENT SET SOC_CODE = '" & gintSocieteSelectionne & "', DOB_CODE = '" & intIdCompte & "', BENEF_CODE = '" & SqlTexte(strCodeBenef) & "', ID_BENEF= '" & intIdBenef & "', VIR_RS= '" & SqlTexte(strRaisonSociale) & "', VIR_AD1= '" & SqlTexte(strAdresse1) & "', " & _
        "VIR_AD2= '" & SqlTexte(strAdresse2) & "', VIR_AD3= '" & SqlTexte(strAdresse3) & "', " & _
        "VIR_BENEF_CODEPAYS= '" & SqlTexte(strCodePaysBenef) & "', VIR_TEL= '" & SqlTexte(strTelephone) & "', VIR_IDNAT= '" & SqlTexte(strIdentifiantBenef) & "', VIR_AGENCE= '" & SqlTexte(strDomiciliation) & "', " & _
        "ID_BANQUE = '" & intIdBanque & "', VIR_BQE_NOM= '" & SqlTexte(strNomBanque) & "', VIR_BQE_CODEPAYS= '" & SqlTexte(strCodePaysBanque) & "', VIR_BQE_AD1= '" & SqlTexte(strAdresse1Banque) & "', VIR_BQE_AD2= '" & SqlTexte(strAdresse2Banque) & "', VIR_BQE_AD3= '" & SqlTexte(strADresse3Banque) & "', " & _
        "VIR_BQE_BIC= '" & SqlTexte(strCodeBic) & "', VIR_IBAN= '" & SqlTexte(strIban) & "', VIR_TYPE= '1', VIR_MONTANT= " & strMontant & ", VIR_DEVISE= 'EUR', VIR_NBDECIMALE = 2, VIR_REF_OPE= '" & SqlTexte(strReferenceVirement) & "', VIR_MOTIF1= '" & SqlTexte(strMotif1) & "', " & _
        "VIR_MOTIF2= '" & SqlTexte(strMotif2) & "', VIR_MOTIF3= '" & SqlTexte(strMotif3) & "', VIR_MOTIF4= '" & SqlTexte(strMotif4) & "', "

        If blnDateExecution = True Then strSQL = strSQL & "VIR_EXECUTION= " & FormaterDate(dtDateExecution, False) & ", " Else strSQL = strSQL & "VIR_EXECUTION=NULL, "

        strSQL = strSQL & "VIR_CODEPAYS_BDF= '" & SqlTexte(strCodePaysBDF) & "', "

        strSQL = strSQL & "VIR_ECO = '" & SqlTexte(strCodeEco) & "', "

        strSQL = strSQL & "VIR_FRAIS = '" & SqlTexte(strCodeFrais) & "', VIR_MODE_REG = '" & SqlTexte(strModeReglement) & "', VIR_MODULE = 1 WHERE VIR_NUM=" & intIdVirement & ";"


        If ExecuterRequete(strSQL, ListeModule.ModuleVIREUR.BDD) = 0 Then Return False


        Return True

    End Function

    ''' <summary>
    ''' Returns True only when the beneficiary code and every listed field are equal. Each empty
    ''' ElseIf catches the first differing field and falls through to Return False. Only the last
    ''' branch, reached when all earlier fields match, tests for equality. Ids, dblMontant, the Dest
    ''' fields and the filter are not compared.
    ''' </summary>
    Public Function Compare(ByVal objet2 As ClsVirementEUR) As Boolean

        If strCodeBenef = objet2.strCodeBenef Then

            If strRaisonSociale <> objet2.strRaisonSociale Then

            ElseIf strAdresse1 <> objet2.strAdresse1 Then

            ElseIf strAdresse2 <> objet2.strAdresse2 Then

            ElseIf strAdresse3 <> objet2.strAdresse3 Then

            ElseIf strCodePaysBenef <> objet2.strCodePaysBenef Then

            ElseIf strTelephone <> objet2.strTelephone Then

            ElseIf strIdentifiantBenef <> objet2.strIdentifiantBenef Then

            ElseIf strDomiciliation <> objet2.strDomiciliation Then

            ElseIf strNomBanque <> objet2.strNomBanque Then

            ElseIf strCodeBic <> objet2.strCodeBic Then

            ElseIf strCodePaysBanque <> objet2.strCodePaysBanque Then

            ElseIf strAdresse1Banque <> objet2.strAdresse1Banque Then

            ElseIf strAdresse2Banque <> objet2.strAdresse2Banque Then

            ElseIf strADresse3Banque <> objet2.strADresse3Banque Then

            ElseIf strIban <> objet2.strIban Then

            ElseIf strDevise <> objet2.strDevise Then

            ElseIf strMontant <> objet2.strMontant Then

            ElseIf strReferenceVirement <> objet2.strReferenceVirement Then

            ElseIf strMotif1 <> objet2.strMotif1 Then

            ElseIf strMotif2 <> objet2.strMotif2 Then

            ElseIf strMotif3 <> objet2.strMotif3 Then

            ElseIf strMotif4 <> objet2.strMotif4 Then

            ElseIf blnDateExecution <> objet2.blnDateExecution Then

            ElseIf blnDateExecution AndAlso dtDateExecution <> objet2.dtDateExecution Then

            ElseIf strCodeEco <> objet2.strCodeEco Then

            ElseIf strCodeFrais <> objet2.strCodeFrais Then

            ElseIf strModeReglement <> objet2.strModeReglement Then

            ElseIf strCodePaysBDF = objet2.strCodePaysBDF Then
                Return True

            End If

        End If

        Return False

    End Function

    ''' <summary>
    ''' Counts other rows with the same beneficiary, company, account and amount whose REV_NUM is
    ''' empty. When an execution date is set, the date must match too. Returns -1 if the query
    ''' returns no table. Unlike Ajouter's query, the account id is always written unquoted here.
    ''' </summary>
    Public Function CompterDoublonsBase() As Integer

        Dim strQuery As String

        CompterDoublonsBase = -1

        strQuery = "SELECT VIR_NUM from VIREMENT Where ID_BENEF = " & intIdBenef & " AND VIR_NUM <> " & intIdVirement & " AND SOC_CODE = " & gintSocieteSelectionne & _
        " AND DOB_CODE = " & intIdCompte & _
        " AND VIR_MONTANT = " & strMontant & " AND REV_NUM IS NULL "


        If blnDateExecution = False Then Else strQuery = strQuery & " AND VIR_EXECUTION = " & FormaterDate(dtDateExecution, False)

        strQuery = strQuery & ";"


        objTable = Nothing
        objTable = RecupererDonneesBase(strQuery, ListeModule.ModuleVIREUR.BDD)

        If objTable Is Nothing Then Return -1


        Return objTable.Rows.Count

    End Function

    ''' <summary>
    ''' Returns True only after every check passes. Each early Exit Function returns the default
    ''' False. Country codes are matched by substring search in General.gstrListePaysEuropeens, and
    ''' the BIC must be 8 or 11 characters long.
    ''' </summary>
    Public Function IsEuropeen() As Boolean

        If InStr(General.gstrListePaysEuropeens, strCodePaysBenef) = 0 Then Exit Function

        If strCodeBic.Length <> 8 AndAlso strCodeBic.Length <> 11 Then Exit Function

        If InStr(General.gstrListePaysEuropeens, strCodePaysBanque) = 0 Then Exit Function

        If strDevise <> "EUR" Then Exit Function

        ' The amount test compares the text strMontant with "0", so an amount formatted as "0.00"
        ' does not stop here.
        If strMontant = "0" Then Exit Function

        If dblMontant > General.SEUIL_BALANCE_PAIEMENTS AndAlso strCodeEco = "0" Then Exit Function

        ' The fee code "14" and the payment mode "0" are the values both form constructors assign.
        ' Instances built from FormVirementEuropeen pass these two checks only if the combos hold
        ' those values.
        If strCodeFrais <> "14" Then Exit Function

        If strModeReglement <> "0" Then Exit Function

        Return True

    End Function

End Class

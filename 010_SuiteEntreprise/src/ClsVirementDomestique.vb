' Turns a domestic transfer, entered on one of three forms, into a row in the VIREMENT table and
' then recovers that row's number. Each constructor fills the public fields from its form. The
' FormVirement constructor copies only controls shown in yellow. The FormCreditTransfert and
' FormDebitDirect constructors copy every field, cut texts to fixed lengths and split a
' 27-character French IBAN into four RIB parts. majID may then replace the identifiers before
' Ajouter validates the amount, inserts the row and reads back VIR_NUM into intIdVirement.
Imports System.Windows.Forms
Imports System.Drawing
Imports TurboDLL

Public Class ClsVirementDomestique

    Public intIdVirement As Integer
    Public intIdPrelevement As Integer
    Public intIdBenef As Integer
    Public intIdDest As Integer
    Public intIdCompte As Integer

    Public strCodeBenef As String
    Public strCodeDest As String
    Public strRaisonSociale As String
    Public strAdresse1 As String
    Public strAdresse2 As String
    Public strCodePostal As String
    Public strVille As String
    Public strTelephone As String
    Public strDomiciliation As String
    Public strRib1 As String
    Public strRib2 As String
    Public strRib3 As String
    Public strRib4 As String

    Public strMontant As String
    Public strLibelleVirement As String
    Public strReferenceVirement As String
    Public blnDateExecution As Boolean
    Public dtDateExecution As Date

    Public dblMontant As Double

    Public blnFiltre As Boolean
    Public strFiltre As String

    ''' <summary>
    ''' Yellow marks the controls the FormVirement constructor copies. A string field whose control
    ''' is any other colour stays Nothing, and a numeric field stays 0.
    ''' </summary>
    Dim couleurVerr As Color = Color.Yellow
    Dim couleurFond As Color = SystemColors.Window

    ''' <summary>
    ''' Ajouter replaces this table on each call with the rows from its lookup query.
    ''' </summary>
    Public objTable As New DataTable

    Public Sub New()
    End Sub

    ''' <summary>
    ''' pIdBenef and pIdCompte are kept only when their matching combo is yellow, so otherwise
    ''' intIdBenef and intIdCompte stay 0. intIdVirement takes -1 when no number is passed.
    ''' </summary>
    Public Sub New(ByVal frm As FormVirement, ByVal pIdCompte As Integer, ByVal pIdBenef As Integer, Optional ByVal pIdVirement As Integer = -1)

        intIdVirement = pIdVirement

        If Equals(frm.cbosCodeBenef.BackColor, couleurVerr) Then
            strCodeBenef = frm.cbosCodeBenef.Text
            intIdBenef = pIdBenef
        End If

        If Equals(frm.txtRaisonSociale.BackColor, couleurVerr) Then strRaisonSociale = frm.txtRaisonSociale.Text
        If Equals(frm.txtAdresse1.BackColor, couleurVerr) Then strAdresse1 = frm.txtAdresse1.Text
        If Equals(frm.txtAdresse2.BackColor, couleurVerr) Then strAdresse2 = frm.txtAdresse2.Text
        If Equals(frm.txtnumCodePostal.BackColor, couleurVerr) Then strCodePostal = frm.txtnumCodePostal.Text
        If Equals(frm.txtVille.BackColor, couleurVerr) Then strVille = frm.txtVille.Text
        If Equals(frm.txtnumTelephone.BackColor, couleurVerr) Then strTelephone = frm.txtnumTelephone.Text

        If Equals(frm.cbosCompte.BackColor, couleurVerr) Then
            strDomiciliation = frm.cbosCompte.Text
            intIdCompte = pIdCompte
        End If
        If Equals(frm.txtnumRib1.BackColor, couleurVerr) Then strRib1 = frm.txtnumRib1.Text
        If Equals(frm.txtnumRib2.BackColor, couleurVerr) Then strRib2 = frm.txtnumRib2.Text
        If Equals(frm.txtRib3.BackColor, couleurVerr) Then strRib3 = frm.txtRib3.Text
        If Equals(frm.txtnumRib4.BackColor, couleurVerr) Then strRib4 = frm.txtnumRib4.Text

        ' The amount control is checked through its inner text box. strMontant and dblMontant are
        ' then filled together, from the same control.
        If Equals(frm.txtMontant.getTextbox.BackColor, couleurVerr) Then
            strMontant = frm.txtMontant.getMontant
            dblMontant = frm.txtMontant.getMontantBrutDouble
        End If
        If Equals(frm.txtLibelle.BackColor, couleurVerr) Then strLibelleVirement = frm.txtLibelle.Text
        If Equals(frm.txtReference.BackColor, couleurVerr) Then strReferenceVirement = frm.txtReference.Text
        ' Both the flag and the date depend on the checkbox colour. CDate parses the picker text
        ' with the current culture and throws if that text is not a date.
        If Equals(frm.chkDateExecution.BackColor, couleurVerr) Then blnDateExecution = frm.chkDateExecution.Checked
        If Equals(frm.chkDateExecution.BackColor, couleurVerr) Then dtDateExecution = CDate(frm.dtpDateExecution.Text)

    End Sub

    Public Sub New(ByVal frm As FormCreditTransfert)

        ' These -1 identifiers are written by Ajouter unless majID is called first.
        intIdBenef = -1
        intIdCompte = -1
        intIdVirement = -1

        strCodeBenef = General.GeneralSubstring(frm.cbosCodeBenef.Text, 0, 20)
        strRaisonSociale = General.GeneralSubstring(frm.txtRaisonSociale.Text, 0, 24)
        strTelephone = ""
        strDomiciliation = General.GeneralSubstring(frm.cbosCompte.Text, 0, 24)

        ' The nine IBAN boxes are joined into one string, with no separators, before its length is
        ' tested.
        Dim strRib As String = frm.txtIban1.Text & frm.txtIban2.Text & frm.txtIban3.Text & frm.txtIban4.Text & _
            frm.txtIban5.Text & frm.txtIban6.Text & frm.txtIban7.Text & frm.txtIban8.Text & frm.txtIban9.Text

        ' For a 27-character French IBAN, characters 0–3 (country and check digits) are skipped.
        ' Then 4–8 become the 5-digit RIB1, 9–13 the 5-digit RIB2, 14–24 the 11-character RIB3 and
        ' 25–26 the 2-digit key RIB4.
        If TurboDLL.General.TransformeCStr(frm.cboCodePaysBanque.SelectedValue, False, True) = "FR" AndAlso strRib.Length = 27 Then
            strRib1 = General.GeneralSubstring(strRib, 4, 5)
            strRib2 = General.GeneralSubstring(strRib, 9, 5)
            strRib3 = General.GeneralSubstring(strRib, 14, 11)
            strRib4 = General.GeneralSubstring(strRib, 25, 2)
        Else
            strRib1 = ""
            strRib2 = ""
            strRib3 = ""
            strRib4 = ""
        End If

        strMontant = frm.txtMontant.getMontant

        strLibelleVirement = General.GeneralSubstring(frm.txtMotif1.Text, 0, 31)
        strReferenceVirement = General.GeneralSubstring(frm.txtReferencePaiement.Text, 0, 12)
        blnDateExecution = frm.chkDateExecution.Checked
        dtDateExecution = CDate(frm.dtpDateExecution.Text)

        dblMontant = frm.txtMontant.getMontantBrutDouble

    End Sub

    ''' <summary>
    ''' This mirrors the credit-transfer constructor but fills strCodeDest and intIdPrelevement.
    ''' strCodeBenef stays Nothing and intIdBenef stays 0, and Ajouter uses both in its insert and
    ''' its lookup.
    ''' </summary>
    Public Sub New(ByVal frm As FormDebitDirect)

        intIdDest = -1
        intIdCompte = -1
        intIdPrelevement = -1

        strCodeDest = General.GeneralSubstring(frm.cbosCodeDest.Text, 0, 20)
        strRaisonSociale = General.GeneralSubstring(frm.txtRaisonSociale.Text, 0, 24)
        strTelephone = ""
        strDomiciliation = General.GeneralSubstring(frm.cbosCompte.Text, 0, 24)

        Dim strRib As String = frm.txtIban1.Text & frm.txtIban2.Text & frm.txtIban3.Text & frm.txtIban4.Text & _
            frm.txtIban5.Text & frm.txtIban6.Text & frm.txtIban7.Text & frm.txtIban8.Text & frm.txtIban9.Text

        If TurboDLL.General.TransformeCStr(frm.cboCodePaysBanque.SelectedValue, False, True) = "FR" AndAlso strRib.Length = 27 Then
            strRib1 = General.GeneralSubstring(strRib, 4, 5)
            strRib2 = General.GeneralSubstring(strRib, 9, 5)
            strRib3 = General.GeneralSubstring(strRib, 14, 11)
            strRib4 = General.GeneralSubstring(strRib, 25, 2)
        Else
            strRib1 = ""
            strRib2 = ""
            strRib3 = ""
            strRib4 = ""
        End If

        strMontant = frm.txtMontant.getMontant
        strLibelleVirement = General.GeneralSubstring(frm.txtMotif1.Text, 0, 31)
        strReferenceVirement = General.GeneralSubstring(frm.txtReferencePaiement.Text, 0, 12)
        blnDateExecution = frm.chkDateExecution.Checked
        dtDateExecution = CDate(frm.dtpDateExecution.Text)

        dblMontant = frm.txtMontant.getMontantBrutDouble

    End Sub

    ''' <summary>
    ''' Call this before Ajouter, because its lookup filters on these three values.
    ''' </summary>
    Public Sub majID(ByVal pIdCompte As Integer, ByVal pIdBenef As Integer, ByVal pIdVirement As Integer)
        intIdBenef = pIdBenef
        intIdCompte = pIdCompte
        intIdVirement = pIdVirement
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the text stays inside its SQL literal, for example "rue
    ''' d'Alsace" becomes "rue d''Alsace".
    ''' </summary>
    Private Function Echapper(ByVal s As String) As String
        Return Replace(s, "'", "''")
    End Function

    ''' <summary>
    ''' strMontant goes into the SQL unquoted, so it must parse with invariant rules. "1234.50"
    ''' passes, while "1234,50" and "1,234.50" fail. Nothing returns False.
    ''' </summary>
    Private Function MontantNumerique(ByVal s As String) As Boolean
        Dim d As Double
        If s Is Nothing Then Return False
        Return Double.TryParse(s, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d)
    End Function

    Public Function Ajouter() As Boolean
        Dim strRequete As String
        Dim strChercher As String

        If Not MontantNumerique(strMontant) Then Return False

        ' Values map in order: the RIB parts go to VIR_CB, VIR_CG, VIR_COMPTE and VIR_CLERIB, the
        ' filter to VIR_REPERE and the domiciliation to VIR_AGENCE. VIR_MONNAIE is always "E".
        strRequete = "INSERT INTO VIREMENT ( SOC_CODE, DOB_CODE, BENEF_CODE, ID_BENEF, VIR_MONTANT, " _
            & "VIR_MONNAIE, VIR_LIBELLE, VIR_REF, VIR_EXECUTION, VIR_RS, VIR_AD1, VIR_AD2, VIR_CP, " _
            & "VIR_VILLE, VIR_TEL, VIR_CB, VIR_CG, VIR_COMPTE, VIR_CLERIB, VIR_REPERE, VIR_AGENCE ) " _
            & "VALUES ( '" & General.gintSocieteSelectionne & "', '" & intIdCompte & "', '" & Echapper(strCodeBenef) & "', '" & intIdBenef & "', " & strMontant & ", " _
            & "'" & "E" & "', '" & Echapper(strLibelleVirement) & "', '" & Echapper(strReferenceVirement) & "', "

        ' An unchecked execution date is stored as NULL instead of the picker value.
        If blnDateExecution Then
            strRequete &= TurboDLL.General.FormaterDate(dtDateExecution, False) & ", "
        Else
            strRequete &= "NULL, "
        End If

        strRequete &= "'" & Echapper(strRaisonSociale) & "', '" & Echapper(strAdresse1) & "', '" & Echapper(strAdresse2) & "', " _
            & "'" & Echapper(strCodePostal) & "', '" & Echapper(strVille) & "', '" & Echapper(strTelephone) & "', " _
            & "'" & Echapper(strRib1) & "', '" & Echapper(strRib2) & "', '" & Echapper(strRib3) & "', '" & Echapper(strRib4) & "', "

        ' With no filter, VIR_REPERE gets an empty string, never NULL.
        If blnFiltre Then
            strRequete &= "'" & Echapper(strFiltre) & "', "
        Else
            strRequete &= "'', "
        End If

        strRequete &= "'" & Echapper(strDomiciliation) & "' );"

        ' An insert result of 0 counts as failure, and then no lookup is made.
        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False

        ' The insert returns no key, so the new row is found again by beneficiary, company,
        ' account, amount and, when set, execution date. The row matching intIdVirement is
        ' excluded. Each fragment ends with "AND " so the next condition joins on.
        strChercher = "SELECT VIR_NUM, VIR_EXECUTION from VIREMENT " _
            & "Where ID_BENEF = " & intIdBenef & " " _
            & "AND VIR_NUM <> " & intIdVirement & " " _
            & "AND SOC_CODE = " & General.gintSocieteSelectionne & " " _
            & "AND DOB_CODE = " & intIdCompte & " " _
            & "AND "

        ' Without a date nothing is added, and the amount condition follows the trailing "AND "
        ' directly.
        If Not blnDateExecution Then
        Else
            strChercher &= " VIR_EXECUTION = " & TurboDLL.General.FormaterDate(dtDateExecution, False) & " " _
                & "AND "
        End If
        strChercher &= "VIR_MONTANT = " & strMontant & " " _
            & "ORDER BY VIR_NUM DESC; "

        ' If the lookup finds nothing, objTable is left as Nothing or empty and the method returns
        ' False.
        objTable = Nothing
        objTable = BaseDeDonnees.RecupererDonneesBase(strChercher, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTable Is Nothing Then Return False
        If objTable.Rows.Count = 0 Then Return False

        ' Rows are sorted by VIR_NUM descending, so the first row holds the highest matching
        ' number. An older identical transfer can therefore match only if the new row does not.
        intIdVirement = CInt(objTable.Rows(0).Item("VIR_NUM"))

        Return True
    End Function
    Public Function IsDomestique() As Boolean

        ' VB compares Nothing as equal to "", so a part never filled counts as empty, just like a
        ' blank one.
        If strRib1 = "" Or strRib2 = "" Or strRib3 = "" Or strRib4 = "" Then Return False

        Return True
    End Function
End Class

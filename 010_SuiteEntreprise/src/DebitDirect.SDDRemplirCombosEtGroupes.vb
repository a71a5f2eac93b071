' Loads SEPA direct-debit reference data for the forms: it builds SQL text for destinataires,
' their domiciliations, banks and ultimate creditors or debtors, and runs it through
' TurboDLL.BaseDeDonnees against the B2B or standard database chosen by blnIsB2B. The combo
' fillers clear the caller's ByRef event flag, reload or extend a DataTable with a placeholder
' row, rebind a ComboAlphaNum and then set the flag back. Company scoping comes from the shared
' gintSocieteSelectionne. The presence tests and the detail loader hand the table back through
' ByRef and report only whether a table came back. The group methods create or rename
' REPERE_DESTINATAIRE entries, either at once or by queuing SQL text for a caller-run batch.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports adodb
Imports System.Data.SqlClient
Imports ClassImpression
Imports TurboDLL


Partial Module DebitDirect

    ''' <summary>
    ''' Binds an already loaded domiciliation table to the combo, showing DOD_AGENCE and returning
    ''' DOD_CODE. The table is changed in place. Outside filter mode, with blnAjouterChampNouveau
    ''' True, a "Nouveau....." row with DOD_CODE "0" is appended after the existing rows, so each
    ''' such call on the same table adds one more. If objTableDESTINATAIRE is Nothing the combo is
    ''' left untouched.
    ''' </summary>
    Public Sub SDDRemplirComboCompte(ByRef objTableDESTINATAIRE As DataTable, ByRef combo As ControlUtil.ComboAlphaNum, ByRef blnActiverEventCboSelectChanged As Boolean, Optional ByVal blnFiltre As Boolean = False, Optional ByVal blnAjouterChampNouveau As Boolean = True)
        
        ' The caller's flag is False for the whole rebinding, while DataSource changes can raise
        ' selection events. There is no Try block, so an exception before the last line leaves the
        ' flag False.
        blnActiverEventCboSelectChanged = False

        If objTableDESTINATAIRE IsNot Nothing Then
            If Not blnFiltre Then
                If objTableDESTINATAIRE.Rows.Count <> 0 Then
                    ' The placeholder is offered only when the first row carries a DOD_CODE. A
                    ' first row with DBNull there, as the LEFT JOIN in
                    ' SDDRecupererDonneesDestinataire yields for a destinataire with no
                    ' domiciliation, gets no "Nouveau" row.
                    If objTableDESTINATAIRE.Rows(0).Item("DOD_CODE") IsNot DBNull.Value Then
                        ' NewRow only builds a row with the table's schema. It joins the table
                        ' only through Rows.Add below, so with blnAjouterChampNouveau False the
                        ' table is unchanged.
                        Dim objNvData1 As DataRow = objTableDESTINATAIRE.NewRow
                        objNvData1.Item("DOD_CODE") = "0"
                        objNvData1.Item("DOD_AGENCE") = "Nouveau....."
                        If blnAjouterChampNouveau Then
                            objTableDESTINATAIRE.Rows.Add(objNvData1)
                        End If
                    End If
                End If
            End If

            ' Clearing first detaches the previous source, so if the test below fails the combo
            ' ends up with no data at all.
            combo.DataSource = Nothing
            ' Binds when the table is empty or its first row has a DOD_CODE. For a single all-null
            ' domiciliation row, the combo stays empty instead of listing a blank agency.
            If Not (objTableDESTINATAIRE.Rows.Count <> 0 AndAlso objTableDESTINATAIRE.Rows(0).Item("DOD_CODE") Is DBNull.Value) Then
                combo.DisplayMember = "DOD_AGENCE"
                combo.ValueMember = "DOD_CODE"
                combo.DataSource = objTableDESTINATAIRE
            End If
        End If
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Reloads the destinataire codes for the company in gintSocieteSelectionne and binds them,
    ''' showing DEST_CODE and returning ID_DEST. The new table replaces the caller's through ByRef.
    ''' A positive inIdDest narrows the list to that one destinataire and disables the combo.
    ''' </summary>
    Public Sub SDDRemplirComboDest(ByRef objTableCodesDEST As DataTable, ByRef combo As ControlUtil.ComboAlphaNum, ByRef blnActiverEventCboSelectChanged As Boolean, ByVal blnIsB2B As Boolean, _
                               Optional ByVal blnFiltre As Boolean = False, Optional ByVal strRepere As String = "", Optional ByVal inIdDest As Integer = 0)

        blnActiverEventCboSelectChanged = False
        ' Remplir le combo boite avec le contenu de la table boite 
        Dim strListeDESTINATAIREs As String
        ' Filter mode keeps only destinataires with a domiciliation listed in REPERE_DESTINATAIRE
        ' under the group name strRepere. DISTINCT collapses the repeats produced by several
        ' matching domiciliations or group rows.
        If blnFiltre Then
            strListeDESTINATAIREs = "SELECT DISTINCT DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_CODE " & _
                                    " FROM DESTINATAIRE, SOCIETE_DESTINATAIRE, REPERE_DESTINATAIRE, DOMICILIATION_DESTINATAIRE " & _
                                    " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne & _
                                    " AND SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                                    " AND REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(strRepere, "'", "''") & "' " & _
                                    " AND DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST  " & _
                                    " AND DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE"
        Else
            ' Without a filter, every destinataire linked to the company is listed. The LEFT JOIN
            ' keeps those with no domiciliation, and DISTINCTROW returns each DESTINATAIRE record
            ' once even when several domiciliations match.
            strListeDESTINATAIREs = "SELECT DISTINCTROW [DESTINATAIRE].[ID_DEST], [DESTINATAIRE].[DEST_CODE] " & _
                                    " FROM (DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON [DESTINATAIRE].[ID_DEST] = [DOMICILIATION_DESTINATAIRE].[ID_DEST]) " & _
                                    " INNER JOIN SOCIETE_DESTINATAIRE on " & _
                                    " SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                                    " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne
        End If
        ' The clause is appended after the WHERE of either query, so it acts as one more AND
        ' condition. With inIdDest = 42, the text gains " And [DESTINATAIRE].[ID_DEST]=42" before
        ' the ORDER BY.
        If inIdDest > 0 Then
            strListeDESTINATAIREs &= " And [DESTINATAIRE].[ID_DEST]=" & inIdDest.ToString
            combo.Enabled = False
        Else
            combo.Enabled = True
        End If
        ' ORDER BY must come last, after any ID_DEST restriction.
        strListeDESTINATAIREs &= " ORDER BY DESTINATAIRE.DEST_CODE ;"
        ' Dropping the caller's reference first means that if the query call throws, the caller
        ' holds Nothing rather than the previous table.
        objTableCodesDEST = Nothing
        ' Every query in this module goes to the B2B module's database when blnIsB2B is True, and
        ' to the standard SEPA direct-debit database otherwise.
        objTableCodesDEST = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strListeDESTINATAIREs, _
            If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

        If objTableCodesDEST IsNot Nothing Then

            ' The entry is added only outside filter mode and only when something was found.
            ' Rows.Add puts "Nouveau....." with ID_DEST "0" after the rows sorted by DEST_CODE.
            If Not blnFiltre Then
                If objTableCodesDEST.Rows.Count <> 0 Then
                    Dim objNvData As DataRow = objTableCodesDEST.NewRow
                    objNvData.Item("ID_DEST") = "0"
                    objNvData.Item("DEST_CODE") = "Nouveau....."
                    objTableCodesDEST.Rows.Add(objNvData)
                End If
            End If

            ' Unlike the ultimate-party fillers, this one sets the members before the source and
            ' does not touch the combo when no table came back.
            combo.DataSource = Nothing
            combo.DisplayMember = "DEST_CODE"
            combo.ValueMember = "ID_DEST"
            combo.DataSource = objTableCodesDEST
        End If
        blnActiverEventCboSelectChanged = True
    End Sub
    ''' <summary>
    ''' Loads ultimate creditors and binds them with ultcdt_RS as both display text and value, so
    ''' the selected value is the name itself. Filter mode lists the creditors of every company;
    ''' otherwise only those whose SOC_CODE is gintSocieteSelectionne are listed.
    ''' </summary>
    Public Sub SDDRemplirComboultimatecreditorDest(ByRef objTableCodesultimatecreditorDest As DataTable, ByRef combo As ControlUtil.ComboAlphaNum, ByRef blnActiverEventCboSelectChanged As Boolean, ByVal blnIsB2B As Boolean, _
                              Optional ByVal blnFiltre As Boolean = False, Optional ByVal strRepere As String = "", Optional ByVal intIdDest As Integer = 0)
        ' Remplir le combo boite avec le contenu de la table boite 

        blnActiverEventCboSelectChanged = False

        Dim strListeultimatecreditorDests As String
        If blnFiltre Then
            strListeultimatecreditorDests = " SELECT DISTINCT ultimate_creditor.ultcdt_RS, " & _
                                            " ultimate_creditor.ultcdt_AD1, " & _
                                            " ultimate_creditor.ultcdt_AD2, " & _
                                            " ultimate_creditor.ultcdt_CODEPAYS, " & _
                                            " ultimate_creditor.ultcdt_IDENT, " & _
                                            " ultimate_creditor.SOC_CODE " & _
                                             " FROM ultimate_creditor " & _
                                            " ORDER BY ultimate_creditor.ultcdt_RS ; "
        Else
            strListeultimatecreditorDests = " SELECT DISTINCT ultimate_creditor.ultcdt_RS, " & _
                                            " ultimate_creditor.ultcdt_AD1, " & _
                                            " ultimate_creditor.ultcdt_AD2, " & _
                                            " ultimate_creditor.ultcdt_CODEPAYS, " & _
                                            " ultimate_creditor.ultcdt_IDENT, " & _
                                            " ultimate_creditor.SOC_CODE " & _
                                              " FROM ultimate_creditor " & _
                                            " WHERE ultimate_creditor.SOC_CODE = " & gintSocieteSelectionne & _
                                            " ORDER BY ultimate_creditor.ultcdt_RS ; "
        End If

        objTableCodesultimatecreditorDest = Nothing
        objTableCodesultimatecreditorDest = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strListeultimatecreditorDests, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
        ' Outside filter mode, the prompt row goes in at index 0 even when no creditor was found.
        ' Its other columns stay DBNull, and its value is the prompt text.
        If Not blnFiltre AndAlso objTableCodesultimatecreditorDest IsNot Nothing Then
            Dim objNvData As DataRow = objTableCodesultimatecreditorDest.NewRow
            objNvData.Item("ultcdt_RS") = "- Sélectionnez un créancier final -"
            objTableCodesultimatecreditorDest.Rows.InsertAt(objNvData, 0)
        End If
        ' The combo is rebound even when the query returned Nothing, which leaves it empty.
        combo.DataSource = Nothing
        combo.DataSource = objTableCodesultimatecreditorDest
        combo.DisplayMember = "ultcdt_RS"
        combo.ValueMember = "ultcdt_RS"
        blnActiverEventCboSelectChanged = True
    End Sub
    ''' <summary>
    ''' Follows the creditor filler's pattern for ultimate debtors, with ultdbt_RS as both display
    ''' and value. Outside filter mode the list is restricted to intIdDEST; with the default 0, the
    ''' WHERE becomes "ultimate_debtor.ID_DEST = 0".
    ''' </summary>
    Public Sub SDDRemplirComboultimatedebtorDEST(ByRef objTableCodesultimatedebtorDEST As DataTable, ByRef combo As ControlUtil.ComboAlphaNum, ByRef blnActiverEventCboSelectChanged As Boolean, ByVal blnIsB2B As Boolean, Optional ByVal blnFiltre As Boolean = False, Optional ByVal strRepere As String = "", Optional ByVal intIdDEST As Integer = 0)

        blnActiverEventCboSelectChanged = False
        ' Remplir le combo boite avec le contenu de la table boite 
        Dim strListeultimatedebtorDESTs As String
        If blnFiltre Then
            strListeultimatedebtorDESTs = " SELECT DISTINCT ultimate_debtor.ultdbt_RS, " & _
                                          " ultimate_debtor.ultdbt_AD1, " & _
                                          " ultimate_debtor.ultdbt_AD2, " & _
                                          " ultimate_debtor.ultdbt_CODEPAYS, " & _
                                          " ultimate_debtor.ultdbt_IDENT, " & _
                                          " ultimate_debtor.ID_DEST " & _
                                          " FROM ultimate_debtor " & _
                                          " ORDER BY ultimate_debtor.ultdbt_RS ; "
        Else
            strListeultimatedebtorDESTs = " SELECT DISTINCT ultimate_debtor.ultdbt_RS, " & _
                                          " ultimate_debtor.ultdbt_AD1, " & _
                                          " ultimate_debtor.ultdbt_AD2, " & _
                                          " ultimate_debtor.ultdbt_CODEPAYS, " & _
                                          " ultimate_debtor.ultdbt_IDENT, " & _
                                          " ultimate_debtor.ID_DEST " & _
                                           " FROM ultimate_debtor " & _
                                          " WHERE ultimate_debtor.ID_DEST = " & intIdDEST & _
                                          " ORDER BY ultimate_debtor.ultdbt_RS ; "
        End If

        objTableCodesultimatedebtorDEST = Nothing
       
        objTableCodesultimatedebtorDEST = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strListeultimatedebtorDESTs, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
        ' The prompt goes in at index 0, ahead of the names sorted by ultdbt_RS, whenever a table
        ' came back, empty or not.
        If Not blnFiltre AndAlso objTableCodesultimatedebtorDEST IsNot Nothing Then
            Dim objNvData As DataRow = objTableCodesultimatedebtorDEST.NewRow
            objNvData.Item("ultdbt_RS") = "- Sélectionnez un Destinataire final -"
            objTableCodesultimatedebtorDEST.Rows.InsertAt(objNvData, 0)
        End If
        combo.DataSource = Nothing
        combo.DataSource = objTableCodesultimatedebtorDEST
        combo.DisplayMember = "ultdbt_RS"
        combo.ValueMember = "ultdbt_RS"

        blnActiverEventCboSelectChanged = True
    End Sub
    ''' <summary>
    ''' Looks a destinataire up by ID when IdDEST is given, else by DEST_CODE, and returns one row
    ''' per domiciliation and company link. The Boolean only says that a table came back: a code
    ''' matching nothing still gives True with zero rows, so presence must be read from
    ''' objTable.Rows.Count.
    ''' </summary>
    Public Function SDDTestPresenceBaseDestinataire(ByRef objTable As DataTable, ByVal blnIsB2B As Boolean, Optional ByVal IdDEST As Integer = -1, Optional ByVal strCodeDEST As String = Nothing) As Boolean

        Dim strListeDESTs As String

        strListeDESTs = "SELECT DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_CODE, " & _
         "DOMICILIATION_DESTINATAIRE.DOD_AGENCE , SOCIETE_DESTINATAIRE.SOC_CODE, " & _
         "count(SOCIETE_DESTINATAIRE.SOC_CODE) AS NB_SOCIETE " & _
                         " FROM (DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON [DESTINATAIRE].[ID_DEST] = [DOMICILIATION_DESTINATAIRE].[ID_DEST]) " & _
                        " LEFT JOIN SOCIETE_DESTINATAIRE on " & _
                        " SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST "

        ' -1 is the default and selects the lookup by code. Any other value, 0 included, looks up
        ' by ID and ignores strCodeDEST.
        If IdDEST = -1 Then
            strListeDESTs &= " WHERE DESTINATAIRE.DEST_CODE  = '" & Replace(strCodeDEST, "'", "''") & "' "
        Else
            strListeDESTs &= " WHERE DESTINATAIRE.ID_DEST  = " & IdDEST & " "
        End If

        ' With SOC_CODE in the GROUP BY, NB_SOCIETE counts the joined rows for that one company.
        ' For a destinataire with no company link, the LEFT JOIN yields SOC_CODE null and
        ' NB_SOCIETE 0, since COUNT skips nulls.
        strListeDESTs &= " GROUP BY DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_CODE, " & _
           "DOMICILIATION_DESTINATAIRE.DOD_AGENCE , SOCIETE_DESTINATAIRE.SOC_CODE" & ";"

        objTable = Nothing

        objTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strListeDESTs, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

        Return Not (objTable Is Nothing)

    End Function

    ''' <summary>
    ''' Finds a bank's ID_BANQUE by BQE_NOM, or by ID when idBanque is not -1. As with the
    ''' destinataire test, True means only that a table was returned; the rows must be checked for a
    ''' match.
    ''' </summary>
    Public Function SDDTestPresenceBaseBanque(ByRef objTable As DataTable, ByVal blnIsB2B As Boolean, Optional ByVal idBanque As Integer = -1, Optional ByVal strBanque As String = Nothing) As Boolean

        Dim strListeBanques As String

        If idBanque = -1 Then
            ' Quotes are doubled before the name is embedded, so L'Union becomes 'L''Union' in the
            ' SQL text.
            strListeBanques = "SELECT BANQUE.ID_BANQUE FROM BANQUE WHERE BANQUE.BQE_NOM = '" & Replace(strBanque, "'", "''") & "'; "
        Else
            strListeBanques = "SELECT BANQUE.ID_BANQUE FROM BANQUE WHERE BANQUE.ID_BANQUE = " & idBanque & "; "
        End If

        objTable = Nothing

        objTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strListeBanques, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

        Return Not (objTable Is Nothing)

    End Function

    ''' <summary>
    ''' Loads the full details of one destinataire, one row per domiciliation, ordered by agency.
    ''' B2B adds SIREN, postal code, city and phone columns to both the SELECT and the GROUP BY,
    ''' since every non-aggregated column must appear in the GROUP BY.
    ''' </summary>
    Public Function SDDRecupererDonneesDestinataire(ByVal intIdDESTINATAIRE As Integer, ByRef objTable As DataTable, ByVal blnIsB2B As Boolean, _
                Optional ByVal blnFiltre As Boolean = False, Optional ByVal strRepere As String = "") As Boolean

        Dim strNomsCodesDestinataires As String

        ' Filter mode uses inner joins, so only domiciliations attached to group strRepere are
        ' returned, with that group's DEST_MONTANT, DEST_DEVISE and DEST_RI. Grouping on every
        ' column folds the duplicates produced by several SOCIETE_DESTINATAIRE rows.
        If blnFiltre Then

            strNomsCodesDestinataires = "SELECT DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_MAIL, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS , " & _
                            " DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_CODEPAYS, " & _
                            " DESTINATAIRE.DEST_REF, DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_AGENCE, " & _
                            " DOMICILIATION_DESTINATAIRE.DOD_IBAN, DOMICILIATION_DESTINATAIRE.ID_BANQUE, " & _
                            " REPERE_DESTINATAIRE.DEST_REF_ID, REPERE_DESTINATAIRE.DEST_CODEPAYS_BDF, REPERE_DESTINATAIRE.DEST_MONTANT, REPERE_DESTINATAIRE.DEST_DEVISE, " & _
                            " REPERE_DESTINATAIRE.DEST_RI" & If(blnIsB2B, ", DESTINATAIRE.DEST_SIREN, DEST_CP,DEST_VILLE,DEST_TEL ", "") & _
                             " FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, SOCIETE_DESTINATAIRE, REPERE_DESTINATAIRE " & _
                            " WHERE DESTINATAIRE.ID_DEST= " & intIdDESTINATAIRE & _
                            " AND REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(strRepere, "'", "''") & "' " & _
                                          " AND DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST " & _
                                                        " AND REPERE_DESTINATAIRE.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE  " & _
                                          " AND SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                " GROUP BY DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_MAIL, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS, " & _
                "DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, " & _
                " DESTINATAIRE.DEST_CODEPAYS, DESTINATAIRE.DEST_REF, DOMICILIATION_DESTINATAIRE.DOD_CODE, " & _
                "DOMICILIATION_DESTINATAIRE.DOD_AGENCE, DOMICILIATION_DESTINATAIRE.DOD_IBAN, " & _
                " DOMICILIATION_DESTINATAIRE.ID_BANQUE, DOMICILIATION_DESTINATAIRE.ID_DEST, REPERE_DESTINATAIRE.DEST_REF_ID, REPERE_DESTINATAIRE.DEST_CODEPAYS_BDF, " & _
                "REPERE_DESTINATAIRE.DEST_MONTANT, REPERE_DESTINATAIRE.DEST_DEVISE, " & _
                " REPERE_DESTINATAIRE.DEST_RI" & If(blnIsB2B, ", DESTINATAIRE.DEST_SIREN,  DEST_CP,DEST_VILLE,DEST_TEL", "") & _
                " ORDER BY DOMICILIATION_DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_AGENCE;"

        Else

            ' Without a filter, the LEFT JOINs keep a destinataire that has no domiciliation, as
            ' one row with null DOD_ fields, and keep domiciliations with no mandate. The Jet
            ' FIRST aggregate picks a single ID_MANDAT and MANDAT_REF per domiciliation, and
            ' NB_SOCIETE counts the company links joined to it.
            strNomsCodesDestinataires = "SELECT DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_MAIL, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS , " & _
                                " DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_CODEPAYS, " & _
                                " DESTINATAIRE.DEST_REF, DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_AGENCE, " & _
                                " DOMICILIATION_DESTINATAIRE.DOD_IBAN, DOMICILIATION_DESTINATAIRE.ID_BANQUE, " & _
                                 If(blnIsB2B, "DESTINATAIRE.DEST_SIREN, DEST_CP,DEST_VILLE,DEST_TEL, ", "") & _
                                " count(SOCIETE_DESTINATAIRE.SOC_CODE) AS NB_SOCIETE, FIRST(MANDAT.ID_MANDAT) AS ID_MANDAT, " & _
                                " FIRST(MANDAT.MANDAT_REF) AS MANDAT_REF " & _
                                 " FROM ((DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON [DESTINATAIRE].[ID_DEST] = [DOMICILIATION_DESTINATAIRE].[ID_DEST]) " & _
                                " LEFT JOIN MANDAT ON DOMICILIATION_DESTINATAIRE.DOD_CODE=MANDAT.DOD_CODE) " & _
                                " INNER JOIN SOCIETE_DESTINATAIRE on " & _
                                " SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                                " WHERE DESTINATAIRE.ID_DEST= " & intIdDESTINATAIRE & _
                                 " GROUP BY DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_MAIL, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS, " & _
                                " DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, " & _
                                "DESTINATAIRE.DEST_CODEPAYS, DESTINATAIRE.DEST_REF, DOMICILIATION_DESTINATAIRE.DOD_CODE, " & _
                                " DOMICILIATION_DESTINATAIRE.DOD_AGENCE, DOMICILIATION_DESTINATAIRE.DOD_IBAN, " & _
                                "DOMICILIATION_DESTINATAIRE.ID_BANQUE, DOMICILIATION_DESTINATAIRE.ID_DEST" & _
                                If(blnIsB2B, ", DESTINATAIRE.DEST_SIREN, DEST_CP,DEST_VILLE,DEST_TEL ", "") & _
                                " ORDER BY DOMICILIATION_DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_AGENCE;"

        End If

            ' Cleared before the call, so a failed call leaves Nothing and the function returns
            ' False.
            objTable = Nothing

        objTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strNomsCodesDestinataires, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

            Return Not (objTable Is Nothing)

    End Function

    ''' <summary>
    ''' Creates a group by inserting a REPERE_DESTINATAIRE row whose ID_DEST and DOD_CODE are both
    ''' -100, with amount 0, currency EUR and DEST_RI NULL. The row carries the group name without
    ''' belonging to a real domiciliation. The filtered queries above join REPERE_DESTINATAIRE on
    ''' DOD_CODE, so this row does not itself show up as a member there.
    ''' </summary>
    Public Function SDDAjouterGroupe(ByVal strNomGroupe As String, ByVal blnIsB2B As Boolean) As Boolean

        Dim strInsertGroupe As String

        strInsertGroupe = "INSERT INTO REPERE_DESTINATAIRE ( ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_DEVISE, DEST_RI ) VALUES ( " & _
                                                                    -100 & ", " & _
                                                                    -100 & ", '" & _
                                                                    Replace(strNomGroupe, "'", "''") & "', '" & _
                                                                    0 & "', 'EUR', NULL );"

        ' Only a return value of 0 is reported as failure; any other value gives True.
        If BaseDeDonnees.ExecuterRequete(strInsertGroupe, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing) = 0 Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Builds the same insert as SDDAjouterGroupe but only appends it to lstRequetesSQL, so nothing
    ''' is written until the caller runs the list, and the result is always True. The list must
    ''' already exist. There is no database choice here, since the caller decides where the batch
    ''' runs.
    ''' </summary>
    Public Function SDDAjouterGroupeViaTransaction(ByVal strNomGroupe As String, ByRef lstRequetesSQL As List(Of String)) As Boolean

        Dim strInsertGroupe As String

        strInsertGroupe = "INSERT INTO REPERE_DESTINATAIRE ( ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_DEVISE, DEST_RI ) VALUES ( " & _
                                                                    -100 & ", " & _
                                                                    -100 & ", '" & _
                                                                    Replace(strNomGroupe, "'", "''") & "', '" & _
                                                                    0 & "', 'EUR', NULL );"

        lstRequetesSQL.Add(strInsertGroupe)
        Return True

    End Function

    ''' <summary>
    ''' Renames a group by rewriting DEST_REPERE on every REPERE_DESTINATAIRE row with the old name,
    ''' the -100 definition row and member rows alike, and then DD_REPERE in DEBIT_DIRECT. Renaming
    ''' "Nord" to "Nord-Est" leaves both tables using "Nord-Est".
    ''' </summary>
    Public Function SDDModifierGroupe(ByVal strNouveauGroupe As String, ByVal strAncienGroupe As String, ByVal blnIsB2B As Boolean) As Boolean

        Dim strUpdate As String

        strUpdate = "UPDATE REPERE_DESTINATAIRE SET DEST_REPERE = '" & Replace(strNouveauGroupe, "'", "''") & "' WHERE DEST_REPERE = '" & Replace(strAncienGroupe, "'", "''") & "';"

        ' A result of 0 from this first update returns False before DEBIT_DIRECT is touched.
        If BaseDeDonnees.ExecuterRequete(strUpdate, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        ' Each update is a separate call. If this one fails, the rename already made by the
        ' first call is not undone here, and False is returned. A group with no debit yet updates
        ' no row here, which is not a failure.
        strUpdate = "UPDATE DEBIT_DIRECT SET DD_REPERE = '" & Replace(strNouveauGroupe, "'", "''") & "' WHERE DD_REPERE = '" & Replace(strAncienGroupe, "'", "''") & "';"

        If BaseDeDonnees.ExecuterRequete(strUpdate, If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing) = -1 Then
            Return False
        End If

        Return True

    End Function

End Module

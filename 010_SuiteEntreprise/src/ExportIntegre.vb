' Exports the history rows of the currently selected module and node to a semicolon-separated
' UTF-8 text file. An ExporterHistorique* routine first derives default date bounds from the
' history grid, then lets the user confirm the range and target path in FormChoixPlageDateExport,
' and stores them in General.gdtDebut, General.gdtFin and General.gstrCheminExport. ThreadExport
' reads those same globals: its constructor runs the range query and counts the rows, and
' ThreadLoop writes the header and one line per row. The constructor must therefore run after the
' globals are set, and under the same module and node that ThreadLoop will see. ExporterHistorique
' dispatches to the right routine and reports success through gthThreadExport.AllOk.
Imports TurboDLL
Imports ControlUtil
Imports System.Text
Imports System.IO
Imports System.Threading

Module ExportIntegre
    ''' <summary>
    ''' Shared export instance that ExporterHistorique checks after the routine it dispatched has
    ''' returned. InitialisationThreadExportHistorique is the routine here that fills it.
    ''' </summary>
    Public gthThreadExport As ThreadExport = Nothing
    Public gthThreadExportManager As Thread = Nothing

    ''' <summary>
    ''' Holds the queried history rows and the progress counters for one export. The constructor
    ''' loads the rows, ThreadLoop writes them to the file, and the properties expose the results to
    ''' callers.
    ''' </summary>
    Public Class ThreadExport
        ''' <summary>
        ''' Number of rows returned by the constructor's query. It stays 0 when no module/node
        ''' branch matches.
        ''' </summary>
        Private intNbExport As Integer = 0
        ''' <summary>
        ''' Rows already written to the file. It is incremented only after a row's full line has
        ''' been written, so it never exceeds intNbExport for the same data.
        ''' </summary>
        Private intNbExportFait As Integer = 0
        ''' <summary>
        ''' Result of the history query. It stays Nothing when the selected module/node pair has no
        ''' branch in the constructor.
        ''' </summary>
        Private dtHistorique As DataTable = Nothing
        ''' <summary>
        ''' Becomes True only when ThreadLoop reaches its end without an exception. It can also be
        ''' set from outside through AllOk.
        ''' </summary>
        Private blnAllOk As Boolean = False

        ''' <summary>
        ''' Builds the SQL for the selected module and history node from the date bounds and company
        ''' in General, then loads the rows. Each query keeps only rows whose remittance number
        ''' column is not null and sorts them newest first. If no branch matches, nothing is loaded
        ''' and the row count stays 0.
        ''' </summary>
        Public Sub New()
            Dim strRequete As String

            Select Case TurboDLL.General.gstrModuleSelectionne

                Case ListeModule.ModuleVirement.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        Case ListeModule.ModuleVirement.VIR_HISTORIQUE
                            ' VIR_RIB is built in SQL by concatenating four bank-detail columns,
                            ' so that ThreadLoop can read it as one column named in the header.
                            ' Both bounds are inclusive (>= and <=), and FormaterDate formats each
                            ' date for the query text.
                            strRequete = String.Format("SELECT *,(VIR_CB + VIR_CG + VIR_COMPTE + VIR_CLERIB) AS VIR_RIB FROM VIREMENT WHERE VIR_EXECUTION >= {0} AND VIR_EXECUTION <= {1} AND SOC_CODE = {2} AND REV_NUM IS NOT NULL ORDER BY VIR_EXECUTION DESC", _
                                General.FormaterDate(General.gdtDebut, False), General.FormaterDate(General.gdtFin, False), General.gintSocieteSelectionne)
                            ' Rows.Count gives the total shown as NbExport before any line is
                            ' written.
                            dtHistorique = RecupererDonneesBase(strRequete, ListeModule.ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)
                            intNbExport = dtHistorique.Rows.Count

                    End Select
                Case ListeModule.ModuleSEPACreditTransfert.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        Case ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE
                            ' No computed column is added here: every name in the matching header
                            ' in ThreadLoop is expected to be a real column of CREDIT_TRANSFERT.
                            strRequete = String.Format("SELECT * FROM CREDIT_TRANSFERT WHERE CT_EXECUTION >= {0} AND CT_EXECUTION <= {1} AND SOC_CODE = {2} AND RECT_NUM IS NOT NULL ORDER BY CT_EXECUTION DESC", _
                                General.FormaterDate(General.gdtDebut, False), General.FormaterDate(General.gdtFin, False), General.gintSocieteSelectionne)
                            dtHistorique = RecupererDonneesBase(strRequete, ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)
                            intNbExport = dtHistorique.Rows.Count

                    End Select
                Case ListeModule.ModulePrelevement.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        Case ListeModule.ModulePrelevement.PREL_HISTORIQUE
                            ' The same pattern as the VIR_RIB query, with PRE_RIB built from the
                            ' four PRE_ bank-detail columns.
                            strRequete = String.Format("SELECT *,(PRE_CB + PRE_CG + PRE_COMPTE + PRE_CLERIB) AS PRE_RIB FROM PRELEVEMENT WHERE PRE_EXECUTION >= {0} AND PRE_EXECUTION <= {1} AND SOC_CODE = {2} AND REP_NUM IS NOT NULL ORDER BY PRE_EXECUTION DESC", _
                                General.FormaterDate(General.gdtDebut, False), General.FormaterDate(General.gdtFin, False), General.gintSocieteSelectionne)
                            dtHistorique = RecupererDonneesBase(strRequete, ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
                            intNbExport = dtHistorique.Rows.Count

                    End Select
                Case ListeModule.ModulePortefeuille.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        Case ListeModule.ModulePortefeuille.PORT_HISTORIQUE
                            ' Joins each EFFET row to its REMISE_EFFET on REE_NUM, and filters and
                            ' sorts on the due date EFF_ECHEANCE. TYR_CODE and DOS_CODE are
                            ' aliased to TYPE_REMISE and COMPTE_EMETTEUR. These aliases match the
                            ' header names that ThreadLoop translates into labels.
                            strRequete = String.Format("SELECT EFFET.*,(EFF_CB + EFF_CG + EFF_COMPTE + EFF_CLERIB) AS EFF_RIB, REMISE_EFFET.TYR_CODE AS TYPE_REMISE, REMISE_EFFET.DOS_CODE AS COMPTE_EMETTEUR FROM EFFET, REMISE_EFFET  WHERE EFFET.REE_NUM = REMISE_EFFET.REE_NUM AND EFF_ECHEANCE >= {0} AND EFF_ECHEANCE <= {1} AND SOC_CODE = {2} AND EFFET.REE_NUM IS NOT NULL ORDER BY EFF_ECHEANCE DESC", _
                                General.FormaterDate(General.gdtDebut, False), General.FormaterDate(General.gdtFin, False), General.gintSocieteSelectionne)
                            dtHistorique = RecupererDonneesBase(strRequete, ListeModule.ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)
                            intNbExport = dtHistorique.Rows.Count

                    End Select
                Case ListeModule.ModuleVIRINT.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        Case ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE
                            ' Unlike the VIR_HISTORIQUE query, no RIB column is computed. The
                            ' header for this node in ThreadLoop lists VIR_IBAN instead.
                            strRequete = String.Format("SELECT * FROM VIREMENT WHERE VIR_EXECUTION >= {0} AND VIR_EXECUTION <= {1} AND SOC_CODE = {2} AND REV_NUM IS NOT NULL ORDER BY VIR_EXECUTION DESC", _
                                General.FormaterDate(General.gdtDebut, False), General.FormaterDate(General.gdtFin, False), General.gintSocieteSelectionne)
                            dtHistorique = RecupererDonneesBase(strRequete, ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
                            intNbExport = dtHistorique.Rows.Count

                    End Select
                Case ListeModule.ModuleSEPADebitDirect.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        ' The column list is explicit, and the DEST_* values are selected as NULL
                        ' AS aliases. Every name in the direct-debit header in ThreadLoop must
                        ' exist as a column, or row indexing would throw. The LEFT JOIN keeps
                        ' debits that have no matching MANDAT row, with null mandate columns.
                        Case ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE
                            'Ajout des champs concernant le mandat
                            strRequete = String.Format("SELECT DEST_CODE,DD_RS,DD_AD1,DD_AD2,DD_DEST_MAIL,DD_DEST_REF,DD_DEST_CODEPAYS,DD_DEST_TYPE_JURIDIQUE,DD_IBAN,DD_AGENCE, " & _
                            " DD_BQE_CODEPAYS,DD_BQE_NOM,DD_BQE_BIC,DD_MONTANT,DD_DEVISE,DD_RI,DD_REF_ID,DD_EXECUTION," & _
                            " DD_ECO,DD_CODEPAYS_BDF,ULTDBT_RS,DD_REPERE,NULL AS DEST_AUTO,NULL AS DEST_PERIODICITE,NULL AS DEST_PREMIER_AVP,NULL AS DEST_NB_AVP," & _
                            " NULL AS DEST_FIN_AVP,MANDAT_REF,MANDAT_TYPE,MANDAT_DATE_SIGN,MANDAT_DEMAT,MANDAT_FIRST,MANDAT_LAST_DATE_USE," & _
                            " MANDAT_TERMINE,ETAT_MANDAT,MIGRATION,MIGRATION_EFFECTUEE,MANDAT_ICS " & _
                            " FROM DEBIT_DIRECT LEFT JOIN MANDAT ON MANDAT.MANDAT_REF = DEBIT_DIRECT.DD_MANDAT_REF " & _
                            " WHERE DD_EXECUTION >= {0} AND DD_EXECUTION <= {1} AND DEBIT_DIRECT.SOC_CODE = {2} AND REDD_NUM IS NOT NULL ORDER BY DD_EXECUTION DESC", _
                                General.FormaterDate(General.gdtDebut, False), General.FormaterDate(General.gdtFin, False), General.gintSocieteSelectionne)
                            dtHistorique = RecupererDonneesBase(strRequete, ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
                            intNbExport = dtHistorique.Rows.Count
                    End Select
                Case ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        ' This query is identical to the one above, except that it runs against
                        ' the B2B module's database.
                        Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                            'Ajout des champs concernant le mandat
                            strRequete = String.Format("SELECT DEST_CODE,DD_RS,DD_AD1,DD_AD2,DD_DEST_MAIL,DD_DEST_REF,DD_DEST_CODEPAYS,DD_DEST_TYPE_JURIDIQUE,DD_IBAN,DD_AGENCE, " & _
                            " DD_BQE_CODEPAYS,DD_BQE_NOM,DD_BQE_BIC,DD_MONTANT,DD_DEVISE,DD_RI,DD_REF_ID,DD_EXECUTION," & _
                            " DD_ECO,DD_CODEPAYS_BDF,ULTDBT_RS,DD_REPERE,NULL AS DEST_AUTO,NULL AS DEST_PERIODICITE,NULL AS DEST_PREMIER_AVP,NULL AS DEST_NB_AVP," & _
                            " NULL AS DEST_FIN_AVP,MANDAT_REF,MANDAT_TYPE,MANDAT_DATE_SIGN,MANDAT_DEMAT,MANDAT_FIRST,MANDAT_LAST_DATE_USE," & _
                            " MANDAT_TERMINE,ETAT_MANDAT,MIGRATION,MIGRATION_EFFECTUEE,MANDAT_ICS " & _
                            " FROM DEBIT_DIRECT LEFT JOIN MANDAT ON MANDAT.MANDAT_REF = DEBIT_DIRECT.DD_MANDAT_REF " & _
                            " WHERE DD_EXECUTION >= {0} AND DD_EXECUTION <= {1} AND DEBIT_DIRECT.SOC_CODE = {2} AND REDD_NUM IS NOT NULL ORDER BY DD_EXECUTION DESC", _
                                General.FormaterDate(General.gdtDebut, False), General.FormaterDate(General.gdtFin, False), General.gintSocieteSelectionne)
                            dtHistorique = RecupererDonneesBase(strRequete, ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)
                            intNbExport = dtHistorique.Rows.Count
                    End Select
            End Select
        End Sub
        ''' <summary>
        ''' Writes the export file for the same module/node pair the constructor used, reading
        ''' dtHistorique row by row. Every branch follows one pattern: write the header, split that
        ''' header on ';' to get the column order, and build each data line in the same order. Any
        ''' exception is caught and shown as an alert, and blnAllOk is then left unchanged.
        ''' </summary>
        Public Sub ThreadLoop()
            Dim strLigne As String
            Dim rowEnregistrement As DataRow
            Dim strChaineValeur As String
            Dim strTemp As String

            Try
                Select Case TurboDLL.General.gstrModuleSelectionne
                    Case ListeModule.ModuleVirement.ValeurModule
                        Select Case General.gstrNoeudSelectionne
                            Case ListeModule.ModuleVirement.VIR_HISTORIQUE
                                ' Append is False, so an existing file at the path is overwritten.
                                ' The parameterless UTF8Encoding writes no byte order mark.
                                Using swStreamWriter As New StreamWriter(General.gstrCheminExport, False, New UTF8Encoding)

                                    'Ecriture de l'entête
                                    strLigne = "BENEF_CODE;VIR_RS;VIR_AD1;VIR_AD2;VIR_CP;VIR_VILLE;VIR_TEL;VIR_RIB;VIR_AGENCE;VIR_MONTANT;" & _
                                                "VIR_MONNAIE;VIR_LIBELLE;VIR_REF;VIR_EXECUTION"
                                    ' The header string doubles as the column list: it is written
                                    ' once here and then split for every row below.
                                    swStreamWriter.WriteLine(strLigne)

                                    'Ecriture des enregistrements
                                    For Each rowEnregistrement In dtHistorique.Rows

                                        'Pour chaque enregistrement, on va écrire une ligne
                                        strChaineValeur = Nothing
                                        ' For example, with a header "A;B" the first pass adds
                                        ' "valA" with no separator. The second pass adds ";valB",
                                        ' which gives "valA;valB".
                                        For Each strTemp In strLigne.Split(";"c)
                                            ' No separator is added before the first field.
                                            ' Concatenating Nothing with an empty value in VB
                                            ' yields "", not Nothing, so separators are still
                                            ' added after an empty first field.
                                            If strChaineValeur IsNot Nothing Then
                                                strChaineValeur = strChaineValeur & ";"
                                            End If
                                            Select Case strTemp
                                                Case "VIR_EXECUTION"
                                                    ' Only the execution date is rewritten as a short
                                                    ' date in the current culture. All other columns go
                                                    ' through TransformeCStr.
                                                    strChaineValeur = strChaineValeur & TransformeCDateTime(rowEnregistrement(strTemp)).ToShortDateString
                                                Case Else
                                                    ' rowEnregistrement(strTemp) throws if the header
                                                    ' names a column the query did not return. The
                                                    ' exception lands in the Catch below.
                                                    strChaineValeur = strChaineValeur & TransformeCStr(rowEnregistrement(strTemp), False, True)
                                            End Select
                                        Next
                                        swStreamWriter.WriteLine(strChaineValeur)

                                        ' The counter is updated only after the whole line has
                                        ' been written.
                                        intNbExportFait += 1
                                    Next
                                End Using
                        End Select
                    Case ListeModule.ModuleSEPACreditTransfert.ValeurModule
                        Select Case General.gstrNoeudSelectionne
                            Case ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE
                                ' The header, splitting and separator logic are the same as in the
                                ' VIR_HISTORIQUE branch, and only CT_EXECUTION gets short-date
                                ' formatting.
                                Using swStreamWriter As New StreamWriter(General.gstrCheminExport, False, New UTF8Encoding)

                                    'Ecriture de l'entête
                                    strLigne = "BENEF_CODE;CT_RS;CT_AD1;CT_AD2;CT_BENEF_MAIL;CT_BENEF_REF;CT_BENEF_CODEPAYS;" & _
                                                "CT_IBAN;CT_AGENCE;CT_BQE_BIC;CT_BQE_NOM;CT_BQE_CODEPAYS;CT_MONTANT;" & _
                                                "CT_EXECUTION;CT_REF_ID;CT_CODEPAYS_BDF;CT_RI;CT_ECO"
                                    swStreamWriter.WriteLine(strLigne)

                                    'Ecriture des enregistrements
                                    For Each rowEnregistrement In dtHistorique.Rows

                                        'Pour chaque enregistrement, on va écrire une ligne
                                        strChaineValeur = Nothing
                                        For Each strTemp In strLigne.Split(";"c)
                                            If strChaineValeur IsNot Nothing Then
                                                strChaineValeur = strChaineValeur & ";"
                                            End If
                                            Select Case strTemp
                                                Case "CT_EXECUTION"
                                                    strChaineValeur = strChaineValeur & TransformeCDateTime(rowEnregistrement(strTemp)).ToShortDateString
                                                Case Else
                                                    strChaineValeur = strChaineValeur & TransformeCStr(rowEnregistrement(strTemp), False, True)
                                            End Select
                                        Next
                                        swStreamWriter.WriteLine(strChaineValeur)

                                        intNbExportFait += 1
                                    Next
                                End Using
                        End Select
                    Case ListeModule.ModulePrelevement.ValeurModule
                        Select Case General.gstrNoeudSelectionne
                            Case ListeModule.ModulePrelevement.PREL_HISTORIQUE
                                ' The same pattern, where PRE_RIB comes from the computed column
                                ' in the constructor's query.
                                Using swStreamWriter As New StreamWriter(General.gstrCheminExport, False, New UTF8Encoding)

                                    'Ecriture de l'entête
                                    strLigne = "DEST_CODE;PRE_RS;PRE_AD1;PRE_AD2;PRE_CP;PRE_VILLE;PRE_TEL;PRE_RIB;PRE_AGENCE;" & _
                                                "PRE_MONTANT;PRE_MONNAIE;PRE_LIBELLE;PRE_REF;PRE_EXECUTION"
                                    swStreamWriter.WriteLine(strLigne)

                                    'Ecriture des enregistrements
                                    For Each rowEnregistrement In dtHistorique.Rows

                                        'Pour chaque enregistrement, on va écrire une ligne
                                        strChaineValeur = Nothing
                                        For Each strTemp In strLigne.Split(";"c)
                                            If strChaineValeur IsNot Nothing Then
                                                strChaineValeur = strChaineValeur & ";"
                                            End If
                                            Select Case strTemp
                                                Case "PRE_EXECUTION"
                                                    strChaineValeur = strChaineValeur & TransformeCDateTime(rowEnregistrement(strTemp)).ToShortDateString
                                                Case Else
                                                    strChaineValeur = strChaineValeur & TransformeCStr(rowEnregistrement(strTemp), False, True)
                                            End Select
                                        Next

                                        swStreamWriter.WriteLine(strChaineValeur)

                                        intNbExportFait += 1
                                    Next
                                End Using
                        End Select
                    Case ListeModule.ModulePortefeuille.ValeurModule
                        Select Case General.gstrNoeudSelectionne
                            Case ListeModule.ModulePortefeuille.PORT_HISTORIQUE
                                ' This branch also loads two lookup tables before the row loop, so
                                ' that type and account codes are written as labels.
                                Using swStreamWriter As New StreamWriter(General.gstrCheminExport, False, New UTF8Encoding)
                                    Dim dtTypeRemise As DataTable
                                    Dim dvDomiciliation As DataView
                                    Dim dtComptesEmetteurs As DataTable
                                    Dim rowTemp As DataRow

                                    'Ecriture de l'entête
                                    strLigne = "CLI_CODE;EFF_RS;EFF_AD1;EFF_AD2;EFF_CP;EFF_VILLE;EFF_TEL;EFF_REFTIRE;EFF_SIREN;EFF_RIB;EFF_AGENCE;" & _
                                                "EFF_MONTANT;EFF_MONNAIE;EFF_ACCEPT;EFF_REFTIREUR;EFF_CREATION;EFF_ECHEANCE;" & _
                                                "TYPE_REMISE;COMPTE_EMETTEUR"
                                    swStreamWriter.WriteLine(strLigne)

                                    'Récupération de la table de correspondance des types de remise
                                    strTemp = "SELECT TYR_CODE, TYR_LIBELLE FROM TYPE_REMISE;"
                                    ' Loaded once per export and scanned for each row below.
                                    dtTypeRemise = RecupererDonneesBase(strTemp, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

                                    'Récupération de la table de correspondance des domiciliations societes
                                    strTemp = "SELECT DOMICILIATION_SOCIETE.DOS_INTITULE AS DOS_INTITULE, " & _
                                        "(DOMICILIATION_SOCIETE.DOS_CB & ' ' & DOMICILIATION_SOCIETE.DOS_CG & ' ' & DOMICILIATION_SOCIETE.DOS_COMPTE & ' ' & DOMICILIATION_SOCIETE.DOS_CLERIB) AS RIB, " & _
                                        "DOMICILIATION_SOCIETE.DOS_CODE FROM DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.SOC_CODE= " & General.gintSocieteSelectionne & ";"
                                    ' Only the current company's accounts are loaded. RIB is
                                    ' computed but not read by this method: only DOS_INTITULE is
                                    ' looked up.
                                    dtComptesEmetteurs = RecupererDonneesBase(strTemp, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                                    dvDomiciliation = New DataView(dtComptesEmetteurs)
                                    ' Find on a DataView searches on its Sort key, so the sort
                                    ' must be set before the Find calls in the loop.
                                    dvDomiciliation.Sort = "DOS_CODE"

                                    'Ecriture des enregistrements
                                    For Each rowEnregistrement In dtHistorique.Rows

                                        'Pour chaque enregistrement, on va écrire une ligne
                                        strChaineValeur = Nothing
                                        For Each strTemp In strLigne.Split(";"c)
                                            If strChaineValeur IsNot Nothing Then
                                                strChaineValeur = strChaineValeur & ";"
                                            End If
                                            Select Case strTemp
                                                Case "EFF_ECHEANCE"
                                                    strChaineValeur = strChaineValeur & TransformeCDateTime(rowEnregistrement(strTemp)).ToShortDateString
                                                ' This is a linear scan over every type row. No
                                                ' match leaves the field empty, and several rows
                                                ' with the same TYR_CODE would have all their labels
                                                ' concatenated.
                                                Case "TYPE_REMISE"
                                                    For Each rowTemp In dtTypeRemise.Rows
                                                        ' Both sides are compared as strings, so numeric and
                                                        ' text codes with the same display value match.
                                                        If rowEnregistrement(strTemp).ToString = rowTemp("TYR_CODE").ToString Then
                                                            strChaineValeur = strChaineValeur & rowTemp("TYR_LIBELLE").ToString
                                                        End If
                                                    Next
                                                Case "COMPTE_EMETTEUR"
                                                    ' Find returns the index of the matching DOS_CODE in
                                                    ' the sorted view, or -1 when the account is not
                                                    ' among the company's accounts.
                                                    Dim intIndexCompte As Integer = dvDomiciliation.Find(rowEnregistrement(strTemp))
                                                    ' For -1 nothing is appended, so the column stays
                                                    ' empty but its separator is still written.
                                                    If intIndexCompte >= 0 Then
                                                        strChaineValeur = strChaineValeur & dvDomiciliation(intIndexCompte)("DOS_INTITULE").ToString
                                                    End If
                                                Case Else
                                                    strChaineValeur = strChaineValeur & TransformeCStr(rowEnregistrement(strTemp), False, True)
                                            End Select
                                        Next

                                        swStreamWriter.WriteLine(strChaineValeur)

                                        intNbExportFait += 1
                                    Next
                                End Using
                        End Select
                    Case ListeModule.ModuleVIRINT.ValeurModule
                        Select Case General.gstrNoeudSelectionne
                            Case ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE
                                ' The same pattern, with a wider header. Only VIR_EXECUTION is
                                ' formatted as a date.
                                Using swStreamWriter As New StreamWriter(General.gstrCheminExport, False, New UTF8Encoding)

                                    'Ecriture de l'entête
                                    strLigne = "BENEF_CODE;VIR_RS;VIR_AD1;VIR_AD2;VIR_AD3;VIR_BENEF_CODEPAYS;VIR_IDNAT;VIR_TEL;VIR_IBAN;" & _
                                                "VIR_TYPE;VIR_AGENCE;VIR_BQE_BIC;VIR_BQE_NOM;VIR_BQE_AD1;VIR_BQE_AD2;VIR_BQE_AD3;VIR_BQE_CODEPAYS;" & _
                                                "VIR_MONTANT;VIR_DEVISE;VIR_REF_OPE;VIR_CODEPAYS_BDF;VIR_MOTIF1;VIR_MOTIF2;VIR_MOTIF3;VIR_MOTIF4;" & _
                                                "VIR_ECO;VIR_FRAIS;VIR_MODE_REG;VIR_EXECUTION"
                                    swStreamWriter.WriteLine(strLigne)

                                    'Ecriture des enregistrements
                                    For Each rowEnregistrement In dtHistorique.Rows

                                        'Pour chaque enregistrement, on va écrire une ligne
                                        strChaineValeur = Nothing
                                        For Each strTemp In strLigne.Split(";"c)
                                            If strChaineValeur IsNot Nothing Then
                                                strChaineValeur = strChaineValeur & ";"
                                            End If
                                            Select Case strTemp
                                                Case "VIR_EXECUTION"
                                                    strChaineValeur = strChaineValeur & TransformeCDateTime(rowEnregistrement(strTemp)).ToShortDateString
                                                Case Else
                                                    strChaineValeur = strChaineValeur & TransformeCStr(rowEnregistrement(strTemp), False, True)
                                            End Select
                                        Next
                                        swStreamWriter.WriteLine(strChaineValeur)

                                        intNbExportFait += 1
                                    Next
                                End Using
                        End Select
                    ' The core and B2B direct-debit histories share one writer, because both
                    ' constructor queries return the same column list.
                    Case ListeModule.ModuleSEPADebitDirect.ValeurModule, ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                        Select Case General.gstrNoeudSelectionne
                            ' The alternatives are listed together so that either module's history
                            ' node selects this branch.
                            Case ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE, ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                                Using swStreamWriter As New StreamWriter(General.gstrCheminExport, False, New UTF8Encoding)

                                    'Ecriture de l'entête
                                    strLigne = "DEST_CODE;DD_RS;DD_AD1;DD_AD2;DD_DEST_MAIL;DD_DEST_REF;DD_DEST_CODEPAYS;DD_DEST_TYPE_JURIDIQUE;" & _
                                               "DD_IBAN;DD_AGENCE;DD_BQE_CODEPAYS;DD_BQE_NOM;DD_BQE_BIC;DD_MONTANT;DD_DEVISE;DD_RI;DD_REF_ID;DD_EXECUTION;" & _
                                               "DD_ECO;DD_CODEPAYS_BDF;ULTDBT_RS;DD_REPERE;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;DEST_NB_AVP;" & _
                                               "DEST_FIN_AVP;MANDAT_REF;MANDAT_TYPE;MANDAT_DATE_SIGN;MANDAT_DEMAT;MANDAT_FIRST;" & _
                                               "MANDAT_LAST_DATE_USE;MANDAT_TERMINE;ETAT_MANDAT;MIGRATION;MIGRATION_EFFECTUEE;MANDAT_ICS"
                                    swStreamWriter.WriteLine(strLigne)

                                    'Ecriture des enregistrements
                                    For Each rowEnregistrement In dtHistorique.Rows

                                        'Pour chaque enregistrement, on va écrire une ligne
                                        strChaineValeur = Nothing
                                        For Each strTemp In strLigne.Split(";"c)
                                            If strChaineValeur IsNot Nothing Then
                                                strChaineValeur = strChaineValeur & ";"
                                            End If
                                            Select Case strTemp
                                                Case "DD_EXECUTION"
                                                    strChaineValeur = strChaineValeur & TransformeCDateTime(rowEnregistrement(strTemp)).ToShortDateString
                                                Case Else
                                                    strChaineValeur = strChaineValeur & TransformeCStr(rowEnregistrement(strTemp), False, True)
                                            End Select
                                        Next
                                        swStreamWriter.WriteLine(strChaineValeur)

                                        intNbExportFait += 1
                                    Next
                                End Using
                        End Select
                End Select
                ' This is reached only when nothing above threw. It is also reached when no branch
                ' matched: then no file is written but blnAllOk still becomes True.
                blnAllOk = True
            Catch ex As Exception
                ' The full exception text is shown together with the target path. Lines written
                ' before the failure stay in the file, because the Using block still closes the
                ' writer.
                AlerteAfficherMessage(0, "Erreur lors de la création du fichier d'export (" & General.gstrCheminExport & ") : " & ex.ToString, "", "")
            End Try
        End Sub
        ''' <summary>
        ''' Total number of rows the constructor loaded.
        ''' </summary>
        Public ReadOnly Property NbExport() As Integer
            Get
                Return intNbExport
            End Get
        End Property
        ''' <summary>
        ''' Number of lines written so far, which can be compared with NbExport to measure progress.
        ''' </summary>
        Public ReadOnly Property NbExportFait() As Integer
            Get
                Return intNbExportFait
            End Get
        End Property
        ''' <summary>
        ''' Writable, so callers can reset or override the result.
        ''' </summary>
        Public Property AllOk() As Boolean
            Get
                Return blnAllOk
            End Get
            Set(ByVal Value As Boolean)
                blnAllOk = Value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Creates a fresh export instance. The constructor runs the query immediately, so General's
    ''' date bounds, path, module and node must already be set.
    ''' </summary>
    Public Sub InitialisationThreadExportHistorique()
        gthThreadExport = New ThreadExport
    End Sub

    ''' <summary>
    ''' Dispatches to the export routine for the selected module and history node, then shows
    ''' message 1144 with the path once the export has succeeded.
    ''' </summary>
    Public Sub ExporterHistorique()
        ' Cleared first so that an instance left over from a previous export cannot trigger the
        ' success message below.
        gthThreadExport = Nothing
        Select Case TurboDLL.General.gstrModuleSelectionne
            Case ListeModule.ModuleVirement.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case ListeModule.ModuleVirement.VIR_HISTORIQUE
                        ExporterHistoriqueVirement()
                End Select
            Case ListeModule.ModuleSEPACreditTransfert.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE
                        ExporterHistoriqueEurovirement()
                End Select
            Case ListeModule.ModulePrelevement.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case ListeModule.ModulePrelevement.PREL_HISTORIQUE
                        ExporterHistoriquePrelevement()
                End Select
            Case ListeModule.ModulePortefeuille.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case ListeModule.ModulePortefeuille.PORT_HISTORIQUE
                        ExporterHistoriquePortefeuille()
                End Select
            Case ListeModule.ModuleVIRINT.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE
                        ExporterHistoriqueVirementsInternationaux()
                End Select
            Case ListeModule.ModuleSEPADebitDirect.ValeurModule, ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE, ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                        ExporterHistoriqueEuroprelevement()
                End Select

        End Select

        ' The message is shown only if an instance was created while the routine ran and its
        ' export finished without error. A cancelled export leaves gthThreadExport as Nothing.
        If Not gthThreadExport Is Nothing AndAlso gthThreadExport.AllOk Then
            AlerteAfficherMessage(1144, General.gstrCheminExport, "", "")
        End If
    End Sub

    ''' <summary>
    ''' Computes default date bounds from the REV_DATE values in the transfer history grid and lets
    ''' the user confirm the range and path. If a path was given, it then shows
    ''' FormAttenteUtilisateur3. The resulting globals are what ThreadExport reads.
    ''' </summary>
    Public Sub ExporterHistoriqueVirement()
        Dim rowDataView As DataRowView
        Dim dtDateTransaction As DateTime

        'Calcul des bornes de date
        General.gdtDebut = DateTime.MaxValue
        ' Starting from the extremes lets the first dated row set both bounds. For example, rows
        ' dated 03/05 and 10/05 give gdtDebut 03/05 and gdtFin 10/05. With no dated rows, MaxValue
        ' and MinValue are passed to the form unchanged.
        General.gdtFin = DateTime.MinValue
        ' The path is reset so that an earlier export's path cannot be reused when the form
        ' returns none.
        General.gstrCheminExport = Nothing

        ' This iterates the grid's DataView, so only rows visible through its current filter are
        ' taken into account.
        For Each rowDataView In CType(DataGrid1.gcFrame2VirHistorique.DataSource, DataView)
            ' Rows without a remittance date are skipped rather than converted, so they cannot
            ' distort the bounds.
            If rowDataView("REV_DATE") Is DBNull.Value Then
                Continue For
            Else
                dtDateTransaction = TransformeCDateTime(rowDataView("REV_DATE"))
            End If

            If dtDateTransaction < General.gdtDebut Then
                General.gdtDebut = dtDateTransaction
            End If
            If dtDateTransaction > General.gdtFin Then
                General.gdtFin = dtDateTransaction
            End If
        Next
        Using frmDate As New FormChoixPlageDateExport(General.gdtDebut, General.gdtFin)
            frmDate.ShowDialog()
            General.gdtDebut = frmDate.DateDebut
            General.gdtFin = frmDate.DateFin
            ' Whatever the form returns replaces the computed defaults, including the path.
            General.gstrCheminExport = frmDate.Path
        End Using

        ' An empty or blank path ends the export before any file is touched.
        If TransformeCStr(General.gstrCheminExport, False, True).Trim.Length = 0 Then
            Exit Sub
        End If

        ' Shown modally, so this routine returns, and ExporterHistorique checks AllOk, only after
        ' the form closes.
        Using frmAttenteUtilisateur3 As New FormAttenteUtilisateur3(Nothing, False)
            frmAttenteUtilisateur3.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Same flow as ExporterHistoriqueVirement, with bounds taken from RECT_DATE in the SCT history
    ''' grid.
    ''' </summary>
    Public Sub ExporterHistoriqueEurovirement()
        Dim rowDataView As DataRowView
        Dim dtDateTransaction As DateTime

        'Calcul des bornes de date
        General.gdtDebut = DateTime.MaxValue
        ' Extreme starting values, so the first non-null RECT_DATE sets both bounds.
        General.gdtFin = DateTime.MinValue
        General.gstrCheminExport = Nothing

        ' Only rows visible through the grid's DataView are scanned.
        For Each rowDataView In CType(DataGrid1.gcFrame2SCTHistorique.DataSource, DataView)
            If rowDataView("RECT_DATE") Is DBNull.Value Then
                Continue For
            Else
                dtDateTransaction = TransformeCDateTime(rowDataView("RECT_DATE"))
            End If

            If dtDateTransaction < General.gdtDebut Then
                General.gdtDebut = dtDateTransaction
            End If
            If dtDateTransaction > General.gdtFin Then
                General.gdtFin = dtDateTransaction
            End If
        Next
        Using frmDate As New FormChoixPlageDateExport(General.gdtDebut, General.gdtFin)
            frmDate.ShowDialog()
            General.gdtDebut = frmDate.DateDebut
            General.gdtFin = frmDate.DateFin
            ' The confirmed range and path become the globals that ThreadExport's query and file
            ' use.
            General.gstrCheminExport = frmDate.Path
        End Using

        ' No path means no export and no waiting dialog.
        If TransformeCStr(General.gstrCheminExport, False, True).Trim.Length = 0 Then
            Exit Sub
        End If

        ' Opened only after the globals are final.
        Using frmAttenteUtilisateur3 As New FormAttenteUtilisateur3(Nothing, False)
            frmAttenteUtilisateur3.ShowDialog()
        End Using

    End Sub

    ''' <summary>
    ''' Same flow as ExporterHistoriqueVirement, for both the core and B2B direct-debit histories.
    ''' </summary>
    Public Sub ExporterHistoriqueEuroprelevement()
        Dim rowDataView As DataRowView
        Dim dtDateTransaction As DateTime

        'Calcul des bornes de date
        General.gdtDebut = DateTime.MaxValue
        ' Extreme starting values, so the first non-null REDD_DATE sets both bounds.
        General.gdtFin = DateTime.MinValue
        General.gstrCheminExport = Nothing

        ' Same bounds calculation as in ExporterHistoriqueVirement, on REDD_DATE of the SDD or
        ' the B2B history grid, as the module selected.
        For Each rowDataView In CType(If(TurboDLL.General.gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirectB2B.ValeurModule, DataGrid1.gcFrame2SDD_B2BHistorique, DataGrid1.gcFrame2SDDHistorique).DataSource, DataView)
            If rowDataView("REDD_DATE") Is DBNull.Value Then
                Continue For
            Else
                dtDateTransaction = TransformeCDateTime(rowDataView("REDD_DATE"))
            End If

            If dtDateTransaction < General.gdtDebut Then
                General.gdtDebut = dtDateTransaction
            End If
            If dtDateTransaction > General.gdtFin Then
                General.gdtFin = dtDateTransaction
            End If
        Next
        Using frmDate As New FormChoixPlageDateExport(General.gdtDebut, General.gdtFin)
            frmDate.ShowDialog()
            General.gdtDebut = frmDate.DateDebut
            General.gdtFin = frmDate.DateFin
            ' The path and bounds from the form are used by ThreadExport for either module.
            General.gstrCheminExport = frmDate.Path
        End Using

        ' A blank path stops here.
        If TransformeCStr(General.gstrCheminExport, False, True).Trim.Length = 0 Then
            Exit Sub
        End If

        Using frmAttenteUtilisateur3 As New FormAttenteUtilisateur3(Nothing, False)
            frmAttenteUtilisateur3.ShowDialog()
        End Using

    End Sub
    ''' <summary>
    ''' Same flow as ExporterHistoriqueVirement, with bounds taken from REP_DATE in the debit
    ''' history grid.
    ''' </summary>
    Public Sub ExporterHistoriquePrelevement()
        Dim rowDataView As DataRowView
        Dim dtDateTransaction As DateTime

        'Calcul des bornes de date
        General.gdtDebut = DateTime.MaxValue
        ' Extreme starting values, so the first non-null REP_DATE sets both bounds.
        General.gdtFin = DateTime.MinValue
        General.gstrCheminExport = Nothing

        For Each rowDataView In CType(DataGrid1.gcFrame2PrelHistorique.DataSource, DataView)
            If rowDataView("REP_DATE") Is DBNull.Value Then
                Continue For
            Else
                dtDateTransaction = TransformeCDateTime(rowDataView("REP_DATE"))
            End If

            If dtDateTransaction < General.gdtDebut Then
                General.gdtDebut = dtDateTransaction
            End If
            If dtDateTransaction > General.gdtFin Then
                General.gdtFin = dtDateTransaction
            End If
        Next
        Using frmDate As New FormChoixPlageDateExport(General.gdtDebut, General.gdtFin)
            frmDate.ShowDialog()
            General.gdtDebut = frmDate.DateDebut
            General.gdtFin = frmDate.DateFin
            ' The dialog's values replace the computed bounds.
            General.gstrCheminExport = frmDate.Path
        End Using

        ' A blank path stops here.
        If TransformeCStr(General.gstrCheminExport, False, True).Trim.Length = 0 Then
            Exit Sub
        End If

        Using frmAttenteUtilisateur3 As New FormAttenteUtilisateur3(Nothing, False)
            frmAttenteUtilisateur3.ShowDialog()
        End Using

    End Sub

    ''' <summary>
    ''' Same flow, with bounds taken from REE_DATE in the portfolio history grid. The constructor's
    ''' query then applies these bounds to EFF_ECHEANCE.
    ''' </summary>
    Public Sub ExporterHistoriquePortefeuille()
        Dim rowDataView As DataRowView
        Dim dtDateTransaction As DateTime

        'Calcul des bornes de date
        General.gdtDebut = DateTime.MaxValue
        ' Extreme starting values, so the first non-null REE_DATE sets both bounds.
        General.gdtFin = DateTime.MinValue
        General.gstrCheminExport = Nothing

        For Each rowDataView In CType(DataGrid1.gcFrame2PortHistorique.DataSource, DataView)
            If rowDataView("REE_DATE") Is DBNull.Value Then
                Continue For
            Else
                dtDateTransaction = TransformeCDateTime(rowDataView("REE_DATE"))
            End If

            If dtDateTransaction < General.gdtDebut Then
                General.gdtDebut = dtDateTransaction
            End If
            If dtDateTransaction > General.gdtFin Then
                General.gdtFin = dtDateTransaction
            End If
        Next
        Using frmDate As New FormChoixPlageDateExport(General.gdtDebut, General.gdtFin)
            frmDate.ShowDialog()
            General.gdtDebut = frmDate.DateDebut
            General.gdtFin = frmDate.DateFin
            ' The confirmed range and path are stored for ThreadExport.
            General.gstrCheminExport = frmDate.Path
        End Using

        ' A blank path stops here.
        If TransformeCStr(General.gstrCheminExport, False, True).Trim.Length = 0 Then
            Exit Sub
        End If

        Using frmAttenteUtilisateur3 As New FormAttenteUtilisateur3(Nothing, False)
            frmAttenteUtilisateur3.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Same flow as ExporterHistoriqueVirement, scanning REV_DATE in the international transfer
    ''' history grid.
    ''' </summary>
    Public Sub ExporterHistoriqueVirementsInternationaux()
        Dim rowDataView As DataRowView
        Dim dtDateTransaction As DateTime

        'Calcul des bornes de date
        General.gdtDebut = DateTime.MaxValue
        ' Extreme starting values, so the first non-null REV_DATE sets both bounds.
        General.gdtFin = DateTime.MinValue
        General.gstrCheminExport = Nothing

        For Each rowDataView In CType(DataGrid1.gcFrame2VirIntHistorique.DataSource, DataView)
            If rowDataView("REV_DATE") Is DBNull.Value Then
                Continue For
            Else
                dtDateTransaction = TransformeCDateTime(rowDataView("REV_DATE"))
            End If

            If dtDateTransaction < General.gdtDebut Then
                General.gdtDebut = dtDateTransaction
            End If
            If dtDateTransaction > General.gdtFin Then
                General.gdtFin = dtDateTransaction
            End If
        Next
        Using frmDate As New FormChoixPlageDateExport(General.gdtDebut, General.gdtFin)
            frmDate.ShowDialog()
            General.gdtDebut = frmDate.DateDebut
            General.gdtFin = frmDate.DateFin
            ' The confirmed range and path are stored for ThreadExport.
            General.gstrCheminExport = frmDate.Path
        End Using

        ' A blank path stops here, before the waiting dialog.
        If TransformeCStr(General.gstrCheminExport, False, True).Trim.Length = 0 Then
            Exit Sub
        End If

        Using frmAttenteUtilisateur3 As New FormAttenteUtilisateur3(Nothing, False)
            frmAttenteUtilisateur3.ShowDialog()
        End Using
    End Sub

End Module

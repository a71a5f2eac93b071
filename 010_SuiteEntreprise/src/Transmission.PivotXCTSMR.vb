' Turns the rows of one remittance file, taken from TableDetailFichierDeRemise, into a DataSet
' named "Impression" with two tables, "EnTete" for remittance headers and "Detail" for their
' lines, for a report layout to print. Both functions filter the shared table on
' CHEMIN_COMPLET_FICHIER and then walk the rows in order, so that each "PII" row opens a new
' header and every later detail row is tied to it through ID_REMISE. The XCT variant maps "CTTI"
' detail rows as they come. The SMR variant first regroups rows by DATE_REMISE and DOS_INTITULE,
' keeps one PII per group and recomputes its count and total, then maps "DREP13" detail rows. Both
' return Nothing on any exception.
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.IO.StringReader
Imports TurboDLL.DataLink
Imports SuiteEntreprise.Formatting
Imports System.Data.OleDb
Imports SuiteEntreprise.Interfaces
Imports SuiteEntreprise.General

Partial Module Transmission

#Region "DECLARATIONS DES VARIABLES"

#End Region  'DECLARATIONS DES VARIABLES

#Region "EDITION DES DATATABLE POUR MISE EN PAGE EASY REPORT 5"
    '========================================================================================================================================================================

    Public Function Transmission_PivotTableFichierDeRemisePourEditionDevExpress_XCT(Optional ByVal strFichier As String = "") As DataSet

        ' Any failure below, such as a cast of a DBNull source value, lands in the Catch and makes
        ' the whole function return Nothing rather than a partial DataSet.
        Try

            'DECLARATION DES VARIABLES
            Dim DColumn As DataColumn = Nothing
            Dim dtablePourEdition_Entetes As DataTable = Nothing
            Dim dtablePourEdition_Beneficiaires As DataTable = Nothing
            Dim dSetPourEdition As DataSet = Nothing

            Dim tempDRow() As DataRow = Nothing
            Dim CompteurEnregistrement As Integer = 0

            'Fichier a traiter recupere
            Dim strFichierATraiter As String = Nothing
            ' A blank or whitespace-only argument means "use the remittance file currently
            ' selected", fetched through TransmissionRecupererFichierDeRemiseSelectionne.
            If strFichier.Trim = "" Then
                strFichierATraiter = TransmissionRecupererFichierDeRemiseSelectionne(False)
            Else
                strFichierATraiter = strFichier  'Utile pour separer la responsablit du seigle N5 ==> Facture (lors de l'edition automatique et cree le PDF)
            End If

            '=================================================================================================================================================================================================================================================================================
            'CREATION DE LA DATATABLE 1 ==> ENTTETES
            '=================================================================================================================================================================================================================================================================================
            CompteurEnregistrement = 0
            ' The table names "EnTete" and "Detail" and the DataSet name "Impression" are how
            ' consumers of the returned DataSet find the tables, so renaming them changes that
            ' contract.
            dtablePourEdition_Entetes = New DataTable("EnTete")
            dtablePourEdition_Beneficiaires = New DataTable("Detail")
            dSetPourEdition = New DataSet("Impression")
            dSetPourEdition.Tables.Add(dtablePourEdition_Entetes)
            dSetPourEdition.Tables.Add(dtablePourEdition_Beneficiaires)

            '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            ' |-> CREATION DES COLONNES
            '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            For index As Integer = 0 To 21
                ' Builds the 22 header columns. The index only picks the type and name, and
                ' columns are added in index order. String columns default to "" so unset text
                ' reads as empty, while Int32, Double and DateTime columns stay DBNull until
                ' written.
                DColumn = New DataColumn
                Select Case index
                    Case 0, 1, 17, 18
                        DColumn.DataType = System.Type.GetType("System.Int32")
                        Select Case index
                            Case 0 : DColumn.ColumnName = "ID_REMISE"
                            Case 1 : DColumn.ColumnName = "RECT_NOMBRE_TOTAL"
                            Case 17 : DColumn.ColumnName = "VIR_NUM"
                            Case 18 : DColumn.ColumnName = "NUM_REMISE"
                        End Select
                    Case 2, 3, 4, 5, 6, 7, 8, 11, 12, 13, 14, 15, 19, 20
                        DColumn.DefaultValue = ""
                        DColumn.DataType = System.Type.GetType("System.String")
                        Select Case index
                            Case 2 : DColumn.ColumnName = "SOC_NOM"
                            Case 3 : DColumn.ColumnName = "DOS_IBAN"
                            Case 4 : DColumn.ColumnName = "DOS_AGENCE"
                            Case 5 : DColumn.ColumnName = "CONTACT"
                            Case 6 : DColumn.ColumnName = "CTC_TEL"
                            Case 7 : DColumn.ColumnName = "CTC_FAX"
                            Case 8 : DColumn.ColumnName = "RECT_REF_ID"
                            Case 11 : DColumn.ColumnName = "ULTIMATE_DEBTOR"
                            Case 12 : DColumn.ColumnName = "CATEGORY_PURPOSE"
                            Case 13 : DColumn.ColumnName = "HIGH_PRIORITY"
                            Case 14 : DColumn.ColumnName = "DOS_INTITULE"
                            Case 15 : DColumn.ColumnName = "RECT_DEVISE"
                            Case 19 : DColumn.ColumnName = "TYPE_REMISE"
                            Case 20 : DColumn.ColumnName = "VIR_DEVISE_ENTETE"
                        End Select
                    ' RECT_DATE is the only DateTime column of the header and starts as DBNull.
                    Case 9 : DColumn.DataType = System.Type.GetType("System.DateTime") : DColumn.DefaultValue = DBNull.Value : Select Case index : Case 9 : DColumn.ColumnName = "RECT_DATE"
                        End Select
                    Case 10, 16, 21
                        DColumn.DataType = System.Type.GetType("System.Double")
                        Select Case index
                            Case 10 : DColumn.ColumnName = "RECT_MONTANT_TOTAL"
                            Case 16 : DColumn.ColumnName = "CONTREVALEUR_EUR"
                            Case 21 : DColumn.ColumnName = "VIR_MONTANT_ENTETE"
                        End Select
                End Select
                ' Adding a column whose name already exists would throw, so each index must map to
                ' a distinct name.
                dtablePourEdition_Entetes.Columns.Add(DColumn)
            Next

            '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            ' |-> CREATION DES COLONNES
            '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            For index As Integer = 0 To 18
                ' Builds the 19 detail columns the same way. ID_REMISE here is the link back to
                ' the header row with the same ID_REMISE value.
                DColumn = New DataColumn
                Select Case index
                    Case 0, 14 : DColumn.DataType = System.Type.GetType("System.Int32") : Select Case index : Case 0 : DColumn.ColumnName = "ID_REMISE" : Case 14 : DColumn.ColumnName = "VIR_NUM" : End Select
                    Case 1, 2, 3, 4, 5, 6, 7, 10, 11, 12, 15, 17, 18 : DColumn.DefaultValue = "" : DColumn.DataType = System.Type.GetType("System.String") : Select Case index
                        Case 1 : DColumn.ColumnName = "CT_RS"
                        Case 2 : DColumn.ColumnName = "NOM_OPERANT_BIS"
                        Case 3 : DColumn.ColumnName = "CT_IBAN"
                        Case 4 : DColumn.ColumnName = "CT_BQE_BIC"
                        Case 5 : DColumn.ColumnName = "CT_ECO"
                        Case 6 : DColumn.ColumnName = "CT_REF_ID"
                        Case 7 : DColumn.ColumnName = "CT_RI"
                        Case 10 : DColumn.ColumnName = "BENEF_CODE"
                        Case 11 : DColumn.ColumnName = "ULTIMATE_CREDITOR"
                        Case 12 : DColumn.ColumnName = "CT_DEVISE"
                        Case 15 : DColumn.ColumnName = "VIR_DEVISE_ENTETE"
                        Case 17 : DColumn.ColumnName = "CT_FRAIS"
                        Case 18 : DColumn.ColumnName = "CT_MODE_REG_TEXT"
                    End Select
                    Case 8 : DColumn.DataType = System.Type.GetType("System.DateTime") : DColumn.DefaultValue = DBNull.Value : Select Case index : Case 8 : DColumn.ColumnName = "RECT_DATE"
                        End Select
                    Case 9, 13, 16
                        DColumn.DataType = System.Type.GetType("System.Double")
                        Select Case index
                            Case 9 : DColumn.ColumnName = "CT_MONTANT"
                            Case 13 : DColumn.ColumnName = "CONTREVALEUR_EUR"
                            Case 16 : DColumn.ColumnName = "VIR_MONTANT_ENTETE"
                        End Select
                End Select

                '==========================================================================================================================================================================================================
                dtablePourEdition_Beneficiaires.Columns.Add(DColumn)
            Next

            '=================================================================================================================================================================================================================================================================================
            ' RECUP LA TABLE DETAIL ==> Liste des Lignes du fichier de Remise (PII – DETAIL – CUSTOMER) ainsi que les entetes
            '=================================================================================================================================================================================================================================================================================
            'En-tetes de colonnes
            '=================================================================================================================================================================================================================================================================================
            'PART 1 ⇒ RECUPERE L'EN TETE ET CREE LES BLANCS
            '=================================================================================================================================================================================================================================================================================
            tempDRow = TableDetailFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER='" & Replace(strFichierATraiter, "'", "''") & "'", "CHEMIN_COMPLET_FICHIER ASC, ID_REMISE ASC, CODE_ENREGISTREMENT DESC")
            ' The sort above puts ID_REMISE ascending, then CODE_ENREGISTREMENT descending, so
            ' "PII" (P) comes before "CTTI" (C) within each remittance. The header is therefore
            ' seen before its lines. enteteId counts headers from 1, and each detail row takes the
            ' value current when it is reached. Example: PII, CTTI, CTTI, PII, CTTI gives headers
            ' 1 and 2 and detail IDs 1, 1, 2. A detail met before any PII gets 0.
            Dim enteteId As Integer = 0
            Dim currentEnTeteDRow As DataRow = Nothing

            Dim currentDetailDRow As DataRow = Nothing
            For Each currentDRow As DataRow In tempDRow
                ' Implicit Object-to-String conversion: a DBNull record code throws here and the
                ' function returns Nothing.
                Dim codeEnregistrement As String = currentDRow("CODE_ENREGISTREMENT")
                '=================================================================================================================================================================================================================================================================================
                'PART 2 ⇒ DONNE LA PARTIE ENTETE ET CREE UNE LIGNE 
                '=================================================================================================================================================================================================================================================================================

                Select Case codeEnregistrement

                    ' Each PII row becomes exactly one header row. Records with codes other than
                    ' PII and CTTI are ignored.
                    Case "PII"

                        currentEnTeteDRow = dtablePourEdition_Entetes.NewRow
                        enteteId = enteteId + 1
                        ' The header key is the running counter, not the source ID_REMISE, so the
                        ' "Detail" rows can refer to it by position in the file.
                        currentEnTeteDRow("ID_REMISE") = enteteId

                        currentEnTeteDRow("SOC_NOM") = CStr(currentDRow("RAISON_SOCIALE"))
                        currentEnTeteDRow("DOS_IBAN") = CStr(currentDRow("DOS_IBAN"))
                        currentEnTeteDRow("DOS_AGENCE") = CStr(currentDRow("DOS_AGENCE"))
                        ' VIR_NUM carries the source lot number. CInt throws on DBNull.
                        currentEnTeteDRow("VIR_NUM") = CInt(currentDRow("ID_LOT_OPERATION"))
                        ' NUM_REMISE repeats the same sequential number as ID_REMISE.
                        currentEnTeteDRow("NUM_REMISE") = enteteId
                        currentEnTeteDRow("TYPE_REMISE") = CStr(currentDRow("TYPE_REMISE"))
                        currentEnTeteDRow("CONTACT") = Nothing
                        currentEnTeteDRow("CTC_TEL") = Nothing
                        ' The Double-to-Decimal conversion happens before storage, but the column
                        ' is Double, so the value is stored back as Double.
                        currentEnTeteDRow("VIR_MONTANT_ENTETE") = CDec(CType(currentDRow("MONTANT_TOTAL_REMISE"), Double))
                        currentEnTeteDRow("CTC_FAX") = Nothing
                        ' Calling ToString on DBNull gives an empty string, so a missing currency
                        ' does not throw here, unlike the CType on RECT_DEVISE below.
                        currentEnTeteDRow("VIR_DEVISE_ENTETE") = CStr(currentDRow("VIR_DEVISE").ToString)

                        currentEnTeteDRow("RECT_REF_ID") = TurboDLL.General.TransformeCStr(currentDRow("REF_REMISE"), False, True)

                        ' NB_OPERATIONS and MONTANT_TOTAL_REMISE are taken as stored in the source
                        ' header; this variant does not recompute them from the detail lines.
                        currentEnTeteDRow("RECT_NOMBRE_TOTAL") = CInt(currentDRow("NB_OPERATIONS"))
                        currentEnTeteDRow("RECT_DEVISE") = CType(currentDRow("VIR_DEVISE"), String)
                        currentEnTeteDRow("RECT_MONTANT_TOTAL") = CDec(CDbl(currentDRow("MONTANT_TOTAL_REMISE")))
                        ' A DBNull DATE_REMISE throws here, so every PII row must carry a date.
                        currentEnTeteDRow("RECT_DATE") = CType(currentDRow("DATE_REMISE"), Date)
                        ' The optional fields below fall back to "" when the source is DBNull
                        ' instead of throwing.
                        currentEnTeteDRow("ULTIMATE_DEBTOR") = If(IsDBNull(currentDRow("RAISON_SOCIALE_BIS")), "", CStr(currentDRow("RAISON_SOCIALE_BIS")))
                        currentEnTeteDRow("CATEGORY_PURPOSE") = If(IsDBNull(currentDRow("CATEGORY_PURPOSE")), "", CStr(currentDRow("CATEGORY_PURPOSE")))
                        currentEnTeteDRow("HIGH_PRIORITY") = If(IsDBNull(currentDRow("HIGH_PRIORITY")), "", CStr(currentDRow("HIGH_PRIORITY")))
                        currentEnTeteDRow("DOS_INTITULE") = TurboDLL.General.TransformeCStr(currentDRow("DOS_INTITULE"), False, True)
                        ' The row is added only after all fields are set, so a throwing cast
                        ' leaves no half-filled header. The whole result is discarded anyway by
                        ' the Catch.
                        dtablePourEdition_Entetes.Rows.Add(currentEnTeteDRow)

                    Case "CTTI"

                        ' Each CTTI row becomes one detail line, attached to the most recent
                        ' header through enteteId.
                        currentDetailDRow = dtablePourEdition_Beneficiaires.NewRow
                        '=================================================================================================================================================================================================================================================================================
                        'DERNIERE PARTIE ⇒ GERE LE DETAIL ( ID. BENEFICIAIRE ) ET GERE LA CONTREVALEUR EN EURO 
                        '=================================================================================================================================================================================================================================================================================
                        currentDetailDRow("ID_REMISE") = enteteId
                        ' DOM_BANCAIRE_OPERANT is cast with CStr without a DBNull check, so it
                        ' must be present. NOM_OPERANT falls back to "" on the next line.
                        currentDetailDRow("CT_BQE_BIC") = CStr(currentDRow("DOM_BANCAIRE_OPERANT"))
                        currentDetailDRow("CT_RS") = CStr(IIf(IsDBNull(currentDRow("NOM_OPERANT")), "", currentDRow("NOM_OPERANT")))
                        ' BENEF_CODE is always the fixed placeholder "-".
                        currentDetailDRow("BENEF_CODE") = "-"
                        ' NOM_OPERANT_BIS is copied both here and into ULTIMATE_CREDITOR further
                        ' down.
                        If currentDRow("NOM_OPERANT_BIS") Is DBNull.Value Then
                            currentDetailDRow("NOM_OPERANT_BIS") = ""
                        Else
                            currentDetailDRow("NOM_OPERANT_BIS") = CStr(currentDRow("NOM_OPERANT_BIS"))
                        End If
                        ' The flag starts True, and CONTREVALEUR_EUR is written only when it is
                        ' still True after the conversion helper returns. Otherwise the Double
                        ' column keeps its DBNull default, which tells "no euro value" apart from
                        ' 0.
                        Dim conversionReussie As Boolean = True
                        Dim typeDevise As String = TurboDLL.General.TransformeCStr(currentDRow("VIR_DEVISE"), False, True)
                        Dim montant As Decimal = TurboDLL.General.TransformeCDec(currentDRow("MONTANT_OPERATION"), 0D) ' Indispensable avec le format exact.
                        ' The euro value is computed from the Decimal amount and the row's
                        ' currency code.
                        Dim contreValeurEuro As Double = TurboDLL.General.getContreValeurMontantEnEuros(montant, typeDevise, conversionReussie)
                        If conversionReussie Then
                            currentDetailDRow("CONTREVALEUR_EUR") = contreValeurEuro
                        End If

                        currentDetailDRow("CT_IBAN") = If(IsDBNull(currentDRow("IBAN_OPERANT")), "", CStr(currentDRow("IBAN_OPERANT")))
                        currentDetailDRow("CT_REF_ID") = CStr(currentDRow("REF_OPERATION"))
                        ' CT_MONTANT casts the raw source value directly, so a DBNull amount
                        ' throws here even though the euro conversion above tolerated it.
                        currentDetailDRow("CT_MONTANT") = CType(currentDRow("MONTANT_OPERATION"), Double)
                        currentDetailDRow("CT_DEVISE") = CStr(currentDRow("VIR_DEVISE"))
                        ' Detail rows leave VIR_DEVISE_ENTETE empty; the per-line currency is in
                        ' CT_DEVISE.
                        currentDetailDRow("VIR_DEVISE_ENTETE") = ""

                        ' When the helper reports MODE_REG_TEXT as empty, the payment mode text
                        ' defaults to "TRF".
                        currentDetailDRow("CT_MODE_REG_TEXT") = If(TurboDLL.General.IsEmpty(currentDRow("MODE_REG_TEXT"), True), "TRF", CStr(currentDRow("MODE_REG_TEXT")))
                        ' VIR_MOTIF1 is cast with CStr, so a DBNull value throws.
                        currentDetailDRow("CT_RI") = CStr(currentDRow("VIR_MOTIF1"))
                        currentDetailDRow("CT_ECO") = If(TurboDLL.General.IsEmpty(currentDRow("CODE_ECO"), True), "", CStr(currentDRow("CODE_ECO")))

                        ' CT_ECO and CT_FRAIS default to "" when the source value is reported
                        ' empty.
                        currentDetailDRow("CT_FRAIS") = If(TurboDLL.General.IsEmpty(currentDRow("CODE_FRAIS_TEXT"), True), "", CStr(currentDRow("CODE_FRAIS_TEXT")))

                        currentDetailDRow("ULTIMATE_CREDITOR") = If(IsDBNull(currentDRow("NOM_OPERANT_BIS")), "", CStr(currentDRow("NOM_OPERANT_BIS")))

                        ' Rows are added in source order, so detail lines keep the file order
                        ' within each header.
                        dtablePourEdition_Beneficiaires.Rows.Add(currentDetailDRow)

                End Select

            Next

            ' If no row matches the file path, both tables are returned with columns and no rows,
            ' not Nothing.
            Return dSetPourEdition

        Catch ex As Exception
            ' Callers must test for Nothing, because the exception itself is not passed on.
            Return Nothing
        End Try

    End Function
    '====================================================================================================================================================================================================
    '====================================================================================================================================================================================================
    '
    '       PIVOT TABLE DU FICHIER DE REMISE SALARY 30/01/2019
    '
    '=====================================================================================================================================================================================================
    '=====================================================================================================================================================================================================
    Public Function Transmission_PivotTableFichierDeRemisePourEditionDevExpress_SMR(Optional ByVal strFichier As String = "") As DataSet

        ' Same contract as the XCT function: any exception returns Nothing.
        Try

            'DECLARATION DES VARIABLES
            Dim DColumn As DataColumn = Nothing
            Dim dtablePourEdition_Entetes As DataTable = Nothing
            Dim dtablePourEdition_Beneficiaires As DataTable = Nothing
            Dim dSetPourEdition As DataSet = Nothing

            Dim tempDRow() As DataRow = Nothing
            Dim CompteurEnregistrement As Integer = 0

            'Fichier a traiter recupere
            Dim strFichierATraiter As String = Nothing
            ' The file to read follows the same rule as in the XCT function: blank means the
            ' current selection.
            If strFichier.Trim = "" Then
                strFichierATraiter = TransmissionRecupererFichierDeRemiseSelectionne(False)
            Else
                strFichierATraiter = strFichier  'Utile pour separer la responsablit du seigle N5 ==> Facture (lors de l'edition automatique et cree le PDF)
            End If

            '=================================================================================================================================================================================================================================================================================
            'CREATION DE LA DATATABLE 1 ==> ENTTETES
            '=================================================================================================================================================================================================================================================================================
            CompteurEnregistrement = 0
            ' The DataSet and table names are the same as in the XCT function, so a layout can
            ' find its tables by the same names. The column names differ.
            dtablePourEdition_Entetes = New DataTable("EnTete")
            dtablePourEdition_Beneficiaires = New DataTable("Detail")
            dSetPourEdition = New DataSet("Impression")
            dSetPourEdition.Tables.Add(dtablePourEdition_Entetes)
            dSetPourEdition.Tables.Add(dtablePourEdition_Beneficiaires)

            '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            ' |-> CREATION DES COLONNES
            '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            For index As Integer = 0 To 13
                ' Builds the 14 header columns. DOS_QXBAN at index 13 is specific to this variant,
                ' and the count and amount columns use the REDRE_ prefix.
                DColumn = New DataColumn
                Select Case index
                    Case 0, 1
                        DColumn.DataType = System.Type.GetType("System.Int32")
                        Select Case index
                            Case 0 : DColumn.ColumnName = "ID_REMISE"
                            Case 1 : DColumn.ColumnName = "REDRE_NOMBRE_TOTAL"
                        End Select
                    Case 2, 3, 4, 5, 6, 7, 8, 11, 12, 13
                        DColumn.DefaultValue = ""
                        DColumn.DataType = System.Type.GetType("System.String")
                        Select Case index
                            Case 2 : DColumn.ColumnName = "SOC_NOM"
                            Case 3 : DColumn.ColumnName = "DOS_IBAN"
                            Case 4 : DColumn.ColumnName = "DOS_AGENCE"
                            Case 5 : DColumn.ColumnName = "CONTACT"
                            Case 6 : DColumn.ColumnName = "CTC_TEL"
                            Case 7 : DColumn.ColumnName = "CTC_FAX"
                            Case 8 : DColumn.ColumnName = "REDRE_REF_ID"
                            Case 11 : DColumn.ColumnName = "ULTIMATE_DEBTOR"
                            Case 12 : DColumn.ColumnName = "CATEGORY_PURPOSE"
                            Case 13 : DColumn.ColumnName = "DOS_QXBAN"
                        End Select
                    Case 9 : DColumn.DataType = System.Type.GetType("System.DateTime") : DColumn.DefaultValue = DBNull.Value : Select Case index : Case 9 : DColumn.ColumnName = "REDRE_DATE"
                        End Select
                    Case 10
                        DColumn.DataType = System.Type.GetType("System.Double")
                        Select Case index : Case 10 : DColumn.ColumnName = "REDRE_MONTANT_TOTAL"
                        End Select
                End Select
                ' Column order follows the index, with String columns defaulting to "" as in the
                ' XCT function.
                dtablePourEdition_Entetes.Columns.Add(DColumn)
            Next

            '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            ' |-> CREATION DES COLONNES
            '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            For index As Integer = 0 To 13
                ' Builds the 14 detail columns. Indexes 8 and 12 are the two DateTime columns, and
                ' both start as DBNull.
                DColumn = New DataColumn
                Select Case index
                    Case 0 : DColumn.DataType = System.Type.GetType("System.Int32") : Select Case index : Case 0 : DColumn.ColumnName = "ID_REMISE" : End Select
                    Case 1, 2, 3, 4, 5, 6, 7, 10, 11, 13 : DColumn.DefaultValue = "" : DColumn.DataType = System.Type.GetType("System.String") : Select Case index
                        Case 1 : DColumn.ColumnName = "DRE_RS"
                        Case 2 : DColumn.ColumnName = "NOM_OPERANT_BIS"
                        Case 3 : DColumn.ColumnName = "DRE_IBAN"
                        Case 4 : DColumn.ColumnName = "DRE_BQE_BIC"
                        Case 5 : DColumn.ColumnName = "DRE_OPTIONS"
                        Case 6 : DColumn.ColumnName = "DRE_REF_ID"
                        Case 7 : DColumn.ColumnName = "DRE_RI"

                        Case 10 : DColumn.ColumnName = "DEST_CODE"
                        Case 11 : DColumn.ColumnName = "ULTIMATE_DEBTOR"
                        Case 13 : DColumn.ColumnName = "ID_PIECE_JOINTE"
                    End Select
                    ' REDRE_EXPIRATION is filled from DATE_CONVENTION on each detail line.
                    Case 8, 12 : DColumn.DataType = System.Type.GetType("System.DateTime") : DColumn.DefaultValue = DBNull.Value : Select Case index
                        Case 8 : DColumn.ColumnName = "REDRE_DATE"
                        Case 12 : DColumn.ColumnName = "REDRE_EXPIRATION"
                    End Select
                    Case 9 : DColumn.DataType = System.Type.GetType("System.Double") : Select Case index : Case 9 : DColumn.ColumnName = "DRE_MONTANT" : End Select
                End Select

                '==========================================================================================================================================================================================================
                dtablePourEdition_Beneficiaires.Columns.Add(DColumn)
            Next

            '=================================================================================================================================================================================================================================================================================
            ' RECUP LA TABLE DETAIL ==> Liste des Lignes du fichier de Remise (PII – DETAIL – CUSTOMER) ainsi que les entetes
            '=================================================================================================================================================================================================================================================================================
            'En-tetes de colonnes
            '=================================================================================================================================================================================================================================================================================
            'PART 1 ⇒ RECUPERE L'EN TETE ET CREE LES BLANCS
            '=================================================================================================================================================================================================================================================================================
            tempDRow = TableDetailFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER='" & Replace(strFichierATraiter, "'", "''") & "'", "CHEMIN_COMPLET_FICHIER ASC, ID_REMISE ASC, CODE_ENREGISTREMENT DESC")
            ' The filtered rows are put into a working table so they can be regrouped and queried
            ' again with Select.
            Dim currentTableDetailFiltre As DataTable = General.DatarowToDatatable(tempDRow)
            ' Clone copies only the schema, giving an empty table with the same columns. The
            ' regrouped rows are imported into it.
            Dim currentTableDetailTempDestinationDRow As DataTable = General.DatarowToDatatable(tempDRow).Clone

            ' nbChangement counts the groups processed so far. Group k (counting from 0) gets
            ' ID_REMISE k+1.
            Dim nbChangement As Integer = 0
            ' ToTable(True, ...) returns the distinct DATE_REMISE and DOS_INTITULE pairs. Each
            ' pair becomes one remittance, however many PII headers the file had for it.
            For Each currentDRowDateSpec1 As DataRow In New DataView(currentTableDetailFiltre).ToTable(True, "DATE_REMISE", "DOS_INTITULE").Rows
                ' flagPii keeps only the first PII row met in a group. Other PII rows with the
                ' same date and title are dropped, so their headers merge into one.
                Dim flagPii = False
                ' Pairs whose date the helper reports empty are skipped entirely. Their rows never
                ' reach the destination table and so never appear in the report.
                If TurboDLL.General.IsEmpty(currentDRowDateSpec1("DATE_REMISE"), True) = False Then
                    Dim listeDetailByDate As DataRow()
                    Dim nbTransaction As Integer = 0
                    Dim montantTotal As Double = 0.0

                    ' Both values are inlined as text in the filter, and single quotes in
                    ' DOS_INTITULE are doubled (l'X becomes l''X). The date match depends on the
                    ' text form TransformeCStr produces.
                    listeDetailByDate = currentTableDetailFiltre.Select("DATE_REMISE = '" & TurboDLL.General.TransformeCStr(currentDRowDateSpec1("DATE_REMISE"), False, True) & "' AND DOS_INTITULE = '" & Replace(TurboDLL.General.TransformeCStr(currentDRowDateSpec1("DOS_INTITULE"), False, True), "'", "''") & "'")
                    For currentLowerDraw As Integer = 0 To listeDetailByDate.Length - 1
                        ' Rows are split into the single kept header and the detail rows, which
                        ' are counted and summed.
                        If TurboDLL.General.TransformeCStr(listeDetailByDate(currentLowerDraw)("CODE_ENREGISTREMENT"), False, True) = "PII" Then
                            If flagPii = False Then
                                ' ID_REMISE is overwritten on the working row before ImportRow, so
                                ' the imported copy carries the group number. Int32.Parse(CStr(n +
                                ' 1)) is simply n + 1.
                                listeDetailByDate(currentLowerDraw)("ID_REMISE") = int32.Parse(CStr(nbChangement + 1))
                                currentTableDetailTempDestinationDRow.ImportRow(listeDetailByDate(currentLowerDraw))
                                flagPii = True
                            End If
                        Else
                            ' Every non-PII row of the group is imported, whatever its record
                            ' code. Only DREP13 rows are turned into detail lines later.
                            listeDetailByDate(currentLowerDraw)("ID_REMISE") = int32.Parse(CStr(nbChangement + 1))
                            currentTableDetailTempDestinationDRow.ImportRow(listeDetailByDate(currentLowerDraw))
                            nbTransaction = nbTransaction + 1
                            ' Amounts that cannot be read count as 0. Example: lines of 100, 250.5
                            ' and 49.5 give nbTransaction 3 and montantTotal 400.
                            montantTotal = montantTotal + TurboDLL.General.TransformeCDbl(listeDetailByDate(currentLowerDraw)("MONTANT_OPERATION"), 0)
                        End If
                    Next

                    ' The group number moves on only after all of the group's rows have been
                    ' stamped with the current value.
                    nbChangement = nbChangement + 1

                    ' Finds the imported PII row of this group and replaces its operation count
                    ' with the recomputed one. If the group had no PII row, the Select returns an
                    ' empty array, indexing (0) throws, and the function returns Nothing.
                    currentTableDetailTempDestinationDRow.Select("DATE_REMISE = '" & TurboDLL.General.TransformeCStr(currentDRowDateSpec1("DATE_REMISE"), False, True) & "' AND DOS_INTITULE = '" & Replace(TurboDLL.General.TransformeCStr(currentDRowDateSpec1("DOS_INTITULE"), False, True), "'", "''") & "' AND CODE_ENREGISTREMENT = 'PII'")(0)("NB_OPERATIONS") = nbTransaction
                    ' The header total is likewise replaced by the sum of the group's detail
                    ' amounts, so it no longer reflects the value read from the file.
                    currentTableDetailTempDestinationDRow.Select("DATE_REMISE = '" & TurboDLL.General.TransformeCStr(currentDRowDateSpec1("DATE_REMISE"), False, True) & "' AND DOS_INTITULE = '" & Replace(TurboDLL.General.TransformeCStr(currentDRowDateSpec1("DOS_INTITULE"), False, True), "'", "''") & "' AND CODE_ENREGISTREMENT = 'PII'")(0)("MONTANT_TOTAL_REMISE") = montantTotal

                End If
            Next
            ' The regrouped rows go back to an array for the mapping pass. That pass depends on
            ' each group's PII row coming before its detail rows here, because details take the
            ' enteteId current when they are reached.
            tempDRow = General.DatatableToDatarow(currentTableDetailTempDestinationDRow)

            '=================================================================================================================================================================================================================================================================================
            'PART 2 ⇒ DONNE LA PARTIE ENTETE ET CREE UNE LIGNE 
            '=================================================================================================================================================================================================================================================================================
            Dim enteteId As Integer = 0
            ' enteteId numbers headers from 1 in the order their PII rows appear, and each DREP13
            ' row is linked to the latest one.
            Dim currentEnTeteDRow As DataRow = Nothing
            Dim currentDetailDRow As DataRow = Nothing
            For Each currentDRow As DataRow In tempDRow
                ' A DBNull record code throws on this implicit conversion.
                Dim codeEnregistrement As String = currentDRow("CODE_ENREGISTREMENT")
                Select Case codeEnregistrement
                    ' Each kept PII row becomes one header. Unlike the XCT mapping, no lot number,
                    ' remittance type or currency is copied.
                    Case "PII"

                        currentEnTeteDRow = dtablePourEdition_Entetes.NewRow
                        enteteId = enteteId + 1
                        currentEnTeteDRow("ID_REMISE") = enteteId

                        currentEnTeteDRow("SOC_NOM") = CStr(currentDRow("RAISON_SOCIALE"))
                        currentEnTeteDRow("DOS_IBAN") = CStr(currentDRow("DOS_IBAN"))
                        ' DOS_QXBAN is cast with CStr, so it must not be DBNull on any PII row.
                        currentEnTeteDRow("DOS_QXBAN") = CStr(currentDRow("DOS_QXBAN"))

                        currentEnTeteDRow("DOS_AGENCE") = CStr(currentDRow("DOS_AGENCE"))
                        currentEnTeteDRow("CONTACT") = Nothing
                        currentEnTeteDRow("CTC_TEL") = Nothing
                        currentEnTeteDRow("CTC_FAX") = Nothing

                        currentEnTeteDRow("REDRE_REF_ID") = TurboDLL.General.TransformeCStr(currentDRow("REF_REMISE"), False, True)

                        ' These values are the ones recomputed in the regrouping pass, not the
                        ' original file values.
                        currentEnTeteDRow("REDRE_NOMBRE_TOTAL") = CInt(currentDRow("NB_OPERATIONS"))
                        currentEnTeteDRow("REDRE_MONTANT_TOTAL") = CDec(CDbl(currentDRow("MONTANT_TOTAL_REMISE")))
                        ' A DBNull DATE_REMISE could not reach this point, because groups with an
                        ' empty date were skipped earlier.
                        currentEnTeteDRow("REDRE_DATE") = CType(currentDRow("DATE_REMISE"), Date)
                        currentEnTeteDRow("ULTIMATE_DEBTOR") = If(IsDBNull(currentDRow("RAISON_SOCIALE_BIS")), "", CStr(currentDRow("RAISON_SOCIALE_BIS")))
                        currentEnTeteDRow("CATEGORY_PURPOSE") = If(IsDBNull(currentDRow("CATEGORY_PURPOSE")), "", CStr(currentDRow("CATEGORY_PURPOSE")))
                        ' The header row is added only after all its fields are set.
                        dtablePourEdition_Entetes.Rows.Add(currentEnTeteDRow)

                    ' Only DREP13 rows become detail lines; any other detail record code imported
                    ' above is ignored here.
                    Case "DREP13"

                        currentDetailDRow = dtablePourEdition_Beneficiaires.NewRow
                        '=================================================================================================================================================================================================================================================================================
                        'DERNIERE PARTIE ⇒ GERE LE DETAIL ( ID. BENEFICIAIRE )
                        '=================================================================================================================================================================================================================================================================================
                        currentDetailDRow("ID_REMISE") = enteteId
                        ' Bank code, name, IBAN, reference, amount and remittance text are cast
                        ' without DBNull checks, so a missing value in any of them throws and the
                        ' function returns Nothing.
                        currentDetailDRow("DRE_BQE_BIC") = CStr(currentDRow("DOM_BANCAIRE_DEBITEUR"))
                        currentDetailDRow("DRE_RS") = CStr(currentDRow("NOM_DEBITEUR"))
                        currentDetailDRow("DEST_CODE") = "-"
                        currentDetailDRow("DRE_IBAN") = CStr(currentDRow("IBAN_DEBITEUR"))
                        currentDetailDRow("DRE_REF_ID") = CStr(currentDRow("REF_OPERATION"))
                        currentDetailDRow("DRE_MONTANT") = CType(currentDRow("MONTANT_OPERATION"), Double)
                        currentDetailDRow("DRE_RI") = CStr(currentDRow("VIR_MOTIF1"))
                        ' DRE_OPTIONS receives the CODE_ECO value, or "" when the helper reports
                        ' it empty.
                        currentDetailDRow("DRE_OPTIONS") = If(TurboDLL.General.IsEmpty(currentDRow("CODE_ECO"), True), "", CStr(currentDRow("CODE_ECO")))

                        ' On detail lines the ULTIMATE_DEBTOR column is fed from NOM_OPERANT_BIS,
                        ' with "" when it is DBNull.
                        currentDetailDRow("ULTIMATE_DEBTOR") = If(IsDBNull(currentDRow("NOM_OPERANT_BIS")), "", CStr(currentDRow("NOM_OPERANT_BIS")))
                        ' DATE_CONVENTION must be present on every DREP13 row. CType to Date
                        ' throws on DBNull.
                        currentDetailDRow("REDRE_EXPIRATION") = CType(currentDRow("DATE_CONVENTION"), Date)
                        currentDetailDRow("ID_PIECE_JOINTE") = TurboDLL.General.TransformeCStr(currentDRow("ID_PIECE_JOINTE"), False, True)
                        ' Detail lines are added in the order of the regrouped array.
                        dtablePourEdition_Beneficiaires.Rows.Add(currentDetailDRow)
                End Select

            Next
            ' With no matching rows, or no dated groups, both tables come back empty rather than
            ' Nothing.
            Return dSetPourEdition

        Catch ex As Exception
            ' The exception is swallowed here, so callers must treat Nothing as a failed build.
            Return Nothing
        End Try

    End Function

#End Region 'EDITION DES DATATABLE POUR MISE EN PAGE EASY REPORT 5

End Module  'Transmission.vb

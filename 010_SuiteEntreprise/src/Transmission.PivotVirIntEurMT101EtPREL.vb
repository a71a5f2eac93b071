' Turns the rows of the module-level TableDetailFichierDeRemise that belong to the selected remise
' file into a DataSet named Impression, holding a header table EnTete and a detail table Detail,
' for a printed report. One builder handles international euro transfers and one handles direct
' debits. Both follow the same steps: create typed columns by index, select the file's rows sorted
' so that each remise's header record comes first and its trailer last, then walk them once,
' numbering the headers and linking detail rows to the latest header through ID_REMISE. Because of
' this, TableDetailFichierDeRemise must already hold the file's rows when either builder is
' called. The rest of the module manages that table (refilling it from files on disk, clearing it,
' deleting one file's rows) and deletes a log file after the user confirms.
Option Strict Off
Option Explicit On

Imports ADODB

Partial Module Transmission

    ''' <summary>
    ''' Builds the report DataSet for the selected transfer file. It creates 23 header columns and
    ''' 19 detail columns, then adds one header row per '08' record and one detail row per '04'
    ''' operation. For each '03' record it copies trailer fields onto the latest header and adds a
    ''' summary detail row holding the remise total. Any exception, such as a missing source column
    ''' or an unconvertible value, makes it return Nothing.
    ''' </summary>
    Public Function Transmission_PivotTableFichierDeRemisePourEditionDevExpress_VirIntEurMT101() As DataSet
        Dim _Transmission_RowDetail As DataRow
        Dim _Transmission_RowEntete As DataRow
        Dim _Transmission_DataTableEntete As DataTable
        Dim _Transmission_DataTableDetail As DataTable
        Dim _DSTransmission As DataSet
        Dim obj_Transmission_ColumnHead As DataColumn
        Dim i_colonne As Integer
        Dim i_IdLog As Integer
        Dim Transmission_NomDuFichier As String

        Dim _Transmission_RowsDetail() As DataRow
        Dim _Transmission_RowFichier As DataRow
        Dim dblMontantContreValeurEuro As Double
        Dim decMontantAConverir As Decimal
        Dim blnSuccess As Boolean
        Dim strCodeDevise As String
        Dim ex As Exception

        Try


            ' The selected file's full path is used only as the filter value on
            ' CHEMIN_COMPLET_FICHIER further down.
            Transmission_NomDuFichier = TransmissionRecupererFichierDeRemiseSelectionne(False)
            i_colonne = 0

            _Transmission_DataTableEntete = New DataTable("EnTete")
            _Transmission_DataTableDetail = New DataTable("Detail")
            ' Both tables are added to the DataSet before they are filled, so the returned DataSet
            ' holds EnTete first and Detail second.
            _DSTransmission = New DataSet("Impression")
            _DSTransmission.Tables.Add(_Transmission_DataTableEntete)
            _DSTransmission.Tables.Add(_Transmission_DataTableDetail)


            ' Header columns by index: 0–1 are Int32, 2–19 are String defaulting to an empty
            ' string, 20 is DateTime defaulting to DBNull, and 21–22 are Double with no default,
            ' so an unset Double stays DBNull.
            i_colonne = 0
            'Création de l'entête
            'id = Numeroauto auto - ref_remise - soc_nom - date de remise - contrat banque - somme control banque - vir_nombre_total - montant total - montant €
            Do While i_colonne <= 22
                obj_Transmission_ColumnHead = New DataColumn
                Select Case (i_colonne)
                    Case (0) To (1)
                        obj_Transmission_ColumnHead.DataType = Type.GetType("System.Int32")
                        Select Case (i_colonne)
                            Case (0)
                                obj_Transmission_ColumnHead.ColumnName = "ID_REMISE"
                            Case (1)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_NOMBRE_TOTAL"
                        End Select
                    Case 2 To 19
                        ' The empty-string default keeps text fields that no record fills, such as
                        ' CTC_NUM_EMETTEUR when no '03' record follows, blank instead of DBNull.
                        obj_Transmission_ColumnHead.DefaultValue = ""
                        obj_Transmission_ColumnHead.DataType = Type.GetType("System.String")
                        Select Case (i_colonne)

                            Case (2)
                                obj_Transmission_ColumnHead.ColumnName = "SOMME_CONTROL_BANQUE"
                            Case (3)
                                obj_Transmission_ColumnHead.ColumnName = "DOS_RIB"
                            Case (4)
                                obj_Transmission_ColumnHead.ColumnName = "CTC_NUM_EMETTEUR"
                            Case (5)
                                obj_Transmission_ColumnHead.ColumnName = "CTC_NOM"
                            Case (6)
                                obj_Transmission_ColumnHead.ColumnName = "CTC_TEL"
                            Case (7)
                                obj_Transmission_ColumnHead.ColumnName = "CTC_FAX"
                            Case (8)
                                obj_Transmission_ColumnHead.ColumnName = "DOS_BANQUE"
                            Case (9)
                                obj_Transmission_ColumnHead.ColumnName = "DOS_DEVISE"
                            Case (10)
                                obj_Transmission_ColumnHead.ColumnName = "DOS_RFT_BANQUE"
                            Case (11)
                                obj_Transmission_ColumnHead.ColumnName = "DOS_RFT_DEVISE"
                            Case (12)
                                obj_Transmission_ColumnHead.ColumnName = "DOS_RFT_RIB"
                            Case (13)
                                obj_Transmission_ColumnHead.ColumnName = "TYPE_REMISE"
                            Case (14)
                                obj_Transmission_ColumnHead.ColumnName = "REF_REMISE"
                            Case (15)
                                obj_Transmission_ColumnHead.ColumnName = "SOC_NOM"
                            Case (16)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_MONTANT_ENTETE"
                            Case (17)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_NBDECIMALES"
                            Case (18)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_DEVISE_ENTETE"
                            Case (19)
                                obj_Transmission_ColumnHead.ColumnName = "DOS_AGENCE"
                        End Select
                    Case 20
                        obj_Transmission_ColumnHead.DataType = Type.GetType("System.DateTime")
                        obj_Transmission_ColumnHead.DefaultValue = System.DBNull.Value
                        Select Case (i_colonne)
                            Case (20)
                                obj_Transmission_ColumnHead.ColumnName = "DATE_REMISE"
                        End Select
                    Case 21 To 22
                        ' CONTREVALEUR_EUR is never assigned on a header row below, so it stays
                        ' DBNull in every header.
                        obj_Transmission_ColumnHead.DataType = Type.GetType("System.Double")
                        Select Case (i_colonne)
                            Case (21)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_MONTANT_TOTAL"
                            Case (22)
                                obj_Transmission_ColumnHead.ColumnName = "CONTREVALEUR_EUR"
                        End Select

                End Select
                _Transmission_DataTableEntete.Columns.Add(obj_Transmission_ColumnHead)
                i_colonne = i_colonne + 1
            Loop

            ' Detail columns by index: 0–3 are Int32, 4–13 and 17 are String, 14, 15 and 18 are
            ' Double, and 16 is DateTime. Each index gets its name from exactly one inner Case, so
            ' all 19 columns are named.
            i_colonne = 0
            'Création du détail
            Do While i_colonne <= 18


                obj_Transmission_ColumnHead = New DataColumn


                Select Case (i_colonne)
                    Case (0) To (3)
                        obj_Transmission_ColumnHead.DataType = Type.GetType("System.Int32")

                        Select Case (i_colonne)
                            Case (0)
                                obj_Transmission_ColumnHead.ColumnName = "ID_REMISE"
                            Case (1)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_NUM"
                            Case (2)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_NBDECIMALE"
                            Case (3)
                                obj_Transmission_ColumnHead.ColumnName = "NUM_REMISE"


                        End Select
                    ' Index 17 is grouped with the text indexes even though it lies between the
                    ' date and double indexes, so VIR_RS is a String column.
                    Case 4 To 13, 17
                        obj_Transmission_ColumnHead.DefaultValue = ""
                        obj_Transmission_ColumnHead.DataType = Type.GetType("System.String")
                        Select Case (i_colonne)
                            Case (4)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_BQE_NOM"
                            Case (5)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_FRAIS_TEXT"
                            Case (6)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_MODE_REG_TEXT"
                            Case (7)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_MOTIF1"
                            Case (8)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_DEVISE"
                            Case (9)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_ECO"
                            Case (10)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_IBAN"
                            Case (11)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_DEVISE_ENTETE"
                            Case (12)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_REF_OPE"
                            Case (13)
                                obj_Transmission_ColumnHead.ColumnName = "BENEF_CODE"
                            Case (17)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_RS"
                            Case (14) To (16)

                        End Select
                    Case 14, 15, 18
                        obj_Transmission_ColumnHead.DataType = Type.GetType("System.Double")
                        Select Case (i_colonne)
                            Case (14)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_MONTANT_ENTETE"
                            Case (15)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_MONTANT"

                            Case (16) To (17)

                            Case (18)
                                obj_Transmission_ColumnHead.ColumnName = "CONTREVALEUR_EUR"
                        End Select
                    Case 16
                        obj_Transmission_ColumnHead.DataType = Type.GetType("System.DateTime")
                        ' With a DBNull default the execution date stays empty until a '04' record
                        ' sets it.
                        obj_Transmission_ColumnHead.DefaultValue = System.DBNull.Value
                        Select Case (i_colonne)
                            Case (16)
                                obj_Transmission_ColumnHead.ColumnName = "VIR_EXECUTION"


                        End Select

                End Select
                _Transmission_DataTableDetail.Columns.Add(obj_Transmission_ColumnHead)
                i_colonne = i_colonne + 1
            Loop

            ' Single quotes in the path are doubled because the filter is a DataTable expression
            ' literal: a path ending in l'an.txt is written as 'l''an.txt'. Sorting ID_REMISE
            ' ascending, then CODE_ENREGISTREMENT descending as strings, yields '08', then '04',
            ' then '03' within each remise. The loop depends on this order: a header must exist
            ' before its details and its trailer refer to it.
            _Transmission_RowsDetail = TableDetailFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER='" & Replace(Transmission_NomDuFichier, "'", "''") & "'", "CHEMIN_COMPLET_FICHIER ASC, ID_REMISE ASC, CODE_ENREGISTREMENT DESC")
            ' i_IdLog numbers the header rows 1, 2, 3 in reading order and replaces the source
            ' ID_REMISE. Any row read before the first '08' would be tagged 0.
            i_IdLog = 0
            _Transmission_RowEntete = Nothing
            _Transmission_RowDetail = Nothing

            For Each _Transmission_RowFichier In _Transmission_RowsDetail


                ' CStr throws on a DBNull record code, which leads to the Catch. Codes other than
                ' '08', '04' and '03' are skipped.
                Select Case CStr(_Transmission_RowFichier.Item("CODE_ENREGISTREMENT"))
                    Case "08"

                        _Transmission_RowEntete = _Transmission_DataTableEntete.NewRow

                        'id = Numeroauto auto - ref_remise - soc_nom - date de remise - contrat banque - somme control banque - vir_nombre_total - montant total - montant €
                        i_IdLog = i_IdLog + 1
                        ' The running counter is used rather than the source id, so ID_REMISE is
                        ' unique within the returned DataSet even if the file repeats source ids.
                        _Transmission_RowEntete.Item("ID_REMISE") = i_IdLog
                        _Transmission_RowEntete.Item("VIR_NOMBRE_TOTAL") = CInt(_Transmission_RowFichier.Item("NB_OPERATIONS"))
                        _Transmission_RowEntete.Item("DOS_RIB") = _Transmission_RowFichier.Item("DOS_IBAN").ToString
                        _Transmission_RowEntete.Item("DOS_BANQUE") = _Transmission_RowFichier.Item("DOS_BANQUE").ToString
                        _Transmission_RowEntete.Item("TYPE_REMISE") = _Transmission_RowFichier.Item("TYPE_REMISE").ToString
                        _Transmission_RowEntete.Item("DOS_AGENCE") = _Transmission_RowFichier.Item("DOS_AGENCE").ToString
                        _Transmission_RowEntete.Item("SOC_NOM") = _Transmission_RowFichier.Item("RAISON_SOCIALE").ToString
                        ' The control-sum column receives the '08' record's MONTANT_OPERATION as
                        ' text.
                        _Transmission_RowEntete.Item("SOMME_CONTROL_BANQUE") = _Transmission_RowFichier.Item("MONTANT_OPERATION").ToString
                        _Transmission_RowEntete.Item("VIR_NBDECIMALES") = _Transmission_RowFichier.Item("VIR_NBDECIMALES").ToString
                        _Transmission_RowEntete.Item("VIR_DEVISE_ENTETE") = _Transmission_RowFichier.Item("VIR_DEVISE").ToString
                        ' A missing date becomes Date.MinValue instead of DBNull, so every header
                        ' gets a date; a later '03' record of the same remise overwrites it.
                        If (_Transmission_RowFichier.Item("DATE_REMISE") Is System.DBNull.Value) Then
                            _Transmission_RowEntete.Item("DATE_REMISE") = Date.MinValue
                        Else
                            _Transmission_RowEntete.Item("DATE_REMISE") = CDate(_Transmission_RowFichier.Item("DATE_REMISE"))
                        End If
                        ' CDbl throws on DBNull, so an '08' record without MONTANT_TOTAL_REMISE
                        ' ends the whole build with Nothing.
                        _Transmission_RowEntete.Item("VIR_MONTANT_TOTAL") = CDbl(_Transmission_RowFichier.Item("MONTANT_TOTAL_REMISE"))
                        ' The String column stores 0 as the text "0". The contact fields are set
                        ' to empty explicitly, which matches their default.
                        _Transmission_RowEntete.Item("VIR_MONTANT_ENTETE") = 0
                        _Transmission_RowEntete.Item("CTC_NOM") = ""
                        _Transmission_RowEntete.Item("CTC_FAX") = ""
                        _Transmission_RowEntete.Item("CTC_TEL") = ""
                        _Transmission_DataTableEntete.Rows.Add(_Transmission_RowEntete)
                    Case "04"

                        'id - num_operation - montant - Rubis - mode reg - execution - nom_rib_code_banque - Motif - devise - eco
                        _Transmission_RowDetail = _Transmission_DataTableDetail.NewRow()
                        ' Links the operation to the header created by the most recent '08'
                        ' record.
                        _Transmission_RowDetail.Item("ID_REMISE") = i_IdLog
                        _Transmission_RowDetail.Item("VIR_NUM") = CInt(_Transmission_RowFichier.Item("ID_LOT_OPERATION"))
                        _Transmission_RowDetail.Item("VIR_IBAN") = _Transmission_RowFichier.Item("IBAN_OPERANT").ToString
                        _Transmission_RowDetail.Item("VIR_RS") = _Transmission_RowFichier.Item("NOM_OPERANT").ToString
                        ' BENEF_CODE always receives the fixed placeholder '-'.
                        _Transmission_RowDetail.Item("BENEF_CODE") = "-"

                        _Transmission_RowDetail.Item("VIR_MOTIF1") = _Transmission_RowFichier.Item("VIR_MOTIF1").ToString
                        _Transmission_RowDetail.Item("VIR_BQE_NOM") = _Transmission_RowFichier.Item("NOM_BANQUE_OPERANT").ToString
                        _Transmission_RowDetail.Item("VIR_REF_OPE") = _Transmission_RowFichier.Item("REF_OPERATION").ToString
                        _Transmission_RowDetail.Item("VIR_FRAIS_TEXT") = _Transmission_RowFichier.Item("CODE_FRAIS_TEXT").ToString
                        _Transmission_RowDetail.Item("VIR_MODE_REG_TEXT") = _Transmission_RowFichier.Item("MODE_REG_TEXT").ToString
                        ' As for the header date, a missing due date is stored as Date.MinValue.
                        If _Transmission_RowFichier.Item("DATE_ECHEANCE") Is System.DBNull.Value Then
                            _Transmission_RowDetail.Item("VIR_EXECUTION") = Date.MinValue
                        Else
                            _Transmission_RowDetail.Item("VIR_EXECUTION") = CDate(_Transmission_RowFichier.Item("DATE_ECHEANCE"))
                        End If

                        'CTLMTD-2292 : ajout de la contrevaleur en euros
                        _Transmission_RowDetail.Item("VIR_MONTANT") = CDbl(_Transmission_RowFichier.Item("MONTANT_OPERATION"))


                        'les contreValeur en euros
                        strCodeDevise = TurboDLL.General.TransformeCStr(_Transmission_RowFichier.Item("VIR_DEVISE"), False, True)
                        ' The amount converted is the same MONTANT_OPERATION stored in VIR_MONTANT
                        ' just above, read as Decimal with 0D passed as the second argument.
                        decMontantAConverir = TurboDLL.General.TransformeCDec(_Transmission_RowFichier.Item("MONTANT_OPERATION"), 0D)
                        ' The flag is set back to True before each conversion call and tested
                        ' after it. CONTREVALEUR_EUR is written only while the flag is still True;
                        ' otherwise that operation's column stays DBNull while the rest of the row
                        ' is kept.
                        blnSuccess = True
                        dblMontantContreValeurEuro = TurboDLL.General.getContreValeurMontantEnEuros(decMontantAConverir, strCodeDevise, blnSuccess)

                        If (blnSuccess) Then
                            _Transmission_RowDetail.Item("CONTREVALEUR_EUR") = dblMontantContreValeurEuro
                        End If
                        'fin CTLMTD-2292

                        _Transmission_RowDetail.Item("VIR_DEVISE") = _Transmission_RowFichier.Item("VIR_DEVISE").ToString
                        _Transmission_RowDetail.Item("VIR_ECO") = _Transmission_RowFichier.Item("CODE_ECO").ToString
                        ' The text is assigned to an Int32 column, so the column converts it on
                        ' assignment.
                        _Transmission_RowDetail.Item("VIR_NBDECIMALE") = _Transmission_RowFichier.Item("VIR_NBDECIMALES").ToString
                        _Transmission_DataTableDetail.Rows.Add(_Transmission_RowDetail)
                    Case "03"
                        ' Rows.Count - 1 is the header added by the latest '08' record. Because
                        ' '03' sorts after '08' within a remise, this is the header of the same
                        ' remise. If no header exists yet, index -1 throws and the function
                        ' returns Nothing.
                        _Transmission_DataTableEntete.Rows(_Transmission_DataTableEntete.Rows.Count - 1).Item("CTC_NUM_EMETTEUR") = _Transmission_RowFichier.Item("NUM_EMETTEUR").ToString
                        _Transmission_DataTableEntete.Rows(_Transmission_DataTableEntete.Rows.Count - 1).Item("REF_REMISE") = _Transmission_RowFichier.Item("REF_REMISE").ToString
                        _Transmission_DataTableEntete.Rows(_Transmission_DataTableEntete.Rows.Count - 1).Item("DOS_DEVISE") = _Transmission_RowFichier.Item("DOS_DEVISE").ToString
                        If (_Transmission_RowFichier.Item("DATE_REMISE") Is System.DBNull.Value) Then
                            ' The trailer's DATE_REMISE replaces the value set from the '08'
                            ' record; DBNull again becomes Date.MinValue.
                            _Transmission_DataTableEntete.Rows(_Transmission_DataTableEntete.Rows.Count - 1).Item("DATE_REMISE") = Date.MinValue
                        Else
                            _Transmission_DataTableEntete.Rows(_Transmission_DataTableEntete.Rows.Count - 1).Item("DATE_REMISE") = CDate(_Transmission_RowFichier.Item("DATE_REMISE"))
                        End If


                        ' DOS_RFT_BANQUE is always empty, while the currency and IBAN come from
                        ' the trailer's supplementary fields.
                        _Transmission_DataTableEntete.Rows(_Transmission_DataTableEntete.Rows.Count - 1).Item("DOS_RFT_BANQUE") = ""
                        _Transmission_DataTableEntete.Rows(_Transmission_DataTableEntete.Rows.Count - 1).Item("DOS_RFT_DEVISE") = _Transmission_RowFichier.Item("DOS_DEVISE_SUPL").ToString
                        _Transmission_DataTableEntete.Rows(_Transmission_DataTableEntete.Rows.Count - 1).Item("DOS_RFT_RIB") = _Transmission_RowFichier.Item("DOS_IBAN_SUPL").ToString

                        ' The trailer also adds a detail row without VIR_NUM that carries the
                        ' remise total, currency, decimals and NUM_REMISE. Since '03' is read
                        ' last, this row follows the remise's operations. Example: '08', two '04'
                        ' and '03' give one header with ID_REMISE 1 and three detail rows with
                        ' ID_REMISE 1, the third being the total.
                        _Transmission_RowDetail = _Transmission_DataTableDetail.NewRow()
                        _Transmission_RowDetail.Item("ID_REMISE") = i_IdLog
                        _Transmission_RowDetail.Item("VIR_NUM") = System.DBNull.Value
                        _Transmission_RowDetail.Item("VIR_MONTANT_ENTETE") = CDbl(_Transmission_RowFichier.Item("MONTANT_TOTAL_REMISE"))
                        _Transmission_RowDetail.Item("VIR_DEVISE_ENTETE") = _Transmission_RowFichier.Item("VIR_DEVISE").ToString
                        ' CInt throws here on DBNull or non-numeric text, whereas '04' rows hand
                        ' the same field over as text.
                        _Transmission_RowDetail.Item("VIR_NBDECIMALE") = CInt(_Transmission_RowFichier.Item("VIR_NBDECIMALES"))
                        _Transmission_RowDetail.Item("NUM_REMISE") = CInt(_Transmission_RowFichier.Item("NUM_REMISE"))
                        _Transmission_DataTableDetail.Rows.Add(_Transmission_RowDetail)

                End Select

            Next _Transmission_RowFichier

            Return _DSTransmission

        Catch ex
            ' On any exception the caller gets Nothing, with no partial DataSet and no error
            ' detail.
            Return Nothing
        End Try


    End Function


    ''' <summary>
    ''' Builds the same two-table DataSet for a direct-debit file, with 10 header columns and 11
    ''' detail columns under PRE_ names. The header comes from '08', each '06' debit gives one
    ''' detail row, and '03' fields are copied onto the latest header without adding a detail row.
    ''' Any exception makes it return Nothing.
    ''' </summary>
    Public Function Transmission_PivotTableFichierDeRemisePourEditionDevExpress_PREL() As DataSet
        Dim _Transmission_RowDetail As DataRow
        Dim _Transmission_RowEntete As DataRow
        Dim _Transmission_DataTableEntete As DataTable
        Dim _Transmission_DataTableDetail As DataTable
        Dim _DSTransmission As DataSet
        Dim obj_Transmission_ColumnHead As DataColumn
        Dim i_colonne As Integer
        Dim i_IdLog As Integer
        Dim Transmission_NomDuFichier As String

        Dim _Transmission_RowsDetail() As DataRow
        Dim _Transmission_RowFichier As DataRow

        Dim ex As Exception

        Try


            Transmission_NomDuFichier = TransmissionRecupererFichierDeRemiseSelectionne(False)
            i_colonne = 0

            _Transmission_DataTableEntete = New DataTable("EnTete")
            _Transmission_DataTableDetail = New DataTable("Detail")
            _DSTransmission = New DataSet("Impression")
            _DSTransmission.Tables.Add(_Transmission_DataTableEntete)
            _DSTransmission.Tables.Add(_Transmission_DataTableDetail)

            'CTLMTD-2639 modification seulement pour l'illustration du PREL
            i_colonne = 0
            'Création de l'entête
            'id = Numeroauto auto - ref_remise - soc_nom - date de remise - contrat banque - somme control banque - vir_nombre_total - montant total - montant €
            Do While i_colonne <= 9
                ' Header columns by index: 0–1 are Int32, 2–7 are String defaulting to an empty
                ' string, 8 is DateTime defaulting to DBNull, and 9 is Double.
                obj_Transmission_ColumnHead = New DataColumn
                Select Case (i_colonne)
                    Case (0) To (1)
                        obj_Transmission_ColumnHead.DataType = Type.GetType("System.Int32")
                        Select Case (i_colonne)
                            Case (0)
                                obj_Transmission_ColumnHead.ColumnName = "ID_REMISE"
                            Case (1)
                                obj_Transmission_ColumnHead.ColumnName = "PRE_NOMBRE_TOTAL"
                        End Select
                        'CTLMTD-2639 modification seulement pour l'illustration du PREL
                        'ajout de type_remise
                    Case 2 To 7
                        obj_Transmission_ColumnHead.DefaultValue = ""
                        obj_Transmission_ColumnHead.DataType = Type.GetType("System.String")
                        Select Case (i_colonne)
                            Case (2)
                                obj_Transmission_ColumnHead.ColumnName = "CTC_NUM_EMETTEUR"
                            Case (3)
                                obj_Transmission_ColumnHead.ColumnName = "SOC_NOM"
                            Case (4)
                                obj_Transmission_ColumnHead.ColumnName = "DOS_RIB"
                            Case (5)
                                obj_Transmission_ColumnHead.ColumnName = "DOS_AGENCE"
                            Case (6)
                                obj_Transmission_ColumnHead.ColumnName = "TYPE_REMISE"
                            Case (7)
                                obj_Transmission_ColumnHead.ColumnName = "REF_REMISE"

                        End Select
                    Case 8
                        obj_Transmission_ColumnHead.DataType = Type.GetType("System.DateTime")
                        ' DATE_REMISE keeps this DBNull default when no date arrives, whereas the
                        ' transfer builder stores Date.MinValue.
                        obj_Transmission_ColumnHead.DefaultValue = System.DBNull.Value
                        Select Case (i_colonne)
                            Case (8)
                                obj_Transmission_ColumnHead.ColumnName = "DATE_REMISE"
                        End Select

                    Case 9
                        obj_Transmission_ColumnHead.DataType = Type.GetType("System.Double")
                        Select Case (i_colonne)
                            Case (9)
                                obj_Transmission_ColumnHead.ColumnName = "PRE_MONTANT_TOTAL"
                        End Select

                End Select
                _Transmission_DataTableEntete.Columns.Add(obj_Transmission_ColumnHead)
                i_colonne = i_colonne + 1
            Loop

            ' Detail columns by index: 0 is Int32, 1–8 and 10 are String defaulting to an empty
            ' string, and 9 is Double. This detail table has no date column.
            i_colonne = 0
            'Création du détail
            Do While i_colonne <= 10 'CTLMTD-2639 modification seulement pour l'illustration du PREL

                'On déclare une nouvelle colonne
                obj_Transmission_ColumnHead = New DataColumn

                Select Case (i_colonne)
                    Case (0) 'CTLMTD-2639 modification seulement pour l'illustration du PREL
                        obj_Transmission_ColumnHead.DataType = Type.GetType("System.Int32")

                        Select Case (i_colonne)
                            Case (0)
                                obj_Transmission_ColumnHead.ColumnName = "ID_REMISE"

                        End Select
                    Case 1 To 8, 10 'CTLMTD-2639 modification seulement pour l'illustration du PREL
                        obj_Transmission_ColumnHead.DefaultValue = ""
                        obj_Transmission_ColumnHead.DataType = Type.GetType("System.String")
                        Select Case (i_colonne)
                            Case (1)
                                obj_Transmission_ColumnHead.ColumnName = "PRE_RS"
                            Case (2)
                                obj_Transmission_ColumnHead.ColumnName = "PRE_AGENCE"
                            Case (3)
                                obj_Transmission_ColumnHead.ColumnName = "PRE_RIB"
                            Case (4)
                                obj_Transmission_ColumnHead.ColumnName = "PRE_LIBELLE"
                            Case (5)
                                obj_Transmission_ColumnHead.ColumnName = "PRE_REF"
                            Case (6)
                                obj_Transmission_ColumnHead.ColumnName = "CONTACT"
                            Case (7)
                                obj_Transmission_ColumnHead.ColumnName = "CTC_TEL"
                            Case (8)
                                obj_Transmission_ColumnHead.ColumnName = "CTC_FAX"
                            Case (10)
                                obj_Transmission_ColumnHead.ColumnName = "DEST_CODE"

                        End Select
                    Case 9
                        obj_Transmission_ColumnHead.DataType = Type.GetType("System.Double") 'CTLMTD-2639 ajout seulement pour l'illustration du PREL
                        Select Case (i_colonne)
                            Case (9)
                                obj_Transmission_ColumnHead.ColumnName = "PRE_MONTANT"

                        End Select
                End Select


                _Transmission_DataTableDetail.Columns.Add(obj_Transmission_ColumnHead)
                'On incrémente i_colonne
                i_colonne = i_colonne + 1
            Loop

            ' Same quote-escaped file filter and sort as in the transfer builder. Within each
            ' remise the records arrive as '08', then '06', then '03'.
            _Transmission_RowsDetail = TableDetailFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER='" & Replace(Transmission_NomDuFichier, "'", "''") & "'", _
                                                                         "CHEMIN_COMPLET_FICHIER ASC, ID_REMISE ASC, CODE_ENREGISTREMENT DESC")
            i_IdLog = 0
            _Transmission_RowEntete = Nothing
            _Transmission_RowDetail = Nothing

            For Each _Transmission_RowFichier In _Transmission_RowsDetail

                Select Case CStr(_Transmission_RowFichier.Item("CODE_ENREGISTREMENT"))
                    Case "08"
                        _Transmission_RowEntete = _Transmission_DataTableEntete.NewRow

                        'id = Numeroauto auto - ref_remise - soc_nom - date de remise - contrat banque - somme control banque - vir_nombre_total - montant total - montant €
                        i_IdLog = i_IdLog + 1
                        ' Headers are numbered 1, 2, 3 by the running counter, and every following
                        ' '06' row takes the current number.
                        _Transmission_RowEntete.Item("ID_REMISE") = i_IdLog
                        _Transmission_RowEntete.Item("SOC_NOM") = _Transmission_RowFichier.Item("RAISON_SOCIALE").ToString

                        'CTLMTD-2639 modification seulement pour l'illustration du PREL
                        'un iban en pmt est inutile. on le remplace par un RIB classique
                        _Transmission_RowEntete.Item("DOS_RIB") = _Transmission_RowFichier.Item("DOS_CB").ToString + " " + _
                                                                  _Transmission_RowFichier.Item("DOS_CG").ToString + " " + _
                                                                  _Transmission_RowFichier.Item("DOS_COMPTE").ToString + " " + _
                                                                  _Transmission_RowFichier.Item("DOS_CLERIB").ToString

                        ' The DOS_RIB assembled above joins four account parts with single spaces.
                        ' A DBNull part becomes an empty string through ToString, so parts 1, 2,
                        ' empty and 4 give "1 2  4".
                        _Transmission_RowEntete.Item("DOS_AGENCE") = _Transmission_RowFichier.Item("DOS_AGENCE").ToString
                        _Transmission_RowEntete.Item("PRE_NOMBRE_TOTAL") = CInt(_Transmission_RowFichier.Item("NB_OPERATIONS"))

                        ' The total goes through Double, then Decimal, and the Double column
                        ' converts it back on assignment. CDbl throws on DBNull.
                        _Transmission_RowEntete.Item("PRE_MONTANT_TOTAL") = CDec(CDbl(_Transmission_RowFichier.Item("MONTANT_TOTAL_REMISE")))

                        _Transmission_RowEntete.Item("TYPE_REMISE") = _Transmission_RowFichier.Item("TYPE_REMISE").ToString
                        _Transmission_DataTableEntete.Rows.Add(_Transmission_RowEntete)
                    Case "06"


                        'id - ord_prelevement - nom_rib_code_banque - execution - RUM - ICS
                        _Transmission_RowDetail = _Transmission_DataTableDetail.NewRow()
                        ' Links the debit to the most recent header. DEST_CODE below always
                        ' receives the fixed placeholder '-'.
                        _Transmission_RowDetail.Item("ID_REMISE") = i_IdLog
                        _Transmission_RowDetail.Item("PRE_RS") = _Transmission_RowFichier.Item("NOM_OPERANT").ToString
                        'CTLMTD-2639 modification seulement pour l'illustration du PREL
                        'en PREL, le champs DEST_CODE existe
                        _Transmission_RowDetail.Item("DEST_CODE") = "-"
                        _Transmission_RowDetail.Item("PRE_AGENCE") = _Transmission_RowFichier.Item("DOM_BANCAIRE_OPERANT").ToString
                        _Transmission_RowDetail.Item("PRE_RIB") = _Transmission_RowFichier.Item("RIB_OPERANT").ToString
                        _Transmission_RowDetail.Item("PRE_LIBELLE") = _Transmission_RowFichier.Item("LIBELLE_OPERATION").ToString
                        _Transmission_RowDetail.Item("PRE_REF") = _Transmission_RowFichier.Item("REF_OPERATION").ToString
                        'CTLMTD-2639 modification seulement pour l'illustration du PREL
                        'contact pas 'passé' dans le phd
                        _Transmission_RowDetail.Item("CONTACT") = _Transmission_RowFichier.Item("CTC_NOM").ToString
                        'CTLMTD-2639 modification seulement pour l'illustration du PREL
                        'contact pas 'passé' dans le phd
                        _Transmission_RowDetail.Item("CTC_TEL") = _Transmission_RowFichier.Item("CTC_TEL").ToString
                        ' Contact name, phone and fax are read from each '06' record into detail
                        ' columns, so they can differ between the rows of one remise. The transfer
                        ' builder keeps contact fields on the header instead.
                        _Transmission_RowDetail.Item("CTC_FAX") = _Transmission_RowFichier.Item("CTC_FAX").ToString

                        _Transmission_RowDetail.Item("PRE_MONTANT") = CDbl(_Transmission_RowFichier.Item("MONTANT_OPERATION"))

                        _Transmission_DataTableDetail.Rows.Add(_Transmission_RowDetail)

                    Case "03"
                        ' The '08' record never sets DATE_REMISE here, so the header date comes
                        ' only from '03'. A missing date leaves it DBNull.
                        If Not (_Transmission_RowFichier.Item("DATE_REMISE") Is System.DBNull.Value) Then
                            _Transmission_DataTableEntete.Rows(_Transmission_DataTableEntete.Rows.Count - 1).Item("DATE_REMISE") = CDate(_Transmission_RowFichier.Item("DATE_REMISE"))
                        End If
                        ' Writes to the header added by the latest '08' record. With no header
                        ' yet, index -1 throws and the function returns Nothing.
                        _Transmission_DataTableEntete.Rows(_Transmission_DataTableEntete.Rows.Count - 1).Item("CTC_NUM_EMETTEUR") = _Transmission_RowFichier.Item("NUM_EMETTEUR").ToString
                        _Transmission_DataTableEntete.Rows(_Transmission_DataTableEntete.Rows.Count - 1).Item("REF_REMISE") = _Transmission_RowFichier.Item("REF_REMISE").ToString

                End Select

            Next _Transmission_RowFichier

            Return _DSTransmission

        Catch ex
            ' On any exception the caller gets Nothing rather than a partially filled DataSet.
            Return Nothing
        End Try


    End Function




    ''' <summary>
    ''' Deletes every row whose NOM_FICHIER equals the given name; this matches the file-name
    ''' column, not the full path the builders filter on. Find on the view sorted by NOM_FICHIER
    ''' returns one matching index or -1. After Delete, the row leaves the view: a newly added row
    ''' is removed, and any other row is marked Deleted, which the default row-state filter hides.
    ''' The next Find therefore reaches another match, and the loop stops at -1.
    ''' </summary>
    Private Sub TransmissionSupprimerEnregistrementLiesAuFichier(ByVal strNomDuFichier As String)

        Dim utDataview As DataView
        Dim var_Key As Integer
        Dim SearchValue As Object
        SearchValue = strNomDuFichier
        ' Starting at 0 rather than -1 makes the loop run at least once.
        var_Key = 0
        utDataview = New DataView(TableDetailFichierDeRemise)
        utDataview.Sort = "NOM_FICHIER"
        Do While var_Key <> -1

            var_Key = utDataview.Find(SearchValue)
            If var_Key <> -1 Then
                utDataview.Item(var_Key).Delete()
            End If
        Loop

    End Sub
    ''' <summary>
    ''' Removes every row and keeps the columns, so the table can be refilled without rebuilding its
    ''' schema. The Clear is bracketed by BeginInit and EndInit.
    ''' </summary>
    Public Sub TransmissionViderTableDetailFichierDeRemise()

        TableDetailFichierDeRemise.BeginInit()

        TableDetailFichierDeRemise.Clear()

        TableDetailFichierDeRemise.EndInit()


    End Sub
    ''' <summary>
    ''' Refills TableDetailFichierDeRemise by calling TransmissionControleConformiteFichiersDeRemise
    ''' for each chosen file, then returns the table. With no argument, every file in the remises
    ''' directory is processed; with a path, that file or the files matching its wildcard; with a
    ''' list, each listed path. A path takes precedence over a list. When
    ''' blnSaveTableDetailFichierDeRemise is True, the module variable is set back to its prior
    ''' content afterwards and the fresh result is returned as a separate copy. If the remises
    ''' directory is not readable, it returns Nothing and leaves the table untouched.
    ''' </summary>
    Public Function TransmissionVerifierLesFichiersDeRemise(Optional ByVal strCheminCompletFichierOperation As String = Nothing, Optional ByVal lstCheminFichier As List(Of String) = Nothing, _
                                                            Optional ByVal blnSaveTableDetailFichierDeRemise As Boolean = False) As DataTable

        'Si Pas d'autorisation de lecture alors sortie
        If Not isLectureRepertoireAuthorisee(TurboDLL.General.gstrCheminRemises) Then
            Return Nothing
        End If


        '=====================================================================================
        'Objet:     Contrôle de conformité des fichiers dans le répertoire des remises
        '======================================================================================

        Dim Transmission_DirectoryInfo As New IO.DirectoryInfo(TurboDLL.General.gstrCheminRemises)
        Dim Transmission_Fichier As IO.FileInfo = Nothing
        Dim tableSav As DataTable = Nothing
        Dim tableTemp As DataTable

        'Sauvegarde de la variable
        If blnSaveTableDetailFichierDeRemise Then
            ' Copy takes both schema and rows, so the saved table is unaffected by the Clear
            ' below.
            tableSav = TableDetailFichierDeRemise.Copy()
        End If

        'Creation du datatable
        If TableDetailFichierDeRemise.Columns.Count = 0 Then
            ' The schema is created only when the table has no columns yet; otherwise the Else
            ' branch clears the rows and keeps the columns.
            Call TransmissionCreerTableFichierDeRemise()
        Else
            TableDetailFichierDeRemise.BeginInit()
            TableDetailFichierDeRemise.Clear()
            TableDetailFichierDeRemise.EndInit()
        End If


        'MT2229 correction de conformité des fichiers d'une remise à la demande
        If strCheminCompletFichierOperation = Nothing AndAlso IsNothing(lstCheminFichier) Then
            ' Comparing a String with = Nothing is also True for an empty string, so an empty path
            ' with no list scans the whole remises directory. The pattern '*.*' selects every
            ' file.
            For Each Transmission_Fichier In Transmission_DirectoryInfo.GetFiles("*.*")
                Dim fichier As String = Transmission_Fichier.FullName
                Call TransmissionControleConformiteFichiersDeRemise(fichier, Nothing)
            Next
        ElseIf Not IsNothing(strCheminCompletFichierOperation) Then
            ' The folder is split off so that its read permission and existence can be checked.
            ' The file part is then used as a search pattern: an exact name matches at most one
            ' file, while a pattern with * or ? can match several.
            Dim path As String = IO.Path.GetDirectoryName(strCheminCompletFichierOperation)
            If isLectureRepertoireAuthorisee(path) AndAlso isLectureFichierAuthorisee(strCheminCompletFichierOperation) _
            AndAlso IO.Directory.Exists(path) AndAlso IO.Directory.GetFiles(path, IO.Path.GetFileName(strCheminCompletFichierOperation)).Length > 0 Then
                Dim Transmission_DirectoryInfo2 As New IO.DirectoryInfo(path)
                ' Only a name containing * or ? is expanded; a plain name is passed on as given.
                If strCheminCompletFichierOperation.Contains("*") OrElse strCheminCompletFichierOperation.Contains("?") Then
                    For Each Transmission_Fichier In Transmission_DirectoryInfo2.GetFiles(IO.Path.GetFileName(strCheminCompletFichierOperation))
                        Dim fichier As String = Transmission_Fichier.FullName
                        Call TransmissionControleConformiteFichiersDeRemise(fichier, Nothing)
                    Next
                Else
                    Call TransmissionControleConformiteFichiersDeRemise(strCheminCompletFichierOperation, Nothing)
                End If
            Else
                ' When any check fails, including when no file matches, the path is still passed
                ' on unchanged, so the per-file routine receives the missing or unreadable file
                ' itself.
                Call TransmissionControleConformiteFichiersDeRemise(strCheminCompletFichierOperation, Nothing)
            End If
        ElseIf Not IsNothing(lstCheminFichier) Then
            ' Each listed path is passed as given, with no permission or existence check at this
            ' level.
            For Each fichier As String In lstCheminFichier
                Call TransmissionControleConformiteFichiersDeRemise(fichier, Nothing)
            Next
        End If

        If blnSaveTableDetailFichierDeRemise Then
            ' The refilled rows are copied out, then the module variable is pointed back at the
            ' saved copy. Code that kept a reference to the previous table object still sees the
            ' refilled rows, because only the variable is reassigned, not that object.
            tableTemp = TableDetailFichierDeRemise.Copy
            TableDetailFichierDeRemise = tableSav
            Return tableTemp
        End If

        ' Without the save flag the module table itself is returned, so changes the caller makes
        ' to it affect the shared table directly.
        Return TableDetailFichierDeRemise
    End Function
    ''' <summary>
    ''' Asks for confirmation, then deletes the given log file. It returns True only when the answer
    ''' is Yes and the file exists and is deleted. Any other answer returns False and leaves the
    ''' file alone; a missing file shows a second message and returns False.
    ''' </summary>
    Public Function TransmissionSupprimerFichierDeLog(ByVal strFichierDeLog As String) As Boolean

        Dim Transmission_FileInfo As IO.FileInfo
        Dim msgb_Reponse As MsgBoxResult

        msgb_Reponse = AlerteAfficherMessage(6441, "", "", "")

        ' 6 is the value of MsgBoxResult.Yes.
        If msgb_Reponse = 6 Then
            If IO.File.Exists(strFichierDeLog) Then
                Transmission_FileInfo = New System.IO.FileInfo(strFichierDeLog)
                ' The attributes are compared for exact equality: ReadOnly alone (1) or ReadOnly
                ' plus Archive (&H20), that is 1 or 33. Only in those two cases is the file reset
                ' to Archive alone, which clears ReadOnly before the delete. A read-only file with
                ' other flags, such as Hidden (3), is not reset.
                If IO.File.GetAttributes(strFichierDeLog) = IO.FileAttributes.ReadOnly + &H20 _
                Or IO.File.GetAttributes(strFichierDeLog) = IO.FileAttributes.ReadOnly Then
                    IO.File.SetAttributes(strFichierDeLog, &H20)
                End If

                ' An exception raised by Delete is not caught here and goes to the caller.
                Transmission_FileInfo.Delete()

                Return True
            Else

                AlerteAfficherMessage(8412, "", "", "")

                Return False
            End If
        Else

            Return False
        End If
    End Function
End Module

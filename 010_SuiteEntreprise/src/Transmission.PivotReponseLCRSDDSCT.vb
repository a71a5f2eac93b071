' Builds report-ready DataSets for three kinds of remittance file (named LCR answer, SDD and SCT
' here) out of the rows of TableDetailFichierDeRemise that belong to one file path. Each function
' creates a DataSet named Impression with an EnTete table and a Detail table and defines their
' columns in an index-driven loop. It then walks the file's rows in a sorted order, turning each
' header record into an EnTete row and each detail record into a Detail row. A counter-based
' ID_REMISE ties each Detail row to the latest header. The sort order is what makes each header
' record arrive before its details, and any exception discards the partial result and returns
' Nothing.
Imports TurboDLL

Partial Module Transmission

    ' FONCTIONS
    Public Function Transmission_PivotTableFichierDeRemisePourEditionDevExpress_ReponseLCR() As DataSet
        ' LCR variant: always works on the file returned by
        ' TransmissionRecupererFichierDeRemiseSelectionne, and keeps record codes "03" as headers
        ' and "06" as details; any other code in the file is skipped.
        Try
            Dim strNomFichierPP As String
            ' The returned path is used verbatim as the CHEMIN_COMPLET_FICHIER filter value below,
            ' so it must match the stored path exactly, character for character.
            strNomFichierPP = TransmissionRecupererFichierDeRemiseSelectionne(False)

            Dim indice As Integer = 0

            ' The two tables are only linked by the ID_REMISE value each row carries; no
            ' DataRelation is added, so a report must match EnTete and Detail rows on that column
            ' itself.
            Dim TableEnTeteFichierDeRemise As New DataTable("EnTete")
            Dim TableDetailEdition As New DataTable("Detail")

            ' The table names EnTete and Detail and the DataSet name Impression are the names a
            ' consumer sees, so renaming them changes what binds to the result.
            Dim DSImpression As New DataSet("Impression")

            DSImpression.Tables.Add(TableEnTeteFichierDeRemise)
            DSImpression.Tables.Add(TableDetailEdition)

            Dim NewColumn As DataColumn

            ' =================================================================
            ' En-tete
            ' =================================================================
            indice = 0

            ' ID_REMISE
            ' NB_EFFETS
            ' REL_LCR_NUM_RELEVE
            ' REL_LCR_NBDECIMALE
            ' REL_LCR_RIB
            ' REL_LCR_COMPTE
            ' REL_LCR_SOC
            ' REL_LCR_DEVISE
            ' REL_LCR_DATE_EXTRAIT
            ' LCR_MONTANT_REFUS
            ' LCR_MONTANT_INITIAL
            ' LCR_MONTANT_ACC

            Do
                ' Each pass creates one column whose type and name depend on indice: 0 to 3 are
                ' Int32, 4 to 7 String, 8 DateTime and 9 to 11 Double, in the order listed in the
                ' comment block above.
                NewColumn = New DataColumn

                Select Case indice
                    Case 0 To 3
                        ' Int32 and Double columns get no DefaultValue, so any of them left unset
                        ' on a new row stays DBNull.
                        NewColumn.DataType = System.Type.GetType("System.Int32")

                        Select Case indice
                            Case 0
                                NewColumn.ColumnName = "ID_REMISE"
                            Case 1
                                NewColumn.ColumnName = "NB_EFFETS"
                            Case 2
                                NewColumn.ColumnName = "REL_LCR_NUM_RELEVE"
                            Case 3
                                NewColumn.ColumnName = "REL_LCR_NBDECIMALE"
                        End Select

                    Case 4 To 7
                        ' String columns default to an empty string, so a field a row never sets
                        ' reads back as "" rather than DBNull.
                        NewColumn.DefaultValue = ""
                        NewColumn.DataType = System.Type.GetType("System.String")

                        Select Case indice
                            Case 4
                                NewColumn.ColumnName = "REL_LCR_RIB"
                            Case 5
                                NewColumn.ColumnName = "REL_LCR_COMPTE"
                            Case 6
                                NewColumn.ColumnName = "REL_LCR_SOC"
                            Case 7
                                NewColumn.ColumnName = "REL_LCR_DEVISE"
                        End Select

                    Case 8
                        ' The date column keeps DBNull as its default, so an unset date stays null
                        ' instead of becoming a fake date.
                        NewColumn.DataType = System.Type.GetType("System.DateTime")
                        NewColumn.DefaultValue = DBNull.Value

                        Select Case indice
                            Case 8
                                NewColumn.ColumnName = "REL_LCR_DATE_EXTRAIT"
                        End Select

                    Case 9 To 11
                        NewColumn.DataType = System.Type.GetType("System.Double")

                        Select Case indice
                            Case 9
                                NewColumn.ColumnName = "LCR_MONTANT_REFUS"
                            Case 10
                                NewColumn.ColumnName = "LCR_MONTANT_INITIAL"
                            Case 11
                                NewColumn.ColumnName = "LCR_MONTANT_ACC"
                        End Select
                End Select

                ' The loop bound must equal the last Case index; raising it without a matching
                ' Case would add a column with no name, which the DataTable then auto-names.
                TableEnTeteFichierDeRemise.Columns.Add(NewColumn)

                indice = indice + 1

            Loop While indice <= 11

            ' =================================================================
            ' Detail
            ' =================================================================
            indice = 0

            ' ID_REMISE
            ' REL_LCR_NBDECIMALE
            ' LCR_NOM_TIREUR
            ' LCR_REF_TIREUR
            ' LCR_DATE_ECHEANCE
            ' LCR_REF_TIRE
            ' LCR_ACCEPTATION
            ' LCR_MOTIF_REFUS
            ' LCR_MONTANT_ACC
            ' LCR_MONTANT_REFUS
            ' LCR_MONTANT_OPERATION

            Do
                ' Detail layout: 0 to 1 Int32, 2 to 7 String, 8 to 10 Double, giving eleven
                ' columns for the eleven names listed above.
                NewColumn = New DataColumn

                Select Case indice
                    Case 0 To 1
                        NewColumn.DataType = System.Type.GetType("System.Int32")

                        Select Case indice
                            Case 0
                                NewColumn.ColumnName = "ID_REMISE"
                            Case 1
                                NewColumn.ColumnName = "REL_LCR_NBDECIMALE"
                        End Select

                    Case 2 To 7
                        NewColumn.DefaultValue = ""
                        NewColumn.DataType = System.Type.GetType("System.String")

                        Select Case indice
                            Case 2
                                NewColumn.ColumnName = "LCR_NOM_TIREUR"
                            Case 3
                                NewColumn.ColumnName = "LCR_REF_TIREUR"
                            Case 4
                                ' LCR_DATE_ECHEANCE is declared as a String column, so the
                                ' DateTime copied into it later is stored as text, not as a date.
                                NewColumn.ColumnName = "LCR_DATE_ECHEANCE"
                            Case 5
                                NewColumn.ColumnName = "LCR_REF_TIRE"
                            Case 6
                                NewColumn.ColumnName = "LCR_ACCEPTATION"
                            Case 7
                                NewColumn.ColumnName = "LCR_MOTIF_REFUS"
                        End Select

                    Case 8 To 10
                        NewColumn.DataType = System.Type.GetType("System.Double")

                        Select Case indice
                            Case 8
                                NewColumn.ColumnName = "LCR_MONTANT_ACC"
                            Case 9
                                NewColumn.ColumnName = "LCR_MONTANT_REFUS"
                            Case 10
                                NewColumn.ColumnName = "LCR_MONTANT_OPERATION"
                        End Select
                End Select

                ' Same bound rule as the header loop: 10 is the last Case index of this Select.
                TableDetailEdition.Columns.Add(NewColumn)

                indice = indice + 1

            Loop While indice <= 10

            ' =================================================================
            ' Remplissage des lignes
            ' =================================================================
            ' Recuperer les lignes 03/06 du fichier selectionne

            Dim rowsFichierDeRemise() As DataRow
            Dim rowFichierDeRemise As DataRow

            ' Lignes d'en-tete
            Dim NewRowEnTete As DataRow

            Dim strCodeEnregistrement As String
            Dim IDRemise As Integer

            ' Lignes de details
            Dim NewRowDetail As DataRow

            ' Quotes in the path are doubled so the path can sit inside the filter's quoted
            ' literal; for example a path containing O'Brien becomes O''Brien. Sorting by
            ' ID_REMISE then CODE_ENREGISTREMENT puts "03" before "06" as strings within each
            ' remittance, so every header row is read before its details.
            rowsFichierDeRemise = TableDetailFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER='" & Replace(strNomFichierPP, "'", "''") & "'", "ID_REMISE ASC, CODE_ENREGISTREMENT ASC")

            ' Parcours du fichier
            IDRemise = 0
            ' IDRemise restarts at 0 for each call, so the output numbers remittances 1, 2, 3 in
            ' reading order, whatever ID_REMISE values the source rows carry.
            NewRowEnTete = Nothing
            NewRowDetail = Nothing

            ' Rows are processed strictly in the sorted order, and each detail is attached to
            ' whichever header was read most recently.
            For Each rowFichierDeRemise In rowsFichierDeRemise
                ' DirectCast to String throws if CODE_ENREGISTREMENT is DBNull, which ends in the
                ' Catch and makes the function return Nothing.
                strCodeEnregistrement = DirectCast(rowFichierDeRemise.Item("CODE_ENREGISTREMENT"), String)

                Select Case strCodeEnregistrement

                    ' A "03" record opens a new remittance: a header row is created and the
                    ' counter moves on.
                    Case "03"
                        ' En-tete
                        NewRowEnTete = TableEnTeteFichierDeRemise.NewRow

                        ' Example: a file with two "03" records produces headers with ID_REMISE 1
                        ' and 2, and each "06" record gets the number of the header read just
                        ' before it.
                        IDRemise = IDRemise + 1
                        NewRowEnTete.Item("ID_REMISE") = IDRemise
                        NewRowEnTete.Item("NB_EFFETS") = DirectCast(rowFichierDeRemise.Item("NB_OPERATIONS"), Integer)
                        NewRowEnTete.Item("REL_LCR_NBDECIMALE") = DirectCast(rowFichierDeRemise.Item("VIR_NBDECIMALES"), Integer)
                        NewRowEnTete.Item("REL_LCR_SOC") = DirectCast(rowFichierDeRemise.Item("RAISON_SOCIALE"), String)
                        NewRowEnTete.Item("REL_LCR_COMPTE") = DirectCast(rowFichierDeRemise.Item("DOS_BANQUE"), String)
                        ' The RIB is shown as four space-separated parts, bank code, branch code,
                        ' account and key, for example "CB CG COMPTE CLE"; a DBNull in any part
                        ' makes the cast throw.
                        NewRowEnTete.Item("REL_LCR_RIB") = DirectCast(rowFichierDeRemise.Item("DOS_CB"), String) & " " & DirectCast(rowFichierDeRemise.Item("DOS_CG"), String) & " " & _
                                                           DirectCast(rowFichierDeRemise.Item("DOS_COMPTE"), String) & " " & DirectCast(rowFichierDeRemise.Item("DOS_CLERIB"), String)
                        ' The column name here differs in case from REL_LCR_DEVISE;
                        ' DataColumnCollection falls back to a case-insensitive lookup, so this
                        ' still writes that column.
                        NewRowEnTete.Item("REl_LCR_DEVISE") = DirectCast(rowFichierDeRemise.Item("VIR_DEVISE"), String)
                        ' NUM_EMETTEUR is read as a String but REL_LCR_NUM_RELEVE is an Int32
                        ' column, so the DataTable converts the text on assignment, and a
                        ' non-numeric value throws into the Catch.
                        NewRowEnTete.Item("REL_LCR_NUM_RELEVE") = DirectCast(rowFichierDeRemise.Item("NUM_EMETTEUR"), String)

                        ' A missing remittance date is written as Date.MinValue rather than left
                        ' DBNull, so this column always holds a date for "03" rows.
                        If rowFichierDeRemise.Item("DATE_REMISE") Is DBNull.Value Then
                            NewRowEnTete.Item("REL_LCR_DATE_EXTRAIT") = Date.MinValue
                        Else
                            NewRowEnTete.Item("REL_LCR_DATE_EXTRAIT") = DirectCast(rowFichierDeRemise.Item("DATE_REMISE"), DateTime)
                        End If

                        ' The three header amounts are cast straight to Double, so these source
                        ' columns must already hold Double values; any other boxed type makes
                        ' DirectCast throw.
                        NewRowEnTete.Item("LCR_MONTANT_ACC") = DirectCast(rowFichierDeRemise.Item("MONTANT_A_PAYER"), Double)
                        NewRowEnTete.Item("LCR_MONTANT_REFUS") = DirectCast(rowFichierDeRemise.Item("MONTANT_IMPAYE"), Double)
                        NewRowEnTete.Item("LCR_MONTANT_INITIAL") = DirectCast(rowFichierDeRemise.Item("MONTANT_TOTAL_REMISE"), Double)

                        TableEnTeteFichierDeRemise.Rows.Add(NewRowEnTete)

                    ' A "06" record is one bill of the current remittance; if it came before any
                    ' "03" record, IDRemise would still be 0 and the row would match no header.
                    Case "06"
                        ' Detail
                        NewRowDetail = TableDetailEdition.NewRow

                        ' This shared number is the only link between a detail and its header row
                        ' in the returned DataSet.
                        NewRowDetail.Item("ID_REMISE") = IDRemise
                        NewRowDetail.Item("REL_LCR_NBDECIMALE") = DirectCast(rowFichierDeRemise.Item("VIR_NBDECIMALES"), Integer)
                        NewRowDetail.Item("LCR_NOM_TIREUR") = DirectCast(rowFichierDeRemise.Item("NOM_OPERANT"), String)
                        NewRowDetail.Item("LCR_REF_TIREUR") = DirectCast(rowFichierDeRemise.Item("REF_TIREUR"), String)
                        ' The due date must be a non-null DateTime for the cast; the String column
                        ' then stores it as text.
                        NewRowDetail.Item("LCR_DATE_ECHEANCE") = DirectCast(rowFichierDeRemise.Item("DATE_ECHEANCE"), DateTime)
                        NewRowDetail.Item("LCR_REF_TIRE") = DirectCast(rowFichierDeRemise.Item("REF_TIRE"), String)
                        NewRowDetail.Item("LCR_ACCEPTATION") = DirectCast(rowFichierDeRemise.Item("ACCEPTATION_OPERATION"), String)
                        NewRowDetail.Item("LCR_MOTIF_REFUS") = DirectCast(rowFichierDeRemise.Item("MOTIF_IMPAYE"), String)
                        NewRowDetail.Item("LCR_MONTANT_ACC") = DirectCast(rowFichierDeRemise.Item("MONTANT_A_PAYER"), Double)
                        NewRowDetail.Item("LCR_MONTANT_REFUS") = DirectCast(rowFichierDeRemise.Item("MONTANT_IMPAYE"), Double)
                        NewRowDetail.Item("LCR_MONTANT_OPERATION") = DirectCast(rowFichierDeRemise.Item("MONTANT_OPERATION"), Double)

                        TableDetailEdition.Rows.Add(NewRowDetail)
                End Select

            Next

            ' Sortie
            Transmission_PivotTableFichierDeRemisePourEditionDevExpress_ReponseLCR = DSImpression

        Catch ex As Exception
            ' Any failure, including a single bad cast on one row, discards the whole DataSet, so
            ' callers must check for Nothing.
            Transmission_PivotTableFichierDeRemisePourEditionDevExpress_ReponseLCR = Nothing
        End Try
    End Function

    ''' <summary>
    ''' SDD variant: uses strNomFichierPP when it is not an empty string, otherwise the selected
    ''' file; headers come from "PII" records and details from "DDTI" records.
    ''' </summary>
    Public Function Transmission_PivotTableFichierDeRemisePourEditionDevExpress_SDD(Optional ByVal strNomFichierPP As String = "") As DataSet
        Try
            Dim strNomFichier As String = String.Empty
            ' Comparing with "" also treats a Nothing argument as empty in Visual Basic, so
            ' passing Nothing falls back to the selected file.
            If strNomFichierPP <> "" Then
                strNomFichier = strNomFichierPP
            Else
                strNomFichier = TransmissionRecupererFichierDeRemiseSelectionne(False)
            End If

            Dim indice As Integer = 0

            Dim TableEnTeteFichierDeRemise As New DataTable("EnTete")
            Dim TableDetailEdition As New DataTable("Detail")

            Dim DSImpression As New DataSet("Impression")

            DSImpression.Tables.Add(TableEnTeteFichierDeRemise)
            DSImpression.Tables.Add(TableDetailEdition)

            Dim NewColumn As DataColumn

            ' =================================================================
            ' En-tete
            ' =================================================================
            indice = 0

            ' ID_REMISE
            ' REDD_NOMBRE_TOTAL
            ' SOC_NOM
            ' SOC_SIRET
            ' DOS_IBAN
            ' DOS_BANQUE
            ' DOS_TYPE
            ' DOS_CODEPAYS
            ' DOS_INTITULE
            ' DOS_AGENCE
            ' DOS_DEVISE
            ' DOS_NUMFAX
            ' DOS_EMETTEUR
            ' CONTACT
            ' CTC_TEL
            ' CTC_FAX
            ' ULTCDT_RS
            ' ULTCDT_AD1
            ' ULTCDT_AD2
            ' REDD_REF_ID
            ' REDD_DATE
            ' REDD_MONTANT_TOTAL

            Do
                ' Header layout: 0 to 1 Int32, 2 to 19 String, 20 DateTime, 21 Double, twenty-two
                ' columns in all.
                NewColumn = New DataColumn

                Select Case indice
                    Case 0 To 1
                        NewColumn.DataType = System.Type.GetType("System.Int32")

                        Select Case indice
                            Case 0
                                NewColumn.ColumnName = "ID_REMISE"
                            Case 1
                                NewColumn.ColumnName = "REDD_NOMBRE_TOTAL"
                        End Select

                    ' Eighteen String columns default to "", which covers the fields later set to
                    ' Nothing or never filled from the source.
                    Case 2 To 19
                        NewColumn.DefaultValue = ""
                        NewColumn.DataType = System.Type.GetType("System.String")

                        Select Case indice
                            Case 2
                                NewColumn.ColumnName = "SOC_NOM"
                            Case 3
                                NewColumn.ColumnName = "SOC_SIRET"
                            Case 4
                                NewColumn.ColumnName = "DOS_IBAN"
                            Case 5
                                NewColumn.ColumnName = "DOS_BANQUE"
                            Case 6
                                NewColumn.ColumnName = "DOS_TYPE"
                            Case 7
                                NewColumn.ColumnName = "DOS_CODEPAYS"
                            Case 8
                                NewColumn.ColumnName = "DOS_INTITULE"
                            Case 9
                                NewColumn.ColumnName = "DOS_AGENCE"
                            Case 10
                                NewColumn.ColumnName = "DOS_DEVISE"
                            Case 11
                                NewColumn.ColumnName = "DOS_NUMFAX"
                            Case 12
                                NewColumn.ColumnName = "DOS_EMETTEUR"
                            Case 13
                                NewColumn.ColumnName = "CONTACT"
                            Case 14
                                NewColumn.ColumnName = "CTC_TEL"
                            Case 15
                                NewColumn.ColumnName = "CTC_FAX"
                            Case 16
                                NewColumn.ColumnName = "ULTCDT_RS"
                            Case 17
                                NewColumn.ColumnName = "ULTCDT_AD1"
                            Case 18
                                NewColumn.ColumnName = "ULTCDT_AD2"
                            Case 19
                                NewColumn.ColumnName = "REDD_REF_ID"
                        End Select

                    ' REDD_DATE is the only date column in the header and keeps DBNull as its
                    ' default.
                    Case 20
                        NewColumn.DataType = System.Type.GetType("System.DateTime")
                        NewColumn.DefaultValue = DBNull.Value

                        Select Case indice
                            Case 20
                                NewColumn.ColumnName = "REDD_DATE"
                        End Select

                    ' REDD_MONTANT_TOTAL is Double even though a Decimal is assigned to it later;
                    ' the column converts the value back to Double.
                    Case 21
                        NewColumn.DataType = System.Type.GetType("System.Double")

                        Select Case indice
                            Case 21
                                NewColumn.ColumnName = "REDD_MONTANT_TOTAL"
                        End Select
                End Select

                ' The loop bound 21 must stay equal to the last Case index.
                TableEnTeteFichierDeRemise.Columns.Add(NewColumn)

                indice = indice + 1

            Loop While indice <= 21

            ' =================================================================
            ' Detail
            ' =================================================================
            indice = 0

            ' ID_REMISE
            ' REDD_NUM
            ' REDD_NOMBRE_TOTAL
            ' DD_RS
            ' NOM_OPERANT_BIS
            ' DD_IBAN
            ' DD_BQE_BIC
            ' DD_ECO
            ' DD_REF_ID
            ' DD_RI
            ' REDD_REF_ID
            ' DD_MANDAT_REF
            ' REDD_DATE
            ' DD_MANDAT_DATE_SIGN
            ' DD_MONTANT
            ' REDD_MONTANT_TOTAL
            ' DEST_CODE
            ' DD_ETAT_MANDAT

            Do
                ' Detail layout: 0 to 2 Int32, 3 to 11 and 16 to 17 String, 12 to 13 DateTime, 14
                ' to 15 Double, eighteen columns in all.
                NewColumn = New DataColumn

                Select Case indice
                    Case 0 To 2
                        NewColumn.DataType = System.Type.GetType("System.Int32")

                        Select Case indice
                            Case 0
                                NewColumn.ColumnName = "ID_REMISE"
                            Case 1
                                NewColumn.ColumnName = "REDD_NUM"
                            Case 2
                                NewColumn.ColumnName = "REDD_NOMBRE_TOTAL"
                        End Select

                    ' The String range is split in two because indices 12 to 15 fall under the
                    ' date and amount branches; a new String column at 18 would need both this
                    ' range and the loop bound changed.
                    Case 3 To 11, 16 To 17
                        NewColumn.DefaultValue = ""
                        NewColumn.DataType = System.Type.GetType("System.String")

                        Select Case indice
                            Case 3
                                NewColumn.ColumnName = "DD_RS"
                            Case 4
                                NewColumn.ColumnName = "NOM_OPERANT_BIS"
                            Case 5
                                NewColumn.ColumnName = "DD_IBAN"
                            Case 6
                                NewColumn.ColumnName = "DD_BQE_BIC"
                            Case 7
                                NewColumn.ColumnName = "DD_ECO"
                            Case 8
                                NewColumn.ColumnName = "DD_REF_ID"
                            Case 9
                                NewColumn.ColumnName = "DD_RI"
                            Case 10
                                NewColumn.ColumnName = "REDD_REF_ID"
                            Case 11
                                NewColumn.ColumnName = "DD_MANDAT_REF"

                            Case 16
                                NewColumn.ColumnName = "DEST_CODE"

                            Case 17
                                NewColumn.ColumnName = "DD_ETAT_MANDAT"
                        End Select

                    Case 12 To 13
                        NewColumn.DataType = System.Type.GetType("System.DateTime")
                        NewColumn.DefaultValue = DBNull.Value

                        Select Case indice
                            Case 12
                                NewColumn.ColumnName = "REDD_DATE"
                            Case 13
                                NewColumn.ColumnName = "DD_MANDAT_DATE_SIGN"
                        End Select

                    Case 14 To 15
                        NewColumn.DataType = System.Type.GetType("System.Double")

                        Select Case indice
                            Case 14
                                NewColumn.ColumnName = "DD_MONTANT"
                            Case 15
                                NewColumn.ColumnName = "REDD_MONTANT_TOTAL"
                        End Select
                End Select

                TableDetailEdition.Columns.Add(NewColumn)

                indice = indice + 1

            Loop While indice <= 17

            ' =================================================================
            ' Remplissage des lignes
            ' =================================================================
            ' Recuperer les lignes PII/DDTI du fichier selectionne

            Dim rowsFichierDeRemise() As DataRow
            Dim rowFichierDeRemise As DataRow

            ' Lignes d'en-tete
            Dim NewRowEnTete As DataRow

            Dim strCodeEnregistrement As String
            Dim IDRemise As Integer

            ' Lignes de details
            Dim NewRowDetail As DataRow

            ' Sorting CODE_ENREGISTREMENT descending puts "PII" before "DDTI" within each
            ' ID_REMISE, since P sorts after D, so each header is read before its details; the
            ' path key adds nothing because the filter already fixes one path.
            rowsFichierDeRemise = TableDetailFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER='" & Replace(strNomFichier, "'", "''") & "'", "CHEMIN_COMPLET_FICHIER ASC, ID_REMISE ASC, CODE_ENREGISTREMENT DESC")

            ' Parcours du fichier
            IDRemise = 0
            NewRowEnTete = Nothing
            NewRowDetail = Nothing

            For Each rowFichierDeRemise In rowsFichierDeRemise
                strCodeEnregistrement = DirectCast(rowFichierDeRemise.Item("CODE_ENREGISTREMENT"), String)

                Select Case strCodeEnregistrement

                    ' A "PII" record opens a new remittance and is numbered from the local
                    ' counter, just as "03" is in the LCR variant.
                    Case "PII"
                        ' En-tete
                        NewRowEnTete = TableEnTeteFichierDeRemise.NewRow

                        IDRemise = IDRemise + 1
                        NewRowEnTete.Item("ID_REMISE") = IDRemise
                        NewRowEnTete.Item("SOC_NOM") = DirectCast(rowFichierDeRemise.Item("RAISON_SOCIALE"), String)
                        NewRowEnTete.Item("SOC_SIRET") = Nothing
                        NewRowEnTete.Item("DOS_IBAN") = DirectCast(rowFichierDeRemise.Item("DOS_IBAN"), String)
                        ' When TurboDLL.General.IsEmpty reports DOS_BANQUE as empty, an empty
                        ' string is written instead of casting the value.
                        NewRowEnTete.Item("DOS_BANQUE") = If(TurboDLL.General.IsEmpty(rowFichierDeRemise.Item("DOS_BANQUE"), True), "", DirectCast(rowFichierDeRemise.Item("DOS_BANQUE"), String))
                        NewRowEnTete.Item("DOS_TYPE") = Nothing
                        NewRowEnTete.Item("DOS_CODEPAYS") = Nothing
                        NewRowEnTete.Item("DOS_INTITULE") = DirectCast(rowFichierDeRemise.Item("DOS_INTITULE"), String)
                        NewRowEnTete.Item("DOS_AGENCE") = DirectCast(rowFichierDeRemise.Item("DOS_AGENCE"), String)
                        NewRowEnTete.Item("DOS_DEVISE") = DirectCast(rowFichierDeRemise.Item("DOS_DEVISE"), String)
                        NewRowEnTete.Item("DOS_NUMFAX") = DirectCast(rowFichierDeRemise.Item("DOS_NUMFAX"), String)
                        NewRowEnTete.Item("DOS_EMETTEUR") = DirectCast(rowFichierDeRemise.Item("NUM_EMETTEUR"), String)
                        NewRowEnTete.Item("CONTACT") = Nothing
                        NewRowEnTete.Item("CTC_TEL") = Nothing
                        NewRowEnTete.Item("CTC_FAX") = Nothing
                        ' ToString on a DBNull gives an empty string, so these three fields become
                        ' "" instead of throwing when the source is null.
                        NewRowEnTete.Item("ULTCDT_RS") = rowFichierDeRemise.Item("RAISON_SOCIALE_BIS").ToString()
                        NewRowEnTete.Item("ULTCDT_AD1") = rowFichierDeRemise.Item("SOC_AD1_BIS").ToString()
                        NewRowEnTete.Item("ULTCDT_AD2") = rowFichierDeRemise.Item("SOC_AD2_BIS").ToString()
                        NewRowEnTete.Item("REDD_REF_ID") = DirectCast(rowFichierDeRemise.Item("REF_REMISE"), String)
                        NewRowEnTete.Item("REDD_NOMBRE_TOTAL") = DirectCast(rowFichierDeRemise.Item("NB_OPERATIONS"), Integer)
                        ' The amount goes through Decimal and is stored back as Double by the
                        ' column type.
                        NewRowEnTete.Item("REDD_MONTANT_TOTAL") = CDec(DirectCast(rowFichierDeRemise.Item("MONTANT_TOTAL_REMISE"), Double))

                        ' The date is copied as is, so a DBNull DATE_REMISE stays null here
                        ' instead of becoming Date.MinValue as in the LCR variant.
                        NewRowEnTete.Item("REDD_DATE") = rowFichierDeRemise.Item("DATE_REMISE")

                        TableEnTeteFichierDeRemise.Rows.Add(NewRowEnTete)

                    ' A "DDTI" record is one debit of the current remittance; it reads values from
                    ' NewRowEnTete, so it needs a "PII" header read before it.
                    Case "DDTI"
                        ' Detail
                        NewRowDetail = TableDetailEdition.NewRow

                        ' REDD_NUM and ID_REMISE both receive the remittance counter, so they
                        ' always hold the same number.
                        NewRowDetail.Item("REDD_NUM") = IDRemise
                        NewRowDetail.Item("ID_REMISE") = IDRemise

                        ' A bank domiciliation that TurboDLL.General.IsEmpty reports as empty is
                        ' written as "" rather than cast.
                        NewRowDetail.Item("DD_BQE_BIC") = If(TurboDLL.General.IsEmpty(rowFichierDeRemise.Item("DOM_BANCAIRE_OPERANT"), True), "", DirectCast(rowFichierDeRemise.Item("DOM_BANCAIRE_OPERANT"), String))

                        NewRowDetail.Item("DD_RS") = DirectCast(rowFichierDeRemise.Item("NOM_OPERANT"), String)
                        ' DEST_CODE is always the literal "-" for every debit row.
                        NewRowDetail.Item("DEST_CODE") = "-"
                        NewRowDetail.Item("DD_IBAN") = DirectCast(rowFichierDeRemise.Item("IBAN_OPERANT"), String)

                        NewRowDetail.Item("DD_REF_ID") = DirectCast(rowFichierDeRemise.Item("REF_OPERATION"), String)
                        NewRowDetail.Item("DD_MONTANT") = DirectCast(rowFichierDeRemise.Item("MONTANT_OPERATION"), Double)
                        NewRowDetail.Item("DD_ECO") = DirectCast(rowFichierDeRemise.Item("CODE_ECO"), String)
                        NewRowDetail.Item("DD_RI") = DirectCast(rowFichierDeRemise.Item("VIR_MOTIF1"), String)

                        NewRowDetail.Item("NOM_OPERANT_BIS") = rowFichierDeRemise.Item("NOM_OPERANT_BIS").ToString()
                        ' The header's count, total and date are repeated on every detail so each
                        ' row carries its group figures. If no header had been read yet,
                        ' NewRowEnTete would be Nothing and this line would throw into the Catch.
                        NewRowDetail.Item("REDD_NOMBRE_TOTAL") = DirectCast(NewRowEnTete.Item("REDD_NOMBRE_TOTAL"), Integer)
                        NewRowDetail.Item("REDD_MONTANT_TOTAL") = TurboDLL.General.TransformeCDbl(NewRowEnTete.Item("REDD_MONTANT_TOTAL"), 0)

                        NewRowDetail.Item("REDD_REF_ID") = Nothing
                        NewRowDetail.Item("REDD_DATE") = NewRowEnTete.Item("REDD_DATE")
                        ' VIR_MOTIF4 feeds DD_MANDAT_REF through ToString, so a null becomes "".
                        ' VIR_MOTIF3, just below, is cast directly and must not be DBNull.
                        NewRowDetail.Item("DD_MANDAT_REF") = rowFichierDeRemise.Item("VIR_MOTIF4").ToString()

                        NewRowDetail.Item("DD_ETAT_MANDAT") = DirectCast(rowFichierDeRemise.Item("VIR_MOTIF3"), String)

                        ' DATE_VALEUR fills DD_MANDAT_DATE_SIGN, and a null value is kept as
                        ' DBNull.
                        If IsDBNull(rowFichierDeRemise.Item("DATE_VALEUR")) = True Then
                            NewRowDetail.Item("DD_MANDAT_DATE_SIGN") = DBNull.Value
                        Else
                            NewRowDetail.Item("DD_MANDAT_DATE_SIGN") = rowFichierDeRemise.Item("DATE_VALEUR")
                        End If

                        TableDetailEdition.Rows.Add(NewRowDetail)

                End Select

            Next

            ' Sortie
            Transmission_PivotTableFichierDeRemisePourEditionDevExpress_SDD = DSImpression

        Catch ex As Exception
            ' As in the other functions, one failing row makes the whole SDD DataSet Nothing.
            Transmission_PivotTableFichierDeRemisePourEditionDevExpress_SDD = Nothing
        End Try
    End Function

    ''' <summary>
    ''' SCT variant: headers come from "PII" records and details from "CTTI" records, with the same
    ''' counter-based grouping as the SDD variant.
    ''' </summary>
    Public Function Transmission_PivotTableFichierDeRemisePourEditionDevExpress_SCT(Optional ByVal strFichier As String = "") As DataSet
        Try
            Dim strNomFichierPP As String = Nothing
            ' Trim treats a blank string such as "   " as no file given; passing Nothing
            ' explicitly throws here and returns Nothing through the Catch.
            If strFichier.Trim() = "" Then
                strNomFichierPP = TransmissionRecupererFichierDeRemiseSelectionne(False)
            Else
                strNomFichierPP = strFichier
            End If

            Dim indice As Integer = 0

            Dim TableEnTeteFichierDeRemise As New DataTable("EnTete")
            Dim TableDetailEdition As New DataTable("Detail")

            Dim DSImpression As New DataSet("Impression")

            DSImpression.Tables.Add(TableEnTeteFichierDeRemise)
            DSImpression.Tables.Add(TableDetailEdition)

            Dim NewColumn As DataColumn

            ' =================================================================
            ' En-tete
            ' =================================================================
            indice = 0

            ' ID_REMISE
            ' RECT_NOMBRE_TOTAL
            ' SOC_NOM
            ' DOS_IBAN
            ' DOS_AGENCE
            ' CONTACT
            ' CTC_TEL
            ' CTC_FAX
            ' RECT_REF_ID
            ' RECT_DATE
            ' RECT_MONTANT_TOTAL
            ' ULTIMATE_DEBTOR
            ' CATEGORY_PURPOSE
            ' HIGH_PRIORITY
            ' DOS_INTITULE

            Do
                ' Header layout: 0 to 1 Int32, 2 to 8 and 11 to 14 String, 9 DateTime, 10 Double,
                ' fifteen columns in all.
                NewColumn = New DataColumn

                Select Case indice
                    Case 0 To 1
                        NewColumn.DataType = System.Type.GetType("System.Int32")

                        Select Case indice
                            Case 0
                                NewColumn.ColumnName = "ID_REMISE"
                            Case 1
                                NewColumn.ColumnName = "RECT_NOMBRE_TOTAL"
                        End Select

                    ' Indices 9 and 10 are left out of this range, so they reach the date and
                    ' amount branches below.
                    Case 2 To 8, 11 To 14
                        NewColumn.DefaultValue = ""
                        NewColumn.DataType = System.Type.GetType("System.String")

                        Select Case indice
                            Case 2
                                NewColumn.ColumnName = "SOC_NOM"
                            Case 3
                                NewColumn.ColumnName = "DOS_IBAN"
                            Case 4
                                NewColumn.ColumnName = "DOS_AGENCE"
                            Case 5
                                NewColumn.ColumnName = "CONTACT"
                            Case 6
                                NewColumn.ColumnName = "CTC_TEL"
                            Case 7
                                NewColumn.ColumnName = "CTC_FAX"
                            Case 8
                                NewColumn.ColumnName = "RECT_REF_ID"
                            Case 9 To 10
                            Case 11
                                NewColumn.ColumnName = "ULTIMATE_DEBTOR"
                            Case 12
                                NewColumn.ColumnName = "CATEGORY_PURPOSE"
                            Case 13
                                NewColumn.ColumnName = "HIGH_PRIORITY"
                            Case 14
                                NewColumn.ColumnName = "DOS_INTITULE"

                        End Select

                    Case 9
                        NewColumn.DataType = System.Type.GetType("System.DateTime")
                        NewColumn.DefaultValue = DBNull.Value

                        Select Case indice
                            Case 9
                                NewColumn.ColumnName = "RECT_DATE"
                        End Select

                    Case 10
                        NewColumn.DataType = System.Type.GetType("System.Double")

                        Select Case indice
                            Case 10
                                NewColumn.ColumnName = "RECT_MONTANT_TOTAL"

                        End Select
                End Select

                ' The bound 14 must match the last Case index, DOS_INTITULE.
                TableEnTeteFichierDeRemise.Columns.Add(NewColumn)

                indice = indice + 1

            Loop While indice <= 14

            ' =================================================================
            ' Detail
            ' =================================================================
            indice = 0

            ' ID_REMISE
            ' CT_RS
            ' NOM_OPERANT_BIS
            ' CT_IBAN
            ' CT_BQE_BIC
            ' CT_ECO
            ' CT_REF_ID
            ' CT_RI
            ' RECT_DATE
            ' CT_MONTANT
            ' BENEF_CODE
            ' ULTIMATE_CREDITOR

            Do
                ' Detail layout: 0 Int32, 1 to 7 and 10 to 11 String, 8 DateTime, 9 Double, twelve
                ' columns in all.
                NewColumn = New DataColumn

                Select Case indice
                    Case 0
                        NewColumn.DataType = System.Type.GetType("System.Int32")

                        Select Case indice
                            Case 0
                                NewColumn.ColumnName = "ID_REMISE"

                        End Select

                    Case 1 To 7, 10 To 11
                        NewColumn.DefaultValue = ""
                        NewColumn.DataType = System.Type.GetType("System.String")


                        Select Case indice
                            Case 1
                                NewColumn.ColumnName = "CT_RS"
                            Case 2
                                NewColumn.ColumnName = "NOM_OPERANT_BIS"
                            Case 3
                                NewColumn.ColumnName = "CT_IBAN"
                            Case 4
                                NewColumn.ColumnName = "CT_BQE_BIC"
                            Case 5
                                NewColumn.ColumnName = "CT_ECO"
                            Case 6
                                NewColumn.ColumnName = "CT_REF_ID"
                            Case 7
                                NewColumn.ColumnName = "CT_RI"

                            Case 10
                                NewColumn.ColumnName = "BENEF_CODE"

                            Case 11
                                NewColumn.ColumnName = "ULTIMATE_CREDITOR"


                        End Select

                    Case 8
                        NewColumn.DataType = System.Type.GetType("System.DateTime")
                        NewColumn.DefaultValue = DBNull.Value


                        Select Case indice

                            Case 8
                                NewColumn.ColumnName = "RECT_DATE"

                        End Select
                    Case 9
                        NewColumn.DataType = System.Type.GetType("System.Double")

                        Select Case indice

                            Case 9
                                NewColumn.ColumnName = "CT_MONTANT"
                        End Select

                End Select

                TableDetailEdition.Columns.Add(NewColumn)

                indice = indice + 1

            Loop While indice <= 11

            ' =================================================================
            ' Remplissage des lignes
            ' =================================================================
            ' Recuperer les lignes PII/CTTI du fichier selectionne

            Dim rowsFichierDeRemise() As DataRow
            Dim rowFichierDeRemise As DataRow

            ' Lignes d'en-tete
            Dim NewRowEnTete As DataRow

            Dim strCodeEnregistrement As String
            Dim IDRemise As Integer

            ' Lignes de details
            Dim NewRowDetail As DataRow

            ' Same filter escaping and descending code order as the SDD variant: "PII" sorts after
            ' "CTTI", so each header comes first within its ID_REMISE.
            rowsFichierDeRemise = TableDetailFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER='" & Replace(strNomFichierPP, "'", "''") & "'", "CHEMIN_COMPLET_FICHIER ASC, ID_REMISE ASC, CODE_ENREGISTREMENT DESC")

            ' Parcours du fichier
            IDRemise = 0
            NewRowEnTete = Nothing
            NewRowDetail = Nothing

            For Each rowFichierDeRemise In rowsFichierDeRemise
                strCodeEnregistrement = DirectCast(rowFichierDeRemise.Item("CODE_ENREGISTREMENT"), String)

                Select Case strCodeEnregistrement

                    ' A "PII" record opens a new credit-transfer remittance numbered by the local
                    ' counter.
                    Case "PII"
                        ' En-tete
                        NewRowEnTete = TableEnTeteFichierDeRemise.NewRow

                        IDRemise = IDRemise + 1
                        NewRowEnTete.Item("ID_REMISE") = IDRemise
                        NewRowEnTete.Item("SOC_NOM") = DirectCast(rowFichierDeRemise.Item("RAISON_SOCIALE"), String)
                        NewRowEnTete.Item("DOS_IBAN") = DirectCast(rowFichierDeRemise.Item("DOS_IBAN"), String)
                        NewRowEnTete.Item("DOS_AGENCE") = DirectCast(rowFichierDeRemise.Item("DOS_AGENCE"), String)
                        NewRowEnTete.Item("CONTACT") = Nothing
                        NewRowEnTete.Item("CTC_TEL") = Nothing
                        NewRowEnTete.Item("CTC_FAX") = Nothing
                        ' REF_REMISE and DOS_INTITULE go through TurboDLL.General.TransformeCStr
                        ' rather than a direct cast, unlike most other text fields here.
                        NewRowEnTete.Item("RECT_REF_ID") = TurboDLL.General.TransformeCStr(rowFichierDeRemise.Item("REF_REMISE"), False, True)
                        NewRowEnTete.Item("RECT_NOMBRE_TOTAL") = DirectCast(rowFichierDeRemise.Item("NB_OPERATIONS"), Integer)
                        NewRowEnTete.Item("RECT_MONTANT_TOTAL") = CDec(DirectCast(rowFichierDeRemise.Item("MONTANT_TOTAL_REMISE"), Double))
                        ' Unlike the SDD variant, DATE_REMISE is cast directly, so a DBNull date
                        ' throws and the function returns Nothing.
                        NewRowEnTete.Item("RECT_DATE") = DirectCast(rowFichierDeRemise.Item("DATE_REMISE"), DateTime)
                        ' These three optional fields become "" when the source is DBNull;
                        ' otherwise they must already be strings.
                        NewRowEnTete.Item("ULTIMATE_DEBTOR") = If(IsDBNull(rowFichierDeRemise.Item("RAISON_SOCIALE_BIS")), "", DirectCast(rowFichierDeRemise.Item("RAISON_SOCIALE_BIS"), String))
                        NewRowEnTete.Item("CATEGORY_PURPOSE") = If(IsDBNull(rowFichierDeRemise.Item("CATEGORY_PURPOSE")), "", DirectCast(rowFichierDeRemise.Item("CATEGORY_PURPOSE"), String))
                        NewRowEnTete.Item("HIGH_PRIORITY") = If(IsDBNull(rowFichierDeRemise.Item("HIGH_PRIORITY")), "", DirectCast(rowFichierDeRemise.Item("HIGH_PRIORITY"), String))
                        NewRowEnTete.Item("DOS_INTITULE") = TurboDLL.General.TransformeCStr(rowFichierDeRemise.Item("DOS_INTITULE"), False, True)

                        TableEnTeteFichierDeRemise.Rows.Add(NewRowEnTete)

                    ' A "CTTI" record is one transfer of the current remittance, numbered with the
                    ' latest header's counter.
                    Case "CTTI"

                        ' Detail
                        NewRowDetail = TableDetailEdition.NewRow

                        NewRowDetail.Item("ID_REMISE") = IDRemise
                        ' DOM_BANCAIRE_OPERANT is cast with no null check, so a DBNull there ends
                        ' in the Catch.
                        NewRowDetail.Item("CT_BQE_BIC") = DirectCast(rowFichierDeRemise.Item("DOM_BANCAIRE_OPERANT"), String)
                        ' IIf evaluates both branches before choosing one; that is harmless here
                        ' because both only read the same field.
                        NewRowDetail.Item("CT_RS") = DirectCast(IIf(IsDBNull(rowFichierDeRemise.Item("NOM_OPERANT")), "", rowFichierDeRemise.Item("NOM_OPERANT")), String)
                        NewRowDetail.Item("BENEF_CODE") = "-"

                        ' NOM_OPERANT_BIS fills two columns, this one and ULTIMATE_CREDITOR below,
                        ' and both map DBNull to "".
                        If rowFichierDeRemise.Item("NOM_OPERANT_BIS") Is DBNull.Value Then
                            NewRowDetail.Item("NOM_OPERANT_BIS") = ""
                        Else
                            NewRowDetail.Item("NOM_OPERANT_BIS") = DirectCast(rowFichierDeRemise.Item("NOM_OPERANT_BIS"), String)
                        End If

                        NewRowDetail.Item("CT_IBAN") = DirectCast(rowFichierDeRemise.Item("IBAN_OPERANT"), String)
                        NewRowDetail.Item("CT_REF_ID") = DirectCast(rowFichierDeRemise.Item("REF_OPERATION"), String)
                        NewRowDetail.Item("CT_MONTANT") = DirectCast(rowFichierDeRemise.Item("MONTANT_OPERATION"), Double)

                        NewRowDetail.Item("CT_RI") = DirectCast(rowFichierDeRemise.Item("VIR_MOTIF1"), String)

                        ' CODE_ECO becomes "" when TurboDLL.General.IsEmpty reports it empty, so a
                        ' missing economic code does not throw.
                        NewRowDetail.Item("CT_ECO") = If(TurboDLL.General.IsEmpty(rowFichierDeRemise.Item("CODE_ECO"), True), "", DirectCast(rowFichierDeRemise.Item("CODE_ECO"), String))
                        NewRowDetail.Item("ULTIMATE_CREDITOR") = If(IsDBNull(rowFichierDeRemise.Item("NOM_OPERANT_BIS")), "", DirectCast(rowFichierDeRemise.Item("NOM_OPERANT_BIS"), String))
                        ' The header date is copied only when a header exists; otherwise RECT_DATE
                        ' keeps its DBNull default, so a transfer read before any "PII" does not
                        ' throw here.
                        If NewRowEnTete IsNot Nothing Then NewRowDetail.Item("RECT_DATE") = NewRowEnTete.Item("RECT_DATE")

                        TableDetailEdition.Rows.Add(NewRowDetail)

                End Select

            Next

            ' Sortie
            Transmission_PivotTableFichierDeRemisePourEditionDevExpress_SCT = DSImpression

        Catch ex As Exception
            ' Returning Nothing is the only failure signal; the exception itself is not passed on.
            Transmission_PivotTableFichierDeRemisePourEditionDevExpress_SCT = Nothing
        End Try
    End Function


End Module

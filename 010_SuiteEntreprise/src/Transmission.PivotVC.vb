' Turns the records of one remittance file, held in the shared TableDetailFichierDeRemise table,
' into a DataSet named Impression with an EnTete header table and a Detail line table for
' printing. Both functions resolve the file path the same way, build the same two schemas, then
' walk the file's records in a sort order chosen so that the record creating a header row comes
' before the records that complete it or attach lines to it. Header and line rows are linked only
' through a running ID_REMISE counter, not through the source identifier. The first function then
' regroups the lines by due date under new headers; the Edifact variant keeps one header per
' remittance. Any exception is traced and Nothing is returned, so callers must handle a Nothing
' result.
Imports Microsoft.Win32.TaskScheduler
Imports TurboDLL.General

Partial Module Transmission

#Region "Edition Ordres"

    ''' <summary>
    ''' Builds the print DataSet for a file whose header record is code 08 and trailer code 03, then
    ''' rebuilds it so that each distinct due date gets its own header with a line count and a total
    ''' computed from its lines.
    ''' </summary>
    Function Transmission_PivotTableFichierDeRemisePourEditionDevExpress_VC(Optional strFichier As String = "") As DataSet

        Try

            Dim strCheminFichier As String = Nothing
            ' A blank argument means the file currently selected through
            ' TransmissionRecupererFichierDeRemiseSelectionne is used; a Nothing argument makes
            ' Trim throw, which ends in the Catch and returns Nothing.
            If strFichier.Trim = "" Then
                strCheminFichier = TransmissionRecupererFichierDeRemiseSelectionne(False)
            Else
                strCheminFichier = strFichier
            End If

            Dim col As DataColumn
            Dim intIndice As Integer = 0
            Dim tabTetes As New DataTable("EnTete")
            Dim tabDetails As New DataTable("Detail")

            Dim ds As New DataSet("Impression")
            ds.Tables.Add(tabTetes)
            ds.Tables.Add(tabDetails)

            ' Header schema, ten columns in index order: three Int32, six String and one Double.
            ' The String columns default to an empty string so text fields that are never filled
            ' print blank, while the numeric columns stay DBNull until a record sets them.
            intIndice = 0
            Do
                col = New DataColumn
                Select Case intIndice
                    Case 0, 1, 2
                        col.DataType = System.Type.GetType("System.Int32")
                        Select Case intIndice
                            Case 0
                                col.ColumnName = "ID_REMISE"
                            Case 1
                                col.ColumnName = "VIR_NOMBRE_TOTAL"
                            Case 2
                                col.ColumnName = "VIR_NBDECIMALES"
                        End Select

                    Case 3, 4, 5, 6, 7, 8
                        col.DefaultValue = ""
                        col.DataType = System.Type.GetType("System.String")
                        Select Case intIndice
                            Case 3
                                col.ColumnName = "RAISON_SOCIALE"
                            Case 4
                                col.ColumnName = "TYPE_REMISE"
                            Case 5
                                col.ColumnName = "REF_REMISE"
                            Case 6
                                col.ColumnName = "VIR_DEVISE"

                            Case 7
                                col.ColumnName = "DOS_AGENCE"
                            Case 8
                                col.ColumnName = "DOS_RIB"
                        End Select

                    Case 9
                        col.DataType = System.Type.GetType("System.Double")
                        Select Case intIndice
                            Case 9
                                col.ColumnName = "VIR_MONTANT_TOTAL"
                        End Select

                End Select
                tabTetes.Columns.Add(col)
                intIndice = intIndice + 1
            Loop While intIndice <= 9

            ' Detail schema, nine columns. DATE_ECHEANCE defaults to DBNull so an undated line
            ' stays null and is later grouped under the empty date.
            intIndice = 0
            Do
                col = New DataColumn
                Select Case intIndice
                    Case 0, 1
                        col.DataType = System.Type.GetType("System.Int32")
                        Select Case intIndice
                            Case 0
                                col.ColumnName = "ID_REMISE"
                            Case 1
                                col.ColumnName = "VIR_NBDECIMALES"
                        End Select

                    Case 2, 3, 4, 5, 6
                        col.DefaultValue = ""
                        col.DataType = System.Type.GetType("System.String")
                        Select Case intIndice
                            Case 2
                                col.ColumnName = "DOS_LIBELLE"
                            Case 3
                                col.ColumnName = "DOS_SIREN"
                            Case 4
                                col.ColumnName = "DOS_RIB"
                            Case 5
                                col.ColumnName = "VIR_DEVISE"
                            Case 6
                                col.ColumnName = "REF_OPERATION"
                        End Select

                    Case 7
                        col.DataType = System.Type.GetType("System.DateTime")
                        col.DefaultValue = DBNull.Value
                        Select Case intIndice
                            Case 7
                                col.ColumnName = "DATE_ECHEANCE"
                        End Select

                    Case 8
                        col.DataType = System.Type.GetType("System.Double")
                        Select Case intIndice
                            Case 8
                                col.ColumnName = "VIR_MONTANT"
                        End Select


                End Select
                tabDetails.Columns.Add(col)
                intIndice = intIndice + 1
            Loop While intIndice <= 8

            ' Single quotes in the path are doubled so the filter expression stays valid. The
            ' descending sort on CODE_ENREGISTREMENT puts a remittance's records in the order 08,
            ' 07, 06, 03: the 08 header row exists before anything refers to it, the 07 amounts
            ' are summed before the 06 lines that may need them, and the 03 record completes the
            ' header last.
            Dim rowsF() As DataRow = TableDetailFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER='" & strCheminFichier.Replace("'", "''") & "'", "CHEMIN_COMPLET_FICHIER ASC, ID_REMISE ASC, CODE_ENREGISTREMENT DESC")


            Dim intCalcRem As Integer = 0
            Dim rowTete As DataRow = Nothing
            Dim rowLigne As DataRow = Nothing
            Dim strRemise As String
            ' Running totals of code 07 amounts keyed by ID_LOT_OPERATION; the table is never
            ' cleared, so a lot key seen in one remittance stays visible to later ones in the same
            ' file.
            Dim lotsund As New Hashtable()
            Dim strCodeEnreg As String
            ' Sum of every code 07 amount in the file, each rounded to two decimals, used only to
            ' fill a zero first-header total after the loop.
            Dim ht_montant_d As Double = 0.0
            For Each row As DataRow In rowsF
                strCodeEnreg = DirectCast(row("CODE_ENREGISTREMENT"), String)
                Select Case strCodeEnreg
                    Case "08" ' filtre les lignes d'entete des remises

                        rowTete = tabTetes.NewRow
                        ' The header number is a counter starting at 1 in file order, so the first
                        ' header is 1 and the second 2 whatever ID_REMISE the source rows carry.
                        intCalcRem = intCalcRem + 1

                        rowTete("ID_REMISE") = intCalcRem
                        ' The source total is held in hundredths, so 123450 becomes 1234.5.
                        rowTete("VIR_MONTANT_TOTAL") = DirectCast(row("MONTANT_TOTAL_REMISE"), Double) / 100

                        rowTete("RAISON_SOCIALE") = row("RAISON_SOCIALE").ToString
                        ' On this path the header's DOS_RIB column receives the IBAN field.
                        rowTete("DOS_RIB") = row("DOS_IBAN").ToString

                        tabTetes.Rows.Add(rowTete)

                    Case "06" ' filtre les lignes de details des remises

                        rowLigne = tabDetails.NewRow

                        ' A line belongs to the most recent 08 header; lines met before any header
                        ' get 0.
                        rowLigne("ID_REMISE") = intCalcRem
                        rowLigne("VIR_NBDECIMALES") = DirectCast(row("VIR_NBDECIMALES"), Integer)

                        ' When a line's amount is zero and its lot has code 07 totals, the lot
                        ' total is written back into the source row itself, so
                        ' TableDetailFichierDeRemise is changed as well as the printed line.
                        strRemise = row("ID_LOT_OPERATION")
                        If lotsund.ContainsKey(strRemise) Then
                            If CDbl(row("MONTANT_OPERATION")) = 0 Then
                                row("MONTANT_OPERATION") = lotsund.Item(strRemise)
                            End If
                        End If

                        rowLigne("VIR_MONTANT") = DirectCast(row("MONTANT_OPERATION"), Double)
                        ' A null due date is copied as DBNull so the line later falls into the
                        ' undated group.
                        If row("DATE_ECHEANCE") Is DBNull.Value Then
                            rowLigne("DATE_ECHEANCE") = DBNull.Value
                        Else
                            rowLigne("DATE_ECHEANCE") = DirectCast(row("DATE_ECHEANCE"), Date)
                        End If


                        rowLigne("DOS_LIBELLE") = row("LIBELLE_OPERATION").ToString
                        rowLigne("REF_OPERATION") = row("REF_OPERATION").ToString
                        rowLigne("DOS_RIB") = row("RIB_OPERANT").ToString
                        rowLigne("DOS_SIREN") = row("SIREN_OPERANT").ToString
                        rowLigne("VIR_DEVISE") = row("VIR_DEVISE").ToString

                        tabDetails.Rows.Add(rowLigne)
                    Case "03"
                        ' Code 03 completes the last header row added; if no 08 record came first,
                        ' the index -1 throws and the whole function returns Nothing.
                        tabTetes.Rows(tabTetes.Rows.Count - 1)("VIR_NBDECIMALES") = DirectCast(row("VIR_NBDECIMALES"), Integer)
                        tabTetes.Rows(tabTetes.Rows.Count - 1)("VIR_DEVISE") = row("VIR_DEVISE").ToString
                        tabTetes.Rows(tabTetes.Rows.Count - 1)("DOS_AGENCE") = row("DOS_AGENCE").ToString
                        tabTetes.Rows(tabTetes.Rows.Count - 1)("VIR_NOMBRE_TOTAL") = DirectCast(row("NB_OPERATIONS"), Integer)
                        tabTetes.Rows(tabTetes.Rows.Count - 1)("TYPE_REMISE") = row("TYPE_REMISE").ToString
                        tabTetes.Rows(tabTetes.Rows.Count - 1)("REF_REMISE") = row("REF_REMISE").ToString


                    Case "07" ' undéclaré
                        strRemise = row("ID_LOT_OPERATION")
                        ' The amount is parsed from its text form, so the value must match the
                        ' current culture's number format or the parse throws.
                        Dim montantOpUnd As Double = Double.Parse(row("MONTANT_OPERATION"))
                        Dim montantExisting As Double = If(lotsund.ContainsKey(strRemise), lotsund.Item(strRemise), CDec(0))
                        ' Amounts are added per lot and rounded to two decimals; 07 records of
                        ' 12.5 and 7.25 on the same lot leave 19.75 in the table.
                        Dim montantExistingAndNew As Double = Math.Round(montantOpUnd + montantExisting, 2)
                        If lotsund.ContainsKey(strRemise) Then
                            lotsund.Item(strRemise) = montantExistingAndNew
                        Else
                            lotsund.Add(strRemise, montantExistingAndNew)
                        End If
                        ht_montant_d = ht_montant_d + Math.Round(montantOpUnd, 2)

                End Select
            Next row
            ' Only the first header is corrected, and only when its own total is exactly zero and
            ' at least one code 07 amount was non-zero; for the 12.5 and 7.25 example it becomes
            ' 19.75.
            If ht_montant_d <> 0 AndAlso tabTetes.Rows.Count > 0 AndAlso CDbl(tabTetes.Rows(0)("VIR_MONTANT_TOTAL")) = 0 Then
                tabTetes.Rows(0)("VIR_MONTANT_TOTAL") = Math.Round(ht_montant_d, 2)
            End If

            ' The dates are kept in order of first appearance, which sets the order of the
            ' regrouped headers. Details without a due date are grouped under an empty date.
            Dim dates As New List(Of Date?)
            For Each row As DataRow In tabDetails.Rows
                ' DBNull maps to an empty Date? so that undated lines share one entry in the list.
                Dim dEch As Date? = If(row("DATE_ECHEANCE") Is DBNull.Value, CType(Nothing, Date?), CDate(row("DATE_ECHEANCE")))
                If Not dates.Contains(dEch) Then
                    dates.Add(dEch)
                End If
            Next


            ' Starts at -1 so the first regrouped header is numbered 0, the next 1, in the order
            ' of the dates list.
            Dim idd As Integer = -1
            Dim montant As Double = 0

            ' Clone copies names and column schemas without rows, so the new tables keep the names
            ' EnTete and Detail and the same defaults.
            Dim tabTetesVA As DataTable = tabTetes.Clone()
            Dim tabLignesVA As DataTable = tabDetails.Clone()

            For Each d As Date? In dates
                idd = idd + 1

                ' A dated group is selected with an equality filter on the text returned by
                ' FormaterDate; an undated group uses IS NULL.
                Dim drLignes() As DataRow = tabDetails.Select(If(d.HasValue, "DATE_ECHEANCE = " & FormaterDate(d.Value, False), "DATE_ECHEANCE IS NULL"))

                Dim rowTeteVa As DataRow = tabTetesVA.NewRow()
                ' Every regrouped header copies its text fields from the first original header, so
                ' it throws when lines exist but no 08 header was read, and the identity of any
                ' later remittance in the file is not carried over.
                Dim rowTeteRef As DataRow = tabTetes.Rows(0)

                rowTeteVa("ID_REMISE") = idd
                rowTeteVa("RAISON_SOCIALE") = rowTeteRef("RAISON_SOCIALE")
                rowTeteVa("DOS_RIB") = rowTeteRef("DOS_RIB")
                rowTeteVa("VIR_NBDECIMALES") = rowTeteRef("VIR_NBDECIMALES")
                rowTeteVa("VIR_DEVISE") = rowTeteRef("VIR_DEVISE")
                rowTeteVa("DOS_AGENCE") = rowTeteRef("DOS_AGENCE")
                rowTeteVa("TYPE_REMISE") = rowTeteRef("TYPE_REMISE")
                rowTeteVa("REF_REMISE") = rowTeteRef("REF_REMISE")
                ' Count and total start at zero and are built only from the lines of this date;
                ' the totals read from the file are not copied.
                rowTeteVa("VIR_NOMBRE_TOTAL") = 0
                rowTeteVa("VIR_MONTANT_TOTAL") = 0

                Dim rowLigneRef As DataRow = tabDetails.Rows(0)


                For Each oRow As DataRow In drLignes

                    Dim rowLigneVa As DataRow = tabLignesVA.NewRow

                    rowLigneVa("ID_REMISE") = idd
                    rowLigneVa("VIR_NBDECIMALES") = oRow("VIR_NBDECIMALES")
                    rowLigneVa("VIR_MONTANT") = oRow("VIR_MONTANT")
                    rowLigneVa("DATE_ECHEANCE") = oRow("DATE_ECHEANCE")
                    rowLigneVa("DOS_LIBELLE") = oRow("DOS_LIBELLE")
                    rowLigneVa("REF_OPERATION") = oRow("REF_OPERATION")
                    rowLigneVa("DOS_RIB") = oRow("DOS_RIB")
                    rowLigneVa("DOS_SIREN") = oRow("DOS_SIREN")
                    rowLigneVa("VIR_DEVISE") = oRow("VIR_DEVISE")

                    ' Lines dated on one day with amounts 100 and 50 give that header a count of 2
                    ' and a total of 150, and a single undated line of 20 gives the undated header
                    ' 1 and 20.
                    rowTeteVa("VIR_NOMBRE_TOTAL") = Integer.Parse(rowTeteVa("VIR_NOMBRE_TOTAL")) + 1
                    rowTeteVa("VIR_MONTANT_TOTAL") = Double.Parse(rowTeteVa("VIR_MONTANT_TOTAL")) + Double.Parse(oRow("VIR_MONTANT"))

                    tabLignesVA.Rows.Add(rowLigneVa)
                Next oRow

                tabTetesVA.Rows.Add(rowTeteVa)
            Next d

            ' The originals are removed before the clones are added because a DataSet cannot hold
            ' two tables with the same name.
            ds.Tables.Remove(tabTetes)
            ds.Tables.Remove(tabDetails)
            ds.Tables.Add(tabTetesVA)
            ds.Tables.Add(tabLignesVA)

            Return ds

        Catch ex As Exception
            ' The error is written to the trace listeners, and the caller only sees Nothing.
            System.Diagnostics.Trace.TraceError(ex.ToString())
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Builds the print DataSet for a file whose header record is code 03 and trailer code 08,
    ''' keeping one header per remittance and no regrouping by date.
    ''' </summary>
    Function Transmission_PivotTableFichierDeRemisePourEditionDevExpress_VC_Edifact(Optional strFichier As String = "") As DataSet

        Try

            Dim strCheminFichier As String = Nothing
            ' Same path resolution as the first function: a blank argument selects the current
            ' file, and Nothing throws into the Catch.
            If strFichier.Trim = "" Then
                strCheminFichier = TransmissionRecupererFichierDeRemiseSelectionne(False)
            Else
                strCheminFichier = strFichier
            End If

            Dim col As DataColumn
            Dim intIndice As Integer = 0
            Dim tabTetes As New DataTable("EnTete")
            Dim tabDetails As New DataTable("Detail")

            Dim ds As New DataSet("Impression")
            ds.Tables.Add(tabTetes)
            ds.Tables.Add(tabDetails)

            ' Same header schema as the first function, so both functions return tables with the
            ' same shape.
            intIndice = 0
            Do
                col = New DataColumn
                Select Case intIndice
                    Case 0, 1, 2
                        col.DataType = System.Type.GetType("System.Int32")
                        Select Case intIndice
                            Case 0
                                col.ColumnName = "ID_REMISE"
                            Case 1
                                col.ColumnName = "VIR_NOMBRE_TOTAL"
                            Case 2
                                col.ColumnName = "VIR_NBDECIMALES"
                        End Select

                    Case 3, 4, 5, 6, 7, 8
                        col.DefaultValue = ""
                        col.DataType = System.Type.GetType("System.String")
                        Select Case intIndice
                            Case 3
                                col.ColumnName = "RAISON_SOCIALE"
                            Case 4
                                col.ColumnName = "TYPE_REMISE"
                            Case 5
                                col.ColumnName = "REF_REMISE"
                            Case 6
                                col.ColumnName = "VIR_DEVISE"

                            Case 7
                                col.ColumnName = "DOS_AGENCE"
                            Case 8
                                col.ColumnName = "DOS_RIB"
                        End Select

                    Case 9
                        col.DataType = System.Type.GetType("System.Double")
                        Select Case intIndice
                            Case 9
                                col.ColumnName = "VIR_MONTANT_TOTAL"
                        End Select

                End Select
                tabTetes.Columns.Add(col)
                intIndice = intIndice + 1
            Loop While intIndice <= 9

            ' Same detail schema, with DATE_ECHEANCE defaulting to DBNull.
            intIndice = 0
            Do
                col = New DataColumn
                Select Case intIndice
                    Case 0, 1
                        col.DataType = System.Type.GetType("System.Int32")
                        Select Case intIndice
                            Case 0
                                col.ColumnName = "ID_REMISE"
                            Case 1
                                col.ColumnName = "VIR_NBDECIMALES"
                        End Select

                    Case 2, 3, 4, 5, 6
                        col.DefaultValue = ""
                        col.DataType = System.Type.GetType("System.String")
                        Select Case intIndice
                            Case 2
                                col.ColumnName = "DOS_LIBELLE"
                            Case 3
                                col.ColumnName = "DOS_SIREN"
                            Case 4
                                col.ColumnName = "DOS_RIB"
                            Case 5
                                col.ColumnName = "VIR_DEVISE"
                            Case 6
                                col.ColumnName = "REF_OPERATION"
                        End Select

                    Case 7
                        col.DataType = System.Type.GetType("System.DateTime")
                        col.DefaultValue = DBNull.Value
                        Select Case intIndice
                            Case 7
                                col.ColumnName = "DATE_ECHEANCE"
                        End Select

                    Case 8
                        col.DataType = System.Type.GetType("System.Double")
                        Select Case intIndice
                            Case 8
                                col.ColumnName = "VIR_MONTANT"
                        End Select


                End Select
                tabDetails.Columns.Add(col)
                intIndice = intIndice + 1
            Loop While intIndice <= 8

            ' Here the sort on CODE_ENREGISTREMENT is ascending, giving 03, 06, 08 within a
            ' remittance: the 03 header row is created first, its lines follow, and the 08 record
            ' completes it.
            Dim rowsF() As DataRow = TableDetailFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER='" & strCheminFichier.Replace("'", "''") & "'", "CHEMIN_COMPLET_FICHIER ASC, ID_REMISE ASC, CODE_ENREGISTREMENT ASC")

            Dim idRemise As Integer = 0
            Dim rowEnTetePDA As DataRow = Nothing, rowDetailPDA As DataRow = Nothing
            For Each row As DataRow In rowsF

                Select Case DirectCast(row("CODE_ENREGISTREMENT"), String)
                    Case "03" ' filtre les lignes d'entete des remises
                        rowEnTetePDA = tabTetes.NewRow
                        ' Headers are numbered from 1 in file order; lines take the number of the
                        ' latest header, or 0 if none came first.
                        idRemise = idRemise + 1

                        rowEnTetePDA("ID_REMISE") = idRemise
                        ' The total goes through TransformeCDbl as it stands, with no division by
                        ' 100 as on the other path.
                        rowEnTetePDA("VIR_MONTANT_TOTAL") = TransformeCDbl(row("MONTANT_TOTAL_REMISE"), Nothing)

                        rowEnTetePDA("RAISON_SOCIALE") = TransformeCStr(row("RAISON_SOCIALE"), False, True)
                        ' The header's DOS_RIB is the four account fields joined with no
                        ' separator.
                        rowEnTetePDA("DOS_RIB") = TransformeCStr(row("DOS_CB"), False, True) &
                                                  TransformeCStr(row("DOS_CG"), False, True) &
                                                  TransformeCStr(row("DOS_COMPTE"), False, True) &
                                                  TransformeCStr(row("DOS_CLERIB"), False, True)


                        tabTetes.Rows.Add(rowEnTetePDA)

                    Case "06" ' filtre les lignes de details des remises

                        rowDetailPDA = tabDetails.NewRow

                        rowDetailPDA("ID_REMISE") = idRemise
                        ' The decimal count is fixed at 2 for every line and, through the 08
                        ' record, for every header.
                        rowDetailPDA("VIR_NBDECIMALES") = 2
                        rowDetailPDA("VIR_MONTANT") = TransformeCDbl(row("MONTANT_OPERATION"), Nothing)
                        If row("DATE_ECHEANCE") Is DBNull.Value Then
                            rowDetailPDA("DATE_ECHEANCE") = DBNull.Value
                        Else
                            rowDetailPDA("DATE_ECHEANCE") = DirectCast(row("DATE_ECHEANCE"), Date)
                        End If

                        rowDetailPDA("DOS_LIBELLE") = TransformeCStr(row("LIBELLE_OPERATION"), False, True)
                        rowDetailPDA("REF_OPERATION") = TransformeCStr(row("REF_OPERATION"), False, True)
                        rowDetailPDA("DOS_RIB") = TransformeCStr(row("RIB_OPERANT"), False, True)
                        rowDetailPDA("DOS_SIREN") = TransformeCStr(row("SIREN_OPERANT"), False, True)
                        ' The currency of a line is read from DOS_DEVISE, not from VIR_DEVISE.
                        rowDetailPDA("VIR_DEVISE") = TransformeCStr(row("DOS_DEVISE"), False, True)


                        tabDetails.Rows.Add(rowDetailPDA)
                    Case "08"
                        ' Code 08 writes into the last header row added; with no prior 03 record
                        ' the index -1 throws and the function returns Nothing.
                        tabTetes.Rows(tabTetes.Rows.Count - 1)("VIR_NBDECIMALES") = 2
                        tabTetes.Rows(tabTetes.Rows.Count - 1)("VIR_DEVISE") = TransformeCStr(row("DOS_DEVISE"), False, True)
                        tabTetes.Rows(tabTetes.Rows.Count - 1)("DOS_AGENCE") = TransformeCStr(row("DOS_AGENCE"), False, True)
                        tabTetes.Rows(tabTetes.Rows.Count - 1)("VIR_NOMBRE_TOTAL") = TransformeCInt(row("NB_OPERATIONS"), CDec(0))
                        tabTetes.Rows(tabTetes.Rows.Count - 1)("TYPE_REMISE") = TransformeCStr(row("TYPE_REMISE"), False, True)
                        tabTetes.Rows(tabTetes.Rows.Count - 1)("REF_REMISE") = TransformeCStr(row("REF_REMISE"), False, True)

                End Select
            Next row

            ' The tables are returned as built, one header per 03 record, with totals and counts
            ' read from the file rather than recomputed from the lines.
            Return ds

        Catch ex As Exception
            ' As in the first function, the error goes to the trace listeners and the caller
            ' receives Nothing.
            System.Diagnostics.Trace.TraceError(ex.ToString())
            Return Nothing
        End Try

    End Function

#End Region

End Module

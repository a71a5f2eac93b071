' Builds print data sets for three kinds of remittance file, in the VIR, VMO and TLMC layouts,
' from the module-level table TableDetailFichierDeRemise. Each function builds a DataSet named
' "Impression" with an "EnTete" table (one row per remittance) and a "Detail" table (one row per
' operation or cheque). It then selects every record of one file path, sorted so that each
' remittance's "08" record comes first, its "06" or "04" lines follow, and its "03" record comes
' last. A running counter links each detail row to the header row created just before it through
' ID_REMISE. Any exception is traced and the function returns Nothing.
Imports System.IO
Imports System.Xml.Serialization
Imports Proxy.Fonctions
Imports TurboDll.Fonctions
Imports SuiteEntreprise.UserFiles
Imports SuiteEntreprise.Outils.Hash
Imports DevExpress.Spreadsheet
Imports System.Data.OleDb
Imports ADODB
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports TurboDll
Imports System.Linq
Imports System.Data.Entity
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports Org.BouncyCastle.Crypto.Generators
Imports EbicsSecurityClientNet
Imports EbicsSecurityClientNet.Ebics.Protocol.High
Imports EbicsSecurityClientNet.Ebics.Client
Imports EbicsSecurityClientNet.Ebics.Protocol
Imports EbicsSecurityClientNet.Ebics

Partial Module Transmission

#Region "Extraction devexpress des fichiers de remises formatés VIR XMO,VMO et TLMC pour édition"

    ''' <summary>
    ''' Extraction devexpress des fichiers de remises formatés VIR pour édition 
    ''' </summary>
    ''' <returns>Un dataset d'impression devexpress</returns>
    ''' <remarks></remarks>
    Public Function Transmission_PivotTableFichierDeRemisePourEditionDevExpress_VIR(Optional ByVal strFichier As String = "") As DataSet

        ' Any exception is traced and the caller gets Nothing instead of a partial data set.
        ' This covers a missing source column, a DBNull count or amount, and
        ' TableDetailFichierDeRemise being Nothing. A file with no matching records still yields a
        ' data set with two empty tables.
        Try
            ' Holds the full path used to filter TableDetailFichierDeRemise; it must match
            ' CHEMIN_COMPLET_FICHIER exactly.
            Dim strCheminCompletFichierDeRemise As String = Nothing
            'Fichier unique en param si le paramètre est spécifié sinon fichier selectionnné
            If strFichier.Trim = "" Then
                ' A blank or whitespace-only argument, which is also the default, falls back to
                ' the file currently selected.
                strCheminCompletFichierDeRemise = TransmissionRecupererFichierDeRemiseSelectionne(False)
            Else
                ' The trimmed value is only used for the test; the path is kept as given, so
                ' leading or trailing spaces stay part of the filter.
                strCheminCompletFichierDeRemise = strFichier
            End If

            ' Shared loop counter, reused for both column-building loops below.
            Dim i As Integer = 0

            '' Data Table EnTete:
            Dim tableEntete As New DataTable("EnTete")
            ' Holds one row per "06" record, each tied to its header row by ID_REMISE.
            Dim tableDetail As New DataTable("Detail")

            ' The tables are added to the data set before they have columns; column order and
            ' names below define what a report bound to "EnTete" and "Detail" can read.
            Dim datasetImpression As New DataSet("Impression")
            datasetImpression.Tables.Add(tableEntete)
            datasetImpression.Tables.Add(tableDetail)
            ' Creation des colonnes de la table EnTete

            ' Creation des colonnes
            '00           N°client donneur d’ordre.
            '01           Nom de la société donneur d’ordre.
            '02           Domiciliation (RIB).
            '03           Nom du point
            '04           Type de remise : M = montant / P = pointage.
            '05           Nombre total de virements.
            '06           Montant total des virements.
            Dim colone As DataColumn
            ' Builds 10 header columns; the index range picks the column type, and the inner
            ' Select picks the name.
            For i = 0 To 9
                colone = New DataColumn
                Select Case i
                    Case 0 To 1
                        ' Integer columns get no default, so they stay DBNull until a record sets
                        ' them.
                        colone.DataType = System.Type.GetType("System.Int32")
                        Select Case i
                            Case 0
                                colone.ColumnName = "ID_REMISE"
                            Case 1
                                colone.ColumnName = "VIR_NOMBRE_TOTAL"
                        End Select


                    Case 2 To 7
                        ' String columns default to "", so a column no record fills (REF_REMISE
                        ' before any "03" record) reads as empty text rather than DBNull.
                        colone.DefaultValue = ""
                        colone.DataType = System.Type.GetType("System.String")
                        Select Case i
                            Case 2
                                colone.ColumnName = "CTC_NUM_EMETTEUR"
                            Case 3
                                colone.ColumnName = "SOC_NOM"
                            Case 4
                                colone.ColumnName = "DOS_RIB"
                            Case 5
                                colone.ColumnName = "DOS_AGENCE"
                            Case 6
                                colone.ColumnName = "TYPE_REMISE"
                            Case 7
                                colone.ColumnName = "REF_REMISE"
                        End Select
                    Case 8
                        colone.DataType = System.Type.GetType("System.DateTime")
                        ' The date stays DBNull when the source record has no date.
                        colone.DefaultValue = System.DBNull.Value
                        Select Case i
                            Case 8
                                colone.ColumnName = "DATE_REMISE"
                        End Select
                    Case 9
                        ' The total amount has no default and is always written by the "08"
                        ' branch.
                        colone.DataType = System.Type.GetType("System.Double")
                        Select Case i
                            Case 9
                                colone.ColumnName = "VIR_MONTANT_TOTAL"
                        End Select
                End Select
                ' Columns are added in index order, 0 to 9.
                tableEntete.Columns.Add(colone)
            Next


            ' Creation des colonnes de la table Detail

            '                            ID Numeric,
            '                            SIG_DE_L_ENREG Text,
            '                            TYPE_ENREG Text,
            '                            CODE_BANQUE Text,
            '                            CODE_GUICHET Text,
            '                            COMPTE Text,
            '                            CLE_RIB Text, 10
            '                            CODE_DEVISE Text,
            '                            DATE_EXECUTION,   
            '                            COMPTE_ENTREPRISE Text,
            '                            NOM_DE_L_ENTREPRISE Text,
            '                            CODE_BANQUE_BENEFICIAIRE Text, 20
            '                            CODE_GUICHET_BENEFICIAIRE Text,
            '                            COMPTE_DU_BENEFICIAIRE Text,20
            '                            CLE_RIB_1 Text, 5
            '                            MONTANT,
            '                            REFERENCE_UNIQUE Text,
            '                            ZONE_LIBRE Text,
            '                            CLE_IBAN_DE_PAYS Text,
            '                            CODE_OPERATION Text,
            '                            CLE_RIB_2 Text,
            '                            TYPE_PERSONNE Text,
            '                            ZONES_RESERVEES Text,
            '                            EDI Text
            '00 Code Banque du membre ordonnateur
            '01 N° compte du membre ordonnateur
            '02 Code devise
            '03 Date d'exécution
            '04 Nom du membre ordonnateur
            '05 RUM
            '06 Code banque du membre bénéficiaire
            '07 Code guichet du membre bénéficiaire
            '08 Compte du membre bénéficiaire
            '09 Clé RIB (compte bénéficiaire)
            '10 Montant de l'opération
            '11 Nom du membre bénéficiaire
            '12 Libellé de l'opération
            '13 Référence interne
            '14 Code emetteur
            '15 Date de création
            '16 Heure
            '17 Nom du point
            '18 Canal
            '19 CHAMP EDI DE LA REMISE VIR N
            '20 Contact
            '21 Tél
            '22 Fax 
            '23 Mode de validation
            '24 Compte validateur
            '25 Date validation
            '25 Nom validateur
            '26 Siret non utilise
            '27 Motif accept
            '28 Arch file 
            '29 Code EM
            '30 CLE EM
            '31 REFERENCE BDD comptes

            For i = 0 To 10
                ' Builds 11 detail columns; index 10 is a string column placed after the Double at
                ' index 9.
                colone = New DataColumn
                Select Case i
                    Case 0
                        colone.DataType = System.Type.GetType("System.Int32")
                        Select Case i
                            Case 0
                                colone.ColumnName = "ID_REMISE"
                        End Select
                    ' Indexes 1 to 8 and 10 share the string type and the "" default.
                    Case 1 To 8, 10
                        colone.DefaultValue = ""
                        colone.DataType = System.Type.GetType("System.String")
                        Select Case i
                            Case 1
                                colone.ColumnName = "VIR_RS"
                            Case 2
                                colone.ColumnName = "VIR_AGENCE"
                            Case 3
                                colone.ColumnName = "VIR_RIB"
                            Case 4
                                colone.ColumnName = "VIR_LIBELLE"
                            Case 5
                                colone.ColumnName = "VIR_REF"
                            Case 6
                                colone.ColumnName = "CONTACT"
                            Case 7
                                colone.ColumnName = "CTC_TEL"
                            Case 8
                                colone.ColumnName = "CTC_FAX"
                            Case 10
                                ' Always filled with "-" by the "06" branch.
                                colone.ColumnName = "BENEF_CODE"
                        End Select


                    Case 9
                        ' The operation amount column, filled with CDbl of MONTANT_OPERATION.
                        colone.DataType = System.Type.GetType("System.Double")
                        Select Case i
                            Case 9
                                colone.ColumnName = "VIR_MONTANT"
                        End Select
                End Select
                tableDetail.Columns.Add(colone)
            Next

            ' Single quotes in the path are doubled so they stay inside the filter's string
            ' literal: a name such as l'export becomes l''export. After filtering, the path sort
            ' key is constant, so the order comes from ID_REMISE and then the record code
            ' descending, which puts "08" before "06" before "03".
            Dim r() As DataRow = TableDetailFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER='" & Replace(strCheminCompletFichierDeRemise, "'", "''") & "'", "CHEMIN_COMPLET_FICHIER ASC, ID_REMISE ASC, CODE_ENREGISTREMENT DESC")
            ' The header numbering is local: the Nth "08" record gets ID_REMISE N, whatever its
            ' source ID_REMISE was.
            Dim compteur As Integer = 0
            ' Carries the last header row across iterations so that the "03" record can update it.
            Dim rowDo As DataRow = Nothing
            Dim rowDetail As DataRow = Nothing

            For Each rOV As DataRow In r
                ' Codes are compared as two-character text; any other code is skipped.
                Select Case CStr(rOV("CODE_ENREGISTREMENT"))
                    ' Example: source remittances 5 (08, 06, 06, 03) and 9 (08, 06, 03) give
                    ' headers 1 and 2, and detail rows with ID_REMISE 1, 1 and 2.
                    Case "08"
                        rowDo = tableEntete.NewRow
                        compteur += 1
                        rowDo("ID_REMISE") = compteur
                        rowDo("SOC_NOM") = rOV("RAISON_SOCIALE").ToString
                        ' The four account parts are joined with single spaces; a DBNull part
                        ' becomes "" through ToString, which leaves a double space in its place.
                        rowDo("DOS_RIB") = rOV("DOS_CB").ToString & " " & rOV("DOS_CG").ToString & " " & rOV("DOS_COMPTE").ToString & " " & rOV("DOS_CLERIB").ToString
                        rowDo("DOS_AGENCE") = rOV("DOS_AGENCE").ToString
                        rowDo("VIR_NOMBRE_TOTAL") = CInt(rOV("NB_OPERATIONS"))
                        ' The Decimal is converted back to Double when stored, because the column
                        ' is typed System.Double.
                        rowDo("VIR_MONTANT_TOTAL") = CDec(CDbl(rOV("MONTANT_TOTAL_REMISE")))
                        ' CDate runs only on a non-null value; a null date stays DBNull in the
                        ' header.
                        If rOV("DATE_REMISE") Is DBNull.Value Then
                            rowDo("DATE_REMISE") = DBNull.Value
                        Else
                            rowDo("DATE_REMISE") = CDate(rOV("DATE_REMISE"))
                        End If
                        rowDo("TYPE_REMISE") = rOV("TYPE_REMISE").ToString
                        rowDo("CTC_NUM_EMETTEUR") = rOV("NUM_EMETTEUR").ToString
                        tableEntete.Rows.Add(rowDo)

                    ' The detail row takes the current counter, so it attaches to the most recent
                    ' "08" header; a "06" seen before any "08" would get ID_REMISE 0.
                    Case "06"
                        rowDetail = tableDetail.NewRow
                        rowDetail("ID_REMISE") = compteur
                        rowDetail("VIR_RS") = rOV("NOM_OPERANT").ToString
                        ' The VIR layout carries no beneficiary code here, so the column holds a
                        ' fixed "-".
                        rowDetail("BENEF_CODE") = "-"
                        rowDetail("VIR_AGENCE") = rOV("DOM_BANCAIRE_OPERANT").ToString
                        rowDetail("VIR_RIB") = rOV("RIB_OPERANT").ToString
                        rowDetail("VIR_LIBELLE") = rOV("LIBELLE_OPERATION").ToString
                        rowDetail("VIR_REF") = rOV("REF_OPERATION").ToString
                        rowDetail("CONTACT") = rOV("CTC_NOM").ToString
                        rowDetail("CTC_TEL") = rOV("CTC_TEL").ToString
                        rowDetail("CTC_FAX") = rOV("CTC_FAX").ToString
                        ' Stored as Double.
                        rowDetail("VIR_MONTANT") = CDbl(rOV("MONTANT_OPERATION"))
                        tableDetail.Rows.Add(rowDetail)


                    ' The "03" trailer sorts after the lines of its remittance. It completes the
                    ' header through rowDo, which is the same row object as the last row of
                    ' tableEntete, so an "08" record must come before it.
                    Case "03"
                        rowDo("REF_REMISE") = rOV("REF_REMISE").ToString
                        ' The trailer's date replaces the header's date only when it is not null;
                        ' otherwise the date from "08" is kept.
                        If Not rOV("DATE_REMISE") Is DBNull.Value Then tableEntete.Rows(tableEntete.Rows.Count - 1)("DATE_REMISE") = CDate(rOV("DATE_REMISE"))
                        ' The emitter number is overwritten unconditionally, so an empty trailer
                        ' value replaces the one from "08".
                        tableEntete.Rows(tableEntete.Rows.Count - 1)("CTC_NUM_EMETTEUR") = rOV("NUM_EMETTEUR").ToString
                End Select
            Next


            ' The data set is returned even when no record matched, with both tables empty.
            Return datasetImpression

        Catch ex As Exception
            ' The error goes to the trace listeners with the function name as a prefix; the caller
            ' only sees Nothing.
            System.Diagnostics.Trace.TraceError("Transmission_PivotTableFichierDeRemisePourEditionDevExpress_VIR : " & ex.ToString)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Extraction devexpress des fichiers de remises formatés VMO pour édition 
    ''' </summary>
    ''' <returns>Un dataset d'impression devexpress</returns>
    ''' <remarks></remarks>
    Public Function Transmission_PivotTableFichierDeRemisePourEditionDevExpress_VMO(Optional ByVal strFichier As String = "") As DataSet

        Try
            ' Same path choice as the VIR variant: a blank argument means the selected file.
            Dim strCheminCompletFichierDeRemise As String = Nothing
            'Fichier unique en param si le paramètre est spécifié sinon fichier selectionnné
            If strFichier.Trim = "" Then
                ' Used when the argument is blank or whitespace only.
                strCheminCompletFichierDeRemise = TransmissionRecupererFichierDeRemiseSelectionne(False)
            Else
                ' The argument is used untrimmed.
                strCheminCompletFichierDeRemise = strFichier
            End If

            Dim i As Integer = 0

            '' Data Table EnTete:
            Dim tableEntete As New DataTable("EnTete")
            Dim tableDetail As New DataTable("Detail")

            Dim datasetImpression As New DataSet("Impression")
            datasetImpression.Tables.Add(tableEntete)
            datasetImpression.Tables.Add(tableDetail)
            ' Creation des colonnes de la table EnTete

            ' Creation des colonnes
            '00           N°client donneur d’ordre.
            '01           Nom de la société donneur d’ordre.
            '02           Domiciliation (RIB).
            '03           Nom du point
            '04           Type de remise : M = montant / P = pointage.
            '05           Nombre total de virements.
            '06           Montant total des virements.
            Dim colone As DataColumn
            ' The header layout is identical to the VIR variant: 10 columns with the same names
            ' and types.
            For i = 0 To 9
                colone = New DataColumn
                Select Case i
                    Case 0 To 1
                        colone.DataType = System.Type.GetType("System.Int32")
                        Select Case i
                            Case 0
                                colone.ColumnName = "ID_REMISE"
                            Case 1
                                colone.ColumnName = "VIR_NOMBRE_TOTAL"
                        End Select


                    Case 2 To 7
                        ' The "" default leaves REF_REMISE empty until a "03" record fills it.
                        colone.DefaultValue = ""
                        colone.DataType = System.Type.GetType("System.String")
                        Select Case i
                            Case 2
                                colone.ColumnName = "CTC_NUM_EMETTEUR"
                            Case 3
                                colone.ColumnName = "SOC_NOM"
                            Case 4
                                colone.ColumnName = "DOS_RIB"
                            Case 5
                                colone.ColumnName = "DOS_AGENCE"
                            Case 6
                                colone.ColumnName = "TYPE_REMISE"
                            Case 7
                                colone.ColumnName = "REF_REMISE"
                        End Select
                    Case 8
                        colone.DataType = System.Type.GetType("System.DateTime")
                        colone.DefaultValue = System.DBNull.Value
                        Select Case i
                            Case 8
                                colone.ColumnName = "DATE_REMISE"
                        End Select
                    Case 9
                        colone.DataType = System.Type.GetType("System.Double")
                        Select Case i
                            Case 9
                                colone.ColumnName = "VIR_MONTANT_TOTAL"
                        End Select
                End Select
                ' Columns are added in index order.
                tableEntete.Columns.Add(colone)
            Next


            ' Creation des colonnes de la table Detail

            '                            ID Numeric,
            '                            SIG_DE_L_ENREG Text,
            '                            TYPE_ENREG Text,
            '                            CODE_BANQUE Text,
            '                            CODE_GUICHET Text,
            '                            COMPTE Text,
            '                            CLE_RIB Text, 10
            '                            CODE_DEVISE Text,
            '                            DATE_EXECUTION,   
            '                            COMPTE_ENTREPRISE Text,
            '                            NOM_DE_L_ENTREPRISE Text,
            '                            CODE_BANQUE_BENEFICIAIRE Text, 20
            '                            CODE_GUICHET_BENEFICIAIRE Text,
            '                            COMPTE_DU_BENEFICIAIRE Text,20
            '                            CLE_RIB_1 Text, 5
            '                            MONTANT,
            '                            REFERENCE_UNIQUE Text,
            '                            ZONE_LIBRE Text,
            '                            CLE_IBAN_DE_PAYS Text,
            '                            CODE_OPERATION Text,
            '                            CLE_RIB_2 Text,
            '                            TYPE_PERSONNE Text,
            '                            ZONES_RESERVEES Text,
            '                            EDI Text
            '00 Code Banque du membre ordonnateur
            '01 N° compte du membre ordonnateur
            '02 Code devise
            '03 Date d'exécution
            '04 Nom du membre ordonnateur
            '05 RUM
            '06 Code banque du membre bénéficiaire
            '07 Code guichet du membre bénéficiaire
            '08 Compte du membre bénéficiaire
            '09 Clé RIB (compte bénéficiaire)
            '10 Montant de l'opération
            '11 Nom du membre bénéficiaire
            '12 Libellé de l'opération
            '13 Référence interne
            '14 Code emetteur
            '15 Date de création
            '16 Heure
            '17 Nom du point
            '18 Canal
            '19 CHAMP EDI DE LA REMISE VMO N
            '20 Contact
            '21 Tél
            '22 Fax 
            '23 Mode de validation
            '24 Compte validateur
            '25 Date validation
            '25 Nom validateur
            '26 Siret non utilise
            '27 Motif accept
            '28 Arch file 
            '29 Code EM
            '30 CLE EM
            '31 REFERENCE BDD comptes

            For i = 0 To 11
                ' Builds 12 detail columns: both parties' name and account, the label, the
                ' reference, the contact fields, the amount at index 9 and an execution date at
                ' index 11.
                colone = New DataColumn
                Select Case i
                    Case 0
                        colone.DataType = System.Type.GetType("System.Int32")
                        Select Case i
                            Case 0
                                colone.ColumnName = "ID_REMISE"
                        End Select
                    ' The string columns are indexes 1 to 8 and 10; index 10 is CTC_FAX here.
                    Case 1 To 8, 10
                        colone.DefaultValue = ""
                        colone.DataType = System.Type.GetType("System.String")
                        Select Case i
                            Case 1
                                ' The "member" side comes from the record's operant fields in the
                                ' "04" branch.
                                colone.ColumnName = "VIR_RS_MEMBRE"
                            Case 2
                                colone.ColumnName = "VIR_RIB_MEMBRE"
                            Case 3
                                ' The "beneficiary" side comes from the same record's company and
                                ' account fields.
                                colone.ColumnName = "VIR_RS_BENEF"
                            Case 4
                                colone.ColumnName = "VIR_RIB_BENEF"
                            Case 5
                                colone.ColumnName = "VIR_LIBELLE"
                            Case 6
                                colone.ColumnName = "VIR_REF"
                            Case 7
                                colone.ColumnName = "CONTACT"
                            Case 8
                                colone.ColumnName = "CTC_TEL"
                            Case 10
                                colone.ColumnName = "CTC_FAX"
                        End Select


                    Case 9
                        colone.DataType = System.Type.GetType("System.Double")
                        Select Case i
                            Case 9
                                colone.ColumnName = "VIR_MONTANT"
                        End Select
                    Case 11
                        ' The only date column in this detail table defaults to DBNull.
                        colone.DataType = System.Type.GetType("System.DateTime")
                        colone.DefaultValue = System.DBNull.Value
                        Select Case i
                            Case 11
                                colone.ColumnName = "DATE_EXECUTION"
                        End Select
                End Select
                tableDetail.Columns.Add(colone)
            Next

            ' Same filter and order as the VIR variant; in this layout the lines are "04" records,
            ' which still sort between "08" and "03".
            Dim r() As DataRow = TableDetailFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER='" & Replace(strCheminCompletFichierDeRemise, "'", "''") & "'", "CHEMIN_COMPLET_FICHIER ASC, ID_REMISE ASC, CODE_ENREGISTREMENT DESC")
            Dim compteur As Integer = 0
            Dim rowDo As DataRow = Nothing
            Dim rowDetail As DataRow = Nothing

            For Each rOV As DataRow In r
                Select Case CStr(rOV("CODE_ENREGISTREMENT"))
                    ' Header construction matches the VIR variant field for field.
                    Case "08"
                        rowDo = tableEntete.NewRow
                        compteur += 1
                        rowDo("ID_REMISE") = compteur
                        rowDo("SOC_NOM") = rOV("RAISON_SOCIALE").ToString
                        rowDo("DOS_RIB") = rOV("DOS_CB").ToString & " " & rOV("DOS_CG").ToString & " " & rOV("DOS_COMPTE").ToString & " " & rOV("DOS_CLERIB").ToString
                        rowDo("DOS_AGENCE") = rOV("DOS_AGENCE").ToString
                        rowDo("VIR_NOMBRE_TOTAL") = CInt(rOV("NB_OPERATIONS"))
                        ' Stored as Double, as in the VIR variant.
                        rowDo("VIR_MONTANT_TOTAL") = CDec(CDbl(rOV("MONTANT_TOTAL_REMISE")))
                        If rOV("DATE_REMISE") Is DBNull.Value Then
                            rowDo("DATE_REMISE") = DBNull.Value
                        Else
                            rowDo("DATE_REMISE") = CDate(rOV("DATE_REMISE"))
                        End If
                        rowDo("TYPE_REMISE") = rOV("TYPE_REMISE").ToString
                        rowDo("CTC_NUM_EMETTEUR") = rOV("NUM_EMETTEUR").ToString
                        tableEntete.Rows.Add(rowDo)

                    ' The VMO lines use code "04" instead of "06"; each attaches to the latest
                    ' header through the counter.
                    Case "04"
                        rowDetail = tableDetail.NewRow
                        rowDetail("ID_REMISE") = compteur
                        rowDetail("VIR_RS_MEMBRE") = rOV("NOM_OPERANT").ToString
                        rowDetail("VIR_RIB_MEMBRE") = rOV("RIB_OPERANT").ToString
                        rowDetail("VIR_RS_BENEF") = rOV("RAISON_SOCIALE").ToString
                        ' The beneficiary account is the four parts of the "04" record joined with
                        ' spaces, built like the header's DOS_RIB.
                        rowDetail("VIR_RIB_BENEF") = rOV("DOS_CB").ToString & " " & rOV("DOS_CG").ToString & " " & rOV("DOS_COMPTE").ToString & " " & rOV("DOS_CLERIB").ToString
                        rowDetail("VIR_LIBELLE") = rOV("LIBELLE_OPERATION").ToString
                        rowDetail("VIR_REF") = rOV("REF_OPERATION").ToString
                        rowDetail("CONTACT") = rOV("CTC_NOM").ToString
                        rowDetail("CTC_TEL") = rOV("CTC_TEL").ToString
                        rowDetail("CTC_FAX") = rOV("CTC_FAX").ToString
                        ' Stored as Double.
                        rowDetail("VIR_MONTANT") = CDbl(rOV("MONTANT_OPERATION"))
                        ' Assigned without CDate, so a DBNull passes through, and any other value
                        ' is converted by the DateTime column when it is stored.
                        rowDetail("DATE_EXECUTION") = rOV("DATE_REMISE")
                        tableDetail.Rows.Add(rowDetail)


                    ' The trailer updates the last header through rowDo, as in the VIR variant.
                    Case "03"
                        rowDo("REF_REMISE") = rOV("REF_REMISE").ToString
                        ' The header date changes only when the trailer carries one.
                        If Not rOV("DATE_REMISE") Is DBNull.Value Then tableEntete.Rows(tableEntete.Rows.Count - 1)("DATE_REMISE") = CDate(rOV("DATE_REMISE"))
                        ' The emitter number is always overwritten by the trailer value.
                        tableEntete.Rows(tableEntete.Rows.Count - 1)("CTC_NUM_EMETTEUR") = rOV("NUM_EMETTEUR").ToString
                End Select
            Next


            ' Returns both tables; they stay empty if the file has no records.
            Return datasetImpression

        Catch ex As Exception
            ' Traced with the function name; the caller receives Nothing.
            System.Diagnostics.Trace.TraceError("Transmission_PivotTableFichierDeRemisePourEditionDevExpress_VMO : " & ex.ToString)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Extraction devexpress des fichiers de remises formatés TLMC pour édition 
    ''' </summary>
    ''' <returns>Un dataset d'impression devexpress</returns>
    ''' <remarks></remarks>
    Public Function Transmission_PivotTableFichierDeRemisePourEditionDevExpress_TLMC() As DataSet

        Try
            ' Takes no parameter: the TLMC variant always reads the file currently selected.
            Dim strCheminCompletFichierDeRemise As String = TransmissionRecupererFichierDeRemiseSelectionne(False)
            Dim i As Integer = 0

            '' Data Table EnTete:
            Dim tableEntete As New DataTable("EnTete")
            Dim tableDetail As New DataTable("Detail")

            Dim datasetImpression As New DataSet("Impression")
            datasetImpression.Tables.Add(tableEntete)
            datasetImpression.Tables.Add(tableDetail)
            ' Creation des colonnes de la table EnTete

            ' Creation des colonnes
            '00           N°client donneur d’ordre.
            '01           Nom de la société donneur d’ordre.
            '02           Domiciliation (RIB).
            '03           Nom du point
            '04           Type de remise : M = montant / P = pointage.
            '05           Nombre total de virements.
            '06           Montant total des virements.
            Dim colone As DataColumn
            ' Builds 11 header columns: three integers, six strings, one date and one Double.
            For i = 0 To 10
                colone = New DataColumn
                Select Case i
                    ' Includes the remittance's number of decimals, read as an integer from
                    ' VIR_NBDECIMALES.
                    Case 0 To 2
                        colone.DataType = System.Type.GetType("System.Int32")
                        Select Case i
                            Case 0
                                colone.ColumnName = "ID_REMISE"
                            Case 1
                                colone.ColumnName = "CHEQUE_NOMBRE_TOTAL"
                            Case 2
                                colone.ColumnName = "NBDECIMALE_REMISE"
                        End Select


                    ' SOC_SIRET stays "" until a "03" record fills it.
                    Case 3 To 8
                        colone.DefaultValue = ""
                        colone.DataType = System.Type.GetType("System.String")
                        Select Case i
                            Case 3
                                colone.ColumnName = "SOC_NOM"
                            Case 4
                                colone.ColumnName = "DOS_RIB"
                            Case 5
                                colone.ColumnName = "SOC_SIRET"
                            Case 6
                                colone.ColumnName = "TYPE_REMISE"
                            Case 7
                                colone.ColumnName = "REF_REMISE"
                            Case 8
                                colone.ColumnName = "DEVISE_REMISE"
                        End Select
                    ' The remittance date stays DBNull when the source has none.
                    Case 9
                        colone.DataType = System.Type.GetType("System.DateTime")
                        colone.DefaultValue = System.DBNull.Value
                        Select Case i
                            Case 9
                                colone.ColumnName = "DATE_REMISE"
                        End Select
                    ' The cheque total, filled with CDbl of MONTANT_TOTAL_REMISE.
                    Case 10
                        colone.DataType = System.Type.GetType("System.Double")
                        Select Case i
                            Case 10
                                colone.ColumnName = "CHEQUE_MONTANT_TOTAL"
                        End Select
                End Select
                tableEntete.Columns.Add(colone)
            Next


            ' Creation des colonnes de la table Detail

            '00           N°pièce du chèque.
            '01           Nom de la société donneur d’ordre.
            '02           Domiciliation (RIB).
            '03           Montant total des chèques.
            '04           Type de remise : M = montant / P = pointage.
            '05           Nombre total de chèques.
            '06           Devise
            '07 Code emetteur
            '08 Nom du point
            '09 Canal N° Remise
            '10 Mode de validation
            ' 11 Date création
            '12 Date creation de  remise TLMC  trans
            For i = 0 To 9
                ' Builds 10 detail columns, one row per cheque.
                colone = New DataColumn
                Select Case i
                    Case 0 To 1
                        colone.DataType = System.Type.GetType("System.Int32")
                        Select Case i
                            Case 0
                                colone.ColumnName = "ID_REMISE"
                            Case 1
                                colone.ColumnName = "NBDECIMALE_CHEQUE"
                        End Select
                    ' The string columns are the cheque references, the cancellation code, the
                    ' currency and the cheque number.
                    Case 2 To 6
                        colone.DefaultValue = ""
                        colone.DataType = System.Type.GetType("System.String")
                        Select Case i
                            Case 2
                                colone.ColumnName = "REF_CHEQUE"
                            Case 3
                                colone.ColumnName = "REF_PAIEMENT"
                            Case 4
                                colone.ColumnName = "CODE_ANNUL"
                            Case 5
                                colone.ColumnName = "DEVISE_CHEQUE"
                            Case 6
                                colone.ColumnName = "NUM_CHEQUE"
                        End Select
                    ' Two dates, filled from DATE_CREATION and DATE_VALEUR; each stays DBNull when
                    ' its source is null.
                    Case 7 To 8
                        colone.DataType = System.Type.GetType("System.DateTime")
                        colone.DefaultValue = System.DBNull.Value
                        Select Case i
                            Case 7
                                colone.ColumnName = "DATE_TRANS"
                            Case 8
                                colone.ColumnName = "DATE_COMPL"
                        End Select

                    ' The cheque amount, stored as Double.
                    Case 9
                        colone.DataType = System.Type.GetType("System.Double")
                        Select Case i
                            Case 9
                                colone.ColumnName = "CHEQUE_MONTANT"
                        End Select

                End Select
                tableDetail.Columns.Add(colone)
            Next


            ' Same filter and sort as the other two variants; cheque lines are "04" records
            ' between each "08" and its "03".
            Dim r() As DataRow = TableDetailFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER='" & Replace(strCheminCompletFichierDeRemise, "'", "''") & "'", "CHEMIN_COMPLET_FICHIER ASC, ID_REMISE ASC, CODE_ENREGISTREMENT DESC")
            Dim compteur As Integer = 0
            Dim rowDo As DataRow = Nothing
            Dim rowDetail As DataRow = Nothing

            For Each rTlmc As DataRow In r
                Select Case CStr(rTlmc("CODE_ENREGISTREMENT"))
                    ' Unlike VIR and VMO, REF_REMISE is taken from the "08" record itself, and no
                    ' agency or emitter number is read.
                    Case "08"
                        rowDo = tableEntete.NewRow
                        compteur += 1
                        rowDo("ID_REMISE") = compteur
                        rowDo("CHEQUE_NOMBRE_TOTAL") = CInt(rTlmc("NB_OPERATIONS"))
                        rowDo("DEVISE_REMISE") = rTlmc("VIR_DEVISE").ToString
                        ' CInt throws on a DBNull decimals count, which sends the function to its
                        ' Catch.
                        rowDo("NBDECIMALE_REMISE") = CInt(rTlmc("VIR_NBDECIMALES"))

                        rowDo("SOC_NOM") = rTlmc("RAISON_SOCIALE").ToString
                        ' The domiciliation is the single IBAN field, not the four joined account
                        ' parts used by the other variants.
                        rowDo("DOS_RIB") = rTlmc("DOS_IBAN").ToString
                        rowDo("TYPE_REMISE") = rTlmc("TYPE_REMISE").ToString
                        rowDo("REF_REMISE") = rTlmc("REF_REMISE").ToString
                        If rTlmc("DATE_REMISE") Is DBNull.Value Then
                            rowDo("DATE_REMISE") = DBNull.Value
                        Else
                            rowDo("DATE_REMISE") = CDate(rTlmc("DATE_REMISE"))
                        End If
                        ' Converted with CDbl straight into the Double column, without the Decimal
                        ' step used in VIR and VMO.
                        rowDo("CHEQUE_MONTANT_TOTAL") = CDbl(rTlmc("MONTANT_TOTAL_REMISE"))
                        tableEntete.Rows.Add(rowDo)
                    ' Each "04" record becomes one cheque row tied to the latest header through
                    ' the counter.
                    Case "04"
                        rowDetail = tableDetail.NewRow
                        rowDetail("ID_REMISE") = compteur
                        ' The cheque number comes from the VIR_MOTIF1 field of the "04" record.
                        rowDetail("NUM_CHEQUE") = rTlmc("VIR_MOTIF1").ToString
                        rowDetail("REF_CHEQUE") = rTlmc("REF_TIREUR").ToString
                        rowDetail("REF_PAIEMENT") = rTlmc("REF_TIRE").ToString
                        rowDetail("CODE_ANNUL") = rTlmc("ACCEPTATION_OPERATION").ToString
                        rowDetail("DEVISE_CHEQUE") = rTlmc("VIR_DEVISE").ToString
                        rowDetail("NBDECIMALE_CHEQUE") = CInt(rTlmc("VIR_NBDECIMALES"))
                        rowDetail("CHEQUE_MONTANT") = CDbl(rTlmc("MONTANT_OPERATION"))
                        ' CDate runs only on non-null creation dates.
                        If rTlmc("DATE_CREATION") Is DBNull.Value Then
                            rowDetail("DATE_TRANS") = DBNull.Value
                        Else
                            rowDetail("DATE_TRANS") = CDate(rTlmc("DATE_CREATION"))
                        End If
                        ' The same null handling applies to the value date.
                        If rTlmc("DATE_VALEUR") Is DBNull.Value Then
                            rowDetail("DATE_COMPL") = DBNull.Value
                        Else
                            rowDetail("DATE_COMPL") = CDate(rTlmc("DATE_VALEUR"))
                        End If
                        tableDetail.Rows.Add(rowDetail)

                    ' The trailer only fills SOC_SIRET, from its own VIR_MOTIF1. It reaches the
                    ' header by position, so it needs at least one header row already added.
                    Case "03"
                        tableEntete.Rows(tableEntete.Rows.Count - 1)("SOC_SIRET") = rTlmc("VIR_MOTIF1").ToString


                End Select
            Next


            ' Returns the data set, with empty tables when no record matched.
            Return datasetImpression

        Catch ex As Exception
            ' Traced with the function name; Nothing tells the caller the extraction failed.
            System.Diagnostics.Trace.TraceError("Transmission_PivotTableFichierDeRemisePourEditionDevExpress_TLMC : " & ex.ToString)
            Return Nothing
        End Try

    End Function

#End Region

End Module

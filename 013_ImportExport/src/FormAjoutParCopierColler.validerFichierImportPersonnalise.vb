' Checks and normalizes every row of an import DataTable for one import type, writing a verdict
' into each row's Validation column (1 or 0) and its messages into Commentaire, and returns how
' many rows end with a Validation other than 0. The import type first picks logical column codes,
' which getClean turns into the table's real column names for each lookup. Cells are then trimmed,
' and rows are walked from last to first: empty rows are removed, and each kept row goes through
' date, account, BIC, code and name, amount, mandate, reference, country and statement-account
' checks that all feed one per-row error list. Several checks rewrite cells as they go (spaces
' stripped from accounts, RIB keys appended, RIB and IBAN forms converted, BICs filled in, amount
' separators changed), so the caller gets back an altered table. SEPAmail rows are handed to
' validerFichierImportPersonnalise_SEPAmail, and progress is reported through bgwValidation while
' the rows are walked.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports System.Data.OleDb
Imports TurboDLL
Imports System.Text.RegularExpressions
Imports System.Globalization
Imports System.Threading
Partial Public Class FormAjoutParCopierColler
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The table must already hold Commentaire and Validation columns, since every row's pair is
    ''' written before any check runs. strFormatDate uses the letters a, j and m for year, day and
    ''' month, and the method removes rows from the table passed in, not just from a copy.
    ''' </summary>
    Public Function validerFichierImportPersonnalise(ByRef dataTableEnreg As DataTable, ByVal typeImport As General.enumTypeImport, ByVal blnImportSimplifie As Boolean, ByVal strFormatDate As String, ByVal blnActiverEvenement As Boolean, ByVal lstICS As List(Of String)) As Integer
        ' Captured once so that every amount check below swaps "," and "." for the same decimal
        ' separator, the one Decimal.TryParse uses without a provider.
        Dim cultureCourante As System.Globalization.CultureInfo = Thread.CurrentThread.CurrentCulture
        ' With events turned off nothing is cleared or checked, and the caller gets 0, the same
        ' value an empty table gives.
        If blnActiverEvenement = False Then Return 0

        ' Every branch of the Select below sets this one, Case Else included, so it needs no
        ' initializer; the others start as String.Empty, which later tests read as "this type has
        ' no such column".
        Dim strColonneRIBDestinataire As String
        Dim strColonneBicDestinataire As String
        Dim strColonneNomDestinataire As String
        Dim strColonneCodeDestinataire As String
        Dim strColonneMontantDestinataire As String
        Dim strColonneMontantTransmisCompte As String
        Dim strColonneMontantOrigineCompte As String
        Dim strColonneDateOperationCompte As String
        Dim strColonneDateValeurCompte As String
        Dim strColonneRUMDestinataire As String = String.Empty
        Dim strColonneICSDestinataire As String = String.Empty
        Dim strColonneRefIDDestinataire As String = String.Empty

        strColonneMontantTransmisCompte = String.Empty
        strColonneMontantOrigineCompte = String.Empty
        strColonneDateOperationCompte = String.Empty
        strColonneDateValeurCompte = String.Empty
        strColonneBicDestinataire = String.Empty
        strColonneNomDestinataire = String.Empty
        strColonneCodeDestinataire = String.Empty
        strColonneMontantDestinataire = String.Empty

        ' Clears results left by an earlier run, so a row that gets no verdict below keeps
        ' Validation as DBNull instead of an old value.
        For i As Integer = 0 To dataTableEnreg.Rows.Count - 1
            dataTableEnreg.Rows(i)("Commentaire") = String.Empty
            dataTableEnreg.Rows(i)("Validation") = DBNull.Value
        Next

        ' Maps the import type to logical column codes; each code is later passed to getClean with
        ' typeImport and blnImportSimplifie to get the name looked up in dataTableEnreg.
        Select Case typeImport
            Case General.enumTypeImport.Virements_Internationaux__Bénéficiaires
                strColonneRIBDestinataire = "DOB_IBAN"
                strColonneNomDestinataire = "BENEF_RS"
                strColonneCodeDestinataire = "BENEF_CODE"
                strColonneMontantDestinataire = "BENEF_MONTANT"
                strColonneBicDestinataire = "BQE_BIC"

            Case General.enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux
                strColonneRIBDestinataire = "VIR_IBAN"
                strColonneNomDestinataire = "VIR_RS"
                strColonneCodeDestinataire = "BENEF_CODE"
                strColonneMontantDestinataire = "VIR_MONTANT"
                strColonneBicDestinataire = "VIR_BQE_BIC"

            Case General.enumTypeImport.Virements_SEPA__Bénéficiaires
                strColonneRIBDestinataire = "DOB_IBAN"
                strColonneNomDestinataire = "BENEF_RS"
                strColonneCodeDestinataire = "BENEF_CODE"
                strColonneMontantDestinataire = "BENEF_MONTANT"
                strColonneBicDestinataire = "BQE_BIC"

            Case General.enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA
                strColonneRIBDestinataire = "CT_IBAN"
                strColonneNomDestinataire = "CT_RS"
                strColonneCodeDestinataire = "BENEF_CODE"
                strColonneMontantDestinataire = "CT_MONTANT"
                strColonneBicDestinataire = "CT_BQE_BIC"
                strColonneRefIDDestinataire = "CT_REF_ID"

            ' Domestic RIB types leave the BIC code empty, which skips the whole BIC block further
            ' down.
            Case General.enumTypeImport.Virements__Bénéficiaires
                strColonneRIBDestinataire = "DOB_RIB"
                strColonneNomDestinataire = "BENEF_RS"
                strColonneCodeDestinataire = "BENEF_CODE"
                strColonneMontantDestinataire = "BENEF_MONTANT"
                strColonneBicDestinataire = ""

            Case General.enumTypeImport.Virements__Bénéficiaires_et_Virements
                strColonneRIBDestinataire = "VIR_RIB"
                strColonneNomDestinataire = "VIR_RS"
                strColonneCodeDestinataire = "BENEF_CODE"
                strColonneMontantDestinataire = "VIR_MONTANT"
                strColonneBicDestinataire = ""

            Case General.enumTypeImport.Portefeuille__Clients
                strColonneRIBDestinataire = "DOC_RIB"
                strColonneNomDestinataire = "CLI_RS"
                strColonneCodeDestinataire = "CLI_CODE"
                strColonneMontantDestinataire = ""
                strColonneBicDestinataire = ""

            Case General.enumTypeImport.Portefeuille__Clients_et_Effets
                strColonneRIBDestinataire = "EFF_RIB"
                strColonneNomDestinataire = "EFF_RS"
                strColonneCodeDestinataire = "CLI_CODE"
                strColonneMontantDestinataire = "EFF_MONTANT"
                strColonneBicDestinataire = ""

            Case General.enumTypeImport.Prélèvements__Destinataires
                strColonneRIBDestinataire = "DOD_RIB"
                strColonneNomDestinataire = "DEST_RS"
                strColonneCodeDestinataire = "DEST_CODE"
                strColonneMontantDestinataire = "DEST_MONTANT"
                strColonneBicDestinataire = ""

            Case General.enumTypeImport.Prélèvements__Destinataires_et_Prélèvements
                strColonneRIBDestinataire = "PRE_RIB"
                strColonneNomDestinataire = "PRE_RS"
                strColonneCodeDestinataire = "DEST_CODE"
                strColonneMontantDestinataire = "PRE_MONTANT"
                strColonneBicDestinataire = ""

            Case General.enumTypeImport.SEPAmail__Destinataires, General.enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement
                strColonneRIBDestinataire = "DOD_IBAN"
                strColonneNomDestinataire = "DEST_RS"
                strColonneCodeDestinataire = "DEST_CODE"
                strColonneMontantDestinataire = "DEST_MONTANT"
                strColonneBicDestinataire = "BQE_BIC"

            ' Only the SEPA direct debit types set the mandate codes, which the RUM and ICS checks
            ' near the end read.
            Case General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires, General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires
                strColonneRIBDestinataire = "DOD_IBAN"
                strColonneNomDestinataire = "DEST_RS"
                strColonneCodeDestinataire = "DEST_CODE"
                strColonneMontantDestinataire = "DEST_MONTANT"
                strColonneBicDestinataire = "BQE_BIC"
                strColonneRUMDestinataire = "MANDAT_REF"
                strColonneICSDestinataire = "MANDAT_ICS"

            Case General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C, General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B
                strColonneRIBDestinataire = "DD_IBAN"
                strColonneNomDestinataire = "DD_RS"
                strColonneCodeDestinataire = "DEST_CODE"
                strColonneMontantDestinataire = "DD_MONTANT"
                strColonneBicDestinataire = "DD_BQE_BIC"
                strColonneRUMDestinataire = "MANDAT_REF"
                strColonneICSDestinataire = "MANDAT_ICS"
                strColonneRefIDDestinataire = "DD_REF_ID"

            ' Statements map an account, two amounts and two dates but no code or name, so the
            ' code and name block is skipped and the statement-only checks at the end apply.
            Case General.enumTypeImport.Relevés__Ecritures_Comptables
                strColonneRIBDestinataire = "ECR_RIB"
                strColonneMontantTransmisCompte = "ECR_MONTANT_TRANSMIS"
                strColonneMontantOrigineCompte = "ECR_MONTANT_ORIGINE"
                strColonneDateOperationCompte = "ECR_DATEOPE"
                strColonneDateValeurCompte = "ECR_DATEVAL"

            ' Companies map an account and a BIC only; the code stays String.Empty, so the code
            ' and name block is skipped.
            Case General.enumTypeImport.Sociétés__Sociétés_et_comptes_émetteurs
                strColonneRIBDestinataire = "DOS_IBAN"
                strColonneBicDestinataire = "DOS_BIC"
                strColonneNomDestinataire = ""
                strColonneMontantDestinataire = ""

            ' Other types map no columns, which turns off every check guarded by a non-empty
            ' column code.
            Case Else
                strColonneRIBDestinataire = ""
                strColonneNomDestinataire = ""
                strColonneCodeDestinataire = ""
                strColonneMontantDestinataire = ""
                strColonneBicDestinataire = ""
        End Select

        For i As Integer = 0 To dataTableEnreg.Rows.Count - 1
            For j As Integer = 0 To dataTableEnreg.Columns.Count - 1
                ' A failure on one cell is swallowed so the pass simply moves on to the next cell.
                Try
                    ' Only cells holding a String that General.IsEmpty reports as empty, with its
                    ' second argument True, are written back as their trimmed text.
                    If General.IsEmpty(dataTableEnreg.Rows(i)(j), True) AndAlso TypeOf dataTableEnreg.Rows(i)(j) Is String Then
                        dataTableEnreg.Rows(i)(j) = dataTableEnreg.Rows(i)(j).ToString.Trim
                    End If
                Catch : End Try
            Next
        Next

        ' Highest percentage reported so far, so each value goes out at most once and reports
        ' never go backwards.
        Dim numPourcentage As Integer = 0

        ' Walking from the last row to the first lets RemoveAt(i) drop an empty row without
        ' shifting the rows still to be visited.
        For i As Integer = dataTableEnreg.Rows.Count - 1 To 0 Step -1
            Dim NouveauPourcentage As Integer = 0
            If dataTableEnreg.Rows.Count - 1 <> 0.0F Then
                ' Example with 5 rows: i = 4 gives 0, i = 3 gives 25, i = 0 gives 100. With a
                ' single row the divisor is 0 and the guard keeps the value at 0. After a removal
                ' Count is smaller, so later fractions are taken over the current count.
                NouveauPourcentage = CInt(CSng(dataTableEnreg.Rows.Count - 1 - i) / CSng(dataTableEnreg.Rows.Count - 1) * 100.0F)
            End If
            If NouveauPourcentage > numPourcentage Then
                numPourcentage = NouveauPourcentage
                ' Sent only when the integer percentage rises above the last one sent.
                bgwValidation.ReportProgress(NouveauPourcentage)
            End If

            ' Declared outside the Try so that the Catch can add the exception message to whatever
            ' the row has gathered so far.
            Dim listeInfosErreur As New List(Of String)
            Try

                ' A row judged empty by isRowVide is deleted outright, so it gets no verdict and
                ' does not count in the return value.
                If isRowVide(dataTableEnreg.Rows(i)) Then
                    dataTableEnreg.Rows.RemoveAt(i)
                    Continue For
                End If

                For j As Integer = 0 To dataTableEnreg.Columns.Count - 1
                    ' Date columns are found by the text DATE inside the raw code returned by
                    ' getRaw, not by the displayed name, so codes such as ECR_DATEOPE and
                    ' ECR_DATEVAL are tested.
                    If General.getRaw(dataTableEnreg.Columns(j).ColumnName, typeImport, blnImportSimplifie).ToUpper.Contains("DATE") Then
                        If Not General.IsEmpty(dataTableEnreg.Rows(i)(j), True) Then
                            Dim dateDetermine As Date
                            dateDetermine = Nothing
                            ' Turns the user's format into a .NET pattern: "jj/mm/aaaa" becomes
                            ' "dd/MM/yyyy". Every "m" becomes "M", so the user format cannot
                            ' express minutes.
                            Dim strFormatParsing As String = strFormatDate.Replace("a", "y").Replace("j", "d").Replace("m", "M")
                            ' Parsed with InvariantCulture, so the date is read the same way
                            ' whatever the thread culture; the cell keeps its text and is not
                            ' replaced by the parsed date.
                            Date.TryParseExact(General.TransformeCStr(dataTableEnreg.Rows(i)(j), False, True), strFormatParsing, CultureInfo.InvariantCulture, DateTimeStyles.None, dateDetermine)
                            ' TryParseExact leaves Date.MinValue on failure, so any result equal
                            ' to Nothing counts as a bad date, including text that parses to
                            ' 01/01/0001.
                            If dateDetermine = Nothing Then
                                listeInfosErreur.Add("La valeur du champ " & dataTableEnreg.Columns(j).ColumnName & " ne correspond pas au format de date attendu " & strFormatDate)
                                ' Stops at the first bad date column, so a row reports at most one
                                ' date-format message.
                                Exit For
                            End If
                        End If
                    End If
                Next

                ' For SEPAmail types the row goes to validerFichierImportPersonnalise_SEPAmail
                ' instead. The verdict block at the end of the Else branch is not reached, so this
                ' method writes no Validation or Commentaire for these rows unless their check throws.
                If (typeImport = General.enumTypeImport.SEPAmail__Destinataires) OrElse (typeImport = General.enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement) Then
                    ' The date errors gathered above reach the helper through listeInfosErreur,
                    ' together with the row and the simplified-import flag.
                    validerFichierImportPersonnalise_SEPAmail(dataTableEnreg.Rows(i), listeInfosErreur, blnImportSimplifie)

                Else

                    ' Account block: reports a missing column or an empty value, otherwise strips
                    ' the value and converts it toward the form the import type expects.
                    If strColonneRIBDestinataire <> String.Empty Then
                        If Not dataTableEnreg.Columns.Contains(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie)) Then
                            listeInfosErreur.Add("Colonne RIB ou IBAN absente")

                        ElseIf IsDBNull(dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie))) OrElse General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie)), True) Then
                            listeInfosErreur.Add("RIB ou IBAN absent")

                        Else
                            ' Late-bound conversion of the cell to String; the ElseIf above has
                            ' already ruled out DBNull and empty values.
                            Dim RIBIBAN As String = dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie))

                            If Not General.IsEmpty(RIBIBAN, True) Then

                                ' Written back at once, so an account typed in groups of four
                                ' characters is stored as one unbroken string for the checks below
                                ' and for the caller.
                                RIBIBAN = RIBIBAN.Replace(" ", "")
                                dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie)) = RIBIBAN
                            End If

                            ' Later checks read the cell, not RIBIBAN, so only the cell needs to
                            ' carry the converted value.
                            Select Case typeImport
                                Case General.enumTypeImport.Portefeuille__Clients, General.enumTypeImport.Portefeuille__Clients_et_Effets, General.enumTypeImport.Virements__Bénéficiaires, General.enumTypeImport.Virements__Bénéficiaires_et_Virements, General.enumTypeImport.Prélèvements__Destinataires, General.enumTypeImport.Prélèvements__Destinataires_et_Prélèvements, General.enumTypeImport.Relevés__Ecritures_Comptables
                                    ' A 21-character value is taken as a RIB without its key; the
                                    ' key from Main.GeneralGenererCleRib, computed on the value
                                    ' followed by "00", is appended. If the key cannot be
                                    ' computed, the value stays as it is and the length check
                                    ' reports it.
                                    If RIBIBAN.Length = 21 Then
                                        Try
                                            dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie)) = RIBIBAN & Main.GeneralGenererCleRib(RIBIBAN & "00")
                                        Catch : End Try

                                    ElseIf RIBIBAN.Length = 27 AndAlso RIBIBAN.StartsWith("FR") Then
                                        ' For domestic types a 27-character French IBAN is turned
                                        ' into its RIB form, so the RIB length and RIB control
                                        ' below apply to it.
                                        dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie)) = TurboDLL.General.getRibFromIBAN(RIBIBAN)
                                    End If

                                Case General.enumTypeImport.Virements_SEPA__Bénéficiaires, General.enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA, General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires, General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C, General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires, General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B

                                    ' For SEPA types, a value whose first two characters contain
                                    ' no letter has no country prefix and is treated as a RIB to
                                    ' be turned into an IBAN.
                                    If Not Regex.IsMatch(TurboDLL.General.CutString(RIBIBAN, 2), "[a-zA-Z]") Then
                                        If RIBIBAN.Length = 21 Then
                                            Try
                                                dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie)) = RIBIBAN & Main.GeneralGenererCleRib(RIBIBAN & "00")
                                                ' Reading the keyed value back lets the length test
                                                ' on the next block see 23 characters, so a
                                                ' 21-character account goes to 23 and then to an
                                                ' IBAN in a single pass.
                                                RIBIBAN = CStr(dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie)))
                                            Catch
                                            End Try
                                        End If
                                        If RIBIBAN.Length = 23 Then
                                            Try
                                                ' The 23-character RIB is turned into an IBAN with
                                                ' the FR prefix; if that throws, the RIB form stays
                                                ' in the cell for the checks below to judge.
                                                dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie)) = General.getIBANFromRIB(RIBIBAN, "FR")
                                            Catch
                                            End Try
                                        End If
                                    End If
                            End Select
                        End If
                    End If

                    ' Length and checksum run on the cell as normalized above; an empty or missing
                    ' account skips them, having already been reported.
                    If dataTableEnreg.Columns.Contains(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie)) AndAlso Not General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie)), True) Then
                        ' Expected length comes from the first two characters read as a country
                        ' code; -1 means no length is known and the length test is skipped.
                        Dim taille As Integer = General.getTailleIBANFromCodePays(TurboDLL.General.CutString(CStr(dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie))), 2))
                        ' RIB-type imports always expect 23 characters, whatever the first two
                        ' characters are.
                        If getTypeCompte(typeImport) = EnumTypeCompte.RIB Then taille = 23
                        Dim tailleChaine As Integer = General.TransformeCStr(dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie)), False, True).Length

                        If taille <> -1 Then
                            ' Example: an expected length of 27 with a 25-character value gives
                            ' the message with Taille = 25 and taille attendue = 27.
                            If tailleChaine <> taille Then
                                listeInfosErreur.Add("Taille " & If(getTypeCompte(typeImport) = EnumTypeCompte.RIB, "de RIB", "d'IBAN") & " incorrecte (Taille = " & CStr(tailleChaine) & ", taille attendue = " & CStr(taille))
                            End If
                        End If
                        ' getTypeCompte decides which TurboDLL control runs; either control must
                        ' return the text "97" for the account to pass.
                        If getTypeCompte(typeImport) = EnumTypeCompte.RIB Then
                            If TurboDLL.General.GeneralControlerRib(dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie))) <> "97" Then
                                listeInfosErreur.Add("RIB incorrect")
                            End If
                        ElseIf getTypeCompte(typeImport) = EnumTypeCompte.IBAN Then
                            If TurboDLL.General.GeneralControlerIban(dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie))) <> "97" Then
                                listeInfosErreur.Add("IBAN incorrect")
                            End If
                        End If
                    End If

                    ' BIC block: only for types that map a BIC code and only when getClean
                    ' resolves it to a column present in the table.
                    If strColonneBicDestinataire <> String.Empty Then
                        If getClean(strColonneBicDestinataire, typeImport, blnImportSimplifie) IsNot Nothing Then
                            If dataTableEnreg.Columns.Contains(getClean(strColonneBicDestinataire, typeImport, blnImportSimplifie)) Then

                                ' An empty BIC is filled from the account through GetBicFromIban
                                ' before any error is decided.
                                If General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneBicDestinataire, typeImport, blnImportSimplifie)), True) AndAlso Not General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie)), True) Then
                                    dataTableEnreg.Rows(i)(getClean(strColonneBicDestinataire, typeImport, blnImportSimplifie)) = TurboDLL.General.GetBicFromIban(dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie)))

                                    ' For international transfer types, a BIC that stays empty
                                    ' adds no error in this block.
                                    If typeImport = General.enumTypeImport.Virements_Internationaux__Bénéficiaires OrElse typeImport = General.enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux Then
                                        If getClean("DOB_TYPE", typeImport, blnImportSimplifie) IsNot Nothing AndAlso dataTableEnreg.Rows(i)(getClean("DOB_TYPE", typeImport, blnImportSimplifie)) = "1" Then
                                        End If
                                    ElseIf General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneBicDestinataire, typeImport, blnImportSimplifie)), True) Then
                                        listeInfosErreur.Add("Code BIC non trouvé")
                                    End If
                                End If

                                ' Runs when both values are present, including a BIC that was just
                                ' filled in.
                                If Not General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneBicDestinataire, typeImport, blnImportSimplifie)), True) AndAlso Not General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie)), True) Then
                                    Dim strBicReference As String = String.Empty
                                    ' For international types an account that fails the IBAN
                                    ' control is accepted when the row's type column holds "2";
                                    ' for all other types with a BIC column the failure adds "IBAN
                                    ' incorrect".
                                    If TurboDLL.General.GeneralControlerIban(dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie))) <> "97" Then
                                        If typeImport = General.enumTypeImport.Virements_Internationaux__Bénéficiaires OrElse typeImport = General.enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux Then
                                            Dim strColonneCodeTypeDestinataire As String = If(typeImport = General.enumTypeImport.Virements_Internationaux__Bénéficiaires, "DOB_TYPE", "VIR_TYPE")
                                            Dim typeCompte As String = General.TransformeCStr(dataTableEnreg.Rows(i)(getClean(strColonneCodeTypeDestinataire, typeImport, blnImportSimplifie)), False, True)
                                            If typeCompte <> "2" Then listeInfosErreur.Add("IBAN incorrect")
                                        Else
                                            listeInfosErreur.Add("IBAN incorrect")
                                        End If
                                    End If
                                    ' Whenever the reference lookup returns a BIC, it overwrites
                                    ' the cell, so a BIC typed by the user is replaced by the one
                                    ' derived from the account.
                                    strBicReference = TurboDLL.General.GetBicFromIban(dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie)))
                                    If Not General.IsEmpty(strBicReference, True) Then
                                        If strBicReference <> String.Empty Then
                                            dataTableEnreg.Rows(i)(getClean(strColonneBicDestinataire, typeImport, blnImportSimplifie)) = strBicReference
                                        Else
                                            listeInfosErreur.Add("Code BIC introuvable dans le référentiel")
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' Code and name block: runs only for types that map both codes, and one filled
                    ' value is enough.
                    If strColonneCodeDestinataire <> String.Empty AndAlso strColonneNomDestinataire <> String.Empty Then

                        Dim colonneNomPresente As Boolean = dataTableEnreg.Columns.Contains(getClean(strColonneNomDestinataire, typeImport, blnImportSimplifie))
                        Dim colonneCodePresente As Boolean = dataTableEnreg.Columns.Contains(getClean(strColonneCodeDestinataire, typeImport, blnImportSimplifie))

                        ' The error needs both columns missing; if one column is present, the row
                        ' is judged on its values.
                        If Not colonneCodePresente AndAlso Not colonneNomPresente Then
                            listeInfosErreur.Add("Colonnes Code et Raison sociale absentes")
                        Else
                            Dim strCodeDestinataire As String = String.Empty
                            Dim strNomDestinataire As String = String.Empty
                            ' IsDBNull is tested first because AndAlso then skips the late-bound
                            ' <> comparison, which Visual Basic does not define between DBNull and
                            ' a String.
                            If colonneCodePresente AndAlso Not IsDBNull(dataTableEnreg.Rows(i)(getClean(strColonneCodeDestinataire, typeImport, blnImportSimplifie))) AndAlso
                                        dataTableEnreg.Rows(i)(getClean(strColonneCodeDestinataire, typeImport, blnImportSimplifie)) <> String.Empty Then
                                strCodeDestinataire = dataTableEnreg.Rows(i)(getClean(strColonneCodeDestinataire, typeImport, blnImportSimplifie))
                            End If
                            If colonneNomPresente AndAlso Not IsDBNull(dataTableEnreg.Rows(i)(getClean(strColonneNomDestinataire, typeImport, blnImportSimplifie))) AndAlso
                                        dataTableEnreg.Rows(i)(getClean(strColonneNomDestinataire, typeImport, blnImportSimplifie)) <> String.Empty Then
                                strNomDestinataire = dataTableEnreg.Rows(i)(getClean(strColonneNomDestinataire, typeImport, blnImportSimplifie))
                            End If
                            If strCodeDestinataire = String.Empty AndAlso strNomDestinataire = String.Empty Then
                                listeInfosErreur.Add("Colonnes Code et Raison sociale non renseignées")
                            End If
                        End If
                    End If

                    ' Optional amount check: runs only when the type maps an amount and the cell
                    ' holds non-blank text; an empty amount is left to the required-amount check
                    ' below.
                    If strColonneMontantDestinataire <> String.Empty AndAlso
                                dataTableEnreg.Columns.Contains(getClean(strColonneMontantDestinataire, typeImport, blnImportSimplifie)) AndAlso
                                Not IsDBNull(dataTableEnreg.Rows(i)(getClean(strColonneMontantDestinataire, typeImport, blnImportSimplifie))) AndAlso
                                dataTableEnreg.Rows(i)(getClean(strColonneMontantDestinataire, typeImport, blnImportSimplifie)).trim <> String.Empty Then
                        Dim montant As Decimal = 0
                        ' Both "," and "." become the current culture's decimal separator before
                        ' parsing: with "," as separator, "12.50" becomes "12,50" and parses as
                        ' 12.5, while "1.234,56" becomes "1,234,56" and is rejected.
                        If Not Decimal.TryParse(dataTableEnreg.Rows(i)(getClean(strColonneMontantDestinataire, typeImport, blnImportSimplifie)).ToString.Replace(",", cultureCourante.NumberFormat.NumberDecimalSeparator).Replace(".", cultureCourante.NumberFormat.NumberDecimalSeparator), montant) Then
                            listeInfosErreur.Add("Montant renseigné incorrect")
                        End If
                    End If

                    ' Combined types, those that carry an operation as well as a recipient,
                    ' require an amount column, a parsable value and a value other than zero.
                    Select Case typeImport
                        Case General.enumTypeImport.Portefeuille__Clients_et_Effets, General.enumTypeImport.Prélèvements__Destinataires_et_Prélèvements, General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B, General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C, General.enumTypeImport.Virements__Bénéficiaires_et_Virements, General.enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux, General.enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA
                            If Not dataTableEnreg.Columns.Contains(getClean(strColonneMontantDestinataire, typeImport, blnImportSimplifie)) Then
                                listeInfosErreur.Add("Champ Montant absent")
                            Else

                                'changement par l'ajout du replace(" ", "") pour le montant EVO-3794
                                Dim montant As Decimal = 0
                                ' Removes grouping spaces and writes the text back: with "," as
                                ' separator, "1 250.75" becomes "1250.75" here and "1250,75" on
                                ' the next line, which parses as 1250.75.
                                dataTableEnreg.Rows(i)(getClean(strColonneMontantDestinataire, typeImport, blnImportSimplifie)) = General.TransformeCStr(dataTableEnreg.Rows(i)(getClean(strColonneMontantDestinataire, typeImport, blnImportSimplifie)), False, True).Replace(" ", "")

                                ' The cell keeps this culture-dependent text after the method
                                ' returns.
                                dataTableEnreg.Rows(i)(getClean(strColonneMontantDestinataire, typeImport, blnImportSimplifie)) = dataTableEnreg.Rows(i)(getClean(strColonneMontantDestinataire, typeImport, blnImportSimplifie)).ToString.Replace(",", cultureCourante.NumberFormat.NumberDecimalSeparator).Replace(".", cultureCourante.NumberFormat.NumberDecimalSeparator)
                                'fin modif
                                If General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneMontantDestinataire, typeImport, blnImportSimplifie)), True) OrElse Not Decimal.TryParse(dataTableEnreg.Rows(i)(getClean(strColonneMontantDestinataire, typeImport, blnImportSimplifie)), montant) Then
                                    listeInfosErreur.Add("Montant renseigné incorrect ou absent")
                                ElseIf montant = 0 Then
                                    listeInfosErreur.Add("Montant renseigné égal à 0")
                                End If
                            End If
                    End Select

                    ' SEPA direct debit types require a mandate reference of at most 35 characters
                    ' and a creditor identifier.
                    If typeImport = General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires OrElse typeImport = General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires OrElse typeImport = General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B OrElse typeImport = General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C Then
                        If General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneRUMDestinataire, typeImport, blnImportSimplifie)), True) Then listeInfosErreur.Add("RUM non renseignée")
                        ' A DBNull cell gives an empty string through ToString, so an absent RUM
                        ' is reported only by the line above and not as too long.
                        If dataTableEnreg.Rows(i)(getClean(strColonneRUMDestinataire, typeImport, blnImportSimplifie)).ToString.Length > 35 Then listeInfosErreur.Add("Taille de la RUM supérieure à 35 caractères")

                        If General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneICSDestinataire, typeImport, blnImportSimplifie)), True) Then
                            listeInfosErreur.Add("ICS non renseigné")
                        End If
                    End If

                    ' Only the combined SEPA transfer and SEPA direct debit types set a reference
                    ' code, so only they require the reference.
                    If Not General.IsEmpty(strColonneRefIDDestinataire, True) Then
                        If General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneRefIDDestinataire, typeImport, blnImportSimplifie)), True) Then
                            listeInfosErreur.Add("Référence non renseignée")
                        End If
                    End If


                    ' International transfers check the beneficiary country and the bank country,
                    ' using the codes of the simple or combined variant.
                    If typeImport = General.enumTypeImport.Virements_Internationaux__Bénéficiaires OrElse typeImport = General.enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux Then
                        Dim CodeTypeDestinataire As String = If(typeImport = General.enumTypeImport.Virements_Internationaux__Bénéficiaires, "DOB_TYPE", "VIR_TYPE")
                        Dim CodePaysBanque As String = If(typeImport = General.enumTypeImport.Virements_Internationaux__Bénéficiaires, "BQE_CODEPAYS", "VIR_BQE_CODEPAYS")
                        Dim CodePaysBeneficiaire As String = If(typeImport = General.enumTypeImport.Virements_Internationaux__Bénéficiaires, "BENEF_CODEPAYS", "VIR_CODEPAYS")

                        ' Wrapping getClean in TransformeCStr lets a Nothing name be tested as
                        ' empty before Columns.Contains is called.
                        Dim NomChampCodePaysBeneficiaire As String = General.TransformeCStr(getClean(CodePaysBeneficiaire, typeImport, blnImportSimplifie), False, True)
                        If Not General.IsEmpty(NomChampCodePaysBeneficiaire, True) AndAlso dataTableEnreg.Columns.Contains(NomChampCodePaysBeneficiaire) Then
                            Dim CodePaysBeneficiaireRenseigne As String = General.TransformeCStr(dataTableEnreg.Rows(i)(getClean(CodePaysBeneficiaire, typeImport, blnImportSimplifie)), False, True)
                            If Not General.IsEmpty(CodePaysBeneficiaireRenseigne, True) Then
                                ' Each rule adds the message on its own, so a value such as 123
                                ' adds it twice; a two-letter code passes both rules.
                                If IsNumeric(CodePaysBeneficiaireRenseigne) Then listeInfosErreur.Add("Code pays bénéficiaire incorrect")
                                If CodePaysBeneficiaireRenseigne.Length <> 2 Then listeInfosErreur.Add("Code pays bénéficiaire incorrect")
                            End If
                        End If

                        ' Both the type column and the bank-country column must exist; otherwise
                        ' this check is skipped without an error.
                        If dataTableEnreg.Columns.Contains(getClean(CodeTypeDestinataire, typeImport, blnImportSimplifie)) AndAlso dataTableEnreg.Columns.Contains(getClean(CodePaysBanque, typeImport, blnImportSimplifie)) Then
                            Dim DonneeTypeDestinataire As String = General.TransformeCStr(dataTableEnreg.Rows(i)(getClean(CodeTypeDestinataire, typeImport, blnImportSimplifie)), False, True)
                            Dim DonneeCodePaysBanque As String = General.TransformeCStr(dataTableEnreg.Rows(i)(getClean(CodePaysBanque, typeImport, blnImportSimplifie)), False, True)
                            ' A numeric bank country is rejected even when the recipient type does
                            ' not require a country.
                            If IsNumeric(DonneeCodePaysBanque) Then
                                listeInfosErreur.Add("Code pays banque renseigné incorrect")
                            End If
                            ' Recipient type "2" makes the bank country compulsory.
                            If DonneeTypeDestinataire = "2" Then
                                If General.IsEmpty(DonneeCodePaysBanque, True) Then listeInfosErreur.Add("Code Pays non renseigné")
                            End If
                        End If
                    End If

                    ' Statement entries need at least one amount and one date, non-zero parsable
                    ' amounts, and an account known among the company domiciliations.
                    If typeImport = General.enumTypeImport.Relevés__Ecritures_Comptables Then

                        ' One of the two amounts is enough; each one that is present is checked
                        ' below.
                        If General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneMontantTransmisCompte, typeImport, blnImportSimplifie)), True) AndAlso _
                                    General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneMontantOrigineCompte, typeImport, blnImportSimplifie)), True) Then
                            listeInfosErreur.Add("Montant non renseigné")
                        End If

                        Dim montantTransmis As Decimal = 0
                        If Not General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneMontantTransmisCompte, typeImport, blnImportSimplifie)), True) Then
                            ' No separator swap is done here, unlike the other amount checks, so
                            ' the text must already use the current culture's separators.
                            If Not Decimal.TryParse(dataTableEnreg.Rows(i)(getClean(strColonneMontantTransmisCompte, typeImport, blnImportSimplifie)), montantTransmis) Then
                                listeInfosErreur.Add("Montant transmis incorrect")
                            ElseIf montantTransmis = 0 Then
                                listeInfosErreur.Add("Montant transmis égal à 0")
                            End If
                        End If

                        Dim montantOrigine As Decimal = 0
                        If Not General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneMontantOrigineCompte, typeImport, blnImportSimplifie)), True) Then
                            If Not Decimal.TryParse(dataTableEnreg.Rows(i)(getClean(strColonneMontantOrigineCompte, typeImport, blnImportSimplifie)), montantOrigine) Then
                                listeInfosErreur.Add("Montant d'origine incorrect")
                            ElseIf montantOrigine = 0 Then
                                listeInfosErreur.Add("Montant d'origine égal à 0")
                            End If
                        End If

                        ' One of the two dates is enough; their format was already checked in the
                        ' date loop at the top of the row.
                        If General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneDateOperationCompte, typeImport, blnImportSimplifie)), True) AndAlso _
                                    General.IsEmpty(dataTableEnreg.Rows(i)(getClean(strColonneDateValeurCompte, typeImport, blnImportSimplifie)), True) Then
                            listeInfosErreur.Add("Date non renseignée")
                        End If

                        ' Read after normalization, so a 21-character account already carries its
                        ' key and a French IBAN is already in RIB form.
                        Dim strCompteManager As String = General.TransformeCStr(dataTableEnreg.Rows(i)(getClean(strColonneRIBDestinataire, typeImport, blnImportSimplifie)), False, True)
                        Dim numDossier As String = General.TransformeCStr(cboSocieteImport.EditValue, False, True)

                        ' The lookup matches DOS_CB, DOS_CG, DOS_COMPTE and DOS_CLERIB against
                        ' slices of the account of 5, 5, 11 and 2 characters taken at 0, 5, 10 and
                        ' 21. If it throws, the Catch adds nothing, so the account is not reported
                        ' as unknown.
                        Try
                            If General.IsEmpty(CStr(BaseDeDonnees.RecupererDonneeChampMemoire(BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_CODE", New String() {TurboDLL.General.CutString(strCompteManager, 5), TurboDLL.General.CutString(strCompteManager, 5, 5), TurboDLL.General.CutString(strCompteManager, 10, 11), TurboDLL.General.CutString(strCompteManager, 21, 2)}, New String() {"DOS_CB", "DOS_CG", "DOS_COMPTE", "DOS_CLERIB"})), True) Then
                                listeInfosErreur.Add("Le compte " & strCompteManager & " est inconnu")
                            End If
                        Catch ex As Exception
                        End Try

                    End If

                    ' Final verdict for a non-SEPAmail row: any collected message rejects it.
                    If listeInfosErreur.Count > 0 Then
                        dataTableEnreg.Rows(i)("Validation") = 0
                        ' Messages appear one per line, in the order the checks ran.
                        dataTableEnreg.Rows(i)("Commentaire") = String.Join(vbNewLine, CType(listeInfosErreur.ToArray, String()))
                    Else
                        dataTableEnreg.Rows(i)("Validation") = 1
                        dataTableEnreg.Rows(i)("Commentaire") = "Enregistrement correct"
                    End If
                End If

            Catch ex As Exception
                ' Any exception while checking a row is recorded and the loop goes on. That row
                ' is rejected with the errors collected so far and the exception message, and
                ' changes already written to its cells stay.
                listeInfosErreur.Add(ex.Message)
                dataTableEnreg.Rows(i)("Validation") = 0
                dataTableEnreg.Rows(i)("Commentaire") = String.Join(vbNewLine, CType(listeInfosErreur.ToArray, String()))
            End Try
        Next

        ' Rows removed as empty are gone from the table, so an input made only of empty rows
        ' returns 0 here.
        If dataTableEnreg.Rows.Count = 0 Then
            Return 0
        Else
            ' Every row has a verdict by now: from the checks above, the SEPAmail helper or the
            ' Catch.
            Return dataTableEnreg.Select("VALIDATION <> 0").Length
        End If


    End Function

End Class

' Checks French bank statement files before integration and, on request, loads them into the
' shared statement table. RelevesControleConformiteFichiersExtraits is the entry point. It hands
' XML files to ReleveAnalyseCamt053 and reads every other file as fixed 120-character CFONB
' records. Each line goes through RelevesControlerEnregistrementsFichiersExtraits, which enforces
' the 01 (opening) / 04 (entry) / 05 (complement) / 07 (closing) order, the dates, the account
' continuity and the balance arithmetic. Amounts are decoded by RelevesControlerMontant after
' RelevesControlerSoldes has checked their shape. Accepted records become rows of
' TurboDLL.Releve.TableDetailFichierAIntegrer, enriched through the account view
' TurboDLL.Releve.DataViewCompte, which is loaded from the database once and then kept.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports DevExpress.XtraBars.Alerter
Imports System.Text
Imports System.IO


Partial Module Releves

#Region "Evènements APPLICATION"
    Private DataSetReleveEtReleveLCR As New DataSet("TableReleveEtReleveLCR")

    Private TableDetailFichierInfoComplementaire As New DataTable
    Private TableDetailFichierReleveLCR As New DataTable
    Private TableDetailFichierEcrituresComptables As New DataTable

    'Compteur des relevés et des lettres de change Relevés intégrés
    Private intNBRelevesLCRIntegres As Integer = 0
    Private intNBRelevesLCRRejetes As Integer = 0


    ' Boolean permettant de savoir si on doit posé la question de forcage
    Private blnPoserQuestionForcage As Boolean = True
    Private intForcage As Integer = 0

    'Constante necessaires à la procedure d'integration d'un fichier RELEVE
    Private intChoixIntegrationFichier As Integer = -1
    Public threadClsIntegrationRetourSepa As ThreadIntegrationRetourSepa
    Public threadClsIntegrationPSR As ThreadIntegrationPSR
    Public threadClsIntegrationRetourSepaMail As ThreadIntegrationSEPAmail

    'Constante du fichier GEN_MODIF_LIB
    Public gstrTexteRestrictionAffichage As String = "Restriction d'affichage"
#End Region

#Region "Fermeture des popup qui proposent un raccourci vers l'intégration ou la génération de releves"
    ''' <summary>
    ''' Closes each alert popup of the main form whose caption contains "intégration" or
    ''' "génération". The comparison is made on the lowercased caption, so it ignores case.
    ''' </summary>
    Public Sub FermeturePopupValidation()
        '---> Fermeture du popup lorsqu'on active l'intégration des relevés manuellement
        For Each frm As AlertForm In General.gfrmMainForm.acActionAutoEnCours.AlertFormList
            If frm.Info.Caption.ToLower.Contains("intégration") OrElse frm.Info.Caption.ToLower.Contains("génération") Then
                frm.Close()
            End If
        Next
    End Sub
#End Region


#Region "Integration des relevés bancaires / Lettres de change"

#Region "Constante Commune"
    'Constance divers
    Private strTypeInfoComplGerees As String = "61/81/88/20/21/12/23/41/63/80/83/60/41/CB/71/77/22/76/79/B1/B2/B3/B5/B6/B4/A1/A2/A3/A4/A5/A6"

#End Region

#Region "Contrôle de conformité d'un fichier extrait - PC"
    ''' <summary>
    ''' Returns "" when the file is conform, otherwise one message for the first problem found. With
    ''' blnRenseignerTable False it only validates. With True it also appends a row for each 01, 04,
    ''' 05 and 07 record to TableDetailFichierAIntegrer. On an error it instead removes the file's
    ''' rows and adds a single error row.
    ''' </summary>
    Public Function RelevesControleConformiteFichiersExtraits(ByVal strFichierAIntegrer As String, ByVal blnRenseignerTable As Boolean) As String

        ' Running balance of the current statement. It is set to the opening balance on a 01,
        ' increased by each 04 amount, compared with the closing balance on the 07, and then
        ' reset.
        Dim dblSommeDesMontants As Double = 0
        Dim fiInfoFichier As IO.FileInfo
        Dim i As Integer
        ' Decimal count taken from column 20 of the most recent 01, 04 or 07 record. It scales
        ' every amount decoded after it.
        Dim intNBDec As Integer = 2
        ' Statement number within the file. It rises on each 01 only when the table is being
        ' filled, and is written as REL_NUM on that statement's rows.
        Dim intNumRelEnCours As Integer = 0
        ' Entry counter of the current statement. Each 04 adds one, and it goes back to 0 after
        ' every 07.
        Dim intNBEcritures As Integer = 0
        Dim drDetailFichierExtrait As DataRow
        ' Slash-separated record codes allowed on the next line, searched with InStr by the record
        ' check. Starting at "01" forces the file to open with an opening record.
        Dim strCodeEnrgtPrecedent As String = "01"
        Dim strCompteEnCours As String = ""
        Dim strRapportControle As String = ""
        Dim strEnrgEnCours As String = ""
        Dim strDeviseEnCours As String = ""
        ' Bank code, branch code and account number of the current 01, 21 characters in all. Every
        ' following 04, 05 and 07 must rebuild the same key, otherwise error 1006 is raised.
        Dim strNumCompte As String = ""
        ' Index of the row written for the current 01, so that the matching 07 can copy its
        ' closing data onto it.
        Dim nIndiceligne As Integer = 0

        If IO.File.Exists(strFichierAIntegrer) = True Then

            'Une première fois au démarrage de l'application
            If TurboDLL.Releve.DataViewCompte Is Nothing Then
                Dim strSQL As String = "SELECT * FROM Domiciliation_Societe, Societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE;"
                Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

                TurboDLL.Releve.DataViewCompte = New DataView(dt)
                ' DataView.Find needs the view sorted on the columns it searches, in the same
                ' order. The Find below passes bank, branch and account in exactly this order.
                TurboDLL.Releve.DataViewCompte.Sort = "DOS_CB, DOS_CG, DOS_COMPTE"
            End If

            ' Acts only when the attributes are exactly ReadOnly or ReadOnly plus Archive.
            ' Replacing them with Archive alone lets the file be rewritten by the conversion
            ' below; any other combination is left as it is.
            If CInt(IO.File.GetAttributes(strFichierAIntegrer)) = (IO.FileAttributes.ReadOnly Or IO.FileAttributes.Archive) _
                Or CInt(IO.File.GetAttributes(strFichierAIntegrer)) = CInt(IO.FileAttributes.ReadOnly) Then
                IO.File.SetAttributes(strFichierAIntegrer, IO.FileAttributes.Archive)
            End If

            fiInfoFichier = New IO.FileInfo(strFichierAIntegrer)

            ' XML files are handled entirely by ReleveAnalyseCamt053, and its report is returned
            ' without any of the CFONB checks below.
            If Transmission.isXML(strFichierAIntegrer) Then
                '----> FICHIER CAMT053
                Return ReleveAnalyseCamt053(strFichierAIntegrer)
                '----> FIN FICHIER CAMT053
            Else

                Try
                    'Le relevé banque a une longueur de 128 caractères par ligne mais il y a des banques qui font encore du 120 car.
                    Dim i120 As Integer = 0
                    ' Holds the first non-empty line met by the probe loop below.
                    Dim sli120 As String = String.Empty

                    ' The probe reads a new line only while no content has been found, and gives
                    ' up after three passes. i120 therefore stays at 1 only when the first read
                    ' reached the end of the stream; a file with two or more lines ends with i120
                    ' at 2 or 3.
                    Using stmline As New StreamReader(strFichierAIntegrer)
                        Do While Not stmline.EndOfStream
                            'Recherche d'une ligne avec du contenu
                            If TurboDLL.General.IsEmpty(sli120, True) Then
                                sli120 = stmline.ReadLine()
                            End If
                            i120 += 1
                            If i120 > 2 Then Exit Do
                        Loop
                    End Using

                    ' Si la ligne lue a une longueur > 120 car. on force une conversion du fichier
                    If i120 < 2 AndAlso Not TurboDLL.General.IsEmpty(sli120, True) AndAlso sli120.Length > 120 Then
                        ' Reached only when the whole file is one line longer than 120 characters,
                        ' that is, records not split by line breaks. The file is passed to
                        ' TransmissionConversionFichier with length 120 before the real read.
                        TurboDLL.Transmission.TransmissionConversionFichier(strFichierAIntegrer, 120)
                    End If

                Catch ex As Exception
                    ' Failures of the probe or the conversion are only logged as severity 2. The
                    ' check then goes on with whatever is on disk.
                    TurboDLL.General.AddErreurSev2ToLog("Erreur lors d'analyse ou la tentative de découpage du fichier de relevé CFONB 120 : " & ex.Message & ex.StackTrace)
                End Try

                ' Encoding.Default is the system ANSI code page, so accented sign characters such
                ' as É and È arrive as single characters for RelevesControlerMontant.
                Using srStreamReader As New StreamReader(fiInfoFichier.FullName, System.Text.Encoding.Default)

                ' i is the 1-based line number quoted in error messages.
                i = 0

                Do While srStreamReader.Peek() >= 0
                    i = i + 1
                    strEnrgEnCours = srStreamReader.ReadLine
                    ' The line is checked before its data is used. This way the 07 check still
                    ' sees the running balance before the reset in the 07 branch below.
                    strRapportControle = RelevesControlerEnregistrementsFichiersExtraits(strEnrgEnCours, strCodeEnrgtPrecedent, strCompteEnCours, dblSommeDesMontants, strNumCompte)

                    If strRapportControle <> "" Then
                        strRapportControle = "Erreur " & strRapportControle & " Dans le fichier à la ligne " & i & "."
                        ' In validation-only mode the first error stops the read, and its message
                        ' is returned.
                        If blnRenseignerTable = False Then
                            Exit Do
                        Else
                            ' Rows already added for this file name are removed first. One 01 row
                            ' holding the report is then added, so the file still appears with its
                            ' rejection. REL_NUM is the statement number reached so far, or 0 when
                            ' the first statement fails.
                            ReleveSupprimerEnregistrementLiesAuFichier(fiInfoFichier.Name)
                            drDetailFichierExtrait = Nothing
                            drDetailFichierExtrait = TurboDLL.Releve.TableDetailFichierAIntegrer.NewRow
                            ' On met en premier le code enregistrement
                            drDetailFichierExtrait("Code_Enregistrement") = "01"
                            drDetailFichierExtrait("REL_NUM") = intNumRelEnCours
                            drDetailFichierExtrait("Nom_Fichier") = fiInfoFichier.Name
                            drDetailFichierExtrait("Date_Creation_Fichier") = fiInfoFichier.LastWriteTime.ToString
                            drDetailFichierExtrait("Rapport_Conformite_Extrait") = strRapportControle
                            ' Bank code from columns 3 to 7. Any non-alphanumeric character
                            ' becomes "0", so "12 45" is stored as "12045".
                            drDetailFichierExtrait("DOS_CB") = Regex.Replace(Mid(strEnrgEnCours, 3, 5), "[^A-Za-z0-9]", "0")
                            drDetailFichierExtrait("DOS_INTITULE") = ""
                            TurboDLL.Releve.TableDetailFichierAIntegrer.Rows.Add(drDetailFichierExtrait)
                            Exit Do
                        End If
                    Else
                        Select Case Left(strEnrgEnCours, 2)
                            Case "01"
                                ' After an opening, only an entry or a closing may follow; a 05
                                ' placed directly after a 01 fails with 1005.
                                strCodeEnrgtPrecedent = "04/07"
                                ' Account key made of columns 3-7, 12-16 and 22-32, cleaned the
                                ' same way as DOS_CB. For example, 5 + 5 + 11 characters give a
                                ' 21-character key.
                                strNumCompte = Regex.Replace(Mid(strEnrgEnCours, 3, 5), "[^A-Za-z0-9]", "0") & Regex.Replace(Mid(strEnrgEnCours, 12, 5), "[^A-Za-z0-9]", "0") & Regex.Replace(Mid(strEnrgEnCours, 22, 11), "[^A-Za-z0-9]", "0")
                                strDeviseEnCours = Trim(Mid(strEnrgEnCours, 17, 3))
                                ' A blank column 20 means 2 decimals for EUR and 0 for any other
                                ' currency. Otherwise its digit is used, so "3" gives 3 decimals.
                                If Trim(Mid(strEnrgEnCours, 20, 1)) = "" Then
                                    If strDeviseEnCours = "EUR" Then
                                        intNBDec = 2
                                    Else
                                        intNBDec = 0
                                    End If
                                Else
                                    intNBDec = CInt(Trim(Mid(strEnrgEnCours, 20, 1)))
                                End If

                                ' The running balance starts from this statement's opening balance
                                ' in columns 91 to 104.
                                dblSommeDesMontants = RelevesControlerMontant(Trim(Mid(strEnrgEnCours, 91, 14)), intNBDec)

                                If blnRenseignerTable = True Then
                                    drDetailFichierExtrait = Nothing
                                    drDetailFichierExtrait = TurboDLL.Releve.TableDetailFichierAIntegrer.NewRow
                                    ' Incremented before use, so the first statement of a file
                                    ' gets REL_NUM 1.
                                    intNumRelEnCours = intNumRelEnCours + 1
                                    ' On met en premier le code enregistrement
                                    drDetailFichierExtrait("Code_Enregistrement") = "01"
                                    drDetailFichierExtrait("REL_NUM") = intNumRelEnCours
                                    drDetailFichierExtrait("Nom_Fichier") = fiInfoFichier.Name
                                    ' FIN On met en premier le code enregistrement
                                    drDetailFichierExtrait("DOS_CB") = Regex.Replace(Mid(strEnrgEnCours, 3, 5), "[^A-Za-z0-9]", "0")
                                    drDetailFichierExtrait("DOS_CG") = Regex.Replace(Mid(strEnrgEnCours, 12, 5), "[^A-Za-z0-9]", "0")
                                    drDetailFichierExtrait("DOS_COMPTE") = Regex.Replace(Mid(strEnrgEnCours, 22, 11), "[^A-Za-z0-9]", "0")
                                    ' Reads columns 2, 3 and 4 of the row by position, not by
                                    ' name, so the result depends on the column order of
                                    ' TableDetailFichierAIntegrer. "00" is appended before the
                                    ' string goes to GeneralControlerRib.
                                    drDetailFichierExtrait("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(CStr(drDetailFichierExtrait(2)) & CStr(drDetailFichierExtrait(3)) & drDetailFichierExtrait(4).ToString & "00")
                                    drDetailFichierExtrait("Date_Creation_Fichier") = fiInfoFichier.LastWriteTime.ToString
                                    drDetailFichierExtrait("REL_DEVISE") = strDeviseEnCours
                                    drDetailFichierExtrait("ECR_NUM") = 0
                                    drDetailFichierExtrait("DOS_NBDECIMALE") = intNBDec
                                    ' *************************************************************************************************************************
                                    'Recherche du compte en cours, on essaie de trouver le libellé du dossier et le nom de la société
                                    Dim ind As Integer = -1
                                    ' The key array follows the view's sort order. Find returns -1
                                    ' when no account matches, and the display fields are then
                                    ' left empty.
                                    ind = TurboDLL.Releve.DataViewCompte.Find(New String() {drDetailFichierExtrait("DOS_CB").ToString, drDetailFichierExtrait("DOS_CG").ToString, drDetailFichierExtrait("DOS_COMPTE").ToString})
                                    'Si on a trouvé un enregistrement.
                                    If ind <> -1 Then
                                        ' DBNull values from the database are stored as "" so the
                                        ' row never holds nulls for the intitulé, the bank or the
                                        ' branch.
                                        If TurboDLL.Releve.DataViewCompte(ind)("DOS_INTITULE") IsNot DBNull.Value Then
                                            drDetailFichierExtrait("DOS_INTITULE") = TurboDLL.Releve.DataViewCompte(ind)("DOS_INTITULE")
                                        Else
                                            drDetailFichierExtrait("DOS_INTITULE") = ""
                                        End If

                                        drDetailFichierExtrait("SOC_NOM") = TurboDLL.Releve.DataViewCompte(ind)("SOC_NOM")

                                        If TurboDLL.Releve.DataViewCompte(ind)("DOS_BANQUE") IsNot DBNull.Value Then
                                            drDetailFichierExtrait("DOS_BANQUE") = TurboDLL.Releve.DataViewCompte(ind)("DOS_BANQUE")
                                        Else
                                            drDetailFichierExtrait("DOS_BANQUE") = ""
                                        End If

                                        If TurboDLL.Releve.DataViewCompte(ind)("DOS_AGENCE") IsNot DBNull.Value Then
                                            drDetailFichierExtrait("DOS_AGENCE") = TurboDLL.Releve.DataViewCompte(ind)("DOS_AGENCE")
                                        Else
                                            drDetailFichierExtrait("DOS_AGENCE") = ""
                                        End If

                                    Else
                                        drDetailFichierExtrait("DOS_INTITULE") = ""
                                        drDetailFichierExtrait("SOC_NOM") = ""
                                        drDetailFichierExtrait("DOS_BANQUE") = ""
                                        drDetailFichierExtrait("DOS_AGENCE") = ""
                                    End If
                                    ' Opening date from columns 35 to 40 and opening balance from
                                    ' columns 91 to 104, the same fields the record check has just
                                    ' validated.
                                    drDetailFichierExtrait("REL_DATE_DEBUT") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strEnrgEnCours, 35, 6)))
                                    drDetailFichierExtrait("REL_SOLDE_DEBUT") = RelevesControlerMontant(Trim(Mid(strEnrgEnCours, 91, 14)), intNBDec)
                                    drDetailFichierExtrait("Nb_Ecritures_Extrait") = 0
                                    drDetailFichierExtrait("Nb_Extraits_Integres") = 0
                                    drDetailFichierExtrait("Nb_Extraits_Rejetes") = 0
                                    drDetailFichierExtrait("Rapport_Conformite_Extrait") = strRapportControle

                                    TurboDLL.Releve.TableDetailFichierAIntegrer.Rows.Add(drDetailFichierExtrait)
                                    ' Rows are appended at the end, so Count - 1 is the index of
                                    ' the 01 row just added.
                                    nIndiceligne = TurboDLL.Releve.TableDetailFichierAIntegrer.Rows.Count - 1
                                End If

                            Case "04"
                                ' After an entry, the next record may be another entry, a
                                ' complement line or the closing record.
                                strCodeEnrgtPrecedent = "04/05/07"
                                strDeviseEnCours = Trim(Mid(strEnrgEnCours, 17, 3))
                                If Trim(Mid(strEnrgEnCours, 20, 1)) = "" Then
                                    If strDeviseEnCours = "EUR" Then
                                        intNBDec = 2
                                    Else
                                        intNBDec = 0
                                    End If
                                Else
                                    intNBDec = CInt(Trim(Mid(strEnrgEnCours, 20, 1)))
                                End If

                                ' Each addition is done in Decimal, and CDec rounds the Double
                                ' inputs to 15 significant digits. For example, 0.1 + 0.2 gives
                                ' exactly 0.3 before going back to Double, which keeps the 1014
                                ' comparison from being upset by binary rounding.
                                dblSommeDesMontants = CDec(dblSommeDesMontants) + CDec(RelevesControlerMontant(Trim(Mid(strEnrgEnCours, 91, 14)), intNBDec))

                                If blnRenseignerTable = True Then
                                    drDetailFichierExtrait = Nothing
                                    drDetailFichierExtrait = TurboDLL.Releve.TableDetailFichierAIntegrer.NewRow
                                    ' Entries are numbered 1, 2, 3 and so on within their
                                    ' statement.
                                    intNBEcritures = intNBEcritures + 1

                                    ' On met en premier le code enregistrement
                                    drDetailFichierExtrait("Code_Enregistrement") = "04"
                                    drDetailFichierExtrait("Nom_Fichier") = fiInfoFichier.Name
                                    drDetailFichierExtrait("REL_NUM") = intNumRelEnCours
                                    drDetailFichierExtrait("ECR_NUM") = intNBEcritures
                                    drDetailFichierExtrait("ECR_DATEOPE") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strEnrgEnCours, 35, 6)))
                                    ' Entry layout: label in columns 49-79, piece number in 82-88,
                                    ' amount in 91-104, reference in 105-120, operation code in
                                    ' 33-34 and value date in 43-48.
                                    drDetailFichierExtrait("ECR_LIBELLE") = Trim(Mid(strEnrgEnCours, 49, 31))
                                    drDetailFichierExtrait("ECR_REF") = Trim(Mid(strEnrgEnCours, 105, 16))
                                    drDetailFichierExtrait("ECR_NUMPIECE") = Trim(Mid(strEnrgEnCours, 82, 7))
                                    drDetailFichierExtrait("ECR_DATEVAL") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strEnrgEnCours, 43, 6)))
                                    drDetailFichierExtrait("ECR_MONTANT") = RelevesControlerMontant(Trim(Mid(strEnrgEnCours, 91, 14)), intNBDec)
                                    drDetailFichierExtrait("REL_DEVISE") = strDeviseEnCours
                                    drDetailFichierExtrait("DOS_NBDECIMALE") = intNBDec
                                    drDetailFichierExtrait("ECR_CODEOPE") = Trim(Mid(strEnrgEnCours, 33, 2))
                                    drDetailFichierExtrait("Nb_Ecritures_Extrait") = intNBEcritures
                                    TurboDLL.Releve.TableDetailFichierAIntegrer.Rows.Add(drDetailFichierExtrait)
                                End If

                            Case "05"
                                strCodeEnrgtPrecedent = "04/05/07"

                                If blnRenseignerTable = True Then
                                    drDetailFichierExtrait = Nothing
                                    drDetailFichierExtrait = TurboDLL.Releve.TableDetailFichierAIntegrer.NewRow

                                    drDetailFichierExtrait("Nom_Fichier") = fiInfoFichier.Name
                                    drDetailFichierExtrait("Code_Enregistrement") = "05"
                                    drDetailFichierExtrait("REL_NUM") = intNumRelEnCours
                                    ' A 05 takes the ECR_NUM of the latest 04, which links the
                                    ' complement to that entry. It carries no amount or date.
                                    drDetailFichierExtrait("ECR_NUM") = intNBEcritures
                                    drDetailFichierExtrait("QUALIFIANT_LIBELLE") = Trim(Mid(strEnrgEnCours, 46, 3))
                                    ' The qualifier (columns 46-48) and the text (columns 49-118)
                                    ' are combined by RelevesMiseEnFormeLibelleComplementaire into
                                    ' the label.
                                    drDetailFichierExtrait("ECR_LIBELLE") _
                                    = RelevesMiseEnFormeLibelleComplementaire(Trim(Mid(strEnrgEnCours, 49, 70)), drDetailFichierExtrait("QUALIFIANT_LIBELLE"))
                                    drDetailFichierExtrait("Nb_Ecritures_Extrait") = intNBEcritures
                                    drDetailFichierExtrait("ECR_CODEOPE") = Trim(Mid(strEnrgEnCours, 33, 2))
                                    TurboDLL.Releve.TableDetailFichierAIntegrer.Rows.Add(drDetailFichierExtrait)
                                End If

                            Case "07"
                                ' After a closing, only a new opening is allowed, so one file can
                                ' hold several statements in a row.
                                strCodeEnrgtPrecedent = "01"

                                strDeviseEnCours = Trim(Mid(strEnrgEnCours, 17, 3))
                                If Trim(Mid(strEnrgEnCours, 20, 1)) = "" Then
                                    If strDeviseEnCours = "EUR" Then
                                        intNBDec = 2
                                    Else
                                        intNBDec = 0
                                    End If
                                Else
                                    intNBDec = CInt(Trim(Mid(strEnrgEnCours, 20, 1)))
                                End If
                                ' The reset happens after the check of this 07 has already used
                                ' the sum, and the next 01 sets the sum again.
                                dblSommeDesMontants = 0
                                If blnRenseignerTable = True Then
                                    drDetailFichierExtrait = Nothing
                                    drDetailFichierExtrait = TurboDLL.Releve.TableDetailFichierAIntegrer.NewRow
                                    ' On met en premier le code enregistrement
                                    drDetailFichierExtrait("Code_Enregistrement") = "07"
                                    drDetailFichierExtrait("REL_NUM") = intNumRelEnCours
                                    drDetailFichierExtrait("Nom_Fichier") = fiInfoFichier.Name
                                    drDetailFichierExtrait("REL_DATE_FIN") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strEnrgEnCours, 35, 6)))
                                    drDetailFichierExtrait("REL_SOLDE_FIN") = RelevesControlerMontant(Trim(Mid(strEnrgEnCours, 91, 14)), intNBDec)
                                    drDetailFichierExtrait("Nb_Ecritures_Extrait") = intNBEcritures
                                    ' ECR_NUM is set one past the last entry, so the closing row
                                    ' follows the entries of the same REL_NUM. With three entries,
                                    ' for example, it gets 4.
                                    drDetailFichierExtrait("ECR_NUM") = intNBEcritures + 1
                                    drDetailFichierExtrait("REL_DEVISE") = strDeviseEnCours
                                    drDetailFichierExtrait("DOS_NBDECIMALE") = intNBDec
                                    TurboDLL.Releve.TableDetailFichierAIntegrer.Rows.Add(drDetailFichierExtrait)

                                    'Mise à jour de la lignes correspondants au 01 du relevé
                                    TurboDLL.Releve.TableDetailFichierAIntegrer.Rows(nIndiceligne)("REL_DATE_FIN") = TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strEnrgEnCours, 35, 6)))
                                    ' The closing date, closing balance and entry count are also
                                    ' copied onto the statement's 01 row, found through
                                    ' nIndiceligne. That row then carries both balances.
                                    TurboDLL.Releve.TableDetailFichierAIntegrer.Rows(nIndiceligne)("REL_SOLDE_FIN") = RelevesControlerMontant(Trim(Mid(strEnrgEnCours, 91, 14)), intNBDec)
                                    TurboDLL.Releve.TableDetailFichierAIntegrer.Rows(nIndiceligne)("Nb_Ecritures_Extrait") = intNBEcritures
                                End If

                                ' This line sits outside the If, so validation-only runs also
                                ' restart the entry count for each statement.
                                intNBEcritures = 0
                        End Select
                    End If
                Loop
                srStreamReader.Close()
                End Using
            End If
        Else
            'Fichier Inexistant
            Dim intPos As Integer = 1
            ' Leaves intPos just after the last backslash. For "C:\Rel\a.txt", Substring(intPos -
            ' 1) gives "a.txt"; without any backslash intPos stays 1 and the whole string is kept.
            Do While InStr(intPos, strFichierAIntegrer, "\", vbTextCompare) <> 0
                intPos = InStr(intPos, strFichierAIntegrer, "\", vbTextCompare) + 1
            Loop
            strRapportControle = "Fichier inexistant."
            'On essaie de supprimer les enregsitrements associes au fichier non trouve.
            ReleveSupprimerEnregistrementLiesAuFichier(strFichierAIntegrer.Substring(intPos - 1))


        End If
        ' A successful line resets the report to "", so a clean read returns "". Only a line that
        ' breaks the loop leaves a message here.
        Return strRapportControle

    End Function
    ''' <summary>
    ''' Checks one record against the expected codes and the running state, and returns "" or "code
    ''' : text". All arguments are ByVal, so the caller's state never changes here. The checks run
    ''' in order: length, then sequence, then content by record type; the first one that fails
    ''' decides the message.
    ''' </summary>
    Private Function RelevesControlerEnregistrementsFichiersExtraits(ByVal strLigneExtrait As String, ByVal strEnregistrementAttendu As String, _
                                                                     ByVal strCompteTraite As String, ByVal dblSommeDesMontants As Double, ByVal strNumCompte As String) As String
        ' On contrôle que l'enregistrement est conforme
        Dim strMessageControle As String = ""
        Dim strCodeEnrg As String


        ' Exactly 120 characters are required, so a 128-character line is rejected unless the
        ' earlier conversion has reshaped the file.
        If Len(strLigneExtrait) <> 120 Then
            ' Rejet de l'extrait
            strMessageControle = "1003 : Longueur des enregistrements <> 120."
            RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
            Exit Function

        ElseIf strEnregistrementAttendu = "01" And InStr(strEnregistrementAttendu, Left(strLigneExtrait, 2)) = 0 Then
            ' Il y a une erreur on sort
            strMessageControle = "1004 : Alternance des enregistrements 01 et 07 incorrecte."
            ' This message is given when a 01 was expected (at the start of the file or after a
            ' 07) and another record came, for example a 04 right after a 07.
            RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
            Exit Function

        ElseIf InStr("01/04/05/07", Left(strLigneExtrait, 2)) = 0 Then
            ' Il y a une erreur on sort
            strMessageControle = "1004 : Alternance des enregistrements 01 et 07 incorrecte."
            ' Any code outside the four known ones, such as "03", is reported with the same 1004
            ' message.
            RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
            Exit Function

        ElseIf InStr(strEnregistrementAttendu, Left(strLigneExtrait, 2)) = 0 Then
            ' Il y a une erreur on sort
            strMessageControle = "1005 : Alternance des enregistrements 04 et 05 incorrecte."
            ' The code is known but not allowed here. Examples are a 05 right after a 01, or a 01
            ' while a statement is still open and "04/05/07" is expected.
            RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
            Exit Function
        Else
            Select Case Left(strLigneExtrait, 2)
                Case "01"
                    If TurboDLL.Releve.RelevesControlerDates(Trim(Mid(strLigneExtrait, 35, 6))) = False Then
                        strMessageControle = "1007 : Date de début de relevé non valide."
                        RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
                        Exit Function
                    End If

                    If RelevesControlerSoldes(Trim(Mid(strLigneExtrait, 91, 14))) = False Then
                        strMessageControle = "1011 : Solde de début de relevé non valide."
                        RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
                        Exit Function
                    End If
                    ' A blank currency and FRF are both refused with 1001.
                    If Trim(Mid(strLigneExtrait, 17, 3)) = "" OrElse Trim(Mid(strLigneExtrait, 17, 3)) = "FRF" Then
                        'Rejet de l'extrait
                        strMessageControle = "1001 : La devise n'est pas renseignée ou inconnue."
                        RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
                        Exit Function
                    End If

                Case "04"
                    If TurboDLL.Releve.RelevesControlerDates(Trim(Mid(strLigneExtrait, 35, 6))) = False Then
                        strMessageControle = "1009 : Date comptable non valide."
                        RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
                        Exit Function
                    End If
                    If TurboDLL.Releve.RelevesControlerDates(Trim(Mid(strLigneExtrait, 43, 6))) = False Then
                        strMessageControle = "1009 : Date de valeur non valide."
                        RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
                        Exit Function
                    End If
                    If RelevesControlerSoldes(Trim(Mid(strLigneExtrait, 91, 14))) = False Then
                        strMessageControle = "1013 : Montant d'écriture non valide."
                        RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
                        Exit Function
                    End If
                    ' On controle que c'est bien la même domiciliation
                    strCodeEnrg = Regex.Replace(Mid(strLigneExtrait, 3, 5), "[^A-Za-z0-9]", "0") & Regex.Replace(Mid(strLigneExtrait, 12, 5), "[^A-Za-z0-9]", "0") & Regex.Replace(Mid(strLigneExtrait, 22, 11), "[^A-Za-z0-9]", "0")
                    ' The key is built exactly as the caller builds it from the 01. A change of
                    ' bank, branch or account inside a statement therefore gives 1006.
                    If strCodeEnrg <> strNumCompte Then
                        strMessageControle = "1006 : Discontinuité de domiciliation."
                        RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
                        Exit Function
                    End If

                Case "05"
                    ' On controle que c'est bien la même domiciliation
                    strCodeEnrg = Regex.Replace(Mid(strLigneExtrait, 3, 5), "[^A-Za-z0-9]", "0") & Regex.Replace(Mid(strLigneExtrait, 12, 5), "[^A-Za-z0-9]", "0") & Regex.Replace(Mid(strLigneExtrait, 22, 11), "[^A-Za-z0-9]", "0")
                    If strCodeEnrg <> strNumCompte Then
                        strMessageControle = "1006 : Discontinuité de domiciliation."

                        RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
                        Exit Function
                    End If

                Case "07"
                    ' Starts at 2 and is adjusted below with the same rule the caller uses.
                    Dim intNBDec As Integer = 2
                    If TurboDLL.Releve.RelevesControlerDates(Trim(Mid(strLigneExtrait, 35, 6))) = False Then
                        strMessageControle = "1008 : Date de fin de relevé non valide."
                        RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
                        Exit Function
                    End If
                    If RelevesControlerSoldes(Trim(Mid(strLigneExtrait, 91, 14))) = False Then
                        strMessageControle = "1008 : Date de fin de relevé non valide."
                        RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
                        Exit Function
                    End If

                    ' As in the caller, a blank decimal column means 2 decimals for EUR and 0 for
                    ' any other currency.
                    If Trim(Mid(strLigneExtrait, 20, 1)) <> "" Then
                        intNBDec = CInt(Trim(Mid(strLigneExtrait, 20, 1)))
                    ElseIf Trim(Mid(strLigneExtrait, 17, 3)) <> "EUR" Then
                        intNBDec = 0
                    End If

                    ' The difference is rounded to the currency's decimals. Any gap of one
                    ' smallest unit or more gives 1014.
                    If Math.Round(dblSommeDesMontants - RelevesControlerMontant(Trim(Mid(strLigneExtrait, 91, 14)), intNBDec), intNBDec) <> 0 Then
                        ' Example: opening 1000.00, entries -250.50 and +40.00 give a sum of
                        ' 789.50. A closing of 789.50 rounds to 0 and passes; a closing of 789.49
                        ' leaves 0.01 and gives 1014.
                        strMessageControle = "1014 : Le solde de fin n'est pas cohérent avec le solde de début de relevé."
                        RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
                        Exit Function
                    End If
                    ' On controle que c'est bien la même domiciliation
                    strCodeEnrg = Regex.Replace(Mid(strLigneExtrait, 3, 5), "[^A-Za-z0-9]", "0") & Regex.Replace(Mid(strLigneExtrait, 12, 5), "[^A-Za-z0-9]", "0") & Regex.Replace(Mid(strLigneExtrait, 22, 11), "[^A-Za-z0-9]", "0")

                    ' The account continuity check comes last, so date and balance errors take
                    ' precedence on a 07.
                    If strCodeEnrg <> strNumCompte Then
                        strMessageControle = "1006 : Discontinuité de domiciliation."
                        RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
                    End If
            End Select
        End If
        ' "" is returned when every check for the record has passed.
        RelevesControlerEnregistrementsFichiersExtraits = strMessageControle
    End Function
    ''' <summary>
    ''' Shape check for a 14-character amount field. The first 13 characters must pass IsNumeric,
    ''' and the last one must be one of the sign characters. Any other length returns False; for
    ''' example, "0000000012345{" returns True.
    ''' </summary>
    Private Function RelevesControlerSoldes(ByVal strSoldeAVerifier As String) As Boolean

        Dim strCaractereDeControle As String

        RelevesControlerSoldes = False
        If strSoldeAVerifier.Length <> 14 Then Exit Function
        If IsNumeric(Left(strSoldeAVerifier, Len(strSoldeAVerifier) - 1)) Then
            strCaractereDeControle = Right(strSoldeAVerifier, 1)
            ' The list covers exactly the characters that RelevesControlerMontant decodes: braces,
            ' A to R, É and È.
            If InStr("{ABCDEFGHI}JKLMNOPQRÉÈ", UCase(strCaractereDeControle)) = 0 Then Exit Function
        Else
            Exit Function
        End If

        RelevesControlerSoldes = True
    End Function
    ''' <summary>
    ''' Decodes a CFONB amount whose last character stands for both the last digit and the sign,
    ''' while the other characters are plain digits. The input should already have passed
    ''' RelevesControlerSoldes, because Asc raises an error on an empty string.
    ''' </summary>
    Private Function RelevesControlerMontant(ByVal strMontantATraiter As String, ByVal intNBDeDecimal As Integer) As Double
        Dim intSigneMontant As Integer
        Dim intDernierCaractere As Integer
        Dim intCaractereDeControle As Integer
        Dim dblMontantCalcule As Double

        ' Asc gives the code in the ANSI code page. Under Windows-1252, É is 201 and È is 200.
        intDernierCaractere = Asc(UCase(Right(strMontantATraiter, 1)))


        Select Case intDernierCaractere
            Case 65 To 73
                intSigneMontant = 1
                intCaractereDeControle = intDernierCaractere - 64
            ' "{" or "É" means a positive amount ending in 0.
            Case 123, 201
                intSigneMontant = 1
                intCaractereDeControle = 0
            ' Letters J to R mean a negative amount ending in digit 1 to 9; N (78), for example,
            ' gives 78 - 73 = 5.
            Case 74 To 82
                intSigneMontant = -1
                intCaractereDeControle = intDernierCaractere - 73
            ' "}" or "È" means a negative amount ending in 0.
            Case 125, 200
                intSigneMontant = -1
                intCaractereDeControle = 0
        End Select
        ' A last character matching no case leaves the sign at 0, and the result is then 0.
        ' Example: "0000000001234E" becomes "0000000001234" & "5", that is 12345, positive.
        dblMontantCalcule = intSigneMontant * CDbl(Left(strMontantATraiter, Len(strMontantATraiter) - 1) & intCaractereDeControle)

        ' Shifts the decimal point: 12345 with 2 decimals gives 123.45, and with 0 decimals it
        ' stays 12345.
        RelevesControlerMontant = dblMontantCalcule / 10 ^ intNBDeDecimal

    End Function
#End Region

#End Region

End Module

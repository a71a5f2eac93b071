' Imports a payment-request file into the database. A semicolon-separated CSV or an XML SEPAmail
' missive file is parsed into a list of EntrySepaMail records. Each record is validated and
' completed with derived values, then written as recipient, bank, company link, domiciliation,
' group link and, optionally, payment-request rows, and a tab-separated report is appended to a
' log file. Importer drives the fixed order parse, validate, insert, report, and each later step
' uses LstEntrySepaMail, Rapport and Recap as the earlier steps filled them. For XML files, an
' issuer account for the importing company is also created when its IBAN is not yet registered.
' The nested EntrySepaMail reads the Shared data dictionary and CSV flag of the outer class, so
' the constructor and the parse step must run before any Validate call.
Imports System.IO
Imports System.Data.OleDb
Imports System.Reflection
Imports Microsoft.Office.Interop
Imports TurboDLL

Namespace ImportSMR
    ''' <summary>
    ''' One instance handles one file: create it, call Importer once, then read Rapport and Recap.
    ''' The lists are never cleared, so a second Importer call on the same instance would append to
    ''' them.
    ''' </summary>
    Public Class Importation

        ''' <summary>
        ''' Data dictionary table loaded by the constructor and passed to every Patterns.Clean call
        ''' in EntrySepaMail.Validate. Because it is Shared, building a new Importation replaces it
        ''' for all instances.
        ''' </summary>
        Private Shared _dtMCD As DataTable

        ''' <summary>
        ''' Set by Analyse_Fichier from the file extension and read by EntrySepaMail.Validate. When
        ''' it is False (XML import), the group flags for immediate payment and amount modification
        ''' are overwritten with the Parametrage settings. Because it is Shared, it reflects the
        ''' last file analysed by any instance.
        ''' </summary>
        Private Shared _isFichierCSV As Boolean = False

        Private Shared _strSocCode As String = String.Empty
        ''' <summary>
        ''' Stores the wait form and the file path, and loads the data dictionary from SE_SMR.accdb
        ''' in the import data folder. The society number is copied from Main.gstrNumSocImp, so that
        ''' global must be set before construction.
        ''' </summary>
        Sub New(ByRef frmPP As FormAttenteUtilisateur, ByVal strNomFichierPP As String, ByVal TypeImportPP As String)

            frm = frmPP
            NomFichier = strNomFichierPP

            'récupération du numéro de société
            _strSocCode = Main.gstrNumSocImp

            _dtMCD = General.remplirMCD(System.IO.Path.Combine(Main.gstrCheminDonneesImp, "SE_SMR.accdb"))
        End Sub

        ''' <summary>
        ''' Filled by Inserer_Enregistrements with one entry per record, in list order, and written
        ''' out by Ecrire_Rapport.
        ''' </summary>
        Property Rapport As New List(Of EntreeRapport)
        ''' <summary>
        ''' Key/value summary pairs. For XML files the issuer-account count comes first, then the
        ''' five counters from Inserer_Enregistrements; Ecrire_Rapport writes all pairs as a single
        ''' line.
        ''' </summary>
        Property Recap As New List(Of clsRecapRapport)
        Property NomFichier As String

        ''' <summary>
        ''' Records produced by either parser. Valider_Enregistrements and Inserer_Enregistrements
        ''' both walk this list in the same order, so report indexes match parse order.
        ''' </summary>
        Property LstEntrySepaMail As List(Of EntrySepaMail) = New List(Of EntrySepaMail)
        ''' <summary>
        ''' Wait form handed to General.evoluerProgression while the report lines are written.
        ''' </summary>
        Property frm As FormAttenteUtilisateur

        ''' <summary>
        ''' Parses the CSV in two passes. First the text is loaded into a DataTable whose columns
        ''' come from the first non-empty line. Then each row becomes an EntrySepaMail by matching
        ''' column names to property names through reflection. Columns with no matching property are
        ''' ignored, and properties with no column keep the empty string set by ViderChamps.
        ''' </summary>
        Private Sub Analyse_Fichier_CSV()
            Dim dtCSV As New DataTable

            ' StreamReader opened on a path uses its default UTF-8 reading with byte-order-mark
            ' detection. Lines for which General.IsEmpty is true are skipped wherever they occur,
            ' including before the header.
            Using lecteurCsv As New StreamReader(NomFichier)
                While Not lecteurCsv.EndOfStream
                    Dim strLigne As String = lecteurCsv.ReadLine
                    If General.IsEmpty(strLigne) = False Then
                        ' Fields are split on every ';' with no quoting, so values must not
                        ' contain that character or the following fields shift to the next column.
                        Dim strNomColonnes() As String = strLigne.Split(";"c)
                        If dtCSV.Columns.Count = 0 Then
                            'ligne avec nom des colonnes
                            For k As Integer = 0 To strNomColonnes.Length - 1
                                ' Header names are upper-cased so that, for example, a header
                                ' 'dest_code' becomes column DEST_CODE and can match the property
                                ' of the same name.
                                dtCSV.Columns.Add(strNomColonnes(k).ToUpper)
                            Next
                        Else
                            ' Values are placed by position. With header 'dest_code;dest_rs' and
                            ' line 'C001;ABC', column 0 gets C001 and column 1 gets ABC. A shorter
                            ' line leaves the remaining cells as DBNull. A longer line makes
                            ' Item(k) throw, and Analyse_Fichier reports that as an analysis
                            ' error.
                            Dim rowCSV As DataRow = dtCSV.NewRow
                            For k As Integer = 0 To strNomColonnes.Length - 1
                                rowCSV.Item(k) = strNomColonnes(k)
                            Next
                            dtCSV.Rows.Add(rowCSV)
                        End If
                    End If
                End While
            End Using

            Dim entry As EntrySepaMail = Nothing

            ' Each DataTable row produces exactly one record, in file order.
            For Each row As DataRow In dtCSV.Rows
                entry = New EntrySepaMail
                ' Resets every String property to empty, so the descriptive labels set by the
                ' constructor never reach validation or the database.
                entry.ViderChamps()
                'parcours des colonnes trouvées
                Dim objProperites() As PropertyInfo = entry.GetType.GetProperties
                For k As Integer = 0 To dtCSV.Columns.Count - 1
                    For m As Integer = 0 To objProperites.Length - 1
                        If objProperites(m).Name = General.TransformeCStr(dtCSV.Columns(k).ColumnName) Then
                            Dim prop As PropertyInfo = entry.GetType.GetProperty(objProperites(m).Name)

                            ' TransformeCStr turns the cell, possibly DBNull, into a string before
                            ' Convert.ChangeType adapts it to the property type, which is String
                            ' for all the data fields.
                            prop.SetValue(entry, Convert.ChangeType(General.TransformeCStr(row.Item(k)), prop.PropertyType), Nothing)
                        End If
                    Next
                Next
                LstEntrySepaMail.Add(entry)
            Next
        End Sub

        ''' <summary>
        ''' Reads an XML SEPAmail file. After clearing a read-only attribute, it loads the missive
        ''' document, creates the issuer account if needed, then builds one EntrySepaMail per
        ''' missive from its payment activation request. An existing path that Transmission.isXML
        ''' rejects produces no records and no exception. A missing file, or an XML document that
        ''' cannot be loaded, throws.
        ''' </summary>
        Private Sub Analyse_Fichier_Classique()

            Dim DocSMR As SEPAMAIL.SEPAMAIL_Fichier = Nothing
            Dim CptEmet As New clsInfosCompteEmetteur

            'récupération du compte SEPAMAIL de l'émetteur correspondant à ce fichier
            'rechercher d'abord le compte SEPAMAIL aprés on rechercher dans la liste de affectation CAE-CEA

            If System.IO.File.Exists(NomFichier) Then

                'suite à l'exploitation du fichier
                Dim messageErreur As String

                ' Only the exact attribute sets ReadOnly or ReadOnly+Archive are reset to Archive.
                ' A read-only file that also carries another attribute keeps its read-only flag.
                If (System.IO.File.GetAttributes(NomFichier) = (FileAttributes.ReadOnly Or FileAttributes.Archive)) _
                    Or (System.IO.File.GetAttributes(NomFichier) = FileAttributes.ReadOnly) Then
                    System.IO.File.SetAttributes(NomFichier, FileAttributes.Archive)
                End If
                Dim fichier As New FileInfo(NomFichier)

                If Transmission.isXML(NomFichier) Then

                    ' A Nothing result means the document could not be loaded and leads to the
                    ' 'Fichier incorrect' exception below.
                    DocSMR = SEPAmailRUBIS.SMRGetMissiveFile(NomFichier)
                    If Not DocSMR Is Nothing Then

                        'création du compte émetteur
                        ' --- Traitement en Base de données (Uniquement si le paramétre création compte émetteur actif)
                        messageErreur = creerCompteEmetteurSMR(DocSMR)

                        ' creerCompteEmetteurSMR returns Nothing when the IBAN is already
                        ' registered, 'OK' when an account was created, and an error message
                        ' otherwise. Each case adds the same recap key with 0 or 1, and only the
                        ' error case is also logged with severity 2.
                        If messageErreur Is Nothing Then
                            Recap.Add(New clsRecapRapport("Comptes émetteurs créés", "0"))

                        ElseIf messageErreur = "OK" Then
                            Recap.Add(New clsRecapRapport("Comptes émetteurs créés", "1"))

                        Else
                            Recap.Add(New clsRecapRapport("Comptes émetteurs créés", "0"))
                            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la création du compte émetteur SEPAmail : " & messageErreur)
                        End If

                        'boucle sur chaque missive
                        For Each msvTmp As TurboDLL.smr.Missive In DocSMR.MsvCollection
                            ' One record per missive. When a missive holds several payment
                            ' instructions or transactions, the fields below overwrite each other
                            ' and the last one read wins, except BQE_BIC, which is kept once set.
                            Dim entry As New EntrySepaMail
                            entry.ViderChamps()

                            ' Date.Parse reads MsgExpiry with the current culture. The result is
                            ' re-formatted as dd/MM/yyyy with the invariant culture, so the
                            ' separator is always '/'.
                            entry.DRE_DATE_EXPIRATION = Date.Parse(msvTmp.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgHdr.MsgExpiry).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)

                            Dim paymentActivationRequest = msvTmp.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgBdy.PaymentActivationRequest

                            Dim cdtrTrfTransactionInformation = paymentActivationRequest.sepamail_message_payment_activation_request_001.ReqCompl.Request

                            For Each obj In cdtrTrfTransactionInformation.PmtInfCollection
                                Dim PmtInf As TurboDLL.pain013.PaymentInstruction5 = obj

                                ' The debtor of the instruction supplies the recipient code (its
                                ' name) and, when its first 'Othr' identifier is non-empty, the
                                ' bank BIC.
                                Dim instructingPartyID As TurboDLL.pain013.PartyIdentification43 = PmtInf.Dbtr
                                entry.DEST_CODE = instructingPartyID.Nm

                                If instructingPartyID.Id.OrgId.OthrCollection IsNot Nothing AndAlso instructingPartyID.Id.OrgId.OthrCollection.Count > 0 Then
                                    If Not General.IsEmpty(instructingPartyID.Id.OrgId.OthrCollection(0).Id) Then
                                        entry.BQE_BIC = General.TransformeCStr(instructingPartyID.Id.OrgId.OthrCollection(0).Id)
                                    End If
                                End If

                                ' Unlike the expiry date, this pattern is rendered with
                                ' InstalledUICulture, so its '/' becomes that culture's date
                                ' separator.
                                entry.DRE_DATE_EXECUTION = PmtInf.ReqdExctnDt.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InstalledUICulture)
                                Dim strIBAN As String = General.TransformeCStr(PmtInf.DbtrAcct.Id.IBAN)
                                ' An account identifier starting with 'QX' is stored as a QXBAN
                                ' and anything else as an IBAN; Validate later requires at least
                                ' one of the two.
                                If strIBAN.StartsWith("QX") Then
                                    entry.DOD_QXBAN = strIBAN
                                Else
                                    entry.DOD_IBAN = strIBAN
                                End If

                                For Each itemCdtTrfTxCollection As TurboDLL.pain013.CreditTransferTransactionInformation14 In PmtInf.CdtTrfTxCollection

                                    Dim PmtId = itemCdtTrfTxCollection.PmtId

                                    ' The creditor agent's BIC is only a fallback, used when the
                                    ' debtor identification gave no BIC.
                                    If General.IsEmpty(entry.BQE_BIC) Then
                                        entry.BQE_BIC = General.TransformeCStr(itemCdtTrfTxCollection.CdtrAgt.FinInstnId.BICFI)
                                    End If

                                    ' Amount, end-to-end reference and first unstructured
                                    ' remittance line are taken from each transaction, so with
                                    ' several transactions the values of the last one remain.
                                    entry.DRE_MONTANT = General.TransformeCStr(itemCdtTrfTxCollection.Amt.InstdAmt.Value)

                                    entry.GROUPE_REF_ID = General.TransformeCStr(PmtId.EndToEndId)

                                    ' A Nothing or empty remittance collection leaves GROUPE_RI
                                    ' empty, as ViderChamps set it.
                                    If itemCdtTrfTxCollection.RmtInf.UstrdCollection IsNot Nothing Then
                                        If itemCdtTrfTxCollection.RmtInf.UstrdCollection.Count > 0 Then
                                            entry.GROUPE_RI = General.TransformeCStr(itemCdtTrfTxCollection.RmtInf.UstrdCollection(0))
                                        End If
                                    End If

                                    If Not General.IsEmpty(itemCdtTrfTxCollection.CdtrAcct.Id.IBAN) Then
                                        If itemCdtTrfTxCollection.CdtrAcct.Id.IBAN.StartsWith("QX") Then
                                            CptEmet.QXBAN = itemCdtTrfTxCollection.CdtrAcct.Id.IBAN

                                        Else
                                            CptEmet.IBAN = itemCdtTrfTxCollection.CdtrAcct.Id.IBAN
                                        End If
                                    End If

                                Next

                            Next

                            ' Complements are used only when they exist and carry a Title. The
                            ' Title then becomes the group reference when no end-to-end reference
                            ' was found.
                            Dim ReqComplements As TurboDLL.smr.Complements = msvTmp.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgBdy.PaymentActivationRequest.sepamail_message_payment_activation_request_001.ReqCompl.Complements

                            If ReqComplements IsNot Nothing AndAlso Not General.IsEmpty(ReqComplements.Title) Then
                                With ReqComplements
                                    If General.IsEmpty(entry.GROUPE_REF_ID) Then
                                        entry.GROUPE_REF_ID = General.TransformeCStr(.Title)
                                    End If
                                    ' Payment-condition flags are copied as strings. For XML
                                    ' records that end up with a group name, Validate later
                                    ' replaces them with Parametrage values.
                                    If .PmtCond IsNot Nothing Then
                                        entry.GROUPE_MODIF_MONTANT_ACCEPTEE = General.TransformeCStr(.PmtCond.PmtModifAccepted)
                                        entry.GROUPE_PAIEMENT_IMMEDIAT = General.TransformeCStr(.PmtCond.ImmPmtAccepted)
                                    End If

                                    'référence destinataire
                                    If General.IsEmpty(entry.DEST_REF) AndAlso .CustRefCollection IsNot Nothing AndAlso .CustRefCollection.Count > 0 Then
                                        ' The first customer reference becomes the recipient
                                        ' reference. DEST_REF is still empty here since
                                        ' ViderChamps cleared it and nothing earlier sets it.
                                        entry.DEST_REF = .CustRefCollection.Item(0).Value
                                    End If
                                End With
                            End If

                            LstEntrySepaMail.Add(entry)
                        Next
                    Else
                        ' Raised when the XML could not be turned into a missive document;
                        ' Analyse_Fichier prefixes the message.
                        Throw New Exception("Fichier incorrect")
                    End If
                End If

            Else
                Dim iPosSlash As Integer = 1
                Do While InStr(iPosSlash, NomFichier, "\", CompareMethod.Text) <> 0
                    iPosSlash = InStr(iPosSlash, NomFichier, "\", CompareMethod.Text) + 1
                Loop
                ' Raised for a path that does not exist; Importer returns this message to its
                ' caller instead of 'OK'.
                Throw New Exception("Fichier inexistant.")
            End If

        End Sub

        ''' <summary>
        ''' Chooses the parser from the extension alone, compared in lower case, so 'DATA.CSV' takes
        ''' the CSV path and every other extension takes the XML path. Any exception from either
        ''' parser is rethrown as a new exception carrying a French prefix and only the original
        ''' message.
        ''' </summary>
        Private Sub Analyse_Fichier()
            Try

                ' Also sets the Shared flag that EntrySepaMail.Validate consults, so it must be
                ' assigned before validation runs.
                _isFichierCSV = System.IO.Path.GetExtension(NomFichier).ToLower = ".csv"
                If _isFichierCSV Then
                    Analyse_Fichier_CSV()
                Else
                    Analyse_Fichier_Classique()
                End If

            Catch ex As Exception

                Throw New Exception("Erreur lors de l'analyse du fichier : " + ex.Message)
            End Try
        End Sub


        ''' <summary>
        ''' Runs the four steps in a fixed order. Any exception stops the remaining steps and is
        ''' returned as its message plus stack trace; 'OK' means all four ran. Ecrire_Rapport
        ''' catches its own errors and returns False, which this method does not check, so a failed
        ''' report write still yields 'OK'.
        ''' </summary>
        Public Function Importer() As String
            Try
                Analyse_Fichier()
                ' Validation must precede insertion: Insert is skipped for records that Validate
                ' marked invalid, and it relies on the BIC, agency, country codes and group
                ' defaults that Validate fills in.
                Valider_Enregistrements()
                Inserer_Enregistrements()
                Ecrire_Rapport()

            Catch ex As Exception
                Return ex.Message & vbCrLf & ex.StackTrace
            End Try
            Return "OK"
        End Function

        ''' <summary>
        ''' Validate catches its own exceptions and records them on the entry, so one bad record
        ''' does not stop this loop.
        ''' </summary>
        Private Sub Valider_Enregistrements()
            For Each entry As EntrySepaMail In LstEntrySepaMail
                entry.Validate()
            Next
        End Sub

        ''' <summary>
        ''' Writes each record through EntrySepaMail.Insert and turns the outcome into one
        ''' EntreeRapport. Invalid records are reported but not inserted, and their flags stay
        ''' False, so they add nothing to the counters. The five totals are appended to Recap after
        ''' the loop. For example, three records of which two create a new recipient give 'Nombre de
        ''' destinataires ajoutés' = 2.
        ''' </summary>
        Private Sub Inserer_Enregistrements()

            Dim intCompteurDEstinataireAjoute As Integer = 0      'création destinataire
            Dim intCompteurDestinataireRattacheALaSociete As Integer = 0     'création « SOCIETE_DESTINATAIRE »
            Dim intCompteurDomiciliationAjoutee As Integer = 0        'crétation domiciliation
            Dim intCompteurGroupeAjoute As Integer = 0           'rattachement groupe
            Dim intCompteurDemandeReglementAjoutee As Integer = 0        'création demande règlement

            Dim strBIC As String
            Dim lngIndexLigne As Integer = -1
            ' traitement enregistrement par enregistrement
            For Each entry As EntrySepaMail In LstEntrySepaMail
                ' Zero-based position of the record in LstEntrySepaMail, written into the report
                ' line.
                lngIndexLigne = lngIndexLigne + 1

                'instanciation classe rapport
                Dim MsgRapport As New EntreeRapport

                'affectation IBAN QXBAN si déjà en base pour affichage RAPPORT
                strBIC = If(General.IsEmpty(entry.BQE_BIC), entry.DOD_IBAN, entry.BQE_BIC & " / " & entry.DOD_IBAN)

                ' The report's BIC column is 'BIC / IBAN' when a BIC is known and just the IBAN
                ' otherwise; for example, an empty BIC with IBAN X gives 'X'.
                MsgRapport.BIC = strBIC
                ' Messages collected by Validate are frozen into commentaire, then the list is
                ' cleared so that it collects only the messages added by Insert. The two sets end
                ' up in separate report columns.
                MsgRapport.commentaire = String.Join("|", entry.lstErreurs.ToArray)
                entry.lstErreurs.Clear()

                MsgRapport.raisonSociale = entry.DEST_RS
                MsgRapport.nomFichier = NomFichier

                ' The report's IBAN column carries the QXBAN, or '-' when there is none.
                MsgRapport.IBAN = If(General.IsEmpty(entry.DOD_QXBAN), "-", entry.DOD_QXBAN)

                MsgRapport.intIndexLigne = lngIndexLigne

                Dim blnDestinataireAjoute As Boolean = False      'création destinataire
                Dim blnDestinataireRattacheALaSociete As Boolean = False     'création « SOCIETE_DESTINATAIRE »
                Dim blnDomiciliationAjoutee As Boolean = False        'crétation domiciliation
                Dim blnGroupeAjoute As Boolean = False           'rattachement groupe
                Dim blnDemandeReglementAjoutee As Boolean = False        'création demande règlement

                ' The flags are passed ByRef and are set True by Insert only for the steps that
                ' actually created a row.
                If entry.isValid Then entry.Insert(blnDestinataireAjoute, blnDestinataireRattacheALaSociete, blnDomiciliationAjoutee, blnGroupeAjoute, blnDemandeReglementAjoutee)
                If blnDestinataireAjoute = True Then intCompteurDEstinataireAjoute += 1
                If blnDomiciliationAjoutee = True Then intCompteurDomiciliationAjoutee += 1
                If blnDestinataireRattacheALaSociete = True Then intCompteurDestinataireRattacheALaSociete += 1        'création « SOCIETE_DESTINATAIRE »
                If blnGroupeAjoute = True Then intCompteurGroupeAjoute += 1          'rattachement groupe
                If blnDemandeReglementAjoutee = True Then intCompteurDemandeReglementAjoutee += 1       'création demande règlement

                MsgRapport.isCorrect = entry.isValid
                ' This is the same list object as entry.lstErreurs, now holding the Insert
                ' messages.
                MsgRapport.listeMessages = entry.lstErreurs

                Rapport.Add(MsgRapport)


            Next

            Recap.Add(New clsRecapRapport("Nombre de destinataires ajoutés", CStr(intCompteurDEstinataireAjoute)))
            Recap.Add(New clsRecapRapport("Nombre de destinataires rattachés à la société", CStr(intCompteurDestinataireRattacheALaSociete)))        'création « SOCIETE_DESTINATAIRE »
            Recap.Add(New clsRecapRapport("Nombre de domiciliations ajoutées", CStr(intCompteurDomiciliationAjoutee)))
            Recap.Add(New clsRecapRapport("Nombre de rattachements à un groupe", CStr(intCompteurGroupeAjoute)))          'rattachement groupe
            Recap.Add(New clsRecapRapport("Nombre de demandes de règlement ajoutées", CStr(intCompteurDemandeReglementAjoutee)))       'création demande règlement
        End Sub

        ''' <summary>
        ''' Appends to the import report file in code page 1252: one tab-separated line per entry in
        ''' Rapport, then one line with all recap pairs. Errors are logged with severity 2 and
        ''' produce a False result instead of an exception.
        ''' </summary>
        Private Function Ecrire_Rapport() As Boolean
            Try

                ' With append:=True, lines from earlier imports are kept, and the file is created
                ' if it does not exist yet.
                Using swPrincipaleLog As New StreamWriter(Main.gstrCheminRapportImportation, append:=True, encoding:=System.Text.Encoding.GetEncoding(1252)) ' fichier log principale

                    '----------------------------
                    'création du rapport principal

                    Dim cptLigne As Integer = -1

                    For Each msgRapport As EntreeRapport In Rapport

                        cptLigne += 1
                        ' Progress is reported with the zero-based line counter and the total
                        ' number of report entries.
                        General.evoluerProgression(cptLigne, Rapport.Count, frm)

                        Dim ligneRapport As New System.Text.StringBuilder
                        ' Layout after the file name: four tabs, the index, the name, the QXBAN or
                        ' '-', 1 or 0 for validity, an empty column, the validation messages
                        ' joined by '|', then each Insert message followed by '|'. A valid first
                        ' record named ABC with no QXBAN, no validation message and one Insert
                        ' message gives: file, four tabs, 0, ABC, -, 1, empty, empty, 'Ajout du
                        ' destinataire|'.
                        ligneRapport.Append(msgRapport.nomFichier).Append(vbTab).Append(vbTab).Append(vbTab).Append(vbTab)
                        ligneRapport.Append(msgRapport.intIndexLigne).Append(vbTab)
                        ligneRapport.Append(msgRapport.raisonSociale).Append(vbTab)
                        ligneRapport.Append(msgRapport.IBAN).Append(vbTab)
                        ligneRapport.Append(If(msgRapport.isCorrect = True, "1", "0")).Append(vbTab)
                        ligneRapport.Append(vbTab)
                        ligneRapport.Append(msgRapport.commentaire).Append(vbTab)

                        'listes des messages
                        For Each msg As String In msgRapport.listeMessages
                            ligneRapport.Append(msg).Append("|")
                        Next

                        swPrincipaleLog.WriteLine(ligneRapport.ToString)

                    Next

                    Dim ligneRecap As New System.Text.StringBuilder

                    ' Recap pairs are written one after another as key:value#, for example
                    ' 'Comptes émetteurs créés:1#Nombre de destinataires ajoutés:2#'.
                    For Each rowRepRecap As clsRecapRapport In Recap
                        ligneRecap.Append(rowRepRecap.cle).Append(":").Append(rowRepRecap.valeur).Append("#")
                    Next

                    swPrincipaleLog.WriteLine(ligneRecap.ToString)

                End Using

            Catch ex As Exception
                TurboDLL.General.AddErreurSev2ToLog("Erreur lors de l'écriture du rapport : " & ex.Message & ex.StackTrace)
                Return False
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Registers the sender's account as a company domiciliation when its IBAN is unknown. BIC,
        ''' IBAN or QXBAN come from the header of the first missive, missing values are derived from
        ''' each other or taken from the first credit transfer, and the ICQX identifier is
        ''' mandatory. Returns 'OK' after creating the DOMICILIATION_SOCIETE row and its NO_EMETTEUR
        ''' link, Nothing when the IBAN is already present, and the exception message for any
        ''' failure.
        ''' </summary>
        Private Function creerCompteEmetteurSMR(ByVal docSMR As TurboDLL.SEPAMAIL.SEPAMAIL_Fichier) As String
            Try

                Dim compteEmet As New clsInfosCompteEmetteur

                'récupération missive
                Dim msvTmp = docSMR.MsvCollection(0)

                'récupération BIC de l'émetteur
                Dim BICEmetteur As String = General.TransformeCStr(msvTmp.sepamail_missive_001.MsvHdr.Snd.BIC)

                If msvTmp.sepamail_missive_001.MsvHdr IsNot Nothing Then
                    Dim strIBAN As String = General.TransformeCStr(msvTmp.sepamail_missive_001.MsvHdr.Snd.IBAN)

                    If Not General.IsEmpty(BICEmetteur) Then
                        compteEmet.BIC = BICEmetteur
                    End If

                    If Not General.IsEmpty(strIBAN) Then
                        ' The same 'QX' prefix rule as in the parser decides whether the sender
                        ' identifier is stored as a QXBAN or an IBAN.
                        If strIBAN.StartsWith("QX") Then compteEmet.QXBAN = strIBAN Else compteEmet.IBAN = strIBAN
                    End If

                End If

                ' BIC fallback order: look it up from the IBAN, otherwise derive it from the
                ' QXBAN. With neither identifier, the BIC stays empty.
                If General.IsEmpty(compteEmet.BIC) Then

                    If Not General.IsEmpty(compteEmet.IBAN) Then
                        'recherche dans la BDD du BIC à partir de l'IBAN
                        BICEmetteur = TurboDLL.General.GetBicFromIban(compteEmet.IBAN)
                        If Not General.IsEmpty(BICEmetteur) Then
                            compteEmet.BIC = BICEmetteur
                        End If

                    ElseIf Not General.IsEmpty(compteEmet.QXBAN) Then
                        'récupération du BIC la banque à partir du QXBAN
                        compteEmet.BIC = General.getBICFromQXBAN(compteEmet.QXBAN)
                    End If

                End If

                ' When the header gave no IBAN, the first transaction's creditor IBAN is used. Any
                ' failure reaching that node, such as an empty collection or a missing element, is
                ' reported as 'IBAN non renseigné'.
                If General.IsEmpty(compteEmet.IBAN) Then
                    Try
                        compteEmet.IBAN = General.TransformeCStr(msvTmp.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgBdy.PaymentActivationRequest.sepamail_message_payment_activation_request_001.ReqCompl.Request.PmtInfCollection(0).CdtTrfTxCollection(0).CdtrAcct.Id.IBAN)
                    Catch ex As Exception
                        Throw New Exception("IBAN non renseigné")
                    End Try
                End If

                'récupération de l'ICQX (compte émetteur)
                Try
                    ' The ICQX is the first 'Othr' identifier of the first transaction's creditor
                    ' organisation. Without it no account is created, and the message 'ICQX non
                    ' renseigné' is returned.
                    compteEmet.ICQX = General.TransformeCStr(msvTmp.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgBdy.PaymentActivationRequest.sepamail_message_payment_activation_request_001.ReqCompl.Request.PmtInfCollection(0).CdtTrfTxCollection(0).Cdtr.Id.OrgId.OthrCollection(0).Id)
                Catch ex As Exception
                    Throw New Exception("ICQX non renseigné")
                End Try

                'vérification si le compte existe en BDD
                Dim bCompteEmetteurExist As Boolean = False

                ' The lookup strips spaces from the IBAN. The flag is set when no
                ' DOMICILIATION_SOCIETE row has that IBAN, so creation proceeds only for an
                ' account not yet registered.
                If Not General.IsEmpty(compteEmet.IBAN) Then
                    If BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM DOMICILIATION_SOCIETE WHERE DOS_IBAN = '" + TurboDLL.General.CleanSqlArgument(compteEmet.IBAN, False).Replace(" ", "") + "'", ListeModule.ModuleSociete.BDD) Is Nothing Then
                        bCompteEmetteurExist = True
                    End If
                End If

                If bCompteEmetteurExist Then

                    Dim strIntitule As String = String.Empty
                    Dim strNomBanque As String = TurboDLL.General.GetNomBankFromIban(compteEmet.IBAN)

                    ' When no bank name is found for the IBAN, the label base is 'CPT ' plus the
                    ' agency found for the BIC.
                    If General.IsEmpty(strNomBanque) Then strNomBanque = "CPT " & TurboDLL.General.GetAgenceFromCodeBic(compteEmet.BIC)
                    If General.IsEmpty(strNomBanque) Then strNomBanque = "COMPTE SEPAMAIL"

                    ' Cutting to 17 characters leaves room for a space and a two-digit counter
                    ' within the 20 characters given to DOS_INTITULE.
                    strNomBanque = TurboDLL.General.CutString(strNomBanque, 17)

                    Dim bPasExiste As Boolean = False
                    Dim numMax As Integer = 1

                    ' Tries counters 01, 02, and so on until no DOS_INTITULE matches; for example,
                    ' with 'BANQUE X 01' taken, the label becomes 'BANQUE X 02'. numMax is still
                    ' incremented after the free label is found, but strIntitule keeps the free
                    ' value.
                    Do While bPasExiste = False
                        strIntitule = strNomBanque & " " & numMax.ToString.PadLeft(2, "0"c)
                        If BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM DOMICILIATION_SOCIETE WHERE DOS_INTITULE = '" + TurboDLL.General.CleanSqlArgument(strIntitule) + "'", ListeModule.ModuleSociete.BDD) Is Nothing Then
                            bPasExiste = True
                        End If
                        numMax += 1
                    Loop

                    Dim insertDOS As New CLSRequeteInsert("DOMICILIATION_SOCIETE")

                    ' The four offsets chain as 4+5=9, 9+5=14, 14+11=25 and 25+2=27. They split
                    ' the characters after the country code and check digits of a 27-character
                    ' IBAN into bank code, branch code, account number and key.
                    Dim DOS_CB As String = TurboDLL.General.CutString(compteEmet.IBAN, 4, 5)
                    Dim DOS_CG As String = TurboDLL.General.CutString(compteEmet.IBAN, 9, 5)
                    Dim DOS_COMPTE As String = TurboDLL.General.CutString(compteEmet.IBAN, 14, 11)
                    Dim DOS_CLERIB As String = TurboDLL.General.CutString(compteEmet.IBAN, 25, 2)

                    insertDOS.add("DOS_INTITULE", TurboDLL.General.CleanSqlArgument(strIntitule), 20)
                    insertDOS.add("DOS_IBAN", compteEmet.IBAN, 34)
                    insertDOS.add("DOS_CB", DOS_CB, 5)
                    insertDOS.add("DOS_CG", DOS_CG, 5)
                    insertDOS.add("DOS_COMPTE", DOS_COMPTE, 11)
                    insertDOS.add("DOS_CLERIB", DOS_CLERIB, 2)
                    insertDOS.add("DOS_TYPE", "1")
                    insertDOS.add("DOS_BIC", compteEmet.BIC, 11)
                    insertDOS.add("DOS_DEVISE", "EUR")
                    insertDOS.addInteger("DOS_NBDECIMALE", 2)
                    insertDOS.add("DOS_QXBAN", compteEmet.QXBAN)

                    ' Bank, agency and head-office columns all take the agency found for the BIC,
                    ' else the bank name for the IBAN, else placeholders built from the BIC.
                    Dim strBqeTmp As String = TurboDLL.General.GetAgenceFromCodeBic(compteEmet.BIC)
                    If General.IsEmpty(strBqeTmp) Then strBqeTmp = General.ImportGeneralGetNomBankFromIban(General.TransformeCStr(compteEmet.IBAN))

                    If General.IsEmpty(strBqeTmp) Then
                        insertDOS.add("DOS_BANQUE", "BANQUE " & compteEmet.BIC, 40)
                        insertDOS.add("DOS_AGENCE", "AGENCE " & compteEmet.BIC, 24)
                        insertDOS.add("DOS_SIEGE", "SIEGE " & compteEmet.BIC, 24)
                    Else
                        insertDOS.add("DOS_BANQUE", strBqeTmp, 40)
                        insertDOS.add("DOS_AGENCE", strBqeTmp, 24)
                        insertDOS.add("DOS_SIEGE", strBqeTmp, 24)
                    End If

                    insertDOS.addInteger("DOS_SOLDE_INI", 0)

                    ' The file name is the society name and the bank label joined by '_', with the
                    ' label upper-cased and its spaces turned into '_', limited to 45 characters.
                    insertDOS.add("DOS_NOMFIC", String.Format("{0}_{1}", TurboDLL.General.CleanSqlArgument(Main.gstrNomSocieteImport), TurboDLL.General.CleanSqlArgument(strNomBanque).ToUpper.Replace(" ", "_")), 45)

                    insertDOS.addInteger("SOC_CODE", Main.gstrNumSocImp)

                    Dim strErreur As String = String.Empty

                    'enregistrement
                    If BaseDeDonnees.AddRequeteTransaction(insertDOS.ToRequeteString, ListeModule.ModuleSociete.BDD, True, strErreur) = False Then
                        Throw New Exception("Erreur lors de l'ajout du compte émetteur : " & strErreur)
                    End If

                    ' Read right after the insert, so that it gives the identifier of the new
                    ' domiciliation for the NO_EMETTEUR row.
                    Dim DOS_CODE As String = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ListeModule.ModuleSociete.BDD)

                    'Enregistrement des ICQX

                    insertDOS = New CLSRequeteInsert("NO_EMETTEUR")
                    ' The issuer-number row ties the new domiciliation to application code 'SMR'
                    ' and to the ICQX.
                    insertDOS.addInteger("DOS_CODE", DOS_CODE)
                    insertDOS.add("APPL_CODE", "SMR")
                    insertDOS.add("DOS_EMETTEUR", compteEmet.ICQX)

                    strErreur = String.Empty
                    If BaseDeDonnees.AddRequeteTransaction(insertDOS.ToRequeteString, ListeModule.ModuleSociete.BDD, True, strErreur) = False Then
                        Throw New Exception("Erreur lors de l'ajout du compte émetteur : " & strErreur)
                    End If

                    Return "OK"
                Else
                    Return Nothing
                End If
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function

#Region "Class EntrySepaMail"
        ''' <summary>
        ''' One import record, holding every value as a string whatever its final type. The parsers
        ''' fill it, Validate checks and completes it and records problems in lstErreurs and
        ''' isValid, and Insert writes it to the SEPAmail database, adding progress messages to the
        ''' same list.
        ''' </summary>
        Public Class EntrySepaMail

            ''' <summary>
            ''' Sets human-readable labels for every field. Both parsers call ViderChamps right
            ''' after construction, which replaces all of them with empty strings.
            ''' </summary>
            Public Sub New()
                DEST_CODE = "Code Destinataire*"
                DEST_RS = "Raison Sociale Destinataire*"
                DEST_AD1 = "Champ Adresse 1 Destinataire"
                DEST_AD2 = "Champ Adresse 2 Destinataire"
                DEST_MAIL = "Adresse e-mail"
                DEST_REF = "Référence Destinataire"
                DEST_CODEPAYS = "Code Pays Destinataire"

                BQE_CODEPAYS = "Code Pays Banque"
                BQE_NOM = "Nom Banque"
                BQE_BIC = "BIC Banque*"

                DOD_AGENCE = "Agence"
                DOD_IBAN = "IBAN*"
                DOD_QXBAN = "QXBAN*"

                GROUPE_NOM = "Nom Groupe*"
                GROUPE_AUTO = "Règlements Automatiques (-1 = Oui, 0 = Non)"
                GROUPE_MONTANT = "Montant dans le groupe*"
                GROUPE_PERIODICITE = "Périodicité (en mois)"
                GROUPE_DATE_PREMIER_DRE = "Date Première DRE"
                GROUPE_NB_DRE = "Nombre de DRE"
                GROUPE_DATE_FIN_DRE = "Date Fin des règlements"
                GROUPE_DATE_DERNIER_DRE = "Date Dernière DRE émise"
                GROUPE_NB_JOURS_AVANT_EXPIRATION = "Nombre de jours avant expiration (Groupe)"
                GROUPE_RI = "Libellé Motif Groupe*"
                GROUPE_REF_ID = "Référence Groupe*"
                GROUPE_MODIF_MONTANT_ACCEPTEE = "Modification de montant acceptée Groupe"
                GROUPE_PAIEMENT_IMMEDIAT = "Paiement immédiat Groupe"
                GROUPE_PREFERENCE_IMMEDIATE = "Préférence immédiate Groupe"
                GROUPE_ULTDBT_RS = "Raison sociale destinataire final Groupe"

                DRE_MONTANT = "Montant Demande de règlement*"
                DRE_RI = "Libellé Motif"
                DRE_REF_ID = "Référence*"
                DRE_MODIF_MONTANT_ACCEPTEE = "Modification de montant acceptée"
                DRE_PAIEMENT_IMMEDIAT = "Paiement immédiat"
                DRE_PREFERENCE_IMMEDIATE = "Préférence immédiate"
                DRE_ULTDBT_RS = "Raison sociale destinataire final"
                DRE_DATE_EXECUTION = "Date de paiement demandée*"
                DRE_DATE_EXPIRATION = "Date d'expiration*"
                DRE_DATE_ACCEPTE = "Date où la demande a été acceptée"

                DRE_ETAT_DRE = "Etat de la Demande (='EN_ATENTE', 'EXPIRE', 'REFUSE', 'ACCEPTE', 'ACCEPTE_PARTIEL', 'ERREUR_TECHNIQUE')"
                DRE_DATE_LAST_ETAT = "Date de dernière mise à jour de l'état"
                DRE_PAYE = "Demande payée"
                DRE_MONTANT_ACCEPTE = "Montant accepté"
                DRE_MONTANT_PAYE = "Montant payé"
                DRE_DATE_PAYE = "Date de paiement effectif"
                DRE_PARAMS_DIVERS = "Paramètres divers"
                DRE_COMMENTAIRE = "Commentaires"
                DRE_CODE_OPE = "Code opération (='SMR')"

            End Sub
            ''' <summary>
            ''' Uses reflection over the public properties and resets only the String-typed ones, so
            ''' lstErreurs and isValid are left unchanged.
            ''' </summary>
            Public Sub ViderChamps()
                Dim objProperites() As PropertyInfo = Me.GetType.GetProperties
                For k As Integer = 0 To objProperites.Length - 1
                    If objProperites(k).PropertyType Is GetType(String) Then
                        objProperites(k).SetValue(Me, "", Nothing)
                    End If
                Next

            End Sub
            Public Property DEST_CODE() As String
            Public Property DEST_RS() As String

            Public Property DEST_AD1() As String
            Public Property DEST_AD2() As String

            Public Property DEST_MAIL() As String

            Public Property DEST_REF() As String
            Public Property DEST_CODEPAYS() As String

            Public Property BQE_CODEPAYS() As String
            Public Property BQE_NOM() As String
            Public Property BQE_BIC() As String
            Public Property DOD_AGENCE() As String
            Public Property DOD_IBAN() As String

            Public Property DOD_QXBAN() As String

            Public Property GROUPE_NOM() As String
            Public Property GROUPE_AUTO() As String
            Public Property GROUPE_MONTANT() As String
            Public Property GROUPE_PERIODICITE() As String
            Public Property GROUPE_DATE_PREMIER_DRE() As String
            Public Property GROUPE_NB_DRE() As String
            Public Property GROUPE_DATE_FIN_DRE() As String
            Public Property GROUPE_DATE_DERNIER_DRE() As String
            Public Property GROUPE_NB_JOURS_AVANT_EXPIRATION() As String
            Public Property GROUPE_RI() As String
            Public Property GROUPE_REF_ID() As String
            Public Property GROUPE_MODIF_MONTANT_ACCEPTEE() As String
            Public Property GROUPE_PAIEMENT_IMMEDIAT() As String
            Public Property GROUPE_PREFERENCE_IMMEDIATE() As String
            Public Property GROUPE_ULTDBT_RS() As String

            Public Property DRE_MONTANT() As String
            Public Property DRE_RI() As String
            Public Property DRE_REF_ID() As String
            Public Property DRE_MODIF_MONTANT_ACCEPTEE() As String
            Public Property DRE_PAIEMENT_IMMEDIAT() As String
            Public Property DRE_PREFERENCE_IMMEDIATE() As String
            Public Property DRE_ULTDBT_RS() As String
            Public Property DRE_DATE_EXECUTION() As String
            Public Property DRE_DATE_EXPIRATION() As String
            Public Property DRE_DATE_ACCEPTE() As String

            Public Property DRE_ETAT_DRE() As String
            Public Property DRE_DATE_LAST_ETAT() As String
            Public Property DRE_PAYE() As String
            Public Property DRE_MONTANT_ACCEPTE() As String
            Public Property DRE_MONTANT_PAYE() As String
            Public Property DRE_DATE_PAYE() As String
            Public Property DRE_PARAMS_DIVERS() As String
            Public Property DRE_COMMENTAIRE() As String
            Public Property DRE_CODE_OPE() As String


            ''' <summary>
            ''' Shared by Validate and Insert. Inserer_Enregistrements moves the validation messages
            ''' into the report comment and clears the list before Insert adds its own messages.
            ''' </summary>
            Property lstErreurs As New List(Of String)
            ''' <summary>
            ''' Starts True. A failed Validate or a failed Insert step sets it False, and
            ''' Inserer_Enregistrements skips Insert for False.
            ''' </summary>
            Property isValid As Boolean = True

            ''' <summary>
            ''' Passes each field through Patterns.Clean against the data dictionary, then applies
            ''' business rules that fill defaults and derive missing values. A rule that throws
            ''' stops processing at that point: its message goes to lstErreurs, isValid becomes
            ''' False, and the defaults after the failing rule are not applied.
            ''' </summary>
            Public Sub Validate()
                Try
                    Dim lstErr As New List(Of String)
                    'validation destinataire
                    Dim eDestinataire As New MCD.Destinataire
                    ' Each call passes the value, its expected kind, the matching column of the
                    ' MCD entity and the Shared data dictionary, with messages collected in the
                    ' local lstErr.
                    Patterns.Clean(DEST_CODE, Patterns.TypeDonneeAttendu.type_string_classique, eDestinataire.DEST_CODE, _dtMCD, lstErr)
                    Patterns.Clean(DEST_RS, Patterns.TypeDonneeAttendu.type_string_classique, eDestinataire.DEST_RS, _dtMCD, lstErr)

                    Patterns.Clean(DEST_AD1, Patterns.TypeDonneeAttendu.type_string_classique, eDestinataire.DEST_AD1, _dtMCD, lstErr)
                    Patterns.Clean(DEST_AD2, Patterns.TypeDonneeAttendu.type_string_classique, eDestinataire.DEST_AD2, _dtMCD, lstErr)
                    Patterns.Clean(DEST_MAIL, Patterns.TypeDonneeAttendu.type_mail, eDestinataire.DEST_MAIL, _dtMCD, lstErr)
                    Patterns.Clean(DEST_CODEPAYS, Patterns.TypeDonneeAttendu.type_string_alpha, eDestinataire.DEST_CODEPAYS, _dtMCD, lstErr)
                    eDestinataire = Nothing

                    'validation banque
                    Dim eBanque As New MCD.Banque
                    Patterns.Clean(BQE_CODEPAYS, Patterns.TypeDonneeAttendu.type_string_alpha, eBanque.BQE_CODEPAYS, _dtMCD, lstErr)
                    Patterns.Clean(BQE_NOM, Patterns.TypeDonneeAttendu.type_string_alphanum, eBanque.BQE_NOM, _dtMCD, lstErr)
                    Patterns.Clean(BQE_BIC, Patterns.TypeDonneeAttendu.type_string_alphanum, eBanque.BQE_BIC, _dtMCD, lstErr)
                    eBanque = Nothing

                    'validation domiciliation
                    Dim eDomiciliationDestinataire As New MCD.Domiciliation
                    Patterns.Clean(DOD_AGENCE, Patterns.TypeDonneeAttendu.type_string_classique, eDomiciliationDestinataire.DOD_AGENCE, _dtMCD, lstErr)
                    Patterns.Clean(DOD_IBAN, Patterns.TypeDonneeAttendu.type_iban, eDomiciliationDestinataire.DOD_IBAN, _dtMCD, lstErr)
                    Patterns.Clean(DOD_QXBAN, Patterns.TypeDonneeAttendu.type_iban, eDomiciliationDestinataire.DOD_QXBAN, _dtMCD, lstErr)
                    eDomiciliationDestinataire = Nothing

                    'validation Groupe
                    Dim eGroupe As New MCD.RepereDestinataire
                    Patterns.Clean(GROUPE_NOM, Patterns.TypeDonneeAttendu.type_string_classique, eGroupe.DEST_REPERE, _dtMCD, lstErr)
                    Patterns.Clean(GROUPE_AUTO, Patterns.TypeDonneeAttendu.type_boolean, eGroupe.DEST_AUTO, _dtMCD, lstErr)
                    Patterns.Clean(GROUPE_MONTANT, Patterns.TypeDonneeAttendu.type_montant_positif, eGroupe.DEST_MONTANT, _dtMCD, lstErr)
                    Patterns.Clean(GROUPE_RI, Patterns.TypeDonneeAttendu.type_string_classique, eGroupe.DEST_RI, _dtMCD, lstErr)
                    Patterns.Clean(GROUPE_REF_ID, Patterns.TypeDonneeAttendu.type_string_classique, eGroupe.DEST_REF_ID, _dtMCD, lstErr)
                    Patterns.Clean(GROUPE_PERIODICITE, Patterns.TypeDonneeAttendu.type_entier, eGroupe.DEST_PERIODICITE, _dtMCD, lstErr)
                    Patterns.Clean(GROUPE_DATE_PREMIER_DRE, Patterns.TypeDonneeAttendu.type_date, eGroupe.DEST_PREMIER_DRE, _dtMCD, lstErr)
                    Patterns.Clean(GROUPE_NB_DRE, Patterns.TypeDonneeAttendu.type_entier, eGroupe.DEST_NB_DRE, _dtMCD, lstErr)
                    Patterns.Clean(GROUPE_DATE_FIN_DRE, Patterns.TypeDonneeAttendu.type_date, eGroupe.DEST_FIN_DRE, _dtMCD, lstErr)
                    Patterns.Clean(GROUPE_DATE_DERNIER_DRE, Patterns.TypeDonneeAttendu.type_date, eGroupe.DEST_TOP_DATE, _dtMCD, lstErr)
                    Patterns.Clean(GROUPE_NB_JOURS_AVANT_EXPIRATION, Patterns.TypeDonneeAttendu.type_entier, eGroupe.NB_JOURS_AVANT_EXPIRATION, _dtMCD, lstErr)
                    Patterns.Clean(GROUPE_MODIF_MONTANT_ACCEPTEE, Patterns.TypeDonneeAttendu.type_boolean, eGroupe.MODIF_MONTANT_ACCEPTEE, _dtMCD, lstErr)
                    Patterns.Clean(GROUPE_PAIEMENT_IMMEDIAT, Patterns.TypeDonneeAttendu.type_boolean, eGroupe.PAIEMENT_IMMEDIAT, _dtMCD, lstErr)
                    Patterns.Clean(GROUPE_PREFERENCE_IMMEDIATE, Patterns.TypeDonneeAttendu.type_boolean, eGroupe.PREFERENCE_IMMEDIATE, _dtMCD, lstErr)
                    Patterns.Clean(GROUPE_ULTDBT_RS, Patterns.TypeDonneeAttendu.type_string_classique, eGroupe.ULTDEB_RS, _dtMCD, lstErr)
                    eGroupe = Nothing


                    'validation demande règlement
                    Dim eDemandeReglement As New MCD.DemandeReglement
                    Patterns.Clean(DRE_RI, Patterns.TypeDonneeAttendu.type_string_classique, eDemandeReglement.DRE_RI, _dtMCD, lstErr)
                    Patterns.Clean(DRE_REF_ID, Patterns.TypeDonneeAttendu.type_string_classique, eDemandeReglement.DRE_REF_ID, _dtMCD, lstErr)
                    Patterns.Clean(DRE_MONTANT, Patterns.TypeDonneeAttendu.type_montant_positif, eDemandeReglement.DRE_MONTANT, _dtMCD, lstErr)

                    Patterns.Clean(DRE_MODIF_MONTANT_ACCEPTEE, Patterns.TypeDonneeAttendu.type_boolean, eDemandeReglement.MODIF_MONTANT_ACCEPTEE, _dtMCD, lstErr)
                    Patterns.Clean(DRE_PAIEMENT_IMMEDIAT, Patterns.TypeDonneeAttendu.type_boolean, eDemandeReglement.PAIEMENT_IMMEDIAT, _dtMCD, lstErr)
                    Patterns.Clean(DRE_PREFERENCE_IMMEDIATE, Patterns.TypeDonneeAttendu.type_boolean, eDemandeReglement.PREFERENCE_IMMEDIATE, _dtMCD, lstErr)

                    Patterns.Clean(DRE_DATE_EXECUTION, Patterns.TypeDonneeAttendu.type_date, eDemandeReglement.DRE_EXECUTION, _dtMCD, lstErr)
                    Patterns.Clean(DRE_DATE_EXPIRATION, Patterns.TypeDonneeAttendu.type_date, eDemandeReglement.DRE_EXPIRATION, _dtMCD, lstErr)
                    Patterns.Clean(DRE_DATE_ACCEPTE, Patterns.TypeDonneeAttendu.type_date, eDemandeReglement.DATE_ACCEPTE, _dtMCD, lstErr)
                    Patterns.Clean(DRE_ULTDBT_RS, Patterns.TypeDonneeAttendu.type_string_classique, eDemandeReglement.ULTDBT_RS, _dtMCD, lstErr)

                    Patterns.Clean(DRE_ETAT_DRE, Patterns.TypeDonneeAttendu.type_string_classique, eDemandeReglement.ETAT_DRE, _dtMCD, lstErr)
                    Patterns.Clean(DRE_DATE_LAST_ETAT, Patterns.TypeDonneeAttendu.type_date, eDemandeReglement.DATE_LAST_ETAT, _dtMCD, lstErr)
                    Patterns.Clean(DRE_PAYE, Patterns.TypeDonneeAttendu.type_boolean, eDemandeReglement.PAYE, _dtMCD, lstErr)
                    Patterns.Clean(DRE_MONTANT_ACCEPTE, Patterns.TypeDonneeAttendu.type_montant_positif, eDemandeReglement.MONTANT_ACCEPTE, _dtMCD, lstErr)
                    Patterns.Clean(DRE_MONTANT_PAYE, Patterns.TypeDonneeAttendu.type_montant_positif, eDemandeReglement.MONTANT_PAYE, _dtMCD, lstErr)

                    Patterns.Clean(DRE_DATE_PAYE, Patterns.TypeDonneeAttendu.type_date, eDemandeReglement.DATE_PAYE, _dtMCD, lstErr)
                    Patterns.Clean(DRE_PARAMS_DIVERS, Patterns.TypeDonneeAttendu.type_string_classique, eDemandeReglement.DRE_PARAMS_DIVERS, _dtMCD, lstErr)
                    Patterns.Clean(DRE_COMMENTAIRE, Patterns.TypeDonneeAttendu.type_string_classique, eDemandeReglement.DRE_COMMENTAIRE, _dtMCD, lstErr)
                    Patterns.Clean(DRE_CODE_OPE, Patterns.TypeDonneeAttendu.type_string_classique, eDemandeReglement.CODE_OPE, _dtMCD, lstErr)

                    eDemandeReglement = Nothing

                    ' These group rules run only when the record already names a group. A group
                    ' name supplied later from Main.gstrNomGroupeImport does not go through them.
                    If General.IsEmpty(GROUPE_NOM) = False Then

                        ' An empty group amount is replaced by 1 with a warning, and the record
                        ' stays valid.
                        If General.IsEmpty(GROUPE_MONTANT) Then
                            lstErreurs.Add("Attention : montant absent ou incorrect, remplacé par un montant d'un euro")
                            GROUPE_MONTANT = "1"
                        End If

                        If General.IsEmpty(GROUPE_AUTO) = False Then
                            ' For automatic settlements ('oui', 'true' or '-1', compared in lower
                            ' case) with no first date, the first settlement date defaults to
                            ' today.
                            If GROUPE_AUTO.ToLower = "oui" OrElse GROUPE_AUTO.ToLower = "true" OrElse GROUPE_AUTO = "-1" Then
                                If General.IsEmpty(GROUPE_DATE_PREMIER_DRE) Then GROUPE_DATE_PREMIER_DRE = DateTime.Now.ToShortDateString
                            End If


                            ' With any non-empty GROUPE_AUTO value, including '0', a first date
                            ' after the end date rejects the record through the exception handler
                            ' below.
                            If TurboDLL.General.TransformeCDateTime(GROUPE_DATE_PREMIER_DRE) > TurboDLL.General.TransformeCDateTime(GROUPE_DATE_FIN_DRE) Then
                                Throw New Exception("La date de début des règlements automatiques '" & GROUPE_DATE_PREMIER_DRE & "' est après la date de fin '" & GROUPE_DATE_FIN_DRE & "'")
                            End If
                        End If

                        ' TryParse uses the current culture and overwrites dblMtTotal, which only
                        ' serves as the test. An amount it cannot read becomes '1' with a warning:
                        ' 'abc' gives '1', while '12,50' is kept as written under a culture with a
                        ' decimal comma.
                        Dim dblMtTotal As Decimal = Decimal.One
                        If Decimal.TryParse(GROUPE_MONTANT, dblMtTotal) = False Then
                            lstErreurs.Add("Attention : montant absent ou incorrect, remplacé par un montant d'un euro")
                            GROUPE_MONTANT = "1"
                        End If

                    End If


                    'DEST_CODE
                    If General.IsEmpty(DEST_CODE) Then Throw New Exception("Code destinataire absent")
                    'DRE_RS
                    If General.IsEmpty(DEST_RS) Then DEST_RS = DEST_CODE
                    ' Missing identity data is fatal: no recipient code, or neither IBAN nor
                    ' QXBAN, makes the record invalid. The company name defaults to the code just
                    ' before this check.
                    If General.IsEmpty(DOD_IBAN) AndAlso General.IsEmpty(DOD_QXBAN) Then Throw New Exception("IBAN et QXBAN absents")
                    ' A BIC is derived from the IBAN only, so a QXBAN-only record may keep an
                    ' empty BIC. An IBAN with no matching BIC rejects the record.
                    If General.IsEmpty(BQE_BIC) AndAlso General.IsEmpty(DOD_IBAN) = False Then
                        BQE_BIC = TurboDLL.General.GetBicFromIban(DOD_IBAN)
                        If General.IsEmpty(BQE_BIC) Then
                            Throw New Exception("BIC absent et aucune correspondance de BIC trouvée pour l'IBAN  " & DOD_IBAN)
                        End If
                    End If

                    ' Agency fallback chain: the bank name for the IBAN, then the agency of the
                    ' BIC derived from the QXBAN, then 'AGENCE ' plus a slice of the QXBAN taken
                    ' by CutString.
                    If (General.IsEmpty(DOD_AGENCE) AndAlso General.IsEmpty(DOD_IBAN) = False) Then DOD_AGENCE = TurboDLL.General.GetNomBankFromIban(DOD_IBAN)


                    If (General.IsEmpty(DOD_AGENCE) AndAlso General.IsEmpty(DOD_QXBAN) = False) Then DOD_AGENCE = TurboDLL.General.GetAgenceFromCodeBic(General.getBICFromQXBAN(DOD_QXBAN))

                    If General.IsEmpty(DOD_AGENCE) Then DOD_AGENCE = "AGENCE " + TurboDLL.General.CutString(DOD_QXBAN, 10)

                    ' Country codes are tried from the full BIC, then its first eight characters,
                    ' then two slices of the QXBAN, stopping at the first non-empty result.
                    ' BQE_CODEPAYS below repeats the same chain on its own.
                    If General.IsEmpty(DEST_CODEPAYS) Then

                        '1 - les 2 premiers lettres du BIC donnent le code pays
                        If General.IsEmpty(BQE_BIC) = False Then DEST_CODEPAYS = General.GetCodePaysFromCodeBic(BQE_BIC)

                        '2 - les 2 premiers lettres du BQE_CODEBIC donnent le code pays
                        If General.IsEmpty(DEST_CODEPAYS) AndAlso General.IsEmpty(BQE_BIC) = False Then DEST_CODEPAYS = General.GetCodePaysFromCodeBic(TurboDLL.General.CutString(BQE_BIC, 8))

                        '3 - les 2 premiers lettres du DOD_QXBAN donnent le code pays
                        If General.IsEmpty(DEST_CODEPAYS) AndAlso General.IsEmpty(DOD_QXBAN) = False Then DEST_CODEPAYS = General.GetCodePaysFromCodeBic(TurboDLL.General.CutString(DOD_QXBAN, 4, 11))

                        '4 - les 2 premiers lettres du DOD_QXBAN donnent le code pays
                        If General.IsEmpty(DEST_CODEPAYS) AndAlso General.IsEmpty(DOD_QXBAN) = False Then DEST_CODEPAYS = General.GetCodePaysFromCodeBic(TurboDLL.General.CutString(DOD_QXBAN, 4, 8))

                    End If

                    ' Same chain as for DEST_CODEPAYS; both codes can stay empty when no source
                    ' yields one.
                    If General.IsEmpty(BQE_CODEPAYS) Then

                        '1 - les 2 premiers lettres du BIC donnent le code pays
                        If General.IsEmpty(BQE_BIC) = False Then BQE_CODEPAYS = General.GetCodePaysFromCodeBic(BQE_BIC)

                        '2 - les 2 premiers lettres du BQE_CODEBIC donnent le code pays
                        If General.IsEmpty(BQE_CODEPAYS) AndAlso General.IsEmpty(BQE_BIC) = False Then BQE_CODEPAYS = General.GetCodePaysFromCodeBic(TurboDLL.General.CutString(BQE_BIC, 8))

                        '3 - les 2 premiers lettres du DOD_QXBAN donnent le code pays
                        If General.IsEmpty(BQE_CODEPAYS) AndAlso General.IsEmpty(DOD_QXBAN) = False Then BQE_CODEPAYS = General.GetCodePaysFromCodeBic(TurboDLL.General.CutString(DOD_QXBAN, 4, 11))

                        '4 - les 2 premiers lettres du DOD_QXBAN donnent le code pays
                        If General.IsEmpty(BQE_CODEPAYS) AndAlso General.IsEmpty(DOD_QXBAN) = False Then BQE_CODEPAYS = General.GetCodePaysFromCodeBic(TurboDLL.General.CutString(DOD_QXBAN, 4, 8))

                    End If

                    ' The import-wide group name applies only to records that name no group
                    ' themselves.
                    If General.IsEmpty(Main.gstrNomGroupeImport) = False AndAlso General.IsEmpty(GROUPE_NOM) Then GROUPE_NOM = Main.gstrNomGroupeImport


                    ' A group without an amount takes the payment-request amount, or 1 when there
                    ' is none; for example, a DRE_MONTANT of '25' gives GROUPE_MONTANT '25'. The
                    ' expiry delay is computed only in this branch.
                    If General.IsEmpty(GROUPE_NOM) = False AndAlso General.IsEmpty(GROUPE_MONTANT) Then

                        If General.IsEmpty(DRE_MONTANT) = False Then
                            GROUPE_MONTANT = DRE_MONTANT
                        Else
                            GROUPE_MONTANT = "1"
                        End If

                        If General.IsEmpty(GROUPE_NB_JOURS_AVANT_EXPIRATION) AndAlso General.IsEmpty(DRE_DATE_EXPIRATION) = False Then

                            ' Days between the execution and expiration dates, rounded by CInt;
                            ' execution on the 1st and expiry on the 31st of the same month gives
                            ' 30. When no expiry date is known, the Parametrage default is used if
                            ' it is positive.
                            Dim iNbJours As Integer = CInt((TurboDLL.General.TransformeCDateTime(DRE_DATE_EXPIRATION) - TurboDLL.General.TransformeCDateTime(DRE_DATE_EXECUTION)).TotalDays)

                            GROUPE_NB_JOURS_AVANT_EXPIRATION = CStr(iNbJours)
                        ElseIf General.IsEmpty(GROUPE_NB_JOURS_AVANT_EXPIRATION) AndAlso Parametrage.Nb_Jours_Avant_Expirations > 0 Then
                            GROUPE_NB_JOURS_AVANT_EXPIRATION = CStr(Parametrage.Nb_Jours_Avant_Expirations)
                        End If

                    End If

                    ' For XML imports (Shared CSV flag False), the group's immediate-payment and
                    ' amount-modification flags come from Parametrage and replace what the file
                    ' supplied. CSV imports keep their own columns.
                    If General.IsEmpty(GROUPE_NOM) = False AndAlso _isFichierCSV = False Then

                        GROUPE_PAIEMENT_IMMEDIAT = CStr(Parametrage.Paiement_Immediat_Accepte)
                        GROUPE_MODIF_MONTANT_ACCEPTEE = CStr(Parametrage.Modification_Paiement_Acceptee)

                    End If

                Catch ex As Exception
                    lstErreurs.Add(ex.Message)
                    isValid = False
                End Try
            End Sub

            ''' <summary>
            ''' Writes the record in dependency order: recipient, bank, company link, domiciliation,
            ''' group link, then the payment request, each step using the identifiers obtained by
            ''' the earlier ones. Every query goes through its own AddRequeteTransaction call. On
            ''' the first failure the error is recorded, isValid becomes False and the method
            ''' returns without undoing the steps already run.
            ''' </summary>
            Public Sub Insert(ByRef blnDestinataireAjoute As Boolean, ByRef blnDestinataireRattacheALaSociete As Boolean, ByRef blnDomiciliationAjoutee As Boolean, ByRef blnGroupeAjoute As Boolean, ByRef blnDemandeReglementAjoutee As Boolean)

                'destinataire
                Dim strId_dest As String = BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSEPAmailRUBIS.BDD, "DESTINATAIRE", "ID_DEST", String.Format("DEST_CODE ='{0}'", TurboDLL.General.CleanSqlArgument(DEST_CODE)))

                ' Remembered so that a new recipient always gets a new domiciliation, with no
                ' lookup.
                Dim bModeAjout As Boolean = False

                If General.IsEmpty(strId_dest) Then

                    bModeAjout = True

                    Dim sqlInsertDestinataire As New CLSRequeteInsert("DESTINATAIRE")
                    sqlInsertDestinataire.add("DEST_CODE", DEST_CODE)
                    ' Text values go through CleanSqlArgument and are quoted by hand with addBrut.
                    ' Optional columns are added only when non-empty.
                    sqlInsertDestinataire.addBrut("DEST_RS", "'" & TurboDLL.General.CleanSqlArgument(DEST_RS) & "'")

                    If General.IsEmpty(DEST_AD1) = False Then sqlInsertDestinataire.addBrut("DEST_AD1", "'" & TurboDLL.General.CleanSqlArgument(DEST_AD1) & "'")
                    If General.IsEmpty(DEST_AD2) = False Then sqlInsertDestinataire.addBrut("DEST_AD2", "'" & TurboDLL.General.CleanSqlArgument(DEST_AD2) & "'")
                    If General.IsEmpty(DEST_MAIL) = False Then sqlInsertDestinataire.addBrut("DEST_MAIL", "'" & TurboDLL.General.CleanSqlArgument(DEST_MAIL) & "'")
                    If General.IsEmpty(DEST_REF) = False Then sqlInsertDestinataire.addBrut("DEST_REF", "'" & TurboDLL.General.CleanSqlArgument(DEST_REF) & "'")
                    If General.IsEmpty(DEST_CODEPAYS) = False Then sqlInsertDestinataire.addBrut("DEST_CODEPAYS", "'" & TurboDLL.General.CleanSqlArgument(DEST_CODEPAYS) & "'")

                    Dim strError As String = String.Empty
                    If BaseDeDonnees.AddRequeteTransaction(sqlInsertDestinataire.ToRequeteString(False, False), ListeModule.ModuleSEPAmailRUBIS.BDD, True, strError) = False Then
                        lstErreurs.Add("Erreur lors de l'insertion du destinataire : " & strError)
                        isValid = False
                        Exit Sub
                    End If

                    lstErreurs.Add("Ajout du destinataire")

                    blnDestinataireAjoute = True

                    'récupérer l'Iddestinataire
                    strId_dest = General.TransformeCStr(BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ListeModule.ModuleSEPAmailRUBIS.BDD))
                Else
                    ' For an existing recipient, the name is always updated and the optional
                    ' fields only when the record supplies them, so empty file values leave stored
                    ' data unchanged.
                    lstErreurs.Add("Destinataire déjà présent")

                    Dim sqlRequeteUpdateDetinataire As New CLSRequeteUpdate("DESTINATAIRE")

                    Dim eDest As New MCD.Destinataire
                    sqlRequeteUpdateDetinataire.addBrut(eDest.DEST_RS, "'" & TurboDLL.General.CleanSqlArgument(DEST_RS) & "'")

                    If General.IsEmpty(DEST_AD1) = False Then sqlRequeteUpdateDetinataire.addBrut(eDest.DEST_AD1, "'" & TurboDLL.General.CleanSqlArgument(DEST_AD1) & "'")
                    If General.IsEmpty(DEST_AD2) = False Then sqlRequeteUpdateDetinataire.addBrut(eDest.DEST_AD2, "'" & TurboDLL.General.CleanSqlArgument(DEST_AD2) & "'")

                    If General.IsEmpty(DEST_CODEPAYS) = False Then sqlRequeteUpdateDetinataire.addBrut(eDest.DEST_CODEPAYS, "'" & TurboDLL.General.CleanSqlArgument(DEST_CODEPAYS) & "'")
                    If General.IsEmpty(DEST_MAIL) = False Then sqlRequeteUpdateDetinataire.addMail(eDest.DEST_MAIL, DEST_MAIL)
                    If General.IsEmpty(DEST_REF) = False Then sqlRequeteUpdateDetinataire.addBrut(eDest.DEST_REF, "'" & TurboDLL.General.CleanSqlArgument(DEST_REF) & "'")

                    sqlRequeteUpdateDetinataire.addWhereInteger("ID_DEST", strId_dest)
                    eDest = Nothing

                    Dim strError As String = ""
                    If BaseDeDonnees.AddRequeteTransaction(sqlRequeteUpdateDetinataire.toRequeteString(False, False), ListeModule.ModuleSEPAmailRUBIS.BDD, True, strError) = False Then
                        lstErreurs.Add("Erreur lors de la mise à jour du destinataire : " & strError)
                        isValid = False
                        Exit Sub
                    End If

                End If

                'banque
                Dim strIdBanque As String = String.Empty
                ' Bank rows are looked up and created by BIC. Without a BIC, strIdBanque stays
                ' empty, and the domiciliation and request rows get no bank id.
                If General.IsEmpty(BQE_BIC) = False Then

                    strIdBanque = BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSEPAmailRUBIS.BDD, "BANQUE", "ID_BANQUE", String.Format("BQE_BIC ='{0}'", TurboDLL.General.CleanSqlArgument(BQE_BIC)))

                    If General.IsEmpty(strIdBanque) Then

                        Dim sqlInsertBanque As New CLSRequeteInsert("BANQUE")
                        sqlInsertBanque.addBrut("BQE_CODEPAYS", "'" & TurboDLL.General.CleanSqlArgument(BQE_CODEPAYS) & "'")

                        sqlInsertBanque.addBrut("BQE_NOM", "'" & TurboDLL.General.CleanSqlArgument(BQE_NOM) & "'")
                        sqlInsertBanque.addBrut("BQE_BIC", "'" & TurboDLL.General.CleanSqlArgument(BQE_BIC) & "'")

                        Dim strError As String = String.Empty
                        If BaseDeDonnees.AddRequeteTransaction(sqlInsertBanque.ToRequeteString(False, False), ListeModule.ModuleSEPAmailRUBIS.BDD, True, strError) = False Then
                            lstErreurs.Add("Erreur lors de l'insertion de la banque : " & strError)
                            isValid = False
                            Exit Sub
                        End If
                        lstErreurs.Add("Ajout de la banque '" & BQE_BIC & "'")
                        'récupérer l'Idbqe
                        strIdBanque = CStr(General.TransformeCStr(BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ListeModule.ModuleSEPAmailRUBIS.BDD)))
                    End If
                End If

                'rattachement à la société
                Dim strIdRattacheSoc As String = CStr(BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSEPAmailRUBIS.BDD, "SOCIETE_DESTINATAIRE", "ID_DEST", String.Format("SOC_CODE = {0} AND ID_DEST = {1}", Main.gstrNumSocImp, strId_dest)))

                'si le rattachement n'existe pas alors création
                If strIdRattacheSoc Is Nothing Then

                    ' A Nothing lookup result for the SOC_CODE and ID_DEST pair means the
                    ' recipient is not yet linked to the importing society, so the link is
                    ' inserted here.
                    Dim sqlInsertSocDest As New CLSRequeteInsert("SOCIETE_DESTINATAIRE")
                    sqlInsertSocDest.addInteger("SOC_CODE", Main.gstrNumSocImp)
                    sqlInsertSocDest.addInteger("ID_DEST", strId_dest)
                    Dim strError As String = String.Empty
                    If BaseDeDonnees.AddRequeteTransaction(sqlInsertSocDest.ToRequeteString(False, False), ListeModule.ModuleSEPAmailRUBIS.BDD, True, strError) = False Then
                        lstErreurs.Add("Erreur lors du rattachement du destinataire à la société : " & strError)
                        isValid = False
                        Exit Sub
                    End If
                    lstErreurs.Add("Rattachement à la société")

                    blnDestinataireRattacheALaSociete = True
                Else
                    lstErreurs.Add("Destinataire déjà rattaché à la société")
                End If

                'Domiciliation

                Dim strIdDomic As String = String.Empty
                Dim bAjoutDomiciliation As Boolean = False

                ' Existing recipients get a domiciliation lookup by QXBAN first and by IBAN
                ' otherwise. A new recipient skips the lookup, since it was created just above.
                If bModeAjout Then
                    bAjoutDomiciliation = True
                Else

                    If Not General.IsEmpty(DOD_QXBAN) Then
                        strIdDomic = BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSEPAmailRUBIS.BDD, "DOMICILIATION_DESTINATAIRE", "DOD_CODE", String.Format("DOD_QXBAN = '{0}' AND ID_DEST = {1}", TurboDLL.General.CleanSqlArgument(DOD_QXBAN), strId_dest))

                    ElseIf Not General.IsEmpty(DOD_IBAN) Then
                        strIdDomic = BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSEPAmailRUBIS.BDD, "DOMICILIATION_DESTINATAIRE", "DOD_CODE", String.Format("DOD_IBAN = '{0}' AND ID_DEST = {1}", TurboDLL.General.CleanSqlArgument(DOD_IBAN), strId_dest))

                    Else
                        ' Validate already rejects records with neither identifier, so this branch
                        ' is reached only if Insert runs without them.
                        lstErreurs.Add("Aucun IBAN ou QXBAN pour cet enregistrement")
                        isValid = False
                        Exit Sub
                    End If


                    If General.IsEmpty(strIdDomic) Then
                        bAjoutDomiciliation = True
                    Else
                        ' An existing domiciliation is updated with its non-empty agency, IBAN,
                        ' QXBAN and bank id; its DOD_CODE is kept for the group and request rows.
                        lstErreurs.Add("Domiciliation déjà présente")

                        Dim sqlRequeteUpdateDomic As New CLSRequeteUpdate("DOMICILIATION_DESTINATAIRE")

                        Dim eDomic As New MCD.Domiciliation

                        If General.IsEmpty(DOD_AGENCE) = False Then sqlRequeteUpdateDomic.addBrut(eDomic.DOD_AGENCE, "'" & TurboDLL.General.CleanSqlArgument(DOD_AGENCE) & "'")
                        If General.IsEmpty(DOD_IBAN) = False Then sqlRequeteUpdateDomic.addBrut(eDomic.DOD_IBAN, "'" & TurboDLL.General.CleanSqlArgument(DOD_IBAN) & "'")
                        If General.IsEmpty(DOD_QXBAN) = False Then sqlRequeteUpdateDomic.addBrut(eDomic.DOD_QXBAN, "'" & TurboDLL.General.CleanSqlArgument(DOD_QXBAN) & "'")
                        If General.IsEmpty(strIdBanque) = False Then sqlRequeteUpdateDomic.addInteger(eDomic.ID_BANQUE, strIdBanque)

                        sqlRequeteUpdateDomic.addWhereInteger("DOD_CODE", strIdDomic)
                        eDomic = Nothing

                        Dim strError As String = ""
                        If BaseDeDonnees.AddRequeteTransaction(sqlRequeteUpdateDomic.toRequeteString(False, False), ListeModule.ModuleSEPAmailRUBIS.BDD, True, strError) = False Then
                            lstErreurs.Add("Erreur lors de la mise à jour de la domiciliation : " & strError)
                            isValid = False
                            Exit Sub
                        End If

                    End If

                End If

                If bAjoutDomiciliation Then
                    'ajout de la domiciliation
                    Dim sqlInsertDomic As New CLSRequeteInsert("DOMICILIATION_DESTINATAIRE")
                    sqlInsertDomic.addBrut("DOD_AGENCE", "'" & TurboDLL.General.CleanSqlArgument(DOD_AGENCE) & "'")
                    sqlInsertDomic.addInteger("ID_DEST", strId_dest)

                    If General.IsEmpty(strIdBanque) = False Then sqlInsertDomic.addInteger("ID_BANQUE", strIdBanque)
                    ' DOD_IBAN always receives a value; a single space stands for a QXBAN-only
                    ' domiciliation.
                    sqlInsertDomic.addBrut("DOD_IBAN", "'" & If(General.IsEmpty(DOD_IBAN), " ", TurboDLL.General.CleanSqlArgument(DOD_IBAN)) & "'")
                    If General.IsEmpty(DOD_QXBAN) = False Then sqlInsertDomic.addBrut("DOD_QXBAN", "'" & TurboDLL.General.CleanSqlArgument(DOD_QXBAN) & "'")

                    Dim strError As String = String.Empty
                    If BaseDeDonnees.AddRequeteTransaction(sqlInsertDomic.ToRequeteString(False, False), ListeModule.ModuleSEPAmailRUBIS.BDD, True, strError) = False Then
                        lstErreurs.Add("Erreur lors de l'insertion de la domiciliation : " & strError)
                        isValid = False
                        Exit Sub
                    End If

                    blnDomiciliationAjoutee = True

                    lstErreurs.Add("Ajout de la domiciliation")

                    ' The new domiciliation's identifier replaces the empty strIdDomic for the
                    ' group and request rows.
                    strIdDomic = CStr(General.TransformeCStr(BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ListeModule.ModuleSEPAmailRUBIS.BDD)))
                End If

                'rattachement au groupe
                Dim eRep As New MCD.RepereDestinataire
                ' A recipient counts as already in the group only when the group name, recipient
                ' and domiciliation all match; the same recipient with another domiciliation gets
                ' a second group row.
                If General.IsEmpty(GROUPE_NOM) = False Then


                    If BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM REPERE_DESTINATAIRE WHERE ID_DEST = " + strId_dest + " AND DEST_REPERE = '" + TurboDLL.General.CleanSqlArgument(GROUPE_NOM) + "' AND DOD_CODE = " + strIdDomic, ListeModule.ModuleSEPAmailRUBIS.BDD) IsNot Nothing Then
                        lstErreurs.Add("Destinataire déjà présent dans le groupe")
                    Else
                        Dim sqlInsertGroupe As New CLSRequeteInsert("REPERE_DESTINATAIRE")
                        sqlInsertGroupe.addInteger(eRep.ID_DEST, strId_dest)
                        sqlInsertGroupe.addInteger(eRep.DOD_CODE, strIdDomic)

                        sqlInsertGroupe.addBrut(eRep.DEST_REPERE, "'" & TurboDLL.General.CleanSqlArgument(GROUPE_NOM) & "'")

                        ' For named groups, Validate has already replaced a missing or unreadable
                        ' GROUPE_MONTANT with '1', so the amount column receives a value.
                        sqlInsertGroupe.addMontant(eRep.DEST_MONTANT, GROUPE_MONTANT)
                        sqlInsertGroupe.add(eRep.DEST_DEVISE, "EUR", 0)

                        '20170313 - Affectation Ri/Ref Id au niveau du Groupe
                        sqlInsertGroupe.addBrut(eRep.DEST_RI, "'" & TurboDLL.General.CleanSqlArgument(GROUPE_RI, True) & "'")
                        ' RI and reference are cleaned with the second argument True, unlike most
                        ' other text columns.
                        sqlInsertGroupe.addBrut(eRep.DEST_REF_ID, "'" & TurboDLL.General.CleanSqlArgument(GROUPE_REF_ID, True) & "'")

                        sqlInsertGroupe.addBoolean(eRep.DEST_AUTO, GROUPE_AUTO)
                        sqlInsertGroupe.addInteger(eRep.DEST_PERIODICITE, GROUPE_PERIODICITE)
                        sqlInsertGroupe.addDate(eRep.DEST_PREMIER_DRE, GROUPE_DATE_PREMIER_DRE)
                        sqlInsertGroupe.addInteger(eRep.DEST_NB_DRE, GROUPE_NB_DRE)
                        sqlInsertGroupe.addDate(eRep.DEST_FIN_DRE, GROUPE_DATE_FIN_DRE)
                        sqlInsertGroupe.addDate(eRep.DEST_TOP_DATE, GROUPE_DATE_DERNIER_DRE)
                        sqlInsertGroupe.addBrut(eRep.ULTDEB_RS, "'" & TurboDLL.General.CleanSqlArgument(GROUPE_ULTDBT_RS) & "'")
                        sqlInsertGroupe.addBoolean(eRep.MODIF_MONTANT_ACCEPTEE, GROUPE_MODIF_MONTANT_ACCEPTEE)
                        sqlInsertGroupe.addBoolean(eRep.PAIEMENT_IMMEDIAT, GROUPE_PAIEMENT_IMMEDIAT)
                        sqlInsertGroupe.addInteger(eRep.NB_JOURS_AVANT_EXPIRATION, GROUPE_NB_JOURS_AVANT_EXPIRATION)

                        sqlInsertGroupe.addBoolean(eRep.PREFERENCE_IMMEDIATE, GROUPE_PREFERENCE_IMMEDIATE)

                        Dim strError As String = String.Empty
                        If BaseDeDonnees.AddRequeteTransaction(sqlInsertGroupe.ToRequeteString(False, False), ListeModule.ModuleSEPAmailRUBIS.BDD, True, strError) = False Then
                            lstErreurs.Add("Erreur lors du rattachement au groupe : " & strError)
                            isValid = False
                            Exit Sub
                        End If

                        blnGroupeAjoute = True

                        lstErreurs.Add("Rattachement au groupe '" & GROUPE_NOM & "'")
                    End If
                End If
                eRep = Nothing

                'Demande de règlement
                If General.IsEmpty(DRE_MONTANT) = False AndAlso Main.gstrModuleImp = "Demandes de règlement SEPAmail" Then
                    ' Payment requests are created only when the record has an amount and the
                    ' current import module is 'Demandes de règlement SEPAmail'; other modules
                    ' stop after the group link.
                    Dim eDemReg As New MCD.DemandeReglement

                    Dim sqlInsertDemReg As New CLSRequeteInsert("DEMANDE_REGLEMENT")

                    '20170410 - Ajout CodeOpérationSMR
                    If General.IsEmpty(DRE_CODE_OPE) = False Then sqlInsertDemReg.addBrut(eDemReg.CODE_OPE, "'" & TurboDLL.General.CleanSqlArgument(DRE_CODE_OPE) & "'")

                    If General.IsEmpty(DRE_DATE_ACCEPTE) = False Then sqlInsertDemReg.addDate(eDemReg.DATE_ACCEPTE, DRE_DATE_ACCEPTE)
                    If General.IsEmpty(DRE_DATE_LAST_ETAT) = False Then sqlInsertDemReg.addDate(eDemReg.DATE_LAST_ETAT, DRE_DATE_LAST_ETAT)
                    If General.IsEmpty(DRE_DATE_PAYE) = False Then sqlInsertDemReg.addDate(eDemReg.DATE_PAYE, DRE_DATE_PAYE)

                    ' The request is tied to the importing society, the domiciliation and the
                    ' recipient found or created above.
                    sqlInsertDemReg.addInteger(eDemReg.SOC_CODE, Main.gstrNumSocImp)
                    sqlInsertDemReg.addInteger(eDemReg.DOD_CODE, strIdDomic)
                    sqlInsertDemReg.addInteger(eDemReg.ID_DEST, strId_dest)
                    sqlInsertDemReg.addBrut(eDemReg.DEST_CODE, "'" & TurboDLL.General.CleanSqlArgument(DEST_CODE) & "'")

                    If General.IsEmpty(DEST_AD1) = False Then sqlInsertDemReg.addBrut(eDemReg.DRE_AD1, "'" & TurboDLL.General.CleanSqlArgument(DEST_AD1) & "'")
                    If General.IsEmpty(DEST_AD2) = False Then sqlInsertDemReg.addBrut(eDemReg.DRE_AD2, "'" & TurboDLL.General.CleanSqlArgument(DEST_AD2) & "'")

                    sqlInsertDemReg.addBrut(eDemReg.DRE_AGENCE, "'" & TurboDLL.General.CleanSqlArgument(DOD_AGENCE) & "'")

                    If General.IsEmpty(BQE_BIC) = False Then sqlInsertDemReg.addBrut(eDemReg.DRE_BQE_BIC, "'" & TurboDLL.General.CleanSqlArgument(BQE_BIC) & "'")
                    If General.IsEmpty(BQE_CODEPAYS) = False Then sqlInsertDemReg.addBrut(eDemReg.DRE_BQE_CODEPAYS, "'" & TurboDLL.General.CleanSqlArgument(BQE_CODEPAYS) & "'")
                    If General.IsEmpty(BQE_NOM) = False Then sqlInsertDemReg.addBrut(eDemReg.DRE_BQE_NOM, "'" & TurboDLL.General.CleanSqlArgument(BQE_NOM) & "'")

                    If General.IsEmpty(DRE_COMMENTAIRE) = False Then sqlInsertDemReg.addBrut(eDemReg.DRE_COMMENTAIRE, "'" & TurboDLL.General.CleanSqlArgument(DRE_COMMENTAIRE) & "'")

                    If General.IsEmpty(DEST_CODEPAYS) = False Then sqlInsertDemReg.addBrut(eDemReg.DRE_DEST_CODEPAYS, "'" & TurboDLL.General.CleanSqlArgument(DEST_CODEPAYS) & "'")
                    If General.IsEmpty(DEST_MAIL) = False Then sqlInsertDemReg.addMail(eDemReg.DRE_DEST_MAIL, DEST_MAIL)

                    If General.IsEmpty(DEST_REF) = False Then sqlInsertDemReg.addBrut(eDemReg.DRE_DEST_REF, "'" & TurboDLL.General.CleanSqlArgument(DEST_REF) & "'")

                    sqlInsertDemReg.addBrut(eDemReg.DRE_DEVISE, "'EUR'")

                    ' Execution and expiration dates are inserted as quoted text as they stand in
                    ' the record: in the form produced by the XML parser, or as written in the
                    ' CSV. They do not go through addDate.
                    If General.IsEmpty(DRE_DATE_EXECUTION) = False Then sqlInsertDemReg.addBrut(eDemReg.DRE_EXECUTION, "'" & TurboDLL.General.CleanSqlArgument(DRE_DATE_EXECUTION) & "'")
                    If General.IsEmpty(DRE_DATE_EXPIRATION) = False Then sqlInsertDemReg.addBrut(eDemReg.DRE_EXPIRATION, "'" & TurboDLL.General.CleanSqlArgument(DRE_DATE_EXPIRATION) & "'")

                    If General.IsEmpty(DOD_IBAN) = False Then
                        sqlInsertDemReg.addBrut(eDemReg.DRE_IBAN, "'" & TurboDLL.General.CleanSqlArgument(DOD_IBAN) & "'")
                    Else
                        ' A single space again stands for a missing IBAN.
                        sqlInsertDemReg.addBrut(eDemReg.DRE_IBAN, "' '")
                    End If

                    sqlInsertDemReg.addMontant(eDemReg.DRE_MONTANT, TurboDLL.General.CleanSqlArgument(DRE_MONTANT))

                    If General.IsEmpty(DRE_PARAMS_DIVERS) = False Then sqlInsertDemReg.addBrut(eDemReg.DRE_PARAMS_DIVERS, "'" & TurboDLL.General.CleanSqlArgument(DRE_PARAMS_DIVERS, True) & "'")

                    If General.IsEmpty(DOD_QXBAN) = False Then sqlInsertDemReg.addBrut(eDemReg.DRE_QXBAN, "'" & TurboDLL.General.CleanSqlArgument(DOD_QXBAN) & "'")

                    If General.IsEmpty(DRE_REF_ID) = False Then sqlInsertDemReg.addBrut(eDemReg.DRE_REF_ID, "'" & TurboDLL.General.CleanSqlArgument(DRE_REF_ID) & "'")

                    If General.IsEmpty(GROUPE_NOM) = False Then sqlInsertDemReg.addBrut(eDemReg.DRE_REPERE, "'" & TurboDLL.General.CleanSqlArgument(GROUPE_NOM) & "'")

                    If General.IsEmpty(DRE_RI) = False Then sqlInsertDemReg.addBrut(eDemReg.DRE_RI, "'" & TurboDLL.General.CleanSqlArgument(DRE_RI) & "'")

                    If General.IsEmpty(DEST_RS) = False Then sqlInsertDemReg.addBrut(eDemReg.DRE_RS, "'" & TurboDLL.General.CleanSqlArgument(DEST_RS) & "'")

                    If General.IsEmpty(DRE_ETAT_DRE) = False Then sqlInsertDemReg.addBrut(eDemReg.ETAT_DRE, "'" & TurboDLL.General.CleanSqlArgument(DRE_ETAT_DRE) & "'")
                    If General.IsEmpty(strIdBanque) = False Then sqlInsertDemReg.addInteger(eDemReg.ID_BANQUE, strIdBanque)

                    ' The request's amount-modification flag is taken from the group-level value,
                    ' which Validate may have set from Parametrage.
                    If General.IsEmpty(GROUPE_MODIF_MONTANT_ACCEPTEE) = False Then sqlInsertDemReg.addBoolean(eDemReg.MODIF_MONTANT_ACCEPTEE, GROUPE_MODIF_MONTANT_ACCEPTEE)

                    If General.IsEmpty(DRE_MONTANT_ACCEPTE) = False Then sqlInsertDemReg.addMontant(eDemReg.MONTANT_ACCEPTE, DRE_MONTANT_ACCEPTE)
                    If General.IsEmpty(DRE_MONTANT_PAYE) = False Then sqlInsertDemReg.addMontant(eDemReg.MONTANT_PAYE, DRE_MONTANT_PAYE)

                    If General.IsEmpty(DRE_PAIEMENT_IMMEDIAT) = False Then sqlInsertDemReg.addBoolean(eDemReg.PAIEMENT_IMMEDIAT, DRE_PAIEMENT_IMMEDIAT)
                    If General.IsEmpty(DRE_PAYE) = False Then sqlInsertDemReg.addBoolean(eDemReg.PAYE, DRE_PAYE)

                    If General.IsEmpty(DRE_PREFERENCE_IMMEDIATE) = False Then sqlInsertDemReg.addBoolean(eDemReg.PREFERENCE_IMMEDIATE, DRE_PREFERENCE_IMMEDIATE)

                    If General.IsEmpty(DRE_ULTDBT_RS) = False Then sqlInsertDemReg.addBrut(eDemReg.ULTDBT_RS, "'" & TurboDLL.General.CleanSqlArgument(DRE_ULTDBT_RS) & "'")

                    Dim strError As String = String.Empty
                    If BaseDeDonnees.AddRequeteTransaction(sqlInsertDemReg.ToRequeteString(False, False), ListeModule.ModuleSEPAmailRUBIS.BDD, True, strError) = False Then
                        lstErreurs.Add("Erreur lors de l'ajout de la demande de règlement : " & strError)
                        isValid = False
                        Exit Sub
                    End If

                    blnDemandeReglementAjoutee = True

                    lstErreurs.Add("Ajout de la demande de règlement")

                    eDemReg = Nothing
                End If

            End Sub

        End Class
#End Region

    End Class
End Namespace

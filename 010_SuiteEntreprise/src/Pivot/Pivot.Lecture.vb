' Reads three kinds of input into the pivot (FichierPivot, a Fichier whose Remise batches hold
' TransactionInformation items): SEPA SCT XML, CFONB 160 transfers and CFONB 240 unpaid items.
' Each reader starts a new Fichier, adds batches and transactions in file order, and reports how
' many it read. On any exception it reports the error and sets FichierPivot to Nothing, so no
' partly read pivot is left. The SEPA and CFONB 160 readers also record the XML nodes or raw lines
' behind each batch and transaction in the instance dictionaries; the CFONB 240 reader records
' none. TexteXml, DateXml and RemplirDomiciliationRib are the helpers they share.
Imports System.Globalization
Imports System.IO
Imports System.Xml

Namespace Pivot

    Partial Public Class Pivot

        ''' <summary>The text of the first element named strChemin (names split by "/") under noeud.</summary>
        Private Shared Function TexteXml(ByVal noeud As XmlNode, ByVal strChemin As String) As String
            ' Takes one name per step from the path, so "Dbtr/PstlAdr/Ctry" goes down three
            ' levels. A missing level gives "" rather than Nothing.
            Dim courant As XmlNode = noeud
            For Each strNom As String In strChemin.Split("/"c)
                If courant Is Nothing Then Return ""
                ' Matching on local-name() ignores namespaces and prefixes. The "*" step looks
                ' only at direct children and keeps the first match in document order.
                courant = courant.SelectSingleNode("*[local-name()='" & strNom & "']")
            Next
            ' InnerText joins the text of all descendants, then the outer spaces are trimmed.
            Return If(courant Is Nothing, "", courant.InnerText.Trim())
        End Function

        Private Shared Function DateXml(ByVal strDate As String) As Date
            Dim dt As Date
            ' The invariant culture reads the ISO form of the XML dates, with or without a time
            ' part.
            If Date.TryParse(strDate, CultureInfo.InvariantCulture, DateTimeStyles.None, dt) Then Return dt
            ' Text that can't be parsed, or is empty, gives Date's default value.
            ' ToEcrituresPrevisionelles treats that value as no date and uses Today instead.
            Return Nothing
        End Function

        ''' <summary>
        ''' A SEPA transfer file (pain.001.001.02 or .03): the message (MsgId, creation, initiating
        ''' party), each payment block (PmtInf: reference, execution date, debtor, his account and
        ''' bank) as a batch, each transfer (CdtTrfTxInf: end-to-end reference, amount and currency,
        ''' creditor, his account and bank, economic code, first line of remittance) as a
        ''' transaction. The two versions share these names.
        ''' </summary>
        Private Sub RemplirPivotSCT(ByVal strFichier As String, ByVal format As PivotGeneral.FormatDeFichierEnEntree)
            Try
                ' With no resolver, no external DTD or entity is fetched during Load.
                ' PreserveWhitespace keeps the whitespace nodes, so the document keeps its layout
                ' if it is saved again.
                _xmlSource = New XmlDocument With {.XmlResolver = Nothing, .PreserveWhitespace = True}
                _xmlSource.Load(strFichier)
                FichierPivot = New Fichier
                FichierPivot.TypeOrigine = format
                FichierPivot.Entete.CheminFichierOrigine = strFichier
                ' "//" searches the whole document and keeps the first GrpHdr. Without one, the
                ' header fields keep their defaults.
                Dim grpHdr As XmlNode = _xmlSource.SelectSingleNode("//*[local-name()='GrpHdr']")
                If grpHdr IsNot Nothing Then
                    FichierPivot.Entete.IdentificationDuMessage = TexteXml(grpHdr, "MsgId")
                    FichierPivot.Entete.DateDeCreation = DateXml(TexteXml(grpHdr, "CreDtTm"))
                    FichierPivot.Entete.NomEmetteur = TexteXml(grpHdr, "InitgPty/Nm")
                End If
                ' Every PmtInf at any depth becomes one batch, in document order.
                For Each pmtInf As XmlNode In _xmlSource.SelectNodes("//*[local-name()='PmtInf']")
                    Dim remise As New Remise
                    remise.Reference = TexteXml(pmtInf, "PmtInfId")
                    remise.DateExecution = DateXml(TexteXml(pmtInf, "ReqdExctnDt"))
                    remise.Emetteur.Nom = TexteXml(pmtInf, "Dbtr/Nm")
                    remise.Emetteur.Pays = TexteXml(pmtInf, "Dbtr/PstlAdr/Ctry")
                    remise.DomiciliationBancaireEmetteur.IsSeppableSCT = True
                    ' The IBAN is upper-cased so that later comparisons don't depend on how the
                    ' file wrote it.
                    remise.DomiciliationBancaireEmetteur.IBAN = TexteXml(pmtInf, "DbtrAcct/Id/IBAN").ToUpperInvariant()
                    remise.DomiciliationBancaireEmetteur.Devise = TexteXml(pmtInf, "DbtrAcct/Ccy")
                    remise.DomiciliationBancaireEmetteur.BIC = TexteXml(pmtInf, "DbtrAgt/FinInstnId/BIC")
                    ' Only the CdtTrfTxInf children of this PmtInf are read, so each transfer
                    ' stays in its own block.
                    For Each tx As XmlNode In pmtInf.SelectNodes("*[local-name()='CdtTrfTxInf']")
                        Dim transaction As New TransactionInformation
                        transaction.Reference = TexteXml(tx, "PmtId/EndToEndId")
                        Dim montant As XmlNode = tx.SelectSingleNode("*[local-name()='Amt']/*[local-name()='InstdAmt']")
                        If montant IsNot Nothing Then
                            ' NumberStyles.Number with the invariant culture reads "." as the
                            ' decimal point: "1234.56" gives 1234.56. A malformed amount throws,
                            ' and the whole read fails. With no InstdAmt, the amount and currency
                            ' keep their defaults.
                            transaction.Montant = Decimal.Parse(montant.InnerText.Trim(), NumberStyles.Number, CultureInfo.InvariantCulture)
                            If montant.Attributes("Ccy") IsNot Nothing Then transaction.DomiciliationBancaireDestinataire.Devise = montant.Attributes("Ccy").Value
                        End If
                        ' A transfer has no date of its own here, so it takes the execution date
                        ' of its block.
                        transaction.DateEcheance = remise.DateExecution
                        transaction.Destinataire.Nom = TexteXml(tx, "Cdtr/Nm")
                        transaction.DomiciliationBancaireDestinataire.IsSeppableSCT = True
                        transaction.DomiciliationBancaireDestinataire.IBAN = TexteXml(tx, "CdtrAcct/Id/IBAN").ToUpperInvariant()
                        transaction.DomiciliationBancaireDestinataire.BIC = TexteXml(tx, "CdtrAgt/FinInstnId/BIC")
                        transaction.CodeEco = TexteXml(tx, "RgltryRptg/RgltryDtls/Cd")
                        ' The economic code is tried under two element paths, and the first one
                        ' that isn't empty wins.
                        If transaction.CodeEco = "" Then transaction.CodeEco = TexteXml(tx, "RgltryRptg/Dtls/Cd")
                        ' Only the first Ustrd element is kept as the label.
                        transaction.Libelle = TexteXml(tx, "RmtInf/Ustrd")
                        remise.ListOfTransaction.Add(transaction)
                        ' The indexer sets the entry, so giving a key again replaces its value
                        ' instead of throwing.
                        _noeudsTransaction(transaction) = tx
                    Next
                    FichierPivot.ListOfRemise.Add(remise)
                    _noeudsRemise(remise) = pmtInf
                Next
                AddEntreeRapport(FichierPivot.NombreDeTransaction & " virement(s) SEPA lu(s)")
            Catch ex As Exception
                AddEntreeRapport("Erreur lors de la lecture du fichier SEPA : " & ex.Message)
                ' The document goes with the pivot, so nothing half-read stays behind.
                _xmlSource = Nothing
                FichierPivot = Nothing
            End Try
        End Sub

        ''' <summary>
        ''' The bank details of a RIB given in its parts (bank, branch, account): its key, its IBAN
        ''' (the RIBs of the CFONB files are French) and BIC, in the currency EUR.
        ''' </summary>
        Private Shared Sub RemplirDomiciliationRib(ByVal domiciliation As DomiciliationBancaire, ByVal strBanque As String, ByVal strGuichet As String, ByVal strCompte As String)
            ' The BBAN is bank, branch and account joined: 21 characters when each part has its
            ' full width of 5, 5 and 11.
            Dim strBban As String = (strBanque & strGuichet & strCompte).ToUpperInvariant()
            ' The RIB key is computed on the BBAN with "00" in the key's place, then appended to
            ' the BBAN.
            strBban &= PivotGeneral.GeneralControlerRib(strBban & "00")
            Const strPays As String = "FR"
            ' strBic goes to IsSeppable and is stored as the BIC afterwards, so whatever
            ' IsSeppable leaves in it becomes the BIC.
            Dim strBic As String = ""
            domiciliation.BBAN = strBban
            domiciliation.Devise = "EUR"
            domiciliation.NombreDecimaleDevise = 2
            domiciliation.IsSeppableSCT = PivotGeneral.IsSeppable(strBban, PivotGeneral.ModeSepa.SCT, strBic, strPays)
            domiciliation.BIC = strBic
            ' The IBAN is built the usual way: the country code, then check digits computed from
            ' "FR00" followed by the BBAN, then the BBAN itself.
            domiciliation.IBAN = (strPays & PivotGeneral.CalculerClefIban(strPays & "00" & strBban) & strBban).ToUpperInvariant()
            domiciliation.CodePaysBanque = strPays
        End Sub

        ''' <summary>
        ''' A CFONB 160 transfer file: each "03" header opens a batch (issuer name at 31, reference
        ''' at 55, execution date at 26, account: bank at 150, branch at 87, account at 92), each
        ''' "06" is a transfer of the batch (reference at 19, beneficiary at 31, branch name at 55,
        ''' economic code at 80, bank details as in the header, amount in cents at 103, label at
        ''' 119), the "07" lines that follow complete it and the "08" line totals the batch. The
        ''' operation code (3-4) of the first header tells treasury transfers (76) from ordinary
        ''' ones.
        ''' </summary>
        Private Sub RemplirPivotCFONB_160(ByVal strFichier As String, ByVal format As PivotGeneral.FormatDeFichierEnEntree)
            Try
                FichierPivot = New Fichier
                FichierPivot.TypeOrigine = format
                FichierPivot.Entete.CheminFichierOrigine = strFichier
                ' A CFONB 160 file carries no creation date of its own here, so the file system's
                ' creation time stands in for it.
                FichierPivot.Entete.DateDeCreation = File.GetCreationTime(strFichier)
                Dim remise As Remise = Nothing
                Dim strEntete As String = Nothing
                Dim derniere As TransactionInformation = Nothing
                Dim blnPremierEntete As Boolean = True
                ' Code page 1252 keeps accented names as written. All lines are read at once.
                For Each strLigneLue As String In File.ReadAllLines(strFichier, Text.Encoding.GetEncoding(1252))
                    ' Blank lines are skipped, for example a trailing empty line.
                    If strLigneLue.Trim() = "" Then Continue For
                    ' Padding to 160 stops Substring from throwing on short lines, and missing
                    ' fields trim to "". Offsets are zero-based, one less than the positions in
                    ' the summary: the name "at 31" is Substring(30, 24).
                    Dim strLigne As String = strLigneLue.PadRight(160)
                    Select Case strLigne.Substring(0, 2)
                        Case "03"
                            remise = New Remise
                            ' The unpadded line is kept, so the stored lines are exactly as read.
                            strEntete = strLigneLue
                            derniere = Nothing
                            If blnPremierEntete Then
                                blnPremierEntete = False
                                ' Only the first "03" decides the type, and it overrides the
                                ' format given by the caller.
                                FichierPivot.TypeOrigine = If(strLigne.Substring(2, 2) = "76", PivotGeneral.FormatDeFichierEnEntree.CFONB_160_Virements_Tresorerie,
                                                              PivotGeneral.FormatDeFichierEnEntree.CFONB_160_Virements_Ordinaires)
                            End If
                            remise.Emetteur.Identification = strLigne.Substring(12, 6).Trim()
                            remise.Emetteur.Nom = strLigne.Substring(30, 24).Trim()
                            ' VB's "=" treats Nothing as equal to "", so the name of the first
                            ' batch fills an unset header name.
                            If FichierPivot.Entete.NomEmetteur = "" Then FichierPivot.Entete.NomEmetteur = remise.Emetteur.Nom
                            remise.Reference = strLigne.Substring(54, 7).Trim()
                            ' A blank date field leaves the execution date at its default.
                            If strLigne.Substring(25, 5).Trim() <> "" Then remise.DateExecution = Global.SuiteEntreprise.Transmission.TransmissionFormaterDates(strLigne.Substring(25, 5).Trim())
                            RemplirDomiciliationRib(remise.DomiciliationBancaireEmetteur, strLigne.Substring(149, 5).Trim(), strLigne.Substring(86, 5).Trim(), strLigne.Substring(91, 11).Trim())
                            FichierPivot.ListOfRemise.Add(remise)
                            ' The second slot is filled by the "08" total line and stays Nothing
                            ' if the batch has none.
                            _lignesRemise(remise) = {strEntete, Nothing}
                        Case "06"
                            ' A "06" before any "03", or after an "08" has closed its batch,
                            ' aborts the whole read.
                            If remise Is Nothing Then Throw New InvalidDataException("virement sans en-tête de remise")
                            Dim transaction As New TransactionInformation
                            transaction.Nature = strLigne.Substring(2, 2)
                            transaction.Reference = strLigne.Substring(18, 12).Trim()
                            transaction.Destinataire.Nom = strLigne.Substring(30, 24).Trim()
                            transaction.CodeEco = strLigne.Substring(79, 3).Trim()
                            ' The amount is in cents: "0000000000012345" gives 123.45. A
                            ' non-numeric field throws.
                            transaction.Montant = Decimal.Parse(strLigne.Substring(102, 16).Trim(), CultureInfo.InvariantCulture) / 100D
                            transaction.Libelle = strLigne.Substring(118, 31).Trim()
                            transaction.DateEcheance = remise.DateExecution
                            RemplirDomiciliationRib(transaction.DomiciliationBancaireDestinataire, strLigne.Substring(149, 5).Trim(), strLigne.Substring(86, 5).Trim(), strLigne.Substring(91, 11).Trim())
                            transaction.DomiciliationBancaireDestinataire.NomAgence = strLigne.Substring(54, 24).Trim()
                            remise.ListOfTransaction.Add(transaction)
                            _lignesTransaction(transaction) = New List(Of String) From {strLigneLue}
                            derniere = transaction
                        Case "07"
                            ' A "07" with no "06" before it in the same batch is dropped.
                            If derniere IsNot Nothing Then _lignesTransaction(derniere).Add(strLigneLue)
                        Case "08"
                            If remise IsNot Nothing Then _lignesRemise(remise)(1) = strLigneLue
                            ' Clearing both variables means that records after the total need a
                            ' new "03".
                            remise = Nothing
                            derniere = Nothing
                        Case Else
                            ' Any record code other than 03, 06, 07 or 08 aborts the read.
                            Throw New InvalidDataException("enregistrement " & strLigne.Substring(0, 2) & " inattendu")
                    End Select
                Next
                AddEntreeRapport(FichierPivot.NombreDeTransaction & " virement(s) CFONB lu(s)")
            Catch ex As Exception
                AddEntreeRapport("Erreur lors de la lecture du fichier CFONB 160 : " & ex.Message)
                ' The recorded lines belong to batches that are being discarded, so they are
                ' cleared with the pivot.
                _lignesRemise.Clear()
                _lignesTransaction.Clear()
                FichierPivot = Nothing
            End Try
        End Sub

        ''' <summary>
        ''' A CFONB 240 file of unpaid items: each "34" record is an item sent back, in a batch for
        ''' each account of the company concerned (bank at 22, branch at 27, account at 32), with
        ''' its date of settlement (11), operation code (9-10), debtor (bank, branch, account at 78,
        ''' name at 99), reference (153), label (184), date of clearing (215), reason of the
        ''' rejection (227) and amount (229, in cents).
        ''' </summary>
        Private Sub RemplirPivotCFONB_240_Impayes(ByVal strFichier As String)
            Try
                FichierPivot = New Fichier
                FichierPivot.TypeOrigine = PivotGeneral.FormatDeFichierEnEntree.CFONB_240_Impaye_De_Prelevement
                FichierPivot.Entete.CheminFichierOrigine = strFichier
                FichierPivot.Entete.DateDeCreation = File.GetCreationTime(strFichier)
                Dim remises As New Dictionary(Of String, Remise)
                For Each strLigneLue As String In File.ReadAllLines(strFichier, Text.Encoding.GetEncoding(1252))
                    ' Only "34" records are read. Other records are skipped, so the file's own
                    ' totals are not checked.
                    If Not strLigneLue.StartsWith("34") Then Continue For
                    Dim strLigne As String = strLigneLue.PadRight(240)
                    ' The 21 characters of bank, branch and account group the items. Items on the
                    ' same account share one batch even when they are not next to each other, and
                    ' batches keep the order in which their accounts first appear.
                    Dim strCompte As String = strLigne.Substring(21, 21)
                    Dim remise As Remise = Nothing
                    If Not remises.TryGetValue(strCompte, remise) Then
                        remise = New Remise
                        RemplirDomiciliationRib(remise.DomiciliationBancaireEmetteur, strLigne.Substring(21, 5).Trim(), strLigne.Substring(26, 5).Trim(), strLigne.Substring(31, 11).Trim())
                        ' The batch takes the settlement date of the first item seen for its
                        ' account.
                        remise.DateRemise = TurboDLL.Releve.RelevesFormaterDates(strLigne.Substring(10, 6))
                        remises(strCompte) = remise
                        FichierPivot.ListOfRemise.Add(remise)
                    End If
                    Dim transaction As New TransactionInformation
                    transaction.Nature = strLigne.Substring(8, 2).Trim()
                    transaction.Destinataire.Nom = strLigne.Substring(98, 24).Trim()
                    RemplirDomiciliationRib(transaction.DomiciliationBancaireDestinataire, strLigne.Substring(77, 5).Trim(), strLigne.Substring(82, 5).Trim(), strLigne.Substring(87, 11).Trim())
                    transaction.Reference = strLigne.Substring(152, 31).Trim()
                    transaction.Libelle = strLigne.Substring(183, 31).Trim()
                    transaction.DateEcheance = TurboDLL.Releve.RelevesFormaterDates(strLigne.Substring(214, 6))
                    transaction.Motif = strLigne.Substring(226, 2).Trim()
                    ' Everything but digits is removed before parsing. "000000012345" gives
                    ' 123.45, and a field with no digits gives 0.
                    Dim strMontant As String = System.Text.RegularExpressions.Regex.Replace(strLigne.Substring(228, 12), "[^0-9]", "")
                    transaction.Montant = If(strMontant = "", 0D, Decimal.Parse(strMontant, CultureInfo.InvariantCulture) / 100D)
                    remise.ListOfTransaction.Add(transaction)
                Next
                AddEntreeRapport(FichierPivot.NombreDeTransaction & " impayé(s) lu(s)")
            Catch ex As Exception
                AddEntreeRapport("Erreur lors de la lecture du fichier d'impayés : " & ex.Message)
                ' This reader records no lines or nodes, so only the pivot is dropped.
                FichierPivot = Nothing
            End Try
        End Sub

    End Class

End Namespace

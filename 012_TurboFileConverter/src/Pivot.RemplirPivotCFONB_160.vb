' Reads a fixed-width CFONB 160 text file line by line into the pivot structure: one Fichier
' holding a list of Remise, each holding its transactions. Each line is cleaned, then dispatched
' on the record code in columns 1–2 and the operation code in columns 3–4. A 03 header creates a
' new Remise, adds it to the list and makes it current. Later 06 lines add transactions to that
' Remise, and 07 lines complete its last transaction, so record order drives where data lands. Any
' exception discards the whole pivot. IsCompteSddExiste chooses between an in-memory and a
' database account lookup.
Imports System.IO
Imports System.Security.Permissions
Imports System.Text.RegularExpressions

Imports TurboDLL
Imports TurboDLL.General


Partial Public Class Pivot
    Implements IDisposable

#Region "Methodes Globales Pivot"
    ''' <summary>
    ''' Fills Me.FichierPivot from the file at strFilePath. tp is only the starting TypeOrigine,
    ''' because the first transfer header overwrites it. On any failure FichierPivot ends as Nothing
    ''' and a report entry is written, so callers test for Nothing rather than catching exceptions.
    ''' </summary>
    Public Sub RemplirPivotCFONB_160(ByVal strFilePath As String, ByVal tp As General.FormatDeFichierEnEntree)
        Try
            Dim infoFile As New FileInfo(strFilePath)

            ' Encoding.Default is the system ANSI code page, so accented bytes decode as that code
            ' page before ReplaceAccent and the regex clean each line.
            Using sr As New StreamReader(strFilePath, System.Text.Encoding.Default)
                Me.FichierPivot = New Fichier
                Me.FichierPivot.Entete.CheminFichierOrigine = strFilePath
                ' The file's creation time goes through ToString and back through CDate, so both
                ' conversions use the current culture.
                Me.FichierPivot.Entete.DateDeCreation = CDate(infoFile.CreationTime.ToString)
                ' The message identification is the current local date-time text followed by "
                ' PIVOT", so two runs in the same second get the same value.
                Me.FichierPivot.Entete.IdentificationDuMessage = Now.ToString & " PIVOT"
                Me.FichierPivot.TypeOrigine = tp

                ' This Remise is never added to ListOfRemise. Any 06 line that comes before the
                ' first 03 header is stored on this object and does not appear in the output.
                Dim nouvelleRemise As New Remise
                ' Only the first transfer header (02, 27, 28, 73, 76, 77, 78) may change
                ' TypeOrigine. Debit headers leave the flag set, so a later transfer header can
                ' still set the type.
                Dim bFirstHeader As Boolean = True
                ' The operation counter is a class field. It is reset here so the progress
                ' messages count only this file.
                _intNbOperationTotal = 0
                While Not sr.EndOfStream
                    ' After accent replacement, the regex turns each character outside letters,
                    ' digits, "+", space, "/", ".", "-", CR, LF and parentheses into one space.
                    ' That keeps the line length unchanged, which the fixed Mid positions below
                    ' rely on.
                    Dim strLine As String = sr.ReadLine
                    ' Ajout : remplacement des accents
                    strLine = TurboDLL.General.ReplaceAccent(strLine)
                    ' Fin Ajout

                    ' Ajout le 20080929
                    Dim patternSpecChar As String = "[^A-Za-z0-9+ /\.\-\r\n\)\(]"
                    ' Fin Ajout le 20080929

                    ' Ajout : remplacement des caractères n'appartenant pas au cfonb
                    strLine = New Regex(patternSpecChar).Replace(strLine, " ")
                    ' Fin Ajout

                    Dim strCodeOperation As String = Trim(Mid(strLine, 3, 2))
                    ' Modif le 29/09/2008 : init a 2 car sinon récup que le 1er car. !!
                    Select Case Left(strLine, 2)
                        ' Record 03 is a remittance header. strCodeOperation, from columns 3–4,
                        ' chooses between transfer and direct-debit handling, and any other code
                        ' is ignored.
                        Case "03" 'Header
                            Select Case strCodeOperation
                                Case "02", "27", "28", "73", "76", "77", "78"
                                    'On fait un test car si fichier prélèvement ordinaire il y a aussi des 
                                    'pseudo remise contenant des CONSV (cfonb 160) 
                                    If bFirstHeader Then
                                        ' Example: a file whose headers are 02 then 76 stays
                                        ' CFONB_160_Virements_Ordinaires, because only the first
                                        ' transfer header is examined.
                                        bFirstHeader = False
                                        If strCodeOperation = "76" Then
                                            Me.FichierPivot.TypeOrigine = General.FormatDeFichierEnEntree.CFONB_160_Virements_Tresorerie
                                        Else
                                            Me.FichierPivot.TypeOrigine = General.FormatDeFichierEnEntree.CFONB_160_Virements_Ordinaires
                                        End If
                                    End If

                                    ' C'est une nouvelle remise
                                    nouvelleRemise = New Remise

                                    ' Mid is 1-based and returns "" when the start is past the
                                    ' line end, so short lines give empty fields rather than
                                    ' errors. Here columns 13–18 hold the sender identifier and
                                    ' columns 31–54 the name.
                                    nouvelleRemise.Emetteur.Identification = Trim(Mid(strLine, 13, 6))
                                    nouvelleRemise.Emetteur.Nom = Trim(Mid(strLine, 31, 24))
                                    ' The file-level sender name comes from the first header whose
                                    ' trimmed name is not blank. A blank name leaves it "" for the
                                    ' next header to fill.
                                    If Me.FichierPivot.Entete.NomEmetteur = "" Then
                                        Me.FichierPivot.Entete.NomEmetteur = nouvelleRemise.Emetteur.Nom
                                    End If

                                    ' The bank code is read from columns 150–154, after the branch
                                    ' (87–91) and the account (92–102), even though it comes first
                                    ' in the assembled BBAN.
                                    Dim strBanqueEmetteur As String = Trim(Mid(strLine, 150, 5)).ToUpper
                                    Dim strGuichetEmetteur As String = Trim(Mid(strLine, 87, 5)).ToUpper
                                    Dim strCompteEmetteur As String = Trim(Mid(strLine, 92, 11)).ToUpper

                                    ' The RIB key is not read from the file. It is computed by
                                    ' GeneralControlerRib from bank, branch and account with "00"
                                    ' appended. Every account block (header, transfer line, debit
                                    ' line) uses this same pattern.
                                    Dim cleRibEmetteur As String = General.GeneralControlerRib(Trim(strBanqueEmetteur) & Trim(strGuichetEmetteur) & Trim(strCompteEmetteur & "00"))

                                    ' The BBAN is bank, branch, account and the computed key
                                    ' concatenated, for example 5 + 5 + 11 characters followed by
                                    ' the key. Each part is trimmed, so shorter fields give a
                                    ' shorter BBAN.
                                    Dim seminetIban2 As String = strBanqueEmetteur & strGuichetEmetteur & strCompteEmetteur & cleRibEmetteur

                                    nouvelleRemise.DomiciliationBancaireEmetteur.BBAN = seminetIban2.ToUpper

                                    nouvelleRemise.Reference = Trim(Mid(strLine, 55, 7))

                                    ' The 5-character date in columns 26–30 is converted only when
                                    ' it is not blank. Otherwise DateExecution keeps the Remise
                                    ' default, which then flows into each transaction's
                                    ' DateEcheance.
                                    If Trim(Mid(strLine, 26, 5)) <> "" Then
                                        nouvelleRemise.DateExecution = General.TransmissionFormaterDates(Trim(Mid(strLine, 26, 5)))
                                    End If

                                    Dim strCodePays2 As String = General.GetCodePaysFromRib(seminetIban2)

                                    Dim strBic2 As String = ""
                                    Dim strCleIban As String = General.CalculerClefIban(strCodePays2 & "00" & seminetIban2)

                                    ' strBic2 starts empty and is stored as the BIC right after
                                    ' IsSeppable, so the BIC recorded is whatever strBic2 holds
                                    ' once that call returns.
                                    nouvelleRemise.DomiciliationBancaireEmetteur.IsSeppableSCT = General.IsSeppable(seminetIban2, General.ModeSepa.SCT, strBic2, strCodePays2)
                                    nouvelleRemise.DomiciliationBancaireEmetteur.BIC = strBic2
                                    nouvelleRemise.DomiciliationBancaireEmetteur.Devise = "EUR"
                                    nouvelleRemise.DomiciliationBancaireEmetteur.NombreDecimaleDevise = 2
                                    nouvelleRemise.DomiciliationBancaireEmetteur.IBAN = (strCodePays2 & strCleIban & seminetIban2).ToUpper
                                    nouvelleRemise.DomiciliationBancaireEmetteur.CodePaysBanque = strCodePays2

                                    ' The Remise is added as soon as its header is read. Later 06
                                    ' and 07 lines change it through the nouvelleRemise reference,
                                    ' so its transactions show up in the list without being added
                                    ' again.
                                    Me.FichierPivot.ListOfRemise.Add(nouvelleRemise)

                                ' Direct-debit headers (08, 85, 86) never change TypeOrigine.
                                ' Columns 13–18 go to NumeroNationalEmetteur here instead of
                                ' Emetteur.Identification.
                                Case "08", "85", "86"
                                    ' C'est une nouvelle remise
                                    nouvelleRemise = New Remise

                                    nouvelleRemise.NumeroNationalEmetteur = Trim(Mid(strLine, 13, 6))
                                    Dim strBanqueEmetteur2 As String = Trim(Mid(strLine, 150, 5)).ToUpper
                                    Dim strGuichetEmetteur2 As String = Trim(Mid(strLine, 87, 5)).ToUpper
                                    Dim strCompteEmetteur2 As String = Trim(Mid(strLine, 92, 11)).ToUpper
                                    Dim cleRibEmetteur2 As String = General.GeneralControlerRib(Trim(strBanqueEmetteur2) & Trim(strGuichetEmetteur2) & Trim(strCompteEmetteur2 & "00"))
                                    Dim seminetIban As String = strBanqueEmetteur2 & strGuichetEmetteur2 & strCompteEmetteur2 & cleRibEmetteur2

                                    nouvelleRemise.DomiciliationBancaireEmetteur.BBAN = seminetIban.ToUpper

                                    nouvelleRemise.Emetteur.Nom = Trim(Mid(strLine, 31, 24))
                                    If Me.FichierPivot.Entete.NomEmetteur = "" Then
                                        Me.FichierPivot.Entete.NomEmetteur = nouvelleRemise.Emetteur.Nom
                                    End If
                                    nouvelleRemise.Reference = Trim(Mid(strLine, 55, 7))

                                    ' Only debit remittances record their reference in
                                    ' lstReferenceRemise, and a reference that repeats is added
                                    ' again.
                                    Me.lstReferenceRemise.Add(nouvelleRemise.Reference)

                                    If Trim(Mid(strLine, 26, 5)) <> "" Then
                                        nouvelleRemise.DateExecution = General.TransmissionFormaterDates(Trim(Mid(strLine, 26, 5)))
                                    End If

                                    Dim strCodePays As String = "FR"
                                    ' Ajout : IdPays
                                    strCodePays = General.GetCodePaysFromRib(seminetIban)
                                    ' Fin Ajout
                                    Dim strBic As String = ""
                                    Dim strCleIban3 As String = General.CalculerClefIban(strCodePays & "00" & seminetIban)

                                    ' The account lookup uses the full IBAN built from the
                                    ' computed country and check digits, not the raw file columns.
                                    Dim bIsCompteSddExiste As Boolean = IsCompteSddExiste(strCodePays & strCleIban3 & seminetIban)

                                    If Not bIsCompteSddExiste AndAlso General.gblnCreationCompteAuto Then
                                        bIsCompteSddExiste = CreationCompteEmetteur(nouvelleRemise.NumeroNationalEmetteur, nouvelleRemise.Emetteur.Nom, seminetIban, nouvelleRemise)
                                    End If

                                    ' For debit remittances the SDD eligibility result is stored
                                    ' in the property named IsSeppableSCT.
                                    nouvelleRemise.DomiciliationBancaireEmetteur.IsSeppableSCT = General.IsSeppable(seminetIban, General.ModeSepa.SDD, strBic, strCodePays)
                                    nouvelleRemise.DomiciliationBancaireEmetteur.CompteExiste = bIsCompteSddExiste
                                    nouvelleRemise.DomiciliationBancaireEmetteur.BIC = strBic
                                    nouvelleRemise.DomiciliationBancaireEmetteur.Devise = "EUR"
                                    nouvelleRemise.DomiciliationBancaireEmetteur.NombreDecimaleDevise = 2
                                    nouvelleRemise.DomiciliationBancaireEmetteur.IBAN = (strCodePays & strCleIban3 & seminetIban).ToUpper
                                    nouvelleRemise.DomiciliationBancaireEmetteur.CodePaysBanque = strCodePays

                                    Me.FichierPivot.ListOfRemise.Add(nouvelleRemise)

                                Case Else
                                    'EN ERREUR
                            End Select
                        ' Record 06 is one operation line. It always attaches to the most recent
                        ' Remise, whatever that Remise's own operation code was.
                        Case "06" 'Content resource
                            Select Case strCodeOperation
                                Case "02", "27", "28", "73", "76", "77", "78" ' On doit avoir changé de radiation, et d'identifiant emetteur
                                    Dim nouvelleTransaction As New TransactionInformation
                                    Dim nouvelleDomiciliation As New DomiciliationBancaire

                                    ' Columns 19–30 hold the reference, 103–118 the amount
                                    ' (formatted with 2 decimals), 31–54 the counterparty name,
                                    ' 119–149 the label and 80–82 the economic code.
                                    nouvelleTransaction.Reference = Trim(Mid(strLine, 19, 12))
                                    nouvelleTransaction.Montant = General.TransmissionFormaterMontant(Trim(Mid(strLine, 103, 16)), 2)
                                    ' The due date is not in the 06 line. It is copied from the
                                    ' current Remise's DateExecution.
                                    nouvelleTransaction.DateEcheance = nouvelleRemise.DateExecution
                                    nouvelleTransaction.Destinataire.Nom = Trim(Mid(strLine, 31, 24))

                                    nouvelleTransaction.Libelle = Trim(Mid(strLine, 119, 31))
                                    nouvelleTransaction.CodeEco = Trim(Mid(strLine, 80, 3))

                                    Dim strBanqueCredit As String = Trim(Mid(strLine, 150, 5)).ToUpper
                                    Dim strGuichetCredit As String = Trim(Mid(strLine, 87, 5)).ToUpper
                                    Dim strCompteCredit As String = Trim(Mid(strLine, 92, 11)).ToUpper
                                    Dim cleRibCredit As String = General.GeneralControlerRib(Trim(strBanqueCredit) & Trim(strGuichetCredit) & Trim(strCompteCredit & "00"))

                                    Dim selinetIban2 As String = strBanqueCredit & strGuichetCredit & strCompteCredit & cleRibCredit

                                    Dim strCodePays As String = "FR"
                                    strCodePays = General.GetCodePaysFromRib(selinetIban2)
                                    Dim strCleIban2 As String = General.CalculerClefIban(strCodePays & "00" & selinetIban2)
                                    Dim strBic2 As String = ""

                                    nouvelleDomiciliation.BBAN = selinetIban2.ToUpper
                                    nouvelleDomiciliation.Devise = "EUR"
                                    nouvelleDomiciliation.NombreDecimaleDevise = 2
                                    nouvelleDomiciliation.NomAgence = Trim(Mid(strLine, 55, 32))

                                    Dim t1Seppable2 As DateTime = Now
                                    nouvelleDomiciliation.IsSeppableSCT = General.IsSeppable(selinetIban2, General.ModeSepa.SCT, strBic2, strCodePays)

                                    Dim temps2 As String = DateTime.FromBinary(DateTime.Now.ToBinary - t1Seppable2.ToBinary).Millisecond

                                    nouvelleDomiciliation.IBAN = (strCodePays & strCleIban2 & selinetIban2).ToUpper
                                    nouvelleDomiciliation.BIC = strBic2
                                    nouvelleDomiciliation.CodePaysBanque = strCodePays
                                    nouvelleTransaction.DomiciliationBancaireDestinataire = nouvelleDomiciliation
                                    ' The BIC is also appended to the transaction's Messages, as
                                    ' well as being stored on the domiciliation.
                                    nouvelleTransaction.Messages.Add(strBic2)

                                    nouvelleRemise.ListOfTransaction.Add(nouvelleTransaction)

                                    ' Each 06 line that is handled counts once, and the progress
                                    ' text uses Pluriel so that, for example, 1 gives "opération"
                                    ' and 3 gives "opérations".
                                    Me._intNbOperationTotal += 1
                                    ' MAJ de l'information d'avancement
                                    General.UpdateInformationAvancement("Découverte de " & Me._intNbOperationTotal & " opération" & TurboDLL.General.Pluriel(Me._intNbOperationTotal, False), False)

                                Case "08", "85", "86" ' On doit avoir changé de radiation, et d'identifiant emetteur
                                    Dim nouvelleTransaction As New TransactionInformation
                                    Dim nouvelleDomiciliation As New DomiciliationBancaire

                                    nouvelleTransaction.Reference = Trim(Mid(strLine, 19, 12))
                                    nouvelleTransaction.Montant = General.TransmissionFormaterMontant(Trim(Mid(strLine, 103, 16)), 2)
                                    nouvelleTransaction.DateEcheance = nouvelleRemise.DateExecution
                                    nouvelleTransaction.Destinataire.Nom = Trim(Mid(strLine, 31, 24))

                                    If nouvelleTransaction.Destinataire.Nom = "" Then
                                        nouvelleTransaction.Destinataire.Nom = ".ERREUR.NOM.ABSENT"
                                    End If

                                    nouvelleTransaction.Libelle = Trim(Mid(strLine, 119, 31))
                                    nouvelleTransaction.CodeEco = Trim(Mid(strLine, 80, 3))

                                    ' DEBUG : pas en dur pour référence mandat
                                    nouvelleTransaction.LigneRemise06 = If(General.gblnReferenceMandatManuelle, strLine, Nothing)
                                    ' Fin debug

                                    Dim strBanqueDebit As String = Trim(Mid(strLine, 150, 5)).ToUpper
                                    Dim strGuichetDebit As String = Trim(Mid(strLine, 87, 5)).ToUpper
                                    Dim strCompteDebit As String = Trim(Mid(strLine, 92, 11)).ToUpper
                                    Dim cleRibDebit As String = General.GeneralControlerRib(Trim(strBanqueDebit) & Trim(strGuichetDebit) & Trim(strCompteDebit & "00"))

                                    Dim selinetIban2 As String = strBanqueDebit & strGuichetDebit & strCompteDebit & cleRibDebit
                                    Dim strCodePays As String = "FR"
                                    ' Ajout : IdPays
                                    strCodePays = General.GetCodePaysFromRib(selinetIban2)
                                    ' Fin Ajout
                                    Dim strCleIban2 As String = General.CalculerClefIban(strCodePays & "00" & selinetIban2)
                                    Dim strBic2 As String = ""

                                    nouvelleDomiciliation.BBAN = selinetIban2.ToUpper
                                    nouvelleDomiciliation.Devise = "EUR"
                                    nouvelleDomiciliation.NombreDecimaleDevise = 2
                                    nouvelleDomiciliation.NomAgence = Trim(Mid(strLine, 55, 24))

                                    Dim t1Seppable2 As DateTime = Now
                                    nouvelleDomiciliation.IsSeppableSCT = General.IsSeppable(selinetIban2, General.ModeSepa.SDD, strBic2, strCodePays)

                                    Dim temps2 As String = DateTime.FromBinary(DateTime.Now.ToBinary - t1Seppable2.ToBinary).Millisecond

                                    nouvelleDomiciliation.IBAN = (strCodePays & strCleIban2 & selinetIban2).ToUpper
                                    nouvelleDomiciliation.BIC = strBic2
                                    nouvelleDomiciliation.CodePaysBanque = strCodePays
                                    nouvelleTransaction.DomiciliationBancaireDestinataire = nouvelleDomiciliation

                                    ' When the manual mandate settings point to a column range on
                                    ' record 06 (any CodeEnregistrement other than 7),
                                    ' Destinataire.Code is cut from that range. A blank result
                                    ' gets the ".ERREUR.CODE.ABSENT" marker.
                                    Dim strNomDestinatire As String

                                    If Not IsNothing(General.gRefMandatManuelle) AndAlso _
                                         Not IsNothing(General.gRefMandatManuelle.IndicateurCodeDestinataire) AndAlso General.gRefMandatManuelle.IndicateurCodeDestinataire.IsInfoRenseignee AndAlso _
                                         General.gRefMandatManuelle.IndicateurCodeDestinataire.CodeEnregistrement <> 7 Then
                                        ' On a bien un Identifiant Créancier au 8.5.6
                                        strNomDestinatire = Trim(Mid(strLine, General.gRefMandatManuelle.IndicateurCodeDestinataire.IndiceColonne, General.gRefMandatManuelle.IndicateurCodeDestinataire.Taille))
                                        Try
                                            If strNomDestinatire = "" Then strNomDestinatire = ".ERREUR.CODE.ABSENT"
                                            nouvelleTransaction.Destinataire.Code = strNomDestinatire
                                        Catch ex As Exception
                                            TurboDLL.General.AddErreurSev2ToLog(ex.Message & ex.StackTrace)
                                        End Try
                                    End If

                                    ' With no mandate settings, or settings marked as not filled
                                    ' in, the code falls back to the debtor name. With filled
                                    ' settings and CodeEnregistrement 7, neither branch runs, and
                                    ' the code is set later from the 07 line.
                                    If General.gRefMandatManuelle Is Nothing OrElse Not General.gRefMandatManuelle.IndicateurCodeDestinataire.IsInfoRenseignee Then
                                        Try
                                            nouvelleTransaction.Destinataire.Code = nouvelleTransaction.Destinataire.Nom
                                        Catch ex As Exception
                                            TurboDLL.General.AddErreurSev2ToLog(ex.Message & ex.StackTrace)
                                        End Try

                                    End If

                                    nouvelleRemise.ListOfTransaction.Add(nouvelleTransaction)

                                    Me._intNbOperationTotal += 1
                                    ' MAJ de l'information d'avancement
                                    General.UpdateInformationAvancement("Découverte de " & Me._intNbOperationTotal & " opération" & TurboDLL.General.Pluriel(Me._intNbOperationTotal, False), False)

                                Case Else
                                    'EN ERREUR
                            End Select
                        ' Record 07 adds to the last transaction of the current Remise. With no
                        ' earlier 06 in that Remise the index is -1, the exception reaches the
                        ' outer Catch, and the whole pivot is discarded.
                        Case "07" 'Details resource
                            If strCodeOperation = "08" OrElse strCodeOperation = "85" OrElse strCodeOperation = "86" Then 'DEBUG pour récup réf. mandat : normalement 08 ou 85 ou 86 suivant cas prélèvement
                                If General.gblnReferenceMandatManuelle Then
                                    nouvelleRemise.ListOfTransaction(nouvelleRemise.ListOfTransaction.Count - 1).LigneRemise07 = strLine

                                    ' Only settings with CodeEnregistrement 7 take the destination
                                    ' code from this 07 line, using the configured column and
                                    ' length. A blank result gets the same missing-code marker as
                                    ' on 06.
                                    If General.gRefMandatManuelle.IndicateurCodeDestinataire.CodeEnregistrement = 7 Then
                                        ' On a bien un Identifiant Créancier au 8.5.7
                                        Dim strIdCreancier As String
                                        strIdCreancier = Trim(Mid(strLine, General.gRefMandatManuelle.IndicateurCodeDestinataire.IndiceColonne, General.gRefMandatManuelle.IndicateurCodeDestinataire.Taille))
                                        If strIdCreancier = "" Then strIdCreancier = ".ERREUR.CODE.ABSENT"
                                        nouvelleRemise.ListOfTransaction(nouvelleRemise.ListOfTransaction.Count - 1).Destinataire.Code = strIdCreancier
                                    End If
                                End If
                            End If
                        ' Records 08 and 16 are accepted and skipped, so they neither fail the
                        ' parse nor add data.
                        Case "08", "16"
                            ' Enregistrements ignorés
                        Case Else
                            ' Blank or whitespace-only lines are tolerated. Any other unknown
                            ' record code stops the whole parse through the outer Catch.
                            If strLine.Trim.Length > 0 Then Throw New Exception("Problème dans les codes d'enregistrement attendu")
                    End Select
                End While

                sr.Close()
            End Using
        Catch ex As Exception
            ' The report shows the full exception with stack trace only when the global debug flag
            ' is set, and just the message otherwise.
            AddEntreeRapportPivot("Erreur lors du remplissage à partir d'un CFONB : " & _
                                  If(General.gblnDebug, ex.ToString(), ex.Message))
            ' Setting FichierPivot to Nothing also drops any Remise objects already built, so a
            ' partial file never reaches the caller.
            Me.FichierPivot = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Gestion du paramétragge mémoire/Sql
    ''' </summary>
    Private Function IsCompteSddExiste(ByVal strIBAN As String) As Boolean
        ' The account counts as existing when a dossier code is found for the IBAN.
        ' gblnModeSansAcces chooses the in-memory lookup; otherwise the database lookup is used.
        If General.gblnModeSansAcces Then
            Return (TurboDLL.General.GetDosCodeFromRibIbanMemoire(strIBAN, "") IsNot Nothing)
        Else
            Return (TurboDLL.General.GetDosCodeFromRibIban(strIBAN, "") IsNot Nothing)
        End If
    End Function

#End Region

End Class

' Sets up the field layouts for importing SEPA direct debits and turns debits read from an XML
' file into delimited records and SQL values. Renseigne_var_globales_SDD picks the module (debits
' or recipients, B2C or B2B) and fills module-level globals: table names, field-name arrays, and
' the start index and count of each field block. Inser_Requete_Coord_SDD and lireFichierXML both
' read those globals, so the setup must run first. DeserialiserXMLDebitDirect loads an SDD
' Document whose payment and transaction objects are the types lireFichierXML takes.
' lireFichierXML also writes gstrCodeBic, gstrAgence and gstrIBAN as side effects for each
' transaction.
Imports System.IO
Imports System.Text.RegularExpressions
Imports TurboDLL.SDD
Imports TurboDLL.String_Modules
Imports TurboDLL.Base
Imports System.Xml

Partial Public Module import_SDD

#Region " Variables globales "


#End Region

#Region " Procédures associées "

    ''' <summary>Renseigne les variables en fonction du module d'import & du format de fichier à importer</summary>
    Public Sub Renseigne_var_globales_SDD(Optional ByVal strModule As String = "")

        ' An empty or omitted argument falls back to the current import module held in
        ' gstrModuleImp, so the configuration can be refreshed without naming the module again.
        If strModule = String.Empty Then strModule = gstrModuleImp

        ' Sets only the B2B flag. The names are compared exactly, including the capital or
        ' lowercase "P" in "Prélèvements". An unknown module name leaves blnIsB2B as it was.
        Select Case strModule
            Case "Destinataires de prélèvements SEPA Business to Client", _
                 "Prélèvements SEPA Business to Client"
                blnIsB2B = False
            Case "Destinataires de Prélèvements SEPA Business to Business", _
                 "Prélèvements SEPA Business to Business"
                blnIsB2B = True
        End Select

        ' Fills the layout globals. A module name matching neither case changes nothing, so the
        ' globals keep the values from the last call.
        Select Case strModule

            Case "Prélèvements SEPA Business to Client", "Prélèvements SEPA Business to Business"
                'Selon le type de fichier à importer, le nom de la base n'est pas le même 
                '(Nouvelle table de domiciliation pour XML)
                If strModule = "Prélèvements SEPA Business to Client" Then
                    ' Debit imports choose their database file by scheme: B2C and B2B debits go to
                    ' different files. The recipient case below does not set this variable.
                    gstrNomBaseImp = "SE_SEPA_DD.accdb"
                Else
                    gstrNomBaseImp = "SE_SEPA_DD_B2B.accdb"
                End If
                ' Both debit schemes use the same table names. Only the database file differs.
                gstrNomTableCoord = "DESTINATAIRE"
                gstrNomTableDom = "DOMICILIATION_DESTINATAIRE"
                gstrNomTableSoc = "SOCIETE_DESTINATAIRE"
                gstrNomTableBqe = "BANQUE"
                gstrNomTableRep = "REPERE_DESTINATAIRE"
                gstrNomTableRem = "DEBIT_DIRECT"

                'D'ABORD LES CHAMPS BASES
                gstrChampsBase = Split("DEST_CODE,DEST_RS,DEST_AD1,DEST_AD2,DEST_MAIL,DEST_REF,DEST_CODEPAYS,DEST_TYPE_JURIDIQUE," _
                & "DOD_IBAN,DOD_AGENCE,BQE_CODEPAYS,BQE_NOM,BQE_BIC", ",")
                ' A 21-name base-side list for the debit table. With start 0 and count 15 below,
                ' the debit block covers DEST_CODE to DD_EXECUTION (indexes 0 to 14). Index 15 is
                ' DEST_REPERE and index 16 is DEST_AUTO, which match the Rep and Auto starts.
                gstrChampsBaseRem = Split("DEST_CODE,DD_RS,DD_AD1,DD_AD2,DD_DEST_MAIL,DD_DEST_REF,DD_DEST_CODEPAYS,DD_IBAN," _
                     & "DD_DEST_TYPE_JURIDIQUE,DD_AGENCE,DD_MONTANT,DD_DEVISE,DD_RI,DD_REF_ID,DD_EXECUTION,DEST_REPERE,DEST_AUTO,DEST_PERIODICITE," _
                     & "DEST_PREMIER_AVP,DEST_NB_AVP,DEST_FIN_AVP", ",")
                ' Must equal the length of gstrChampsBaseRem (21).
                gintNbreChampsBaseTotal = 21
                ' In the 13-name gstrChampsBase above, the coordinate block is indexes 0 to 7
                ' (DEST_CODE to DEST_TYPE_JURIDIQUE). The domiciliation block is 8 to 9 (DOD_IBAN,
                ' DOD_AGENCE) and the bank block is 10 to 12 (BQE_CODEPAYS, BQE_NOM, BQE_BIC).
                ' Inser_Requete_Coord_SDD walks from each start to start + count - 1.
                gintIndiceChampsBaseCoord = 0
                gintIndiceChampsBaseDom = 8
                gintIndiceChampsBaseRep = 15
                gintIndiceChampsBaseAuto = 16
                gintIndiceChampsBaseBqe = 10
                gintIndiceChampsBaseRem = 0

                gintNbreChampsBaseCoord = 8
                gintNbreChampsBaseDom = 2
                gintNbreChampsBaseRep = 5
                gintNbreChampsBaseBqe = 3
                gintNbreChampsBaseRem = 15

                'PUIS LES CHAMPS FICHIER
                gstrChampsFichier = Split("DEST_CODE,DEST_RS,DEST_AD1,DEST_AD2,DEST_MAIL,DEST_REF,DEST_CODEPAYS," _
                    & "DOD_IBAN,DEST_TYPE_JURIDIQUE,DOD_AGENCE,BQE_CODEPAYS,BQE_NOM,BQE_BIC", ",")
                ' This list is split on ";", unlike the comma lists. It holds 38 names, indexes 0
                ' to 37 (DD_IBAN at 8, DD_MONTANT at 13, DD_REPERE at 21, MANDAT_ICS at 37).
                ' lireFichierXML finds each column's slot by looking its name up here, so
                ' reordering these names reorders its output.
                gstrChampsFichierRem = Split("DEST_CODE;DD_RS;DD_AD1;DD_AD2;DD_DEST_MAIL;DD_DEST_REF;DD_DEST_CODEPAYS;DD_DEST_TYPE_JURIDIQUE;DD_IBAN;" _
                         & "DD_AGENCE;DD_BQE_CODEPAYS;DD_BQE_NOM;DD_BQE_BIC;DD_MONTANT;DD_DEVISE;DD_RI;DD_REF_ID;DD_EXECUTION;DD_ECO;DD_CODEPAYS_BDF;" _
                         & "ULTDBT_RS;DD_REPERE;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;DEST_NB_AVP;DEST_FIN_AVP;" _
                         & "MANDAT_REF;MANDAT_TYPE;MANDAT_DATE_SIGN;MANDAT_DEMAT;MANDAT_FIRST;MANDAT_LAST_DATE_USE;MANDAT_TERMINE;" _
                         & "ETAT_MANDAT;MIGRATION;MIGRATION_EFFECTUEE;MANDAT_ICS", ";")
                ' Matches the 38 names in gstrChampsFichierRem.
                gintNbreChampsFichierTotal = 38
                gintIndiceChampsFichierCoord = 0
                gintIndiceChampsFichierDom = 8
                gintIndiceChampsFichierRep = 13
                gintIndiceChampsFichierAuto = 14
                gintIndiceChampsFichierBqe = 10
                ' The debit block in the file list starts at 13 with 9 fields: DD_MONTANT to
                ' DD_REPERE (13 to 21). The RIB/IBAN position 8 is DD_IBAN in that list.
                gintIndiceChampsFichierRem = 13
                gintPositionChampRIBIBAN = 8

                gintNbreChampsFichierCoord = 8
                gintNbreChampsFichierDom = 2
                gintNbreChampsFichierRep = 6
                gintNbreChampsFichierRem = 9
                gintNbreChampsFichierBqe = 3

                gstrChampId = "ID_DEST"
                gstrChampIdDom = "DOD_CODE"
                gstrChampNumRem = "REDD_NUM"
                gstrChampIdBqe = "ID_BANQUE"

            ' Recipient modules import one flat record per debtor. The field list below carries
            ' the banking, amount and mandate fields itself, without a separate debit table.
            Case "Destinataires de Prélèvements SEPA Business to Business", "Destinataires de prélèvements SEPA Business to Client"
                gstrNomTableCoord = "DESTINATAIRE"
                gstrNomTableDom = "DOMICILIATION_DESTINATAIRE"
                gstrNomTableSoc = "SOCIETE_DESTINATAIRE"
                gstrNomTableRep = "REPERE_DESTINATAIRE"
                ' An empty debit table name marks that this module has no debit table.
                ' gstrNomBaseImp and gstrChampNumRem are not assigned in this branch.
                gstrNomTableRem = ""
                gstrNomTableBqe = "BANQUE"

                'D'ABORD LES CHAMPS FICHIER
                gstrChampsFichierRem = Split("DEST_CODE;DD_RS;DD_AD1;DD_AD2;DD_DEST_MAIL;DD_DEST_REF;DD_DEST_CODEPAYS;DD_DEST_TYPE_JURIDIQUE;DD_IBAN;" _
                    & "DD_AGENCE;DD_BQE_CODEPAYS;DD_BQE_NOM;DD_BQE_BIC;DD_MONTANT;DD_DEVISE;DD_RI;DD_REF_ID;DD_EXECUTION;DD_ECO;DD_CODEPAYS_BDF;" _
                    & "ULTDBT_RS;DD_REPERE;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;DEST_NB_AVP;DEST_FIN_AVP;" _
                    & "MANDAT_REF;MANDAT_TYPE;MANDAT_DATE_SIGN;MANDAT_DEMAT;MANDAT_FIRST;MANDAT_LAST_DATE_USE;MANDAT_TERMINE;" _
                    & "ETAT_MANDAT;MIGRATION;MIGRATION_EFFECTUEE;MANDAT_ICS", ";")

                'PUIS LES CHAMPS BASES
                gstrChampsBase = Split("DEST_CODE,DEST_RS,DEST_AD1,DEST_AD2,DEST_MAIL,DEST_REF,DEST_CODEPAYS,DEST_TYPE_JURIDIQUE,DOD_IBAN,DOD_AGENCE," _
                & "BQE_NOM,BQE_BIC,BQE_CODEPAYS,DEST_REPERE,DEST_MONTANT,DEST_DEVISE,DEST_RI,DEST_REF_ID,DEST_ECO,DEST_CODEPAYS_BDF,DEST_AUTO," _
                & "DEST_PERIODICITE,DEST_PREMIER_AVP,DEST_NB_AVP,DEST_FIN_AVP,DEST_TOP_DATE,MANDAT_REF,MANDAT_TYPE,MANDAT_DATE_SIGN," _
                & "MANDAT_DEMAT,MANDAT_FIRST,MANDAT_LAST_DATE_USE,MANDAT_TERMINE,ETAT_MANDAT,MIGRATION,MIGRATION_EFFECTUEE,MANDAT_ICS", ",")
                ' Nothing, plus the -1 starts and counts, marks the debit block as absent for this
                ' module.
                gstrChampsBaseRem = Nothing
                gintNbreChampsBaseTotal = 37
                gintIndiceChampsBaseCoord = 0
                gintIndiceChampsBaseDom = 8
                gintIndiceChampsBaseBqe = 10
                gintIndiceChampsBaseRep = 13
                gintIndiceChampsBaseAuto = 20
                gintIndiceChampsBaseRem = -1

                gintNbreChampsBaseCoord = 8
                gintNbreChampsBaseDom = 2
                gintNbreChampsBaseRep = 13
                gintNbreChampsBaseBqe = 3
                gintNbreChampsBaseRem = -1

                'PUIS LES CHAMPS FICHIER
                gstrChampsFichier = Split("DEST_CODE,DEST_RS,DEST_AD1,DEST_AD2,DEST_MAIL,DEST_REF,DEST_CODEPAYS,DEST_TYPE_JURIDIQUE,DOD_IBAN,DOD_AGENCE," _
                & "BQE_NOM,BQE_BIC,BQE_CODEPAYS,DEST_REPERE,DEST_MONTANT,DEST_DEVISE,DEST_RI,DEST_REF_ID,DEST_ECO,DEST_CODEPAYS_BDF,DEST_AUTO," _
                & "DEST_PERIODICITE,DEST_PREMIER_AVP,DEST_NB_AVP,DEST_FIN_AVP,DEST_TOP_DATE,MANDAT_REF,MANDAT_TYPE,MANDAT_DATE_SIGN," _
                & "MANDAT_DEMAT,MANDAT_FIRST,MANDAT_LAST_DATE_USE,MANDAT_TERMINE,ETAT_MANDAT,MIGRATION,MIGRATION_EFFECTUEE,MANDAT_ICS", ",")

                ' The file-side list holds the same 37 names in the same order as the base list,
                ' so every start and count matches one to one. lireFichierXML builds a 37-field
                ' record in this order for recipient modules.
                gintNbreChampsFichierTotal = 37
                gintIndiceChampsFichierCoord = 0
                gintIndiceChampsFichierDom = 8
                gintIndiceChampsFichierRep = 13
                gintIndiceChampsFichierAuto = 20
                gintIndiceChampsFichierBqe = 10
                gintIndiceChampsFichierRem = -1
                ' Index 8 in this list is DOD_IBAN.
                gintPositionChampRIBIBAN = 8

                gintNbreChampsFichierCoord = 8
                gintNbreChampsFichierDom = 2
                gintNbreChampsFichierRep = 13
                gintNbreChampsFichierBqe = 3
                gintNbreChampsFichierRem = -1

                gstrChampId = "ID_DEST"
                gstrChampIdDom = "DOD_CODE"
                gstrChampIdBqe = "ID_BANQUE"

        End Select
    End Sub


#Region "Fonctions d'insertion SQL "


    ''' <summary>Vérifie la validité des noms et renvoie la chaine SQL pour l'insert de Coord</summary>
    ''' <param name="strSQLTransaction">Chaine passée par référence et retournée modifiée</param>
    ''' <param name="strSQLRequeteCoordComm"></param>
    ''' <param name="strDonneesEnregistrement"></param>
    ''' <param name="intnumRequete"></param>
    ''' <param name="strNomChampErreur"></param>
    ''' <returns>True si les valeurs sont conformes</returns>
    ''' <remarks>L'import des coordonnées est bloqué si le profil l'interdit</remarks>
    Private Function Inser_Requete_Coord_SDD(ByRef strSQLTransaction As String(), _
                                           ByVal strSQLRequeteCoordComm As String, _
                                           ByVal strDonneesEnregistrement As String(), _
                                           ByVal intnumRequete As Integer, _
                                           ByRef strNomChampErreur As String) As Boolean

        'On inhibe l'import des coordonnées si le profil est à oui
        If Not IsNothing(gProfil) Then
            ' The profile flag is stored encrypted and compared after decryption with the exact
            ' text "oui". When it matches, the method reports success without adding a statement,
            ' so the caller goes on as if the insert were queued.
            If DeCrypter(gProfil.INTERDIRE_GESTION_CLIENT) = "oui" Then
                addInformationRapport("Les coordonnées n'ont pas été insérées car le profil n'y est pas autorisé")
                Return True
            End If
        End If

        ' Grows the statement array to hold slot intnumRequete, keeping earlier statements. The
        ' slot starts with the caller's prefix, and the value list is appended to it.
        ReDim Preserve strSQLTransaction(intnumRequete)
        strSQLTransaction(intnumRequete) = strSQLRequeteCoordComm

        ' Walks only the coordinate block. With start 0 and count 8 this reads record indexes 0 to
        ' 7 and the matching names in gstrChampsBase, so the record must follow the base-side
        ' order.
        For intChampBase As Integer = gintIndiceChampsBaseCoord To gintIndiceChampsBaseCoord + gintNbreChampsBaseCoord - 1

            ' Only ASCII spaces are trimmed. Tabs and other whitespace stay in the value.
            Dim strDonnees As String = strDonneesEnregistrement(intChampBase).Trim(Chr(32))

            'il faut verifier la validité de la donnée saisie avant de la mettre dans le sql
            'Permet d'eviter qu'un fichier de destinataire soit importer en tant que
            'fichier de client.

            Dim strchamp As String = gstrChampsBase(intChampBase)
            ' Each value is validated against its column before it enters the SQL. On the first
            ' failure the column name is returned through strNomChampErreur.
            If Not Verif_Validite_Donnees_SDD(strchamp, strDonnees) Then
                strNomChampErreur = strchamp
                ' Shrinks the array back so the half-built statement is dropped and earlier
                ' statements are kept. With intnumRequete = 0 the array becomes empty.
                ReDim Preserve strSQLTransaction(intnumRequete - 1)
                Return False
            End If

            ' Blank values, including values made only of spaces, become SQL NULL instead of an
            ' empty string.
            If strDonnees = "" Then
                strSQLTransaction(intnumRequete) = strSQLTransaction(intnumRequete) & "NULL, "
            Else
                ' Single quotes are doubled for SQL string literals. For example, O'Neil becomes
                ' 'O''Neil', followed by a comma and space.
                strSQLTransaction(intnumRequete) = strSQLTransaction(intnumRequete) & "'" & strDonnees.Replace("'", "''") & "', "
            End If
        Next

        ' Removes the trailing ", " left by the loop, then closes the list. For example, "'A',
        ' NULL, " becomes "'A', NULL);".
        strSQLTransaction(intnumRequete) = strSQLTransaction(intnumRequete).Remove(strSQLTransaction(intnumRequete).Length - 2, 2)
        strSQLTransaction(intnumRequete) = strSQLTransaction(intnumRequete) & ");"

        Return True

    End Function

#End Region


#End Region

#Region "SEPA XML (Décomposé)"
    ''' <summary>
    ''' Description : Construit l'enregistrement d'un prélèvement SDD
    ''' à partir des données du fichier XML désérialisé
    ''' </summary>
    ''' <returns>Retourne l'enregistrement construit</returns>
    Public Function lireFichierXML( _
    ByRef DirectDebitTransactionInformation As DirectDebitTransactionInformation9, _
    ByRef PaymentInformation As PaymentInstructionInformation4, ByRef intErr As Integer) As String

        ' The result is one of three things: a delimited record, the error message built in the
        ' Catch, or Nothing if no value is ever assigned.
        Dim strDonneesEnregistrement As String = Nothing

        Try
            Dim CodeAgence As String = String.Empty
            Dim DebiteurNom As String = String.Empty
            Dim DebiteurIBAN As String = String.Empty
            Dim DebiteurCodePays As String = String.Empty
            Dim DebiteurAdr1 As String = String.Empty
            Dim DebiteurAdr2 As String = String.Empty

            ' Bank variables start as a single space, not empty. A bank name that stays blank then
            ' trims to "", and Substring(0, 0) gives "", so the agency becomes " " followed by the
            ' IBAN.
            Dim DebiteurCodeBanque As String = " "
            Dim DebiteurBIC As String = " "
            Dim DebiteurNomBanque As String = " "
            Dim DebiteurAH As String = String.Empty
            Dim EndToEnd As String = String.Empty
            Dim Repere As String = String.Empty
            Dim ContractNumber As String = String.Empty
            Dim RI As String = String.Empty
            Dim REFID As String = String.Empty
            Dim montant As String = String.Empty
            Dim FinValide As String = "False"

            Dim SeqTp As String = PaymentInformation.PmtTpInf.SeqTp.ToString().Trim()

            ' The debtor name is optional in the XML. When it is missing, DEST_CODE and the
            ' company-name field both stay empty.
            If Not IsNothing(DirectDebitTransactionInformation.Dbtr.Nm) Then
                DebiteurNom = DirectDebitTransactionInformation.Dbtr.Nm.Trim()
            End If

            If Not IsNothing(DirectDebitTransactionInformation.DbtrAcct.Id.IBAN) Then
                DebiteurIBAN = DirectDebitTransactionInformation.DbtrAcct.Id.IBAN
            End If

            If Not IsNothing(DirectDebitTransactionInformation.DbtrAgt.FinInstnId.BIC) Then
                DebiteurBIC = DirectDebitTransactionInformation.DbtrAgt.FinInstnId.BIC
            End If

            If Not IsNothing(DirectDebitTransactionInformation.Dbtr.PstlAdr) Then
                If Not IsNothing(DirectDebitTransactionInformation.Dbtr.PstlAdr.Ctry) Then
                    DebiteurCodePays = DirectDebitTransactionInformation.Dbtr.PstlAdr.Ctry.Trim()
                End If
                ' The first address line is always taken when the collection is non-empty. A
                ' second line is read only when there are exactly two lines, so any third line is
                ' ignored.
                If DirectDebitTransactionInformation.Dbtr.PstlAdr.AdrLineCollection.Capacity <> 0 Then
                    DebiteurAdr1 = DirectDebitTransactionInformation.Dbtr.PstlAdr.AdrLineCollection(0).Trim()
                    If DirectDebitTransactionInformation.Dbtr.PstlAdr.AdrLineCollection.Count = 2 Then
                        DebiteurAdr2 = DirectDebitTransactionInformation.Dbtr.PstlAdr.AdrLineCollection(1).Trim()
                    End If
                End If
            End If

            ' CStr formats the amount with the current culture, so the decimal separator depends
            ' on the machine settings.
            Dim montantFormat As String = CStr(DirectDebitTransactionInformation.InstdAmt.Value)

            'Sans pays renseigné, le code pays est repris des deux premiers caractères de l'IBAN
            If DebiteurCodePays = String.Empty AndAlso Not IsNothing(DebiteurIBAN) Then
                ' Uses the IBAN's leading country code. For example, an IBAN beginning "FR76"
                ' gives "FR".
                DebiteurCodePays = DebiteurIBAN.Substring(0, 2)
            End If

            ' The bank code, bank name and agency variables are read after this call, so the
            ' values used below are whatever they hold once it returns.
            Call SEPARecupererBIC(DebiteurBIC, DebiteurCodeBanque, DebiteurNomBanque, CodeAgence)
            'Par la suite gstrCodeBic est affecté à BQE_BIC
            gstrCodeBic = DebiteurBIC
            ' Keeps the first 10 characters of the trimmed bank name, then a space and the IBAN.
            ' For example, "BANQUE POPULAIRE" gives "BANQUE POP FR76...". These three globals are
            ' overwritten for each transaction read.
            gstrAgence = CStr(DebiteurNomBanque.Trim.Substring(0, IIf(DebiteurNomBanque.Trim.Length < 10, DebiteurNomBanque.Trim.Length, 10))) & " " & DebiteurIBAN
            gstrIBAN = DebiteurIBAN
            ''*************************************************************
            ''Recuperation des valeurs du groupe PaymentInformation
            ''*************************************************************
            Dim SchemeId As String = String.Empty
            ' The creditor scheme identifier comes first from the payment group. If that is
            ' absent, it comes from the first transaction of the same group, not necessarily the
            ' one being read. The ?. operators turn any missing level into Nothing, so SchemeId
            ' can end up Nothing or empty.
            Dim colOthr As GenericPersonIdentification1Collection = PaymentInformation?.CdtrSchmeId?.Id?.PrvtId?.OthrCollection
            If colOthr IsNot Nothing AndAlso colOthr.Count > 0 Then
                SchemeId = colOthr(0)?.Id
            Else
                Dim colTransactions As DirectDebitTransactionInformation9Collection = PaymentInformation?.DrctDbtTxInfCollection
                If colTransactions IsNot Nothing AndAlso colTransactions.Count > 0 Then
                    Dim colOthrTransaction As GenericPersonIdentification1Collection = colTransactions(0)?.DrctDbtTx?.CdtrSchmeId?.Id?.PrvtId?.OthrCollection
                    If colOthrTransaction IsNot Nothing AndAlso colOthrTransaction.Count > 0 Then
                        SchemeId = colOthrTransaction(0)?.Id
                    End If
                End If
            End If

            ' Mandate data: the mandate identifier, the local instrument code (later written as
            ' the legal-type field), the sequence type as text, and the signature date in the
            ' current culture's short date format.
            Dim GrCodeUniquePrélèvement As String = DirectDebitTransactionInformation.DrctDbtTx.MndtRltdInf.objMndtId
            Dim GrTypeDebit As String = PaymentInformation.PmtTpInf.LclInstrm.Cd
            Dim GrTypePrel As String = PaymentInformation.PmtTpInf.SeqTp.ToString()
            Dim GrDateSignature As String = DirectDebitTransactionInformation.DrctDbtTx.MndtRltdInf.DtOfSgntr.ToShortDateString()
            Dim GrDateDebit As String = String.Empty
            If Not IsNothing(PaymentInformation.ReqdColltnDt) Then
                GrDateDebit = PaymentInformation.ReqdColltnDt.ToShortDateString()
            End If
            Dim GrPeriodicite As String = String.Empty
            Dim GrAutoReconduction As String = "False"
            ' Maps the sequence type to a periodicity label: FRST, RCUR and FNAL are recurring and
            ' OOFF is one-off. Any other value leaves the label empty.
            Select Case GrTypePrel
                Case "FRST", "FNAL", "RCUR"
                    GrPeriodicite = "Récurrent"
                Case "OOFF"
                    GrPeriodicite = "Ponctuel"
            End Select
            ' Only FRST sets the first-use flag and only FNAL sets the ended flag. RCUR and OOFF
            ' keep both at "False".
            Select Case GrTypePrel
                Case "FRST"
                    GrAutoReconduction = "True"
                Case "FNAL"
                    FinValide = "True"
            End Select


            '*************************************************************
            'Récupération du champ id dans le DirectDebitTransactionInformation
            '*************************************************************

            EndToEnd = DirectDebitTransactionInformation.PmtId.EndToEndId
            Repere = String.Empty
            If DirectDebitTransactionInformation.RmtInf.UstrdCollection.Capacity <> 0 Then
                Repere = DirectDebitTransactionInformation.RmtInf.UstrdCollection(0)
            End If
            '*********************************************************************

            If DirectDebitTransactionInformation.Dbtr.Id.OrgId.OthrCollection.Count > 0 Then
                ' The debtor organisation's first other identifier. Only the debit-module branch
                ' below writes it, into DD_DEST_REF.
                ContractNumber = DirectDebitTransactionInformation.Dbtr.Id.OrgId.OthrCollection(0).Id
            End If
            '*********************************************************************

            montant = String.Empty
            montant = CStr(DirectDebitTransactionInformation.InstdAmt.Value)
            REFID = String.Empty
            REFID = DirectDebitTransactionInformation.PmtId.EndToEndId
            Dim DebiteurCodePaysResidence As String = String.Empty
            ' The debtor's country of residence. It fills the Banque de France country field in
            ' both output layouts.
            If Not IsNothing(DirectDebitTransactionInformation.Dbtr.CtryOfRes) Then
                DebiteurCodePaysResidence = DirectDebitTransactionInformation.Dbtr.CtryOfRes
            End If
            RI = String.Empty
            If Not IsNothing(DirectDebitTransactionInformation.RmtInf) Then

                If Not IsNothing(DirectDebitTransactionInformation.RmtInf.UstrdCollection) Then

                    ' The remittance text is the first unstructured line, read only after checking
                    ' that each level exists.
                    If DirectDebitTransactionInformation.RmtInf.UstrdCollection.Count > 0 Then
                        RI = DirectDebitTransactionInformation.RmtInf.UstrdCollection(0)

                    End If
                End If
            End If
            Dim ECO As String = String.Empty
            'Récupération de la clause ECO
            If DirectDebitTransactionInformation.RgltryRptgCollection.Count > 0 Then
                ' Takes the code of the first detail of the first regulatory report. If a report
                ' has no details, the index throws and the Catch turns it into an error result.
                ECO = DirectDebitTransactionInformation.RgltryRptgCollection(0).DtlsCollection(0).Cd
            Else
                ECO = String.Empty
            End If
            '''''''''''''''''''''''''''
            DebiteurAH = PaymentInformation.Cdtr.PstlAdr.Ctry

            ' The recipient-module record: 37 ";"-separated values with no trailing separator, in
            ' the order of the file list set by Renseigne_var_globales_SDD. The debtor name fills
            ' both DEST_CODE and the company-name field.
            strDonneesEnregistrement = DebiteurNom & ";" 'DEST_CODE
            strDonneesEnregistrement = strDonneesEnregistrement & DebiteurNom & ";" 'DEST_RAISON_SOCIALE
            strDonneesEnregistrement = strDonneesEnregistrement & DebiteurAdr1 & ";" 'DEST_ADR1
            strDonneesEnregistrement = strDonneesEnregistrement & DebiteurAdr2 & ";" 'DEST_ADR2
            strDonneesEnregistrement = strDonneesEnregistrement & ";" 'DEST_MAIL
            strDonneesEnregistrement = strDonneesEnregistrement & ";" 'DEST_REF_DEST
            strDonneesEnregistrement = strDonneesEnregistrement & DebiteurCodePays & ";" 'DEST_CODE_PAYS
            strDonneesEnregistrement = strDonneesEnregistrement & GrTypeDebit & ";" 'DEST_TYPE_JURIDIQUE
            strDonneesEnregistrement = strDonneesEnregistrement & DebiteurIBAN & ";" 'DOD_IBAN
            strDonneesEnregistrement = strDonneesEnregistrement & (gstrAgence) & ";" 'DOD_AGENCE
            strDonneesEnregistrement = strDonneesEnregistrement & DebiteurNomBanque & ";" 'BQE_NOM
            strDonneesEnregistrement = strDonneesEnregistrement & DebiteurBIC & ";" 'BQE_BIC
            strDonneesEnregistrement = strDonneesEnregistrement & DebiteurCodeBanque & ";" 'BQE_CODE_PAYS 
            ' The recipient's marker field receives the name of the import group chosen in Main,
            ' not a value from the file.
            strDonneesEnregistrement = strDonneesEnregistrement & Main.gstrNomGroupeImport & ";" 'DEST_REPERE 
            strDonneesEnregistrement = strDonneesEnregistrement & montantFormat & ";" 'DEST_MONTANT
            strDonneesEnregistrement = strDonneesEnregistrement & "EUR;" 'DEST_DEVISE
            strDonneesEnregistrement = strDonneesEnregistrement & RI & ";" 'DEST_RI
            strDonneesEnregistrement = strDonneesEnregistrement & REFID & ";" 'DEST_REF_ID
            strDonneesEnregistrement = strDonneesEnregistrement & ";" 'DEST_DATE_EXE
            ' Counted from zero, this value is field 19, which the recipient list names
            ' DEST_CODEPAYS_BDF. Field 18 (DEST_ECO) is left empty by the line above.
            strDonneesEnregistrement = strDonneesEnregistrement & DebiteurCodePaysResidence & ";" 'DEST_ECO
            strDonneesEnregistrement = strDonneesEnregistrement & ";" 'DEST_CODE_PAYS_BDF
            strDonneesEnregistrement = strDonneesEnregistrement & ";" 'ULTDBT_RS
            strDonneesEnregistrement = strDonneesEnregistrement & ";" 'DD_REPERE
            strDonneesEnregistrement = strDonneesEnregistrement & ";" 'DEST_AUTO
            strDonneesEnregistrement = strDonneesEnregistrement & ";" 'DEST_CODE_PERI
            strDonneesEnregistrement = strDonneesEnregistrement & ";" 'DEST_PREMIER_AVP
            ' Fields 26 to 36 hold the mandate block: reference, periodicity label, signature
            ' date, dematerialised = False, first-use flag, empty last-use date, ended = False,
            ' sequence type, MIGRATION = False, MIGRATION_EFFECTUEE = True, then the scheme
            ' identifier.
            strDonneesEnregistrement = strDonneesEnregistrement & GrCodeUniquePrélèvement & ";" 'MANDAT_CODE
            strDonneesEnregistrement = strDonneesEnregistrement & GrPeriodicite & ";" 'MANDAT_TYPE
            strDonneesEnregistrement = strDonneesEnregistrement & GrDateSignature & ";" 'MANDAT_DATE_SIGNE
            strDonneesEnregistrement = strDonneesEnregistrement & "False;" 'MANDAT_DEMAT
            strDonneesEnregistrement = strDonneesEnregistrement & GrAutoReconduction & ";" 'MANDAT_FIRST
            strDonneesEnregistrement = strDonneesEnregistrement & ";" 'MANDAT_DATE_DERNIERE_UTILISATION
            strDonneesEnregistrement = strDonneesEnregistrement & "False;" 'MANDAT_TERMINE
            strDonneesEnregistrement = strDonneesEnregistrement & GrTypePrel & ";" 'ETAT_MANDAT
            strDonneesEnregistrement = strDonneesEnregistrement & "False;"
            strDonneesEnregistrement = strDonneesEnregistrement & "True;"
            strDonneesEnregistrement = strDonneesEnregistrement & SchemeId

            ' Uses the global module name rather than a parameter. Debit modules leave through
            ' this branch, so their record skips the accent replacement and character filter that
            ' the recipient record goes through.
            If Main.gstrModuleImp = "Prélèvements SEPA Business to Client" _
                OrElse Main.gstrModuleImp = "Prélèvements SEPA Business to Business" Then
                ' Each column is placed by looking up its name in the 38-name debit file list, so
                ' the output order follows that list. A name missing from the list gives -1, and
                ' assigning to index -1 throws into the Catch.
                Dim intChampDestCode As Integer = Array.IndexOf(gstrChampsFichierRem, "DEST_CODE")
                Dim intChampDestRS As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_RS")
                Dim intChampDestAD1 As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_AD1")
                Dim intChampDestAD2 As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_AD2")
                Dim intChampDestDestMail As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_DEST_MAIL")
                Dim intChampDestDestREF As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_DEST_REF")
                Dim intChampDestDestCodePays As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_DEST_CODEPAYS")
                Dim intChampDestDestTypeJuridique As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_DEST_TYPE_JURIDIQUE")
                Dim intChampDDIBAN As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_IBAN")
                Dim intChampDDAGENCE As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_AGENCE")
                Dim intChampDDBQECODEPAYS As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_BQE_CODEPAYS")
                Dim intChampDDBQENOM As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_BQE_NOM")
                Dim intChampDDBQEBIC As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_BQE_BIC")
                Dim intChampDDMONTANT As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_MONTANT")
                Dim intChampDDDEVISE As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_DEVISE")
                Dim intChampDDRI As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_RI")
                Dim intChampDDREFID As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_REF_ID")
                Dim intChampDDEXECUTION As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_EXECUTION")
                Dim intChampDDECO As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_ECO")
                Dim intChampDDCodePaysBDF As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_CODEPAYS_BDF")
                Dim intChampDDULTDBTRS As Integer = Array.IndexOf(gstrChampsFichierRem, "ULTDBT_RS")
                Dim intChampDestRepere As Integer = Array.IndexOf(gstrChampsFichierRem, "DD_REPERE")
                Dim intChampDestAuto As Integer = Array.IndexOf(gstrChampsFichierRem, "DEST_AUTO")
                Dim intChampDestPERIODICITE As Integer = Array.IndexOf(gstrChampsFichierRem, "DEST_PERIODICITE")
                Dim intChampDestPREMIER_AVP As Integer = Array.IndexOf(gstrChampsFichierRem, "DEST_PREMIER_AVP")
                Dim intChampDestNB_AVP As Integer = Array.IndexOf(gstrChampsFichierRem, "DEST_NB_AVP")
                Dim intChampDestFINAVP As Integer = Array.IndexOf(gstrChampsFichierRem, "DEST_FIN_AVP")
                Dim intChampMANDAT_REF As Integer = Array.IndexOf(gstrChampsFichierRem, "MANDAT_REF")
                Dim intChampMANDAT_TYPE As Integer = Array.IndexOf(gstrChampsFichierRem, "MANDAT_TYPE")
                Dim intChampMANDAT_DATE_SIGN As Integer = Array.IndexOf(gstrChampsFichierRem, "MANDAT_DATE_SIGN")
                Dim intChampMANDAT_DEMAT As Integer = Array.IndexOf(gstrChampsFichierRem, "MANDAT_DEMAT")
                Dim intChampMANDAT_FIRST As Integer = Array.IndexOf(gstrChampsFichierRem, "MANDAT_FIRST")
                Dim intChampMANDAT_LAST_DATE_USE As Integer = Array.IndexOf(gstrChampsFichierRem, "MANDAT_LAST_DATE_USE")
                Dim intChampMANDAT_TERMINE As Integer = Array.IndexOf(gstrChampsFichierRem, "MANDAT_TERMINE")
                Dim intChampETAT_MANDAT As Integer = Array.IndexOf(gstrChampsFichierRem, "ETAT_MANDAT")
                Dim intChampMIGRATION As Integer = Array.IndexOf(gstrChampsFichierRem, "MIGRATION")
                Dim intChampMIGRATION_EFFECTUEE As Integer = Array.IndexOf(gstrChampsFichierRem, "MIGRATION_EFFECTUEE")
                Dim intChampICS As Integer = Array.IndexOf(gstrChampsFichierRem, "MANDAT_ICS")

                ' Declared with upper bound 38, so it has 39 slots against 38 names. Slot 38 is
                ' never assigned and stays Nothing.
                Dim tabChampsRemplacementProdSEPA(38) As String

                tabChampsRemplacementProdSEPA(intChampDestCode) = DebiteurNom 'DEST_CODE
                tabChampsRemplacementProdSEPA(intChampDestRS) = DebiteurNom 'DEST_RAISON_SOCIALE
                tabChampsRemplacementProdSEPA(intChampDestAD1) = DebiteurAdr1 'DEST_ADR1
                tabChampsRemplacementProdSEPA(intChampDestAD2) = DebiteurAdr2 'DEST_ADR2
                tabChampsRemplacementProdSEPA(intChampDestDestMail) = "" 'DEST_MAIL
                ' Compared with the recipient record, this layout puts the contract number in the
                ' reference field. It also gives MANDAT_TYPE the sequence type instead of the
                ' periodicity label, adds the execution date and ECO code, and leaves the
                ' first-use flag empty.
                tabChampsRemplacementProdSEPA(intChampDestDestREF) = ContractNumber 'DEST_REF_DEST
                tabChampsRemplacementProdSEPA(intChampDestDestCodePays) = DebiteurCodePays 'DEST_CODE_PAYS
                tabChampsRemplacementProdSEPA(intChampDestDestTypeJuridique) = GrTypeDebit 'DEST_TYPE_JURIDIQUE
                tabChampsRemplacementProdSEPA(intChampDDIBAN) = DebiteurIBAN 'DOD_IBAN
                ' Uses the same 10-character bank-name prefix plus IBAN as gstrAgence, computed
                ' again from the local values.
                tabChampsRemplacementProdSEPA(intChampDDAGENCE) = CStr(DebiteurNomBanque.Trim.Substring(0, IIf(DebiteurNomBanque.Trim.Length < 10, DebiteurNomBanque.Trim.Length, 10))) & " " & DebiteurIBAN 'DOD_AGENCE
                tabChampsRemplacementProdSEPA(intChampDDBQECODEPAYS) = DebiteurCodeBanque 'BQE_CODE_PAYS
                tabChampsRemplacementProdSEPA(intChampDDBQENOM) = DebiteurNomBanque 'BQE_NOM
                tabChampsRemplacementProdSEPA(intChampDDBQEBIC) = DebiteurBIC 'BQE_BIC
                tabChampsRemplacementProdSEPA(intChampDDMONTANT) = montant 'DEST_MONTANT
                tabChampsRemplacementProdSEPA(intChampDDDEVISE) = "EUR" 'DEST_DEVISE
                tabChampsRemplacementProdSEPA(intChampDDRI) = RI 'DEST_RI
                tabChampsRemplacementProdSEPA(intChampDDREFID) = REFID 'DEST_REF_ID
                tabChampsRemplacementProdSEPA(intChampDDEXECUTION) = GrDateDebit 'Date execution
                tabChampsRemplacementProdSEPA(intChampDDECO) = ECO 'DEST_ECO Extension Commerciale Optionnelle
                tabChampsRemplacementProdSEPA(intChampDDCodePaysBDF) = DebiteurCodePaysResidence 'DEST_CODE_PAYS_BDF
                tabChampsRemplacementProdSEPA(intChampDDULTDBTRS) = "" 'ULTIME DÉBITEUR (RS)
                tabChampsRemplacementProdSEPA(intChampDestRepere) = ""  ' DD_REPERE
                tabChampsRemplacementProdSEPA(intChampDestAuto) = "" 'DEST_AUTO
                tabChampsRemplacementProdSEPA(intChampDestPERIODICITE) = ""   'DEST_PERIODICITE
                tabChampsRemplacementProdSEPA(intChampDestPREMIER_AVP) = "" 'DEST_PREMIER_AVP
                tabChampsRemplacementProdSEPA(intChampDestNB_AVP) = ""  'DEST_NB_AVP
                tabChampsRemplacementProdSEPA(intChampDestFINAVP) = "" 'DEST_FIN_AVP
                tabChampsRemplacementProdSEPA(intChampMANDAT_REF) = GrCodeUniquePrélèvement  ' Code Unique Prélèvement
                tabChampsRemplacementProdSEPA(intChampMANDAT_TYPE) = GrTypePrel  ' Sequence Prel
                tabChampsRemplacementProdSEPA(intChampMANDAT_DATE_SIGN) = GrDateSignature
                tabChampsRemplacementProdSEPA(intChampMANDAT_DEMAT) = ""
                tabChampsRemplacementProdSEPA(intChampMANDAT_FIRST) = ""
                tabChampsRemplacementProdSEPA(intChampMANDAT_LAST_DATE_USE) = ""
                ' MANDAT_TERMINE is "True" only for a FNAL sequence.
                tabChampsRemplacementProdSEPA(intChampMANDAT_TERMINE) = FinValide
                tabChampsRemplacementProdSEPA(intChampETAT_MANDAT) = GrTypePrel
                tabChampsRemplacementProdSEPA(intChampMIGRATION) = "False" ' migrer
                tabChampsRemplacementProdSEPA(intChampMIGRATION_EFFECTUEE) = "False" ' migrer
                tabChampsRemplacementProdSEPA(intChampICS) = SchemeId ' ICS

                Dim builder As New System.Text.StringBuilder

                ' Every slot is followed by ";". Append(Nothing) adds nothing, so unused slots
                ' become empty fields.
                For Each strItem As String In tabChampsRemplacementProdSEPA
                    builder.Append(strItem).Append(";")
                Next

                ' The loop ends with "...SchemeId;" for slot 37 and ";" for the empty slot 38,
                ' giving "...SchemeId;;". Removing two characters leaves exactly 38 fields ending
                ' with the scheme identifier.
                Return builder.ToString().Substring(0, builder.Length - 2)
            End If
            strDonneesEnregistrement = TurboDLL.General.ReplaceAccent(strDonneesEnregistrement)

            ' Every character outside letters, digits, space, CR, LF and + / . - ( ) ; _ , @
            ' becomes a space. For example, "A&B l'X" becomes "A B l X". The ";" separators are
            ' kept, so the field count does not change.
            Dim r As Regex = New Regex("[^A-Za-z0-9+ /\.\-\r\n\)\(;_,@]")
            strDonneesEnregistrement = r.Replace(strDonneesEnregistrement, " ")

        Catch Ex As Exception
            ' Any exception from a missing XML element sets the error flag and replaces the record
            ' with error message 1020, which includes the exception text.
            intErr = 1
            strDonneesEnregistrement = MessErreur.MessageErreur(1020, "Fonction LireFichierXML : " & Ex.Message, "")
        End Try

        Return strDonneesEnregistrement
    End Function

    ''' <summary>
    ''' Désérialise (Deserialize) un objet depuis le format XML dans un fichier
    ''' </summary>
    ''' <param name="strFilePath">Le nom du fichier à désérialiser.</param>
    ''' <returns>Le document XML désérialisé correspondant au fichier de prélèvements SDD</returns>
    Public Function DeserialiserXMLDebitDirect(ByVal strFilePath As String) As TurboDLL.SDD.Document

        Dim objReader As FileStream = Nothing
        Dim docXML As XmlTextReader = Nothing

        Dim objSDDDocument As TurboDLL.SDD.Document = Nothing

        ' Any failure, such as a missing file or XML that does not match the schema, is logged
        ' and the function returns Nothing.
        Try
            ' The serializer maps the whole XML root onto TurboDLL.SDD.Document.
            Dim xmlSerializer As New System.Xml.Serialization.XmlSerializer(GetType(TurboDLL.SDD.Document))

            ' Création d'un objet XmlReader pour le document XML
            objReader = New FileStream(strFilePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            ' The stream is opened read-only with FileShare.ReadWrite, so other processes can keep
            ' the file open for reading or writing during the import.
            docXML = New XmlTextReader(objReader)
            ' With no resolver, references to external resources in the XML are not fetched.
            docXML.XmlResolver = Nothing

            ' Deserialize throws when the root element or the structure does not fit the Document
            ' type. The Catch logs this and the function returns Nothing.
            objSDDDocument = DirectCast(xmlSerializer.Deserialize(docXML), TurboDLL.SDD.Document)


        Catch ex As Exception
            General.wLog("Fonction DeserialiserXMLDebitDirect : " & ex.Message)
        Finally
            ' Closes the file stream in every case. The XmlTextReader is not closed on its own,
            ' and releasing the file relies on closing the stream.
            If Not objReader Is Nothing Then objReader.Close()
        End Try
        Return objSDDDocument

    End Function

#End Region

End Module

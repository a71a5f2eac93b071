' Gathers helpers used during import: mapping field keys to the raw keys of each import format,
' checking a BIC against an IBAN in a bank referential database, debug logging, a folder
' write-permission test, email format checking, writing the import report, listing the fields of
' an .accdb file, and finding a company's account number. getRaw depends on pairs of semicolon
' lists that must stay aligned entry by entry. The report file named by
' gstrCheminRapportImportation is first deleted by nouveauRapport and then appended to by
' ecrireRapport. wLog writes only while gDebug is set. controlerBicIban runs a fixed chain of
' referential lookups, and any step can end the check with a message.
Imports TurboDLL.General
Imports TurboDLL.GeneralImportExport
Imports System.IO
Imports TurboDLL.TypeDonnees
Imports TurboDLL.BaseDeDonnees
Imports System.Windows

Imports System.Text
Imports System.Security.Cryptography

Partial Public Module General

#Region "Hors copier/coller"
#Region "RawFields"

    'Passage des clés standards Turbo en clés "techniques" utilisées pour l'import, 
    ' en fonction du type d'import
    '------------------------------------------------------------------------------
    Public Function getRaw(ByVal strCle As String, ByVal typeImport As enumTypeImport, ByVal blnImportSimplifie As Boolean) As String

        'si clé inconnue du type virement, virement int, portefeuille, AVP ou SDD, on retourne la clé initiale
        Dim boolCleTurbo As Boolean = True
        ' These two keys skip the lookup and come back unchanged for every import type and mode,
        ' so they never produce an empty result.
        If strCle = "Validation" OrElse strCle = "Commentaire" Then
            Return strCle
        End If

        ' Receives the position of strCle in tabChampsTurbo; the raw key at the same position in
        ' tabChampsRaw is the result.
        Dim intIndexChamp As Integer = 0

        ' tabChampsTurbo and tabChampsRaw are parallel arrays: entry i of one maps to entry i of
        ' the other, so each pair of lists must keep the same order, and the raw list must be at
        ' least as long.
        Dim tabChampsTurbo() As String = Nothing
        Dim tabChampsRaw() As String = Nothing

        ' The outer choice takes the full lists when blnImportSimplifie is False and the reduced
        ' "Mini" lists when it is True; the inner choice picks the pair for the import type.
        Select Case blnImportSimplifie
            'mode d'import ancien (pas streamliné)
            Case False
                Select Case typeImport
                    ' In each branch the first list holds the keys callers pass in and the second
                    ' holds the keys of the import format, and both are split on ";".
                    Case General.enumTypeImport.Virements_Internationaux__Bénéficiaires
                        '-----------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsVirInt.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsVirIntRaw.Split(";")
                    Case General.enumTypeImport.Virements_SEPA__Bénéficiaires
                        '---------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsVirSCT.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsVirSCTRaw.Split(";")
                    Case General.enumTypeImport.Virements__Bénéficiaires
                        '--------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsVirement.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsVirementRaw.Split(";")
                    Case General.enumTypeImport.Portefeuille__Clients
                        '------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsPortefeuille.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsPortefeuilleRaw.Split(";")
                    Case General.enumTypeImport.Prélèvements__Destinataires
                        '--------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsAVP.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsAVPRaw.Split(";")
                    ' B2C and B2B share the same SDD lists, so a key maps identically for both.
                    Case General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires, General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires
                        '--------------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsSDD.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsSDDRaw.Split(";")
                    Case General.enumTypeImport.Relevés__Ecritures_Comptables
                        '--------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsECR.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsECRRaw.Split(";")

                    ' SEPAmail lists come from ImportSMR.Formats instead of
                    ' lstChampsImportParCopierColler, with Clean as the key side and Raw as the
                    ' result side.
                    Case General.enumTypeImport.SEPAmail__Destinataires
                        '-------------------------------
                        tabChampsTurbo = ImportSMR.Formats.Destinataires_Clean_Full.Split(";")
                        tabChampsRaw = ImportSMR.Formats.Destinataires_Raw_Full.Split(";")
                    ' Types that combine recipients with their operations use the lists suffixed
                    ' 2.
                    Case General.enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux
                        '------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsVirInt2.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsVirIntRaw2.Split(";")
                    Case General.enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA
                        '--------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsVirSCT2.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsVirSCTRaw2.Split(";")
                    Case General.enumTypeImport.Virements__Bénéficiaires_et_Virements
                        '--------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsVirement2.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsVirementRaw2.Split(";")
                    Case General.enumTypeImport.Portefeuille__Clients_et_Effets
                        '--------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsPortefeuille2.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsPortefeuilleRaw2.Split(";")
                    Case General.enumTypeImport.Prélèvements__Destinataires_et_Prélèvements
                        '--------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsAVP2.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsAVPRaw2.Split(";")
                    Case General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C, General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B
                        '--------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsSDD2.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsSDDRaw2.Split(";")
                    Case General.enumTypeImport.Sociétés__Sociétés_et_comptes_émetteurs
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsSocComptesEmetteurs.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsSocComptesEmetteursRaw.Split(";")
                    Case General.enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement
                        tabChampsTurbo = ImportSMR.Formats.DRE_Clean_Full.Split(";")
                        tabChampsRaw = ImportSMR.Formats.DRE_RAW_Full.Split(";")
                End Select

                'mode d'import simplifié
            Case True
                ' Some types have a list in only one of the two modes (Relevés and Sociétés appear
                ' in both, combined types too), so a type missing here leaves both arrays Nothing.
                Select Case typeImport
                    Case General.enumTypeImport.Virements_Internationaux__Bénéficiaires
                        '---------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsMiniVirInt.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsMiniVirIntRaw.Split(";")
                    Case General.enumTypeImport.Virements_SEPA__Bénéficiaires
                        '-------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsMiniVirSCT.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsMiniVirSCTRaw.Split(";")
                    Case General.enumTypeImport.Virements__Bénéficiaires
                        '------------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsMiniVirement.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsMiniVirementRaw.Split(";")
                    Case General.enumTypeImport.Portefeuille__Clients
                        '----------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsMiniPortefeuille.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsMiniPortefeuilleRaw.Split(";")
                    Case General.enumTypeImport.Prélèvements__Destinataires
                        '--------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsMiniAVP.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsMiniAVPRaw.Split(";")
                    Case General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires, General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires
                        '----------------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsMiniSDD.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsMiniSDDRaw.Split(";")
                    Case General.enumTypeImport.Relevés__Ecritures_Comptables
                        '--------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsMiniECR.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsMiniECRRaw.Split(";")
                    Case General.enumTypeImport.Sociétés__Sociétés_et_comptes_émetteurs
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsMiniSocComptesEmetteurs.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsMiniSocComptesEmetteursRaw.Split(";")

                    Case General.enumTypeImport.SEPAmail__Destinataires
                        '----------------------------------
                        tabChampsTurbo = ImportSMR.Formats.Destinataires_Clean_Mini.Split(";")
                        tabChampsRaw = ImportSMR.Formats.Destinataires_Raw_Mini.Split(";")
                    Case General.enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement
                        tabChampsTurbo = ImportSMR.Formats.DRE_Clean_Mini.Split(";")
                        tabChampsRaw = ImportSMR.Formats.DRE_RAW_Mini.Split(";")
                    Case General.enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux
                        '---------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsMiniVirInt2.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsMiniVirIntRaw2.Split(";")
                    Case General.enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA
                        '---------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsMiniVirSCT2.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsMiniVirSCTRaw2.Split(";")
                    Case General.enumTypeImport.Virements__Bénéficiaires_et_Virements
                        '------------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsMiniVirement2.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsMiniVirementRaw2.Split(";")
                    Case General.enumTypeImport.Portefeuille__Clients_et_Effets
                        '------------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsMiniPortefeuille2.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsMiniPortefeuilleRaw2.Split(";")
                    Case General.enumTypeImport.Prélèvements__Destinataires_et_Prélèvements
                        '------------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsMiniAVP2.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsMiniAVPRaw2.Split(";")
                    Case General.enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C, General.enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B
                        '----------------------------------------------------------
                        tabChampsTurbo = lstChampsImportParCopierColler.lstChampsMiniSDD2.Split(";")
                        tabChampsRaw = lstChampsImportParCopierColler.lstChampsMiniSDDRaw2.Split(";")
                End Select

        End Select


        ' typeImport must match a Case of the chosen mode, otherwise tabChampsTurbo is Nothing and
        ' Array.IndexOf throws ArgumentNullException. The match is exact and takes the first
        ' occurrence: if strCle is the third entry, the index is 2 and the third raw entry is
        ' returned.
        intIndexChamp = Array.IndexOf(tabChampsTurbo, strCle)

        ' An empty string tells the caller that the key has no column in this import format.
        If intIndexChamp = -1 Then
            'si ce champ n'existe pas pour ce type d'import, on le signale par un string vide
            Return String.Empty
        End If

        Return tabChampsRaw(intIndexChamp)

    End Function

#End Region

    ''' <summary>
    ''' Returns Nothing when the BIC fits the IBAN, otherwise a French message. When a matching BIC
    ''' can be found for the IBAN's bank, it is also written to strBicCorrige.
    ''' </summary>
    Private Function controlerBicIban(ByVal strIBAN As String, ByVal strBic As String, Optional ByRef strBicCorrige As String = "") As String

        ' Four characters or fewer cannot hold a bank code after the country code and check
        ' digits, so the check stops before any Substring call.
        If strIBAN.Length <= 4 Then
            Return "Taille de l'IBAN incorrecte"
        End If

        ' An 11-character BIC ending in XXX (any case) is cut to its first 8 characters, e.g.
        ' "ABCDFRPPXXX" becomes "ABCDFRPP", and the shortened value is used in every later query
        ' and comparison.
        If strBic.Length = 11 AndAlso strBic.Substring(8, 3).ToUpper() = "XXX" Then
            strBic = strBic.Substring(0, 8)
        End If
        ' The country code is the first two characters of the IBAN, taken as typed.
        Dim strCodePays As String = strIBAN.Substring(0, 2)
        If strCodePays = "" Then
            Return "Code Pays IBAN inconnu"
        End If
        ' A BIC shorter than 4 characters is rejected after the country code is read and before
        ' any database lookup.
        If strBic.Length < 4 Then
            Return "Taille du code BIC incorrecte"
        End If

        'correction suite au ticket 2887 (30/11/2012)
        Dim clefTailleEtPositionIban As New DataTable
        clefTailleEtPositionIban = Nothing
        ' For the country, TAILLE_CODE_BANQUE gives the length of the bank identifier (TAILLE) and
        ' its 1-based start in the IBAN (BankIdentifierPosition). Only the first row is used.
        ' Quotes in the country code are doubled.
        clefTailleEtPositionIban = RecupererDonneesBase("SELECT TAILLE, BankIdentifierPosition FROM TAILLE_CODE_BANQUE WHERE CODE_PAYS = '" & strCodePays.Replace("'", "''") & "';", ListeBDD.SWIFT_BICPlusIBAN)
        If clefTailleEtPositionIban Is Nothing OrElse clefTailleEtPositionIban.Rows.Count = 0 Then
            Return "Code Pays '" & strCodePays & "' inconnu du référentiel"
        End If
        ' The IBAN must hold at least TAILLE + 4 characters. For example, TAILLE 5 requires 9
        ' characters or more.
        If strIBAN.Length < DirectCast(clefTailleEtPositionIban.Rows(0)("TAILLE"), Integer) + 4 Then
            Return "IBAN renseigné incorrect (taille inférieure à " & DirectCast(clefTailleEtPositionIban.Rows(0)("TAILLE"), Integer) + 4 & " caractères)"
        End If

        Dim intIndexStart As Integer = 0
        intIndexStart = CType(clefTailleEtPositionIban.Rows(0)("BankIdentifierPosition"), Integer)

        ' BankIdentifierPosition is 1-based, so 1 is subtracted. With position 5 and TAILLE 5,
        ' "FR7612345..." gives Substring(4, 5) = "12345".
        Dim strCodeBanque As String = strIBAN.Substring(intIndexStart - 1, CType(clefTailleEtPositionIban.Rows(0)("TAILLE"), Integer))
        If strCodeBanque = "" Then
            Return "Code Banque introuvable pour cet IBAN"
        End If

        ' Country and bank code go through Main.Crypter because the BANQUE columns are compared in
        ' that form. This step only confirms that the IBAN's bank exists in the referential.
        Dim CodeBQSql As String = "SELECT ParentBankCode FROM BANQUE WHERE IbanCountryCode = '" & Main.Crypter(strCodePays) & "' AND UniqueIbanNationalId = '" & Main.Crypter(strCodeBanque) & "';"
        Dim CodeBQIDT As New DataTable
        CodeBQIDT = RecupererDonneesBase(CodeBQSql, ListeBDD.SWIFT_BICPlusIBAN)
        If CodeBQIDT Is Nothing OrElse CodeBQIDT.Rows.Count = 0 Then
            Return "Le code BIC est incohérent avec l'IBAN saisi (IBAN introuvable dans le référentiel)."
        End If

        Dim CodeSiretSql As String = "SELECT ParentBankCode FROM BANQUE WHERE UniqueBicCode = '" & Main.Crypter(strBic) & "';"
        Dim CodeSiret As New DataTable
        CodeSiret = RecupererDonneesBase(CodeSiretSql, ListeBDD.SWIFT_BICPlusIBAN)
        Dim dt As DataTable
        If CodeSiret Is Nothing OrElse CodeSiret.Rows.Count = 0 Then
            CodeSiret = RecupererDonneesBase("SELECT ParentBankCode FROM BANQUE WHERE IbanBicCode = '" & Main.Crypter(strBic) & "';", ListeBDD.SWIFT_BICPlusIBAN)
            If CodeSiret Is Nothing OrElse CodeSiret.Rows.Count = 0 Then
                ' When neither column knows the BIC, the IbanBicCode registered for the IBAN's
                ' bank is decoded with Main.DeCrypter and offered as the corrected BIC.
                Dim UniqueBicCode As DataTable = RecupererDonneesBase("SELECT IbanBicCode FROM BANQUE WHERE IbanCountryCode = '" & Main.Crypter(strCodePays) & "' AND UniqueIbanNationalId = '" & Main.Crypter(strCodeBanque) & "';", ListeBDD.SWIFT_BICPlusIBAN)
                If UniqueBicCode Is Nothing OrElse UniqueBicCode.Rows.Count = 0 Then
                    Return "Le code BIC est incohérent avec l'IBAN saisi."
                Else
                    strBicCorrige = Main.DeCrypter(CType(UniqueBicCode.Rows(0).Item(0), String))
                    Return "Le code BIC est incohérent avec l'IBAN saisi.(BIC associé : " & strBicCorrige & ")"
                End If
            End If
        End If

        ' Reads the IBAN's bank row again with its BICs. Column order matters: Item(0) is
        ' IbanBicCode and Item(1) is UniqueBicCode in the checks below.
        dt = RecupererDonneesBase("SELECT IbanBicCode, UniqueBicCode, ParentBankCode FROM BANQUE WHERE IbanCountryCode = '" & Main.Crypter(strCodePays) & "' AND UniqueIbanNationalId = '" & Main.Crypter(strCodeBanque) & "';", ListeBDD.SWIFT_BICPlusIBAN)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
            Return "Le code BIC est incohérent avec l'IBAN saisi."
        End If

        ' Parent bank codes are compared as strings on first rows only. If they differ, the BIC is
        ' still accepted when the decoded and trimmed UniqueBicCode of the IBAN's bank equals it.
        ' Otherwise the IbanBicCode is proposed.
        If TransformeCStr(dt.Rows(0).Item("ParentBankCode")) <> TransformeCStr(CodeSiret.Rows(0).Item("ParentBankCode")) Then
            If Not IsEmpty(dt.Rows(0).Item(1)) AndAlso Main.DeCrypter(CType(dt.Rows(0).Item(1), String)).Trim = strBic Then
                Return Nothing
            End If
            strBicCorrige = Main.DeCrypter(CType(dt.Rows(0).Item(0), String))
            Return "Le code BIC est incohérent avec l'IBAN saisi.(BIC associé : " & strBicCorrige & ")"
        End If

        ' The same parent bank for the BIC and the IBAN means they are consistent.
        Return Nothing

    End Function


    ''' <summary>
    ''' Appends to log\logImport.txt under the application's startup folder in code page 1252, one
    ''' line per call, formatted as "short date short time =&gt; message". The log folder must exist
    ''' or the StreamWriter constructor throws to the caller.
    ''' </summary>
    Public Sub wLog(ByVal strMessage As String)

        If gDebug = True Then
            Using swLog As New StreamWriter(Path.Combine(Application.StartupPath, "log\logImport.txt"), True, Encoding.GetEncoding(1252))

                Dim sb As New StringBuilder
                With sb
                    .Append(Date.Now.ToShortDateString)
                    .Append(" ")
                    .Append(Date.Now.ToShortTimeString)
                    .Append(" => ")
                    .Append(strMessage)
                End With

                swLog.WriteLine(sb.ToString)
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when at least one allow rule carries all bits of the mask and no deny rule
    ''' carries them all. Any exception, for example a missing folder or a refused ACL read, gives
    ''' False.
    ''' </summary>
    Public Function checkDroitsEcritureDossier(ByVal strDossier As String) As Boolean
        Try
            Dim Users As String = ""
            Dim dosAcl As System.Security.AccessControl.DirectorySecurity
            Dim GotWriteACL As Boolean = False
            Dim DeniedWriteACL As Boolean = False
            Dim filerule As System.Security.AccessControl.FileSystemAccessRule
            dosAcl = System.IO.Directory.GetAccessControl(strDossier)
            If dosAcl Is Nothing Then Return False
            ' Both explicit and inherited rules are read, with identities as SecurityIdentifier
            ' objects.
            Dim acls As System.Security.AccessControl.AuthorizationRuleCollection = _
                       dosAcl.GetAccessRules(True, True, GetType(System.Security.Principal.SecurityIdentifier))
            If acls Is Nothing Then Return False
            For Each filerule In acls
                ' A rule counts only if every bit of the mask is present; a rule with just some of
                ' them is ignored. A matching deny wins over any allow, whatever the order of the
                ' rules.
                If (filerule.FileSystemRights And &H116) = &H116 Then '0x116= winnt.h, mask for dir-write rights
                    If filerule.AccessControlType = System.Security.AccessControl.AccessControlType.Allow Then
                        GotWriteACL = True
                    ElseIf filerule.AccessControlType = System.Security.AccessControl.AccessControlType.Deny Then
                        DeniedWriteACL = True
                    End If
                End If
            Next

            If GotWriteACL AndAlso Not DeniedWriteACL Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Dim tmp As String = ex.Message & ex.StackTrace
            Return False
        End Try
    End Function

    ''' <summary>
    ''' valide que l'adresse mail passée est au format xxx@yyy.zzzz
    ''' </summary>
    ''' <param name="emailaddress">strverification de la validite de l'adresse mail</param>
    ''' <returns>TRUE si l'adresso mail est au bon format</returns>
    ''' <remarks></remarks>
    Public Function isMailValide(ByVal emailaddress As String) As Boolean
        ' Validation is whatever the MailAddress constructor parses, which also accepts forms such
        ' as a display name with an address in angle brackets. Only FormatException is caught, so
        ' Nothing or an empty string raises the constructor's argument exceptions to the caller.
        Try
            Dim m As New System.Net.Mail.MailAddress(emailaddress)
            Return True
        Catch ex As FormatException
            Return False
        End Try
    End Function

#Region "Rapport d'importation"

    ''' <summary>
    ''' Must run before ecrireRapport for a new import, because that method appends. A failed delete
    ''' is ignored silently, and new entries are then written after the old content.
    ''' </summary>
    Public Sub nouveauRapport()
        Try
            If File.Exists(gstrCheminRapportImportation) Then
                File.Delete(gstrCheminRapportImportation)
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Writes one line per report entry, then one recap line, appending to
    ''' gstrCheminRapportImportation. Errors are logged through wLog and never raised to the caller.
    ''' </summary>
    Public Sub ecrireRapport(ByRef FormAttenteImport As FormAttenteUtilisateur, ByVal lstRapport As List(Of EntreeRapport), ByVal lstRecap As List(Of clsRecapRapport))

        For Each obj As EntreeRapport In lstRapport
            Dim taille As Integer = 0
            If Not IsNothing(obj.hashTableCleValeur) Then
                taille = obj.hashTableCleValeur.Count
            End If
        Next

        wLog("Début de l'écriture du rapport")

        Try
            wLog("Ouverture du fichier " & gstrCheminRapportImportation)
            ' Opened in append mode with code page 1252, so the file grows on top of any content
            ' nouveauRapport did not remove.
            Using swLog As New StreamWriter(gstrCheminRapportImportation, True, Encoding.GetEncoding(1252))

                Dim sb As Text.StringBuilder
                ' If an entry fails, the remaining entries are skipped, but the recap block below
                ' still runs on the same open writer.
                Try
                    Dim intIndex As Integer = -1
                    For Each objRapport As EntreeRapport In lstRapport
                        intIndex += 1
                        ' Progress is reported before each entry, with a 0-based index and the
                        ' total count.
                        evoluerProgression(intIndex, lstRapport.Count, FormAttenteImport)
                        sb = New Text.StringBuilder
                        ' Each entry becomes one tab-separated line: file name followed by four
                        ' tabs, line index, company name, IBAN, "1" or "0" for isCorrect, an empty
                        ' column, comment, then each message followed by "|". Messages "A" and "B"
                        ' give "A|B|".
                        sb.Append(objRapport.nomFichier).Append(vbTab & vbTab & vbTab & vbTab)
                        sb.Append(objRapport.intIndexLigne).Append(vbTab)
                        sb.Append(objRapport.raisonSociale).Append(vbTab)
                        sb.Append(objRapport.IBAN).Append(vbTab)
                        sb.Append(If(objRapport.isCorrect, "1", "0")).Append(vbTab)
                        sb.Append(vbTab)
                        sb.Append(objRapport.commentaire).Append(vbTab)
                        For Each strMessage In objRapport.listeMessages
                            sb.Append(strMessage).Append("|")
                        Next
                        swLog.WriteLine(sb.ToString)
                    Next
                Catch ex As Exception
                    wLog("Erreur 1 bloquante dans " & System.Reflection.MethodBase.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
                End Try

                Try
                    ' The recap is a single final line of cle:valeur pairs, each ending with "#".
                    ' For example, two pairs give "total:10#ok:8#".
                    sb = New System.Text.StringBuilder()
                    For Each objRecap As clsRecapRapport In lstRecap
                        sb.Append(objRecap.cle).Append(":").Append(objRecap.valeur).Append("#")
                    Next
                    swLog.WriteLine(sb.ToString)
                Catch ex As Exception
                    wLog("Erreur 2 bloquante dans " & System.Reflection.MethodBase.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
                End Try


            End Using
        Catch ex As Exception
            ' Catches failures to open or close the file; the caller is not told, and only the
            ' debug log records it.
            wLog("Erreur 3 bloquante dans " & System.Reflection.MethodBase.GetCurrentMethod().Name & ex.Message & ex.StackTrace)
        End Try

        wLog("Fin de l'écriture du rapport")
    End Sub


#End Region

#End Region

#Region "Fonctions liées aux Sociétés et Comptes autorisés"

#Region "MCD"
    ''' <summary>
    ''' Builds one table listing each column name found in the user tables of the given .accdb file,
    ''' with its .NET type name, maximum length and whether nulls are allowed. Returns Nothing after
    ''' logging if anything fails.
    ''' </summary>
    Public Function remplirMCD(ByVal strNomFichierACCDB As String) As DataTable
        Dim dtMCD As DataTable
        Dim chaineConnexion As String
        Try

            dtMCD = New DataTable
            dtMCD.Columns.Add("CHAMP")
            dtMCD.Columns.Add("TYPE")
            dtMCD.Columns.Add("TAILLE_MAX")
            dtMCD.Columns.Add("NULL_AUTORISE")
            ' The database password comes from getBddPass, and the file path is placed as given
            ' into the connection string.
            chaineConnexion = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & getBddPass() & ";data source=" & strNomFichierACCDB & ";persist security info=false"
            Using bdd As New OleDbConnection(chaineConnexion)
                bdd.Open()
                Dim dtRecuperationTablesEtChamps As DataTable = bdd.GetSchema("Tables")

                For intIndex = 0 To dtRecuperationTablesEtChamps.Rows.Count - 1
                    Dim strNomTable = CStr(dtRecuperationTablesEtChamps.Rows(intIndex)("TABLE_NAME"))
                    ' Tables whose names start with "msys", in any case, are skipped.
                    If Not strNomTable.ToLower.StartsWith("msys") Then
                        Dim strSQL As String = String.Format("SELECT * FROM {0}", strNomTable)
                        Dim dad As New OleDbDataAdapter(strSQL, bdd)
                        ' AddWithKey makes Fill load the column schema, so MaxLength and
                        ' AllowDBNull carry the database's values instead of defaults.
                        dad.MissingSchemaAction = MissingSchemaAction.AddWithKey
                        Dim dtTableStructure As New DataTable
                        ' Every row of the table is loaded, although only the column definitions
                        ' are used afterwards.
                        dad.Fill(dtTableStructure)
                        For Each dcChampTable As DataColumn In dtTableStructure.Columns
                            Dim dejaPresent As Boolean = False
                            ' A column name already listed from an earlier table is not added
                            ' again, so the first table that contains it decides its type, length
                            ' and nullability.
                            For j = 0 To dtMCD.Rows.Count - 1
                                If TransformeCStr(dtMCD.Rows(j)("CHAMP")) = dcChampTable.ColumnName Then
                                    dejaPresent = True
                                    Exit For
                                End If
                            Next
                            If Not dejaPresent Then
                                Dim drChamp As DataRow = dtMCD.NewRow
                                drChamp("CHAMP") = dcChampTable.ColumnName
                                drChamp("TYPE") = dcChampTable.DataType.ToString
                                drChamp("TAILLE_MAX") = TransformeCStr(dcChampTable.MaxLength)
                                ' Nullability is stored as the strings "TRUE" or "FALSE" because
                                ' all four columns of dtMCD are untyped string columns.
                                drChamp("NULL_AUTORISE") = If(dcChampTable.AllowDBNull = True, "TRUE", "FALSE")
                                dtMCD.Rows.Add(drChamp)
                            End If
                        Next
                    End If
                Next
            End Using
            Return dtMCD

        Catch ex As Exception
            AddErreurSev2ToLog("Erreur lors de la récupération du MCD : " & ex.Message & ex.StackTrace)
            Return Nothing
        End Try
    End Function

#End Region
    'Retourne le RIB de la société dont le code est passé en paramètre 
    Public Function GetRIBFromDosCode(ByVal DosCode As String) As String
        Try

            If lstSocEtComptesAutorises Is Nothing OrElse lstSocEtComptesAutorises.Count = 0 Then
                Return String.Empty
            End If
            For Each SocEtCompte In lstSocEtComptesAutorises
                If SocEtCompte.DOS_CODE = DosCode Then
                    Dim strRIBIBAN As String = SocEtCompte.DosRIBIBAN
                    'si le RIBIBAN n'est pas présent dans la BDD en mémoire, on récupère le RIB dans la bdd
                    If IsEmpty(strRIBIBAN) Then
                        ' Fallback order: the in-memory DosRIBIBAN, then DOS_IBAN from
                        ' DOMICILIATION_SOCIETE, then the four RIB parts joined in the order
                        ' DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB. DosCode is placed unquoted in
                        ' the filter.
                        strRIBIBAN = TransformeCStr(RecupererDonneeChamp(AccesModules.ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "DOS_IBAN", "DOS_CODE = " & DosCode))
                    End If
                    If IsEmpty(strRIBIBAN) Then
                        Dim dr As DataRow = RecupererDonneesDataRow("SELECT DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & DosCode, AccesModules.ListeModule.ModuleSociete.BDD)
                        If dr IsNot Nothing Then
                            strRIBIBAN = TransformeCStr(dr.Item("DOS_CB")) & TransformeCStr(dr.Item("DOS_CG")) & TransformeCStr(dr.Item("DOS_COMPTE")) & TransformeCStr(dr.Item("DOS_CLERIB"))
                        End If
                    End If
                    ' A 23-character value is returned as it is. Any other non-empty value goes to
                    ' CutString with start 4 and length Length − 4, so a 27-character value gives
                    ' CutString(value, 4, 23).
                    If Not IsEmpty(strRIBIBAN) AndAlso strRIBIBAN.Length <> 23 Then
                        Return CutString(strRIBIBAN, 4, strRIBIBAN.Length - 4)
                    Else
                        Return strRIBIBAN
                    End If
                End If
            Next
            Return String.Empty

        Catch ex As Exception
            ' The error is logged with the DOS_CODE and an empty string is returned, so the caller
            ' cannot tell an error from a company without an account.
            AddErreurSev2ToLog("Erreur lors de l'appel de la méthode GetRIBFromDosCode avec le DOS_CODE " & DosCode & " : " & ex.Message & ex.StackTrace)
            Return String.Empty
        End Try
    End Function

#End Region

End Module

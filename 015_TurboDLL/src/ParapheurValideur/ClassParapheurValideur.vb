Partial Public Module ParapheurValideur

    ''' <summary>
    ''' A file to send as the signing book and the validation see it. Its contents
    ''' (Contenu_Fichier) give its operation, company, account and amount, which choose the rules
    ''' that apply to it: the signature rule (SIGN_SERVICE of SE_ETEW and its signers: SIGN_PANIER,
    ''' SIGN_COLLEGE, SIGN_P2P, SIGN_SUPER_SIGNATAIRE), and the validation rules (VALID_SERVICE and
    ''' VALID_VALIDEUR of SE_TSS). Its signatures are those of its signature file (the file's path
    ''' followed by .SIG, one "profil|date" line for each) and of the journal (LOG, action 6, by the
    ''' file's hash), its validation state that of SYNC_FILE_TSS (by the hash of the validation), its
    ''' attachment and comment those of PIECE_JOINTE (LOG, by the file's hash and path).
    ''' </summary>
    Public Class ClassParapheurValideur

        Public ReadOnly Property CheminFichier As String
        Public ReadOnly Property Contenu_Fichier As CLSContenuFichier
        ''' <summary>The operation of the signing book (TypeFichierToOperationParapheur).</summary>
        Public ReadOnly Property TypeOperation As String = ""
        Public ReadOnly Property DosCode As Integer
        Public ReadOnly Property SocCode As Integer
        Public ReadOnly Property Montant As Double
        ''' <summary>The hash of the file that the validation uses (SYNC_FILE_TSS.HASH_B64).</summary>
        Public ReadOnly Property HashB64 As String

        Private _lstSignataires As List(Of String)
        Private _intEtatSignature As Integer = 1
        Private _lstSignatairesPossibles As List(Of String)
        Private _intIdServiceSignature As Integer = -1
        Private _lstValideurs As List(Of String)
        Private _etatValidation As EtatValidationFlux = EtatValidationFlux.AucunEtat
        Private _drSync As DataRow

        ''' <summary>An object without a file: the lists of operations of the signing book.</summary>
        Public Sub New()
            _lstSignataires = New List(Of String)
        End Sub

        ''' <summary>Reads the file and the state of its signatures, validation and attachment.</summary>
        Public Sub New(ByVal strCheminFichier As String, ByVal objDonnees As Object)
            _CheminFichier = strCheminFichier
            _Contenu_Fichier = New CLSContenuFichier(strCheminFichier, True, True, False)
            _TypeOperation = TypeFichierToOperationParapheur(Contenu_Fichier.CodeOperation, Contenu_Fichier.CodeOperationCFONB, Contenu_Fichier.Category_Purpose)
            If _TypeOperation = "" Then _TypeOperation = Contenu_Fichier.Type_Fichier
            _DosCode = Contenu_Fichier.Compte_Emetteur.Dos_Code
            _SocCode = Contenu_Fichier.Compte_Emetteur.Soc_Code
            _Montant = CDbl(Contenu_Fichier.Montant_Global.Value)
            _HashB64 = Contenu_Fichier.Hash_Fichier_Valide
            LirePieceJointe()
            LireSignatures()
            LireValidation()
        End Sub

#Region "Validation"

        ''' <summary>
        ''' The values of a field of VALID_VALIDEUR (PROFIL_SE: the profiles) for the validation
        ''' rules that fit the file: each of company, account and operation of the rule is 0 (any)
        ''' or the file's (TOUSDEBIT and TOUSCREDIT cover their operations), and its amount 0 or not
        ''' above the file's. blnDistinct gives each value once.
        ''' </summary>
        Public Function RecupInfosValideurs(ByVal strChamp As String, Optional ByVal blnDistinct As Boolean = True) As List(Of String)
            Dim lst As New List(Of String)
            Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT VALID_VALIDEUR." & strChamp & ", VALID_SERVICE.TYPE_OPERATION FROM VALID_VALIDEUR INNER JOIN VALID_SERVICE ON VALID_VALIDEUR.ID_SERVICE = VALID_SERVICE.ID_SERVICE " &
                                                                     "WHERE (VALID_SERVICE.SOC_CODE = 0 OR VALID_SERVICE.SOC_CODE = @P1) AND (VALID_SERVICE.DOS_CODE = 0 OR VALID_SERVICE.DOS_CODE = @P2) " &
                                                                     "AND (VALID_SERVICE.MONTANT = 0 OR VALID_SERVICE.MONTANT <= @P3)",
                                                                     AccesModules.ListeModule.ModuleTSS.BDD, False, Nothing, -1, Nothing, Parametres(SocCode, DosCode, Montant))
            If dt Is Nothing Then Return lst
            For Each dr As DataRow In dt.Rows
                If Not RegleCouvreOperation(TransformeCStr(dr(1)), TypeOperation) Then Continue For
                Dim strValeur As String = TransformeCStr(dr(0))
                If strValeur <> "" AndAlso Not (blnDistinct AndAlso lst.Contains(strValeur)) Then lst.Add(strValeur)
            Next
            Return lst
        End Function

        Private Sub LireValidation()
            _lstValideurs = RecupInfosValideurs("PROFIL_SE", True)
            If Not IsEmpty(HashB64) Then _drSync = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM SYNC_FILE_TSS WHERE HASH_B64 = @P1", AccesModules.ListeModule.ModuleTSS.BDD, Nothing, False, -1, Nothing, Parametres(HashB64))
            Dim strEtat As String = If(_drSync Is Nothing, "", TransformeCStr(_drSync("ETAT")).ToUpperInvariant())
            If strEtat = TSS.Action.ACCEPTED.ToString() Then
                _etatValidation = EtatValidationFlux.FluxValide
            ElseIf strEtat = TSS.Action.REFUSED.ToString() Then
                _etatValidation = EtatValidationFlux.FluxRejete
            ElseIf _lstValideurs.Count > 0 Then
                _etatValidation = EtatValidationFlux.EnCoursValidation
            Else
                _etatValidation = EtatValidationFlux.AucunEtat
            End If
        End Sub

        ''' <summary>
        ''' The state of the validation of the file: validated or refused by a smartphone, waiting
        ''' for its validators, or asking none (no validation rule fits it).
        ''' </summary>
        Public ReadOnly Property FluxValide As EtatValidationFlux
            Get
                Return _etatValidation
            End Get
        End Property

        ''' <summary>The same state, in its form "with an attachment" when the file carries an attachment or a comment.</summary>
        Public ReadOnly Property FluxValideWithPieceJointe As EtatValidationFlux
            Get
                If IsEmpty(Nom_Piece_Jointe) AndAlso IsEmpty(Commentaire_Piece_Jointe) AndAlso (Data_Piece_Jointe Is Nothing OrElse Data_Piece_Jointe.Length = 0) Then Return _etatValidation
                Select Case _etatValidation
                    Case EtatValidationFlux.FluxValide : Return EtatValidationFlux.OKWithPieceJointe
                    Case EtatValidationFlux.FluxRejete : Return EtatValidationFlux.KOWithPieceJointe
                    Case EtatValidationFlux.AucunEtat : Return EtatValidationFlux.KOAuthenticateWithPieceJointe
                    Case Else : Return EtatValidationFlux.SigneWithPieceJointe
                End Select
            End Get
        End Property

        ''' <summary>The profiles that must validate the file; Nothing when no validation rule fits it.</summary>
        Public ReadOnly Property ProfilsValideurPossibles As List(Of String)
            Get
                If _lstValideurs Is Nothing OrElse _lstValideurs.Count = 0 Then Return Nothing
                Return New List(Of String)(_lstValideurs)
            End Get
        End Property

        ''' <summary>The mail addresses of the validators (VALID_PROFIL.ADRESSEMAIL); Nothing when the file has none.</summary>
        Public ReadOnly Property MailsValideurPossibles As List(Of String)
            Get
                Return Mails(ProfilsValideurPossibles, "VALID_PROFIL", AccesModules.ListeModule.ModuleTSS.BDD)
            End Get
        End Property

        ''' <summary>
        ''' True when the profile may validate or refuse the file: one of its validators with the
        ''' right to validate, while it waits, and, when the roles are separated, not one of its
        ''' signers.
        ''' </summary>
        Public Function IsProfilAutoriseValidation(Optional ByVal strProfil As String = Nothing) As Boolean
            strProfil = If(strProfil, gstrNomUtilisateurProfilEnCours)
            If _etatValidation <> EtatValidationFlux.EnCoursValidation OrElse _lstValideurs Is Nothing OrElse Not _lstValideurs.Contains(strProfil) Then Return False
            If Not TSS.IsProfilDroitValidation(strProfil) Then Return False
            Return Not (GetSeparationRoleValideurSignataire() AndAlso Signataires.Contains(strProfil))
        End Function

        ''' <summary>True when the profile may put a refused file back to its validators: one of them, or the one who refused it.</summary>
        Public Function IsProfilAutoriseRemiseADispo(Optional ByVal strProfil As String = Nothing) As Boolean
            strProfil = If(strProfil, gstrNomUtilisateurProfilEnCours)
            If _lstValideurs IsNot Nothing AndAlso _lstValideurs.Contains(strProfil) Then Return True
            Return Valideur IsNot Nothing AndAlso String.Equals(Valideur, strProfil, StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>The profile whose smartphone validated or refused the file (SYNC_FILE_TSS.ACTEUR); Nothing when none did.</summary>
        Public ReadOnly Property Valideur As String
            Get
                Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT ACTEUR FROM SYNC_FILE_TSS WHERE HASH_B64 = @P1", AccesModules.ListeModule.ModuleTSS.BDD, Nothing, False, -1, Nothing, Parametres(HashB64))
                If dr Is Nothing OrElse IsDBNull(dr("ACTEUR")) Then Return Nothing
                Return If(TSS.RecupererProfilSeAssocierAvecSmartphoneTSS(TransformeCStr(dr("ACTEUR"))), TransformeCStr(dr("ACTEUR")))
            End Get
        End Property

        ''' <summary>The state of the file's validation (SYNC_FILE_TSS.ETAT), Nothing when not given yet.</summary>
        Public ReadOnly Property EtatValidation As String
            Get
                Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT ETAT FROM SYNC_FILE_TSS WHERE HASH_B64 = @P1", AccesModules.ListeModule.ModuleTSS.BDD, Nothing, False, -1, Nothing, Parametres(HashB64))
                If dr Is Nothing OrElse IsDBNull(dr("ETAT")) Then Return Nothing
                Return TransformeCStr(dr("ETAT"))
            End Get
        End Property

        ''' <summary>The last time the suite tried to send the file to the smartphones (SYNC_FILE_TSS.DERNIER_ESSAI_ENVOI); Nothing when never.</summary>
        Public ReadOnly Property DateDernierEssaiEnvoi As Date
            Get
                If _drSync Is Nothing OrElse IsDBNull(_drSync("DERNIER_ESSAI_ENVOI")) Then Return Nothing
                Return CDate(_drSync("DERNIER_ESSAI_ENVOI"))
            End Get
        End Property

        ''' <summary>What the state of the validation says, as the details show it.</summary>
        Public ReadOnly Property LibelleRetourValidation As String
            Get
                Select Case _etatValidation
                    Case EtatValidationFlux.FluxValide, EtatValidationFlux.FluxRejete
                        Dim strLibelle As String = If(_etatValidation = EtatValidationFlux.FluxValide, "Flux validé", "Flux refusé")
                        Dim strValideur As String = Valideur
                        If Not IsEmpty(strValideur) Then strLibelle &= " par " & strValideur
                        If _drSync IsNot Nothing AndAlso Not IsDBNull(_drSync("DATE_ACTION")) Then strLibelle &= " le " & CDate(_drSync("DATE_ACTION")).ToShortDateString() & " à " & CDate(_drSync("DATE_ACTION")).ToShortTimeString()
                        Return strLibelle
                    Case EtatValidationFlux.EnCoursValidation
                        Return "Flux en attente de validation"
                    Case Else
                        Return "Aucune validation n'est requise pour ce flux"
                End Select
            End Get
        End Property

#End Region

#Region "Pièce jointe"

        Public ReadOnly Property Nom_Piece_Jointe As String
        Public ReadOnly Property Commentaire_Piece_Jointe As String = ""
        Public ReadOnly Property Data_Piece_Jointe As Byte()

        ''' <summary>The attachment and comment of the file (PIECE_JOINTE of LOG, by the file's hash and path).</summary>
        Private Sub LirePieceJointe()
            If IsEmpty(Contenu_Fichier.Hash_Fichier) Then Return
            Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT NOM_PIECE, DATA_PIECE, TEXTE_PIECE FROM PIECE_JOINTE WHERE HASH_FICHIER = @P1 AND PATH_FICHIER = @P2", BaseDeDonnees.ListeBDD.LOG, Nothing, False, -1, Nothing, Parametres(Contenu_Fichier.Hash_Fichier, CheminFichier))
            If dr Is Nothing Then Return
            _Nom_Piece_Jointe = TransformeCStr(dr("NOM_PIECE"), True)
            _Commentaire_Piece_Jointe = TransformeCStr(dr("TEXTE_PIECE"))
            Dim strData As String = TransformeCStr(dr("DATA_PIECE"))
            If strData <> "" Then
                Try
                    _Data_Piece_Jointe = Convert.FromBase64String(strData)
                Catch
                    _Data_Piece_Jointe = Nothing
                End Try
            End If
        End Sub

#End Region

#Region "Signature"

        ''' <summary>The profiles that signed the file.</summary>
        Public ReadOnly Property Signataires As List(Of String)
            Get
                Return _lstSignataires
            End Get
        End Property

        ''' <summary>The signature rule (SIGN_SERVICE.ID_SERVICE) that applies to the file; -1 when none does.</summary>
        Public ReadOnly Property IDServiceSignature As Integer
            Get
                Return _intIdServiceSignature
            End Get
        End Property

        ''' <summary>True when the file has the signatures that its rule asks for (one, when no rule applies).</summary>
        Public ReadOnly Property FluxSigne As Boolean
            Get
                Return _intEtatSignature = 0
            End Get
        End Property

        ''' <summary>0 the file is signed enough, 1 it asks for a signature, 2 for a second one.</summary>
        Public ReadOnly Property EtatSignature As Integer
            Get
                Return _intEtatSignature
            End Get
        End Property

        ''' <summary>
        ''' The profiles whose signature the file still needs (empty when it is signed enough);
        ''' Nothing when no signature rule applies to it.
        ''' </summary>
        Public ReadOnly Property ProfilsSignatairesPossibles As List(Of String)
            Get
                If _lstSignatairesPossibles Is Nothing Then Return Nothing
                Return New List(Of String)(_lstSignatairesPossibles)
            End Get
        End Property

        ''' <summary>The mail addresses of those profiles (SIGN_PROFIL.ADRESSEMAIL); Nothing when no rule applies.</summary>
        Public ReadOnly Property MailsSignatairesPossibles As List(Of String)
            Get
                Return Mails(ProfilsSignatairesPossibles, "SIGN_PROFIL", AccesModules.ListeModule.ModuleParapheur.BDD)
            End Get
        End Property

        ''' <summary>
        ''' True when the profile (by default the one logged in) may sign the file now: its
        ''' signature is one the file still needs, and, when the roles are separated, it is not the
        ''' one who validated or refused it.
        ''' </summary>
        Public Function IsProfilAutoriseSignature(Optional ByVal strProfil As String = Nothing) As Boolean
            strProfil = If(strProfil, gstrNomUtilisateurProfilEnCours)
            If _lstSignatairesPossibles Is Nothing OrElse Not _lstSignatairesPossibles.Contains(strProfil) Then Return False
            Return Not (GetSeparationRoleValideurSignataire() AndAlso String.Equals(Valideur, strProfil, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>What the state of the signatures says, as the details show it.</summary>
        Public ReadOnly Property LibelleRetourSignature As String
            Get
                Dim strSignes As String = If(Signataires.Count = 0, "", " par " & String.Join(", ", Signataires))
                Select Case _intEtatSignature
                    Case 0 : Return "Flux signé" & strSignes
                    Case 2 : Return "Flux en attente d'une deuxième signature (signé" & strSignes & ")"
                    Case Else : Return If(IDServiceSignature < 0, "Flux en attente de signature (aucune règle de signature ne s'applique à ce flux)", "Flux en attente de signature")
                End Select
            End Get
        End Property

        ''' <summary>The operations of the signing book at the debit of the company's account (TOUSDEBIT).</summary>
        Public ReadOnly Property ListOperationTousDebit As List(Of String)
            Get
                Return New List(Of String)(OperationsAuDebit)
            End Get
        End Property

        ''' <summary>The operations at its credit (TOUSCREDIT).</summary>
        Public ReadOnly Property ListOperationTousCredit As List(Of String)
            Get
                Return New List(Of String)(OperationsAuCredit)
            End Get
        End Property

        ''' <summary>
        ''' The signatures of the file, then its rule and what the rule still asks for: a super
        ''' signer within his limit signs alone; otherwise the rule asks for NB_SIGNATAIRES
        ''' signatures, two from its amount (MONTANT, 0: no such threshold) on: two profiles of the
        ''' basket (PANIER), one of each group (COLLEGE), or the two of a pair (P2P) whose limit
        ''' covers the file.
        ''' </summary>
        Private Sub LireSignatures()
            _lstSignataires = LireSignataires(CheminFichier, Contenu_Fichier.Hash_Fichier)
            Dim decMontant As Decimal = Contenu_Fichier.Montant_Global.Value
            Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleParapheur.BDD
            Dim drService As DataRow = ServiceSignature(bdd)
            If drService Is Nothing Then
                _intIdServiceSignature = -1
                _intEtatSignature = If(_lstSignataires.Count > 0, 0, 1)
                _lstSignatairesPossibles = Nothing
                Return
            End If
            _intIdServiceSignature = TransformeCInt(drService("ID_SERVICE"))
            Dim parametresService As Object = Parametres(_intIdServiceSignature)
            Dim lstSuper As List(Of String) = ProfilsAvecPlafond(BaseDeDonnees.RecupererDonneesBase("SELECT PROFIL_SE, PLAFOND FROM SIGN_SUPER_SIGNATAIRE WHERE ID_SERVICE = @P1", bdd, False, Nothing, -1, Nothing, parametresService), decMontant)
            Dim decSeuil As Decimal = TransformeCDec(drService("MONTANT"))
            Dim intRequis As Integer = Math.Max(1, TransformeCInt(drService("NB_SIGNATAIRES")))
            If decSeuil > 0 Then intRequis = If(decMontant >= decSeuil, 2, 1)
            Dim strMode As String = TransformeCStr(drService("MODE")).ToUpperInvariant()
            Dim possibles As New List(Of String)

            If _lstSignataires.Any(Function(s) lstSuper.Contains(s)) Then
                _intEtatSignature = 0
            ElseIf strMode = "COLLEGE" Then
                Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT PROFIL_SE, PLAFOND, GROUPE FROM SIGN_COLLEGE WHERE ID_SERVICE = @P1", bdd, False, Nothing, -1, Nothing, parametresService)
                Dim groupeA As List(Of String) = ProfilsAvecPlafond(dt, decMontant, "A")
                Dim groupeB As List(Of String) = ProfilsAvecPlafond(dt, decMontant, "B")
                Dim blnA As Boolean = _lstSignataires.Any(Function(s) groupeA.Contains(s))
                Dim blnB As Boolean = _lstSignataires.Any(Function(s) groupeB.Contains(s))
                If intRequis = 1 Then
                    _intEtatSignature = If(blnA OrElse blnB, 0, 1)
                    possibles.AddRange(groupeA.Concat(groupeB))
                Else
                    _intEtatSignature = If(blnA AndAlso blnB, 0, If(blnA OrElse blnB, 2, 1))
                    If Not blnA Then possibles.AddRange(groupeA)
                    If Not blnB Then possibles.AddRange(groupeB)
                End If
            ElseIf strMode = "P2P" Then
                Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT PROFIL_SE_1, PROFIL_SE_2, PLAFOND FROM SIGN_P2P WHERE ID_SERVICE = @P1", bdd, False, Nothing, -1, Nothing, parametresService)
                Dim paires As New List(Of String())
                If dt IsNot Nothing Then
                    For Each dr As DataRow In dt.Rows
                        If PlafondCouvre(dr("PLAFOND"), decMontant) Then paires.Add({TransformeCStr(dr("PROFIL_SE_1")), TransformeCStr(dr("PROFIL_SE_2"))})
                    Next
                End If
                Dim membres As List(Of String) = paires.SelectMany(Function(p) p).Distinct().ToList()
                If intRequis = 1 Then
                    _intEtatSignature = If(_lstSignataires.Any(Function(s) membres.Contains(s)), 0, 1)
                    possibles.AddRange(membres)
                ElseIf paires.Any(Function(p) _lstSignataires.Contains(p(0)) AndAlso _lstSignataires.Contains(p(1))) Then
                    _intEtatSignature = 0
                Else
                    Dim partiels As List(Of String()) = paires.Where(Function(p) _lstSignataires.Contains(p(0)) OrElse _lstSignataires.Contains(p(1))).ToList()
                    _intEtatSignature = If(partiels.Count > 0, 2, 1)
                    possibles.AddRange(If(partiels.Count > 0, partiels.SelectMany(Function(p) p), membres))
                End If
            Else
                Dim panier As List(Of String) = ProfilsAvecPlafond(BaseDeDonnees.RecupererDonneesBase("SELECT PROFIL_SE, PLAFOND FROM SIGN_PANIER WHERE ID_SERVICE = @P1", bdd, False, Nothing, -1, Nothing, parametresService), decMontant)
                Dim intSignes As Integer = _lstSignataires.Where(Function(s) panier.Contains(s)).Count()
                _intEtatSignature = If(intSignes >= intRequis, 0, If(intSignes = 0, 1, 2))
                possibles.AddRange(panier)
            End If

            If _intEtatSignature = 0 Then
                _lstSignatairesPossibles = New List(Of String)
                Return
            End If
            If _intEtatSignature = 1 Then possibles.AddRange(lstSuper)
            Dim strColonneLimite As String = If(_intEtatSignature = 1 AndAlso intRequis = 1, "MONTANT_SIMPLE_SIGNATURE", "MONTANT_DOUBLE_SIGNATURE")
            _lstSignatairesPossibles = possibles.Distinct(StringComparer.OrdinalIgnoreCase).Where(Function(p) Not _lstSignataires.Contains(p) AndAlso ProfilPeutSigner(p, If(lstSuper.Contains(p), "MONTANT_SIMPLE_SIGNATURE", strColonneLimite), decMontant)).ToList()
        End Sub

        ''' <summary>
        ''' The signature rule of the file: the first SIGN_SERVICE whose company, account and
        ''' operation fit it, the rules naming its account first, then its company, then its
        ''' operation itself before a group of operations or every operation.
        ''' </summary>
        Private Function ServiceSignature(ByVal bdd As BaseDeDonnees.ListeBDD) As DataRow
            Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SIGN_SERVICE WHERE (SOC_CODE = 0 OR SOC_CODE = @P1) AND (DOS_CODE = 0 OR DOS_CODE = @P2)", bdd, False, Nothing, -1, Nothing, Parametres(SocCode, DosCode))
            If dt Is Nothing Then Return Nothing
            Return dt.Rows.Cast(Of DataRow)().Where(Function(dr) RegleCouvreOperation(TransformeCStr(dr("TYPE_OPERATION")), TypeOperation)) _
                .OrderByDescending(Function(dr) TransformeCInt(dr("DOS_CODE"))) _
                .ThenByDescending(Function(dr) TransformeCInt(dr("SOC_CODE"))) _
                .ThenBy(Function(dr) If(String.Equals(TransformeCStr(dr("TYPE_OPERATION")), TypeOperation, StringComparison.OrdinalIgnoreCase), 0, If(TransformeCStr(dr("TYPE_OPERATION")).StartsWith("TOUS"), 1, 2))) _
                .ThenBy(Function(dr) TransformeCInt(dr("ID_SERVICE"))) _
                .FirstOrDefault()
        End Function

        ''' <summary>The profiles of signers' rows (of the group when one is given) whose PLAFOND covers the amount.</summary>
        Private Shared Function ProfilsAvecPlafond(ByVal dt As DataTable, ByVal decMontant As Decimal, Optional ByVal strGroupe As String = Nothing) As List(Of String)
            Dim lst As New List(Of String)
            If dt Is Nothing Then Return lst
            For Each dr As DataRow In dt.Rows
                If strGroupe IsNot Nothing AndAlso TransformeCStr(dr("GROUPE")) <> strGroupe Then Continue For
                Dim strProfil As String = TransformeCStr(dr("PROFIL_SE"))
                If strProfil <> "" AndAlso PlafondCouvre(dr("PLAFOND"), decMontant) AndAlso Not lst.Contains(strProfil) Then lst.Add(strProfil)
            Next
            Return lst
        End Function

        ''' <summary>True when a limit covers the amount: no limit (empty, 0 or less) or one not below it.</summary>
        Private Shared Function PlafondCouvre(ByVal objPlafond As Object, ByVal decMontant As Decimal) As Boolean
            Dim decPlafond As Decimal = TransformeCDec(objPlafond)
            Return decPlafond <= 0 OrElse decPlafond >= decMontant
        End Function

        ''' <summary>
        ''' True when the profile has the right to sign (SIGN_PROFIL.DROITS_S) and its limit (for a
        ''' single or a double signature) covers the amount; a profile without a SIGN_PROFIL row has
        ''' neither.
        ''' </summary>
        Private Shared Function ProfilPeutSigner(ByVal strProfil As String, ByVal strColonneLimite As String, ByVal decMontant As Decimal) As Boolean
            Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT DROITS_S, " & strColonneLimite & " FROM SIGN_PROFIL WHERE PROFIL_SE = @P1", AccesModules.ListeModule.ModuleParapheur.BDD, Nothing, False, -1, Nothing, Parametres(strProfil))
            If dr Is Nothing OrElse Not TransformeCBool(dr("DROITS_S")) Then Return False
            Return PlafondCouvre(dr(1), decMontant)
        End Function

        ''' <summary>The mail addresses that a table of profiles gives the profiles (ADRESSEMAIL), each once.</summary>
        Private Shared Function Mails(ByVal lstProfils As List(Of String), ByVal strTable As String, ByVal bdd As BaseDeDonnees.ListeBDD) As List(Of String)
            If lstProfils Is Nothing Then Return Nothing
            Dim lst As New List(Of String)
            For Each strProfil As String In lstProfils
                Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT ADRESSEMAIL FROM " & strTable & " WHERE PROFIL_SE = @P1", bdd, Nothing, False, -1, Nothing, Parametres(strProfil))
                Dim strMail As String = If(dr Is Nothing, "", TransformeCStr(dr("ADRESSEMAIL")))
                If strMail <> "" AndAlso Not lst.Contains(strMail) Then lst.Add(strMail)
            Next
            Return lst
        End Function

#End Region

    End Class

End Module

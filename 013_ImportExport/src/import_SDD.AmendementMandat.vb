Imports TurboDLL
Imports ClassImpression


Partial Public Module import_SDD

    ''' <summary>
    ''' Returns 1 for all three outcomes, including "no change", and 0 only when an exception was
    ''' caught. intIndexRapport must be a valid index into Main.gRapport, because the catch block
    ''' reports through it too.
    ''' </summary>
    Public Function AmendementMandat(ByVal intDodCode As Integer, ByVal strOldIban As String, ByVal strNewIBAN As String, ByVal intOldIdBanque As Integer, ByVal intIdBanque As Integer, ByVal strOldBIC As String, ByVal strNewBIC As String, ByVal strIdMandat As String, ByVal blnIsB2B As Boolean, ByVal intIndexRapport As Integer) As Integer

        Try
            Dim strDB As String

            ' Connexion à la BDD SDD
            If blnIsB2B Then
                ' DerniereUtilisationMemeBIC picks its database from the same flag, so the history
                ' lookups and these writes stay on one database.
                strDB = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD()
            Else
                strDB = AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()
            End If

            ' Vérification de l'utilisation déjà de cet IBAN auparavant
            If (isCompteDansHistoMandat(intDodCode, strNewIBAN, blnIsB2B)) Then

                ' Reached only when the new IBAN already appears in this mandate's history. The
                ' outcome is then either an IBAN amendment or no amendment at all.
                Main.gRapport(intIndexRapport).ajouterMessage("IBAN " & strNewIBAN & " déjà utilisé auparavant sur ce mandat")

                Dim strLastAccountWithSameBIC As String
                ' The last account that used the new BIC. The IBAN-only amendment applies when the
                ' truncated BICs match, or when that account is not the new IBAN.
                strLastAccountWithSameBIC = DerniereUtilisationMemeBIC(intDodCode, strNewBIC, blnIsB2B)
                ' Alors vérification de l'utilisation du même BIC
                If (TurboDLL.General.CutString(strOldBIC, 8) = TurboDLL.General.CutString(strNewBIC, 8) OrElse (strLastAccountWithSameBIC <> "" AndAlso InStr(strLastAccountWithSameBIC, strNewIBAN) = 0)) Then

                    ' Si le même BIC est utilisé sur un autre IBAN, -> uniquement amendement d'IBAN
                    Main.gRapport(intIndexRapport).ajouterMessage("Un même code BIC a déjà été utilisé en dernier sur un autre IBAN. Amendement d'IBAN")

                    ' Lancement de la requete
                    ExecuterRequete("UPDATE MANDAT SET " & _
                                     "OLD_UPDATE_DEST_IBAN = Yes, " & _
                                     "OLD_DEST_IBAN = '" & Replace(DerniereUtilisationMemeBIC(intDodCode, strNewBIC, blnIsB2B), "'", "''") & "'" & _
                                     " WHERE " & _
                                     "DOD_CODE = " & TransformeCStr(intDodCode, False, True),
                                     strDB, True, Nothing, True, -1, Nothing)

                    ' Puis enregistrement dans l'historique
                    ExecuterRequete("INSERT INTO HISTO_MANDAT (" & _
                                     "ID_MANDAT, " & _
                                     "PROFIL_SE, " & _
                                     "LIBELLE, " & _
                                     "CONVERSION) " & _
                                     "VALUES (" & _
                                     FormatIdMandat(strIdMandat) & "," & _
                                     "'" & Replace(gstrProfil, "'", "''") & "'," & _
                                     "'" & "Ancien Compte : " & Replace(strOldIban, "'", "''") & "|" & Replace(strOldBIC, "'", "''") & _
                                     ":: Nouveau Compte : " & Replace(strNewIBAN, "'", "''") & "|" & Replace(strNewBIC, "'", "''") & " - Amendement IBAN" & "'" & _
                                     ",1)",
                                     strDB, True, Nothing, True, -1, Nothing)

                Else
                    'Sinon AUCUNE ACTION (ATTENTION A CA !!!)

                    Main.gRapport(intIndexRapport).ajouterMessage("Le code BIC diffère entre l'ancien et le nouvel IBAN, pas d'amendement")

                    ' Puis enregistrement dans l'historique
                    ExecuterRequete("INSERT INTO HISTO_MANDAT (" & _
                                     "ID_MANDAT, " & _
                                     "PROFIL_SE, " & _
                                     "LIBELLE, " & _
                                     "CONVERSION) " & _
                                     "VALUES (" & _
                                     FormatIdMandat(strIdMandat) & "," & _
                                     "'" & Replace(gstrProfil, "'", "''") & "'," & _
                                     "'" & "Ancien Compte : " & Replace(strOldIban, "'", "''") & "|" & Replace(strOldBIC, "'", "''") & _
                                     ":: Nouveau Compte : " & Replace(strNewIBAN, "'", "''") & "|" & Replace(strNewBIC, "'", "''") & " - Pas de modification" & "'" & _
                                     ",1)",
                                     strDB, True, Nothing, True, -1, Nothing)
                End If

            Else

                ' The new IBAN has never appeared in this mandate's history. A BIC seen before
                ' leads to an IBAN amendment; otherwise the BIC is amended as well.
                Main.gRapport(intIndexRapport).ajouterMessage("IBAN " & strNewIBAN & " nouveau pour ce mandat")
                ' Alors vérification de l'utilisation du même BIC
                If (TurboDLL.General.CutString(strOldBIC, 8) = TurboDLL.General.CutString(strNewBIC, 8) OrElse DerniereUtilisationMemeBIC(intDodCode, strNewBIC, blnIsB2B) <> "") Then

                    ' OLD_DEST_IBAN gets the previous IBAN here, whereas the already-used-IBAN
                    ' branch stores the account found by DerniereUtilisationMemeBIC.
                    Main.gRapport(intIndexRapport).ajouterMessage("Un autre IBAN avec le même BIC a déjà été utilisé. Amendement d'IBAN.")

                    ' L'IBAN n'a jamais été utilisé auparavant & le BIC est le même :
                    '[IBAN:A -> A B:BIC2 <- BIC2] = amendement IBAN
                    ExecuterRequete("UPDATE MANDAT SET " & _
                                     "OLD_UPDATE_DEST_IBAN = Yes, " & _
                                     "OLD_DEST_IBAN = '" & Replace(strOldIban, "'", "''") & "'" & _
                                     " WHERE " & _
                                     "DOD_CODE = " & TransformeCStr(intDodCode, False, True),
                                     strDB, True, Nothing, True, -1, Nothing)
                    '[IBAN:A -> A B:BIC2 <- A BIC1] = amendement IBAN
                    ' Puis enregistrement dans l'historique
                    ExecuterRequete("INSERT INTO HISTO_MANDAT (" & _
                                     "ID_MANDAT, " & _
                                     "PROFIL_SE, " & _
                                     "LIBELLE, " & _
                                     "CONVERSION) " & _
                                     "VALUES (" & _
                                     FormatIdMandat(strIdMandat) & "," & _
                                     "'" & Replace(gstrProfil, "'", "''") & "'," & _
                                     "'" & "Ancien Compte : " & Replace(strOldIban, "'", "''") & "|" & Replace(strOldBIC, "'", "''") & _
                                     ":: Nouveau Compte : " & Replace(strNewIBAN, "'", "''") & "|" & Replace(strNewBIC, "'", "''") & " - Amendement IBAN" & "'" & _
                                     ",1)",
                                     strDB, True, Nothing, True, -1, Nothing)
                Else
                    ' Si le BIC change mais le BIC 1 ne correspond à aucun BIC 2,
                    ' Alors c'est cumulatif : [IBAN A -> IBAN B et BIC1 -> BIC2]
                    ' Quoi qu'il en soit, on remet à FRST la classe et on bascule la methode dans l'historique car le risque de REJECT est plus grand ainsi
                    ' Ce qui est le cas si un nouveau BIC est utilisé par rapport au BIC justifié initiallement

                    Main.gRapport(intIndexRapport).ajouterMessage("Ce BIC n'a pas encore été rattaché à ce mandat. Amendement de BIC + Remise à FIRST de l'état du mandat")

                    ' Sauvegarde dans l'ancien compte des données de base du mandat si déjà pas modifié.
                    ' Puis mise des champs IBAN et BIC avec les données correspondant au nouveau compte attribué à la mise à jour.
                    ExecuterRequete("UPDATE MANDAT SET " & _
                                     "OLD_UPDATE_DEST_IBAN = Yes, " & _
                                     "OLD_DEST_IBAN = '" & Replace(strOldIban, "'", "''") & "'" & _
                                     ",OLD_UPDATE_DEST_BIC = Yes, " & _
                                     "OLD_DEST_BIC = '" & Replace(strOldBIC, "'", "''") & "'" & _
                                     " WHERE " & _
                                     "DOD_CODE = " & TransformeCStr(intDodCode, False, True),
                                     strDB, True, Nothing, True, -1, Nothing)

                    ' The doubled quotes in "l''état" sit inside the SQL literal and are stored as
                    ' a single quote. This branch also saves OLD_DEST_BIC, unlike the two
                    ' IBAN-only branches.
                    ExecuterRequete("INSERT INTO HISTO_MANDAT (" & _
                                       "ID_MANDAT, " & _
                                       "PROFIL_SE, " & _
                                       "LIBELLE, " & _
                                       "CONVERSION) " & _
                                       "VALUES (" & _
                                       FormatIdMandat(strIdMandat) & "," & _
                                       "'" & Replace(gstrProfil, "'", "''") & "'," & _
                                       "'" & "Ancien Compte : " & Replace(strOldIban, "'", "''") & "|" & Replace(strOldBIC, "'", "''") & _
                                       ":: Nouveau Compte : " & Replace(strNewIBAN, "'", "''") & "|" & Replace(strNewBIC, "'", "''") & ". Passage à l''état -Première utilisation du mandat (FRST)-'" & _
                                       ",1)",
                                       strDB, True, Nothing, True, -1, Nothing)
                End If

            End If

            ' Reached whatever branch ran, so callers cannot tell an amendment from "no change" by
            ' the return value.
            Return 1

        Catch ex As Exception

            ' Enregistrement de l'erreur dans le rapport
            Main.gRapport(intIndexRapport).ajouterMessage("Erreur lors de l'amendement : " & ex.Message)
            ' Marks the whole import report as failed, not only this mandate's message.
            Main.gRapport(intIndexRapport).isCorrect = False

            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Invariant-culture Long parsing makes ID_MANDAT a bare numeric literal, e.g. "00123" becomes
    ''' "123". An empty or non-numeric id throws. The MANDAT UPDATE before each INSERT has then
    ''' already been issued.
    ''' </summary>
    Private Function FormatIdMandat(ByVal strIdMandat As String) As String
        Return Long.Parse(strIdMandat, System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Returns up to 27 characters following the account label of the latest matching history
    ''' entry, or "" when there is none. It must use the same B2B flag as the caller, so that both
    ''' read the same database.
    ''' </summary>
    Public Function DerniereUtilisationMemeBIC(ByVal intDodCode As Integer, ByVal strNewBIC As String, Optional ByVal blnIsB2B As Boolean = False) As String

        Try

            ' Requete pour récupérer la derniere utilisation de ce mandat pour le BIC entré.
            Dim drCheckIBAN As DataRow = RecupererDonneesDataRow("SELECT LIBELLE FROM HISTO_MANDAT, MANDAT WHERE " &
                                    "MANDAT.DOD_CODE = " & intDodCode & " AND " &
                                    "HISTO_MANDAT.ID_MANDAT = MANDAT.ID_MANDAT AND " &
                                    "HISTO_MANDAT.LIBELLE LIKE '%" & Replace(strNewBIC, "'", "''") & "%' " &
                                    "ORDER BY ID_HISTO DESC",
                                    If(blnIsB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()),
                                    Nothing, True, -1, Nothing, Nothing)

            ' LIKE '%BIC%' also matches a BIC on the old-account side of a label, which is why the
            ' side is checked below.
            If drCheckIBAN.Table.Rows.Count = 0 Then
                ' Si le BIC n'a jamais été utilisé auparavant
                Return ""
            Else

                ' Row 0 is the most recent match because of ORDER BY ID_HISTO DESC.
                Dim strDerniereUtilisation As String = CStr(drCheckIBAN.Table.Rows(0)("LIBELLE"))

                ' Index 1 is the text after the "::" written by the history INSERTs, i.e. the
                ' new-account side. Example: for "Ancien Compte : X|B1:: Nouveau Compte : Y|B2 -
                ' Amendement IBAN" and new BIC B2, the text starting at Y is returned. A label
                ' without "::" throws here and ends in "".
                If InStr(Split(strDerniereUtilisation, "::")(1), strNewBIC) > 0 Then
                    ' On Vérifie alors si c'est dans le nouveau BIC inscrit 
                    ' Alors on retourne la dernière utilisation du nouveau BIC : [IBAN A -> A,B toujours : BIC 1 -> BIC 2 <- BIC 1,2]

                    Return Mid(strDerniereUtilisation, InStr(strDerniereUtilisation, "Nouveau Compte : ") + "Nouveau Compte : ".Length, 27)
                Else
                    ' Alors il faut comparer et chercher s'il faut faire un amendement IBAN ou non
                    Return Mid(strDerniereUtilisation, InStr(strDerniereUtilisation, "Ancien Compte") + "Ancien Compte : ".Length, 27)
                End If
            End If

        Catch ex As Exception
            ' Errors return "" just as "never used" does, so the caller treats a failed lookup as
            ' a BIC not yet seen on this mandate.
            Return ""
        End Try

    End Function

End Module

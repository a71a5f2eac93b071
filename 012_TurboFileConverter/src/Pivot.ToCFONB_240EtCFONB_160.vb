' Converts the in-memory pivot data into fixed-width CFONB files and records mandate account
' changes in the SEPA direct debit database. Each public converter picks the main or error Fichier
' and handles every Remise the same way. For each one it resets the shared running total and calls
' three builders in order: header, detail and total. It writes the buffered lines to the target
' file only when all three return True. The builders share two fields: _strLignesFichierTemporaire
' collects the lines and _dblTotalRemise sums the detail amounts for the total line.
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.IO
Imports System.Runtime.InteropServices
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Public Class Pivot
    Implements IDisposable

#Region "Attributes"

#End Region

#Region "Function to control the conversion"

    ''' <summary>
    ''' Procédure permettant de créer un fichier au format CFONB 240, et au format VMO
    ''' </summary>
    ''' <param name="strFilePath">Chemin du fichier CFONB 240 à créer</param>
    Public Sub ToCFONB_240_VMO(ByVal strFilePath As String, Optional ByVal blnFichierErreur As Boolean = False)
        ' Every failure, whether while building, writing or backing up, ends in a report entry
        ' through AddEntreeRapportPivot rather than an exception to the caller. With
        ' General.gblnDebug set, the entry holds the full stack trace instead of only the message.
        Try
            AddEntreeRapportPivot("Préparation à la conversion du pivot " & IIf(blnFichierErreur, "d'erreur", "").ToString & " en CFONB_240 VMO")
            ' Decides whether the first write creates the file or appends to it. If the file
            ' already exists before the call, every remise is appended after its current content.
            ' Otherwise the first successful remise creates it and later ones append.
            Dim blnDebutFichier As Boolean = Not File.Exists(strFilePath)

            Dim currentFichier As Fichier
            If blnFichierErreur Then
                currentFichier = Me.FichierErreur
            Else
                currentFichier = Me.FichierPivot
            End If

            Dim intIndexFile As Integer = 0
            For Each remise As Remise In currentFichier.ListOfRemise
                _dblTotalRemise = 0
                ' The VMO builders get the issuer identification from FichierPivot's header even
                ' when blnFichierErreur selects FichierErreur. They also get operation code "20"
                ' and the number of lines already written.
                Dim blnTraitementOk As Boolean = VMOCreerEnteteRemise(remise, intIndexFile, Me.FichierPivot.Entete.IdentificationEmetteur, "20")
                If blnTraitementOk Then blnTraitementOk = VMOCreerDetailRemise(remise, intIndexFile, "20")
                ' intIndexFile is passed both as the line offset and as the last argument. Both
                ' hold the count of lines written by the earlier remises.
                If blnTraitementOk Then blnTraitementOk = VMOCreerTotalRemise(remise, intIndexFile, Me.FichierPivot.Entete.IdentificationEmetteur, intIndexFile)

                If blnTraitementOk Then
                    ' The StreamWriter's second argument is the append flag, so Not
                    ' blnDebutFichier appends once anything has been written or the file existed
                    ' at the start.
                    Using swFichier As New StreamWriter(strFilePath, Not blnDebutFichier)
                        For Each strLigne As [String] In _strLignesFichierTemporaire
                            swFichier.WriteLine(strLigne)
                        Next
                        ' Keeps a running count of written lines so the next remise's builders
                        ' know where they start. For example, two remises of 5 lines each give the
                        ' second one an offset of 5. A remise that fails adds nothing to the
                        ' count.
                        intIndexFile += _strLignesFichierTemporaire.Count
                    End Using
                    blnDebutFichier = False
                End If
                ' Runs whether or not the remise succeeded, so lines left by a builder that failed
                ' halfway are discarded. They never leak into the next remise's output.
                _strLignesFichierTemporaire.Clear()
            Next

            ' After all remises are handled, the input file named in the pivot header is renamed
            ' to a backup. When General.gstrFileBak is empty, the backup path is that file's path
            ' with ".BAK" appended, for example "in.txt" becomes "in.txt.BAK". An older file at
            ' that path is deleted first so File.Move does not fail on an existing target.
            If File.Exists(Me.FichierPivot.Entete.CheminFichierOrigine) Then
                If TurboDLL.General.IsEmpty(General.gstrFileBak, True) Then General.gstrFileBak = Me.FichierPivot.Entete.CheminFichierOrigine & ".BAK"
                ' Backup errors are caught separately and only reported, so the converted file
                ' already written stays in place.
                Try
                    If File.Exists(General.gstrFileBak) Then File.Delete(General.gstrFileBak)
                    File.Move(Me.FichierPivot.Entete.CheminFichierOrigine, General.gstrFileBak)
                    General.TestSuppressionFichierBak()
                Catch ex As Exception
                    AddEntreeRapportPivot("Erreur lors de la sauvegarde du fichier d'entrée : " & If(General.gblnDebug, ex.ToString, ex.Message))
                End Try
            End If
        Catch ex As Exception
            AddEntreeRapportPivot("Erreur lors de la génération du CFONB 240 VMO : " & If(General.gblnDebug, ex.ToString, ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Procédure permettant de créer un fichier au format CFONB 160 supportant les 
    ''' remises de type virement
    ''' </summary>
    ''' <param name="strFilePath">Chemin du fichier CFONB 160 à créer</param>
    Public Sub ToCFONB_160_Virements(ByVal strFilePath As String, Optional ByVal blnFichierErreur As Boolean = False)
        ' Same flow as the VMO conversion but with the CFONB 160 transfer builders and operation
        ' code "02". No line offset is tracked here.
        Try
            AddEntreeRapportPivot("Préparation à la conversion du pivot " & IIf(blnFichierErreur, "d'erreur", "").ToString & " en CFONB_160 Virements")
            ' True only when the target does not exist yet, so existing content is kept and new
            ' remises are appended after it.
            Dim blnDebutFichier As Boolean = Not File.Exists(strFilePath)

            Dim currentFichier As Fichier
            If blnFichierErreur Then
                currentFichier = Me.FichierErreur
            Else
                currentFichier = Me.FichierPivot
            End If

            For Each remise As Remise In currentFichier.ListOfRemise
                _dblTotalRemise = 0
                ' The header, detail and total builders must run in this order for each remise.
                ' The total line reads _dblTotalRemise, which only the detail builder fills after
                ' the reset just above.
                Dim blnTraitementOk As Boolean = VirementsCreerEnteteRemise(remise, "02")
                If blnTraitementOk Then blnTraitementOk = VirementsCreerDetailRemise(remise, "02")
                If blnTraitementOk Then blnTraitementOk = VirementsCreerTotalRemise(remise, "02")
                If blnTraitementOk Then
                    Using swFichier As New StreamWriter(strFilePath, Not blnDebutFichier)
                        For Each strLigne As [String] In _strLignesFichierTemporaire
                            swFichier.WriteLine(strLigne)
                        Next
                    End Using
                    blnDebutFichier = False
                End If
                ' Clears the shared buffer even after a failure, so a partly built remise is
                ' dropped and the loop goes on to the next one.
                _strLignesFichierTemporaire.Clear()
            Next

            ' Moves the source file to the backup path once the output has been written. It uses
            ' the same rules as the other converters: the ".BAK" default and deleting any previous
            ' backup first.
            If File.Exists(Me.FichierPivot.Entete.CheminFichierOrigine) Then
                If TurboDLL.General.IsEmpty(General.gstrFileBak, True) Then General.gstrFileBak = Me.FichierPivot.Entete.CheminFichierOrigine & ".BAK"
                Try
                    If File.Exists(General.gstrFileBak) Then File.Delete(General.gstrFileBak)
                    File.Move(Me.FichierPivot.Entete.CheminFichierOrigine, General.gstrFileBak)
                    General.TestSuppressionFichierBak()
                Catch ex As Exception
                    AddEntreeRapportPivot("Erreur lors de la sauvegarde du fichier d'entrée : " & If(General.gblnDebug, ex.ToString, ex.Message))
                End Try
            End If
        Catch ex As Exception
            AddEntreeRapportPivot("Erreur lors de la génération du CFONB 160 Virements : " & If(General.gblnDebug, ex.ToString, ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Procédure permettant de créer un fichier au format CFONB 160 supportant les 
    ''' remises de type prélèvement
    ''' </summary>
    ''' <param name="strFilePath">Chemin du fichier CFONB 160 à créer</param>
    Public Sub ToCFONB_160_Prelevements(ByVal strFilePath As String, Optional ByVal blnFichierErreur As Boolean = False)
        ' Same flow as the transfer conversion, but each remise picks its own operation code for
        ' the direct debit builders.
        Try
            AddEntreeRapportPivot("Préparation à la conversion du pivot " & IIf(blnFichierErreur, "d'erreur", "").ToString & " en CFONB_160 Prélèvement")
            ' If the target file already exists, every remise is appended to it.
            Dim blnDebutFichier As Boolean = Not File.Exists(strFilePath)

            Dim currentFichier As Fichier
            If blnFichierErreur Then
                currentFichier = Me.FichierErreur
            Else
                currentFichier = Me.FichierPivot
            End If

            For Each remise As Remise In currentFichier.ListOfRemise
                _dblTotalRemise = 0
                Dim strCodeOpe As [String] = "08"
                ' The operation code defaults to "08". It is replaced by characters 3 and 4 of the
                ' first transaction's LigneRemise06, which is where detail lines carry the code
                ' after the "06" record type. For example, "0685..." gives "85". If
                ' ListOfTransaction is empty, the default is kept.
                If remise.ListOfTransaction IsNot Nothing AndAlso remise.ListOfTransaction.Count > 0 AndAlso remise.ListOfTransaction(0).LigneRemise06 IsNot Nothing AndAlso remise.ListOfTransaction(0).LigneRemise06.Length > 4 Then
                    strCodeOpe = Mid(remise.ListOfTransaction(0).LigneRemise06, 3, 2)
                End If
                ' The same strCodeOpe value is used for the header, the detail and the total
                ' builders, so all lines of one remise share one operation code.
                Dim blnTraitementOk As Boolean = PrelevementsCreerEnteteRemise(remise, strCodeOpe)
                If blnTraitementOk Then blnTraitementOk = PrelevementsCreerDetailRemise(remise, strCodeOpe)
                If blnTraitementOk Then blnTraitementOk = PrelevementsCreerTotalRemise(remise, strCodeOpe)
                If blnTraitementOk Then
                    Using swFichier As New StreamWriter(strFilePath, Not blnDebutFichier)
                        For Each strLigne As [String] In _strLignesFichierTemporaire
                            swFichier.WriteLine(strLigne)
                        Next
                    End Using
                    blnDebutFichier = False
                End If
                ' Discards the lines of this remise, written or not, before the next remise is
                ' built.
                _strLignesFichierTemporaire.Clear()
            Next

            ' Backup of the source file. A failure here is reported but does not undo the output.
            If File.Exists(Me.FichierPivot.Entete.CheminFichierOrigine) Then
                If TurboDLL.General.IsEmpty(General.gstrFileBak, True) Then General.gstrFileBak = Me.FichierPivot.Entete.CheminFichierOrigine & ".BAK"
                Try
                    If File.Exists(General.gstrFileBak) Then File.Delete(General.gstrFileBak)
                    File.Move(Me.FichierPivot.Entete.CheminFichierOrigine, General.gstrFileBak)
                    General.TestSuppressionFichierBak()
                Catch ex As Exception
                    AddEntreeRapportPivot("Erreur lors de la sauvegarde du fichier d'entrée : " & If(General.gblnDebug, ex.ToString, ex.Message))
                End Try
            End If
        Catch ex As Exception
            AddEntreeRapportPivot("Erreur lors de la génération du CFONB 160 Prélèvements : " & If(General.gblnDebug, ex.ToString, ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Procédure permettant de créer un fichier au format CFONB 160 supportant les 
    ''' remises de type virement de trésorerie
    ''' </summary>
    ''' <param name="strFilePath">Chemin du fichier CFONB 160 à créer</param>
    Public Sub ToCFONB_160_Virements_Treso(ByVal strFilePath As String)
        ' Treasury variant of the CFONB 160 transfer conversion. It always reads FichierPivot,
        ' with no error-file choice, and uses operation code "76" for the header, the detail and
        ' the total lines. The report entry on failure uses the same wording as the ordinary
        ' transfer conversion.
        Try
            AddEntreeRapportPivot("Préparation à la conversion du pivot en CFONB_160 Virements de trésorerie")
            Dim blnDebutFichier As Boolean = Not File.Exists(strFilePath)

            For Each remise As Remise In Me.FichierPivot.ListOfRemise
                _dblTotalRemise = 0
                ' Reuses the transfer builders. Only the operation code differs from
                ' ToCFONB_160_Virements.
                Dim blnTraitementOk As Boolean = VirementsCreerEnteteRemise(remise, "76")
                If blnTraitementOk Then blnTraitementOk = VirementsCreerDetailRemise(remise, "76")
                If blnTraitementOk Then blnTraitementOk = VirementsCreerTotalRemise(remise, "76")
                If blnTraitementOk Then
                    Using swFichier As New StreamWriter(strFilePath, Not blnDebutFichier)
                        For Each strLigne As [String] In _strLignesFichierTemporaire
                            swFichier.WriteLine(strLigne)
                        Next
                    End Using
                    blnDebutFichier = False
                End If
                ' Shared buffer cleared per remise so each write holds only that remise's lines.
                _strLignesFichierTemporaire.Clear()
            Next

            ' Source file moved to its backup path after conversion, as in the other converters.
            If File.Exists(Me.FichierPivot.Entete.CheminFichierOrigine) Then
                If TurboDLL.General.IsEmpty(General.gstrFileBak, True) Then General.gstrFileBak = Me.FichierPivot.Entete.CheminFichierOrigine & ".BAK"
                Try
                    If File.Exists(General.gstrFileBak) Then File.Delete(General.gstrFileBak)
                    File.Move(Me.FichierPivot.Entete.CheminFichierOrigine, General.gstrFileBak)
                    General.TestSuppressionFichierBak()
                Catch ex As Exception
                    AddEntreeRapportPivot("Erreur lors de la sauvegarde du fichier d'entrée : " & If(General.gblnDebug, ex.ToString, ex.Message))
                End Try
            End If
        Catch ex As Exception
            AddEntreeRapportPivot("Erreur lors de la génération du CFONB 160 Virements : " & If(General.gblnDebug, ex.ToString, ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Records a change of debit account for the mandates of one DOD_CODE. The choice of branch
    ''' depends on whether the new IBAN is already in the mandate history and on how the old and new
    ''' BICs compare. Every branch ends in Return 1, and any exception returns 0. Database writes
    ''' already run before an exception stay in place.
    ''' </summary>
    Public Function AmendementMandat(ByVal intDodCode As Integer, ByVal strOldIban As String, ByVal strNewIBAN As String, ByVal intOldIdBanque As Integer, ByVal intIdBanque As Integer, ByVal strOldBIC As String, ByVal strNewBIC As String, ByRef listMandat As DataRow) As Integer

        Try
            ' When isCompteDansHistoMandat finds the new IBAN, the code only decides between
            ' marking an IBAN amendment and logging that nothing changed.
            If isCompteDansHistoMandat(intDodCode, strNewIBAN) Then
                Dim strLastCompteUtilise As String = DernierCompteUtiliseSurBIC(intDodCode, strNewBIC)
                ' AndAlso binds tighter than OrElse. The test is true when the two BICs, each
                ' passed through CutString with 8, are equal. It is also true when the last
                ' account used on the new BIC is non-empty and does not contain the new IBAN.
                If TurboDLL.General.CutString(strOldBIC, 8) = TurboDLL.General.CutString(strNewBIC, 8) OrElse strLastCompteUtilise <> "" AndAlso InStr(strLastCompteUtilise, strNewIBAN) = 0 Then
                    ' Stores the last account used on the new BIC as the old destination IBAN, for
                    ' every MANDAT row with this DOD_CODE. Single quotes are doubled so the value
                    ' stays inside its SQL string literal.
                    BaseDeDonnees.ExecuterRequete(String.Format("UPDATE MANDAT SET OLD_UPDATE_DEST_IBAN = Yes, OLD_DEST_IBAN = '{0}'", Replace(DernierCompteUtiliseSurBIC(intDodCode, strNewBIC), "'", "''")) & " WHERE DOD_CODE = " & TurboDLL.General.TransformeCStr(intDodCode, False, True), ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)
                    ' Loops over every row of the table that listMandat belongs to, not just
                    ' listMandat itself. One HISTO_MANDAT entry is added per mandate row, under
                    ' the current profile name.
                    For Each rowMandat As DataRow In listMandat.Table.Rows
                        BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", rowMandat("ID_MANDAT"), Replace(TurboDLL.General.gstrNomUtilisateurProfilEnCours, "'", "''"), Replace("Ancien Compte : " & strOldIban & "|" & strOldBIC & ":: Nouveau Compte : " & strNewIBAN & "|" & strNewBIC & " - Amendement IBAN", "'", "''")), ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)
                    Next
                    Return 1
                Else
                    ' The new IBAN is already known and neither condition held, so MANDAT is left
                    ' unchanged. Only a "Pas de modification" history line is written for each
                    ' mandate row.
                    For Each rowMandat As DataRow In listMandat.Table.Rows
                        BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", rowMandat("ID_MANDAT"), Replace(TurboDLL.General.gstrNomUtilisateurProfilEnCours, "'", "''"), Replace("Ancien Compte : " & strOldIban & "|" & strOldBIC & ":: Nouveau Compte : " & strNewIBAN & "|" & strNewBIC & " - Pas de modification", "'", "''")), ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)
                    Next
                    Return 1
                End If
            Else
                ' The new IBAN is not in the history. The test is true when the cut BICs match or
                ' when any account was already used on the new BIC. In that case only the old IBAN
                ' is kept, and the BIC is treated as unchanged.
                If TurboDLL.General.CutString(strOldBIC, 8) = TurboDLL.General.CutString(strNewBIC, 8) OrElse DernierCompteUtiliseSurBIC(intDodCode, strNewBIC) <> "" Then
                    BaseDeDonnees.ExecuterRequete(String.Format("UPDATE MANDAT SET OLD_UPDATE_DEST_IBAN = Yes, OLD_DEST_IBAN = '{0}'", Replace(strOldIban, "'", "''")) & " WHERE DOD_CODE = " & TurboDLL.General.TransformeCStr(intDodCode, False, True), ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)
                    For Each rowMandat As DataRow In listMandat.Table.Rows
                        BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", rowMandat("ID_MANDAT"), Replace(TurboDLL.General.gstrNomUtilisateurProfilEnCours, "'", "''"), Replace("Ancien Compte : " & strOldIban & "|" & strOldBIC & ":: Nouveau Compte : " & strNewIBAN & "|" & strNewBIC & " - Amendement IBAN", "'", "''")), ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)
                    Next
                    Return 1
                Else
                    ' No match on the BIC and no account used on it yet. Both the old IBAN and the
                    ' old BIC are stored, and the history text says the mandate moves to first use
                    ' (FRST).
                    BaseDeDonnees.ExecuterRequete(String.Format("UPDATE MANDAT SET OLD_UPDATE_DEST_IBAN = Yes, OLD_DEST_IBAN = '{0}'", Replace(strOldIban, "'", "''")) & String.Format(",OLD_UPDATE_DEST_BIC = Yes, OLD_DEST_BIC = '{0}'", Replace(strOldBIC, "'", "''")) & " WHERE DOD_CODE = " & TurboDLL.General.TransformeCStr(intDodCode, False, True), ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)
                    For Each rowMandat As DataRow In listMandat.Table.Rows
                        BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", rowMandat("ID_MANDAT"), Replace(TurboDLL.General.gstrNomUtilisateurProfilEnCours, "'", "''"), Replace("Ancien Compte : " & strOldIban & "|" & strOldBIC & ":: Nouveau Compte : " & strNewIBAN & "|" & strNewBIC & ". Passage à l'état -Première utilisation du mandat (FRST)-", "'", "''")), ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)
                    Next
                    Return 1
                End If
            End If
        Catch ex As Exception
            Return 0
        End Try


    End Function
#End Region

#Region "Partie VMO"

#Region "Fonctions de création des détails"
    ''' <summary>
    ''' Procédure de création de l'ensemble des éléments de l'
    ''' entete d'une remise pour le virement
    ''' </summary>
    ''' <param name="remiseCourante">une Remise contenant les paramètres 
    ''' de l'entete de la remise virement</param>
    ''' <returns>TRUE si ok, FALSE sinon</returns>
    Private Function VirementsCreerEnteteRemise(ByVal remiseCourante As Remise, Optional ByVal strCodeOpe As String = "02") As Boolean
        ' Builds the CFONB 160 header record "03". The field widths add up to 160 characters:
        ' 2+2+8+6+1+6+5+24+7+17+2+1+5+5+11+16+31+5+6. This total holds only when strCodeOpe is two
        ' characters long.
        Dim Ligne03 As [String] = ""
        Try
            Ligne03 += "03"             'BE1 Type d'article
            Ligne03 += strCodeOpe       'BE2 Code OpÃ©ration
            Ligne03 += TurboDLL.General.ComblerString("", False, " ", 8)    'BE4 RÃ©servÃ©
            Ligne03 += TurboDLL.General.ComblerString(remiseCourante.Emetteur.Identification, False, " ", 6)    'BE5 Emetteur
            Ligne03 += TurboDLL.General.ComblerString("", False, " ", 1)        'BE6 Blanc
            Ligne03 += TurboDLL.General.ComblerString("", False, " ", 6)    'BE7 RÃ©servÃ©
            ' The five-character date is the day and month as "ddMM" followed by only the last
            ' digit of the year.
            Ligne03 += TurboDLL.General.ComblerString(Format(remiseCourante.DateExecution, "ddMM") & Right(remiseCourante.DateExecution.Year, 1), False, " ", 5) 'BE8 Date
            Ligne03 += TurboDLL.General.ComblerString(remiseCourante.Emetteur.Nom, False, " ", 24)    'BE9 Nom de l'emetteur
            Ligne03 += TurboDLL.General.ComblerString(remiseCourante.Reference, False, " ", 7)   'BE10 ID remise
            Ligne03 += TurboDLL.General.ComblerString("", False, " ", 17)   'BE11 Blanc
            Ligne03 += TurboDLL.General.ComblerString("", False, " ", 2)   'BE12 Blanc
            Ligne03 += "E"   'BE13 Type d'enregistrement
            Ligne03 += TurboDLL.General.ComblerString("", False, " ", 5)   'BE14 RÃ©servÃ©
            Ligne03 += TurboDLL.General.ComblerString(TurboDLL.General.GetCodeGuichetFromRIB(remiseCourante.DomiciliationBancaireEmetteur.BBAN), False, " ", 5)    'AB11 Code guichet Ã©metteur
            ' The account number is padded on the left with zeros to 11 characters. Every other
            ' field in this record is padded with spaces.
            Ligne03 += TurboDLL.General.ComblerString(TurboDLL.General.GetNumeroDeCompteFromRIB(remiseCourante.DomiciliationBancaireEmetteur.BBAN), True, "0", 11)    'AB12 Compte
            Ligne03 += TurboDLL.General.ComblerString("", False, " ", 16)   'BE15 RÃ©servÃ©
            Ligne03 += TurboDLL.General.ComblerString("", False, " ", 31)   'BE16 Blanc
            Ligne03 += TurboDLL.General.ComblerString(TurboDLL.General.GetCodeBanqueFromRIB(remiseCourante.DomiciliationBancaireEmetteur.BBAN), False, " ", 5)  'BE17 Code banque
            Ligne03 += TurboDLL.General.ComblerString("", False, " ", 6)   'BE18 RÃ©servÃ©
        Catch ex As Exception
            AddEntreeRapportPivot("Problèmes lors de la création des entêtes de virements : " & If(General.gblnDebug, ex.ToString, ex.Message))
            Return False
        End Try
        ' The line is added to the shared buffer only after every field is built. If an exception
        ' occurs, nothing from this header is buffered.
        If Ligne03 <> "" Then _strLignesFichierTemporaire.Add(Ligne03)
        Return True
    End Function

    ''' <summary>
    ''' Procédure de création d'une remise pour le virements
    ''' </summary>
    ''' <param name="remiseCourante">une Remise contenant les paramètres 
    ''' de la remise virement</param>
    ''' <returns>TRUE si ok, FALSE sinon</returns>
    Private Function VirementsCreerDetailRemise(ByVal remiseCourante As Remise, Optional ByVal strCodeOpe As String = "02") As Boolean
        ' Builds one "06" detail record per transaction. Lines are added to the shared buffer as
        ' they are built, so an exception on a later transaction leaves the earlier lines
        ' buffered. The caller clears them after the False return.
        Dim Ligne06 As [String] = ""

        Try
            For Each transaction As TransactionInformation In remiseCourante.ListOfTransaction
                ' Resets the line for each transaction. In VB, concatenating "06" onto Nothing
                ' gives "06".
                Ligne06 = Nothing
                Ligne06 += "06"             'CE1 Type d'article
                Ligne06 += strCodeOpe       'CE2 Code OpÃ©ration
                Ligne06 += TurboDLL.General.ComblerString("", False, " ", 8)    'CE4 RÃ©servÃ©
                Ligne06 += TurboDLL.General.ComblerString(remiseCourante.Emetteur.Identification, False, " ", 6)    'CE5 Emetteur
                Ligne06 += TurboDLL.General.ComblerString(transaction.Reference, False, " ", 12)   'CE6 Reference libre de l'opÃ©ration notifiÃ©e
                Ligne06 += TurboDLL.General.ComblerString(transaction.Destinataire.Nom, False, " ", 24)      'CE7 Nom du compte du bÃ©nÃ©ficiaire
                Ligne06 += TurboDLL.General.ComblerString(transaction.DomiciliationBancaireDestinataire.NomAgence, False, " ", 24)     'CE8 Domiciliation bancaire
                Ligne06 += TurboDLL.General.ComblerString("", False, " ", 8)   'CE9 RÃ©servÃ©
                ' The sort code is appended without padding, as is the bank code below. The fixed
                ' fields total 150 characters, so the record is 160 only when both codes are five
                ' characters long.
                Ligne06 += TurboDLL.General.GetCodeGuichetFromRIB(transaction.DomiciliationBancaireDestinataire.BBAN)    'CE10 Code guichet
                Ligne06 += TurboDLL.General.ComblerString(TurboDLL.General.GetNumeroDeCompteFromRIB(transaction.DomiciliationBancaireDestinataire.BBAN), True, "0", 11)    'CE11 Compte
                ' The amount goes through General.FormaterMontantRemise with 2 and is then
                ' zero-padded on the left to 16 characters.
                Ligne06 += TurboDLL.General.ComblerString(General.FormaterMontantRemise(Convert.ToDouble(transaction.Montant), 2), True, "0", 16) 'CE12 Montant
                Ligne06 += TurboDLL.General.ComblerString(transaction.Libelle, False, " ", 31)   'CE13 Libellé du bénéficiaire
                Ligne06 += TurboDLL.General.GetCodeBanqueFromRIB(transaction.DomiciliationBancaireDestinataire.BBAN) 'CE17 Code banque
                Ligne06 += TurboDLL.General.ComblerString("", False, " ", 6)   'CE18 RÃ©servÃ©
                'Calcul du montant total de la remise
                _dblTotalRemise += Convert.ToDouble(transaction.Montant)
                If Ligne06 <> "" Then _strLignesFichierTemporaire.Add(Ligne06)
            Next
        Catch ex As Exception
            AddEntreeRapportPivot("Problèmes lors de la création des détails de la remise du virement : " & If(General.gblnDebug, ex.ToString, ex.Message))
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Procédure de création du total de remise pour le virement
    ''' </summary>
    ''' <param name="remiseCourante">une Remise contenant les paramètres 
    ''' de la remise virement</param>
    ''' <returns>TRUE si ok, FALSE sinon</returns>
    Private Function VirementsCreerTotalRemise(ByVal remiseCourante As Remise, Optional ByVal strCodeOpe As String = "02") As Boolean
        ' Builds the "08" total record. Apart from the type, the operation code, the issuer and
        ' the amount, every field is blank. The widths add up to 160:
        ' 2+2+8+6+12+24+24+8+5+11+16+31+5+6.
        Dim Ligne08 As [String] = ""

        Try
            Ligne08 += "08"             'EE1 Type d'article
            Ligne08 += strCodeOpe       'EE2 Code OpÃ©ration
            Ligne08 += TurboDLL.General.ComblerString("", False, " ", 8)    'EE4 RÃ©servÃ©
            Ligne08 += TurboDLL.General.ComblerString(remiseCourante.Emetteur.Identification, False, " ", 6)   'EE5 Emetteur
            Ligne08 += TurboDLL.General.ComblerString("", False, " ", 12)   'EE6 RÃ©servÃ©
            Ligne08 += TurboDLL.General.ComblerString("", False, " ", 24)   'EE7 RÃ©servÃ©
            Ligne08 += TurboDLL.General.ComblerString("", False, " ", 24)   'EE8 RÃ©servÃ©
            Ligne08 += TurboDLL.General.ComblerString("", False, " ", 8)   'EE9 RÃ©servÃ©
            Ligne08 += TurboDLL.General.ComblerString("", False, " ", 5)   'EE10 RÃ©servÃ©
            Ligne08 += TurboDLL.General.ComblerString("", False, " ", 11)   'EE11 RÃ©servÃ©
            ' Writes the sum built up by VirementsCreerDetailRemise, formatted and zero-padded to
            ' 16 characters like each detail amount. If this runs before the detail builder, or
            ' without the reset, the total is wrong.
            Ligne08 += TurboDLL.General.ComblerString(General.FormaterMontantRemise(CDbl(_dblTotalRemise.ToString), 2), True, "0", 16) 'EE12 Total
            Ligne08 += TurboDLL.General.ComblerString("", False, " ", 31)   'EE13 Libelle
            Ligne08 += TurboDLL.General.ComblerString("", False, " ", 5)   'EE14 Blanc
            Ligne08 += TurboDLL.General.ComblerString("", False, " ", 6)   'EE15 RÃ©servÃ©
        Catch ex As Exception
            AddEntreeRapportPivot("Problèmes lors de la création du total de la remise du virement : " & If(General.gblnDebug, ex.ToString, ex.Message))
            Return False
        End Try
        ' As with the header, the total line is buffered only when the whole record was built
        ' without an exception.
        If Ligne08 <> "" Then _strLignesFichierTemporaire.Add(Ligne08)
        Return True
    End Function
#End Region

#End Region

End Class

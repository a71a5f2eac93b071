' Fills rows in two DevExpress grids, gcFrame2TransmissionBoiteEnvoi and
' gvFrame2ParapheurFichiersEnAttente, from the analysis that ClassParapheurValideur makes of each
' file path. Each grid has a batch pass and a single-file pass. The batch pass rebuilds every row
' still showing "En cours d'analyse". The single-file pass rebuilds the first row whose
' CHEMIN_COMPLET equals a given path. The two transmission passes also read the current user's
' profile and drop rows whose issuing account is outside the permitted dossier/société pairs. Rows
' are edited in place in the bound data, and each grid view is refreshed only once all edits and
' removals are done.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Imports DevExpress.XtraEditors

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports Outlook = Microsoft.Office.Interop.Outlook


Imports DevExpress.XtraGrid.Views.Base
Imports System.Reflection

Imports System.IO
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.GestionDesFichiersIni

Imports Newtonsoft.Json
Imports TurboDLL.AccesModules

Partial Module DataGrid1


#Region "Declaration des variables globales"

#End Region


    ''' <summary>
    ''' Batch pass for the transmission grid: analyses every row still waiting for analysis, prunes
    ''' the rows the profile forbids, then refreshes the view and runs the search, detail and TSS
    ''' linker steps.
    ''' </summary>
    Public Sub FinalUpdateGvframe2TransmissionBoiteEnvoi()

        ' One Try covers the whole method. An exception on one file leaves that row unfilled and
        ' is logged; the other rows are still processed. Any other error is swallowed.
        Try
            ' The settings file beside the executable is opened once here, but its
            ' AfficherCheminComplet key is read again for each row that is filled.
            Dim tmpBpEuro As New GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            ' Rows refused by the profile filter are gathered here and removed only after the
            ' loop, because removing from Table.Rows while For Each enumerates it would end the
            ' enumeration with an exception.
            Dim ListeFichiersNonTraites As New List(Of DataRow)()
            Dim bRestreindreSocietesComptesUser As Boolean
            Dim ListeSocietesComptes As New List(Of SOCIETE_COMPTE)()
            bRestreindreSocietesComptesUser = False
            ' The restriction applies only when profile management decrypts to "oui" and the
            ' current profile has RESTREINDRE_SOCIETES_COMPTES set. Otherwise the list stays
            ' empty, the flag stays False, and no row is removed.
            If TurboDLL.General.DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                ' The profile is found by the name held in gstrNomUtilisateurProfilEnCours, so the
                ' filter follows whichever profile is in use at call time.
                Dim PROFILSSe As PROFILS = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours))
                bRestreindreSocietesComptesUser = PROFILSSe.RESTREINDRE_SOCIETES_COMPTES
                If bRestreindreSocietesComptesUser = True Then
                    For Each itemSocCompte As SOCIETE_COMPTE In PROFILSSe.LISTE_SOCIETES_COMPTES
                        ListeSocietesComptes.Add(itemSocCompte)
                    Next
                End If
            End If


            ' Enumerates the DataTable behind the DataView rather than the view's rows, so rows
            ' that the grid or a filter currently hides are processed as well.
            For Each row As DataRow In DirectCast(gcFrame2TransmissionBoiteEnvoi.DataSource, DataView).Table.Rows
                If TurboDLL.General.TransformeCStr(row("COMMENTAIRE"), False, True) = "En cours d'analyse" Then
                    Dim strFileName As String = TurboDLL.General.TransformeCStr(row("CHEMIN_COMPLET"), False, True)
                    Try
                    ' Every value written to the row below is read from this analyser's
                    ' Contenu_Fichier or from its flow-state properties.
                    Dim classPVFich As New TurboDLL.ParapheurValideur.ClassParapheurValideur(strFileName, Nothing)
                    If bRestreindreSocietesComptesUser = True Then
                        ' A file passes only when its dossier and its société belong to the same
                        ' permitted pair.
                        If Not ListeSocietesComptes.Exists(Function(sc) sc.DOS_CODE = classPVFich.Contenu_Fichier.Compte_Emetteur.Dos_Code AndAlso sc.SOC_CODE = classPVFich.Contenu_Fichier.Compte_Emetteur.Soc_Code) Then
                            ListeFichiersNonTraites.Add(row)
                            ' A refused row is left unfilled, keeping its placeholder comment, and
                            ' is deleted after the loop.
                            Continue For
                        End If
                    End If
                    ' CODE_PAYS and MONTANT_MAX are filled only by this batch pass; the
                    ' single-file transmission pass leaves them unchanged.
                    row("CODE_PAYS") = classPVFich.Contenu_Fichier.CodesPays
                    row("MONTANT_MAX") = classPVFich.Contenu_Fichier.MontantMax

                    ' FLUX_SIGNE is written only when the Parapheur module is in the serial number
                    ' and is active, otherwise the cell keeps its earlier value. Note the
                    ' encoding: a signed flow gives 0 and an unsigned one gives 1.
                    If AccesModule.NumeroSerie.Parapheur AndAlso ParapheurValideur.Parapheur_fct_Parapheur_Active() Then
                        If classPVFich.FluxSigne Then
                            row("FLUX_SIGNE") = 0
                        Else
                            row("FLUX_SIGNE") = 1
                        End If
                    End If

                    ' Stores the integer value of the EtatValidationFlux state, only when the TSS
                    ' module is licensed and its suite is active.
                    If AccesModule.NumeroSerie.TSS AndAlso TurboDLL.TSS.IsSuiteActive() Then
                        row("FLUX_VALIDE") = CInt(classPVFich.FluxValide)
                    End If
                    ' PIECE_JOINTE is 1 when the attachment-aware state is one of the five
                    ' WithPieceJointe members (OK, KO, signed, KO-authenticate, OK-authenticate),
                    ' and 0 for every other state.
                    If (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.OKWithPieceJointe) OrElse (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.KOWithPieceJointe) OrElse (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.SigneWithPieceJointe) OrElse (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.KOAuthenticateWithPieceJointe) OrElse (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.OKAuthentificateWithPieceJointe) Then
                        row("PIECE_JOINTE") = 1
                    Else
                        row("PIECE_JOINTE") = 0
                    End If
                    ' The string read is compared numerically with 1, so "1" shows the full path,
                    ' while the default "0" shows only the file name, for example "remise.xml"
                    ' from a path ending in "\remise.xml".
                    If CStr(tmpBpEuro.LireINI("TRANSMISSION", "AfficherCheminComplet", "0")) = 1 Then
                        row("NOM_FICHIER") = strFileName
                    Else
                        row("NOM_FICHIER") = Path.GetFileName(strFileName)
                    End If

                    ' The full path is always kept in CHEMIN_COMPLET, even when NOM_FICHIER shows
                    ' only the name. The single-file passes find their row by matching this
                    ' column.
                    row("CHEMIN_COMPLET") = strFileName

                    row("TYPE_OPERATION") = classPVFich.Contenu_Fichier.Type_Fichier_Complet

                    row("RIB") = If(classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte Is Nothing OrElse classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte.Trim.Length <= 1, classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte, If(Char.IsLetter(classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte(0)), General.GeneralFormaterIbanBban(classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte, 1, ""), General.GeneralFormaterRIB(classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte)))
                    Dim plibelle_banque As String
                    plibelle_banque = TurboDLL.General.ReplaceTiret(classPVFich.Contenu_Fichier.Compte_Emetteur.Libelle_Banque, False)
                    ' When the bank label is blank after ReplaceTiret and trimming, the BIC code
                    ' is shown in BANQUE instead.
                    If plibelle_banque.Trim = "" Then
                        plibelle_banque = classPVFich.Contenu_Fichier.Compte_Emetteur.Code_Bic
                    End If
                    row("BANQUE") = plibelle_banque
                    row("SOCIETE") = TurboDLL.General.ReplaceTiret(classPVFich.Contenu_Fichier.Compte_Emetteur.Societe_Nom, False)
                    row("DATE_ANALYSE") = classPVFich.Contenu_Fichier.Date_Analyse
                    row("MONTANT_TOTAL") = classPVFich.Contenu_Fichier.Montant_Global.Value
                    row("LIBELLE") = TurboDLL.General.ReplaceTiret(classPVFich.Contenu_Fichier.Compte_Emetteur.Libelle_Compte, False)

                    ' The file's own comment replaces the placeholder, so a later batch pass skips
                    ' this row unless that comment is itself "En cours d'analyse".
                    row("COMMENTAIRE") = classPVFich.Contenu_Fichier.Commentaire
                    ' A file with no remise gets Date.MinValue. Otherwise only the first remise's
                    ' execution date is shown, even when there are several.
                    row("DATE_REMISE") = If(classPVFich.Contenu_Fichier.RemiseCollection.Count = 0, Date.MinValue, classPVFich.Contenu_Fichier.RemiseCollection.Item(0).DateExecution)

                    Dim dr As DataRow
                    ' The sync state is looked up by the validated-file hash in SYNC_FILE_TSS of
                    ' the TSS module's database. Single quotes in the hash are doubled so that it
                    ' stays inside the SQL string literal.
                    dr = RecupererDonneesDataRow("SELECT DATE_ACTION,DATE_DERNIER_ENVOI FROM SYNC_FILE_TSS WHERE HASH_B64 = '" & Replace(classPVFich.Contenu_Fichier.Hash_Fichier_Valide, "'", "''") & "'", TurboDLL.AccesModules.ListeModule.ModuleTSS.BDD(), Nothing, True, -1, Nothing, Nothing)
                    ' Outcomes: no row gives "En cours"; a DATE_DERNIER_ENVOI value wins; with no
                    ' last send, DATE_ACTION is shown only for the Synchronize or Verified states,
                    ' and any other state gives "En cours".
                    If Not dr Is Nothing Then
                        If dr("DATE_DERNIER_ENVOI") Is DBNull.Value Then
                            If classPVFich.FluxValide = ParapheurValideur.EtatValidationFlux.Synchronize OrElse classPVFich.FluxValide = ParapheurValideur.EtatValidationFlux.Verified Then
                                ' Dates are shown as the short date, a space, then the short time,
                                ' both in the current culture.
                                row("SYNCHRO") = DirectCast(dr("DATE_ACTION"), Date).ToShortDateString & " " & DirectCast(dr("DATE_ACTION"), Date).ToShortTimeString
                            Else
                                row("SYNCHRO") = "En cours"
                            End If
                        Else
                            row("SYNCHRO") = DirectCast(dr("DATE_DERNIER_ENVOI"), Date).ToShortDateString & " " & DirectCast(dr("DATE_DERNIER_ENVOI"), Date).ToShortTimeString
                        End If
                    Else
                        row("SYNCHRO") = "En cours"
                    End If
                    Catch exLigne As Exception
                        ' Only this row is abandoned. The message starts with the path so the
                        ' failing file can be identified, and the loop moves on to the next row.
                        AddErreurSev2ToLog(strFileName & " : " & exLigne.Message)
                    End Try
                End If
            Next

            ' Deferred removal of the refused rows, now that the enumeration of Table.Rows has
            ' ended.
            For Each row As DataRow In ListeFichiersNonTraites
                DirectCast(gcFrame2TransmissionBoiteEnvoi.DataSource, DataView).Table.Rows.Remove(row)
            Next


            ' The view is refreshed once, after every edit and removal, rather than once for each
            ' row.
            gvFrame2TransmissionBoiteEnvoi.RefreshData()


            ' The search, the detail panel and the TSS linker run only after the table is filled
            ' and pruned. An exception in any of them is swallowed by the outer Catch.
            Recherche.RechercheTraitementRechercheTRANS_BOITE_ENVOI(Nothing)
            Details.DetailMAJDetail()
            TSS.LancementTSS_Linker(Nothing)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Single-file pass for the transmission grid: analyses strFileName once, then rebuilds the
    ''' first row whose CHEMIN_COMPLET matches it exactly. It applies the same profile filter as the
    ''' batch pass. Any exception ends the method silently, and the view is then not refreshed.
    ''' </summary>
    Public Sub UpdateGvframe2TransmissionBoiteEnvoi(ByVal strFileName As String)
        Try
            Dim ListeSocietesComptes As New List(Of SOCIETE_COMPTE)()
            Dim bRestreindreSocietesComptesUser As Boolean = False
            If TurboDLL.General.DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then

                Dim PROFILSSe As PROFILS = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours))
                bRestreindreSocietesComptesUser = PROFILSSe.RESTREINDRE_SOCIETES_COMPTES
                If bRestreindreSocietesComptesUser = True Then
                    For Each itemSocCompte As SOCIETE_COMPTE In PROFILSSe.LISTE_SOCIETES_COMPTES
                        ListeSocietesComptes.Add(itemSocCompte)
                    Next
                End If
            End If
            ' The file is analysed before the search for its row, so the analysis runs even when
            ' no row matches the path.
            Dim classPVFich As New TurboDLL.ParapheurValideur.ClassParapheurValideur(strFileName, Nothing)
            Dim tmp As New GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            Dim rowFichriersNonTraite As DataRow = Nothing
            ' Only the first matching row is updated; the Exit For at the end of the branch stops
            ' the search.
            For Each rowFichier As DataRow In DirectCast(gcFrame2TransmissionBoiteEnvoi.DataSource, DataView).Table.Rows
                If TurboDLL.General.TransformeCStr(rowFichier("CHEMIN_COMPLET"), False, True) = strFileName Then
                    If bRestreindreSocietesComptesUser = True Then
                        If Not ListeSocietesComptes.Exists(Function(sc) sc.DOS_CODE = classPVFich.Contenu_Fichier.Compte_Emetteur.Dos_Code AndAlso sc.SOC_CODE = classPVFich.Contenu_Fichier.Compte_Emetteur.Soc_Code) Then
                            ' A refused row is only remembered here and removed after the loop,
                            ' for the same enumeration reason as in the batch pass. It is not
                            ' filled first.
                            rowFichriersNonTraite = rowFichier
                            Exit For
                        End If
                    End If
                    ' The same licensing conditions and the same 0-for-signed encoding apply as in
                    ' the batch pass.
                    If AccesModule.NumeroSerie.Parapheur AndAlso ParapheurValideur.Parapheur_fct_Parapheur_Active() Then
                        If classPVFich.FluxSigne Then
                            rowFichier("FLUX_SIGNE") = 0
                        Else
                            rowFichier("FLUX_SIGNE") = 1
                        End If
                    End If

                    If AccesModule.NumeroSerie.TSS AndAlso TurboDLL.TSS.IsSuiteActive() Then
                        rowFichier("FLUX_VALIDE") = CInt(classPVFich.FluxValide)
                    End If
                    If (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.OKWithPieceJointe) OrElse (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.KOWithPieceJointe) OrElse (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.SigneWithPieceJointe) OrElse (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.KOAuthenticateWithPieceJointe) OrElse (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.OKAuthentificateWithPieceJointe) Then
                        rowFichier("PIECE_JOINTE") = 1
                    Else
                        rowFichier("PIECE_JOINTE") = 0
                    End If
                    If CStr(tmp.LireINI("TRANSMISSION", "AfficherCheminComplet", "0")) = 1 Then
                        rowFichier("NOM_FICHIER") = strFileName
                    Else
                        rowFichier("NOM_FICHIER") = Path.GetFileName(strFileName)
                    End If
                    rowFichier("CHEMIN_COMPLET") = strFileName
                    ' Unlike the batch pass, this pass does not rewrite CODE_PAYS or MONTANT_MAX,
                    ' so those columns keep their earlier values.
                    rowFichier("TYPE_OPERATION") = classPVFich.Contenu_Fichier.Type_Fichier_Complet
                    ' The same account formatting rule as the batch pass: a leading letter selects
                    ' IBAN/BBAN formatting, and any other leading character selects RIB
                    ' formatting.
                    rowFichier("RIB") = If(classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte Is Nothing OrElse classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte.Trim.Length <= 1, classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte, If(Char.IsLetter(classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte(0)), General.GeneralFormaterIbanBban(classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte, 1, ""), General.GeneralFormaterRIB(classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte)))
                    Dim plibelle_banque As String
                    Dim tmpReplaceTiret As String
                    tmpReplaceTiret = TurboDLL.General.ReplaceTiret(classPVFich.Contenu_Fichier.Compte_Emetteur.Libelle_Banque, False)

                    plibelle_banque = tmpReplaceTiret

                    If plibelle_banque.Trim = "" Then
                        plibelle_banque = classPVFich.Contenu_Fichier.Compte_Emetteur.Code_Bic
                    End If

                    rowFichier("BANQUE") = plibelle_banque
                    rowFichier("SOCIETE") = TurboDLL.General.ReplaceTiret(classPVFich.Contenu_Fichier.Compte_Emetteur.Societe_Nom, False)
                    rowFichier("DATE_ANALYSE") = classPVFich.Contenu_Fichier.Date_Analyse
                    rowFichier("DATE_REMISE") = If(classPVFich.Contenu_Fichier.RemiseCollection.Count = 0, Date.MinValue, classPVFich.Contenu_Fichier.RemiseCollection.Item(0).DateExecution)
                    rowFichier("MONTANT_TOTAL") = classPVFich.Contenu_Fichier.Montant_Global.Value
                    rowFichier("LIBELLE") = TurboDLL.General.ReplaceTiret(classPVFich.Contenu_Fichier.Compte_Emetteur.Libelle_Compte, False)
                    rowFichier("COMMENTAIRE") = classPVFich.Contenu_Fichier.Commentaire


                    Dim dr As DataRow
                    ' The same hash lookup and the same four SYNCHRO outcomes as the batch pass.
                    dr = RecupererDonneesDataRow("SELECT DATE_ACTION, DATE_DERNIER_ENVOI FROM SYNC_FILE_TSS WHERE HASH_B64 = '" & Replace(classPVFich.Contenu_Fichier.Hash_Fichier_Valide, "'", "''") & "'", TurboDLL.AccesModules.ListeModule.ModuleTSS.BDD(), Nothing, True, -1, Nothing, Nothing)
                    If Not dr Is Nothing Then
                        If dr("DATE_DERNIER_ENVOI") Is DBNull.Value Then
                            If classPVFich.FluxValide = ParapheurValideur.EtatValidationFlux.Synchronize OrElse classPVFich.FluxValide = ParapheurValideur.EtatValidationFlux.Verified Then
                                rowFichier("SYNCHRO") = DirectCast(dr("DATE_ACTION"), Date).ToShortDateString & " " & DirectCast(dr("DATE_ACTION"), Date).ToShortTimeString
                            Else
                                rowFichier("SYNCHRO") = "En cours"
                            End If
                        Else
                            rowFichier("SYNCHRO") = DirectCast(dr("DATE_DERNIER_ENVOI"), Date).ToShortDateString & " " & DirectCast(dr("DATE_DERNIER_ENVOI"), Date).ToShortTimeString
                        End If
                    Else
                        rowFichier("SYNCHRO") = "En cours"
                    End If

                    Exit For
                End If
            Next

            ' At most one row is removed, because the loop exits as soon as the refused row is
            ' found.
            If Not rowFichriersNonTraite Is Nothing Then
                DirectCast(gcFrame2TransmissionBoiteEnvoi.DataSource, DataView).Table.Rows.Remove(rowFichriersNonTraite)
            End If
            gvFrame2TransmissionBoiteEnvoi.RefreshData()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Batch pass for the pending-files grid. It has no profile filter and no Try, so an exception
    ''' from the analysis or from any row stops the pass and reaches the caller, and rows already
    ''' filled keep their new values.
    ''' </summary>
    Public Sub FinalUpdateGvFrame2ParapheurFichiersEnAttente()
        Dim tmpBpEuro As New GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))

        ' Walks the view's row handles from 0 to RowCount - 1 instead of the table, so it covers
        ' only the rows the view currently exposes. The status test uses the cell's display text.
        For i As Integer = 0 To gvFrame2ParapheurFichiersEnAttente.RowCount - 1
            If gvFrame2ParapheurFichiersEnAttente.GetRowCellDisplayText(i, "COMMENTAIRE") = "En cours d'analyse" Then
                Dim row As DataRow = gvFrame2ParapheurFichiersEnAttente.GetDataRow(i)

                ' ID_LIGNE records the row's position in the view during this pass; for example,
                ' the third row handled gets 2.
                row("ID_LIGNE") = i
                Dim strFileName As String = TurboDLL.General.TransformeCStr(row("CHEMIN_COMPLET"), False, True)
                Dim classPVFich As New TurboDLL.ParapheurValideur.ClassParapheurValideur(strFileName, Nothing)
                row("CODE_PAYS") = classPVFich.Contenu_Fichier.CodesPays
                row("MONTANT_MAX") = classPVFich.Contenu_Fichier.MontantMax
                ' DEVISE is filled only by this batch pass; the single-file pass leaves it
                ' unchanged.
                row("DEVISE") = classPVFich.Contenu_Fichier.Devise_Fichier

                ' FLUX_VALIDE is filled under the same TSS condition as in the transmission grid.
                ' This grid has no FLUX_SIGNE step.
                If AccesModule.NumeroSerie.TSS AndAlso TurboDLL.TSS.IsSuiteActive() Then
                    row("FLUX_VALIDE") = CInt(classPVFich.FluxValide)
                End If
                If (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.OKWithPieceJointe) OrElse (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.KOWithPieceJointe) OrElse (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.SigneWithPieceJointe) OrElse (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.KOAuthenticateWithPieceJointe) OrElse (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.OKAuthentificateWithPieceJointe) Then
                    row("PIECE_JOINTE") = 1
                Else
                    row("PIECE_JOINTE") = 0
                End If
                If CStr(tmpBpEuro.LireINI("TRANSMISSION", "AfficherCheminComplet", "0")) = 1 Then
                    row("NOM_FICHIER") = strFileName
                Else
                    row("NOM_FICHIER") = Path.GetFileName(strFileName)
                End If
                row("CHEMIN_COMPLET") = strFileName
                row("TYPE_OPERATION") = classPVFich.Contenu_Fichier.Type_Fichier_Complet
                row("RIB") = If(classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte Is Nothing OrElse classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte.Trim.Length <= 1, classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte, If(Char.IsLetter(classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte(0)), General.GeneralFormaterIbanBban(classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte, 1, ""), General.GeneralFormaterRIB(classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte)))
                Dim tmpReplaceTiret As String
                Dim plibelle_banque As String
                tmpReplaceTiret = TurboDLL.General.ReplaceTiret(classPVFich.Contenu_Fichier.Compte_Emetteur.Libelle_Banque, False)
                plibelle_banque = tmpReplaceTiret
                If plibelle_banque.Trim = "" Then
                    plibelle_banque = classPVFich.Contenu_Fichier.Compte_Emetteur.Code_Bic
                End If
                row("BANQUE") = plibelle_banque
                row("SOCIETE") = TurboDLL.General.ReplaceTiret(classPVFich.Contenu_Fichier.Compte_Emetteur.Societe_Nom, False)
                row("DATE_ANALYSE") = classPVFich.Contenu_Fichier.Date_Analyse
                row("MONTANT_TOTAL") = classPVFich.Contenu_Fichier.Montant_Global.Value
                row("LIBELLE") = TurboDLL.General.ReplaceTiret(classPVFich.Contenu_Fichier.Compte_Emetteur.Libelle_Compte, False)
                ' The signatory names are joined with ", ", so two signatories appear as "first,
                ' second".
                row("SIGNATURES_EFFECTUEES") = TurboDLL.General.ListOfStringToListWithComma(classPVFich.Signataires, ", ", "", False)
                row("COMMENTAIRE") = classPVFich.Contenu_Fichier.Commentaire
                row("DATE_REMISE") = If(classPVFich.Contenu_Fichier.RemiseCollection.Count = 0, Date.MinValue, classPVFich.Contenu_Fichier.RemiseCollection.Item(0).DateExecution)
            End If
        Next


        ' The view is refreshed once, after all matching rows are filled.
        gvFrame2ParapheurFichiersEnAttente.RefreshData()


        ' The TSS linker runs before the search panel update here, the reverse of the transmission
        ' batch pass, which updates the search first.
        TSS.LancementTSS_Linker(Nothing)
        Recherche.RechercheMAJPanelRecherchePARAPH_FICHIERS_EN_ATTENTE()
    End Sub

    ''' <summary>
    ''' Single-file pass for the pending-files grid: the file is analysed before its row is searched
    ''' for, and only the first row whose CHEMIN_COMPLET matches is rebuilt. There is no Try, so any
    ''' exception reaches the caller.
    ''' </summary>
    Public Sub UpdateGvFrame2ParapheurFichiersEnAttente(ByVal strFileName As String)
        Dim classPVFich As New TurboDLL.ParapheurValideur.ClassParapheurValideur(strFileName, Nothing)
        Dim tmpBpEuro As New GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))

        For i As Integer = 0 To gvFrame2ParapheurFichiersEnAttente.RowCount - 1
            ' The match uses the cell's underlying value rather than its display text, so grid
            ' formatting cannot change the comparison.
            If TurboDLL.General.TransformeCStr(gvFrame2ParapheurFichiersEnAttente.GetRowCellValue(i, "CHEMIN_COMPLET"), False, True) = strFileName Then
                Dim row As DataRow = gvFrame2ParapheurFichiersEnAttente.GetDataRow(i)

                ' ID_LIGNE is updated to the row's current position, because sorting or filtering
                ' may have moved the row since the batch pass.
                row("ID_LIGNE") = i
                ' CODE_PAYS, MONTANT_MAX and DEVISE are not rewritten here; only the batch pass
                ' sets them.
                If AccesModule.NumeroSerie.TSS AndAlso TurboDLL.TSS.IsSuiteActive() Then
                    row("FLUX_VALIDE") = CInt(classPVFich.FluxValide)
                End If
                If (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.OKWithPieceJointe) OrElse (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.KOWithPieceJointe) OrElse (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.SigneWithPieceJointe) OrElse (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.KOAuthenticateWithPieceJointe) OrElse (classPVFich.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.OKAuthentificateWithPieceJointe) Then
                    row("PIECE_JOINTE") = 1
                Else
                    row("PIECE_JOINTE") = 0
                End If
                If CStr(tmpBpEuro.LireINI("TRANSMISSION", "AfficherCheminComplet", "0")) = 1 Then
                    row("NOM_FICHIER") = strFileName
                Else
                    row("NOM_FICHIER") = Path.GetFileName(strFileName)
                End If
                row("CHEMIN_COMPLET") = strFileName
                row("TYPE_OPERATION") = classPVFich.Contenu_Fichier.Type_Fichier_Complet
                row("RIB") = If(classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte Is Nothing OrElse classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte.Trim.Length <= 1, classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte, If(Char.IsLetter(classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte(0)), General.GeneralFormaterIbanBban(classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte, 1, ""), General.GeneralFormaterRIB(classPVFich.Contenu_Fichier.Compte_Emetteur.Numero_Compte)))
                Dim plibelle_banque As String
                Dim tmpReplaceTiret As String
                tmpReplaceTiret = TurboDLL.General.ReplaceTiret(classPVFich.Contenu_Fichier.Compte_Emetteur.Libelle_Banque, False)
                plibelle_banque = tmpReplaceTiret

                If plibelle_banque.Trim = "" Then
                    plibelle_banque = classPVFich.Contenu_Fichier.Compte_Emetteur.Code_Bic
                End If

                row("BANQUE") = plibelle_banque
                row("SOCIETE") = TurboDLL.General.ReplaceTiret(classPVFich.Contenu_Fichier.Compte_Emetteur.Societe_Nom, False)
                row("DATE_ANALYSE") = classPVFich.Contenu_Fichier.Date_Analyse
                row("MONTANT_TOTAL") = classPVFich.Contenu_Fichier.Montant_Global.Value
                row("LIBELLE") = TurboDLL.General.ReplaceTiret(classPVFich.Contenu_Fichier.Compte_Emetteur.Libelle_Compte, False)
                row("SIGNATURES_EFFECTUEES") = TurboDLL.General.ListOfStringToListWithComma(classPVFich.Signataires, ", ", "", False)
                row("COMMENTAIRE") = classPVFich.Contenu_Fichier.Commentaire
                row("DATE_REMISE") = If(classPVFich.Contenu_Fichier.RemiseCollection.Count = 0, Date.MinValue, classPVFich.Contenu_Fichier.RemiseCollection.Item(0).DateExecution)
                Exit For
            End If
        Next

        ' The view is refreshed even when no row matched. Unlike the batch pass, this pass runs
        ' neither the search update nor the TSS linker.
        gvFrame2ParapheurFichiersEnAttente.RefreshData()

    End Sub

End Module

' Prepares SEPA direct debit remittance files. One function checks the selected debit lines
' against the MANDAT table of the CORE or B2B database. The other picks the remittance file,
' settles a clash with an existing file through FormConflitCreationRemise, and hands the building
' work to SDDCreerRemise. It then validates the written XML against the pain.008.001.02 schema.
' The mandate check stops at the first bad line with an alert. The remittance file name and
' folder, the toolbar's created-file path and the BIC/IBAN coherence flag are module-level state
' shared with the rest of the program.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.AccesModules.ListeModule

Partial Module DebitDirect

    ''' <summary>
    ''' Teste la cohérence du mandat sélectionné avec le mandat associé dans la table MANDAT
    ''' </summary>
    ''' <remarks>Cette fonction vérifie que les informations contenues dans la DataTable sont cohérentes avec les informations contenues dans la table MANDAT.
    ''' Elle vérifie successivement que : 
    ''' -Le mandat existe
    ''' -Le mandat n'est pas terminé
    ''' -L'ICS utilisé correspond à celui contenu dans MANDAT
    ''' </remarks>
    Public Function SDDTestAvantRemiseMandats(ByRef objTableSDD As DataTable, ByRef strICSUtilisePP As [String], ByVal blnIsB2B As Boolean) As Boolean

        Dim strSQL As String
        Dim dtbMandat As DataTable
        Dim drwMandat() As DataRow

        ' Loads every mandate once, from the B2B or CORE database according to blnIsB2B, and then
        ' filters it in memory for each line instead of querying once per line.
        strSQL = "Select * FROM MANDAT;"
        dtbMandat = RecupererDonneesBase(strSQL, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)
        drwMandat = Nothing

        ' Each line is checked in order, and the first failure shows its alert and ends the
        ' function with False; an empty table passes and returns True.
        For Each drw As DataRow In objTableSDD.Rows

            ''Vérifie que le mandat existe
            If IsNothing(drw("DD_MANDAT_REF").ToString()) Then
                AlerteAfficherMessage(88200, "", "", "")
                Return False
            End If
            ' Single quotes in the reference are doubled so the DataTable filter expression stays
            ' a valid string literal; only the first matching row is used below.
            drwMandat = dtbMandat.Select("MANDAT_REF='" & drw("DD_MANDAT_REF").ToString().Replace("'", "''") & "'")
            If drwMandat.Length = 0 Then
                AlerteAfficherMessage(88200, "", "", "")

                Return False
            End If

            ''Vérifie que le mandat n'est pas terminé
            If CBool(drwMandat(0)("MANDAT_TERMINE")) = True Then
                AlerteAfficherMessage(88201, "", "", "")
                Return False
            End If

            ''Vérifie que l'ICS de la DataTable correspond à celui de l'association Mandat/Compte
            If Not IsNothing(strICSUtilisePP) AndAlso Not String.IsNullOrEmpty(drwMandat(0)("MANDAT_ICS").ToString().Trim()) _
                    AndAlso (drwMandat(0)("MANDAT_ICS").ToString.Trim <> strICSUtilisePP.Trim()) Then
                ' Reached when an ICS is already known and the mandate carries a different
                ' non-blank one, compared after trimming; a blank mandate ICS never fails here.
                AlerteAfficherMessage(8429, "", "", "")
                Return False
            End If

            ''Pré-remplissage de l'ICS si non renseigné 
            If Not String.IsNullOrEmpty(drwMandat(0)("MANDAT_ICS").ToString().Trim()) Then
                ' Because strICSUtilisePP is ByRef, the first mandate with an ICS fixes it for the
                ' remaining lines and for the caller: with no ICS given and mandates carrying "A"
                ' then "B", line one sets "A" and line two fails with 8429.
                strICSUtilisePP = drwMandat(0)("MANDAT_ICS").ToString.Trim()
            End If


        Next

        ' True only after every line has passed all three checks.
        Return True

    End Function


    ''' <summary>
    ''' Fonction gérant l'ajout de lignes dans un fichier XML déjà existant
    ''' </summary>
    ''' <param name="TableATraiter">Table contenant les informations à ajouter au fichier</param>
    ''' <param name="objDonneesSociete">Contient les informations générales(IBAN, BIC, ICS)</param>
    ''' <remarks>Cette fonction permet de récupérer un fichier existant et d'ajouter des données. La fonction de création de remise est donc appelée, en lui transmettant le fichier déserialisé.</remarks>
    Public Function SDDGestionRemise(ByVal TableATraiter As DataTable, ByVal objDonneesSociete As DataRow, ByVal blnIsB2b As Boolean, _
                                Optional ByVal strReferenceRemise As String = Nothing, Optional ByVal blnAddPieceJointe As Boolean = False, Optional ByVal strPathPieceJointe As String = Nothing, _
                                Optional ByVal strCommentairePieceJointe As String = Nothing, _
                                Optional ByRef blnAnnulation As Boolean = False) As Boolean
        ' Reset before the remittance is built; it is read at the end to decide on the BIC/IBAN
        ' coherence prompt, so a value left from an earlier call cannot trigger it.
        blnNeedControleCoherenceBicIban = False
        Dim blnIs02 As Boolean
        Dim blnRetour As Boolean
        Dim tabDonnees As New DataTable
        blnRetour = False

        Dim strTypeCORESEPADebitDirect As String
        ' Default type from the flag; when the table has rows it is replaced by the first line's
        ' DD_DEST_TYPE_JURIDIQUE, and that value is what SDDCreerRemise receives.
        strTypeCORESEPADebitDirect = If(blnIsB2b, "B2B", "CORE")

        blnIs02 = False

        ' The Integer length converts to Boolean, so a zero-length ItemArray skips all file work
        ' and the function returns False.
        If objDonneesSociete.ItemArray.Length Then
            If Not IsNothing(TableATraiter) AndAlso TableATraiter.Rows.Count > 0 Then
                strTypeCORESEPADebitDirect = TableATraiter.Rows(0).Item("DD_DEST_TYPE_JURIDIQUE").ToString

                ' Only CORE, B2C and B2B set the file name; any other type leaves
                ' gstrNomFichierRemise as it was before the call.
                Select Case strTypeCORESEPADebitDirect
                    Case "CORE", "B2C"
                        gstrNomFichierRemise = objDonneesSociete("DOS_NOMFIC").ToString & ".B2C.SDD"
                    Case "B2B"
                        gstrNomFichierRemise = objDonneesSociete("DOS_NOMFIC").ToString & ".B2B.SDD"
                End Select
            End If

            ' The handle and the toolbar's created-file path are set before the existence test, so
            ' they point at the default name even when the clash is later settled with a rename.
            Dim ffFichierRemise As New TurboDLL.GestionDesFichiers.GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
            Toolbar1.gstrCheminFichierRemiseCreee = ffFichierRemise.RecupererCheminFichierRemise

            ''SI LE FICHIER EXISTE DEJA ET PAS VIDE
            If ffFichierRemise.TestFichierExist Then

                Dim strChoixRemise As String = Nothing
                Using frmConflit As New FormConflitCreationRemise(General.gstrNomFichierRemise, True)

                    ' In automatic mode the form is not shown and its ChoixRemise is read as it
                    ' stands.
                    If Not frmConflit.IsAuto Then
                        frmConflit.ShowDialog()
                    End If

                    strChoixRemise = frmConflit.ChoixRemise
                    If strChoixRemise = "CREATE" Then
                        General.gstrNomFichierRemise = frmConflit.NouveauNomFichier
                    End If

                End Using

                ' No choice means the user cancelled; blnAnnulation tells the caller that this
                ' False is a cancellation rather than a failure.
                If strChoixRemise Is Nothing Then

                    blnAnnulation = True
                    Return False

                End If


                'gestion des choix de remise :
                Dim listFichier As New List(Of String)

                Select Case strChoixRemise
                    Case "ADD"
                        ' ADD reads the existing XML so SDDCreerRemise can append the new lines to
                        ' that document.
                        Dim Doc As SDD.Document = DeserialiserXMLDebitDirect(ffFichierRemise, gstrCheminRemises & "\" & gstrNomFichierRemise, Nothing)

                        If Doc Is Nothing Then

                            Dim DialogResult As MsgBoxResult
                            DialogResult = AlerteAfficherMessage(6930, ffFichierRemise.RecupererCheminFichierRemise, "", "")

                            ' If the existing file cannot be read and the user agrees, it is
                            ' deleted, recreated empty and filled with a new remittance; refusing
                            ' returns False without marking a cancellation.
                            If DialogResult = MsgBoxResult.Yes Then
                                ffFichierRemise.SupprimeFichier()
                                ffFichierRemise.CreerFichier()

                                blnRetour = SDDCreerRemise(ffFichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, blnIsB2b, Nothing, strTypeCORESEPADebitDirect, blnIs02, Nothing)
                                If blnRetour Then
                                    'ajouter la pièce jointe
                                    If blnAddPieceJointe Then
                                        AjoutPieceJointe(ffFichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                                    End If
                                End If
                            Else
                                Return False
                            End If

                        Else

                            blnRetour = SDDCreerRemise(ffFichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, blnIsB2b, Doc, strTypeCORESEPADebitDirect, blnIs02, Nothing)
                            If blnRetour Then
                                'ajouter la pièce jointe
                                If blnAddPieceJointe Then
                                    AjoutPieceJointe(ffFichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                                End If
                            End If

                        End If

                    Case "DELETE"
                        ' DELETE builds a new remittance on the existing file handle, passing no
                        ' prior document.
                        blnRetour = SDDCreerRemise(ffFichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, blnIsB2b, Nothing, strTypeCORESEPADebitDirect, blnIs02, Nothing)
                        If blnRetour Then
                            'ajouter la pièce jointe
                            If blnAddPieceJointe Then
                                AjoutPieceJointe(ffFichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                            End If
                        End If

                    Case Else
                        ' Covers CREATE and any other choice: the handle and toolbar path are
                        ' rebuilt from gstrNomFichierRemise as it stands now, so CREATE writes to
                        ' the name given on the form.
                        ffFichierRemise = New GestionDesFichiers.GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
                        Toolbar1.gstrCheminFichierRemiseCreee = ffFichierRemise.RecupererCheminFichierRemise
                        ffFichierRemise.CreerFichier()
                        blnRetour = SDDCreerRemise(ffFichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, blnIsB2b, Nothing, strTypeCORESEPADebitDirect, blnIs02, Nothing)
                        If blnRetour Then
                            'ajouter la pièce jointe
                            If blnAddPieceJointe Then
                                AjoutPieceJointe(ffFichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                            End If
                        End If

                End Select


            Else

                ''Création de la remise
                ffFichierRemise = New GestionDesFichiers.GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
                ' No clash: the file is created and filled from scratch.
                ffFichierRemise.CreerFichier()
                blnRetour = SDDCreerRemise(ffFichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, blnIsB2b, Nothing, strTypeCORESEPADebitDirect, blnIs02, Nothing)
                If blnRetour Then
                    'ajouter la pièce jointe
                    If blnAddPieceJointe Then
                        AjoutPieceJointe(ffFichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                    End If
                End If
            End If


        End If


        Dim strXSD As String
        Dim strNameSpace As String

        ' Validation runs only after a successful build, against the schema file in the
        ' application directory, on the same path built from gstrCheminRemises and
        ' gstrNomFichierRemise.
        If blnRetour Then
            ' ''controle de validité de la remise XML
            strXSD = My.Application.Info.DirectoryPath & "\pain.008.001.02.xsd"
            strNameSpace = "urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"

            ValiderXML_SDD(gstrCheminRemises & "\" & gstrNomFichierRemise, strXSD, strNameSpace, True, Nothing)

            ' blnIs02 starts False and is handed to each SDDCreerRemise call; when it is True,
            ' message 59290 gets the B2BDecalageRCUR value of section SDD_B2B in the ini file for
            ' B2B (default "1"), and the fixed "7" for CORE.
            If blnIs02 Then
                If blnIsB2b Then
                    AlerteAfficherMessage(59290, LireFichierINI(gstrPathBPEuroIni, "SDD_B2B", "B2BDecalageRCUR", "1"), "", "")
                Else
                    AlerteAfficherMessage(59290, "7", "", "")
                End If

            End If

        End If

        If blnRetour Then
            ' The coherence form is offered only after a successful build, only if the flag was
            ' set since the reset above, and only when the user answers Yes to alert 696703.
            If blnNeedControleCoherenceBicIban Then
                If AlerteAfficherMessage(696703, "", "", "") = MsgBoxResult.Yes Then
                    Using frmAvertissement As New FormControleCoherenceBicIban("SDD")
                        frmAvertissement.ShowDialog()
                    End Using

                End If
            End If
        End If

        Return blnRetour

    End Function


End Module

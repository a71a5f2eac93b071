Imports TurboDLL
Imports TurboDLL.GestionLogs
Imports TurboDLL.ParapheurValideur

Partial Module Transmission

    Dim TableDetailFichierDeRemise As New DataTable

#Region "fct_TransmissionRecupererFichierDeRemiseSelectionne"

    Public Function TransmissionRecupererFichierDeRemiseSelectionne(Optional ByVal blnCheminComplet As Boolean = False) As String
        TransmissionRecupererFichierDeRemiseSelectionne = ""
        Dim mView As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView
        Dim mDR As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(mView)

        Return CStr(mDR("CHEMIN_COMPLET"))

    End Function
#End Region

#Region "fct_TransmissionRecupererFichierDeRemiseSelectionneParID"

    Public Function TransmissionRecupererFichierDeRemiseSelectionneParID(ByVal Idligne As Integer) As String
        TransmissionRecupererFichierDeRemiseSelectionneParID = ""
        Dim mView As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView
        Dim mDR As DataRow = DataGrid1.DataGridRecupererLigneSelectionneeparId(mView, Idligne)

        Return CStr(mDR("CHEMIN_COMPLET"))

    End Function
#End Region

#Region "TransmissionCleanTableFichierRemise"

    Public Sub TransmissionCleanTableFichierRemise(ByVal strFullPath As String)
        Try
            ' Apostrophes are doubled so the path stays inside the quoted DataTable.Select
            ' literal. Errors are swallowed.
            Dim drl() As DataRow = TransmissionRecupererTableFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER = '" & Replace(strFullPath, "'", "''") & "'")

            For Each dr As DataRow In drl
                TableDetailFichierDeRemise.Rows.Remove(dr)
            Next
        Catch EX As Exception
        End Try


    End Sub
#End Region

#Region "Function TransmissionSupprimerFichierDeRemiseSelectionne"
    Public Function TransmissionSupprimerFichierDeRemiseSelectionne(ByVal strFichierDeRemise As String) As Boolean
        '--- rapatrie l'ensemble des lignes selectionnees
        Dim mIndice As New List(Of Integer)(DataGrid1.DatagridRecupererView.GetSelectedRows())

        Dim mViewF As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView
        Dim msgresterror As MsgBoxResult
        ' Any selected file found in the signature workflow triggers a single prompt. Yes stops
        ' checking the remaining files, and any other answer aborts the whole deletion and returns
        ' False. The answer is kept for the second loop.
        For Each i As Integer In mIndice
            Dim mDRVfic As DataRowView = CType(mViewF.GetRow(i), DataRowView)
            If i <> -1 Then strFichierDeRemise = CStr(mDRVfic.Row.Item("CHEMIN_COMPLET"))
            If Parapheur_fct_Parapheur_Active() = True AndAlso Parapheur_fct_Presence_Fichier_Signature(strFichierDeRemise) = True Then 'fichier signé present au niveau du parapheur
                If mIndice.Count > 1 Then
                    msgresterror = Alerte1.AlerteAfficherMessage(69401, "", "", "")
                Else
                    msgresterror = Alerte1.AlerteAfficherMessage(6940, "", "", "")
                End If
                If msgresterror = MsgBoxResult.Yes Then
                    Exit For
                Else
                    Return False
                End If
            End If

        Next

        Dim msgreste As MsgBoxResult
        If mIndice.Count > 1 Then
            ' The selection count fills the message placeholder.
            msgreste = Alerte1.AlerteAfficherMessage(64441, CStr(mIndice.Count), "", "")
        Else
            msgreste = Alerte1.AlerteAfficherMessage(6444, "", "", "")
        End If
        If msgreste = MsgBoxResult.Yes Then
            Dim SousRequetes As New List(Of String) 'par ex on souhaite Supprimer FRST --> mais on "saute a paabc" si virement B2B présent
            ' The statements for B2B mandates are queued apart, as they run in the B2B database.
            Dim SousRequetesB2B As New List(Of String)
            '--- Parcours des fichiers séléctionnés
            Dim bDebiteurB2B As Boolean = False
            For Each iv2 As Integer In mIndice
                Dim mDRVfichr As DataRowView = CType(mViewF.GetRow(iv2), DataRowView)
                If iv2 <> -1 Then strFichierDeRemise = CStr(mDRVfichr.Row.Item("CHEMIN_COMPLET"))
                If Parapheur_fct_Parapheur_Active() = True AndAlso Parapheur_fct_Presence_Fichier_Signature(strFichierDeRemise) Then 'fichier signé present au niveau du parapheur on passe son etat à annulé
                    ' The workflow entry is cancelled only when the first loop ended on a Yes. If
                    ' no file was in the workflow, msgresterror keeps its default value and this
                    ' line is skipped.
                    If msgresterror = MsgBoxResult.Yes Then Parapheur_fct_Suppression_Fichier_Signature(strFichierDeRemise)
                End If
                '---vérifie l'existence du fichier
                If System.IO.File.Exists(strFichierDeRemise) Then
                    '--- supprime le fichier --> par ex on souhaite Supprimer FRST --> mais on "saute a paabc" si virement B2B présent
                    Dim objContenuFichier As New CLSContenuFichier(strFichierDeRemise, True, True, False)
                    If objContenuFichier.Type_Fichier.StartsWith("SDD") = True Then
                        ' Set for each SDD file: it decides the database of this file's mandate
                        ' lookup and the list its statements are queued in.
                        bDebiteurB2B = CBool(objContenuFichier.LclInstrm = "B2B")
                        Dim RequetesDuFichier As List(Of String) = If(bDebiteurB2B, SousRequetesB2B, SousRequetes)

                        For Each [Rem] As Remise In objContenuFichier.RemiseCollection
                            If [Rem].SeqTp_Remise = "FRST" Then
                                For Each OPE As TurboDLL.TSS.Operation In [Rem].Operations
                                    Dim ReqUpd As New TurboDLL.CLSRequeteUpdate("MANDAT")
                                    ReqUpd.add("ETAT_MANDAT", "FRST", 0)
                                    ReqUpd.addBoolean("MANDAT_FIRST", "True")
                                    ReqUpd.addWhere("MANDAT_REF", OPE.Reference_Mandat)
                                    ' Statements are only queued here. Files are deleted inside
                                    ' the loop, but mandate updates run later, in one transaction
                                    ' per database, after a further confirmation. Declining that
                                    ' prompt leaves the files deleted and the mandates unchanged.
                                    RequetesDuFichier.Add(ReqUpd.toRequeteString(False, False))
                                    ReqUpd = Nothing

                                    ' --- Ajout pour l'historique
                                    Dim RequeteInsertHistorique As New TurboDLL.CLSRequeteInsert("HISTO_MANDAT")
                                    ' The mandate ID is read now by its reference, with
                                    ' apostrophes doubled so the reference stays inside the quoted
                                    ' SQL literal.
                                    RequeteInsertHistorique.addInteger("ID_MANDAT", CStr(BaseDeDonnees.RecupererDonneeChamp(If(bDebiteurB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), "MANDAT", "ID_MANDAT", "MANDAT_REF = '" & Replace(OPE.Reference_Mandat, "'", "''") & "'", "", Nothing)))
                                    RequeteInsertHistorique.add("PROFIL_SE", TurboDLL.General.gstrNomUtilisateurProfilEnCours, 0, True, "", False)
                                    ' addBrut takes raw SQL, so the apostrophe inside the text is
                                    ' doubled by hand.
                                    RequeteInsertHistorique.addBrut("LIBELLE", "'Passage à l''état -Première utilisation du mandat (FRST)-'")
                                    RequeteInsertHistorique.addInteger("Conversion", "0")
                                    RequetesDuFichier.Add(RequeteInsertHistorique.ToRequeteString(False, False))
                                    RequeteInsertHistorique = Nothing
                                Next
                            End If
                        Next
                    End If

                    '---supression
                    Dim fic As System.IO.FileInfo = New System.IO.FileInfo(strFichierDeRemise)
                    '--- test préalable si attribut read only (1) + archive (+32) ou read only (1) alors supprimer read only
                    '    sinon on supprime l'archive et read only restera donc l'erreur perdure lors de lecture du fichier sabs notifier les valos
                    If (System.IO.File.GetAttributes(strFichierDeRemise) = (System.IO.FileAttributes.Archive Or System.IO.FileAttributes.ReadOnly)) Or (System.IO.File.GetAttributes(strFichierDeRemise) = System.IO.FileAttributes.ReadOnly) Then
                        ' Setting Archive alone replaces all attributes and drops ReadOnly, so the
                        ' Delete below can go ahead.
                        System.IO.File.SetAttributes(strFichierDeRemise, IO.FileAttributes.Archive)
                    End If

                    '--- suppression
                    fic.Delete()
                Else
                    Alerte1.AlerteAfficherMessage(8411, "", "", "")
                End If
            Next
            If SousRequetes.Count + SousRequetesB2B.Count > 0 AndAlso Alerte1.AlerteAfficherMessage(64442, "", "", "") = MsgBoxResult.Yes Then
                ' Each list runs in one transaction in its own database. When either fails (-1),
                ' no result message is shown.
                Dim iRetour As Integer = If(SousRequetes.Count > 0, BaseDeDonnees.ExecuterTransaction(SousRequetes.ToArray, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), 0)
                Dim iRetourB2B As Integer = If(SousRequetesB2B.Count > 0, BaseDeDonnees.ExecuterTransaction(SousRequetesB2B.ToArray, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD), 0)
                iRetour = If(iRetour < 0 OrElse iRetourB2B < 0, -1, iRetour + iRetourB2B)

                ' Return values above 2 and above 1 show different messages. Values of 1 or less
                ' show none.
                If iRetour > 2 Then
                    Alerte1.AlerteAfficherMessage(11443, "", "", "")
                ElseIf iRetour > 1 Then
                    Alerte1.AlerteAfficherMessage(11442, "", "", "")
                End If
            End If
        Else
            Return False
        End If

        ' With several files selected, this logs only the last file processed.
        GestionLog.InsertLog(TurboDLL.General.Traduire("Transmission"), CodeActionLog.ActionRealise, TypeElementLog.Fichier, "", True, Nothing, True, Nothing, Nothing, TurboDLL.General.Traduire("Le fichier") & " " & strFichierDeRemise & " " & TurboDLL.General.Traduire(" a été supprimé par") & " " & TurboDLL.General.gstrNomUtilisateurProfilEnCours, True, Nothing, Nothing)
        Return True
    End Function
#End Region
End Module

' Formats the complementary text of pivot statement records, scans the statement folder to fill
' the shared tables of files to integrate, reads the user's grid selection, and runs statement
' database maintenance. RelevesVerifierLesFichiersExtraits clears the module-level detail tables
' and loads a sorted view of company accounts. It then sends each file, chosen by extension, to a
' conformity check, optionally filters the rows by the user's profile, and attaches the tables to
' the shared DataSet. The selection helpers read the row currently selected in DataGrid1, so each
' one expects a selection to exist.
Imports DevExpress.XtraGrid.Views.Grid
Imports System.IO
Imports System.Text
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.AccesModules.ListeModule
Imports SuiteEntreprise.DevFunctions
Partial Module Releves

#Region "Mise en page des fiches Pivot"

    ''' <summary>
    ''' Picks a fixed-position layout from the qualifier code and slices the raw label with the
    ''' 1-based Mid. Unknown, empty or failing cases fall back to the first 70 characters of the
    ''' label, trimmed.
    ''' </summary>
    Public Function RelevesMiseEnFormeLibelleComplementaire(ByVal objlibelle As Object, ByVal objQualifiantLibelle As Object) As String
        Dim strLibelleCompl As String = ""
        Dim decMontantOrigine As Decimal
        Dim decTauxDeChange As Decimal
        Dim strComplement As String
        Dim R_mandat As String
        Try
            ' DBNull values are replaced by empty strings so that ToString and CStr below do not
            ' throw on database nulls.
            If IsDBNull(objQualifiantLibelle) Then
                objQualifiantLibelle = ""
            End If
            If IsDBNull(objlibelle) Then
                objlibelle = ""
            End If

            Select Case objQualifiantLibelle.ToString
                Case Nothing, "", "LIB"
                    strLibelleCompl = Trim(Mid(CStr(objlibelle), 1, 70)) 'Libelle repris tel quel
                ' Layout: currency in positions 1-3, decimal count in 4, amount digits in 5-18,
                ' rate decimal count in 19-20, rate in 21-31. For example "EUR2" followed by
                ' "00000000012345" gives 12345 / 10^2 = 123.45, shown in the current culture's
                ' format and followed by " EUR - ".
                Case "MMO" ' Montant d'origine
                    strLibelleCompl &= "Montant d'origine : "
                    ' If the decimal-count character or the amount is not numeric, the conversion
                    ' throws and the Catch returns the raw label instead.
                    decMontantOrigine = CDec(Trim(Mid(CStr(objlibelle), 5, 14)) / (10 ^ CDbl(Trim(Mid(CStr(objlibelle), 4, 1)))))
                    strLibelleCompl &= decMontantOrigine.ToString
                    strLibelleCompl &= " " & Trim(Mid(CStr(objlibelle), 1, 3))
                    strLibelleCompl &= " - "
                    ' The rate is appended only when its field is numeric, so a label with no rate
                    ' ends with the trailing " - ".
                    If IsNumeric(Trim(Mid(CStr(objlibelle), 21, 11))) Then
                        strLibelleCompl &= "Taux de change : "
                        decTauxDeChange = CDec(Trim(Mid(CStr(objlibelle), 21, 11)) / (10 ^ CDbl(Trim(Mid(CStr(objlibelle), 19, 2)))))
                        strLibelleCompl &= decTauxDeChange.ToString
                    End If
                Case "RUM" 'Referance du mandat
                    strLibelleCompl = "Référence du mandat : " & Trim(Mid(CStr(objlibelle), 1, 35))
                    strLibelleCompl &= " - "
                    R_mandat = Nothing
                    ' The sequence type sits in positions 36-39 after the 35-character mandate
                    ' reference. An unrecognised code leaves the text ending with " - ".
                    Select Case Trim(Mid(CStr(objlibelle), 36, 4))
                        Case "OOFF" : R_mandat = "Mandat unitaire"
                        Case "FRST" : R_mandat = "Premier mandat d'une série"
                        Case "RCUR" : R_mandat = "Mandat récurrent"
                        Case "FNAL" : R_mandat = "Dernier mandat d'une série"
                        Case Else : R_mandat = ""
                    End Select
                    strLibelleCompl &= R_mandat
                Case "CPY" 'Compte du débiteur
                    strLibelleCompl = "Compte débiteur : "
                    strLibelleCompl &= Trim(Mid(CStr(objlibelle), 1, 35))
                Case "CBE" 'Compte du bénéficiaire
                    strLibelleCompl &= "Compte du bénéficiaire : "
                    strLibelleCompl &= Trim(Mid(CStr(objlibelle), 1, 35))
                Case "NPY" 'Nom du Payeur
                    strLibelleCompl = "Nom du payeur : " & Trim(Mid(CStr(objlibelle), 1, 70))
                Case "IPY" 'Identifiant du Payeur :
                    strLibelleCompl = "Identifiant du payeur : " & Trim(Mid(CStr(objlibelle), 1, 35))
                    strLibelleCompl &= " - "
                    ' Identifier fields share one layout: a 35-character identifier followed by a
                    ' 35-character identifier type.
                    strLibelleCompl &= "Type d'identifiant : " & Trim(Mid(CStr(objlibelle), 36, 35))
                Case "NBE" 'Nom du bénéficiaire
                    strLibelleCompl = "Nom du bénéficiaire : " & Trim(Mid(CStr(objlibelle), 1, 70))
                Case "IBE" 'Identifiant du bénéficiaire
                    strLibelleCompl = "Identifiant du bénéficiaire : " & Trim(Mid(CStr(objlibelle), 1, 35))
                    strLibelleCompl &= " - "
                    strLibelleCompl &= "Type d'identifiant : " & Trim(Mid(CStr(objlibelle), 36, 35))
                Case "NPO" 'Nom de l'ultimate debtor
                    strLibelleCompl = "Nom de l'ultimate debtor : " & Trim(Mid(CStr(objlibelle), 1, 70))
                Case "IPO" 'Identifiant de l'ultimate debtor
                    strLibelleCompl = "Identifiant de l'ultimate debtor : " & Trim(Mid(CStr(objlibelle), 1, 35))
                    strLibelleCompl &= " - "
                    strLibelleCompl &= "Type d'identifiant : " & Trim(Mid(CStr(objlibelle), 36, 35))
                Case "NBU" 'Nom de l'ultimate creditor
                    strLibelleCompl = "Nom de l'ultimate creditor : " & Trim(Mid(CStr(objlibelle), 1, 70))
                Case "IBU" 'Identifiant de l'ultimate creditor
                    strLibelleCompl = "Identifiant de l'ultimate creditor : " & Trim(Mid(CStr(objlibelle), 1, 35))
                    strLibelleCompl &= " - "
                    strLibelleCompl &= "Type d'identifiant : " & Trim(Mid(CStr(objlibelle), 36, 35))
                Case "LCC"  'Libelle complémentaire du créditeur
                    strLibelleCompl = "Libellé 1 : " & Trim(Mid(CStr(objlibelle), 1, 70))
                Case "LC2" 'Libellé complémentaire du créditeur
                    strLibelleCompl = "Libellé 2 : " & Trim(Mid(CStr(objlibelle), 1, 70))
                Case "RCN" ' Réerence concernant l'opération sous-jacente
                    strLibelleCompl = "Référence : " & Trim(Mid(CStr(objlibelle), 1, 35))
                    strLibelleCompl &= " - "
                    strLibelleCompl &= "Nature du paiement : " & Trim(Mid(CStr(objlibelle), 36, 35))
                Case "REF" ' Référence concernant l'opération sous-jacente
                    strLibelleCompl = "Référence remise : " & Trim(Mid(CStr(objlibelle), 1, 35))
                    strLibelleCompl &= " - "
                    strLibelleCompl &= "Référence transaction : " & Trim(Mid(CStr(objlibelle), 36, 35))
                ' Qualifiers not listed above are shown like "LIB", as the raw label.
                Case Else
                    strLibelleCompl = Trim(Mid(CStr(objlibelle), 1, 70)) 'Libelle repris tel quel
            End Select
        Catch ex As Exception
            ' Any conversion failure in the cases above falls back to the raw label.
            strLibelleCompl = Trim(Mid(CStr(objlibelle), 1, 70)) 'Libelle repris tel quel
        End Try
        Return strLibelleCompl
    End Function

#End Region

#Region "Suppressions & Integrations"

    ''' <summary>
    ''' Rebuilds the list of importable files on each call and returns the DataSet that holds the
    ''' statement, LCR statement and accounting entry tables.
    ''' </summary>
    Public Function RelevesVerifierLesFichiersExtraits() As DataSet
        Dim drTemp As DataTable
        Dim os As String

        Dim objInfo As FileInfo
        Dim objso As New DirectoryInfo(gstrCheminAFB) 'creation du repertoire si non existant spécifié dans la config
        Dim strSql As String = ""

        'on recree le table pour la remplir avec les fichiers extraits traites
        If TurboDLL.Releve.TableDetailFichierAIntegrer.Columns.Count = 0 Then
            ' The tables are module-level and, after the first call, already belong to
            ' DataSetReleveEtReleveLCR. They are cleared rather than recreated so that the DataSet
            ' keeps pointing at the same instances.
            Call ReleveCreerTableFichierAInteger()
        Else
            TableDetailFichierAIntegrer.BeginInit()
            TableDetailFichierAIntegrer.Clear()
            TableDetailFichierAIntegrer.EndInit()
        End If
        ' When the LCR option is off, the LCR table is only cleared and never created.
        If AccesModule.NumeroSerie.ReleveLCR AndAlso TableDetailFichierReleveLCR.Columns.Count = 0 Then
            Call ReleveCreerTableDetailFichierReleveLCR()
        Else
            TableDetailFichierReleveLCR.BeginInit()
            TableDetailFichierReleveLCR.Clear()
            TableDetailFichierReleveLCR.EndInit()
        End If


        ' The domiciliation view is sorted on bank code, branch code and account, which is the key
        ' order that any DataView.Find on DataViewCompte must supply.
        strSql = "SELECT * FROM Domiciliation_Societe, Societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE;"
        drTemp = RecupererDonneesBase(strSql, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        DataViewCompte = New DataView(drTemp)
        DataViewCompte.Sort = "DOS_CB, DOS_CG, DOS_COMPTE"


        For Each objInfo In objso.GetFiles("*.*")

            ' Extensions are upper-cased, so ".ext" and ".EXT" take the same path.
            Select Case UCase(objInfo.Extension)
                Case ".EXT", ".EXS", ".EXJ", ".942"
                    RelevesControleConformiteFichiersExtraits(objInfo.FullName, True)
                Case ".RLC"
                    If AccesModule.NumeroSerie.ReleveLCR Then
                        RelevesControleConformiteFichiersReleveLCR(objInfo.FullName, True)
                    End If

                ' A .940 file whose first line starts with "01" is already in the extract layout.
                ' It is renamed to .EXT with a six-digit day-month-year suffix. Because GetFiles
                ' returned its array before the loop, the renamed file is only checked on the next
                ' call.
                Case ".940"
                    Dim str940 As String = objInfo.FullName

                    Using sr As New StreamReader(str940, System.Text.Encoding.Default)
                    os = sr.ReadLine


                    If os IsNot Nothing AndAlso os.StartsWith("01") Then
                        ' The reader is closed before Rename or before launching the converter so
                        ' that the file is no longer held open by this process.
                        sr.Close()
                        Rename(str940, Path.Combine(Path.GetDirectoryName(str940), Path.GetFileNameWithoutExtension(str940) & DateTime.Now.ToString("ddMMyy") & ".EXT"))
                    Else
                        'TurboFileConverter
                        Dim argument As String = "/fileFrom=" & Chr(34) & objInfo.FullName & Chr(34) & " /profil=" & Chr(34) & gstrNomUtilisateurProfilEnCours & Chr(34) & " /FromSev2"
                        sr.Close()
                        ' Any other .940 file is passed to the external converter together with
                        ' the current profile name and the /FromSev2 switch.
                        LancerProcessus(Path.GetDirectoryName(Application.ExecutablePath) & "\TurboFileConverter.exe", gfrmMainForm, argument)
                    End If
                    End Using
            End Select
        Next

        If AccesModule.NumeroSerie.Rapprochement Then

            Call ReleveCreerTableFichierAIntegerEcrituresComptables()

            Dim TypeIntegration As String = String.Empty
            Dim CheminFichiers As String = String.Empty
            Dim FichierATraiter As String

            ' CheminFichiers holds a folder plus a file-name pattern, and both are filled ByRef.
            ' For example "D:\Ecritures\*.csv" is split into the folder "D:\Ecritures" and the
            ' search pattern "*.csv".
            IntegrationEcrituresComptables.RecupererInfosIntegration(TypeIntegration, CheminFichiers)

            If IntegrationEcrituresComptables.IsIntegrationEcrituresComptablesActivee() Then
                For Each FichierATraiter In Directory.GetFiles(Path.GetDirectoryName(CheminFichiers), Path.GetFileName(CheminFichiers))
                    RelevesControleConformiteFichiersEcrituresComptables(FichierATraiter, True, TypeIntegration)
                Next
            End If

        End If

        If TurboDLL.General.gblnGestionDesProfilsActivee = True Then

            Dim objProfils As GestionFichierXML.PROFILS

            ' The profile is looked up by the name of the current user profile. When it restricts
            ' companies and accounts, rows outside that scope are removed from both file tables.
            objProfils = GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours))
            Dim RestreindreSocCpt As Boolean
            RestreindreSocCpt = objProfils.RESTREINDRE_SOCIETES_COMPTES

            If RestreindreSocCpt Then
                CleanDataTableFichierAIntegrer()
                CleanDataTableFichierReleveLCR()
            End If
        End If


        'on affecte tout ça dans le dataset commun (type décharge)
        If DataSetReleveEtReleveLCR.Tables.Count = 0 Then
            DataSetReleveEtReleveLCR.Tables.Add(TableDetailFichierAIntegrer)
            DataSetReleveEtReleveLCR.Tables(0).TableName = "RELEVE"
            DataSetReleveEtReleveLCR.Tables.Add(TableDetailFichierReleveLCR)
            DataSetReleveEtReleveLCR.Tables(1).TableName = "RELEVELCR"
            DataSetReleveEtReleveLCR.Tables.Add(TableDetailFichierEcrituresComptables)
            DataSetReleveEtReleveLCR.Tables(2).TableName = "ECRITURESCOMPTABLES"
        End If

        Return DataSetReleveEtReleveLCR

    End Function


    ''' <summary>
    ''' Returns the NOM_FICHIER value of the selected row. The full path is built from the folder
    ''' part of the accounting-integration path setting, not from the statement folder.
    ''' </summary>
    Function ReleveRecupererFichierEcritureComptableSelectionne(Optional ByVal blnCheminComplet As Boolean = False) As String
        Dim dvGrid As GridView = DataGrid1.DatagridRecupererView
        Dim drSelection As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(dvGrid)

        If blnCheminComplet = True Then
            Return Path.Combine(Path.GetDirectoryName(IntegrationEcrituresComptables.getChemin), CStr(drSelection("NOM_FICHIER")))
        Else
            Return CStr(drSelection("NOM_FICHIER"))
        End If

    End Function

    ''' <summary>
    ''' Same as the accounting-entry version, but the full path is built on the statement folder
    ''' gstrCheminAFB.
    ''' </summary>
    Function ReleveRecupererFichierSelectionne(Optional ByVal blnCheminComplet As Boolean = False) As String
        Dim dvGrid As GridView = DataGrid1.DatagridRecupererView
        Dim drSelection As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(dvGrid)

        If blnCheminComplet = True Then
            Return Path.Combine(TurboDLL.General.gstrCheminAFB, CStr(drSelection("NOM_FICHIER")))
        Else
            Return CStr(drSelection("NOM_FICHIER"))
        End If

    End Function

    ''' <summary>
    ''' Collects the file names of every selected row, skipping names already in the list because
    ''' several rows can refer to one file. Errors are logged and the list gathered so far is
    ''' returned.
    ''' </summary>
    Function ReleveRecupererFichiersSelectionnes(Optional ByVal blnCheminComplet As Boolean = False) As List(Of String)
        Dim liste As New List(Of String)
        Try
            For Each index As Integer In DataGrid1.DatagridRecupererView().GetSelectedRows()
                Dim datarow As DataRow = DataGrid1.DatagridRecupererView().GetDataRow(index)
                Dim nomFichier As String

                If blnCheminComplet = True Then
                    nomFichier = Path.Combine(TurboDLL.General.gstrCheminAFB, CStr(datarow("NOM_FICHIER")))
                Else
                    nomFichier = TurboDLL.General.TransformeCStr(datarow("NOM_FICHIER"), False, True)
                End If


                If Not liste.Contains(nomFichier) Then
                    liste.Add(If(blnCheminComplet, Path.Combine(TurboDLL.General.gstrCheminAFB, nomFichier), nomFichier))
                End If
            Next
        Catch ex As Exception
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la récupération de la liste des fichiers sélectionnés : " & ex.Message & ex.StackTrace)
        End Try

        Return liste
    End Function

    ''' <summary>
    ''' The file-to-integrate node returns the row's TYPE_FICHIER. On the complementary-information
    ''' node an "RLCR" record returns 61. Every other case returns -1.
    ''' </summary>
    Function ReleveRecupererTypeDuFichierSelectionne() As Integer
        Dim dvGrid As GridView
        Dim drSelection As DataRow

        Select Case gstrNoeudSelectionne
            Case ModuleReleve.REL_FICHIERS_A_INTEGRER
                dvGrid = DataGrid1.gvFrame2ReleveFichiersAIntegrer
                drSelection = DataGrid1.DataGridRecupererLigneSelectionnee(dvGrid)
                DataGrid1.gvFrame2ReleveFichiersAIntegrer = dvGrid

                Return CInt(drSelection("TYPE_FICHIER"))

            Case ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                dvGrid = DataGrid1.gvFrame2ReleveInfoCompl
                drSelection = DataGrid1.DataGridRecupererLigneSelectionnee(dvGrid)
                DataGrid1.gvFrame2ReleveInfoCompl = dvGrid

                Select Case TransformeCStr(drSelection("CODE_ENREGISTREMENT"), False, True)
                    Case "RLCR"
                        Return 61
                    Case Else
                        Return -1
                End Select

            Case Else
                Return -1
        End Select

    End Function

    ''' <summary>
    ''' In complementary-information mode the LCR file is checked again, which refills the shared
    ''' LCR table. An empty result means success, and that table is returned in place of dtPP.
    ''' Otherwise dtPP is returned unchanged.
    ''' </summary>
    Function ReleveFormatPivotLCR(ByRef dtPP As DataTable, ByVal strNomFichierPP As String, ByVal strFonctionnalite As String) As DataTable
        If TableDetailFichierReleveLCR.Columns.Count = 0 Then
            ReleveCreerTableDetailFichierReleveLCR()
        End If

        If strFonctionnalite = ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES Then
            If RelevesControleConformiteFichiersReleveLCR(gstrCheminAFB & "\" & strNomFichierPP, True) = "" Then 'nom du fichier 
                'OK.
                Return TableDetailFichierReleveLCR
            End If
        End If
        Return dtPP
    End Function

#End Region

#Region "Maintenance"

    ''' <summary>
    ''' Drops the cached offset view and the last company code so that the next use starts from an
    ''' empty state.
    ''' </summary>
    Sub ReleveReinitialiserListeDecalage()
        If dvListeDecalage IsNot Nothing Then
            dvListeDecalage.Dispose()
            dvListeDecalage = Nothing
        End If

        strLastDosCode = Nothing
    End Sub

    ''' <summary>
    ''' Appends two timestamped lines to the caller's report. It then sets DOS_GEN_SOLDE to -1 on
    ''' every domiciliation row in one transaction, which the report line describes as forcing the
    ''' treasury-table balances to be generated.
    ''' </summary>
    Sub MaintenanceReleves(ByVal lstRapport As StringBuilder)
        lstRapport.AppendLine(Now().ToString() & " - " & "Maintenance des bases du Module de Relevés")
        lstRapport.AppendLine(Now().ToString() & " - " & "Forcage de la génération des soldes du tableau de trésorerie")

        Dim lstRequetes As New List(Of String)
        lstRequetes.Add("UPDATE DOMICILIATION_SOCIETE SET DOS_GEN_SOLDE = -1")
        ExecuterTransaction(lstRequetes, ModuleSociete.BDD, Nothing)
    End Sub
#End Region

    ''' <summary>
    ''' Turns a string of digits into a number with two decimals after a comma, dropping leading
    ''' zeros. For example "0001234" gives "12,34" and "000005" gives "0,05". Every character must
    ''' be a digit, because CDbl throws otherwise and there is no handler here.
    ''' </summary>
    Public Function Montant2Decimal(ByVal str As String) As String
        Dim blnChiffreSignificatif As Boolean
        Dim i As Integer
        Dim strResultat As String = ""
        blnChiffreSignificatif = False
        For i = 1 To Len(str)
            ' A digit is kept once a non-zero digit has been seen or once the decimal point has
            ' been passed, so that zeros after the comma are not lost.
            If Not CDbl(Mid(str, i, 1)) = 0 Or blnChiffreSignificatif Then
                blnChiffreSignificatif = True
                strResultat &= Mid(str, i, 1)
            End If
            ' The comma goes in after the character that sits two places before the end. If no
            ' significant digit has been seen yet, a "0" is put in front.
            If i = Len(str) - 2 Then
                If strResultat = "" Then strResultat = "0"
                strResultat &= ","
                blnChiffreSignificatif = True
            End If
        Next
        If strResultat = "," Then
            strResultat = "0,00"
        End If
        Return strResultat
    End Function

End Module

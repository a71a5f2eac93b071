' Builds, fills and trims the in-memory DataTable of bank statement files waiting for integration,
' plus a sibling table for accounting-entry files. ReleveCreerTableFichierAInteger must run first,
' because the other routines address its columns by name and their lookups depend on its
' empty-string defaults. Account-header rows (record code "01") are then completed with company
' details, account details and integration reports, one file at a time, through repeated searches
' on sorted DataViews. CleanDataTableFichierAIntegrer removes files whose accounts all fall
' outside the current user profile, and ReleveSupprimerExtraitsVides removes statements that have
' no entries. A separate parser turns a fixed-width currency-rate file into its own table.
Imports SuiteEntreprise.Formulaire
Imports System.Data.SqlClient
Imports System.IO
Imports SuiteEntreprise.RelationClientServeur
Imports TurboDLL.General
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.Releve
Imports TurboDLL.AccesModules
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Transmission


Partial Module Releves


#Region "Tableau"

    ''' <summary>
    ''' Filters the pending-files table by the current user's profile. A file is removed only when
    ''' every one of its "01" account rows belongs to an account that is unknown or not allowed. If
    ''' at least one of its accounts is allowed, the file is kept, and only its other rows are
    ''' flagged in RESTRICTION.
    ''' </summary>
    Private Sub CleanDataTableFichierAIntegrer()
        Dim profilEnCours As PROFILS
        Dim dicFichiersRestreints As Dictionary(Of String, Boolean)
        Dim listeDosCodes As List(Of Integer)
        Dim listeSocCodes As New List(Of Integer)
        listeDosCodes = New List(Of Integer)
        ' With profile management turned off in the configuration, no filtering happens and every
        ' row stays visible.
        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) <> "oui" Then
            Exit Sub
        End If
        profilEnCours = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours))
        Dim societeCompte As SOCIETE_COMPTE
        Dim ligne As DataRow
        Dim dosCode As String
        Dim compte As String
        Dim nomFichier As String
        Dim lignesFichier As DataRow()
        Dim ligneFichier As DataRow
        ' Collects the distinct account codes (DOS_CODE) the profile grants. Duplicates across
        ' company/account pairs are skipped, so each code is stored once.
        For Each societeCompte In profilEnCours.LISTE_SOCIETES_COMPTES
            If Not listeSocCodes.Contains(CInt(societeCompte.SOC_CODE)) Then
                listeSocCodes.Add(CInt(societeCompte.SOC_CODE))
            End If
            If Not listeDosCodes.Contains(CInt(societeCompte.DOS_CODE)) Then
                listeDosCodes.Add(CInt(societeCompte.DOS_CODE))
            End If
        Next
        PurgeBddMemoire(ListeModule.ModuleSociete.BDD())
        dicFichiersRestreints = New Dictionary(Of String, Boolean)
        For Each ligne In TableDetailFichierAIntegrer.Rows
            If DirectCast(ligne("CODE_ENREGISTREMENT"), String) = "01" Then
                ' The account key joins the bank code, branch code, account number and RIB key in
                ' that order, each converted through TransformeCStr, and is resolved together with
                ' the currency.
                compte = TransformeCStr(ligne("DOS_CB"), False, True) & TransformeCStr(ligne("DOS_CG"), False, True) & TransformeCStr(ligne("DOS_COMPTE"), False, True) & TransformeCStr(ligne("DOS_CLERIB"), False, True)
                dosCode = RecupererDosCodeFromCompte(compte, CStr(ligne("REL_DEVISE")))
                ' An account code that does not resolve counts as forbidden, the same as one
                ' missing from the profile.
                If dosCode Is Nothing OrElse Not listeDosCodes.Contains(CInt(dosCode)) Then
                    ligne("RESTRICTION") = True
                    ' A restricted row never overwrites an existing entry, so a file already
                    ' marked as having an allowed account stays False.
                    If Not dicFichiersRestreints.ContainsKey(CStr(ligne("Nom_Fichier"))) Then
                        dicFichiersRestreints.Add(CStr(ligne("Nom_Fichier")), True)
                    End If
                ElseIf Not dicFichiersRestreints.ContainsKey(CStr(ligne("Nom_Fichier"))) Then
                    dicFichiersRestreints.Add(CStr(ligne("Nom_Fichier")), False)
                Else
                    dicFichiersRestreints(CStr(ligne("Nom_Fichier"))) = False
                End If
            End If
        Next
        ' The keys are only read here and rows are removed from the table, not from the
        ' dictionary, so enumerating the keys is not disturbed.
        For Each nomFichier In dicFichiersRestreints.Keys
            If dicFichiersRestreints(nomFichier) Then
                ' Every row of the file is selected, not only the "01" rows, so its entry rows go
                ' as well. Single quotes are doubled to keep the filter expression valid.
                ' DataTable column lookup ignores case, so "Nom_Fichier" matches NOM_FICHIER.
                lignesFichier = General.SelectionTable(TableDetailFichierAIntegrer, "Nom_Fichier = '" & Replace(nomFichier, "'", "''") & "'", "")
                ' The rows come from an array returned by the selection, so removing them from the
                ' table while looping does not break the enumeration.
                For Each ligneFichier In lignesFichier
                    TableDetailFichierAIntegrer.Rows.Remove(ligneFichier)
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reset drops all existing columns and rows, so calling this again rebuilds an empty
    ''' five-column schema rather than appending duplicate columns.
    ''' </summary>
    Private Sub ReleveCreerTableFichierAIntegerEcrituresComptables()

        TableDetailFichierEcrituresComptables.Reset()

        TableDetailFichierEcrituresComptables.Columns.Add(New DataColumn("NOM_FICHIER", Type.GetType("System.String")))
        TableDetailFichierEcrituresComptables.Columns.Add(New DataColumn("DATE_CREATION", Type.GetType("System.DateTime")))
        TableDetailFichierEcrituresComptables.Columns.Add(New DataColumn("COMMENTAIRE", Type.GetType("System.String")))
        TableDetailFichierEcrituresComptables.Columns.Add(New DataColumn("NB_ECRITURE", Type.GetType("System.Int32")))
        TableDetailFichierEcrituresComptables.Columns.Add(New DataColumn("IS_INTEGRABLE", Type.GetType("System.String")))

    End Sub

    ''' <summary>
    ''' Rebuilds the pending-files table with 35 columns, indexes 0 to 34. Each column's ordinal
    ''' equals its loop index because columns are added in order. Columns are grouped by data type:
    ''' counters default to 0, strings default to "", and booleans default to False. REL_NUM,
    ''' ECR_NUM, DOS_NBDECIMALE, the dates and the amounts have no default and start as DBNull.
    ''' </summary>
    Public Sub ReleveCreerTableFichierAInteger()
        Dim colonne As DataColumn
        Dim numColonne As Integer = 0

        TableDetailFichierAIntegrer.Reset()

        For numColonne = 0 To 34
            colonne = New DataColumn
            Select Case numColonne
                Case 0, 16, 17, 18, 21, 30
                    colonne.DataType = Type.GetType("System.Int32")
                    Select Case numColonne
                        Case 0
                            colonne.Caption = "REL_NUM"
                            colonne.ColumnName = "REL_NUM"
                        Case 16
                            colonne.DefaultValue = 0
                            colonne.Caption = "NB_ECRITURES_EXTRAIT"
                            colonne.ColumnName = "NB_ECRITURES_EXTRAIT"
                        Case 17
                            colonne.DefaultValue = 0
                            colonne.Caption = "NB_EXTRAITS_INTEGRES"
                            colonne.ColumnName = "NB_EXTRAITS_INTEGRES"
                        Case 18
                            colonne.DefaultValue = 0
                            colonne.Caption = "NB_EXTRAITS_REJETES"
                            colonne.ColumnName = "NB_EXTRAITS_REJETES"
                        Case 21
                            colonne.Caption = "ECR_NUM"
                            colonne.ColumnName = "ECR_NUM"
                        Case 30
                            colonne.Caption = "DOS_NBDECIMALE"
                            colonne.ColumnName = "DOS_NBDECIMALE"
                    End Select
                Case 1, 2, 3, 4, 5, 7, 8, 9, 10, 11, 19, 20, 23, 24, 25, 28, 31, 32, 34
                    ' The "" default is what the fill routines search on: a freshly added row has
                    ' an empty DOS_INTITULE and RAPPORT_INTEGRATION until it is filled.
                    colonne.DefaultValue = ""
                    colonne.DataType = Type.GetType("System.String")
                    Select Case numColonne
                        Case 1
                            colonne.Caption = "NOM_FICHIER"
                            colonne.ColumnName = "NOM_FICHIER"
                        Case 2
                            colonne.Caption = "DOS_CB"
                            colonne.ColumnName = "DOS_CB"
                        Case 3
                            colonne.Caption = "DOS_CG"
                            colonne.ColumnName = "DOS_CG"
                        Case 4
                            colonne.Caption = "DOS_COMPTE"
                            colonne.ColumnName = "DOS_COMPTE"
                        Case 5
                            colonne.Caption = "DOS_CLERIB"
                            colonne.ColumnName = "DOS_CLERIB"
                        Case 7
                            colonne.Caption = "REL_DEVISE"
                            colonne.ColumnName = "REL_DEVISE"
                        Case 8
                            colonne.Caption = "DOS_INTITULE"
                            colonne.ColumnName = "DOS_INTITULE"
                        Case 9
                            colonne.Caption = "SOC_NOM"
                            colonne.ColumnName = "SOC_NOM"
                        Case 10
                            colonne.Caption = "DOS_BANQUE"
                            colonne.ColumnName = "DOS_BANQUE"
                        Case 11
                            colonne.Caption = "DOS_AGENCE"
                            colonne.ColumnName = "DOS_AGENCE"
                        Case 19
                            colonne.Caption = "RAPPORT_CONFORMITE_EXTRAIT"
                            colonne.ColumnName = "RAPPORT_CONFORMITE_EXTRAIT"
                        Case 20
                            colonne.Caption = "RAPPORT_INTEGRATION"
                            colonne.ColumnName = "RAPPORT_INTEGRATION"
                        Case 23
                            colonne.Caption = "ECR_LIBELLE"
                            colonne.ColumnName = "ECR_LIBELLE"
                        Case 24
                            colonne.Caption = "ECR_REF"
                            colonne.ColumnName = "ECR_REF"
                        Case 25
                            colonne.Caption = "ECR_NUMPIECE"
                            colonne.ColumnName = "ECR_NUMPIECE"
                        Case 28
                            colonne.Caption = "CODE_ENREGISTREMENT"
                            colonne.ColumnName = "CODE_ENREGISTREMENT"
                        Case 31
                            colonne.Caption = "QUALIFIANT_LIBELLE"
                            colonne.ColumnName = "QUALIFIANT_LIBELLE"
                        Case 32
                            colonne.Caption = "ECR_CODEOPE"
                            colonne.ColumnName = "ECR_CODEOPE"
                        Case 34
                            colonne.Caption = "DOS_IBAN"
                            colonne.ColumnName = "DOS_IBAN"
                    End Select
                Case 6, 12, 14, 22, 26
                    colonne.DataType = Type.GetType("System.DateTime")
                    Select Case numColonne
                        Case 6
                            colonne.Caption = "DATE_CREATION_FICHIER"
                            colonne.ColumnName = "DATE_CREATION_FICHIER"
                        Case 12
                            colonne.Caption = "REL_DATE_DEBUT"
                            colonne.ColumnName = "REL_DATE_DEBUT"
                        Case 14
                            colonne.Caption = "REL_DATE_FIN"
                            colonne.ColumnName = "REL_DATE_FIN"
                        Case 22
                            colonne.Caption = "ECR_DATEOPE"
                            colonne.ColumnName = "ECR_DATEOPE"
                        Case 26
                            colonne.Caption = "ECR_DATEVAL"
                            colonne.ColumnName = "ECR_DATEVAL"
                    End Select
                Case 13, 15, 27
                    colonne.DataType = Type.GetType("System.Double")
                    Select Case numColonne
                        Case 13
                            colonne.Caption = "REL_SOLDE_DEBUT"
                            colonne.ColumnName = "REL_SOLDE_DEBUT"
                        Case 15
                            colonne.Caption = "REL_SOLDE_FIN"
                            colonne.ColumnName = "REL_SOLDE_FIN"
                        Case 27
                            colonne.Caption = "ECR_MONTANT"
                            colonne.ColumnName = "ECR_MONTANT"
                    End Select
                Case 29, 33
                    colonne.DataType = Type.GetType("System.Boolean")
                    colonne.DefaultValue = False
                    Select Case numColonne
                        Case 29
                            colonne.Caption = "CODE_INTEGRATION"
                            colonne.ColumnName = "CODE_INTEGRATION"
                        Case 33
                            colonne.Caption = "RESTRICTION"
                            colonne.ColumnName = "RESTRICTION"
                    End Select
            End Select
            TableDetailFichierAIntegrer.Columns.Add(colonne)
        Next
    End Sub

    ''' <summary>
    ''' Returns the module's own table instance, so callers see and modify the same rows the
    ''' routines here work on.
    ''' </summary>
    Public ReadOnly Property ReleveRecupererTableFichierAIntegrer() As DataTable
        Get
            Return TableDetailFichierAIntegrer
        End Get
    End Property

    ''' <summary>
    ''' Fills company name, label, branch and bank on every "01" row of the file that matches the
    ''' account and currency and still has an empty label.
    ''' </summary>
    Private Sub ReleveRenseignerCompteBancaireTable(ByVal strNomDuFichier As String, ByVal strCodeBanque As String, ByVal strCodeGuichet As String, ByVal strNumCompte As String, ByVal strCleRIB As String, ByVal strNomSociete As String, ByVal strIntituleCompte As String, ByVal strAgenceCompte As String, ByVal strBanqueCompte As String, ByVal strDeviseCompte As String)
        Dim vueTable As DataView
        Dim indexLigne As Integer
        Dim cles As Object() = New Object() {strNomDuFichier, "01", strCodeBanque, strCodeGuichet, strNumCompte, strCleRIB, strDeviseCompte, ""}
        indexLigne = 0
        ' The loop stops once Find returns -1. Each filled row gets a non-empty label and so stops
        ' matching the key, whose last element is "". A fresh sorted view is built on each pass,
        ' so the next unfilled duplicate, if any, is found.
        While indexLigne <> -1
            vueTable = New DataView(TableDetailFichierAIntegrer)
            vueTable.Sort = "Nom_Fichier, Code_Enregistrement, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, REL_DEVISE, DOS_INTITULE"
            indexLigne = vueTable.Find(cles)
            If indexLigne <> -1 Then
                vueTable(indexLigne)("SOC_NOM") = strNomSociete
                vueTable(indexLigne)("DOS_INTITULE") = strIntituleCompte
                vueTable(indexLigne)("DOS_AGENCE") = strAgenceCompte
                vueTable(indexLigne)("DOS_BANQUE") = strBanqueCompte
            End If
        End While
    End Sub

    ''' <summary>
    ''' Writes the integration report on each "01" row of the file and account whose report is still
    ''' empty. The loop ends the same way as the account filler: a row with a non-empty message no
    ''' longer matches the "" key.
    ''' </summary>
    Private Sub ReleveRenseignerRapportIntegrationExtrait(ByVal strMsgRapportIntegration As String, ByVal strNomDuFichier As String, ByVal strCodeBanque As String, ByVal strCodeGuichet As String, ByVal strNumCompte As String, ByVal strCleRIB As String, ByVal strDeviseCompte As String)
        Dim vueTable As DataView
        Dim indexLigne As Integer
        Dim cles As Object() = New Object() {strNomDuFichier, "01", strCodeBanque, strCodeGuichet, strNumCompte, strCleRIB, strDeviseCompte, ""}
        indexLigne = 0
        While indexLigne <> -1
            vueTable = New DataView(TableDetailFichierAIntegrer)
            vueTable.Sort = "Nom_Fichier, Code_Enregistrement, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, REL_DEVISE, Rapport_Integration"
            indexLigne = vueTable.Find(cles)
            If indexLigne <> -1 Then
                vueTable(indexLigne)("Rapport_Integration") = strMsgRapportIntegration
            End If
        End While
    End Sub

    ''' <summary>
    ''' Copies the module-level counts of integrated and rejected statements onto the file's "01"
    ''' rows whose two counters are both still at their default 0. An updated row stops matching the
    ''' key and drops out of later searches.
    ''' </summary>
    Private Sub ReleveRenseignerExtraitIntegresOuRejetes(ByVal strNomDuFichier As String)
        Dim vueTable As DataView
        Dim indexLigne As Integer
        Dim cles As Object() = New Object() {strNomDuFichier, "01", "0", "0"}
        indexLigne = 0
        vueTable = New DataView(TableDetailFichierAIntegrer)
        vueTable.Sort = "Nom_Fichier, Code_Enregistrement, Nb_Extraits_Integres, Nb_Extraits_Rejetes"
        ' BeginLoadData suspends notifications, index maintenance and constraints while the
        ' counters are written. EndLoadData restores them after the loop.
        vueTable.Table.BeginLoadData()
        While indexLigne <> -1
            indexLigne = vueTable.Find(cles)
            If indexLigne <> -1 Then
                vueTable(indexLigne)("Nb_Extraits_Integres") = intNBExtraitsIntegres
                vueTable(indexLigne)("Nb_Extraits_Rejetes") = intNBExtraitsRejetes
            End If
        End While
        vueTable.Table.EndLoadData()
    End Sub

    ''' <summary>
    ''' Deletes every row of the given file, whatever its record code. Deleted rows leave the view's
    ''' default current-rows filter, so Find eventually returns -1 and the loop ends.
    ''' </summary>
    Private Sub ReleveSupprimerEnregistrementLiesAuFichier(ByVal strNomDuFichier As String)
        Dim vueTable As DataView
        Dim indexLigne As Integer
        Dim cle As Object = strNomDuFichier
        indexLigne = 0
        vueTable = New DataView(TableDetailFichierAIntegrer)
        vueTable.Sort = "Nom_Fichier"
        While indexLigne <> -1
            indexLigne = vueTable.Find(cle)
            If indexLigne <> -1 Then
                vueTable(indexLigne).Delete()
            End If
        End While
    End Sub

    ''' <summary>
    ''' Deletes statement rows whose entry count is exactly 0. Rows whose count is DBNull are kept.
    ''' Returns True when the table ends up with no rows, so the caller can tell there is nothing
    ''' left to integrate.
    ''' </summary>
    Public Function ReleveSupprimerExtraitsVides() As Boolean
        Dim indexLigne As Integer = 0
        ' The index advances only when a row is kept, so after a deletion the same position is
        ' read again.
        While indexLigne <= TableDetailFichierAIntegrer.Rows.Count - 1
            If TableDetailFichierAIntegrer.Rows(indexLigne)("NB_ECRITURES_EXTRAIT") IsNot DBNull.Value AndAlso DirectCast(TableDetailFichierAIntegrer.Rows(indexLigne)("NB_ECRITURES_EXTRAIT"), Integer) = 0 Then
                TableDetailFichierAIntegrer.Rows(indexLigne).Delete()
            Else
                indexLigne += 1
            End If
        End While
        If TableDetailFichierAIntegrer.Rows.Count = 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Looks up the account just created for a company by its label and currency. With several
    ''' matches, the DESC ordering makes row 0 the highest DOS_CODE. Returns 0 when the query yields
    ''' no table or no row.
    ''' </summary>
    Private Function RecupererIdNouveauCompte(ByVal intIDSociete As Integer, ByVal strIntituleCompte As String, ByVal strDeviseCompte As String) As Integer
        Dim tableResultat As DataTable
        Dim idCompte As Integer
        Dim requete As String
        ' Single quotes in the label and currency are doubled so the literal SQL stays well
        ' formed.
        requete = "SELECT DOS_CODE from DOMICILIATION_SOCIETE WHERE SOC_CODE = " & CStr(intIDSociete) & " AND DOS_INTITULE = '" & Replace(strIntituleCompte, "'", "''") & "' AND DOS_DEVISE = '" & Replace(strDeviseCompte, "'", "''") & "' ORDER BY DOS_CODE DESC;"
        tableResultat = Nothing
        tableResultat = RecupererDonneesBase(requete, ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        If tableResultat Is Nothing Then
            Return 0
        End If
        If tableResultat.Rows.Count = 0 Then
            Return 0
        End If
        idCompte = CInt(tableResultat.Rows(0)("DOS_CODE"))
        Return idCompte
    End Function

    ''' <summary>
    ''' Parses a fixed-width currency-rate file into an untyped table whose columns all hold
    ''' strings. Returns Nothing if the file cannot be read or any field fails to convert.
    ''' </summary>
    Public Function CoursDeDeviseToDataTable(ByVal strCheminFichier As String) As DataTable
        Dim tableResultat As DataTable
        Try
            Dim tableCours As New DataTable
            tableCours.Columns.Add("ID_REMISE")
            tableCours.Columns.Add("DEV_ISO_DEVISE")
            tableCours.Columns.Add("DEV_INTITULE_DEVISE")
            tableCours.Columns.Add("DEV_TAUX")
            tableCours.Columns.Add("DEV_DECIMALE")
            tableCours.Columns.Add("DEV_DATE_MAJ")
            Dim dateMaj As DateTime
            ' A value of -1 means no "03" header has been read yet. Rates that appear before the
            ' first header keep this id and the current date and time.
            Dim idRemise As Integer = -1
            dateMaj = Now
            Using lecteur As New StreamReader(strCheminFichier)
                While Not lecteur.EndOfStream
                    Dim ligneFichier As String = lecteur.ReadLine()
                    ' Mid is 1-based, so the ISO code is characters 15 to 17 and the label is
                    ' characters 18 to 43.
                    If ligneFichier.StartsWith("06") Then
                        Dim ligneCours As DataRow = tableCours.NewRow()
                        ligneCours("ID_REMISE") = idRemise
                        ligneCours("DEV_ISO_DEVISE") = Trim(Mid(ligneFichier, 15, 3))
                        ligneCours("DEV_INTITULE_DEVISE") = Trim(Mid(ligneFichier, 18, 26))
                        Dim nbDecimales As Integer = CInt(Trim(Mid(ligneFichier, 77, 1)))
                        ' Characters 64 to 76 hold the rate as an integer, and character 77 gives
                        ' its number of decimals. For example, "0000001234567" with a decimals
                        ' digit of 4 gives 1234567 / 10^4 = 123.4567.
                        ligneCours("DEV_TAUX") = Convert.ToDouble(CDec(Trim(Mid(ligneFichier, 64, 13)))) / 10 ^ nbDecimales
                        ligneCours("DEV_DECIMALE") = nbDecimales
                        ligneCours("DEV_DATE_MAJ") = dateMaj
                        tableCours.Rows.Add(ligneCours)
                    ElseIf ligneFichier.StartsWith("03") Then
                        dateMaj = Transmission.TransmissionFormaterDates(Trim(Mid(ligneFichier, 27, 6)))
                        idRemise += 1
                    End If
                End While
                lecteur.Close()
            End Using
            tableResultat = tableCours
        Catch ex As Exception
            tableResultat = Nothing
        End Try
        Return tableResultat
    End Function

#End Region

End Module
'Fin du module standard Releves

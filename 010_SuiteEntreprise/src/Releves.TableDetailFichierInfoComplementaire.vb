' Scans the configured bank-file directory and fills one module-level DataTable with complementary
' information taken from each file. RelevesVerifierLesFichiersInfoComplementaire builds the
' 68-column schema on first use or clears the rows otherwise, and reads the user's "Autres" line
' lengths from an INI file. It then sends each file to an analysis routine, choosing by XML schema
' identifier or by the length of its first or second line. Last, it may filter the table by user
' profile and returns the shared table itself. The other routines work on that same table: they
' delete a file's rows, fill per-file counters in rows still at -1, and return a copy without
' extracts that have no entries. They sort on its columns, so the schema must exist before they
' are called.
Imports System.Data.SqlClient
Imports System.Text
Imports System.IO
Imports System.Math
Imports DevExpress.XtraPrinting
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports TurboDLL
Imports TurboDLL.General


Partial Module Releves

#Region "Déclarations des Tables de récupération des Infos sur les Relevés"
#End Region

#Region "Création des Tables de récupération des Infos sur les Relevés"
    '---------------------------------------------------------------------
    '- Procedure de création du schéma des tables ADO de récupération des Infos sur les Relevés
    '---------------------------------------------------------------------
    Private Sub ReleveCreerTableDetailFichierInfoComplementaire()
        'DECLARATIONS
        Dim ColSchema As DataColumn
        Dim index As Integer = 0
        ' Reset drops every column as well as every row, so rebuilding the schema never adds
        ' duplicate columns.
        TableDetailFichierInfoComplementaire.Reset()
        ' Each column is appended in loop order, so its ordinal equals the loop index: ID_RELEVE
        ' is column 0 and MATRICULE_PRESTATAIRE is column 67. A new column inserted anywhere but
        ' after 67 shifts the ordinal of every later column, and the type lists in the Case lines
        ' below would have to move with it.
        For index = 0 To 67
            ColSchema = New DataColumn
            Select Case index
                ' Each of the indices 0 to 67 falls in exactly one of the five type groups, so
                ' every added column receives a type and a name.
                Case 0, 13, 23, 28, 29
                    ColSchema.DataType = System.Type.GetType("System.Int32")
                    'ID_RELEVE
                    'ID_ECRITURE
                    'NB_ECRITURES
                    'NB_EXTRAITS_FICHIER
                    'NB_ECRITURES_FICHIER
                    Select Case index
                        Case 0
                            ColSchema.DefaultValue = 0
                            ColSchema.Caption = "ID_RELEVE"
                            ColSchema.ColumnName = "ID_RELEVE"
                        Case 13
                            ColSchema.DefaultValue = 0
                            ColSchema.Caption = "ID_ECRITURE"
                            ColSchema.ColumnName = "ID_ECRITURE"
                        Case 23
                            ColSchema.DefaultValue = 0
                            ColSchema.Caption = "NB_ECRITURES"
                            ColSchema.ColumnName = "NB_ECRITURES"
                        Case 28
                            ' The -1 default marks a per-file counter that has not been filled
                            ' yet. ReleveRenseignerNbExtraitsParFichier and
                            ' ReleveRenseignerNbEcrituresParFichier search for exactly this value.
                            ColSchema.DefaultValue = -1
                            ColSchema.Caption = "NB_EXTRAITS_FICHIER"
                            ColSchema.ColumnName = "NB_EXTRAITS_FICHIER"
                        Case 29
                            ColSchema.DefaultValue = -1
                            ColSchema.Caption = "NB_ECRITURES_FICHIER"
                            ColSchema.ColumnName = "NB_ECRITURES_FICHIER"
                        Case Else
                    End Select
                ' String columns default to the empty string, so new rows hold "" rather than
                ' DBNull unless a value is assigned.
                Case 1, 2, 4, 6, 7, 8, 9, 10, 11, 12, 14, 18, 19, 20, 21, 22, 25, 27, 34, 36, 37, 38, 39, 40, 41, 42, 43, 44, 48, 49, 50, 51, 52, 55, 57, 59, 60, 61, 63, 64, 66, 67
                    ColSchema.DefaultValue = ""
                    ColSchema.DataType = System.Type.GetType("System.String")
                    'NOM_FICHIER
                    'CODE_ENREGISTREMENT 
                    'CODE_OPERATION
                    'EMETEUR
                    'DOS_CB
                    'DOS_CG
                    'DOS_COMPTE
                    'DOS_CLERIB
                    'DOS_BANQUE
                    'RAPPORT_CONFORMITE
                    'ECR_DESTINATAIRE
                    'ECR_MONNAIE
                    'ECR_LIBELLE1
                    'ECR_LIBELLE2 + 3
                    'ECR_MOTIF_REJET
                    'NUMERO_RELEVE
                    'TYPE_EXTRAIT
                    'TYPE_ID
                    'STATUT
                    'INFOS_ADD
                    'MANDAT_REF
                    'ETAT_MANDAT
                    'NOM_CREANCIER
                    'COMPTE_CREANCIER
                    'NOM_DEBITEUR
                    'COMPTE_DEBITEUR
                    'ORIGINAL_MESSAGE_ID 
                    'ICQX
                    'ID_InfoCompl
                    'NOM_TITULAIRE
                    'LIBELLE_TRANS
                    'MCC
                    'TYPE_TRANS
                    'ECR_MONT_ORI
                    'COMPTE_CLIENT
                    'CODE_ENTITE
                    'NUMERO_CHEQUE
                    'ADRESSE
                    'CODE_STATUT
                    'DEVISE
                    'MATRICULE_PRESTATAIRE
                    Select Case index
                        Case 1
                            ColSchema.Caption = "NOM_FICHIER"
                            ColSchema.ColumnName = "NOM_FICHIER"
                        Case 2
                            ColSchema.Caption = "CODE_ENREGISTREMENT"
                            ColSchema.ColumnName = "CODE_ENREGISTREMENT"
                        Case 4
                            ColSchema.Caption = "CODE_OPERATION"
                            ColSchema.ColumnName = "CODE_OPERATION"
                        Case 6
                            ColSchema.Caption = "EMETEUR"
                            ColSchema.ColumnName = "EMETEUR"
                        Case 7
                            ColSchema.Caption = "DOS_CB"
                            ColSchema.ColumnName = "DOS_CB"
                        Case 8
                            ColSchema.Caption = "DOS_CG"
                            ColSchema.ColumnName = "DOS_CG"
                        Case 9
                            ColSchema.Caption = "DOS_COMPTE"
                            ColSchema.ColumnName = "DOS_COMPTE"
                        Case 10
                            ColSchema.Caption = "DOS_CLERIB"
                            ColSchema.ColumnName = "DOS_CLERIB"
                        Case 11
                            ColSchema.Caption = "DOS_BANQUE"
                            ColSchema.ColumnName = "DOS_BANQUE"
                        Case 12
                            ColSchema.Caption = "RAPPORT_CONFORMITE"
                            ColSchema.ColumnName = "RAPPORT_CONFORMITE"
                        Case 14
                            ColSchema.Caption = "ECR_DESTINATAIRE"
                            ColSchema.ColumnName = "ECR_DESTINATAIRE"
                        Case 18
                            ColSchema.Caption = "ECR_MONNAIE"
                            ColSchema.ColumnName = "ECR_MONNAIE"
                        Case 19
                            ColSchema.Caption = "ECR_LIBELLE1"
                            ColSchema.ColumnName = "ECR_LIBELLE1"
                        Case 20
                            ColSchema.Caption = "ECR_LIBELLE2"
                            ColSchema.ColumnName = "ECR_LIBELLE2"
                        Case 21
                            ColSchema.Caption = "ECR_LIBELLE3"
                            ColSchema.ColumnName = "ECR_LIBELLE3"
                        Case 22
                            ColSchema.Caption = "ECR_MOTIF_REJET"
                            ColSchema.ColumnName = "ECR_MOTIF_REJET"
                        Case 25
                            ColSchema.Caption = "NUMERO_RELEVE"
                            ColSchema.ColumnName = "NUMERO_RELEVE"
                        Case 27
                            ColSchema.Caption = "TYPE_EXTRAIT"
                            ColSchema.ColumnName = "TYPE_EXTRAIT"
                        Case 34
                            ColSchema.Caption = "TYPE_ID"
                            ColSchema.ColumnName = "TYPE_ID"
                        Case 36
                            ColSchema.Caption = "STATUT"
                            ColSchema.ColumnName = "STATUT"
                        Case 37
                            ColSchema.Caption = "INFOS_ADD"
                            ColSchema.ColumnName = "INFOS_ADD"
                        Case 38
                            ColSchema.Caption = "MANDAT_REF"
                            ColSchema.ColumnName = "MANDAT_REF"
                        Case 39
                            ColSchema.Caption = "ETAT_MANDAT"
                            ColSchema.ColumnName = "ETAT_MANDAT"
                        Case 40
                            ColSchema.Caption = "NOM_CREANCIER"
                            ColSchema.ColumnName = "NOM_CREANCIER"
                        Case 41
                            ColSchema.Caption = "COMPTE_CREANCIER"
                            ColSchema.ColumnName = "COMPTE_CREANCIER"
                        Case 42
                            ColSchema.Caption = "NOM_DEBITEUR"
                            ColSchema.ColumnName = "NOM_DEBITEUR"
                        Case 43
                            ColSchema.Caption = "COMPTE_DEBITEUR"
                            ColSchema.ColumnName = "COMPTE_DEBITEUR"
                        Case 44
                            ColSchema.Caption = "ORIGINAL_MESSAGE_ID"
                            ColSchema.ColumnName = "ORIGINAL_MESSAGE_ID"
                        Case 48
                            ColSchema.Caption = "ICQX"
                            ColSchema.ColumnName = "ICQX"
                        Case 49
                            ' This default replaces the empty-string default set above for this
                            ' column only; the column stays of type String.
                            ColSchema.DefaultValue = 0
                            ColSchema.Caption = "ID_InfoCompl"
                            ColSchema.ColumnName = "ID_InfoCompl"
                        Case 50
                            ColSchema.Caption = "NOM_TITULAIRE"
                            ColSchema.ColumnName = "NOM_TITULAIRE"
                        Case 51
                            ColSchema.Caption = "LIBELLE_TRANS"
                            ColSchema.ColumnName = "LIBELLE_TRANS"
                        Case 52
                            ColSchema.Caption = "MCC"
                            ColSchema.ColumnName = "MCC"
                        Case 55
                            ColSchema.Caption = "TYPE_TRANS"
                            ColSchema.ColumnName = "TYPE_TRANS"
                        Case 57
                            ColSchema.Caption = "ECR_MONT_ORI"
                            ColSchema.ColumnName = "ECR_MONT_ORI"
                        Case 59
                            ColSchema.Caption = "COMPTE_CLIENT"
                            ColSchema.ColumnName = "COMPTE_CLIENT"
                        Case 60
                            ' As for ID_InfoCompl, this String column gets a numeric default in
                            ' place of the empty string.
                            ColSchema.DefaultValue = 0
                            ColSchema.Caption = "CODE_ENTITE"
                            ColSchema.ColumnName = "CODE_ENTITE"
                        Case 61
                            ColSchema.Caption = "NUMERO_CHEQUE"
                            ColSchema.ColumnName = "NUMERO_CHEQUE"
                        Case 63
                            ColSchema.Caption = "ADRESSE"
                            ColSchema.ColumnName = "ADRESSE"
                        Case 64
                            ColSchema.Caption = "CODE_STATUT"
                            ColSchema.ColumnName = "CODE_STATUT"
                        Case 66
                            ColSchema.Caption = "DEVISE"
                            ColSchema.ColumnName = "DEVISE"
                        Case 67
                            ColSchema.Caption = "MATRICULE_PRESTATAIRE"
                            ColSchema.ColumnName = "MATRICULE_PRESTATAIRE"
                        Case Else
                    End Select
                Case 3, 5, 15, 16, 26, 46, 53, 54, 62, 65
                    ' Date columns get no DefaultValue, so a new row holds DBNull in them until a
                    ' date is assigned.
                    ColSchema.DataType = System.Type.GetType("System.DateTime")
                    'DATE_RECEPTION
                    'DATE_RELEVE
                    'ECR_DATE1
                    'ECR_DATE2
                    'DATE_REGLEMENT
                    'DATE_ACCEPTE
                    'DATE_DEBIT
                    'DATE_CREATION
                    'CHEQUE_CREATION
                    'DATE_ASSOCIE
                    Select Case index
                        Case 3
                            ColSchema.Caption = "DATE_RECEPTION"
                            ColSchema.ColumnName = "DATE_RECEPTION"
                        Case 5
                            ColSchema.Caption = "DATE_RELEVE"
                            ColSchema.ColumnName = "DATE_RELEVE"
                        Case 15
                            ColSchema.Caption = "ECR_DATE1"
                            ColSchema.ColumnName = "ECR_DATE1"
                        Case 16
                            ColSchema.Caption = "ECR_DATE2"
                            ColSchema.ColumnName = "ECR_DATE2"
                        Case 26
                            ColSchema.Caption = "DATE_REGLEMENT"
                            ColSchema.ColumnName = "DATE_REGLEMENT"
                        Case 46
                            ColSchema.Caption = "DATE_ACCEPTE"
                            ColSchema.ColumnName = "DATE_ACCEPTE"
                        Case 53
                            ColSchema.Caption = "DATE_DEBIT"
                            ColSchema.ColumnName = "DATE_DEBIT"
                        Case 54
                            ColSchema.Caption = "DATE_CREATION"
                            ColSchema.ColumnName = "DATE_CREATION"
                        Case 62
                            ColSchema.Caption = "CHEQUE_CREATION"
                            ColSchema.ColumnName = "CHEQUE_CREATION"
                        Case 65
                            ColSchema.Caption = "DATE_ASSOCIE"
                            ColSchema.ColumnName = "DATE_ASSOCIE"
                        Case Else
                    End Select
                Case 17, 24, 30, 31, 32, 33, 47, 56, 58
                    ' Amount columns have no default either, so a missing amount stays DBNull
                    ' rather than 0.
                    ColSchema.DataType = System.Type.GetType("System.Double")
                    'ECR_MONTANT
                    'MONTANT_TOTAL
                    'MONTANT_DEBITS
                    'MONTANT_CREDITS
                    'MONTANT_COMM_DEBITS
                    'MONTANT_COMM_CREDITS
                    'MONTANT_ACCEPTE
                    'ECR_MONT_CONV
                    'COMMISSION
                    Select Case index
                        Case 17
                            ColSchema.Caption = "ECR_MONTANT"
                            ColSchema.ColumnName = "ECR_MONTANT"
                        Case 24
                            ColSchema.Caption = "MONTANT_TOTAL"
                            ColSchema.ColumnName = "MONTANT_TOTAL"
                        Case 30
                            ColSchema.Caption = "MONTANT_DEBITS"
                            ColSchema.ColumnName = "MONTANT_DEBITS"
                        Case 31
                            ColSchema.Caption = "MONTANT_CREDITS"
                            ColSchema.ColumnName = "MONTANT_CREDITS"
                        Case 32
                            ColSchema.Caption = "MONTANT_COMM_DEBITS"
                            ColSchema.ColumnName = "MONTANT_COMM_DEBITS"
                        Case 33
                            ColSchema.Caption = "MONTANT_COMM_CREDITS"
                            ColSchema.ColumnName = "MONTANT_COMM_CREDITS"
                        Case 47
                            ColSchema.Caption = "MONTANT_ACCEPTE"
                            ColSchema.ColumnName = "MONTANT_ACCEPTE"
                        Case 56
                            ColSchema.Caption = "ECR_MONT_CONV"
                            ColSchema.ColumnName = "ECR_MONT_CONV"
                        Case 58
                            ColSchema.Caption = "COMMISSION"
                            ColSchema.ColumnName = "COMMISSION"
                        Case Else
                    End Select
                Case 35, 45
                    ' With no default, these flags start as DBNull, not False, so code reading
                    ' them must allow for a null.
                    ColSchema.DataType = GetType(Boolean)
                    Select Case index
                        Case 35
                            ColSchema.Caption = "RESTRICTION"
                            ColSchema.ColumnName = "RESTRICTION"
                        Case 45
                            ColSchema.Caption = "INTEGRABLE"
                            ColSchema.ColumnName = "INTEGRABLE"
                    End Select
            End Select
            ' The column is added after its type, default and name are set, because the name must
            ' be final when it enters the collection.
            TableDetailFichierInfoComplementaire.Columns.Add(ColSchema)
        Next index
    End Sub

#End Region

#Region "Récupérer les tables des Info Infos Complémentaires"
    Public Function ReleveRecupererTableDetailFichierInfoComplementaire() As DataTable
        ' Returns the shared table itself, not a copy, so any change made by the caller is seen by
        ' every routine in this module.
        Return TableDetailFichierInfoComplementaire
    End Function
#End Region

#Region "Supprimer les Enregistrement dans la Table qui sont liés à un fichier d'informations complémentaires"
    '----------------------------------------------------------------------------------------------------
    '- Procedure qui supprime les enregistrement dans la Table qui sont liés à un fichier d'informations complémentaires
    '----------------------------------------------------------------------------------------------------
    Private Sub ReleveSupprimerEnregistrementLiesAuFichierInfoComplementaire(ByVal strNomDuFichier As String)
        Dim FindRowsKeys As Object
        Dim intIndexRowFound As Integer
        Dim dataViewInfoComplementaire As DataView
        ' Specify nom de  fichier 
        FindRowsKeys = strNomDuFichier

        ' Initialisiation du résultat de la recherche
        intIndexRowFound = 0
        'Création du DataView trié
        dataViewInfoComplementaire = New DataView(TableDetailFichierInfoComplementaire)
        ' Find with a single key needs a view sorted on exactly that one column.
        dataViewInfoComplementaire.Sort = "NOM_FICHIER"
        ' The index starts at 0 only so the loop runs at least once. It stops when Find returns
        ' -1, meaning no row with this file name remains in the view.
        While intIndexRowFound <> -1
            intIndexRowFound = dataViewInfoComplementaire.Find(FindRowsKeys)
            If (intIndexRowFound <> -1) Then
                ' A deleted row leaves the view's current rows, so the next Find reaches the next
                ' row with the same name. With an empty name, only rows whose NOM_FICHIER is ""
                ' are removed.
                dataViewInfoComplementaire(intIndexRowFound).Delete()
            End If
        End While
    End Sub
#End Region

#Region "Renseigner le Nb d'Extraits par fichier"
    '----------------------------------------------------------------------------------------------------
    '- Procedure qui met à jour le Nb d'extraits par fichier
    '----------------------------------------------------------------------------------------------------
    Private Sub ReleveRenseignerNbExtraitsParFichier(ByVal strNomDuFichier As String, ByVal intNbExtraitsParFichier As Integer, ByVal strCodeOperation As String)
        Dim FindRowsKeys(2) As Object
        Dim intIndexRowFound As Integer
        Dim dataViewInfoComplementaire As DataView

        ' Specify nom de  fichier 
        FindRowsKeys(0) = strNomDuFichier
        ' Maps the operation code to the CODE_ENREGISTREMENT searched. "NF" and "COURS_DEVISE" are
        ' kept as they are, "CBDebit"/"FLUXCB" give "01", "IC"/"INTRADAY_DORVIMEX" give "10", and
        ' anything else gives 31, passed as a number. Example: "FLUXCB" updates the rows coded
        ' "01". IIf evaluates every branch, which does no harm here since all of them are
        ' constants.
        FindRowsKeys(1) = IIf(strCodeOperation = "NF" Or strCodeOperation = "COURS_DEVISE", strCodeOperation, IIf(strCodeOperation = "CBDebit" Or strCodeOperation = "FLUXCB", "01", IIf(strCodeOperation = "IC" Or strCodeOperation = "INTRADAY_DORVIMEX", "10", 31)))
        ' The -1 key limits the update to rows whose count is still unset. Once set, a file's
        ' count is not overwritten by a later call for the same file and code.
        FindRowsKeys(2) = -1

        ' Initialisiation du résultat de la recherche
        intIndexRowFound = 0
        'Création du DataView trié
        dataViewInfoComplementaire = New DataView(TableDetailFichierInfoComplementaire)
        ' The sort columns must be in the same order as the three key values (file name, record
        ' code, -1); otherwise Find compares the wrong columns.
        dataViewInfoComplementaire.Sort = "NOM_FICHIER, CODE_ENREGISTREMENT, NB_EXTRAITS_FICHIER"
        While intIndexRowFound <> -1
            ' Find returns the position of one matching row in the sorted view, or -1 when no row
            ' matches all three keys.
            intIndexRowFound = dataViewInfoComplementaire.Find(FindRowsKeys)

            If (intIndexRowFound <> -1) Then
                ' Setting the count moves this row out of the -1 key, so the next Find reaches
                ' another matching row. The loop ends when no row for this file and code still
                ' holds -1.
                dataViewInfoComplementaire(intIndexRowFound).Item("NB_EXTRAITS_FICHIER") = intNbExtraitsParFichier
            End If
        End While
    End Sub
#End Region
#Region "Renseigner le Nb d'Ecritures par fichier"
    '----------------------------------------------------------------------------------------------------
    '- Procedure qui met à jour le Nb d'écritures par fichier
    '----------------------------------------------------------------------------------------------------
    Private Sub ReleveRenseignerNbEcrituresParFichier(ByVal strNomDuFichier As String, ByVal intNbEcrituresParFichier As Integer, ByVal strCodeOperation As String)
        Dim FindRowsKeys(2) As Object
        Dim intIndexRowFound As Integer
        Dim dataViewInfoComplementaire As DataView

        ' Specify nom de  fichier 
        FindRowsKeys(0) = strNomDuFichier
        ' The mapping here keeps only "NF" unchanged. "COURS_DEVISE" falls through to the numeric
        ' 31 branch, so for it this routine searches code 31, while the extract routine searches
        ' "COURS_DEVISE".
        FindRowsKeys(1) = IIf(strCodeOperation = "NF", "NF", IIf(strCodeOperation = "CBDebit" Or strCodeOperation = "FLUXCB", "01", IIf(strCodeOperation = "IC" Or strCodeOperation = "INTRADAY_DORVIMEX", "10", 31)))
        FindRowsKeys(2) = -1

        ' Initialisiation du résultat de la recherche
        intIndexRowFound = 0
        'Création du DataView trié
        dataViewInfoComplementaire = New DataView(TableDetailFichierInfoComplementaire)
        ' The sort order mirrors FindRowsKeys: file name, record code, then the entry counter that
        ' is still -1.
        dataViewInfoComplementaire.Sort = "NOM_FICHIER, CODE_ENREGISTREMENT, NB_ECRITURES_FICHIER"
        While intIndexRowFound <> -1
            intIndexRowFound = dataViewInfoComplementaire.Find(FindRowsKeys)

            If (intIndexRowFound <> -1) Then
                ' As in the extract routine, the assignment takes the row out of the -1 key, and
                ' the loop stops once every matching row has its count.
                dataViewInfoComplementaire(intIndexRowFound).Item("NB_ECRITURES_FICHIER") = intNbEcrituresParFichier
            End If
        End While
    End Sub
#End Region

#Region "Supprimer les extraits qui n'ont pas d'Ecriture dans le fichier"
    Public Function ReleveSupprimerExtraitsVidesFichierInfoComplementaire() As DataTable
        'DECLARATIONS
        Dim i As Integer = 0
        Dim TableDetailFichierInfoComplementaireCopy As DataTable
        ' Works on a copy, so the shared table keeps its empty extracts for the other routines
        ' that read it.
        TableDetailFichierInfoComplementaireCopy = TableDetailFichierInfoComplementaire.Copy()
        ' The row count is read again on each pass, because deleting a row can shrink the
        ' collection while the loop runs.
        While i <= TableDetailFichierInfoComplementaireCopy.Rows.Count - 1
            ' Only rows whose NB_ECRITURES is exactly 0 are deleted. A DBNull count keeps the row,
            ' as does any non-zero count such as the default set in the schema.
            If TableDetailFichierInfoComplementaireCopy.Rows(i)("NB_ECRITURES") IsNot System.DBNull.Value AndAlso DirectCast(TableDetailFichierInfoComplementaireCopy.Rows(i)("NB_ECRITURES"), Integer) = 0 Then
                TableDetailFichierInfoComplementaireCopy.Rows(i).Delete()
            Else
                ' The index moves on only when the row is kept. When a deleted row leaves Rows,
                ' the next row takes position i and must be tested at the same index.
                i += 1
            End If
        End While
        ' The copy is returned to the caller; the module table is never replaced by it.
        Return TableDetailFichierInfoComplementaireCopy
    End Function
#End Region

#Region "Vérification des fichier afin de les placer dans les différentes tables, pour les pouvoir integrer "
    Public Function RelevesVerifierLesFichiersInfoComplementaire() As DataTable
        'DECLARATIONS
        Dim intLongueurDerniereLigneLue As Integer = 0
        Dim intNombreDeLignesDansFichier As Integer = 0
        Dim intNombreDeCaracteresDansfichier As Integer = 0
        Dim intLongueurLigneCourante As Integer = 0
        Dim strLigneCourante As String = ""
        ' 240 is both the first-line length that selects the AFB240 check and the second value of
        ' the default "Autres" pair.
        Dim intLongueurDerniereLigneAFB As Integer = 240
        Dim strLigneHelioFinance As String = ""
        Dim oStream As StreamReader
        Dim BooEstUnFichierHelioFinance As Boolean = False
        Dim IniFileVerifieImportFIC As GestionDesFichiersIni.GestionFichierIni
        Dim strCheminIniFile As String
        Dim VectValeursAutres() As String = Nothing
        Dim intCptVectAutres As Integer = 0

        ' Formatage du repertoire où il faut chercher les fichiers à analyser
        Dim directoryAFB As New DirectoryInfo(gstrCheminAFB)

        ' Début de la boucle
        '
        '   Control des fichiers déposés dans le répertoire spécifié
        '
        ' Initialisation des compteurs
        intNombreDeLignesDansFichier = 0
        intNombreDeCaracteresDansfichier = 0
        intLongueurLigneCourante = 0
        intLongueurLigneCourante = 0
        ' récupération des caractères Autres saisis dans le fichier Ini de L'utilisateur
        strCheminIniFile = My.Application.Info.DirectoryPath & "\" & "RalreRex.ini"
        IniFileVerifieImportFIC = New GestionDesFichiersIni.GestionFichierIni(strCheminIniFile)
        ' si la table n'est pas créé alors la créer sinon la vider
        If (TableDetailFichierInfoComplementaire.Columns.Count) = 0 Then
            ReleveCreerTableDetailFichierInfoComplementaire()
        Else
            ' BeginLoadData suspends notifications, index upkeep and constraint checks while the
            ' rows are cleared; EndLoadData turns them back on.
            TableDetailFichierInfoComplementaire.BeginLoadData()
            TableDetailFichierInfoComplementaire.Clear()
            TableDetailFichierInfoComplementaire.EndLoadData()
        End If

        Dim fichier As FileInfo
        ' When the key is absent, "-1" is returned. Together with an empty value, it leaves
        ' VectValeursAutres as Nothing, and Nothing is what the conformity checks then receive.
        strLigneHelioFinance = IniFileVerifieImportFIC.LireINI("Releves", "TypeFichierAutres", "-1")
        ' Traitement de la liste des fichiers dans le répertoire
        intCptVectAutres = 1
        intLongueurDerniereLigneLue = 0
        intNombreDeLignesDansFichier = 0
        intNombreDeCaracteresDansfichier = 0
        intLongueurLigneCourante = 0
        intLongueurLigneCourante = 0
        strLigneCourante = ""

        ' Debut des controles

        ' Controle 3 : Si différents des fichiers convenus (sauf si l'indicateur permet de le savoir) alors il faut
        '              voir s'il est considéré comme un fichier d'import ou non
        '              Note : Le bouton Droit peut rentrer dans cette case
        If strLigneHelioFinance <> "" AndAlso strLigneHelioFinance <> "-1" Then
            ' Slot 0 always holds the label "Autres"; the comma-separated values from the INI are
            ' copied from slot 1 on.
            ReDim VectValeursAutres(0)
            ' recuperer dans le fichier INI
            VectValeursAutres(0) = "Autres"
            ' After this ReDim the upper bound equals the number of INI values, which gives
            ' exactly one slot per value after the label.
            ReDim Preserve VectValeursAutres(Split(strLigneHelioFinance, ",", -1, CompareMethod.Text).Length)
            Split(strLigneHelioFinance, ",", -1, CompareMethod.Text).CopyTo(VectValeursAutres, 1)
            ' verifier si taille validité
            If VectValeursAutres.Length > 0 Then
                ' The vector is accepted only if every value is numeric and the total length is
                ' odd, meaning an even number of values. Example: "3,120" gives
                ' {"Autres","3","120"}, length 3, and is kept. "3" gives length 2, and "3,a" fails
                ' IsNumeric; both fall back to the default.
                For intCptVectAutres = 1 To VectValeursAutres.Length - 1
                    ' le tableau des valeurs Autres doit être un chiffre et un
                    If Not IsNumeric(VectValeursAutres(intCptVectAutres)) Or VectValeursAutres.Length Mod 2 = 0 Then
                        ' Pas valide donc prendre les valeurs par défaut
                        ReDim VectValeursAutres(2)
                        ' The fallback is the three-slot vector {"Autres","0","240"}. The numbers
                        ' are stored as strings because the array is of type String.
                        VectValeursAutres(0) = "Autres"
                        VectValeursAutres(1) = 0
                        VectValeursAutres(2) = intLongueurDerniereLigneAFB
                        ' Leaving the loop here matters, because the array was just resized and
                        ' the loop bound was computed for the old size.
                        Exit For
                    End If
                Next
            End If
        End If

        ' GetFiles lists only the top level of the directory; subfolders are not scanned.
        For Each fichier In directoryAFB.GetFiles()
            ' The attributes are compared for equality. Only a file marked exactly ReadOnly, or
            ' exactly ReadOnly plus Archive, is reset to Archive; read-only files with any other
            ' flag keep their attributes.
            If (File.GetAttributes(fichier.FullName) = (FileAttributes.ReadOnly Or FileAttributes.Archive) Or File.GetAttributes(fichier.FullName) = FileAttributes.ReadOnly) Then
                File.SetAttributes(fichier.FullName, FileAttributes.Archive)
            End If
            ' A fresh FileInfo is created so that the properties read below reflect the file after
            ' its attributes may have changed.
            fichier = New FileInfo(fichier.FullName)

            '        sur les fichiers .BAK pour éviter d'avoir un message à chaque fois
            If UCase(fichier.Extension) <> ".BAK" Then
                ' Lecture de la première ligne du fichier pour déterminer la taille
                oStream = New StreamReader(fichier.FullName, System.Text.Encoding.Default)
                ' This holds the length of the first line. In VB, Len of Nothing is 0, so an empty
                ' file gives 0 here.
                intLongueurDerniereLigneLue = Len(oStream.ReadLine)
                ' The second line is read from the same stream and trimmed before it is measured;
                ' only the 105-character test below uses this length.
                intNombreDeCaracteresDansfichier = Len(TransformeCStr(oStream.ReadLine, False, True).Trim)
                oStream.Close()

                'Test Format XML
                If Transmission.isXML(fichier.FullName) Then

                    'Lecture du document partiellement pour rechercher la structuration du code ISO 20022.

                    Dim DocRech As New StringBuilder
                    Dim StreamDoc As New StreamReader(fichier.FullName)

                    Try
                        ' The array declared with bound 1000 has 1001 elements, and ReadBlock
                        ' fills at most 1000 of them. Slots it leaves unfilled hold Chr(0) and are
                        ' appended as well. This is harmless, because the text is only searched
                        ' for substrings.
                        Dim XbufferRech(1000) As Char
                        StreamDoc.ReadBlock(XbufferRech, 0, 1000)

                        For i As Integer = 0 To XbufferRech.Length - 1
                            DocRech.Append(XbufferRech(i))
                        Next i

                    Finally
                        StreamDoc.Dispose()
                    End Try

                    ' Lowercasing lets the lowercase identifiers below match whatever case the
                    ' file uses.
                    Dim sData As String = DocRech.ToString.ToLower()

                    ' 4.4 Cash Management

                    'camt.054
                    Dim isHandled As Boolean = False
                    Dim camt054Info As camt_054_001_02.Document = Nothing
                    ' The camt.054 check and the SEPAMAIL check below are not gated by isHandled,
                    ' so one file can go through both analyses. The later checks run only while
                    ' isHandled is still False.
                    If sData.Contains("camt.054.001.02") AndAlso IsCamt054(fichier.FullName, camt054Info) Then
                        RelevesAnalyseCamt054(camt054Info, fichier)
                        isHandled = True
                    End If

                    Dim SEPAMAILMissiveFileInfo As TurboDLL.SEPAMAIL.SEPAMAIL_Fichier = Nothing
                    ' This test reads the whole file through TurboDLL rather than the
                    ' 1000-character buffer, and it does not depend on the schema identifier.
                    If TurboDLL.Transmission.IsSEPAMAIL(fichier.FullName) AndAlso IsSMRMissiveFile(fichier.FullName, SEPAMAILMissiveFileInfo) Then
                        RelevesAnalyseSEPAmailMissiveFile(SEPAMAILMissiveFileInfo, fichier)
                        isHandled = True
                    End If

                    'pain.002.001.03
                    Dim pain213Info As pain_002_001_03.Document = Nothing
                    ' From here on, the first identifier found wins. pain.002.001.03 is tested
                    ' before pain.002.001.02, then acmt.022, then acmt.02z. Each analysis receives
                    ' the document variable that was passed to its matching Is check.
                    If Not isHandled AndAlso sData.Contains("pain.002.001.03") AndAlso IsPain213(fichier.FullName, pain213Info) Then
                        RelevesAnalysePain213(pain213Info, fichier)
                        isHandled = True
                    End If

                    'pain.002.001.02
                    Dim pain212Info As pain_002_001_02.Document = Nothing
                    If Not isHandled AndAlso sData.Contains("pain.002.001.02") AndAlso IsPain212(fichier.FullName, pain212Info) Then
                        RelevesAnalysePain212(pain212Info, fichier)
                        isHandled = True
                    End If

                    'Acmt.022.001.02
                    Dim acmt022Info As acmt_022_001_02.Document = Nothing
                    If Not isHandled AndAlso sData.Contains("acmt.022.001.02") AndAlso IsAcmt022(fichier.FullName, acmt022Info) Then
                        RelevesAnalyseAcmt022(acmt022Info, fichier)
                        isHandled = True
                    End If

                    'acmt02z
                    Dim acmt02zInfo As acmt_02z_001_01.Document = Nothing
                    ' An XML file that matches none of these identifiers is skipped without any
                    ' message, and the line-length tests are never tried on it.
                    If Not isHandled AndAlso sData.Contains("acmt.02z.001.01") AndAlso IsAcmt02z(fichier.FullName, acmt02zInfo) Then
                        RelevesAnalyseAcmt02z(acmt02zInfo, fichier)
                        isHandled = True
                    End If

                ElseIf intLongueurDerniereLigneLue = intLongueurDerniereLigneAFB Then ' Controle des fichiers AFB240
                    ' The length tests run in order, and the first match decides the format. A
                    ' first line of exactly 240 characters is handled as AFB240 before any other
                    ' length is examined.
                    RelevesControleConformiteFichiersInfoComplementaire(fichier.FullName, VectValeursAutres, intLongueurDerniereLigneAFB, True)

                ElseIf intLongueurDerniereLigneLue = 300 Then ' Controle des fichiers AFB320
                    ' A first line of exactly 300 characters selects the 300-character check.
                    RelevesControleConformiteFichiersInfoComplementaire(fichier.FullName, VectValeursAutres, 300, True)

                ElseIf intLongueurDerniereLigneLue <= 80 Then
                    ' Any first line of 80 characters or fewer lands here, including an empty file
                    ' with length 0. Such a file never reaches the 105, 133 or 2000 tests.
                    RelevesControleConformiteFichiersInfoComplementaire(fichier.FullName, VectValeursAutres, 80, True)

                ElseIf intNombreDeCaracteresDansfichier = 105 Then ' Controle des fichiers AFB120
                    ' This is the only branch decided by the second line. Example: a first line of
                    ' 120 characters and a trimmed second line of 105 give the 105 check, while a
                    ' first line of 133 with a 105 second line also gives 105, because this test
                    ' comes first.
                    RelevesControleConformiteFichiersInfoComplementaire(fichier.FullName, VectValeursAutres, 105, True)

                ElseIf intLongueurDerniereLigneLue = 133 Then ' Controle des fichiers AFB133
                    ' Reached only when the first line is exactly 133 characters and the second
                    ' line is not 105 characters long.
                    RelevesControleConformiteFichiersInfoComplementaire(fichier.FullName, VectValeursAutres, 133, True)

                ElseIf intLongueurDerniereLigneLue = 2000 Then ' Controle des fichiers de 2000 caractères
                    ' A file whose lengths match none of these branches is ignored, and no row is
                    ' added for it.
                    RelevesControleConformiteFichiersInfoComplementaire(fichier.FullName, VectValeursAutres, 2000, True)

                End If
            End If
        Next
        Dim IsProfilRestreinSocieteComptes As Boolean = False
        'Restriction par Profil au Fichier des Comptes Bancaires en cours
        If DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
            ' The current profile is found by the user name held in
            ' gstrNomUtilisateurProfilEnCours.
            Dim leProfilCourant As GestionFichierXML.PROFILS = GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours))
            IsProfilRestreinSocieteComptes = leProfilCourant.RESTREINDRE_SOCIETES_COMPTES

            If IsProfilRestreinSocieteComptes Then
                ' The table is filtered in place only for profiles flagged
                ' RESTREINDRE_SOCIETES_COMPTES, after every file has been analysed.
                CleanDataTableFichierInfoComplementaire()
            End If
        End If

        ' Returns the shared module table itself, the same object that
        ' ReleveRecupererTableDetailFichierInfoComplementaire hands out.
        Return TableDetailFichierInfoComplementaire

    End Function

#End Region

End Module

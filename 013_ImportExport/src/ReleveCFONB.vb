' Builds bank statement text in the CFONB 120-character layout for one domiciliation account code.
' ToString returns a single block. Generer_SepareParMois returns one block per statement month, in
' a dictionary keyed by a month-suffixed output path. Both read the caller-set properties
' (DosCode, DateDebut, DateFin, LstEcritures, optionally SoldeDebut) and fetch the account string
' and currency from DOMICILIATION_SOCIETE. They then write a 01 opening record, one 04 record per
' entry with optional 05 complementary and comment records, and a 07 closing record whose balance
' is the opening balance plus each entry's ECR_MONTANT_TRANSMIS. Each written entry also produces
' one EntreeRapport line, and every record starts with the same 32-character prefix cut from the
' account string.
Imports System.Text
Imports System.Collections.Generic
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports TurboDLL.General

Public Class ReleveCFONB
    Inherits Object


#Region "Variables Récupérées"

    ''' <summary>
    ''' Used only as the NomFichier value of the report entries written by ToString;
    ''' Generer_SepareParMois derives its paths from its own argument instead.
    ''' </summary>
    Private _CheminFichierExporte As String
    Public Property CheminFichierExporte() As String
        Get
            Return _CheminFichierExporte
        End Get
        Set(ByVal value As String)
            _CheminFichierExporte = value
        End Set
    End Property
    ''' <summary>
    ''' Passed unchanged to General.CalculerSoldeDebutEtFinReleve when the opening balance has to be
    ''' computed.
    ''' </summary>
    Private typeDate As General.enumTypeDateExportReleveCFONB
    Public Property TypeDateExport() As General.enumTypeDateExportReleveCFONB
        Get
            Return typeDate
        End Get
        Set(ByVal value As General.enumTypeDateExportReleveCFONB)
            typeDate = value
        End Set
    End Property
    ''' <summary>
    ''' Start of the export period: its DDMMYY dates the first 01 record, and in
    ''' Generer_SepareParMois its yyyy-MM also names the first monthly file.
    ''' </summary>
    Private _dateDebut As Date
    Public Property DateDebut() As Date
        Get
            Return _dateDebut
        End Get
        Set(ByVal value As Date)
            _dateDebut = value
        End Set
    End Property
    ''' <summary>
    ''' End of the export period: it dates the final 07 record in both methods and is passed to the
    ''' balance computation.
    ''' </summary>
    Private _dateFin As Date
    Public Property DateFin() As Date
        Get
            Return _dateFin
        End Get
        Set(ByVal value As Date)
            _dateFin = value
        End Set
    End Property
    ''' <summary>
    ''' Must parse as a Long, because both methods run it through Long.Parse before concatenating it
    ''' into the DOMICILIATION_SOCIETE query; a non-numeric value surfaces as the "Impossible de
    ''' récupérer le RIB" exception.
    ''' </summary>
    Private _DosCode As String
    Public Property DosCode() As String
        Get
            Return _DosCode
        End Get
        Set(ByVal value As String)
            _DosCode = value
        End Set
    End Property
    ''' <summary>
    ''' Overwritten by both generation methods with the count of entries in the view, so the caller
    ''' reads it after generation.
    ''' </summary>
    Private _intNbEcritures As Integer
    Public Property NbEcritures() As Integer
        Get
            Return _intNbEcritures
        End Get
        Set(ByVal value As Integer)
            _intNbEcritures = value
        End Set
    End Property
    ''' <summary>
    ''' Nullable so that "not supplied" differs from a zero balance: when empty, both methods
    ''' compute the opening balance through CalculerSoldeDebutEtFinReleve; when set, its value is
    ''' used directly.
    ''' </summary>
    Private _soldeDebut As Nullable(Of Decimal)
    Public Property SoldeDebut() As Decimal
        Get
            ' Reads Value directly, so SoldeDebut must have been assigned before this getter is
            ' used.
            Return _soldeDebut.Value
        End Get
        Set(ByVal value As Decimal)
            _soldeDebut = value
        End Set
    End Property
    ''' <summary>
    ''' Read only by Generer_SepareParMois, and only on the branch where SoldeDebut has been
    ''' supplied.
    ''' </summary>
    Private _soldeFin As Decimal = 0
    Public Property SoldeFin() As Decimal
        Get
            Return _soldeFin
        End Get
        Set(ByVal value As Decimal)
            _soldeFin = value
        End Set
    End Property
    ''' <summary>
    ''' Source of the 04 records, taken in view order. Columns read are ECR_DATEOPE, ECR_DATEVAL,
    ''' ECR_CODEOPE, ECR_LIBELLE, ECR_NUMPIECE, ECR_MONTANT_TRANSMIS, ECR_REF and ECR_NUM_04, plus
    ''' REL_DATE_DEBUT and REL_DATE_FIN for the monthly split. A null or empty view counts as "no
    ''' entries".
    ''' </summary>
    Private _lstEcritures As DataView
    Public Property LstEcritures() As DataView
        Get
            Return _lstEcritures
        End Get
        Set(ByVal value As DataView)
            _lstEcritures = value
        End Set
    End Property
    ''' <summary>
    ''' When True, each entry with a non-empty ECR_NUM_04 is followed by 05 records looked up in the
    ''' shared views of General.
    ''' </summary>
    Private _isExportEcrituresComplementaires As Boolean
    Public Property isExportEcrituresComplementaires() As Boolean
        Get
            Return _isExportEcrituresComplementaires
        End Get
        Set(ByVal value As Boolean)
            _isExportEcrituresComplementaires = value
        End Set
    End Property
#End Region

#Region "Méthodes"

    ''' <summary>
    ''' Génère le contenu des relevés CFONB, séparé par mois
    ''' </summary>
    ''' <param name="CheminFichierDestination">Le chemin du fichier plat de destination, décliné par mois</param>
    ''' <param name="err">Chaine argument par référence retournant l'éventuel message d'erreur (Chaine vide si pas d'erreur) </param>
    ''' <history>
    ''' 01/08/2011 Création 
    ''' </history>
    Public Function Generer_SepareParMois(ByVal CheminFichierDestination As String, ByRef err As String) As Dictionary(Of String, String)
        ' The destination is split so that each month's path can be rebuilt as base_yyyy-MM.ext;
        ' for example, C:\out\releve.txt with a March 2011 start gives C:\out\releve_2011-03.txt.
        Dim strDirectoryName As String = System.IO.Path.GetDirectoryName(CheminFichierDestination)
        Dim strFileName As String = System.IO.Path.GetFileNameWithoutExtension(CheminFichierDestination)
        Dim strExtension As String = System.IO.Path.GetExtension(CheminFichierDestination).Replace(".", "")
        Dim Current_CheminCompletFichier As String = String.Empty

        '----On a besoin de dico pour avoir le titre du fichier avec le nom de fichier et le contenu
        Dim dicoCheminFichierContenuExtraits As New Dictionary(Of String, String)
        ' Holds only the month currently being written; at each month change its text is stored in
        ' the dictionary and a fresh builder replaces it.
        Dim Current_sbReleve As New StringBuilder

        Try
            Dim CurrentDate As Date

            CurrentDate = DateDebut
            ' The first file takes its month from DateDebut, not from the first entry's statement
            ' date.
            Current_CheminCompletFichier = System.IO.Path.Combine(strDirectoryName, strFileName & "_" & CurrentDate.ToString("yyyy-MM") & "." & strExtension)

            Dim decSolde As Decimal = 0, decSoldeApresDernierMouvement As Decimal = 0, _nbEcritures As Integer = 0
            Dim dvEcritures As DataView = Nothing

            ' Stays "EUR" unless the account row has a non-empty DOS_DEVISE; the value is written
            ' as-is into the 3-character currency field.
            Dim currentDevise As String = "EUR"
            ' The balance computation only runs when no opening balance was supplied; either way,
            ' decSolde ends up holding the opening balance used below.
            If Not _soldeDebut.HasValue Then
                '----Récupération de la période, des mouvements en erreur et du rib du releve
                General.CalculerSoldeDebutEtFinReleve(DosCode, DateDebut, DateFin, decSolde, decSoldeApresDernierMouvement, _nbEcritures, False, TypeDateExport)
            Else
                decSolde = _soldeDebut.Value
                decSoldeApresDernierMouvement = _soldeFin
            End If

            '----Récupération des ecritures en erreur
            If _lstEcritures IsNot Nothing AndAlso _lstEcritures.Count > 0 Then
                dvEcritures = _lstEcritures
            End If

            '----Pas de mouvement en cours / en erreur pour ce releve
            If dvEcritures Is Nothing OrElse dvEcritures.Count = 0 Then
                ' With no entries the result is an empty dictionary rather than Nothing, and err
                ' is left as the caller set it.
                Return dicoCheminFichierContenuExtraits
            End If

            ' Stays empty if the row is missing or has neither DOS_CB nor DOS_IBAN; the first
            ' Substring of the header then throws, and the outer Catch ends generation.
            Dim strCompte As String = String.Empty
            Try
                ' Any failure here, including a non-numeric DosCode, is replaced by a generic
                ' message naming the code, so the inner exception text does not reach err.
                Dim drDossier As DataRow = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & Long.Parse(_DosCode).ToString(), TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD)
                If drDossier IsNot Nothing Then
                    If Not General.IsEmpty(drDossier.Item("DOS_CB")) Then
                        ' The three columns are concatenated; the records then cut this string as
                        ' 5, 5 and 11 characters, and the report cuts a further 2, so at least 21
                        ' characters are needed for the records.
                        strCompte = String.Format("{0}{1}{2}", drDossier.Item("DOS_CB"), drDossier.Item("DOS_CG"), drDossier.Item("DOS_COMPTE"))
                    ElseIf Not General.IsEmpty(drDossier.Item("DOS_IBAN")) Then
                        ' IBAN fallback: the first four characters are dropped before the same
                        ' 5/5/11 cuts are applied.
                        strCompte = TurboDLL.General.CutString(drDossier.Item("DOS_IBAN"), 4, drDossier.Item("DOS_IBAN").ToString.Length - 4)
                    End If
                    '----Récupérer la devise
                    If Not General.IsEmpty(drDossier.Item("DOS_DEVISE")) Then
                        currentDevise = drDossier.Item("DOS_DEVISE")
                    End If
                End If
            Catch ex As Exception
                Throw New Exception("Impossible de récupérer le RIB depuis le compte de code " & _DosCode)
            End Try

            ' The yyyyMM of the statement month being written; it stays empty until the first
            ' entry is read.
            Dim Current_DateRelevé As String = String.Empty
            ' Running balance, starting at the opening balance and increased by each entry's
            ' amount. It feeds both the 07 record and the next 01 record at every month change,
            ' and the final 07.
            Dim Current_DecSolde As Decimal = decSolde

            '---initialisation à partir du solde de début de la première écriture qui sera ajouté à la bonne ligne plus loin
            '----Attention: on réinitialise pas la dateDebut qui elle est globale à tout le fichier
            With Current_sbReleve
                ' Opening 01 record of 120 characters: 2 code + 5 + 4 blanks + 5 + 3 currency +
                ' "2" + blank + 11 + 2 blanks + 6 date + 50 blanks + 14 amount + 16 blanks.
                .Append("01")
                .Append(strCompte.Substring(0, 5))
                .Append(New String(" "c, 4))
                .Append(strCompte.Substring(5, 5))
                .Append(currentDevise)
                .Append("2"c)
                .Append(" "c)
                .Append(strCompte.Substring(10, 11))
                .Append(New String(" "c, 2))
                ' The date is rendered as DDMMYY; for example, 5 March 2011 becomes "050311".
                .Append(String.Format("{0}{1}{2}", ComblerString(CurrentDate.Day.ToString, True, "0"c, 2), ComblerString(CurrentDate.Month, True, "0"c, 2), ComblerString(CurrentDate.Year.ToString.Substring(2, 2), True, "0"c, 2)))
                .Append(New String(" "c, 50))
                ' Thirteen zero-padded characters from DecimalToString plus one character from
                ' CaractereDerniereDecimale fill the 14-character amount field.
                .Append(ComblerString(DecimalToString(decSolde), True, "0"c, 13) & CaractereDerniereDecimale(decSolde))
                .Append(New String(" "c, 16)).Append(ControlChars.NewLine)
            End With

            '----Nombre d'écritures
            NbEcritures = dvEcritures.Count

            '----Ajout des écritures
            For k As Integer = 0 To dvEcritures.Count - 1

                ' CDate throws on DBNull or an unconvertible value, and the outer Catch then
                ' discards every month already built.
                Dim dateoper As Date = CDate(dvEcritures(k).Item("ECR_DATEOPE"))
                Dim datevalue As Date = CDate(dvEcritures(k).Item("ECR_DATEVAL"))
                ' The entry's statement start month, not its operation date, decides its file.
                ' Entries must therefore be grouped by statement month in the view; a month that
                ' reappears later opens a second file, which AddToDictionary renames.
                Dim DateDebutReleveEcriture As Date = dvEcritures.Item(k).Item("REL_DATE_DEBUT")
                Dim DateFinReleveEcriture As Date = dvEcritures.Item(k).Item("REL_DATE_FIN")

                '----Il faut créer un nouveaux fichier si on atteint un nouveau mois de Releve
                If String.IsNullOrEmpty(Current_DateRelevé) Then
                    ' The first entry only records its month; the header already written for
                    ' DateDebut's month is kept.
                    Current_DateRelevé = DateDebutReleveEcriture.ToString("yyyyMM")

                ElseIf Not Current_DateRelevé.Equals(DateDebutReleveEcriture.ToString("yyyyMM")) Then
                    ' Last day of the month before the new statement: for example, REL_DATE_DEBUT
                    ' 15/04/2011 gives 31/03/2011, which dates both the closing 07 of the March
                    ' file and the 01 of the April file.
                    CurrentDate = New Date(DateDebutReleveEcriture.Year, DateDebutReleveEcriture.Month, 1).AddDays(-1)

                    '----Ecrit la ligne finale du fichier 
                    EcrireLigne07(Current_sbReleve, strCompte, currentDevise, Current_DecSolde, CurrentDate)


                    ' Stores the finished month under its path; AddToDictionary adds a numeric
                    ' suffix if that path is already a key.
                    AddToDictionary(dicoCheminFichierContenuExtraits, Current_CheminCompletFichier, Current_sbReleve.ToString)

                    '----Créer un nouveau fichier pour le mois suivant
                    Current_sbReleve = New StringBuilder
                    ' For example, 31/03/2011 plus one day gives 2011-04, so the next file is
                    ' base_2011-04.ext.
                    Current_CheminCompletFichier = System.IO.Path.Combine(strDirectoryName, strFileName & "_" & CurrentDate.AddDays(1).ToString("yyyy-MM") & "." & strExtension)


                    '----Ecrire la première ligne
                    EcrireLigne01(Current_sbReleve, strCompte, currentDevise, Current_DecSolde, CurrentDate)

                    Current_DateRelevé = DateDebutReleveEcriture.ToString("yyyyMM")
                    ' Moves CurrentDate to the first day of the new statement month, once both
                    ' boundary records have used the month-end date.
                    CurrentDate = CurrentDate.AddDays(1)
                End If


                ' Written after any month switch, so NomFichier is the new month's path as it was
                ' before any renaming by AddToDictionary. Ecriture is the 1-based index in the
                ' whole view, not within the month.
                EcrireEntreeRapport(Current_CheminCompletFichier, dvEcritures, strCompte, k)


                Dim Current_decMntTransmis As Decimal = TurboDLL.General.TransformeCDec(dvEcritures(k).Item("ECR_MONTANT_TRANSMIS"), 0)

                ' Example: opening balance 100.00, March entries +20.00 and -5.00; the first April
                ' entry then finds 115.00, and both the March 07 and the April 01 carry 115.00.
                Current_DecSolde += Current_decMntTransmis
                EcrireLigne04(Current_sbReleve, dvEcritures, currentDevise, strCompte, k, dateoper, datevalue)

                '----ECRITURES COMPLEMENTAIRES
                If isExportEcrituresComplementaires Then

                    ' The link key between the entry and its rows in the shared complementary and
                    ' comment views.
                    Dim Cur_Num_04 As String = General.TransformeCStr(dvEcritures.Item(k).Item("ECR_NUM_04"), False, True)

                    If Not String.IsNullOrEmpty(Cur_Num_04) Then

                        Dim fRows() As DataRowView = Nothing
                        Try
                            ' FindRows needs the shared view sorted on this key. Any exception,
                            ' including a view that was never set, is logged, and Continue For
                            ' also skips this entry's comment records; its 04 record is already
                            ' written.
                            fRows = General.dvEcrituresComplementaires.FindRows(Cur_Num_04)
                        Catch ex As Exception
                            AddErreurSev2ToLog(String.Format("ERREUR_RECUP_ROWS > {0} {1}", ex.Message, ex.StackTrace))
                            Continue For
                        End Try

                        If fRows IsNot Nothing AndAlso fRows.Length > 0 Then

                            For j As Integer = 0 To fRows.Length - 1
                                ' Each matching row becomes one 05 record, dated with this entry's
                                ' operation date rather than a date from the row.
                                EcrireLigne05_EcrituresComplementaires(Current_sbReleve, currentDevise, strCompte, dateoper, fRows, j)
                            Next j
                        End If


                        ' commentaires associés à l'écriture RL
                        Dim rowsComm() As DataRowView
                        ' The null-conditional makes a missing comment view yield Nothing, so no
                        ' comment records are written and nothing is logged.
                        rowsComm = General.dvEcrituresCommentaire?.FindRows(Cur_Num_04)

                        If rowsComm IsNot Nothing AndAlso rowsComm.Length > 0 Then

                            For n As Integer = 0 To rowsComm.Length - 1
                                EcrireLigne05_EcrituresCommentaire(Current_sbReleve, currentDevise, strCompte, dateoper, rowsComm, n)
                            Next

                        End If
                    End If
                End If

            Next

            ' The last month closes on DateFin, while earlier months close on their month end; the
            ' balance is the running total after every entry.
            EcrireLigne07_FinFichier(Current_sbReleve, currentDevise, strCompte, Current_DecSolde)

            AddToDictionary(dicoCheminFichierContenuExtraits, Current_CheminCompletFichier, Current_sbReleve.ToString)

        Catch ex As Exception
            ' On any failure err receives the message plus the stack trace, and Nothing is
            ' returned, dropping months already built. On success err is never assigned, so the
            ' caller must initialise it.
            err = ex.Message & ex.StackTrace
            Return Nothing
        End Try


        Return dicoCheminFichierContenuExtraits
    End Function

    ''' <summary>
    ''' Adds the content under a unique key. While the path exists, a 3-digit counter is appended to
    ''' the current name: if releve_2011-03.txt is taken, the first try is releve_2011-03_001.txt,
    ''' and a further clash builds on that name to give releve_2011-03_001_002.txt.
    ''' </summary>
    Private Sub AddToDictionary(ByRef dicoCheminFichierContenuExtraits As Dictionary(Of String, String), current_CheminCompletFichier As String, Current_sbReleve As String)

        Try
            ' ByRef lets a replacement dictionary reach the caller.
            If dicoCheminFichierContenuExtraits Is Nothing Then
                dicoCheminFichierContenuExtraits = New Dictionary(Of String, String)
            End If

            Dim icpt As Integer = 0
            While dicoCheminFichierContenuExtraits.ContainsKey(current_CheminCompletFichier)
                icpt += 1
                Dim Extension As String = Path.GetExtension(current_CheminCompletFichier)
                Dim Filename, DirectoryName As String
                Filename = Path.GetFileNameWithoutExtension(current_CheminCompletFichier)
                DirectoryName = Path.GetDirectoryName(current_CheminCompletFichier)
                Filename = Filename & "_" & icpt.ToString.PadLeft(3, "0"c)
                current_CheminCompletFichier = Path.Combine(DirectoryName, String.Format("{0}{1}", Filename, Extension))
            End While
            dicoCheminFichierContenuExtraits.Add(current_CheminCompletFichier, Current_sbReleve)
        Catch ex As Exception
            ' A failure is only logged; that month's text is then missing from the result, and err
            ' is not set.
            AddErreurSev2ToLog(String.Format("AddToDictionary > Erreur > {0} {1}", ex.Message, ex.StackTrace))
        End Try

    End Sub

    ''' <summary>
    ''' One report line per 04 record, always flagged correct with "Traitement Correct". Compte
    ''' shows the account string cut into groups of 5, 5, 11 and 2 characters.
    ''' </summary>
    Private Shared Sub EcrireEntreeRapport(ByVal Current_CheminCompletFichier As String, dvEcritures As DataView, strCompte As String, i As Integer)
        Dim entree As EntreeRapport = New EntreeRapport()

        With entree
            .Add("NomFichier", Current_CheminCompletFichier)
            .Add("Ecriture", i + 1)
            .Add("Date d'opération", TransformeCDateTime(dvEcritures.Item(i).Item("ECR_DATEOPE")).ToShortDateString())
            .Add("Date de valeur", TransformeCDateTime(dvEcritures.Item(i).Item("ECR_DATEVAL")).ToShortDateString())
            .Add("Compte", String.Format("{0} {1} {2} {3}", CutString(strCompte, 5), CutString(strCompte, 5, 5), CutString(strCompte, 10, 11), CutString(strCompte, 21, 2)))
            .Add("Correct", True)
            .Add("Commentaire", "Traitement Correct")
        End With

        entree.Write()
    End Sub

    ''' <summary>
    ''' Final 07 record for Generer_SepareParMois: the same 120-character layout as the 01 record,
    ''' dated DateFin and carrying the balance passed in.
    ''' </summary>
    Private Sub EcrireLigne07_FinFichier(ByRef Current_sbReleve As StringBuilder, devise As String, strCompte As String, Current_decSolde As Decimal)

        With Current_sbReleve
            .Append("07")
            .Append(strCompte.Substring(0, 5))
            .Append(New String(" "c, 4))
            .Append(strCompte.Substring(5, 5))
            .Append(devise)
            .Append("2"c)
            .Append(" "c)
            .Append(strCompte.Substring(10, 11))
            .Append(New String(" "c, 2))
            .Append(String.Format("{0}{1}{2}", ComblerString(DateFin.Day.ToString, True, "0"c, 2), ComblerString(DateFin.Month, True, "0"c, 2), ComblerString(DateFin.Year.ToString.Substring(2, 2), True, "0"c, 2)))
            .Append(New String(" "c, 50))
            .Append(ComblerString(DecimalToString(Current_decSolde), True, "0"c, 13) & CaractereDerniereDecimale(Current_decSolde))
            .Append(New String(" "c, 16)).Append(ControlChars.NewLine)
        End With

    End Sub

    ''' <summary>
    ''' Comment 05 record with the same layout as the complementary variant: the 32-character
    ''' prefix, the row's ECR_CODEOPE, DDMMYY of DateEcriture, 5 blanks, "LIB", ECR_COMPL padded to
    ''' 70 with spaces and accents replaced, then 2 blanks. With a 2-character code the record is
    ''' 120 characters.
    ''' </summary>
    Private Shared Sub EcrireLigne05_EcrituresCommentaire(ByRef Current_sbReleve As StringBuilder, devise As String, strCompte As String, ByVal DateEcriture As DateTime,
                                              ByVal drRows() As DataRowView, j As Integer)

        With Current_sbReleve
            .Append("05")
            .Append(strCompte.Substring(0, 5))
            .Append(New String(" "c, 4))
            .Append(strCompte.Substring(5, 5))
            .Append(devise)
            .Append("2"c)
            .Append(" "c)
            .Append(strCompte.Substring(10, 11))
            ' Appended as stored, with no padding, so its length shifts every following field of
            ' the record.
            .Append(drRows(j).Item("ECR_CODEOPE"))
            .Append(String.Format("{0}{1}{2}", ComblerString(DateEcriture.Day.ToString, True, "0"c, 2), ComblerString(DateEcriture.Month, True, "0"c, 2), ComblerString(DateEcriture.Year.ToString.Substring(2, 2), True, "0"c, 2)))
            .Append(New String(" "c, 5))
            .Append("LIB")
            .Append(ReplaceAccent(ComblerString(drRows(j).Item("ECR_COMPL"), False, " "c, 70)))
            .Append(New String(" "c, 2)).Append(ControlChars.NewLine)
        End With

    End Sub

    ''' <summary>
    ''' Complementary 05 record built from row j of the FindRows result; its layout matches
    ''' EcrireLigne05_EcrituresCommentaire field for field.
    ''' </summary>
    Private Shared Sub EcrireLigne05_EcrituresComplementaires(ByRef Current_sbReleve As StringBuilder, devise As String, strCompte As String, ByVal DateEcriture As DateTime,
                                                      ByVal drRows() As DataRowView, j As Integer)

        With Current_sbReleve
            .Append("05")
            .Append(strCompte.Substring(0, 5))
            .Append(New String(" "c, 4))
            .Append(strCompte.Substring(5, 5))
            .Append(devise)
            .Append("2"c)
            .Append(" "c)
            .Append(strCompte.Substring(10, 11))
            .Append(drRows(j).Item("ECR_CODEOPE"))
            .Append(String.Format("{0}{1}{2}", ComblerString(DateEcriture.Day.ToString, True, "0"c, 2), ComblerString(DateEcriture.Month, True, "0"c, 2), ComblerString(DateEcriture.Year.ToString.Substring(2, 2), True, "0"c, 2)))
            .Append(New String(" "c, 5))
            .Append("LIB")
            .Append(ReplaceAccent(ComblerString(drRows(j).Item("ECR_COMPL"), False, " "c, 70)))
            .Append(New String(" "c, 2)).Append(ControlChars.NewLine)
        End With

    End Sub


    ''' <summary>
    ''' Entry 04 record: prefix, ECR_CODEOPE, DDMMYY operation date, 2 blanks, DDMMYY value date,
    ''' 31-character label, 2 blanks, 7-character piece number, 2 blanks, 14-character amount, then
    ''' ECR_REF padded to 16.
    ''' </summary>
    Private Shared Sub EcrireLigne04(ByRef Current_sbReleve As StringBuilder, dvEcritures As DataView, devise As String, strCompte As String, i As Integer, DateOperation As Date, DateValeur As Date)

        With Current_sbReleve
            .Append("04")
            .Append(strCompte.Substring(0, 5))
            .Append(New String(" "c, 4))
            .Append(strCompte.Substring(5, 5))
            .Append(devise)
            .Append("2"c)
            .Append(" "c)
            .Append(strCompte.Substring(10, 11))
            .Append(dvEcritures.Item(i).Item("ECR_CODEOPE"))
            '-----Date d'opération
            .Append(String.Format("{0}{1}{2}", ComblerString(DateOperation.Day.ToString, True, "0"c, 2), ComblerString(DateOperation.Month, True, "0"c, 2), ComblerString(DateOperation.Year.ToString.Substring(2, 2), True, "0"c, 2)))
            .Append(New String(" "c, 2))

            '-----Date de valeur
            .Append(String.Format("{0}{1}{2}", ComblerString(DateValeur.Day.ToString, True, "0"c, 2), ComblerString(DateValeur.Month, True, "0"c, 2), ComblerString(DateValeur.Year.ToString.Substring(2, 2), True, "0"c, 2)))
            ' The label is cut to 31 first and then padded, so this field always takes 31
            ' characters.
            .Append(ComblerString(CutString(dvEcritures.Item(i).Item("ECR_LIBELLE"), 31), True, " "c, 31))
            .Append(New String(" "c, 2))
            ' Cut to 7 and then right-aligned; for example, "12345" becomes "  12345".
            .Append(CutString(dvEcritures.Item(i).Item("ECR_NUMPIECE"), 7).PadLeft(7, " "c))
            .Append(New String(" "c, 1))
            .Append(New String(" "c, 1))
            ' The raw column value goes to the amount helpers, while the running balance converts
            ' the same column separately with TransformeCDec.
            .Append(ComblerString(DecimalToString(dvEcritures.Item(i).Item("ECR_MONTANT_TRANSMIS")), True, "0"c, 13) & CaractereDerniereDecimale(dvEcritures.Item(i).Item("ECR_MONTANT_TRANSMIS")))
            .Append(ComblerString(dvEcritures.Item(i).Item("ECR_REF"), True, " "c, 16)).Append(ControlChars.NewLine)
        End With
    End Sub
    ''' <summary>
    ''' Génère le fichier de relevé CFONB 
    ''' </summary>
    ''' <history>
    ''' 05/01/2011 Création
    ''' </history>
    Public Overrides Function ToString() As String
        ' Single-block variant: the same record layout as the monthly export, with one 01 dated
        ' DateDebut and one 07 dated DateFin, all in one string.
        Dim Current_sbReleve As New StringBuilder

        Try
            Dim CurrentDate As Date = DateDebut
            Dim decSolde As Decimal = 0, decSoldeApresDernierMouvement As Decimal = 0, _nbEcritures As Integer = 0
            ' Filled with statement rows by the balance computation; only its count is used, so
            ' that a period with statements but no entries still produces output.
            Dim Current_lstDrRelevés As New List(Of DataRowView)
            Dim dvEcritures As DataView = Nothing
            Dim currentDevise As String = "EUR"

            If Not _soldeDebut.HasValue Then
                '----Récupération de la période, des mouvements en erreur et du rib du releve
                General.CalculerSoldeDebutEtFinReleve(DosCode, DateDebut, DateFin, decSolde, decSoldeApresDernierMouvement, _nbEcritures, False, TypeDateExport, Current_lstDrRelevés)
            Else
                decSolde = _soldeDebut.Value
                ' The closing balance starts from the opening balance and accumulates each entry's
                ' amount; for example, 1000.00 with entries -250.00 and +40.00 ends at 790.00.
                decSoldeApresDernierMouvement = _soldeDebut.Value
            End If


            '----Récupération des ecritures en erreur
            If _lstEcritures IsNot Nothing AndAlso _lstEcritures.Count > 0 Then
                dvEcritures = _lstEcritures
            End If

            '----Pas de mouvement en cours / en erreur pour ce releve
            If Current_lstDrRelevés.Count = 0 Then
                If dvEcritures Is Nothing OrElse dvEcritures.Count = 0 Then
                    Return String.Empty
                End If
            End If


            Dim strCompte As String = String.Empty
            Try
                Dim drDossier As DataRow = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & Long.Parse(_DosCode).ToString(), TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD)
                If drDossier IsNot Nothing Then
                    If Not General.IsEmpty(drDossier.Item("DOS_CB")) Then
                        strCompte = String.Format("{0}{1}{2}", drDossier.Item("DOS_CB"), drDossier.Item("DOS_CG"), drDossier.Item("DOS_COMPTE"))
                    ElseIf Not General.IsEmpty(drDossier.Item("DOS_IBAN")) Then
                        strCompte = TurboDLL.General.CutString(drDossier.Item("DOS_IBAN"), 4, drDossier.Item("DOS_IBAN").ToString.Length - 4)

                    End If
                    '----Récupérer la devise
                    If Not General.IsEmpty(drDossier.Item("DOS_DEVISE")) Then
                        currentDevise = drDossier.Item("DOS_DEVISE")
                    End If

                End If
            Catch ex As Exception
                Throw New Exception("Impossible de récupérer le RIB depuis le compte de code " & _DosCode)
            End Try

            '---initialisation à partir du solde de début de la première écriture qui sera ajouté à la bonne ligne plus loin
            '----Attention: on réinitialise pas la dateDebut qui elle est globale à tout le fichier
            With Current_sbReleve
                .Append("01")
                .Append(strCompte.Substring(0, 5))
                .Append(New String(" "c, 4))
                .Append(strCompte.Substring(5, 5))
                .Append(currentDevise)
                .Append("2"c)
                .Append(" "c)
                .Append(strCompte.Substring(10, 11))
                .Append(New String(" "c, 2))
                .Append(String.Format("{0}{1}{2}", ComblerString(CurrentDate.Day.ToString, True, "0"c, 2), ComblerString(CurrentDate.Month, True, "0"c, 2), ComblerString(CurrentDate.Year.ToString.Substring(2, 2), True, "0"c, 2)))
                .Append(New String(" "c, 50))
                .Append(ComblerString(DecimalToString(decSolde), True, "0"c, 13) & CaractereDerniereDecimale(decSolde))
                .Append(New String(" "c, 16)).Append(ControlChars.NewLine)
            End With

            ' Doubles as the loop bound, so a null view writes no 04 records instead of failing.
            NbEcritures = If(dvEcritures Is Nothing, 0, dvEcritures.Count)

            For k As Integer = 0 To NbEcritures - 1

                '----Ecriture
                Dim EntreeRapport As EntreeRapport = New EntreeRapport
                ' Every report line of this method carries the same path, the CheminFichierExporte
                ' property.
                EntreeRapport.Add("NomFichier", CheminFichierExporte)
                EntreeRapport.Add("Ecriture", k + 1)
                EntreeRapport.Add("Date d'opération", TransformeCDateTime(dvEcritures.Item(k).Item("ECR_DATEOPE")).ToShortDateString())
                EntreeRapport.Add("Date de valeur", TransformeCDateTime(dvEcritures.Item(k).Item("ECR_DATEVAL")).ToShortDateString())
                EntreeRapport.Add("Compte", String.Format("{0} {1} {2} {3}", CutString(strCompte, 5), CutString(strCompte, 5, 5), CutString(strCompte, 10, 11), CutString(strCompte, 21, 2)))
                EntreeRapport.Add("Correct", True)
                EntreeRapport.Add("Commentaire", "Traitement Correct")
                EntreeRapport.Write()

                ' Inline 04 record, built field for field like EcrireLigne04, with the 05 records
                ' for this entry appended right after it.
                With Current_sbReleve
                    .Append("04")
                    .Append(strCompte.Substring(0, 5))
                    .Append(New String(" "c, 4))
                    .Append(strCompte.Substring(5, 5))
                    .Append(currentDevise)
                    .Append("2"c)
                    .Append(" "c)
                    .Append(strCompte.Substring(10, 11))
                    .Append(dvEcritures.Item(k).Item("ECR_CODEOPE"))
                    '-----Date d'opération
                    Dim DateOperation As Date = CDate(dvEcritures.Item(k).Item("ECR_DATEOPE"))
                    .Append(String.Format("{0}{1}{2}", ComblerString(DateOperation.Day.ToString, True, "0"c, 2), ComblerString(DateOperation.Month, True, "0"c, 2), ComblerString(DateOperation.Year.ToString.Substring(2, 2), True, "0"c, 2)))
                    .Append(New String(" "c, 2))

                    '-----Date de valeur
                    Dim DateValeur As Date = CDate(dvEcritures.Item(k).Item("ECR_DATEVAL"))
                    .Append(String.Format("{0}{1}{2}", ComblerString(DateValeur.Day.ToString, True, "0"c, 2), ComblerString(DateValeur.Month, True, "0"c, 2), ComblerString(DateValeur.Year.ToString.Substring(2, 2), True, "0"c, 2)))
                    .Append(ComblerString(CutString(dvEcritures.Item(k).Item("ECR_LIBELLE"), 31), True, " "c, 31))
                    .Append(New String(" "c, 2))
                    .Append(CutString(dvEcritures.Item(k).Item("ECR_NUMPIECE"), 7).PadLeft(7, " "c))
                    .Append(New String(" "c, 1))
                    .Append(New String(" "c, 1))
                    .Append(ComblerString(DecimalToString(dvEcritures.Item(k).Item("ECR_MONTANT_TRANSMIS")), True, "0"c, 13) & CaractereDerniereDecimale(dvEcritures.Item(k).Item("ECR_MONTANT_TRANSMIS")))
                    .Append(ComblerString(dvEcritures.Item(k).Item("ECR_REF"), True, " "c, 16)).Append(ControlChars.NewLine)

                    Dim Current_decMntTransmis As Decimal = TransformeCDec(dvEcritures.Item(k).Item("ECR_MONTANT_TRANSMIS"), 0)

                    ' Running total written into the final 07 record.
                    decSoldeApresDernierMouvement += Current_decMntTransmis
                    ' 05 records are only looked up when the flag is set and ECR_NUM_04 converts
                    ' to a non-empty string.
                    If isExportEcrituresComplementaires AndAlso Not String.IsNullOrEmpty(General.TransformeCStr(dvEcritures(k).Item("ECR_NUM_04"), False, True)) Then

                        ' Select runs on the whole table behind dvEcrituresEtReleves, so the
                        ' view's filter and sort do not apply. The expression is built from the
                        ' raw ECR_NUM_04, and an empty value writes no 05 lines.
                        Dim rows() As DataRow = General.dvEcrituresEtReleves.Table.Select("ECR_NUM_04 = " & dvEcritures(k).Item("ECR_NUM_04") & " AND ECR_05 = True")
                        ' Each row flagged ECR_05 becomes a 05 record dated with the entry's
                        ' operation date.
                        If rows.Length > 0 Then
                            For j As Integer = 0 To rows.Length - 1
                                .Append("05")
                                .Append(strCompte.Substring(0, 5))
                                .Append(New String(" "c, 4))
                                .Append(strCompte.Substring(5, 5))
                                .Append(currentDevise)
                                .Append("2"c)
                                .Append(" "c)
                                .Append(strCompte.Substring(10, 11))
                                .Append(rows(j).Item("ECR_CODEOPE"))
                                .Append(String.Format("{0}{1}{2}", ComblerString(DateOperation.Day.ToString, True, "0"c, 2), ComblerString(DateOperation.Month, True, "0"c, 2), ComblerString(DateOperation.Year.ToString.Substring(2, 2), True, "0"c, 2)))
                                .Append(New String(" "c, 5))
                                .Append("LIB")
                                .Append(ReplaceAccent(ComblerString(rows(j).Item("ECR_COMPL"), False, " "c, 70)))
                                .Append(New String(" "c, 2)).Append(ControlChars.NewLine)
                            Next
                        End If
                        ' commentaires associés à l'écriture RL
                        rows = General.dvEcrituresEtReleves.Table.Select("ECR_NUM_04 = " & dvEcritures(k).Item("ECR_NUM_04") & " AND ECR_COMMENTAIRE = True")
                        ' Second pass: rows flagged ECR_COMMENTAIRE, written after the
                        ' complementary ones with the same 05 layout.
                        If rows.Length > 0 Then
                            For j As Integer = 0 To rows.Length - 1
                                .Append("05")
                                .Append(strCompte.Substring(0, 5))
                                .Append(New String(" "c, 4))
                                .Append(strCompte.Substring(5, 5))
                                .Append(currentDevise)
                                .Append("2"c)
                                .Append(" "c)
                                .Append(strCompte.Substring(10, 11))
                                .Append(rows(j).Item("ECR_CODEOPE"))
                                .Append(String.Format("{0}{1}{2}", ComblerString(DateOperation.Day.ToString, True, "0"c, 2), ComblerString(DateOperation.Month, True, "0"c, 2), ComblerString(DateOperation.Year.ToString.Substring(2, 2), True, "0"c, 2)))
                                .Append(New String(" "c, 5))
                                .Append("LIB")
                                .Append(ReplaceAccent(ComblerString(rows(j).Item("ECR_COMPL"), False, " "c, 70)))
                                .Append(New String(" "c, 2)).Append(ControlChars.NewLine)
                            Next
                        End If

                    End If

                End With

            Next
            '----Ecriture finale
            With Current_sbReleve
                ' The single closing record, dated DateFin and carrying the accumulated balance.
                .Append("07")
                .Append(strCompte.Substring(0, 5))
                .Append(New String(" "c, 4))
                .Append(strCompte.Substring(5, 5))
                .Append(currentDevise)
                .Append("2"c)
                .Append(" "c)
                .Append(strCompte.Substring(10, 11))
                .Append(New String(" "c, 2))
                .Append(String.Format("{0}{1}{2}", ComblerString(DateFin.Day.ToString, True, "0"c, 2), ComblerString(DateFin.Month, True, "0"c, 2), ComblerString(DateFin.Year.ToString.Substring(2, 2), True, "0"c, 2)))
                .Append(New String(" "c, 50))
                .Append(ComblerString(DecimalToString(decSoldeApresDernierMouvement), True, "0"c, 13) & CaractereDerniereDecimale(decSoldeApresDernierMouvement))
                .Append(New String(" "c, 16)).Append(ControlChars.NewLine)
            End With

            Return Current_sbReleve.ToString
        Catch ex As Exception
            ' A failure is logged and returned as text starting with "Erreur lors de la création
            ' du relevé : " rather than thrown, so the caller receives it in place of the
            ' statement content.
            LogModule.LogE(String.Format("ReleveCFONB > ToString() > Erreur > {0} {1}", ex.Message, ex.StackTrace))
            Return "Erreur lors de la création du relevé : " & ex.Message
        End Try
    End Function
    
    ''' <summary>
    ''' Opening 01 record for a month after the first. At its only call site dtCourante is the
    ''' previous month's last day and decSolde is the carried-over running balance. Both ByRef
    ''' parameters are only read.
    ''' </summary>
    Private Sub EcrireLigne01(ByRef sb As StringBuilder, strCompte As String, devise As String, ByRef decSolde As Decimal, ByRef dtCourante As Date)
        With sb
            .Append("01")
            .Append(strCompte.Substring(0, 5))
            .Append(New String(" "c, 4))
            .Append(strCompte.Substring(5, 5))
            .Append(devise)
            .Append("2"c)
            .Append(" "c)
            .Append(strCompte.Substring(10, 11))
            .Append(New String(" "c, 2))
            .Append(String.Format("{0}{1}{2}", ComblerString(dtCourante.Day.ToString, True, "0"c, 2), ComblerString(dtCourante.Month, True, "0"c, 2), ComblerString(dtCourante.Year.ToString.Substring(2, 2), True, "0"c, 2)))
            .Append(New String(" "c, 50))
            .Append(ComblerString(DecimalToString(decSolde), True, "0"c, 13) & CaractereDerniereDecimale(decSolde))
            .Append(New String(" "c, 16)).Append(ControlChars.NewLine)
        End With
    End Sub

    ''' <summary>
    ''' Intermediate 07 record closing a month: the same layout as 01, dated dtCourante, which at
    ''' its only call site is that month's last day.
    ''' </summary>
    Private Sub EcrireLigne07(ByRef sb As StringBuilder, strCompte As String, devise As String, ByRef decSolde As Decimal, ByRef dtCourante As Date)
        With sb
            .Append("07")
            .Append(strCompte.Substring(0, 5))
            .Append(New String(" "c, 4))
            .Append(strCompte.Substring(5, 5))
            .Append(devise)
            .Append("2"c)
            .Append(" "c)
            .Append(strCompte.Substring(10, 11))
            .Append(New String(" "c, 2))
            .Append(String.Format("{0}{1}{2}", ComblerString(dtCourante.Day.ToString, True, "0"c, 2), ComblerString(dtCourante.Month, True, "0"c, 2), ComblerString(dtCourante.Year.ToString.Substring(2, 2), True, "0"c, 2)))
            .Append(New String(" "c, 50))
            .Append(ComblerString(DecimalToString(decSolde), True, "0"c, 13) & CaractereDerniereDecimale(decSolde))
            .Append(New String(" "c, 16)).Append(ControlChars.NewLine)
        End With
    End Sub

#End Region

End Class

' Imports a client or bill file into the database held by ModulePortefeuille.BDD and appends a
' report of the run to a text file. Importer runs a fixed sequence. First, Analyse_Fichier reads
' either a semicolon-separated file with a header line or a fixed-width file whose records start
' with "06", and fills LstClients or LstEffets according to Mode. Next, each record normalises and
' checks itself in Validate, and Inserer_Enregistrements calls Insert only on records still valid,
' collecting one report entry per record plus per-run counters. Last, Ecrire_Rapport writes those
' entries and counters. Client.Insert and Effet.Insert share the same chain (client, company link,
' bank account), and Effet.Insert ends by inserting the bill itself.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Reflection
Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule
Imports BaseDeDonnees = TurboDLL.BaseDeDonnees


Namespace ImportLCR
''' <summary>
''' One instance serves one import. The record lists, Rapport and Recap are never cleared, so a
''' second Importer call on the same instance appends to what the first left behind.
''' </summary>
Public Class Importation

    ''' <summary>
    ''' Picks both the record class built during analysis and the branch taken in
    ''' Inserer_Enregistrements. Only one of LstClients and LstEffets is filled in a run.
    ''' </summary>
    Public Enum EnumMode
        Clients = 0
        Effets = 1
    End Enum

    ''' <summary>
    ''' Only the exact value "Clients" selects client mode; any other TypeImportPP, including an
    ''' empty string, selects bill mode. The form is kept only so Ecrire_Rapport can report
    ''' progress.
    ''' </summary>
    Sub New(ByRef frmPP As FormAttenteUtilisateur, ByVal strNomFichierPP As String, ByVal TypeImportPP As String)

        frm = frmPP
        NomFichier = strNomFichierPP

        Mode = If(TypeImportPP = "Clients", EnumMode.Clients, EnumMode.Effets)

    End Sub

    ''' <summary>
    ''' Both lists are filled by Inserer_Enregistrements and read by Ecrire_Rapport: Rapport holds
    ''' one entry per record, and Recap holds the run's counters.
    ''' </summary>
    Public Property Rapport As List(Of EntreeRapport) = New List(Of EntreeRapport)
    Public Property Recap As List(Of clsRecapRapport) = New List(Of clsRecapRapport)

    Public Property NomFichier As String

    ''' <summary>
    ''' Filled by the analysis step in file order; Inserer_Enregistrements uses the position in
    ''' these lists as the report's line index.
    ''' </summary>
    Public Property LstClients As List(Of Client) = New List(Of Client)
    Public Property LstEffets As List(Of Effet) = New List(Of Effet)

    Public Property Mode As EnumMode

    ''' <summary>
    ''' Passed to General.evoluerProgression while the report is written.
    ''' </summary>
    Public Property frm As FormAttenteUtilisateur
    ''' <summary>
    ''' The first non-empty line is the header and must hold the record-type column name (CLI_RS or
    ''' EFF_RS, in any case), otherwise the import stops with "Format invalide". Later lines become
    ''' rows, and each row is then mapped onto a new Client or Effet by matching column names to
    ''' property names.
    ''' </summary>
    Private Sub Analyse_Fichier_CSV()

        Dim dt As New DataTable

        Using ls As StreamReader = New StreamReader(NomFichier)

            Do Until ls.EndOfStream()
                Dim str As String = ls.ReadLine()

                If Not General.IsEmpty(str, True) Then

                    Dim strCols() As String = str.Split(";"c)

                    ' No columns exist until the header has been read, so this branch runs once,
                    ' on the first non-empty line. Blank lines are skipped before it and never
                    ' count as the header.
                    If dt.Columns.Count = 0 Then
                        'Vérification du format du fichier
                        Select Case Mode
                            Case EnumMode.Clients
                                If Not str.ToUpper.Contains("CLI_RS") Then
                                    Throw New Exception("Format invalide")
                                End If
                            Case EnumMode.Effets
                                If Not str.ToUpper.Contains("EFF_RS") Then
                                    Throw New Exception("Format invalide")
                                End If
                        End Select
                        ' Column names are upper-cased here so a header such as "cli_rs;doc_rib"
                        ' still lines up with the upper-case property names.
                        For i As Integer = 0 To strCols.Length - 1
                            dt.Columns.Add(strCols(i).ToUpper)
                        Next
                    Else
                        Dim row As DataRow = dt.NewRow

                        ' Values are placed by position, so field i of a data line fills header
                        ' column i. A line with fewer fields leaves the remaining columns unset.
                        For i As Integer = 0 To strCols.Length - 1
                            row(i) = strCols(i)
                        Next

                        dt.Rows.Add(row)

                    End If

                End If

            Loop

        End Using

        ' Each row goes through reflection: every column is compared with every property name, and
        ' a match sets that property from the trimmed cell converted to the property's type. For
        ' example, header "CLI_CODE;CLI_RS" and line "C01;ACME" give a Client with CLI_CODE "C01"
        ' and CLI_RS "ACME". Columns with no matching property are ignored.
        Dim o As New Object

        For Each row As DataRow In dt.Rows

            If Mode = EnumMode.Clients Then
                o = New Client
            Else
                o = New Effet
            End If
            Dim props As PropertyInfo() = o.GetType().GetProperties()

            For i As Integer = 0 To dt.Columns.Count - 1
                For j As Integer = 0 To props.Length - 1
                    If props(j).Name = General.TransformeCStr(dt.Columns(i).ColumnName, False, True) Then
                        Dim p As PropertyInfo = o.GetType().GetProperty(props(j).Name)
                        p.SetValue(o, Convert.ChangeType(General.TransformeCStr(row(i), False, True), p.PropertyType), Nothing)
                    End If
                Next
            Next

            ' The runtime type of the object decides which list receives it, and that type in turn
            ' comes from Mode.
            If o.GetType.Name = GetType(Client).Name Then
                LstClients.Add(o)
            Else
                LstEffets.Add(o)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Reads the fixed-width bank file. Offsets below are zero-based. Each "06" line must reach at
    ''' least 118 characters for the amount read with Substring, otherwise the exception surfaces
    ''' through Analyse_Fichier.
    ''' </summary>
    Private Sub Analyse_Fichier_Classique()

        Using ls As StreamReader = New StreamReader(NomFichier)

            ' Declared outside the loop so that one "03" line's date is reused for every following
            ' "06" line until another "03" line replaces it.
            Dim strDateCreationFichier As String = String.Empty
            Do Until ls.EndOfStream()

                Dim str As String = ls.ReadLine()

                ' Only "06" lines produce a record; every other line is skipped. A "03" line sets
                ' the creation date (offset 24, 6 characters) for all "06" lines after it.
                ' Reaching end of file while skipping ends the analysis and keeps the records
                ' already read. A line shorter than 2 characters is skipped like the others.
                Do Until str.StartsWith("06", StringComparison.Ordinal)
                    If str.StartsWith("03", StringComparison.Ordinal) Then
                        strDateCreationFichier = str.Substring(24, 6)
                    End If

                    str = ls.ReadLine
                    If str Is Nothing Then Exit Sub
                Loop

                ' The name at offset 54 does not go into CLI_RS. It ends up in DOC_AGENCE or
                ' EFF_AGENCE, and when it is blank, General.getLibelleAgence is asked for a label
                ' from the codes at offsets 149 and 86.
                Dim strCLI_RS As String = str.Substring(54, 24).Trim

                If strCLI_RS = String.Empty Then
                    strCLI_RS = General.getLibelleAgence(str.Substring(149, 5).Trim, str.Substring(86, 5), True)
                End If

                ' Bank code (5), branch code (5) and account number (11), with the 2-character key
                ' added below, make the 23-character value that Validate truncates to and Insert
                ' later splits at positions 0, 5, 10 and 21.
                Dim strBQE As String = Trim(CutString(str, 81, 5))
                Dim strGuichet As String = Trim(CutString(str, 86, 5))
                Dim strCompte As String = Trim(CutString(str, 91, 11))
                ' The key is computed from the three parts followed by "00" rather than read from
                ' the line.
                Dim strCleRib As String = GeneralGenererCleRib(strBQE & strGuichet & strCompte & "00")


                Select Case Mode
                    Case EnumMode.Clients
                        Dim cl As New Client
                        ' The code and the name come from the same 24-character slice at offset
                        ' 30, so both carry the same text.
                        cl.CLI_CODE = CutString(str, 30, 24)
                        cl.CLI_RS = CutString(str, 30, 24)
                        cl.CLI_REFTIRE = CutString(str, 20, 10)
                        cl.DOC_RIB = strBQE & strGuichet & strCompte & strCleRib
                        cl.CLI_SIREN = CutString(str, 141, 9)
                        cl.DOC_AGENCE = strCLI_RS
                        LstClients.Add(cl)

                    Case EnumMode.Effets
                        Dim eff As New Effet

                        eff.EFF_ACCEPT = CutString(str, 78, 1)
                        eff.CLI_CODE = CutString(str, 30, 24)
                        eff.EFF_RS = CutString(str, 30, 24)
                        eff.EFF_REFTIRE = CutString(str, 20, 10)
                        eff.EFF_REFTIREUR = CutString(str, 150, 10)
                        eff.EFF_SIREN = CutString(str, 141, 9)
                        ' The due date comes from 6 characters at offset 118. The creation date
                        ' comes from the last "03" line, or is empty when none came first, in
                        ' which case Effet.Validate falls back to today.
                        eff.EFF_ECHEANCE = conversionDateLCR(CutString(str, 118, 6))
                        eff.EFF_CREATION = conversionDateLCR(strDateCreationFichier)
                        eff.EFF_RIB = strBQE & strGuichet & strCompte & strCleRib
                        eff.EFF_AGENCE = strCLI_RS
                        ' Double.Parse uses the current culture, so the digits at offset 102 must
                        ' be in a form it accepts. General.LireMontant then receives the parsed
                        ' value with 2 as its second argument.
                        eff.EFF_MONTANT = General.LireMontant(Double.Parse(str.Substring(102, 16).Trim), 2)
                        LstEffets.Add(eff)
                End Select


            Loop

        End Using

    End Sub
    ''' <summary>
    ''' Any file ending in ".csv", in any case, takes the CSV path; every other extension is read as
    ''' fixed-width.
    ''' </summary>
    Private Sub Analyse_Fichier()

        Try
            If Path.GetExtension(NomFichier).ToLower = ".csv" Then
                Analyse_Fichier_CSV()
            Else
                Analyse_Fichier_Classique()
            End If
        Catch ex As Exception
            ' Only the original message is carried into the new exception, behind a fixed French
            ' prefix; the original stack trace is not.
            Throw New Exception("Erreur lors de l'analyse du fichier : " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Returns "OK" or the error text with its stack trace. Steps run strictly in this order
    ''' because validation needs the parsed lists, insertion relies on isValid set by validation,
    ''' and the report reads Rapport and Recap filled by insertion. An exception stops the later
    ''' steps, but rows already written to the database stay. Ecrire_Rapport's False result is
    ''' ignored, so a report failure still yields "OK".
    ''' </summary>
    Public Function Importer() As String

        Try
            Analyse_Fichier()
            Valider_Enregistrements()
            Inserer_Enregistrements()
            Ecrire_Rapport()
        Catch ex As Exception
            ' Failures come back as a returned string rather than a thrown exception, so callers
            ' must compare with "OK".
            Return ex.Message & vbNewLine & ex.StackTrace

        End Try

        Return "OK"

    End Function
    ''' <summary>
    ''' Appends to gstrCheminRapportImportation, never overwriting it, using code page 1252. It
    ''' writes one tab-separated line per report entry and then a single line of counters. Any
    ''' failure is logged and turned into False instead of being thrown.
    ''' </summary>
    Private Function Ecrire_Rapport() As Boolean

        Try
            ' The True argument opens the file for appending, so successive imports accumulate in
            ' one report file.
            Using w As New StreamWriter(gstrCheminRapportImportation, True, System.Text.Encoding.GetEncoding(1252))

                Dim sl As StringBuilder
                Dim irappel As Integer = -1
                For Each Ent As EntreeRapport In Rapport
                    irappel = irappel + 1
                    General.evoluerProgression(irappel, Me.Rapport.Count, frm)

                    sl = New StringBuilder
                    ' Field order is file name, four tabs, line index, name, account, 1 or 0 for
                    ' validity, an empty field, the comment, and then every message followed by
                    ' "|". For example, a valid entry with messages "A" and "B" ends in "1", an
                    ' empty field, its comment, then "A|B|".
                    sl.Append(Ent.nomFichier).Append(vbTab & vbTab & vbTab & vbTab)
                    sl.Append(Ent.intIndexLigne).Append(vbTab)
                    sl.Append(Ent.raisonSociale).Append(vbTab)
                    sl.Append(Ent.IBAN).Append(vbTab)
                    sl.Append(If(Ent.isCorrect, "1", "0")).Append(vbTab)
                    sl.Append(vbTab) 'Non implémentée
                    sl.Append(Ent.commentaire).Append(vbTab)

                    For Each msg As String In Ent.listeMessages
                        sl.Append(msg).Append("|")
                    Next

                    w.WriteLine(sl.ToString())
                Next

                sl = New StringBuilder

                ' Produces one line such as "Nombre de clients ajoutés:3#Nombre de domiciliations
                ' ajoutées:2#", with every pair ending in "#".
                For Each rec As clsRecapRapport In Recap
                    sl.Append(rec.cle).Append(":").Append(rec.valeur).Append("#")
                Next


                w.WriteLine(sl.ToString)

            End Using
        Catch ex As Exception
            ' The message includes the stack trace so the log shows where the write failed.
            AddErreurSev2ToLog("Erreur lors de l'écriture du rapport : " & ex.Message & ex.StackTrace)
            Return False
        End Try


        Return True

    End Function

#Region " ENREGISTREMENTS "

    ''' <summary>
    ''' Must run after the analysis and before Inserer_Enregistrements, which reads the isValid flag
    ''' each Validate sets.
    ''' </summary>
    Private Sub Valider_Enregistrements()

        ' Validate catches its own errors, so every record reaches the report, valid or not. Only
        ' valid records are inserted.
        For Each cl As Client In LstClients
            cl.Validate()
        Next
        For Each eff As Effet In LstEffets
            eff.Validate()
        Next

    End Sub
    ''' <summary>
    ''' Builds one report entry for every record, valid or not, and calls Insert only on valid ones.
    ''' Insert reports what it created through ByRef flags, and those flags feed the counters stored
    ''' in Recap at the end.
    ''' </summary>
    Private Sub Inserer_Enregistrements()

        Select Case Mode
            Case EnumMode.Clients
                'Compteurs
                Dim iClientsAjoutes As Integer = 0
                Dim iClientsRattachesALaSociete As Integer = 0
                Dim iDomiciliationsAjoutees As Integer = 0
                Dim irappel As Integer = -1
                For Each Client As Client In LstClients
                    irappel = irappel + 1
                    Dim e As New EntreeRapport
                    e.BIC = Client.DOC_AGENCE
                    ' The comment is a snapshot of the messages present before Insert runs, so it
                    ' holds only validation messages joined with "|".
                    e.commentaire = String.Join("|", Client.lstErreurs.ToArray)
                    e.raisonSociale = Client.CLI_RS
                    e.nomFichier = NomFichier
                    e.IBAN = Client.DOC_RIB
                    ' This is the record's position in LstClients, starting at 0, not a line
                    ' number in the file.
                    e.intIndexLigne = irappel

                    Dim blnClientAjoute As Boolean = False
                    Dim blnDomiciliationAjoutee As Boolean = False
                    Dim blnClientRattacheALaSociete As Boolean = False
                    ' The three flags start False for every record, so invalid records and records
                    ' whose steps already existed add nothing to the counters.
                    If Client.isValid Then Client.Insert(blnClientAjoute, blnClientRattacheALaSociete, blnDomiciliationAjoutee)

                    'Ajout d'un compteur si nécessaire
                    If blnClientAjoute Then
                        iClientsAjoutes += 1
                    End If
                    If blnDomiciliationAjoutee Then
                        iDomiciliationsAjoutees += 1
                    End If
                    If blnClientRattacheALaSociete Then
                        iClientsRattachesALaSociete += 1
                    End If

                    ' Both are read after Insert. A failed insert has set isValid to False by
                    ' then, so the entry is marked 0. listeMessages refers to the record's own
                    ' list, so it also carries the messages Insert added.
                    e.isCorrect = Client.isValid
                    e.listeMessages = Client.lstErreurs


                    Me.Rapport.Add(e)

                Next

                ' Client mode records three counters, and bill mode adds a fourth for the bills
                ' themselves.
                Me.Recap.Add(New clsRecapRapport("Nombre de clients ajoutés", iClientsAjoutes))
                Me.Recap.Add(New clsRecapRapport("Nombre de clients rattachés à la société", iClientsRattachesALaSociete))
                Me.Recap.Add(New clsRecapRapport("Nombre de domiciliations ajoutées", iDomiciliationsAjoutees))

            Case EnumMode.Effets

                Dim iClientsAjoutes As Integer = 0
                Dim iDomiciliationsAjoutees As Integer = 0
                Dim iEffetsAjoutes As Integer = 0
                Dim iClientsRattachesALaSociete As Integer = 0
                Dim irappel As Integer = -1

                ' Each valid bill goes through the full client, link and account sequence. Several
                ' bills for one client create the client once, then report it as already present.
                For Each Effet As Effet In LstEffets
                    irappel = irappel + 1
                    Dim e As New EntreeRapport
                    e.BIC = Effet.EFF_AGENCE
                    e.commentaire = String.Join("|", Effet.lstErreurs.ToArray)
                    e.raisonSociale = Effet.EFF_RS
                    e.nomFichier = NomFichier
                    e.IBAN = Effet.EFF_RIB
                    e.intIndexLigne = irappel

                    Dim blnClientAjoute As Boolean = False
                    Dim blnDomiciliationAjoutee As Boolean = False
                    Dim blnEffetAjoute As Boolean = False
                    Dim blnClientRattacheALaSociete As Boolean = False
                    ' Effet.Insert takes a fourth flag that is set only when the bill row itself
                    ' was inserted.
                    If Effet.isValid Then Effet.Insert(blnClientAjoute, blnClientRattacheALaSociete, blnDomiciliationAjoutee, blnEffetAjoute)

                    'Ajout d'un compteur si nécessaire
                    If blnClientAjoute Then
                        iClientsAjoutes += 1
                    End If
                    If blnDomiciliationAjoutee Then
                        iDomiciliationsAjoutees += 1
                    End If
                    If blnEffetAjoute Then
                        iEffetsAjoutes += 1
                    End If
                    If blnClientRattacheALaSociete Then
                        iClientsRattachesALaSociete += 1
                    End If

                    e.isCorrect = Effet.isValid
                    e.listeMessages = Effet.lstErreurs
                    Me.Rapport.Add(e)


                Next

                ' A client created for the first bill is counted once; later bills for the same
                ' code find it and leave this counter unchanged.
                Me.Recap.Add(New clsRecapRapport("Nombre de clients ajoutés", iClientsAjoutes))
                Me.Recap.Add(New clsRecapRapport("Nombre de clients rattachés à la société", iClientsRattachesALaSociete))
                Me.Recap.Add(New clsRecapRapport("Nombre de domiciliations ajoutées", iDomiciliationsAjoutees))
                Me.Recap.Add(New clsRecapRapport("Nombre d'effets ajoutés", iEffetsAjoutes))
        End Select

    End Sub

    ''' <summary>
    ''' Turns a 5- or 6-digit day-month-year value into "dd/MM/20yy", or returns Nothing for an
    ''' empty value, a wrong length, or a result that TransformeCDateTime cannot turn into a date.
    ''' </summary>
    Private Function conversionDateLCR(ByVal strDate As String) As String

        If General.IsEmpty(strDate, True) OrElse strDate.Length < 5 OrElse strDate.Length > 6 Then
            Return Nothing
        End If

        ' Padding restores a leading zero dropped from the day, so "50324" becomes "050324".
        strDate = strDate.PadLeft(6, "0"c)

        Dim d As String = CutString(strDate, 2)
        Dim m As String = CutString(strDate, 2, 2)
        Dim y As String = CutString(strDate, 4, 2)

        ' Always places the year in the 2000s. For example, "050324" gives day "05", month "03"
        ' and year "24", so the result is "05/03/2024".
        Dim s As String = d & "/" & m & "/" & "20" & y

        ' A string that does not form a real date, such as "31/02/2024", yields Nothing, leaving
        ' Effet.Validate to substitute today.
        If TransformeCDateTime(s) = Nothing Then
            Return Nothing
        Else
            Return s
        End If

    End Function

#End Region

#Region " Client "

    ''' <summary>
    ''' A client record built by either analysis path and consumed in order by Validate and then
    ''' Insert. Insert is only called when Validate left isValid True.
    ''' </summary>
    Public Class Client

        Public Property CLI_CODE As String
        Public Property CLI_RS As String
        Public Property CLI_AD1 As String
        Public Property CLI_AD2 As String
        Public Property CLI_CP As String
        Public Property CLI_VILLE As String
        Public Property CLI_TEL As String
        Public Property CLI_REFTIRE As String
        Public Property CLI_SIREN As String
        Public Property DOC_RIB As String
        Public Property DOC_AGENCE As String

        ''' <summary>
        ''' lstErreurs gathers every message, warnings and success notes included, and becomes the
        ''' report's message list. isValid starts True, and Validate or a failed insert can only set
        ''' it to False.
        ''' </summary>
        Public Property lstErreurs As List(Of String) = New List(Of String)
        Public Property isValid As Boolean = True
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Normalises the fields in place, fills defaults, and records a single error when a
        ''' required field is missing. Thrown errors are caught here, so the caller never sees an
        ''' exception; it sees isValid False and the message in lstErreurs. Fields changed before
        ''' the failure keep their new values.
        ''' </summary>
        Public Sub Validate()

            Try
                'On supprime les éventuels épaces avant et après les chaines de caractère
                Me.CLI_CODE = CutString(General.TransformeCStr(Me.CLI_CODE, False, True), 20)
                Me.CLI_RS = CutString(General.TransformeCStr(Me.CLI_RS, False, True), 24)
                Me.CLI_AD1 = CutString(General.TransformeCStr(Me.CLI_AD1, False, True), 32)
                Me.CLI_AD2 = CutString(General.TransformeCStr(Me.CLI_AD2, False, True), 32)
                Me.CLI_CP = CutString(General.TransformeCStr(Me.CLI_CP, False, True), 5)
                Me.CLI_VILLE = CutString(General.TransformeCStr(Me.CLI_VILLE, False, True), 27)
                Me.CLI_TEL = CutString(General.TransformeCStr(Me.CLI_TEL, False, True), 20)
                Me.CLI_REFTIRE = CutString(General.TransformeCStr(Me.CLI_REFTIRE, False, True), 10)
                Me.CLI_SIREN = CutString(General.TransformeCStr(Me.CLI_SIREN, False, True), 9)
                Me.DOC_AGENCE = CutString(General.TransformeCStr(Me.DOC_AGENCE, False, True), 24)
                Me.DOC_RIB = CutString(General.TransformeCStr(Me.DOC_RIB, False, True), 23)

                'Suppression des caractères interdits
                Me.CLI_CODE = Regex.Replace(Me.CLI_CODE, "[^0-9a-zA-Z. ]+", "")
                Me.CLI_RS = Regex.Replace(Me.CLI_RS, "[^0-9a-zA-Z. ]+", "")
                Me.CLI_AD1 = Regex.Replace(Me.CLI_AD1, "[^0-9a-zA-Z. ]+", "")
                Me.CLI_AD2 = Regex.Replace(Me.CLI_AD2, "[^0-9a-zA-Z. ]+", "")
                ' Postcodes keep digits only.
                Me.CLI_CP = Regex.Replace(Me.CLI_CP, "[^0-9]+", "")
                Me.CLI_VILLE = Regex.Replace(Me.CLI_VILLE, "[^0-9a-zA-Z. ]+", "")
                Me.CLI_TEL = Regex.Replace(Me.CLI_TEL, "[^0-9a-zA-Z. ]+", "")
                Me.CLI_REFTIRE = Regex.Replace(Me.CLI_REFTIRE, "[^0-9a-zA-Z. ]+", "")
                Me.CLI_SIREN = Regex.Replace(Me.CLI_SIREN, "[^0-9a-zA-Z. ]+", "")
                Me.DOC_AGENCE = Regex.Replace(Me.DOC_AGENCE, "[^0-9a-zA-Z. ]+", "")
                Me.DOC_RIB = Regex.Replace(Me.DOC_RIB, "[^0-9a-zA-Z. ]+", "")

                'Vérification que toutes les informations nécessaires au traitement sont présentes
                If General.IsEmpty(Me.CLI_CODE, True) Then
                    Throw New Exception("Code client absent")
                End If
                ' A missing name is not an error; the client code stands in for it.
                If General.IsEmpty(Me.CLI_RS, True) Then
                    Me.CLI_RS = Me.CLI_CODE
                End If
                If General.IsEmpty(Me.DOC_RIB, True) Then
                    Throw New Exception("RIB absent")
                End If
                ' When the agency is blank, it is looked up from the bank and branch codes held in
                ' the first 10 characters of the account value.
                If General.IsEmpty(Me.DOC_AGENCE, True) Then
                    Dim strBQE As String = CutString(Me.DOC_RIB, 5)
                    Dim strGUIC As String = CutString(Me.DOC_RIB, 5, 5)
                    Dim strIC As String = Nothing
                    Me.DOC_AGENCE = GetAgenceFromCodeBanqueCodeGuichet(strBQE, strGUIC, strIC)
                End If

                ' The last fallback builds a label from the first 10 characters of the account
                ' value, for example "AGENCE 1234567890".
                If General.IsEmpty(Me.DOC_AGENCE, True) Then
                    Me.DOC_AGENCE = "AGENCE " & CutString(Me.DOC_RIB, 10)
                End If

            Catch ex As Exception
                Me.lstErreurs.Add(ex.Message)
                Me.isValid = False
            End Try

        End Sub

        ''' <summary>
        ''' Runs three steps in order, each needing the client id from the first: find or create the
        ''' client by code, link it to company gstrNumSocImp, and add the bank account row. Each
        ''' step sets its ByRef flag only when it inserts. A failed insert records the error, sets
        ''' isValid False and stops, but rows added by earlier steps are not removed here.
        ''' </summary>
        Public Sub Insert(ByRef blnClientAjoute As Boolean, ByRef blnClientRattacheALASociete As Boolean, ByRef blnDomiciliationAjoutee As Boolean)

            'On commence par vérifier que le client existe, si c'est le cas on récupère son ID
            Dim strSQL As String = "CLIENT" 'Uniquement pour pouvoir couper la ligne
            ' An empty result means no client has this code, which sends the method into the
            ' creation branch.
            Dim strID_CLIENT As String = BaseDeDonnees.RecupererDonneeChamp(ModulePortefeuille.BDD, strSQL, "ID_CLIENT", String.Format("CLI_CODE ='{0}'", CleanSqlArgument(Me.CLI_CODE, False)), "", Nothing)

            Dim blnNouveauClient As Boolean = False

            ' Splits the 23-character account value into bank code (5), branch code (5), account
            ' number (11) and key (2), the same layout the fixed-width reader builds.
            Dim strBQE As String = CutString(Me.DOC_RIB, 5)
            Dim strGUIC As String = CutString(Me.DOC_RIB, 5, 5)
            Dim strCompte As String = CutString(Me.DOC_RIB, 10, 11)
            Dim intCleRib As String = CutString(Me.DOC_RIB, 21, 2)

            'Si le client n'existe pas, on le crée.
            If General.IsEmpty(strID_CLIENT, True) Then
                blnNouveauClient = True

                ' The telephone and reference columns are added only when non-empty, unlike the
                ' other columns, which are always written.
                Dim rq As New CLSRequeteInsert("CLIENT")
                With rq
                    .add("CLI_CODE", Me.CLI_CODE, 0, True, "", False)
                    .addBrut("CLI_RS", "'" & CleanSqlArgument(Me.CLI_RS, False) & "'")
                    .addBrut("CLI_AD1", "'" & CleanSqlArgument(Me.CLI_AD1, False) & "'")
                    .addBrut("CLI_AD2", "'" & CleanSqlArgument(Me.CLI_AD2, False) & "'")
                    .addBrut("CLI_CP", "'" & CleanSqlArgument(Me.CLI_CP, False) & "'")
                    .addBrut("CLI_VILLE", "'" & CleanSqlArgument(Me.CLI_VILLE, False) & "'")
                    If Not General.IsEmpty(Me.CLI_TEL, True) Then
                        .addBrut("CLI_TEL", "'" & CleanSqlArgument(Me.CLI_TEL, False) & "'")
                    End If
                    If Not General.IsEmpty(Me.CLI_REFTIRE, True) Then
                        .addBrut("CLI_REFTIRE", "'" & CleanSqlArgument(Me.CLI_REFTIRE, False) & "'")
                    End If
                    .addBrut("CLI_SIREN", "'" & CleanSqlArgument(Me.CLI_SIREN, False) & "'")
                End With

                Dim strErr As String = String.Empty
                If BaseDeDonnees.AddRequeteTransaction(rq.ToRequeteString(False, False), ModulePortefeuille.BDD, True, strErr, Nothing, Nothing) Then
                    Me.lstErreurs.Add("Ajout du client")
                    blnClientAjoute = True
                    ' The new id is read back right after the insert, because every later step
                    ' filters or inserts by ID_CLIENT.
                    strID_CLIENT = General.TransformeCStr(BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ModulePortefeuille.BDD, -1, Nothing, Nothing), False, True)
                Else
                    Me.lstErreurs.Add("Erreur lors de l'insertion du client : " & strErr)
                    Me.isValid = False
                    Exit Sub
                End If
            Else
                Me.lstErreurs.Add("Client déjà présent")
            End If

            ' The link check tests for Nothing, not for empty, to decide whether the link row must
            ' be added.
            strSQL = "SOCIETE_CLIENT"
            'Maintenant que nous sommes certains que le client existe, nous pouvons vérifier s'il est rattaché à la société
            Dim strSoc_Code As String = BaseDeDonnees.RecupererDonneeChamp(ModulePortefeuille.BDD, strSQL, "ID_CLIENT", "SOC_CODE = " & gstrNumSocImp & " AND ID_CLIENT = " & strID_CLIENT, "", Nothing)

            If strSoc_Code Is Nothing Then
                'Si le client n'est pas rattaché, on l'ajoute

                Dim rq As New CLSRequeteInsert("SOCIETE_CLIENT")
                With rq
                    .addInteger("SOC_CODE", gstrNumSocImp)
                    .addInteger("ID_CLIENT", strID_CLIENT)
                End With

                Dim strErr As String = String.Empty
                If BaseDeDonnees.AddRequeteTransaction(rq.ToRequeteString(False, False), ModulePortefeuille.BDD, True, strErr, Nothing, Nothing) Then
                    Me.lstErreurs.Add("Rattachement à la société")
                    blnClientRattacheALASociete = True
                Else
                    Me.lstErreurs.Add("Erreur lors du rattachement du client à la société : " & strErr)
                    Me.isValid = False
                    Exit Sub
                End If
            Else
                Me.lstErreurs.Add("Client déjà rattaché à la société")
            End If


            'Vérification que le RIB est rattaché au client
            Dim blnDomiciliationPresente As Boolean = False
            ' A client created in this call cannot have an account row yet, so the lookup is
            ' skipped and the row is inserted directly.
            If blnNouveauClient Then
                'Si nouveau client, on est certain que c'est pas la peine de vérifier si la domiciliation existe déjà.
                blnDomiciliationPresente = True
            Else
                ' The account row counts as present only when all four account parts and the
                ' client id match. The same account under another client does not count.
                Dim strDocCode As String = BaseDeDonnees.RecupererDonneeChamp(ModulePortefeuille.BDD, "DOMICILIATION_CLIENT", "DOC_CODE", String.Format("DOC_CB = '{0}' AND DOC_CG = '{1}' AND DOC_COMPTE = '{2}' AND DOC_CLERIB = '{3}' AND ID_CLIENT = {4}", strBQE, strGUIC, strCompte, intCleRib, strID_CLIENT), "", Nothing)

                'Donc si elle n'est pas trouvée en base, on est certain de devoir la créer
                If General.IsEmpty(strDocCode, True) Then
                    blnDomiciliationPresente = True
                Else
                    Me.lstErreurs.Add("Domiciliation déjà présente")
                End If
            End If

            ' The flag is True whenever the account row must be inserted, either for a new client
            ' or after an unsuccessful lookup.
            If blnDomiciliationPresente Then
                Dim rq As New CLSRequeteInsert("DOMICILIATION_CLIENT")
                With rq
                    .addInteger("ID_CLIENT", strID_CLIENT)
                    .addBrut("DOC_CB", "'" & strBQE & "'")
                    .addBrut("DOC_CG", "'" & strGUIC & "'")
                    .addBrut("DOC_COMPTE", "'" & strCompte & "'")
                    .addBrut("DOC_CLERIB", "'" & intCleRib & "'")
                    .addBrut("DOC_AGENCE", "'" & CleanSqlArgument(Me.DOC_AGENCE, False) & "'")
                End With

                Dim strErr As String = String.Empty
                If BaseDeDonnees.AddRequeteTransaction(rq.ToRequeteString(False, False), ModulePortefeuille.BDD, True, strErr, Nothing, Nothing) Then
                    blnDomiciliationAjoutee = True
                    Me.lstErreurs.Add("Ajout de la domiciliation")
                Else
                    Me.lstErreurs.Add("Erreur lors de l'insertion de la domiciliation : " & strErr)
                    Me.isValid = False
                    Exit Sub
                End If
            End If


        End Sub

    End Class

#End Region


#Region " Effet "

    ''' <summary>
    ''' A bill record with the same life cycle as Client: it is filled by the analysis, cleaned by
    ''' Validate, then inserted together with its client, company link and account row.
    ''' </summary>
    Public Class Effet

        Public Property CLI_CODE As String
        Public Property EFF_RS As String
        Public Property EFF_AD1 As String
        Public Property EFF_AD2 As String
        Public Property EFF_CP As String
        Public Property EFF_VILLE As String
        Public Property EFF_TEL As String
        Public Property EFF_REFTIRE As String
        Public Property EFF_SIREN As String
        Public Property EFF_RIB As String
        Public Property EFF_AGENCE As String
        ''' <summary>
        ''' The amount is kept as text until Validate rewrites its decimal separator and checks that
        ''' it parses.
        ''' </summary>
        Public Property EFF_MONTANT As String
        Public Property EFF_MONNAIE As String
        Public Property EFF_ACCEPT As String
        Public Property EFF_REFTIREUR As String
        Public Property EFF_CREATION As String
        Public Property EFF_ECHEANCE As String

        ''' <summary>
        ''' Same role as in Client: messages for the report, and a validity flag that only goes from
        ''' True to False.
        ''' </summary>
        Public Property lstErreurs As List(Of String) = New List(Of String)
        Public Property isValid As Boolean = True
        Public Sub New()

        End Sub
        ''' <summary>
        ''' Cleans the fields like Client.Validate and then repairs bill data. It supplies default
        ''' amounts and dates with a warning, keeps the creation date no later than the due date,
        ''' and defaults the currency. Date and amount repairs run before the required-field checks,
        ''' so an invalid bill can still carry those warnings.
        ''' </summary>
        Public Sub Validate()

            Try
                'On supprime les éventuels épaces avant et après les chaines de caractère
                Me.CLI_CODE = CutString(General.TransformeCStr(Me.CLI_CODE, False, True), 20)
                Me.EFF_RS = CutString(General.TransformeCStr(Me.EFF_RS, False, True), 24)
                Me.EFF_AD1 = CutString(General.TransformeCStr(Me.EFF_AD1, False, True), 32)
                Me.EFF_AD2 = CutString(General.TransformeCStr(Me.EFF_AD2, False, True), 32)
                Me.EFF_CP = CutString(General.TransformeCStr(Me.EFF_CP, False, True), 5)
                Me.EFF_VILLE = CutString(General.TransformeCStr(Me.EFF_VILLE, False, True), 27)
                Me.EFF_TEL = CutString(General.TransformeCStr(Me.EFF_TEL, False, True), 20)
                Me.EFF_REFTIRE = CutString(General.TransformeCStr(Me.EFF_REFTIRE, False, True), 10)
                Me.EFF_SIREN = CutString(General.TransformeCStr(Me.EFF_SIREN, False, True), 9)
                Me.EFF_AGENCE = CutString(General.TransformeCStr(Me.EFF_AGENCE, False, True), 24)
                Me.EFF_RIB = CutString(General.TransformeCStr(Me.EFF_RIB, False, True), 23)
                ' The amount is trimmed but not truncated or filtered, because it must keep its
                ' separators.
                Me.EFF_MONTANT = General.TransformeCStr(Me.EFF_MONTANT, False, True)
                Me.EFF_ACCEPT = CutString(General.TransformeCStr(Me.EFF_ACCEPT, False, True), 1)
                Me.EFF_REFTIREUR = CutString(General.TransformeCStr(Me.EFF_REFTIREUR, False, True), 10)

                'Suppression des caractères interdits
                Me.CLI_CODE = Regex.Replace(Me.CLI_CODE, "[^0-9a-zA-Z. ]+", "")
                Me.EFF_RS = Regex.Replace(Me.EFF_RS, "[^0-9a-zA-Z. ]+", "")
                Me.EFF_AD1 = Regex.Replace(Me.EFF_AD1, "[^0-9a-zA-Z. ]+", "")
                Me.EFF_AD2 = Regex.Replace(Me.EFF_AD2, "[^0-9a-zA-Z. ]+", "")
                Me.EFF_CP = Regex.Replace(Me.EFF_CP, "[^0-9]+", "")
                Me.EFF_VILLE = Regex.Replace(Me.EFF_VILLE, "[^0-9a-zA-Z. ]+", "")
                Me.EFF_TEL = Regex.Replace(Me.EFF_TEL, "[^0-9a-zA-Z. ]+", "")
                Me.EFF_REFTIRE = Regex.Replace(Me.EFF_REFTIRE, "[^0-9a-zA-Z. ]+", "")
                Me.EFF_SIREN = Regex.Replace(Me.EFF_SIREN, "[^0-9a-zA-Z. ]+", "")
                Me.EFF_AGENCE = Regex.Replace(Me.EFF_AGENCE, "[^0-9a-zA-Z. ]+", "")
                Me.EFF_RIB = Regex.Replace(Me.EFF_RIB, "[^0-9a-zA-Z. ]+", "")

                'Traitement du montant
                Me.EFF_MONTANT = Me.EFF_MONTANT.Replace(",", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator).Replace(".", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                ' Both "," and "." become the current culture's decimal separator, so "12.50" and
                ' "12,50" read the same. A value such as "1.234,56" gets two separators and fails
                ' the parse below, falling back to 1.
                If General.IsEmpty(Me.EFF_MONTANT, True) Then
                    Me.lstErreurs.Add("Attention : montant absent ou incorrect, remplacé par un montant d'un euro")
                    Me.EFF_MONTANT = "1"
                End If


                'Traitement des dates
                If General.IsEmpty(Me.EFF_CREATION, True) Then
                    ' Missing dates become today's short date, so a bill with neither date ends up
                    ' created and due today.
                    Me.EFF_CREATION = DateTime.Now.ToShortDateString
                End If
                If General.IsEmpty(Me.EFF_ECHEANCE, True) Then
                    Me.EFF_ECHEANCE = DateTime.Now.ToShortDateString
                End If

                ' When creation is later than the due date, creation is moved onto the due date.
                ' Both messages go to the report.
                If TransformeCDateTime(Me.EFF_CREATION) > TransformeCDateTime(Me.EFF_ECHEANCE) Then
                    Me.lstErreurs.Add("La date de création '" & Me.EFF_CREATION & "' est après la date d'échéance '" & Me.EFF_ECHEANCE & "'")
                    Me.lstErreurs.Add("Décalage de la date de création en fonction")
                    Me.EFF_CREATION = Me.EFF_ECHEANCE
                End If

                'Si c'est 0 ou NULL, on pourra pas insérer dans la base l'effet, donc on met 1 euro
                Dim dMontantEff As Decimal = 1
                ' TryParse uses the current culture, the same one whose separator was inserted
                ' above.
                If Not Decimal.TryParse(Me.EFF_MONTANT, dMontantEff) Then
                    Me.lstErreurs.Add("Attention : montant absent ou incorrect, remplacé par un montant d'un euro")
                    Me.EFF_MONTANT = "1"
                End If


                'Vérification que toutes les informations nécessaires au traitement sont présentes
                If General.IsEmpty(Me.CLI_CODE, True) Then
                    ' As in Client.Validate, a missing code or account makes the record invalid,
                    ' while a missing name falls back to the code.
                    Throw New Exception("Code client absent")
                End If
                If General.IsEmpty(Me.EFF_RS, True) Then
                    Me.EFF_RS = Me.CLI_CODE
                End If
                If General.IsEmpty(Me.EFF_RIB, True) Then
                    Throw New Exception("RIB absent")
                End If
                ' Same agency fallback as in Client: look it up by bank and branch code, and
                ' otherwise build a label from the first 10 characters of the account value.
                If General.IsEmpty(Me.EFF_AGENCE, True) Then
                    Dim strBQE As String = CutString(Me.EFF_RIB, 5)
                    Dim strGUIC As String = CutString(Me.EFF_RIB, 5, 5)
                    Dim strIC As String = Nothing
                    Me.EFF_AGENCE = GetAgenceFromCodeBanqueCodeGuichet(strBQE, strGUIC, strIC)
                End If

                If General.IsEmpty(Me.EFF_AGENCE, True) Then
                    Me.EFF_AGENCE = "AGENCE " & CutString(Me.EFF_RIB, 10)
                End If

                ' No currency is read by either analysis path unless a CSV column supplies one, so
                ' "E" is the usual value.
                If General.IsEmpty(Me.EFF_MONNAIE, True) Then
                    Me.EFF_MONNAIE = "E"
                End If


            Catch ex As Exception
                Me.lstErreurs.Add(ex.Message)
                Me.isValid = False
            End Try

        End Sub

        ''' <summary>
        ''' Same client, company-link and account sequence as Client.Insert, then the bill row. A
        ''' failed insert at any step records the error, sets isValid False and stops, so no bill
        ''' row is written after a failed earlier step.
        ''' </summary>
        Public Sub Insert(ByRef blnClientAjoute As Boolean, ByRef blnClientRattacheALaSociete As Boolean, ByRef blnDomiciliationAjoutee As Boolean, ByRef blnEffetAjoute As Boolean)


            Dim strErr As String

            'On commence par vérifier que le client existe, si c'est le cas on récupère son ID
            Dim strSQL As String = "CLIENT" 'Uniquement pour pouvoir couper la ligne
            ' Lookup by code only: a second bill for the same code finds the client created by the
            ' first.
            Dim strID_CLIENT As String = BaseDeDonnees.RecupererDonneeChamp(ModulePortefeuille.BDD, strSQL, "ID_CLIENT", String.Format("CLI_CODE ='{0}'", CleanSqlArgument(Me.CLI_CODE, False)), "", Nothing)

            Dim strDOC_CODE As String = String.Empty

            ' Same 5/5/11/2 split of the 23-character account value as in Client.Insert. The parts
            ' are reused for the account lookup and for the bill's own columns.
            Dim strBQE As String = CutString(Me.EFF_RIB, 5)
            Dim strGUIC As String = CutString(Me.EFF_RIB, 5, 5)
            Dim strCompte As String = CutString(Me.EFF_RIB, 10, 11)
            Dim intCleRib As String = CutString(Me.EFF_RIB, 21, 2)

            Dim blnNouveauClient As Boolean = False

            'Si le client n'existe pas, on le crée.
            If General.IsEmpty(strID_CLIENT, True) Then

                ' Creating the client here adds no success message; only the flag records it.
                blnNouveauClient = True

                Dim rq As New CLSRequeteInsert("CLIENT")
                With rq
                    .add("CLI_CODE", Me.CLI_CODE, 0, True, "", False)
                    .addBrut("CLI_RS", "'" & CleanSqlArgument(Me.EFF_RS, False) & "'")
                    .addBrut("CLI_AD1", "'" & CleanSqlArgument(Me.EFF_AD1, False) & "'")
                    .addBrut("CLI_AD2", "'" & CleanSqlArgument(Me.EFF_AD2, False) & "'")
                    .addBrut("CLI_CP", "'" & CleanSqlArgument(Me.EFF_CP, False) & "'")
                    .addBrut("CLI_VILLE", "'" & CleanSqlArgument(Me.EFF_VILLE, False) & "'")
                    .addBrut("CLI_TEL", "'" & CleanSqlArgument(Me.EFF_TEL, False) & "'")
                    .addBrut("CLI_REFTIRE", "'" & CleanSqlArgument(Me.EFF_REFTIRE, False) & "'")
                    .addBrut("CLI_SIREN", "'" & CleanSqlArgument(Me.EFF_SIREN, False) & "'")
                End With

                strErr = String.Empty
                ' The new id is read back at once, because the link, the account row and the bill
                ' all use ID_CLIENT.
                If BaseDeDonnees.AddRequeteTransaction(rq.ToRequeteString(False, False), ModulePortefeuille.BDD, True, strErr, Nothing, Nothing) Then
                    blnClientAjoute = True
                    strID_CLIENT = General.TransformeCStr(BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ModulePortefeuille.BDD, -1, Nothing, Nothing), False, True)
                Else
                    Me.lstErreurs.Add("Erreur lors de l'insertion du client : " & strErr)
                    Me.isValid = False
                    Exit Sub
                End If
            Else
                Me.lstErreurs.Add("Client déjà présent")
            End If


            'Maintenant que nous sommes certains que le client existe, nous pouvons vérifier s'il est rattaché à la société
            Dim strSoc_Code As String = BaseDeDonnees.RecupererDonneeChamp(ModulePortefeuille.BDD, "SOCIETE_CLIENT", "ID_CLIENT", "SOC_CODE = " & gstrNumSocImp & " AND ID_CLIENT = " & strID_CLIENT, "", Nothing)

            ' Tested against Nothing, as in Client.Insert.
            If strSoc_Code Is Nothing Then
                'Si le client n'est pas rattaché, on l'ajoute

                Dim rq As New CLSRequeteInsert("SOCIETE_CLIENT")
                With rq
                    .addInteger("SOC_CODE", gstrNumSocImp)
                    .addInteger("ID_CLIENT", strID_CLIENT)
                End With

                strErr = String.Empty
                If BaseDeDonnees.AddRequeteTransaction(rq.ToRequeteString(False, False), ModulePortefeuille.BDD, True, strErr, Nothing, Nothing) Then
                    Me.lstErreurs.Add("Rattachement à la société")
                    blnClientRattacheALaSociete = True
                Else
                    Me.lstErreurs.Add("Erreur lors du rattachement du client à la société : " & strErr)
                    Me.isValid = False
                    Exit Sub
                End If
            Else
                Me.lstErreurs.Add("Client déjà rattaché à la société")
            End If


            'Vérification que le RIB est rattaché au client
            Dim blnDomiciliationPresente As Boolean = False
            ' A new client has no account row yet, so the lookup is skipped.
            If blnNouveauClient Then
                'Si nouveau client, on est certain que c'est pas la peine de vérifier si la domiciliation existe déjà.
                blnDomiciliationPresente = True
            Else
                ' When a matching account row exists, its DOC_CODE stays in strDOC_CODE and the
                ' bill is attached to it.
                strDOC_CODE = BaseDeDonnees.RecupererDonneeChamp(ModulePortefeuille.BDD, "DOMICILIATION_CLIENT", "DOC_CODE", String.Format("DOC_CB = '{0}' AND DOC_CG = '{1}' AND DOC_COMPTE = '{2}' AND DOC_CLERIB = '{3}' AND ID_CLIENT = {4}", strBQE, strGUIC, strCompte, intCleRib, strID_CLIENT), "", Nothing)

                'S'il n'y a rien trouvé en base on est certain de devoir le créer
                If General.IsEmpty(strDOC_CODE, True) Then
                    blnDomiciliationPresente = True
                Else
                    Me.lstErreurs.Add("Domiciliation déjà présente")
                End If
            End If

            'S'il n'y a rien trouvé en base on est certain de devoir le créer
            If blnDomiciliationPresente Then

                ' Inserted when the client is new or the lookup found nothing, mirroring
                ' Client.Insert.
                Dim rq As New CLSRequeteInsert("DOMICILIATION_CLIENT")
                With rq
                    .addInteger("ID_CLIENT", strID_CLIENT)
                    .addBrut("DOC_CB", "'" & strBQE & "'")
                    .addBrut("DOC_CG", "'" & strGUIC & "'")
                    .addBrut("DOC_COMPTE", "'" & strCompte & "'")
                    .addBrut("DOC_CLERIB", "'" & intCleRib & "'")
                    .addBrut("DOC_AGENCE", "'" & CleanSqlArgument(Me.EFF_AGENCE, False) & "'")
                End With

                strErr = String.Empty
                If BaseDeDonnees.AddRequeteTransaction(rq.ToRequeteString(False, False), ModulePortefeuille.BDD, True, strErr, Nothing, Nothing) Then
                    Me.lstErreurs.Add("Ajout de la domiciliation")
                    blnDomiciliationAjoutee = True
                    ' Reading the last inserted id gives the bill the DOC_CODE of the account row
                    ' just created.
                    strDOC_CODE = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ModulePortefeuille.BDD, -1, Nothing, Nothing)
                Else
                    Me.lstErreurs.Add("Erreur lors de l'insertion de la domiciliation : " & strErr)
                    Me.isValid = False
                    Exit Sub
                End If
            End If


            'Maintenant, on peut insérer l'effet

            If Me.isValid Then

                ' Each bill always gets its own row. Unlike the client and account steps, there is
                ' no check for an existing bill.
                Dim rq As New CLSRequeteInsert("EFFET")
                With rq
                    .addInteger("SOC_CODE", gstrNumSocImp)

                    ' DOC_CODE is either the id found by the lookup or the one read back after the
                    ' account insert.
                    .addInteger("DOC_CODE", strDOC_CODE)
                    .addBrut("CLI_CODE", "'" & CleanSqlArgument(Me.CLI_CODE, False) & "'")
                    .addInteger("ID_CLIENT", strID_CLIENT)

                    ' The amount goes in as the culture-formatted text produced by Validate. The
                    ' dates are the "dd/MM/20yy" strings or today's short date.
                    .addMontant("EFF_MONTANT", Me.EFF_MONTANT)
                    .add("EFF_MONNAIE", Me.EFF_MONNAIE, 0, True, "", False)
                    .addDate("EFF_ECHEANCE", Me.EFF_ECHEANCE)
                    .addDate("EFF_CREATION", Me.EFF_CREATION)


                    .add("EFF_ACCEPT", Me.EFF_ACCEPT, 0, True, "", False)
                    .add("EFF_REFTIRE", Me.EFF_REFTIRE, 0, True, "", False)
                    .add("EFF_REFTIREUR", Me.EFF_REFTIREUR, 0, True, "", False)
                    .add("EFF_RS", Me.EFF_RS, 0, True, "", False)
                    .add("EFF_AD1", Me.EFF_AD1, 0, True, "", False)
                    .add("EFF_AD2", Me.EFF_AD2, 0, True, "", False)
                    .add("EFF_CP", Me.EFF_CP, 0, True, "", False)
                    .add("EFF_VILLE", Me.EFF_VILLE, 0, True, "", False)
                    .add("EFF_TEL", Me.EFF_TEL, 0, True, "", False)

                    ' The account is stored again on the bill, split into its four parts, beside
                    ' the DOC_CODE link.
                    .add("EFF_CB", strBQE, 0, True, "", False)
                    .add("EFF_CG", strGUIC, 0, True, "", False)
                    .add("EFF_COMPTE", strCompte, 0, True, "", False)
                    .add("EFF_CLERIB", intCleRib, 0, True, "", False)
                    .add("EFF_AGENCE", Me.EFF_AGENCE, 0, True, "", False)

                    .addBrut("EFF_SIREN", "'" & CleanSqlArgument(Me.EFF_SIREN, False) & "'")
                End With

                strErr = String.Empty

                ' The flag is set only on success and drives the bill counter in
                ' Inserer_Enregistrements.
                If BaseDeDonnees.AddRequeteTransaction(rq.ToRequeteString(False, False), ModulePortefeuille.BDD, True, strErr, Nothing, Nothing) Then
                    Me.lstErreurs.Add("Ajout de l'effet")
                    blnEffetAjoute = True
                Else
                    Me.lstErreurs.Add("Erreur lors de l'insertion de l'effet : " & strErr)
                    Me.isValid = False
                    Exit Sub
                End If


            End If

        End Sub
    End Class

#End Region


End Class
End Namespace

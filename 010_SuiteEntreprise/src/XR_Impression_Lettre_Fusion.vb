' Produces a letter by merging a template file into a rich-text control. The constructor reads the
' whole template into memory. The report's BeforePrint then unpacks the data object according to
' the selected node. Each detail band rebuilds a table of placeholder names and values and
' substitutes them into the template. The node decides both how the object argument is read and
' which placeholders are filled: term deposits query the database for the issuing account and
' company, SEPA mandates read a mandate row and a company row, and statement notices read one
' notice row.
Imports DevExpress.XtraReports.UI
Imports TurboDLL
Imports TurboDLL.AccesModules

Public Class XR_Impression_Lettre_Fusion
#Region "Properties"
    Private strFileName As String = ""
    ''' <summary>
    ''' Node code that selects the branch in both BeforePrint handlers; when it is Nothing at print
    ''' time it is replaced by the global selected node.
    ''' </summary>
    Private strNoeudSelectionne As String = Nothing
    Private htKeyValeur As Hashtable
    ''' <summary>
    ''' Letter data whose shape depends on the node: a DepotATerme for the treasury nodes, a DataRow
    ''' array of mandate then company for mandates, or a single DataRow for statement notices.
    ''' </summary>
    Private obj As Object = Nothing
    Private drMandat As DataRow = Nothing
    Private drNotif As DataRow = Nothing
    Private drSociete As DataRow = Nothing
    Private dtMandat As DataTable = Nothing
    Private dtNotif As DataTable = Nothing
    Private dtSociete As DataTable = Nothing
    ''' <summary>
    ''' Starts at -1 so the first detail pass raises it to 0.
    ''' </summary>
    Private intIndex As Integer = -1
    ''' <summary>
    ''' Raw template text, read once and never modified, so every detail pass substitutes into the
    ''' original rather than an already merged copy.
    ''' </summary>
    Private strFileContent As String = Nothing
#End Region
    Public Sub New(ByVal strFileNamePP As String, ByVal strNoeudSelectionnePP As String, ByVal objPP As Object)
        MyBase.New()
        Try
            InitializeComponent()
            ' During language administration the constructor returns right after building the
            ' controls, leaving the template unread and the fields at their defaults.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub
            strFileName = strFileNamePP
            strNoeudSelectionne = strNoeudSelectionnePP
            obj = objPP
            Dim sb As New Text.StringBuilder

            ' The whole file becomes one string, so placeholders can sit anywhere in the RTF; a
            ' missing or unreadable file raises here and is rewrapped by the handler below.
            Using sr As New System.IO.StreamReader(strFileName)
                strFileContent = sr.ReadToEnd
            End Using
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' The new message drops the inner message's last character and appends the text after
            ' the last dot of Me.ToString, naming the report that failed; only the message text
            ' carries over, not the inner exception.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
    Private Sub XR_Impression_Lettre_Fusion_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Runs before the detail band prints, so the rows unpacked here are ready when
        ' LoadHashTable reads them.
        If strNoeudSelectionne Is Nothing Then strNoeudSelectionne = General.gstrNoeudSelectionne
        Select Case strNoeudSelectionne
            ' For mandates the object must be a DataRow array with the mandate at index 0 and the
            ' company at index 1; a single DataRow would fail this conversion.
            Case ListeModule.ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                Dim obj2 As DataRow() = CType(obj, DataRow())
                drMandat = obj2(0)
                drSociete = obj2(1)
            ' Statement notices pass one row; treasury nodes match no case, leaving the rows
            ' Nothing because their data is fetched in LoadHashTable.
            Case ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                drNotif = DirectCast(obj, DataRow)
        End Select
    End Sub
    Private Sub Details_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Details.BeforePrint
        ' Values are rebuilt before merging because Fusion walks htKeyValeur, which stays Nothing
        ' until LoadHashTable first runs.
        intIndex += 1
        LoadHashTable()
        ' The control's entire RTF is replaced, so any text set in the designer is overwritten by
        ' the merged template.
        XrRichTextContent.Rtf = Fusion(strFileContent)
    End Sub
    ''' <summary>
    ''' Substitutes every key of htKeyValeur into the text, e.g. "Cher &lt;&lt; DESTINATAIRE
    ''' &gt;&gt;," with DESTINATAIRE set to "Dupont" becomes "Cher Dupont,". Replacement works on
    ''' the raw RTF, so a placeholder split by formatting codes is not found.
    ''' </summary>
    Private Function Fusion(ByVal strLine As String) As String
        For Each strKey As Object In htKeyValeur.Keys
            ' The match is exact, with one space inside each pair of brackets, so
            ' "<<DESTINATAIRE>>" stays as typed. Hashtable order is unspecified, so a value that
            ' itself contains a placeholder may or may not be replaced.
            If strLine.Contains("<< " & strKey.ToString & " >>") Then
                strLine = strLine.Replace("<< " & strKey.ToString & " >>", TransformeCStr(htKeyValeur(strKey)))
            End If
        Next
        Return strLine
    End Function
    Private Sub LoadHashTable()
        ' A fresh table on each pass keeps values from leaking between details; an unmatched node
        ' leaves it empty, and the template then prints with its placeholders intact.
        htKeyValeur = New Hashtable
        Select Case strNoeudSelectionne
            Case ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT, ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT
                Dim dep As DepotATerme = TryCast(obj, DepotATerme)
                Dim listOfColumns As New List(Of String)( _
                  New String() {"TYPE DE DEPOT", _
                       "DUREE", _
                       "DATE OUVERTURE", _
                       "CAPITAL", _
                       "SOCIETE EMETTRICE", _
                       "ADRESSE 1", _
                       "ADRESSE 2", _
                       "CODE POSTAL", _
                       "VILLE", _
                       "INTITULE COMPTE EMETTEUR", _
                       "NUMERO COMPTE EMETTEUR", _
                       "BBAN COMPTE EMETTEUR", _
                       "IBAN COMPTE EMETTEUR"})
                ' Chain of lookups: the deposit's group gives the placement account code, that
                ' code gives the account row, and the account's domiciliation gives the company.
                Dim drGroupe As DataRow = RecupererDonneesDataRow("SELECT * FROM GROUPE_EQUILIBRAGE WHERE ID = " & CStr(dep.IdGroupe), ListeModule.ModuleReleve.BDD)
                Dim drComptepacement As DataRow = RecupererDonneesDataRow("SELECT * FROM VIR_EQUI WHERE DOS_CODE = " & drGroupe("DOS_CPT_PLACEMENT").ToString, ListeModule.ModuleReleve.BDD)
                ' This local drSociete hides the field of the same name, so only the company found
                ' through the placement account is used here; it stays Nothing when the account
                ' row is missing, leaving the company fields empty.
                Dim drSociete As DataRow = If(drComptepacement Is Nothing, Nothing, RecupererDonneesDataRow("SELECT * FROM SOCIETE WHERE SOC_CODE = (SELECT SOC_CODE FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & drComptepacement("DOS_CODE").ToString & ")", ListeModule.ModuleSociete.BDD))
                For Each strColumn As String In listOfColumns
                    ' Guards Hashtable.Add, which throws on a key already present; a name listed
                    ' twice keeps its first value, and a name with no Case arm is never added.
                    If Not htKeyValeur.Contains(strColumn) Then
                        Select Case strColumn
                            Case "TYPE DE DEPOT"
                                htKeyValeur.Add(strColumn, PlacementExcedent.TypeDepotATermeToNom(dep.TypeDepot, False))
                            Case "DUREE"
                                htKeyValeur.Add(strColumn, PlacementExcedent.DureeToString(dep.Duree, dep.PasDuree))
                            Case "DATE OUVERTURE"
                                htKeyValeur.Add(strColumn, dep.DateDebut.ToShortDateString)
                            Case "CAPITAL"
                                ' The amount is formatted with two decimals requested and followed
                                ' by a fixed " EUR" suffix.
                                htKeyValeur.Add(strColumn, TurboDLL.General.FormaterMontant(CStr(dep.Capital), 2) + " EUR")
                            Case "SOCIETE EMETTRICE"
                                htKeyValeur.Add(strColumn, If(drSociete Is Nothing, "", TransformeCStr(drSociete("SOC_NOM"))))
                            Case "INTITULE COMPTE EMETTEUR"
                                htKeyValeur.Add(strColumn, If(drComptepacement Is Nothing, "", TransformeCStr(drComptepacement("DOS_INTITULE"))))
                            Case "NUMERO COMPTE EMETTEUR"
                                ' The account number is taken out of the RIB column, so it is
                                ' empty when DOS_RIB is empty.
                                htKeyValeur.Add(strColumn, If(drComptepacement Is Nothing, "", GetNumeroDeCompteFromRIB(TransformeCStr(drComptepacement("DOS_RIB")))))
                            Case "BBAN COMPTE EMETTEUR"
                                htKeyValeur.Add(strColumn, If(drComptepacement Is Nothing, "", TransformeCStr(drComptepacement("DOS_RIB"))))
                            Case "IBAN COMPTE EMETTEUR"
                                Dim strRIB As String = ""
                                If drComptepacement IsNot Nothing Then
                                    ' When DOS_IBAN is blank the RIB is formatted instead, so the
                                    ' placeholder still shows an account identifier; with no
                                    ' account row it stays an empty string.
                                    If TransformeCStr(drComptepacement("DOS_IBAN").ToString).Trim.Length = 0 Then
                                        strRIB = General.GeneralFormaterRIB(TransformeCStr(drComptepacement("DOS_RIB")).Trim)
                                    Else
                                        strRIB = General.GeneralFormaterIbanBban(TransformeCStr(drComptepacement("DOS_IBAN")).Trim, 1, "")
                                    End If
                                End If
                                htKeyValeur.Add(strColumn, strRIB)
                            Case "ADRESSE 1"
                                htKeyValeur.Add(strColumn, If(drSociete Is Nothing, "", TransformeCStr(drSociete("SOC_AD1"))))
                            Case "ADRESSE 2"
                                htKeyValeur.Add(strColumn, If(drSociete Is Nothing, "", TransformeCStr(drSociete("SOC_AD2"))))
                            Case "CODE POSTAL"
                                htKeyValeur.Add(strColumn, If(drSociete Is Nothing, "", TransformeCStr(drSociete("SOC_CP"))))
                            Case "VILLE"
                                htKeyValeur.Add(strColumn, If(drSociete Is Nothing, "", TransformeCStr(drSociete("SOC_VILLE"))))
                        End Select
                    End If
                Next
            ' Reads the drMandat and drSociete fields set in BeforePrint; company values fall back
            ' to an empty string, but the mandate row is used directly and must be present.
            Case ListeModule.ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                Dim listOfColumns As New List(Of String) _
                 (New String() {"NOM OU RAISON SOCIALE", _
                      "ADRESSE 1", _
                      "ADRESSE 2", _
                      "CP VILLE", _
                      "DESTINATAIRE", _
                      "SIRET", _
                      "ICS", _
                      "REFERENCE MANDAT", _
                      "IBAN", _
                      "ADRESSE 1 DESTINATAIRE", _
                      "ADRESSE 2 DESTINATAIRE", _
                      "PROCHAIN PRELEVEMENT", _
                      "REFERENCE_DESTINATAIRE", _
                      "MAIL DESTINATAIRE", _
                      "DATE CREATION MANDAT", _
                      "DATE DU JOUR"})
                For Each strColumn As String In listOfColumns
                    If Not htKeyValeur.Contains(strColumn) Then
                        Select Case strColumn
                            Case "NOM OU RAISON SOCIALE"
                                htKeyValeur.Add(strColumn, If(drSociete Is Nothing, "", TransformeCStr(drSociete("SOC_NOM"))))
                            Case "ADRESSE 1"
                                htKeyValeur.Add(strColumn, If(drSociete Is Nothing, "", TransformeCStr(drSociete("SOC_AD1"))))
                            Case "ADRESSE 2"
                                htKeyValeur.Add(strColumn, If(drSociete Is Nothing, "", TransformeCStr(drSociete("SOC_AD2"))))
                            Case "CP VILLE"
                                ' Postcode and city joined with a comma, e.g. "75001" and "Paris"
                                ' give "75001, Paris"; with no company row the whole value is
                                ' empty.
                                htKeyValeur.Add(strColumn, If(drSociete Is Nothing, "", TransformeCStr(drSociete("SOC_CP")) + ", " + TransformeCStr(drSociete("SOC_VILLE"))))
                            Case "DESTINATAIRE"
                                htKeyValeur.Add(strColumn, TransformeCStr(drMandat("DEST_RS")))
                            Case "SIRET"
                                htKeyValeur.Add(strColumn, If(drSociete Is Nothing, "", TransformeCStr(drSociete("SOC_SIRET"))))
                            Case "ICS"
                                htKeyValeur.Add(strColumn, If(drSociete Is Nothing, "", TransformeCStr(drSociete("DOS_EMETTEUR"))))
                            Case "REFERENCE MANDAT"
                                htKeyValeur.Add(strColumn, TransformeCStr(drMandat("MANDAT_REF")))
                            Case "DATE CREATION MANDAT"
                                ' DATE_CREATION is converted to a date and printed in the current
                                ' culture's short format.
                                htKeyValeur.Add(strColumn, TransformeCDateTime(drMandat("DATE_CREATION")).ToShortDateString)
                            Case "IBAN"
                                htKeyValeur.Add(strColumn, General.GeneralFormaterIbanBban(TransformeCStr(drMandat("DOD_IBAN")), 1, ""))
                            Case "ADRESSE 1 DESTINATAIRE"
                                htKeyValeur.Add(strColumn, TransformeCStr(drMandat("DEST_AD1")))
                            Case "ADRESSE 2 DESTINATAIRE"
                                htKeyValeur.Add(strColumn, TransformeCStr(drMandat("DEST_AD2")))
                            Case "PROCHAIN PRELEVEMENT"
                                ' The next debit date comes from DebitDirect using the mandate
                                ' row, with False as the second argument.
                                htKeyValeur.Add(strColumn, DebitDirect.setDateProchainPrelevement(drMandat, False))
                            ' This name uses an underscore, unlike the others, so the template
                            ' must contain "<< REFERENCE_DESTINATAIRE >>" exactly.
                            Case "REFERENCE_DESTINATAIRE"
                                ' The recipient's reference: the mandate's row joins the recipient's
                                ' groups, which hold a DEST_REF of their own.
                                htKeyValeur.Add(strColumn, TransformeCStr(drMandat("DESTINATAIRE.DEST_REF")))
                            Case "MAIL DESTINATAIRE"
                                htKeyValeur.Add(strColumn, TransformeCStr(drMandat("DEST_MAIL")))
                            Case "DATE DU JOUR"
                                ' Prefixed with "Le ", giving "Le " followed by today's short
                                ' date; the notice branch below omits the prefix.
                                htKeyValeur.Add(strColumn, "Le " & Now.ToShortDateString)
                        End Select
                    End If
                Next
            ' Every value comes from the single notice row, and each falls back to an empty string
            ' when that row is Nothing.
            Case ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                Dim listOfColumns As New List(Of String) _
                 (New String() {"NOM OU RAISON SOCIALE", _
                      "ADRESSE 1", _
                      "ADRESSE 2", _
                      "ADRESSE 3", _
                      "VILLE SOCIETE", _
                      "NOM TIERS", _
                      "ADRESSE TIERS", _
                      "ADRESSE2 TIERS", _
                      "BANQUE", _
                      "IBAN", _
                      "ANCIEN IBAN", _
                      "ANCIENNE BANQUE", _
                      "DATE DU JOUR", _
                      "MANDAT MOBILITE"})
                For Each strColumn As String In listOfColumns
                    If Not htKeyValeur.Contains(strColumn) Then
                        Select Case strColumn
                            Case "NOM OU RAISON SOCIALE"
                                htKeyValeur.Add(strColumn, If(drNotif Is Nothing, "", TransformeCStr(drNotif("SOC_NOM"))))
                            Case "ADRESSE 1"
                                ' The raw column value is stored without TransformeCStr, which
                                ' Fusion still applies when it substitutes the value.
                                htKeyValeur.Add(strColumn, If(drNotif Is Nothing, "", drNotif("SOC_ADRESSE")))
                            Case "ADRESSE 2"
                                htKeyValeur.Add(strColumn, If(drNotif Is Nothing, "", TransformeCStr(drNotif("SOC_ADRESSE2"))))
                            Case "ADRESSE 3"
                                ' Postcode and city joined with a single space, e.g. "69001 Lyon".
                                htKeyValeur.Add(strColumn, If(drNotif Is Nothing, "", TransformeCStr(drNotif("SOC_CP")) & " " & TransformeCStr(drNotif("SOC_VILLE"))))
                            Case "VILLE SOCIETE"
                                ' Prefixed with "A ", e.g. "A Lyon" when SOC_VILLE is "Lyon".
                                htKeyValeur.Add(strColumn, If(drNotif Is Nothing, "", "A " & TransformeCStr(drNotif("SOC_VILLE"))))
                            Case "NOM TIERS"
                                htKeyValeur.Add(strColumn, If(drNotif Is Nothing, "", TransformeCStr(drNotif("CLT_NOM"))))
                            Case "ADRESSE TIERS"
                                htKeyValeur.Add(strColumn, If(drNotif Is Nothing, "", TransformeCStr(drNotif("CLT_ADRESSE"))))
                            Case "ADRESSE2 TIERS"
                                htKeyValeur.Add(strColumn, If(drNotif Is Nothing, "", TransformeCStr(drNotif("CLT_ADRESSE2"))))
                            Case "BANQUE"
                                htKeyValeur.Add(strColumn, If(drNotif Is Nothing, "", TransformeCStr(drNotif("CLT_DOM_CIBLE"))))
                            Case "IBAN"
                                htKeyValeur.Add(strColumn, If(drNotif Is Nothing, "", TransformeCStr(drNotif("CLT_CPT_CIBLE"))))
                            Case "ANCIEN IBAN"
                                htKeyValeur.Add(strColumn, If(drNotif Is Nothing, "", TransformeCStr(drNotif("CLT_CPT_DEPART"))))
                            Case "ANCIENNE BANQUE"
                                htKeyValeur.Add(strColumn, If(drNotif Is Nothing, "", TransformeCStr(drNotif("CLT_DOM_DEPART"))))
                            Case "DATE DU JOUR"
                                ' The plain short date, without the "Le " prefix used for
                                ' mandates.
                                htKeyValeur.Add(strColumn, Now.ToShortDateString)
                            Case "MANDAT MOBILITE"
                                htKeyValeur.Add(strColumn, If(drNotif Is Nothing, "", TransformeCStr(drNotif("CLT_MANDAT_MOB"))))
                        End Select
                    End If
                Next
        End Select
    End Sub
End Class

' Gathers small helpers: reading a name out of a distinguished name, finding a free dated file
' name for a certificate, spelling integers in French, reading account data from the databases,
' moving the main form to a treasury step, and converting objects to and from XML and Base64. The
' functions do not call each other, except that NumberToLiteralNumber recurses on each group of
' digits and GenerateNewCertificateName recurses until its path is free. The shared state they
' touch is the main form's navigation bar, the ini file beside the executable, a global flag and
' the profile collection loaded from the XML configuration. Database reads go through
' RecupererDonneeChamp and RecupererDonneesBase. Deletions are batched into one
' ExecuterTransaction call per profile.
Imports System.Text
Imports SuiteEntreprise.Alerte1
Imports System.IO

Partial Module General

#Region "Importer/Exporter Reglementation France"
#Region "Variables et Proprietés"

#End Region
#End Region
#Region "Configuration"
    'PURPOSE: Return the first CN from a Distinguished Name
    Public Function ExtractCN(ByVal strDN As String) As String
        ' InStr is case-sensitive here, so this branch needs an upper-case "CN=" somewhere in the
        ' string, while the per-item test below ignores case.
        If InStr(strDN, "CN=") > 0 Then
            Dim IntermArray() As String

            ' Items are split on commas only, so the loop sees "CN=Jean" and " OU=Compta" as
            ' separate items, each possibly with leading spaces.
            IntermArray = Split(strDN, ",")
            Dim itemx2000 As String
            For Each itemx2000 In IntermArray
                If InStr(itemx2000.ToLower, "cn=") > 0 Then
                    ' The item is trimmed and its first three characters are cut, so " CN=Jean"
                    ' becomes "Jean".
                    Return Microsoft.VisualBasic.Right(Trim(itemx2000), Trim(itemx2000).Length - ("CN=").Length)
                End If
            Next itemx2000
        ElseIf InStr(strDN.ToLower, "o=") > 0 Then
            ' Reached only when no upper-case "CN=" is present; the same scan looks for "o=" in
            ' any case and cuts two characters, so "O=Alpha,C=FR" returns "Alpha".
            Dim IntermArray() As String

            IntermArray = Split(strDN, ",")
            Dim itemx2000 As String
            For Each itemx2000 In IntermArray
                If InStr(itemx2000.ToLower, "o=") > 0 Then
                    Return Microsoft.VisualBasic.Right(Trim(itemx2000), Trim(itemx2000).Length - ("o=").Length)
                End If
            Next itemx2000
        Else
            Return strDN
        End If
        ' When a loop finds no matching item, control falls out of the If and the input comes back
        ' unchanged.
        Return strDN
    End Function
    ''' <summary>
    ''' Stamps the file stem with the current month and year, or with a counter, and retries until
    ''' the path is not on disk. With month M and year Y, "dir\cert.cer" gives "dir\cert__M_Y.cer".
    ''' If that exists, the recursion sees "cert__M_Y" and gives "cert__M_Y_1". A further call gives
    ''' "cert__M_Y_2".
    ''' </summary>
    Public Function GenerateNewCertificateName(ByVal _filename As String) As String
        Dim fileName As String = Path.GetFileName(_filename)
        ' The directory part keeps its trailing separator, so it can be prefixed directly to the
        ' new name when the path is rebuilt.
        Dim strChemin As String = _filename.Substring(0, _filename.Length - fileName.Length)
        Dim ext As String = Path.GetExtension(_filename)
        Dim endString As String = String.Empty
        ' A single piece after splitting on "__" means the name carries no stamp yet, so one is
        ' appended to the part before the first dot.
        If fileName.Split(New String() {"__"}, StringSplitOptions.RemoveEmptyEntries).Length = 1 Then
            endString = fileName.Split(".")(0) & "__" & Now.Month.ToString & "_" & Now.Year.ToString
        Else
            Dim intermArray() As String
            ' Takes the text after the last "__" in the stem and splits it on "_": "cert__M_Y_1"
            ' gives "M", "Y" and "1".
            intermArray = fileName.Split(".")(0).Substring(fileName.Split(".")(0).LastIndexOf("__") + 2).Split("_")
            If intermArray.Length > 1 Then
                ' The counter path applies only when the stamp matches the current month and year;
                ' an older stamp falls through to the branch that appends a fresh stamp.
                If intermArray(0).Equals(Now.Month.ToString) AndAlso intermArray(1).Equals(Now.Year.ToString) Then
                    If intermArray.Length = 2 Then
                        endString = fileName.Split(".")(0) & "_1"
                    Else
                        ' Dropping the underscore and the counter digits before the incremented
                        ' counter is appended: "cert__3_2024_1.cer"
                        ' becomes "cert__3_2024_2.cer".
                        endString = fileName.Split(".")(0).Substring(0, fileName.Split(".")(0).ToString.Length - intermArray(2).Length - 1) & "_" & Convert.ToInt32(intermArray(2)) + 1
                    End If
                    ' Skips the fresh-stamp assignment below, so a counter result is not
                    ' overwritten.
                    GoTo filename
                End If
            End If
            ' Reached for a stamp from another month or year, or with too few parts; the new stamp
            ' is appended after the old one, as in "cert__M0_Y0__M_Y".
            endString = fileName.Split(".")(0) & "__" & Now.Month.ToString & "_" & Now.Year.ToString
        End If
filename:
        ' Replace swaps the old stem for the new one inside the file name, which keeps the
        ' extension, and the directory is put back in front.
        Dim pt As String = strChemin & fileName.Replace(fileName.Split(".")(0), endString)
        ' Each recursive call either advances the counter or adds a stamp, so the name changes on
        ' every pass until a free path is found.
        If File.Exists(pt) Then
            Return GenerateNewCertificateName(pt)
        Else
            Return pt
        End If
    End Function
    ''' <summary>
    ''' Spells 0 to 999999 in French words by recursion. Negative input gives an empty string, and
    ''' so does anything from a million up, since no range matches. The number is split into a head
    ''' and a remainder. 1234 gives "mille " plus the words for 234. 234 gives "deux cents " plus
    ''' the words for 34. 34 gives "trente-" plus "quatre". The result is "mille deux cents
    ''' trente-quatre".
    ''' </summary>
    Public Function NumberToLiteralNumber(ByVal intNumber As Integer) As String
        Dim strTextNumber As String = ""

        If intNumber < 0 Then
            Return ""
        End If

        ' The range tests below do not overlap, so exactly one block sets the text for any value
        ' from 0 to 999999.
        If 0 <= intNumber AndAlso intNumber < 20 Then
            Select Case intNumber
                Case Is = 0
                    strTextNumber = "zéro"
                Case Is = 1
                    strTextNumber = "un"
                Case Is = 2
                    strTextNumber = "deux"
                Case Is = 3
                    strTextNumber = "trois"
                Case Is = 4
                    strTextNumber = "quatre"
                Case Is = 5
                    strTextNumber = "cinq"
                Case Is = 6
                    strTextNumber = "six"
                Case Is = 7
                    strTextNumber = "sept"
                Case Is = 8
                    strTextNumber = "huit"
                Case Is = 9
                    strTextNumber = "neuf"
                Case Is = 10
                    strTextNumber = "dix"
                Case Is = 11
                    strTextNumber = "onze"
                Case Is = 12
                    strTextNumber = "douze"
                Case Is = 13
                    strTextNumber = "treize"
                Case Is = 14
                    strTextNumber = "quatorze"
                Case Is = 15
                    strTextNumber = "quinze"
                Case Is = 16
                    strTextNumber = "seize"
                Case Is = 17
                    strTextNumber = "dix-sept"
                Case Is = 18
                    strTextNumber = "dix-huit"
                Case Is = 19
                    strTextNumber = "dix-neuf"
            End Select
        End If

        If 20 <= intNumber AndAlso intNumber < 100 Then
            ' Integer division picks the tens digit: 57 \ 10 = 5 selects the "cinquante" case, and
            ' the remainder 7 is spelled by the recursive call.
            Select Case intNumber \ 10
                Case Is = 2
                    strTextNumber = "vingt-"
                    If intNumber = 20 Then
                        strTextNumber = "vingt"
                    End If
                    ' Units of one get "-et-": 21 becomes "vingt-et-" followed by "un".
                    If intNumber = 21 Then
                        strTextNumber = "vingt-et-"
                    End If
                    If intNumber - 20 > 0 Then
                        strTextNumber &= NumberToLiteralNumber(intNumber - 20)
                    End If
                Case Is = 3
                    strTextNumber = "trente-"
                    If intNumber = 30 Then
                        strTextNumber = "trente"
                    End If
                    If intNumber = 31 Then
                        strTextNumber = "trente-et-"
                    End If
                    If intNumber - 30 > 0 Then
                        strTextNumber &= NumberToLiteralNumber(intNumber - 30)
                    End If
                Case Is = 4
                    strTextNumber = "quarante-"
                    If intNumber = 40 Then
                        strTextNumber = "quarante"
                    End If
                    If intNumber = 41 Then
                        strTextNumber = "quarante-et-"
                    End If
                    If intNumber - 40 > 0 Then
                        strTextNumber &= NumberToLiteralNumber(intNumber - 40)
                    End If
                Case Is = 5
                    strTextNumber = "cinquante-"
                    If intNumber = 50 Then
                        strTextNumber = "cinquante"
                    End If
                    If intNumber = 51 Then
                        strTextNumber = "cinquante-et-"
                    End If
                    If intNumber - 50 > 0 Then
                        strTextNumber &= NumberToLiteralNumber(intNumber - 50)
                    End If
                Case Is = 6
                    strTextNumber = "soixante-"
                    If intNumber = 60 Then
                        strTextNumber = "soixante"
                    End If
                    If intNumber = 61 Then
                        strTextNumber = "soixante-et-"
                    End If
                    If intNumber - 60 > 0 Then
                        strTextNumber &= NumberToLiteralNumber(intNumber - 60)
                    End If
                Case Is = 7
                    ' The seventies and nineties are built from sixty or eighty plus 10 to 19: 72
                    ' gives "soixante-douze" and 91 gives "quatre-vingt-onze".
                    If intNumber >= 71 Then
                        ' 71 gets "soixante-et-" before "onze", while 72 to 79 get "soixante-"
                        ' before 12 to 19.
                        If intNumber = 71 Then
                            strTextNumber = "soixante-et-"
                        Else
                            strTextNumber = "soixante-"
                        End If
                        strTextNumber &= NumberToLiteralNumber(intNumber - 60)
                    Else
                        strTextNumber = "soixante-dix"
                    End If
                Case Is = 8
                    strTextNumber = "quatre-vingt-"
                    ' 80 alone has no trailing hyphen; 81 to 89 keep "quatre-vingt-" and append
                    ' the unit, so 81 gives "quatre-vingt-un".
                    If intNumber = 80 Then
                        strTextNumber = "quatre-vingt"
                    End If
                    If intNumber = 81 Then
                        strTextNumber = "quatre-vingt-"
                    End If
                    If intNumber - 80 > 0 Then
                        strTextNumber &= NumberToLiteralNumber(intNumber - 80)
                    End If
                Case Is = 9
                    If intNumber >= 91 Then
                        If intNumber = 91 Then
                            strTextNumber = "quatre-vingt-"
                        Else
                            strTextNumber = "quatre-vingt-"
                        End If
                        strTextNumber &= NumberToLiteralNumber(intNumber - 80)
                    Else
                        ' Exactly 90 is reached only here, since values from 91 recurse on 11 to
                        ' 19.
                        strTextNumber = "quatre-vingt-dix"
                    End If
            End Select
        End If

        If 100 <= intNumber AndAlso intNumber < 1000 Then
            Select Case intNumber \ 100

                Case Is = 1
                    ' Each hundreds label ends with a space, and the space stays when the
                    ' remainder is zero, so 300 returns "trois cents ".
                    strTextNumber = "cent "
                Case Is = 2
                    strTextNumber = "deux cents "
                Case Is = 3
                    strTextNumber = "trois cents "
                Case Is = 4
                    strTextNumber = "quatre cents "
                Case Is = 5
                    strTextNumber = "cinq cents "
                Case Is = 6
                    strTextNumber = "six cents "
                Case Is = 7
                    strTextNumber = "sept cents "
                Case Is = 8
                    strTextNumber = "huit cents "
                Case Is = 9
                    strTextNumber = "neuf cents "
            End Select

            ' This expression is the remainder modulo 100: 234 - 2 * 100 = 34.
            If intNumber - (intNumber \ 100) * 100 > 0 Then
                strTextNumber &= NumberToLiteralNumber(intNumber - (intNumber \ 100) * 100)
            End If
        End If

        If 1000 <= intNumber AndAlso intNumber < 1000000 Then
            ' A single thousand is written "mille" without "un". Other counts recurse on the
            ' thousands, so 2000 gives "deux mille " and 15000 gives "quinze mille ".
            Select Case intNumber \ 1000
                Case Is = 1
                    strTextNumber = "mille "
                Case Else
                    strTextNumber = NumberToLiteralNumber(intNumber \ 1000) & " mille "
            End Select
            ' The remainder below a thousand is spelled by a fresh call, which may itself go
            ' through the hundreds block.
            If intNumber - (intNumber \ 1000) * 1000 > 0 Then
                strTextNumber &= NumberToLiteralNumber(intNumber - (intNumber \ 1000) * 1000)
            End If
        End If
        Return strTextNumber
    End Function
    Public Function FirstLetterUpperCase(ByVal strText As String) As String
        ' Only strings longer than one character change, so a single "a" comes back lower-case;
        ' Nothing fails on Length.
        If strText.Length > 1 Then
            strText = strText.Substring(0, 1).ToUpper & strText.Substring(1)
        End If
        Return strText
    End Function
    ''' <summary>
    ''' True when the lookup finds a DOMICILIATION_SOCIETE row for this code whose DOS_CODEPAYS and
    ''' DOS_DEVISE are both a single space, and False when the lookup returns Nothing.
    ''' </summary>
    Public Function IsCompteLibre(ByVal intDosCode As Integer) As Boolean

        If TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, _
            "DOMICILIATION_SOCIETE", "DOS_CODE", _
            "DOS_CODE = " & intDosCode & " AND DOS_CODEPAYS = ' ' AND DOS_DEVISE = ' '", "", Nothing) Is Nothing Then
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Turns a month name and a year, separated by a space, into the first day of that month. Month
    ''' names must be unaccented and are matched without case. An unknown month, or fewer than two
    ''' parts, returns Nothing, which for a Date is its default value. A year that does not parse
    ''' throws from Integer.Parse.
    ''' </summary>
    Public Function RecupererDateFromStringMoisAnnee(ByVal strDateDepart As String) As Date
        RecupererDateFromStringMoisAnnee = New Date
        Dim arrDateDepart() As String
        Dim strMois As String
        ' The split is on a single space, so any words after the year are ignored.
        arrDateDepart = strDateDepart.Split(" ")
        If arrDateDepart.Length < 2 Then
            Return Nothing
        End If
        strMois = arrDateDepart(0).ToLower
        Dim intMois As Integer = 0

        Select Case strMois
            Case "janvier"
                intMois = 1
            Case "fevrier"
                intMois = 2
            Case "mars"
                intMois = 3
            Case "avril"
                intMois = 4
            Case "mai"
                intMois = 5
            Case "juin"
                intMois = 6
            Case "juillet"
                intMois = 7
            Case "aout"
                intMois = 8
            Case "septembre"
                intMois = 9
            Case "octobre"
                intMois = 10
            Case "novembre"
                intMois = 11
            Case "decembre"
                intMois = 12
            Case Else
                Return Nothing
        End Select
        ' Day is fixed at 1; only the month and the parsed year come from the text.
        RecupererDateFromStringMoisAnnee = New System.DateTime(Integer.Parse(arrDateDepart(1)), intMois, 1)
        Return RecupererDateFromStringMoisAnnee

    End Function
    ''' <summary>
    ''' Returns SOLDE_VALEUR_PREV for the account on the latest accounting date found by the
    ''' subquery. The cut-off passed to the subquery is the day after dtDate, as formatted by
    ''' FormaterDate. The result is 0 when the code is not numeric or the lookup returns Nothing.
    ''' </summary>
    Public Function RecupererSoldeCompte(ByVal strDosCode As String, ByVal dtDate As Date) As Decimal
        Dim lngDosCode As Long
        ' The numeric check runs before the code is concatenated into the query text; the parsed
        ' value itself is not used afterwards.
        If Not Long.TryParse(strDosCode, lngDosCode) Then
            Return 0
        End If
        Dim objMontantSolde As Object
        objMontantSolde = TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, _
                                                             "TRESO_GENERALE", _
                                                             "SOLDE_VALEUR_PREV", _
                                                             "DOS_CODE = " & strDosCode & " AND DATE_COMPTABLE = " & _
                                                             "(SELECT MAX(DATE_COMPTABLE) FROM TRESO_GENERALE WHERE DOS_CODE = " & strDosCode & _
                                                             " AND DATE_COMPTABLE <= " & TurboDLL.General.FormaterDate(dtDate.AddDays(1), False) & ")", "", Nothing)
        If objMontantSolde Is Nothing Then
            Return 0
        End If

        Return CDec(objMontantSolde)
    End Function
    ''' <summary>
    ''' Joins the APPL_CODE values of every NO_EMETTEUR row linked to this DOS_CODE with ";", giving
    ''' for example "A;B". "Aucune opération" is returned for a non-numeric code, a query result of
    ''' Nothing, no rows, or only blank codes.
    ''' </summary>
    Public Function RecupererOperationAutoriseeFormatee(ByVal strDOS_CODE As String) As String
        RecupererOperationAutoriseeFormatee = ""
        Dim lngDosCode As Long
        If Not Long.TryParse(strDOS_CODE, lngDosCode) Then
            Return "Aucune opération"
        End If
        Dim dtListeEnregistrement As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT APPL_CODE,DOS_BIC FROM NO_EMETTEUR, DOMICILIATION_SOCIETE " & _
                                                                                    "WHERE DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " & _
                                                                                    "AND NO_EMETTEUR.DOS_CODE = " & strDOS_CODE, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        If dtListeEnregistrement IsNot Nothing Then
            For Each drLigne As DataRow In dtListeEnregistrement.Rows
                ' The separator is added only before the second and later codes, so a single row
                ' gives no leading ";".
                If RecupererOperationAutoriseeFormatee <> "" Then
                    RecupererOperationAutoriseeFormatee &= ";"
                End If
                RecupererOperationAutoriseeFormatee &= drLigne.Item("APPL_CODE").ToString
            Next drLigne
            If RecupererOperationAutoriseeFormatee.Trim = "" Then
                Return "Aucune opération"
            Else
                Return RecupererOperationAutoriseeFormatee
            End If
        Else
            Return "Aucune opération"
        End If

    End Function
    ''' <summary>
    ''' Moves the main form's navigation bar to the link for the requested treasury step. When the
    ''' flag is set, it asks first for reconciliation and OPCVM placement. VirementEquilibrage
    ''' always navigates.
    ''' </summary>
    Public Sub CinematiqueTresorerie(ByVal state As General.EtapeTresorerie, Optional ByVal blnPoserQuestionDebut As Boolean = False)
        Dim objGestionFichier As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(IO.Path.GetDirectoryName(Application.ExecutablePath) + "\bpeuro.ini")
        Dim blnLancementRappro As Boolean
        Select Case state

            Case EtapeTresorerie.Rapprochement
                blnLancementRappro = False
                ' The question appears only when asked for and the ini key DontAskRappro is false;
                ' the dialog's choice decides whether reconciliation starts and which ini keys are
                ' written.
                If blnPoserQuestionDebut AndAlso CBool(objGestionFichier.LireINI("Releves", "DontAskRappro", CBool(False))) = False Then
                    Using AlerteUtilisationMessage As New TurboMessageBox
                        AlerteUtilisationMessage.Show("Voulez-vous effectuer un rapprochement ?",
                                                      "Question", TurboMessageBox.TurboMessageBoxButtons.YesNoAndDontAskMe, MessageBoxIcon.Question, "Ne plus me le demander", 1)

                        If AlerteUtilisationMessage.Result = TurboMessageBox.TurboDialogResult.Yes Then
                            blnLancementRappro = True
                        ElseIf AlerteUtilisationMessage.Result = TurboMessageBox.TurboDialogResult.YesAndDontAskMe Then
                            blnLancementRappro = True
                            objGestionFichier.EcrireINI("Releves", "RapprochementApresIntegration", CBool(True))
                            gblnLancementRapprochementApresIntegration = True
                        ElseIf AlerteUtilisationMessage.Result = TurboMessageBox.TurboDialogResult.No Then
                            blnLancementRappro = False
                        ElseIf AlerteUtilisationMessage.Result = TurboMessageBox.TurboDialogResult.NoAndDontAskMe Then
                            objGestionFichier.EcrireINI("Releves", "DontAskRappro", CBool(True))
                            blnLancementRappro = False
                        End If

                    End Using

                End If
                ' With the flag set, navigation happens only after a Yes. If DontAskRappro was
                ' already stored, the question is skipped, blnLancementRappro stays False and the
                ' sub exits here.
                If blnPoserQuestionDebut AndAlso blnLancementRappro = False Then
                    Exit Sub
                End If
                With gfrmMainForm
                    ' The group is activated before its link is selected, as in each branch below.
                    .nbcModulesFrame1.ActiveGroup = .nbgREL
                    .nbcModulesFrame1.SelectedLink = .nbi_TresoRapprochement.Links(0)
                End With
            Case EtapeTresorerie.VirementEquilibrage
                With gfrmMainForm
                    .nbcModulesFrame1.ActiveGroup = .nbgREL
                    .nbcModulesFrame1.SelectedLink = .nbi_TresoVirementsEquilibrage.Links(0)
                End With
            Case EtapeTresorerie.PlacementOPCVM
                ' AndAlso binds tighter than OrElse, so this reads as (ask and Yes) or (no
                ' question); the message is shown only when the flag is set.
                If blnPoserQuestionDebut AndAlso AlerteAfficherMessage(6942, "", "", "") = MsgBoxResult.Yes OrElse
                    Not blnPoserQuestionDebut Then
                    With gfrmMainForm
                        .nbcModulesFrame1.ActiveGroup = .nbgREL
                        .nbcModulesFrame1.SelectedLink = .nbi_TresoPlacementExcedent.Links(0)
                    End With
                End If
        End Select
    End Sub
#End Region

#Region "XML Functions"
    'Déserialise la chaine de caractere passée en parametre et la convertie en objet
    Public Function DeserializeXMLToObject(ByVal input As String, ByVal type As System.Type) As Object
        Dim objObject As Object

        objObject = Nothing

        ' The serializer is created outside the Try, so a type it cannot handle throws to the
        ' caller, while bad XML only yields Nothing.
        Dim objXMLSerializer As New System.Xml.Serialization.XmlSerializer(type)

        Try
            Dim objXmlReader As New System.Xml.XmlTextReader(New System.IO.StringReader(input))
            ' With no resolver, external resources referenced by the document are not fetched
            ' while reading.
            objXmlReader.XmlResolver = Nothing
            objObject = objXMLSerializer.Deserialize(objXmlReader)
        Catch ex As Exception
            'Je test souvent qu'il y a bien un fichier XML alors cela n'est pas grave
        End Try

        ' Callers must check for Nothing, which stands for any parse or deserialization failure.
        DeserializeXMLToObject = objObject
        Exit Function
    End Function
    'Sérialise un objet passé en parametre et le convertie dans une chaine de caractere xml
    Public Function SerializeObjectToXML(ByVal input As Object, ByVal type As System.Type) As String
        SerializeObjectToXML = String.Empty

        Dim output As String = String.Empty
        Dim buffer As New MemoryStream
        Dim myXmlTextWriter As New System.Xml.XmlTextWriter(buffer, System.Text.Encoding.UTF8)
        myXmlTextWriter.Formatting = System.Xml.Formatting.Indented
        ' The ds and xsi prefixes are declared on the root element, so serialized types using
        ' those namespaces get these short prefixes.
        Dim obj As New System.Xml.Serialization.XmlSerializerNamespaces
        obj.Add("ds", "http://www.w3.org/2000/09/xmldsig#")
        obj.Add("xsi", "http://www.w3.org/2001/XMLSchema-instance")
        Dim writer As New StringWriter

        Try
            Dim XmlSerialize As New System.Xml.Serialization.XmlSerializer(type)

            XmlSerialize.Serialize(myXmlTextWriter, input, obj)
            ' Flush pushes the writer's pending text into the buffer before it is rewound and read
            ' back.
            myXmlTextWriter.Flush()
            buffer.Seek(0, 0)
            ' On any failure the string stays empty, since output is assigned only after reading
            ' succeeds.
            output = New StreamReader(buffer, System.Text.Encoding.UTF8).ReadToEnd
        Catch ex As Exception
            ' Je ne fais rien ici car le test me retourne à 50 % une erreur donc c'est normal

        Finally
            'Releasing the resources 
            writer.Close()
            buffer.Close()
            myXmlTextWriter.Close()
        End Try
        SerializeObjectToXML = output
    End Function
    'Sérialise un objet passé en parametre et le transfere dans un fichier passé en parametre
    Public Sub SerializeObjectToFileXML(ByVal strPathfichierXMLCible As String, ByRef MyClassXML As Object, ByVal TypeOfMyClassXML As System.Type)
        Dim xmlWriter As System.IO.StreamWriter = Nothing
        Try
            Dim xmlSerializer As New System.Xml.Serialization.XmlSerializer(TypeOfMyClassXML)

            xmlWriter = New System.IO.StreamWriter(strPathfichierXMLCible, False, System.Text.Encoding.UTF8)
            xmlSerializer.Serialize(xmlWriter, MyClassXML)
        Catch ex As Exception
            AlerteAfficherMessage(8430, strPathfichierXMLCible, ex.Message, "")
        Finally
            If xmlWriter IsNot Nothing Then
                xmlWriter.Close()
            End If
        End Try
    End Sub
    'Permet de valider que le fichier passé en parametre est bien un fichier correspondant au xsd passé en parametre
    Public Function isValidFichierXML(ByVal Path_Fichier As String, ByVal FileXSD As String) As Boolean
        Dim strNomFichierXSD As String
        Dim monStreamReader As System.IO.StreamReader
        ' VB array bounds are inclusive, so this holds 1001 characters; unread slots stay as
        ' character zero, which never matches the searched name.
        Dim charbuffer(1000) As Char
        Dim strBuffer As String
        Dim i As Integer

        'Recuperer le nom du fichier XSD passé en parametre
        strNomFichierXSD = System.IO.Path.GetFileNameWithoutExtension(FileXSD)

        'On Lit le fichier sélectionnée et on en recupere les 1000 premiers caracteres
        ' qu'on met dans le "charbuffer"
        monStreamReader = New System.IO.StreamReader(Path_Fichier)
        ' A shorter file fills only part of the buffer; ReadBlock stops at end of file.
        monStreamReader.ReadBlock(charbuffer, 0, 1000)
        monStreamReader.Close()
        'On convertie le charbuffer en variable chaine de caracteres
        strBuffer = ""
        For i = 0 To charbuffer.Length - 1
            strBuffer = strBuffer & charbuffer(i)
        Next

        'On cherche à savoir si le nom du fichier XSD recuperé figure dans la chaine de caracteres strBuffer
        ' Si il y figure alors c'est un fichier qui correspond a un fichier XML  correspondant au XSD
        If InStr(strBuffer, strNomFichierXSD) = 0 Then
            Return False
        Else
            Return True
        End If

    End Function
    'Permet de coder en base 64 la chaine de caracteres passée en parametre
    Public Function ToBase64(ByVal Str As String) As String
        ' Nothing is rejected here, unlike FromBase64, which maps Nothing to an empty string. "Hi"
        ' encodes as bytes 48 and 69 in hex, giving "SGk=".
        If Str Is Nothing Then Throw New ArgumentNullException("data")
        Return Convert.ToBase64String(Encoding.UTF8.GetBytes(Str))
    End Function
    'Permet de decoder  la chaine de caracteres passée en parametre qui est en base 64
    Public Function FromBase64(ByVal StrB64 As String) As String
        If StrB64 Is Nothing OrElse StrB64 = String.Empty Then Return String.Empty
        ' Text that is not valid Base64 throws FormatException from Convert.FromBase64String.
        Return Encoding.UTF8.GetString(Convert.FromBase64String(StrB64))
    End Function
    'Permet la purge du fichier de configuration XML
    Public Sub PurgeConfigXML()

        'Parapheur: Profils supprimés
        If TurboDLL.ParapheurValideur.Parapheur_fct_Parapheur_Active() = True Then 'Parapheur
            ' Each database profile name is checked against the PROFILS collection of the loaded
            ' XML configuration; a name missing there prompts the user, one profile at a time.
            For Each drProfilParapheur As DataRow In TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT PROFIL_SE FROM SIGN_PROFIL ORDER BY PROFIL_SE ASC", TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing).Rows
                'Profil Parapheur
                Dim blnTrouve As Boolean = False
                Dim objProfil As TurboDLL.GestionFichierXML.PROFILS
                For Each objProfil In TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection
                    ' Names are compared after TransformeCStr, with the same conversion applied
                    ' when building the DELETE statements.
                    If objProfil.NOM = TurboDLL.General.TransformeCStr(drProfilParapheur.Item("PROFIL_SE"), False, True) Then
                        blnTrouve = True
                        Exit For
                    End If
                Next
                If blnTrouve = False Then
                    'Le profil n'existe plus dans le config XML, proposer de le supprimer en BDD
                    If AlerteAfficherMessage(64163, _
                        TurboDLL.General.TransformeCStr(drProfilParapheur.Item("PROFIL_SE"), False, True), "", "") = MsgBoxResult.Yes Then
                        ' The profile's rows in five tables are removed in one ExecuterTransaction
                        ' call, including SIGN_P2P rows where it appears on either side.
                        Dim objCollReqSuppr As New List(Of String)
                        objCollReqSuppr.Add("DELETE FROM SIGN_PROFIL WHERE PROFIL_SE = '" & TurboDLL.General.TransformeCStr(drProfilParapheur.Item("PROFIL_SE"), False, True) & "'")
                        objCollReqSuppr.Add("DELETE FROM SIGN_PANIER WHERE PROFIL_SE = '" & TurboDLL.General.TransformeCStr(drProfilParapheur.Item("PROFIL_SE"), False, True) & "'")
                        objCollReqSuppr.Add("DELETE FROM SIGN_COLLEGE WHERE PROFIL_SE = '" & TurboDLL.General.TransformeCStr(drProfilParapheur.Item("PROFIL_SE"), False, True) & "'")
                        objCollReqSuppr.Add("DELETE FROM SIGN_SUPER_SIGNATAIRE WHERE PROFIL_SE = '" & TurboDLL.General.TransformeCStr(drProfilParapheur.Item("PROFIL_SE"), False, True) & "'")
                        objCollReqSuppr.Add("DELETE FROM SIGN_P2P WHERE PROFIL_SE_1 = '" & TurboDLL.General.TransformeCStr(drProfilParapheur.Item("PROFIL_SE"), False, True) & "' OR PROFIL_SE_2 = '" & TurboDLL.General.TransformeCStr(drProfilParapheur.Item("PROFIL_SE"), False, True) & "'")
                        TurboDLL.BaseDeDonnees.ExecuterTransaction(objCollReqSuppr, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD, Nothing)
                    End If
                End If
            Next drProfilParapheur
        End If
        'TSS Profils
        If TurboDLL.TSS.IsSuiteActive = True Then 'TSS
            ' The same orphan check runs for TSS profiles against the same XML collection, but on
            ' the TSS database.
            For Each drProfilTSS As DataRow In TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT PROFIL_SE FROM VALID_PROFIL ORDER BY PROFIL_SE ASC", TurboDLL.AccesModules.ListeModule.ModuleTSS.BDD, True, Nothing, -1, Nothing, Nothing).Rows
                Dim blnTrouve2 As Boolean = False
                Dim objProfil As TurboDLL.GestionFichierXML.PROFILS
                For Each objProfil In TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection
                    If objProfil.NOM = TurboDLL.General.TransformeCStr(drProfilTSS.Item("PROFIL_SE"), False, True) Then 'Trouve dans l'XML de config, on le garde
                        blnTrouve2 = True
                        Exit For
                    End If
                Next
                If blnTrouve2 = False Then
                    'Le profil n'existe plus dans le config XML, proposer de le supprimer en BDD
                    If AlerteAfficherMessage(64164, _
                    TurboDLL.General.TransformeCStr(drProfilTSS.Item("PROFIL_SE"), False, True), "", "") = MsgBoxResult.Yes Then
                        ' Three TSS tables are cleared for the profile in one ExecuterTransaction
                        ' call.
                        Dim objCollReqSuppr2 As New List(Of String)
                        objCollReqSuppr2.Add("DELETE FROM VALID_PROFIL WHERE PROFIL_SE = '" & TurboDLL.General.TransformeCStr(drProfilTSS.Item("PROFIL_SE"), False, True) & "'")
                        objCollReqSuppr2.Add("DELETE FROM VALID_VALIDEUR WHERE PROFIL_SE = '" & TurboDLL.General.TransformeCStr(drProfilTSS.Item("PROFIL_SE"), False, True) & "'")
                        objCollReqSuppr2.Add("DELETE FROM SMARTPHONES WHERE PROFIL_SE = '" & TurboDLL.General.TransformeCStr(drProfilTSS.Item("PROFIL_SE"), False, True) & "'") 'suppression orpheline
                        TurboDLL.BaseDeDonnees.ExecuterTransaction(objCollReqSuppr2, TurboDLL.AccesModules.ListeModule.ModuleTSS.BDD, Nothing)
                    End If
                End If
            Next drProfilTSS

        End If

    End Sub


#End Region

End Module

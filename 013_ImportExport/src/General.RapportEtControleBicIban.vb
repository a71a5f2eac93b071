' Helpers for the import module. The first builds a known-agency dictionary from the domiciliation
' table that matches the current import module. Others read and deserialize XML, clean SEPA text,
' convert loose values to strings and integers, and compute IBAN check digits. The BIC/IBAN check
' queries a reference database opened on first use through gConnexionSwiftBicPlusIBAN. Report
' lines are appended to the file at gstrCheminRapportImportation, and addRapport consumes the
' shared state that earlier calls leave behind: gstrInformationRapport, gIsEntreeRapportCorrecte
' and gIntNumeroEnregistrementRapport.
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports TurboDLL.DataManager
Imports TurboDLL.Tools

Partial Public Module General

    ''' <summary>
    ''' Fills gDictionaryDobAgenceConnus with one account key per agency code, read from the table
    ''' that suits gstrModuleImp. The dictionary is never cleared here, so entries from earlier
    ''' calls are kept.
    ''' </summary>
    Public Sub getDataTableLibelleAgenceConnus(ByVal objConn As OleDbConnection)

        Dim strSqlRequestAgence As String = "SELECT * FROM DOMICILIATION_"
        Dim dtAgenceConnus As DataTable

        ' The module name picks the table suffix, giving DOMICILIATION_BENEFICIAIRE or
        ' DOMICILIATION_DESTINATAIRE. Any other module returns before querying and leaves the
        ' dictionary untouched.
        Select Case gstrModuleImp

            Case "Virements Internationaux", "Bénéficiaires Internationaux", "Virements SEPA", "bénéficiaires SEPA", "Virements", "Bénéficiaires"
                strSqlRequestAgence &= "BENEFICIAIRE"

            Case "Prélèvements SEPA Business to Business", "Destinataires de Prélèvements SEPA Business to Business", "Mandats SDD Business to Business", "Prélèvements SEPA Business to Client", "Destinataires de prélèvements SEPA Business to Client", "Mandats SDD Business to Client", "Destinataires", "Prélèvements"
                strSqlRequestAgence &= "DESTINATAIRE"

            Case Else
                Exit Sub
        End Select

        dtAgenceConnus = RecupererDonneesBase(strSqlRequestAgence, objConn)
        For Each row As DataRow In dtAgenceConnus.Rows
            Dim strCompte As String = String.Empty
            Dim strCodeAgence As String = String.Empty

            Select Case gstrModuleImp
                Case "Virements Internationaux", "Bénéficiaires Internationaux", "Virements SEPA", "bénéficiaires SEPA"
                    ' Takes the 10 characters after the country code and check digits. For
                    ' "FR7612345678901234567890123" that is "1234567890". An IBAN shorter than 14
                    ' characters makes Substring throw.
                    strCompte = row.Item("DOB_IBAN").ToString().Substring(4, 10)
                    strCodeAgence = row.Item("DOB_AGENCE").ToString()

                Case "Virements", "Bénéficiaires"
                    ' Domestic modules have no IBAN, so the key is the two columns DOB_CB and
                    ' DOB_CG joined end to end.
                    strCompte = row.Item("DOB_CB").ToString() & row.Item("DOB_CG").ToString()
                    strCodeAgence = row.Item("DOB_AGENCE").ToString()

                Case "Prélèvements SEPA Business to Business", "Destinataires de Prélèvements SEPA Business to Business", "Mandats SDD Business to Business", "Prélèvements SEPA Business to Client", "Destinataires de prélèvements SEPA Business to Client", "Mandats SDD Business to Client"
                    strCompte = row.Item("DOD_IBAN").ToString().Substring(4, 10)
                    strCodeAgence = row.Item("DOD_AGENCE").ToString()

                Case "Destinataires", "Prélèvements"
                    strCompte = row.Item("DOD_CB").ToString() & row.Item("DOD_CG").ToString()
                    strCodeAgence = row.Item("DOD_AGENCE").ToString()

                Case Else
                    Exit Sub
            End Select

            ' When several rows share an agency code, only the first row's account is stored and
            ' later duplicates are ignored.
            If Not gDictionaryDobAgenceConnus.ContainsKey(strCodeAgence) Then
                gDictionaryDobAgenceConnus.Add(strCodeAgence, strCompte)
            End If
        Next

    End Sub


    ''' <summary>
    ''' Deserializes the XML text into an instance of the given type with XmlSerializer. The caller
    ''' must cast the result. Any failure is rethrown as a plain Exception that carries only the
    ''' original message.
    ''' </summary>
    Public Function DeserializeXMLToObject(ByVal input As String, ByVal type As Type) As Object
        Dim objs As Object = Nothing
        Dim serializer As New System.Xml.Serialization.XmlSerializer(type)

        Try
            objs = serializer.Deserialize(New XmlTextReader(New StringReader(input)))
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

        Return objs
    End Function

    ''' <summary>
    ''' Returns True when the base name of the XSD file occurs in the first 1000 characters of the
    ''' file. The result rests only on this text search.
    ''' </summary>
    Public Function isValidFichierXML(ByVal Path_Fichier As String, ByVal FileXSD As String) As Boolean
        ' lecture du fichier
        Dim objStreamReader As System.IO.StreamReader
        Dim Caracteres(1000) As Char
        Dim i As Integer
        Dim Ligne As String
        Dim nomFichierXSD As String

        ' For "C:\schemas\pain.001.001.03.xsd" the name searched for is "pain.001.001.03", because
        ' the folder and extension are dropped.
        nomFichierXSD = System.IO.Path.GetFileNameWithoutExtension(FileXSD)

        objStreamReader = New System.IO.StreamReader(Path_Fichier)
        ' Only the start of the file is read, which is enough to find a schema reference in the
        ' root element. Slots that are not filled stay as null characters and are harmless to
        ' InStr.
        objStreamReader.ReadBlock(Caracteres, 0, 1000)
        objStreamReader.Close()
        Ligne = ""

        For i = 0 To Caracteres.Length - 1
            Ligne = Ligne & Caracteres(i)
        Next

        If InStr(Ligne, nomFichierXSD) = 0 Then
            isValidFichierXML = False
        Else
            ' on vérifie la validité du fichier xml par rapport au fichier XSD
            isValidFichierXML = True
        End If

    End Function

    ''' <summary>
    ''' Reads either the requested number of bytes or the whole stream and decodes them as UTF-8.
    ''' The stream is closed before returning, so the caller cannot read it again.
    ''' </summary>
    Private Function LitPremiersCaracteresFluxStream(ByVal stream As IO.Stream, Optional ByVal TailleStreamALire As Integer = -1) As String

        'On met le caractère de fin de chaine
        Dim TailleStream As Integer = Convert.ToInt32(stream.Length)
        Dim Tableau() As Byte
        ' ReDim takes an upper bound, so the array is one byte longer than the count read. The
        ' extra zero byte becomes a trailing null character in the decoded string.
        If Not TailleStreamALire = -1 Then
            ReDim Tableau(TailleStreamALire)
        Else
            ReDim Tableau(TailleStream)
        End If


        If Not TailleStreamALire = -1 Then
            stream.Read(Tableau, 0, TailleStreamALire)
        Else
            stream.Read(Tableau, 0, TailleStream)
        End If
        stream.Close()
        Dim StrUncrypted As String = Nothing
        For Each Car In Tableau
            StrUncrypted &= Car
        Next
        Return System.Text.Encoding.UTF8.GetString(Tableau)
    End Function


    ''' <summary>
    ''' Replaces each character outside the SEPA-allowed set (letters, digits and / - ? : ( ) . , '
    ''' +) with a space, one for one, so the length is kept. "Café &amp; Co" becomes "Caf" followed
    ''' by four spaces and "Co". Nothing is returned as Nothing.
    ''' </summary>
    Public Function ValidationChaineSepa(ByVal strOrigin As String) As String
        If strOrigin Is Nothing Then Return Nothing

        Dim regExSaisie As New System.Text.RegularExpressions.Regex("[^a-zA-Z0-9/\-\?:\(\)\.,'\+]")
        Return regExSaisie.Replace(strOrigin, " ")

    End Function

    'Retourne un String et non pas une référence sur le même tableau de char
    Public Function StringCopy(ByVal strText As String) As String
        If strText Is Nothing Then Return Nothing
        Return String.Copy(strText)
    End Function
#Region "Gestion Rapport"

    ''' <summary>
    ''' Writes a summary through GestionFichier to the same report file that addRapport appends to.
    ''' </summary>
    Public Sub addRecapToRapport(ByVal strRecap As String)

        ' Line breaks become "#" so that a multi-line summary stays on one line of the report.
        strRecap = strRecap.Replace(vbNewLine, "#")
        Dim objGestionFichier As New GestionDesFichiers.GestionFichier(Path.GetDirectoryName(gstrCheminRapportImportation), Path.GetFileName(gstrCheminRapportImportation))

        Dim ansiEncode = System.Text.Encoding.GetEncoding(1252)
        objGestionFichier.EcrireFichier(strRecap)

    End Sub

    ''' <summary>
    ''' Records an error as a rejected report line with no name or IBAN, then also writes it to the
    ''' import log through wLog.
    ''' </summary>
    Public Sub addErreurRapport(ByVal strErreur As String)

        Dim objGestionFichier As New GestionDesFichiers.GestionFichier(Path.GetDirectoryName(gstrCheminRapportImportation), Path.GetFileName(gstrCheminRapportImportation))
        Dim ansiEncode = System.Text.Encoding.GetEncoding(1252)

        Dim strDetails As String = strErreur

        ' CBool("0") is False, so addRapport writes the validation flag "0" for this entry.
        addRapport("", "", CBool("0"), strDetails, "")

        ' add dans le fichier import.log
        wLog(strErreur)

    End Sub

    ''' <summary>
    ''' Gathers extra text for the next addRapport call, each piece prefixed with "|". The check is
    ''' a substring test, so "IBAN" is skipped if "IBAN corrigé" is already present.
    ''' </summary>
    Public Sub addInformationRapport(ByVal strInfo As String)

        If Not gstrInformationRapport.Contains(strInfo) Then
            gstrInformationRapport &= "|" & strInfo
        End If
    End Sub

    ''' <summary>
    ''' Appends one tab-separated line per imported record to the report. Pending information and
    ''' the line-error flag set by earlier calls are folded into this line and then reset.
    ''' </summary>
    Public Sub addRapport(ByVal strDestinataireOuBeneficiaire As String, _
                          ByVal strIban As String, _
                          ByVal blnResultat As Boolean, _
                          Optional ByVal strDetails As String = "", _
                          Optional ByVal strCommentaire As String = "")

        Dim strModeValidation As String = "1"

        If blnResultat = False Then
            strModeValidation = "0"
        End If

        ' Pending information attaches to this record only and is cleared so it cannot leak into
        ' the next line.
        If gstrInformationRapport <> String.Empty Then
            strDetails = strDetails & gstrInformationRapport
            gstrInformationRapport = String.Empty
        End If

        ' si on a la moindre erreur sur une lignes du fichier d'import, on est obligé de rejeter la ligne
        If Not gIsEntreeRapportCorrecte Then
            ' Any earlier error flagged on the line forces rejection, even when blnResultat is
            ' True. The flag is then restored to True for the next record.
            strModeValidation = "0"
            gIsEntreeRapportCorrecte = True
        End If

        ' Column layout: file path, four empty columns, record number, name, IBAN, flag "1"/"0",
        ' comment, then details.
        Dim strRecord As String = gstrCheminCompletFichierImport & vbTab & vbTab & vbTab & vbTab & gIntNumeroEnregistrementRapport & vbTab & _
                                  strDestinataireOuBeneficiaire & vbTab & strIban & vbTab & strModeValidation & _
                                  vbTab & strCommentaire & vbTab & strDetails

        ' The number is increased after it is used, so the first line gets the starting value of
        ' gIntNumeroEnregistrementRapport.
        gIntNumeroEnregistrementRapport += 1
        ' on renseigne un fichier rapport
        Using objFic As System.IO.StreamWriter = New System.IO.StreamWriter(IO.Path.Combine(System.IO.Path.GetDirectoryName(gstrCheminRapportImportation), System.IO.Path.GetFileName(gstrCheminRapportImportation)), True, System.Text.Encoding.GetEncoding(1252))

            ' The writer opens the file in append mode with Windows-1252 encoding, so earlier
            ' lines are kept and accented text is written as single bytes.
            objFic.WriteLine(strRecord)

        End Using
    End Sub

#End Region


    ''' <summary>
    ''' Shows a DevExpress message box styled with the "Office 2007 Blue" skin. The button clicked
    ''' is not returned, and any error is logged instead of thrown.
    ''' </summary>
    Public Sub showMessageBoxImportAuto(ByVal strMessage As String, ByVal strTitre As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon)

        Try

            ' Skins are registered and enabled on each call, so the box is styled even when no
            ' skinned form has been set up.
            DevExpress.UserSkins.OfficeSkins.Register()
            DevExpress.UserSkins.BonusSkins.Register()
            DevExpress.Skins.SkinManager.EnableFormSkins()
            DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
            DevExpress.Skins.SkinManager.EnableMdiFormSkins()
            Dim LnFUser As DevExpress.LookAndFeel.UserLookAndFeel = New UserLookAndFeel(Nothing)
            LnFUser.SetSkinStyle("Office 2007 Blue")
            LnFUser.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
            DevExpress.XtraEditors.XtraMessageBox.Show(LnFUser, strMessage, strTitre, buttons, icon)

        Catch ex As Exception
            wLog("showMessageBoxImportAuto > Erreur : " & ex.Message & ex.StackTrace)
        End Try

    End Sub


    ''' <summary>
    ''' Builds a date literal in #month/day/year# form, with the time added when asked. Parts are
    ''' not zero-padded, so 5 March 2024 09:07:03 gives "#3/5/2024 9:7:3#".
    ''' </summary>
    Public Function FormaterDate(ByVal date1 As Date, Optional ByVal blnAddHeure As Boolean = False) As String
        Dim strTemp As String

        strTemp = "#" & date1.Month.ToString & "/" & date1.Day.ToString & "/" & date1.Year.ToString

        If blnAddHeure Then
            strTemp = strTemp & " " & date1.Hour & ":" & date1.Minute & ":" & date1.Second & "#"
        Else
            strTemp = strTemp & "#"
        End If
        Return strTemp
    End Function
    Public Function TransformeCStr(ByVal objObject As Object, Optional ByVal blnUseNothing As Boolean = False, Optional ByVal blnTrim As Boolean = True) As String

        ' Tester si l'objet est vide
        If IsNothing(objObject) Then Return ""
        ' DBNull gives Nothing only when blnUseNothing is set. A plain Nothing always gives "".
        If IsDBNull(objObject) Then Return IIf(blnUseNothing, Nothing, "")

        ' Tester le type
        If (objObject.GetType.ToString = GetType(String).ToString) Then Return If(blnTrim = True, Trim(objObject.ToString), objObject.ToString)
        ' Types are matched by comparing full type names. Only String, Date, Int32, Double,
        ' Decimal, Int16 and Boolean are converted, and any other type, such as Int64, falls
        ' through to "".
        If (objObject.GetType.ToString = GetType(Date).ToString) Then Return If(blnTrim = True, Trim(objObject.ToString), objObject.ToString)
        If (objObject.GetType.ToString = GetType(Int32).ToString) Then Return If(blnTrim = True, Trim(objObject.ToString), objObject.ToString)
        If (objObject.GetType.ToString = GetType(Double).ToString) Then Return If(blnTrim = True, Trim(objObject.ToString), objObject.ToString)
        If (objObject.GetType.ToString = GetType(Decimal).ToString) Then Return If(blnTrim = True, Trim(objObject.ToString), objObject.ToString)
        If (objObject.GetType.ToString = GetType(Int16).ToString) Then Return If(blnTrim = True, Trim(objObject.ToString), objObject.ToString)
        If (objObject.GetType.ToString = GetType(Boolean).ToString) Then Return If(blnTrim = True, Trim(objObject.ToString), objObject.ToString)

        ' sinon retourne dans tous les cas une chaine vide
        Return ""

    End Function

    ''' <summary>
    ''' Returns the French plural suffix. Counts from -1 to 1 get "", so Pluriel(0) is "" and
    ''' Pluriel(3) is "s". IsX switches the suffix to "x".
    ''' </summary>
    Public Function Pluriel(ByVal intNb As Integer, Optional ByVal IsX As Boolean = False) As String
        If IsX = False Then Return If(Math.Abs(intNb) <= 1, "", "s")
        Return If(Math.Abs(intNb) <= 1, "", "x")
    End Function

    Public Function IsEmpty(ByVal obj As Object, Optional ByVal blnTrim As Boolean = True) As Boolean
        ' Values go through TransformeCStr, so DBNull, Nothing and any type it does not list all
        ' count as empty.
        Dim strObject As String = TransformeCStr(obj)
        If blnTrim Then
            strObject = strObject.Trim
        End If
        Return (strObject.Length = 0)
    End Function

    ''' <summary>
    ''' Reads the first NB_MANDATS element from accueil.xml in the application folder. It returns -1
    ''' when the file is missing, the element is absent or loading fails.
    ''' </summary>
    Public Function GetLimiteMandat() As Integer
        Dim strPath As String
        strPath = IO.Path.Combine(My.Application.Info.DirectoryPath, "accueil.XML")

        If Not IO.File.Exists(strPath) Then
            Return -1
        End If

        Try

            Dim xmlDoc As XmlDocument = New XmlDocument()
            xmlDoc.Load(My.Application.Info.DirectoryPath & "\accueil.xml")

            'Get a list of XmlNodes under the Root Node
            Dim xmlNodeLst As XmlNodeList = xmlDoc.GetElementsByTagName("NB_MANDATS")

            If Not (xmlNodeLst Is Nothing OrElse xmlNodeLst.Count <= 0) Then

                ' Text that is empty or not numeric becomes 0 through TransformeCInt, not -1.
                Dim valeur As Integer = TransformeCInt(xmlNodeLst.Item(0).InnerText)
                Return valeur
            End If
        Catch

        End Try

        Return -1

    End Function

    ''' <summary>
    ''' Converts a loose value to an integer. Nothing, DBNull, empty strings, unparsable strings and
    ''' unlisted types give valeurParDefaut.
    ''' </summary>
    Public Function TransformeCInt(ByVal objObject As Object, Optional ByVal valeurParDefaut As Decimal = 0) As Integer

        ' Tester si l'objet est vide
        If IsNothing(objObject) Then Return CInt(valeurParDefaut)
        If IsDBNull(objObject) Then Return CInt(valeurParDefaut)

        ' Tester le type
        If (objObject.GetType.ToString = GetType(String).ToString) Then
            If CStr(objObject).ToString = "" Then
                Return CInt(valeurParDefaut)
            End If

            Dim valInteger As Integer = CInt(valeurParDefaut)
            Return If(Integer.TryParse(objObject, valInteger), valInteger, valeurParDefaut)
        End If
        If (objObject.GetType.ToString = GetType(DateTime).ToString) Then
            Dim valInteger As Integer = CInt(valeurParDefaut)
            Return If(Integer.TryParse(objObject, valInteger), valInteger, valeurParDefaut)
        End If

        If (objObject.GetType.ToString = GetType(Int32).ToString) Then Return CType(objObject, Int32)
        ' CType rounds halves to even, so 2.5 gives 2 and 3.5 gives 4. Boolean True becomes -1,
        ' and out-of-range numbers throw.
        If (objObject.GetType.ToString = GetType(Double).ToString) Then Return CType(objObject, Integer)
        If (objObject.GetType.ToString = GetType(Decimal).ToString) Then Return CType(objObject, Integer)
        If (objObject.GetType.ToString = GetType(Int16).ToString) Then Return CType(objObject, Integer)
        If (objObject.GetType.ToString = GetType(Boolean).ToString) Then Return CType(objObject, Integer)

        Return CInt(valeurParDefaut)

    End Function


    ''' <summary>
    ''' Computes IBAN check digits with the mod-97 method. The result is 98 minus the remainder of
    ''' the rearranged value.
    ''' </summary>
    Public Function GeneralControlerIban(ByVal pValeur As String) As String

        Dim x As Integer
        Dim Somme As Integer = 0
        Dim IbanMin, IbanMajEpure As String
        Dim longueurIban As Integer

        ' This preset value is what comes back when any step below throws.
        GeneralControlerIban = "22"
        longueurIban = Len(Trim(pValeur))

        Try

            ' The first four characters (country and check digits) move to the end. "FR76xxxx"
            ' becomes "xxxxFR76".
            pValeur = pValeur.Substring(4, pValeur.Length - 4) & pValeur.Substring(0, 4)
            IbanMajEpure = ""
            For x = 1 To longueurIban
                IbanMin = Mid(pValeur, x, 1)
                If Not IsNumeric(IbanMin) Then
                    ' Letters are replaced by their ASCII code minus 55, so A=10 through Z=35.
                    ' "FR" becomes "1527".
                    IbanMajEpure = IbanMajEpure & (Asc(IbanMin) - 55).ToString
                Else
                    IbanMajEpure = IbanMajEpure & IbanMin
                End If
            Next

            ' Reducing 9 digits at a time keeps each chunk at most 999,999,999, within Integer
            ' range. The remainder, at most 2 digits, is carried into the next chunk.
            While IbanMajEpure.Length > 9
                Somme = CInt(IbanMajEpure.Substring(0, 9)) Mod 97
                IbanMajEpure = Somme & IbanMajEpure.Substring(9, IbanMajEpure.Length - 9)
            End While

            Somme = CInt(IbanMajEpure.Substring(0, IbanMajEpure.Length)) Mod 97

            ' With "00" in the check-digit positions this gives the IBAN's check digits. A valid
            ' IBAN passed whole leaves remainder 1 and gives "97".
            GeneralControlerIban = Format((98 - Somme), "00")
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal. "O'Neil" becomes
    ''' "O''Neil".
    ''' </summary>
    Private Function EchapperValeurSql(ByVal strValeur As String) As String
        If strValeur Is Nothing Then Return strValeur
        Return strValeur.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Checks that a BIC matches an IBAN using the reference database. On a mismatch it may replace
    ''' strCodeBic with the BIC of the IBAN's bank and still return True. A False result always
    ''' comes with strErreur set.
    ''' </summary>
    Public Function GeneralControlerBicIban(ByRef strCodeBic As String, ByVal strIban As String, ByRef strErreur As String, ByRef strNomBanqueCorrige As String, ByRef strCodePaysBanqueCorrige As String) As Boolean

        If strCodeBic Is Nothing Then
            strErreur = "Code BIC introuvable dans le référentiel"
            Return False
        End If
        'Si c'est un BIC à 11 Caractères avec le XXX on enlève le XXX 
        If strCodeBic.Length = 11 AndAlso strCodeBic.Substring(8, 3).ToUpper = "XXX" Then

            ' The "XXX" branch suffix is dropped, so "ABCDFRPPXXX" is looked up as "ABCDFRPP".
            strCodeBic = strCodeBic.Substring(0, 8)
        End If

        'vérification de la présence du code pays qui est obligatoire dans le code BIC
        Dim strCodeBanquePaysIBAN As String = If(Len(strIban) < 2, "", strIban.Substring(0, 2))


        ' An IBAN of fewer than 2 characters has no country code and is rejected.
        If strCodeBanquePaysIBAN = "" Then

            strErreur = "IBAN Incorrect, code pays de l'IBAN non trouvé"
            Return False
        End If


        '--- Recherche de la taille du code banque en fonction du pays
        If strCodeBic.Length < 4 Then
            strErreur = "BIC Incorrect, Taille inférieure à 4 caractères"
            Return False
        End If


        '--- Construction de la requête pour la recherche de la taille du code banque
        Dim dtTailleCodeBanque As DataTable = New DataTable
        dtTailleCodeBanque = Nothing

        ' The reference connection is opened only on first use and then shared by later calls.
        If gConnexionSwiftBicPlusIBAN Is Nothing Then
            connexionSwiftBicPlusIBAN()
        End If

        ' For the IBAN's country, TAILLE gives the bank-identifier length and
        ' BankIdentifierPosition gives its 1-based start.
        dtTailleCodeBanque = RecupererDonneesBase("SELECT TAILLE, BankIdentifierPosition FROM TAILLE_CODE_BANQUE WHERE CODE_PAYS = '" & EchapperValeurSql(strCodeBanquePaysIBAN) & "';", gConnexionSwiftBicPlusIBAN)
        If dtTailleCodeBanque Is Nothing OrElse dtTailleCodeBanque.Rows.Count = 0 Then
            strErreur = "IBAN incorrect (non trouvé dans le référentiel)"
            Return False
        End If

        If strIban.Length < DirectCast(dtTailleCodeBanque.Rows(0)("TAILLE"), Integer) + 4 Then
            strErreur = "IBAN incorrect (taille invalide)"
            Return False
        End If

        Dim intPosBq As Integer = 0
        intPosBq = CInt(dtTailleCodeBanque.Rows(0)("BankIdentifierPosition"))


        ' For "FR7612345..." with position 5 and size 5, this takes "12345".
        Dim strCodebqIban As String = strIban.Substring(intPosBq - 1, CInt(dtTailleCodeBanque.Rows(0)("TAILLE")))
        If strCodebqIban = "" Then
            strErreur = "IBAN incorrect (code banque associé à l'IBAN non trouvé)"
            Return False
        End If

        ' The BANQUE table holds values encoded with Crypter, so search values are encoded before
        ' comparison and results are decoded with DeCrypter.
        Dim requeteSql As String = "SELECT ParentBankCode FROM BANQUE WHERE IbanCountryCode = '" & EchapperValeurSql(Crypter(strCodeBanquePaysIBAN)) & "' AND UniqueIbanNationalId = '" & EchapperValeurSql(Crypter(strCodebqIban)) & "';"
        Dim dtDataTableIbanConnu As DataTable = New DataTable
        dtDataTableIbanConnu = RecupererDonneesBase(requeteSql, gConnexionSwiftBicPlusIBAN)


        If dtDataTableIbanConnu Is Nothing OrElse dtDataTableIbanConnu.Rows.Count = 0 Then
            strErreur = "IBAN incohérent avec le code BIC saisi (IBAN introuvable dans le référentiel)"
            Return False
        End If


        ' The BIC is searched first as UniqueBicCode, then as IbanBicCode.
        requeteSql = "SELECT ParentBankCode FROM BANQUE WHERE UniqueBicCode = '" & EchapperValeurSql(Crypter(strCodeBic)) & "';"
        Dim dtDataTableBicSaisi As DataTable = New DataTable
        dtDataTableBicSaisi = RecupererDonneesBase(requeteSql, gConnexionSwiftBicPlusIBAN)
        If dtDataTableBicSaisi Is Nothing OrElse dtDataTableBicSaisi.Rows.Count = 0 Then
            dtDataTableBicSaisi = RecupererDonneesBase("SELECT ParentBankCode FROM BANQUE WHERE IbanBicCode = '" & EchapperValeurSql(Crypter(strCodeBic)) & "';", gConnexionSwiftBicPlusIBAN)

            If dtDataTableBicSaisi Is Nothing OrElse dtDataTableBicSaisi.Rows.Count = 0 Then

                ' When the BIC is unknown under both columns, the IBAN's bank provides a
                ' replacement BIC, country and name, and the check succeeds.
                Dim tbNomBanqueCorrige As DataTable = RecupererDonneesBase("SELECT IbanBicCode, IbanCountryCode, InstitutionName FROM BANQUE WHERE IbanCountryCode = '" & EchapperValeurSql(Crypter(strCodeBanquePaysIBAN)) & "' AND UniqueIbanNationalId = '" & EchapperValeurSql(Crypter(strCodebqIban)) & "';", gConnexionSwiftBicPlusIBAN)
                If tbNomBanqueCorrige Is Nothing OrElse tbNomBanqueCorrige.Rows.Count = 0 Then

                    strErreur = "IBAN incohérent avec le code BIC saisi"
                    Return False
                Else
                    strCodeBic = DeCrypter(CStr(tbNomBanqueCorrige.Rows(0).Item(0)))
                    strCodePaysBanqueCorrige = DeCrypter(CStr(tbNomBanqueCorrige.Rows(0).Item(1)))
                    strNomBanqueCorrige = DeCrypter(CStr(tbNomBanqueCorrige.Rows(0).Item(2)))
                    Return True
                End If

            End If

        End If
        ' Both sides are known, so they must share a ParentBankCode. Otherwise the BIC is replaced
        ' by the IBAN bank's BIC.
        If dtDataTableIbanConnu.Rows(0).Item("ParentBankCode").ToString <> dtDataTableBicSaisi.Rows(0).Item("ParentBankCode").ToString Then

            'récupération du code BIC, depuis le code Banque
            Dim tbCodeBicCorrige As DataTable = RecupererDonneesBase("SELECT IbanBicCode FROM BANQUE WHERE IbanCountryCode = '" & EchapperValeurSql(Crypter(strCodeBanquePaysIBAN)) & "' AND UniqueIbanNationalId = '" & EchapperValeurSql(Crypter(strCodebqIban)) & "';", gConnexionSwiftBicPlusIBAN)
            If tbCodeBicCorrige Is Nothing OrElse tbCodeBicCorrige.Rows.Count = 0 Then

                strErreur = "IBAN incohérent avec le code BIC saisi"
                Return False
            Else
                ' Only strCodeBic changes on this path, and the name and country outputs keep
                ' their incoming values.
                strCodeBic = DeCrypter(CStr(tbCodeBicCorrige.Rows(0).Item(0)))
            End If

        End If
        Return True
    End Function

    ''' <summary>
    ''' Without a file name, the extension held in gstrExtFichierSource is tested. The match ignores
    ''' case, so ".csv" and ".CSV" both pass.
    ''' </summary>
    Public Function isFichierCSV(Optional ByVal strNomFichier As String = "") As Boolean
        Try
            Dim strExt As String = gstrExtFichierSource
            If strNomFichier <> String.Empty Then
                ' Quotes are removed first, so "\"C:\data\export.csv\"" yields ".csv".
                strExt = System.IO.Path.GetExtension(strNomFichier.Replace(ControlChars.Quote, String.Empty).Trim)
            End If
            If UCase(strExt) = ".CSV" Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' A bad path is logged and treated as not CSV rather than thrown.
            wLog("Erreur lors de l'analyse du type de fichier CSV dans la méthode isFichierCSV : " & ex.Message & ex.StackTrace)
            Return False
        End Try

    End Function

End Module

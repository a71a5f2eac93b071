Imports TurboDLL
Imports System.IO
Imports System.Data.OleDb

Partial Public Module General


    Public lstSocEtComptesAutorises As New List(Of SocieteEtCompte)()

    Public dvEcrituresEtReleves As DataView = Nothing
    Public dvEcrituresComplementaires As DataView = Nothing
    Public dvEcrituresCommentaire As DataView = Nothing
    Public dvRel As DataView = Nothing

#Region "Calcul de checksum"
    ''' <summary>
    ''' Convertit un tableau d'octets en chaine de caractères.
    ''' </summary>
    ''' <param name="arrInput">Tableau d'octets</param>
    ''' <returns>une chaine de caractères</returns>
    Private Function ByteArrayToString(ByVal arrInput() As Byte) As String
        Dim sb As New System.Text.StringBuilder(arrInput.Length)
        For i As Integer = 0 To arrInput.Length - 1
            ' X2 gives two uppercase hex digits per byte, so a 16-byte MD5 becomes 32 characters.
            sb.Append(arrInput(i).ToString("X2"))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Calcule le checksum d'un stream et renvoie son hashcode
    ''' </summary>
    ''' <param name="StrCheminFichier">Chemin du fichier à calculer</param>
    ''' <returns>Etourne le hash code du fichier</returns>
    Public Function Checksum(ByVal StrCheminFichier As String) As String
        Dim stream As New FileStream(StrCheminFichier, FileMode.Open, IO.FileAccess.Read)
        ' VB array bounds are inclusive, so this holds Length + 1 bytes and the hash covers one
        ' trailing zero byte. For example, a 10-byte file is hashed as 11 bytes. Changing the size
        ' changes every hash this returns.
        Dim data(CInt(stream.Length)) As Byte
        stream.Read(data, 0, CInt(stream.Length))
        stream.Close()

        Dim md5 As New System.Security.Cryptography.MD5CryptoServiceProvider

        Return ByteArrayToString(md5.ComputeHash(data))
    End Function

    ''' <summary>
    ''' Calcule le checksum d'un stream et renvoie son hashcode
    ''' </summary>
    ''' <param name="tabByte">Tableau d'octets du fichier à calculer</param>
    ''' <returns>Etourne le hash code du fichier</returns>
    Public Function Checksum(ByVal tabByte() As Byte, ByVal streamFichier As Stream, Optional ByVal blnAncienMode As Boolean = False) As String
        ' When blnAncienMode is False, streamFichier is never touched, so only tabByte matters.
        If blnAncienMode = True Then 'ancien checksum, inutilisable, car ce calcul est fait sur la longueur du stream, qui dépend de sa position, avec un read, la position étant positionnée à la fin, le calcul renvoi toujours la même chose.
            Dim data(CInt(streamFichier.Length)) As Byte
            streamFichier.Read(data, 0, CInt(streamFichier.Length))

            Dim md5 As New System.Security.Cryptography.MD5CryptoServiceProvider

            Return ByteArrayToString(md5.ComputeHash(data))
        End If

        Dim md5Bis As New System.Security.Cryptography.MD5CryptoServiceProvider
        Return ByteArrayToString(md5Bis.ComputeHash(tabByte))
    End Function

#End Region

#Region "Sécurité de Config.xml"
    ''' <summary>
    ''' Verification ou generation du hash dans la Base pour vérifier la validité du fichier Config.xml
    ''' </summary>
    ''' <param name="strNouveauHash">A NOTHING si  GestionSecuriteConfigXMLActionPP = VerifierValiditeeDuHash</param>
    ''' <returns>VRAI : Hash existe et concorde, ou si tout c'est bien passé dans le cas de SupprimerLeHashEtRemplacer</returns>
    Public Function GestionSecuriteConfigXML(ByVal GestionSecuriteConfigXMLActionPP As GestionSecuriteConfigXMLAction, Optional ByVal strNouveauHash As String = Nothing) As Boolean

        'Déclaration de toutes les variables dont une connection ADO
        Dim ConnectionADO As OleDbConnection = Nothing
        Dim strNomBase As String = ""
        Dim strChaineConnexion As String = ""
        Dim strRequete As String = ""
        Dim DataTableHash As New DataTable

        Try 'Toutes les erreurs dans le fichier de sécurité seront collés à l'utilisateur, voir Catch
            'Ouverture de la base s'il contient la table SECURITE
            strNomBase = "SE_SOCW.accdb"
            ' The password comes from TurboDLL, and the database file is looked up in
            ' TurboDLL.BaseDeDonnees.gstrCheminDonnees. The ACE 12.0 provider must be installed on
            ' the machine.
            strChaineConnexion = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";" & _
                                    "Data Source=" & Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, strNomBase) & ";" & _
                                    "Persist Security Info=False"
            ConnectionADO = New OleDbConnection(strChaineConnexion)
            ConnectionADO.Open()

            Select Case GestionSecuriteConfigXMLActionPP
                Case General.GestionSecuriteConfigXMLAction.VerifierValiditeeDuHash
                    strRequete = "SELECT * FROM SECURITE;"
                    DataTableHash = Fonctions_gestion_bdd.Recup_Donnees_Base(strRequete, "SECURITE", ConnectionADO).Tables(0)

                    'dans le cas ou il n'y aurait jamais eu de hash, ex: nouvelle installation, c'est pas grave, le setup se charge de cela

                    'Si le Hash existe et que rien ni personne n'a validé via le server avec le server (config.xml) avec le hash contenu dans la
                    'base de donné, on arrete l'application
                    If Not IsNothing(DataTableHash) AndAlso DataTableHash.Rows.Count <> 0 Then
                        ' Only a table with exactly one row is compared. An empty table or one
                        ' with several rows falls through and the function returns True.
                        If DataTableHash.Rows.Count = 1 Then 'Doit avoir un seul Hash en base, sauf chamboulement
                            If Not TurboDLL.GestionFichierXML.ConfigXMLSe.CLE = CType(DataTableHash.Rows(0)("SECU_HASH"), String) Then
                                Return False
                            End If
                        End If
                    End If

                Case General.GestionSecuriteConfigXMLAction.SupprimerLeHashEtRemplacer
                    'On supprime le hash en stock (qui est un /identifiant d’utilisation/ au final)
                    'Et on remplace le hash par un nouveau validé
                    strRequete = "DELETE FROM SECURITE;"
                    Dim OleCommande As OleDbCommand
                    OleCommande = New OleDbCommand(strRequete, ConnectionADO)
                    OleCommande.ExecuteNonQuery()

                    ' OLE DB matches ? placeholders by position, not by name, so the AddWithValue
                    ' calls must stay in column order.
                    strRequete = "INSERT INTO SECURITE (SECU_HASH, SECU_CONFIG_PATH) VALUES ( ?, ? );"
                    OleCommande = New OleDbCommand(strRequete, ConnectionADO)
                    ' A Nothing hash is stored as an empty string, not as NULL.
                    OleCommande.Parameters.AddWithValue("@SECU_HASH", If(strNouveauHash, ""))
                    OleCommande.Parameters.AddWithValue("@SECU_CONFIG_PATH", If(TurboDLL.GestionFichierXML.ConfigXMLSe.FichierConfig, ""))
                    OleCommande.ExecuteNonQuery()
            End Select

        Catch ex As Exception
            ' Every error, including a missing database or table, ends in this message and a False
            ' result.
            DevExpress.XtraEditors.XtraMessageBox.Show("Une erreur est intervenue pendant le contrôle de validité du ""Config.xml"", impossible de vérifier le HASH. : " & vbNewLine & vbTab & TurboDLL.GestionFichierXML.ConfigXMLSe.FichierConfig & vbNewLine & "Détails : " & ex.Message _
                                                     & vbNewLine & "L'application va être arrêtée.", "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        Finally
            ' Finally also runs on the early Return False, so the connection is closed on every
            ' path.
            If Not IsNothing(ConnectionADO) Then ConnectionADO.Close()
        End Try

        Return True
    End Function
#End Region

#Region "Ouverture des fichiers avec Notepad"
    Public Sub sub_Retourne_Fichier_Vierge()
        Dim strNomFichierTemp As String = Nothing

        ' Labels must match gstrModuleImp exactly. An unmatched value leaves the name Nothing,
        ' which concatenates as empty and gives Fichier_Import__Vierge.csv.
        Select Case Main.gstrModuleImp
            Case "Clients"
                strNomFichierTemp = "Portefeuille_Clients"
            Case "Effets"
                strNomFichierTemp = "Portefeuille_Effets"
            Case "Bénéficiaires"
                strNomFichierTemp = "Virements_Beneficiaires"
            Case "Virements"
                strNomFichierTemp = "Virements_Virements"
            Case "Destinataires"
                strNomFichierTemp = "Prelevements_Destinataires"
            Case "Prélèvements"
                strNomFichierTemp = "Prelevements_Prelevements"
            Case "Bénéficiaires Internationaux"
                strNomFichierTemp = "Vir_Eur_Int_Beneficiaires"
            Case "Virements Internationaux"
                strNomFichierTemp = "Vir_Eur_Int_Virements"
            Case "bénéficiaires SEPA"
                strNomFichierTemp = "VirSEPA_Beneficiaires"
            ' SCT and Virements SEPA share the same blank template.
            Case "SCT"
                strNomFichierTemp = "VirSEPA_Virements"
            Case "Virements SEPA"
                strNomFichierTemp = "VirSEPA_Virements"
            Case "Destinataires de prélèvements SEPA Business to Client"
                strNomFichierTemp = "SDD_B2C_Destinataires"
            Case "Prélèvements SEPA Business to Client"
                strNomFichierTemp = "SDD_B2C_Prelevements"
            Case "Mandats SDD Business to Client"
                strNomFichierTemp = "SDD_B2C_Mandats"
            Case "Destinataires de Prélèvements SEPA Business to Business"
                strNomFichierTemp = "SDD_B2B_Destinataires"
            Case "Prélèvements SEPA Business to Business"
                strNomFichierTemp = "SDD_B2B_Prelevements"
            Case "Mandats SDD Business to Business"
                strNomFichierTemp = "SDD_B2B_Mandats"
        End Select

        Main.gstrFichierVierge = System.IO.Path.Combine(Main.CHEMIN_FICHIERS_VIERGES, "Fichier_Import_" & strNomFichierTemp & "_Vierge.csv")
    End Sub

#End Region

#Region "Extraction Infos Fichier"
    Public Sub Extraction_Info_Fichier(ByVal Nom_Fichier As String, ByVal FichierPP As FileStream, ByRef Type_Fichier As String, ByRef Compte As String, ByRef Montant_total As Decimal)

        Type_Fichier = Detection_Type_Remise(Nom_Fichier, FichierPP)
        ' An empty type is not INCONNU, so account detection still runs for it.
        If Not Type_Fichier = "INCONNU" Then
            Compte = Detection_Compte_Remise(Nom_Fichier, FichierPP)

            ' Currency is chosen from Main.gstrModuleImp, not from the detected Type_Fichier.
            ' Montant_total is never assigned in this overload.
            Select Case Main.gstrModuleImp

                Case "AVP", "VIR", "VCOM", "SCT", "SDD", "RLC", "LCR", "VMO"
                    Main.gstrDevise = "EUR"

                Case "ETR"
                    Main.gstrDevise = "Toutes devises"

                Case Else
                    ' Display labels get the currency that the file-name overload gives them.
                    RenseignerDeviseDuModule()

            End Select
        End If
    End Sub

    Public Function Detection_Type_Remise(ByVal strCheminFichier As String, ByVal FichierPP As FileStream) As String
        Try

            Dim lecture(1024) As Array
            Dim Chaine_Lue As String

            Chaine_Lue = LitPremiersCaracteresFluxStream(FichierPP, 1024)
            ' Fixed-width records start with 03, 01, 04, 09 or EOCA. Anything else is only
            ' accepted as XML.
            If Not Left(Chaine_Lue, 2) = "03" And _
                    Not Left(Chaine_Lue, 4) = "EOCA" And _
                    Not Left(Chaine_Lue, 2) = "01" And _
                    Not Left(Chaine_Lue, 2) = "04" And _
                    Not Left(Chaine_Lue, 2) = "09" Then
                'CAS fichier SEPA
                If InStr(Chaine_Lue, "<?xml") > 0 Then
                    'Ouverture fichier xml
                    'On lit pains
                    If isValidFichierXML(strCheminFichier, "pain.001.001.02.xsd") Then
                        Return "SCT"
                    ElseIf isValidFichierXML(strCheminFichier, "pain.001.001.03.xsd") Then
                        Return "SCT"
                    ElseIf isValidFichierXML(strCheminFichier, "pain.008.001.02.xsd") Then
                        Return "SDD"
                    Else
                        Return "INCONNU"
                    End If
                Else
                    'Inconnu
                    Return "INCONNU"
                End If
            Else
                ' Mid is 1-based, so this takes characters 3-4. For example, a record starting
                ' 0302 gives 02, which maps to VIR.
                Dim valCode As String = Mid(Chaine_Lue, 3, 2)
                Select Case valCode
                    Case "60", "PP"
                        Return "LCR"
                    Case "02", "27", "28", "76"
                        Return "VIR"
                    Case "08", "85", "86"
                        Return "AVP"
                    Case "PI", "RF"
                        Return "ETR"
                End Select

                Select Case Left(Chaine_Lue, 2)
                    Case "01"
                        Return "VMO"
                    Case Else
                        ' On ne fait rien

                End Select
            End If

            ' A fixed-width prefix whose code is not listed, other than 01, returns an empty
            ' string rather than INCONNU.
            Return ""

        Catch ex As Exception
            ' Any exception also gives an empty string, so callers testing only for INCONNU will
            ' treat a failure as a known type.
            Return ""
        End Try
    End Function


    Public Function Detection_Compte_Remise(ByVal strCheminFichier As String, ByVal FichierPP As FileStream) As String

        Try

            Dim Chaine_Lue As String
            Chaine_Lue = LitPremiersCaracteresFluxStream(FichierPP, 1024)

            If Not Left(Chaine_Lue, 2) = "03" And _
                    Not Left(Chaine_Lue, 4) = "EOCA" And _
                    Not Left(Chaine_Lue, 2) = "01" And _
                    Not Left(Chaine_Lue, 2) = "04" And _
                    Not Left(Chaine_Lue, 2) = "09" Then
                'CAS fichier SEPA
                If InStr(Chaine_Lue, "<?xml") = 0 Then
                    Return "INCONNU"
                End If

                'Ouverture fichier xml
                'On lit pains
                If isValidFichierXML(strCheminFichier, "pain.001.001.02.xsd") Then
                    ' Only the first payment information block is read. An empty collection
                    ' throws, and the Catch turns that into an empty string.
                    Return CStr(GestionFichierXML.DeserialiserXMLCreditTransfert(strCheminFichier).pain00100102.PmtInf(0).DbtrAcct.Id.Item)
                ElseIf isValidFichierXML(strCheminFichier, "pain.001.001.03.xsd") Then
                    Return GestionFichierXML.DeserialiserXMLCreditTransferSCTv4(strCheminFichier, Nothing).CstmrCdtTrfInitn.PmtInfCollection(0).DbtrAcct.Id.IBAN
                ElseIf isValidFichierXML(strCheminFichier, "pain.008.001.02.xsd") Then
                    Return import_SDD.DeserialiserXMLDebitDirect(strCheminFichier).CstmrDrctDbtInitn.PmtInfCollection(0).CdtrAcct.Id.IBAN
                Else
                    Return "INCONNU"
                End If
            Else

                ' The code in characters 3-4 is tested before the first two characters, so a
                ' record starting with 01 and carrying a listed code returns its field here, not
                ' the 01 branch.
                Select Case Mid(Chaine_Lue, 3, 2)
                    Case "60", "PP"
                        Return Mid(Chaine_Lue, 82, 21)
                    Case "02", "08", "27", "28", "76", "85", "86"
                        ' This joins 5 + 5 + 11 = 21 characters, with the field at position 150
                        ' placed first. Mid returns a shorter or empty string on a short record,
                        ' so this does not throw.
                        Return Mid(Chaine_Lue, 150, 5) & Mid(Chaine_Lue, 87, 5) & Mid(Chaine_Lue, 92, 11)
                    Case "PI", "RF"
                        ' The field is 34 characters long, taken from position 201, and trimmed of
                        ' padding.
                        Return Trim(Mid(Chaine_Lue, 201, 34))
                End Select

                Select Case Left(Chaine_Lue, 2)
                    Case "01"
                        ' For 01 records, an account is returned only when characters 9-10 are 20.
                        ' Otherwise the result is an empty string.
                        If Mid(Chaine_Lue, 9, 2) = "20" Then
                            Return Mid(Chaine_Lue, 22, 21)
                        End If
                    Case Else
                        ' On ne fait rien
                End Select
            End If

        Catch ex As Exception
            Return ""
        End Try
        Return ""
    End Function


    Public Sub Extraction_Info_Fichier(ByVal Nom_Fichier As String, ByRef Type_Fichier As String, ByRef Compte As String, ByRef Montant_total As Decimal)

        Type_Fichier = Detection_Type_Remise(Nom_Fichier)
        Compte = Detection_Compte_Remise(Nom_Fichier)
        Montant_total = Detection_Montant_Total(Nom_Fichier)
        RenseignerDeviseDuModule()
    End Sub

    ''' <summary>
    ''' Sets Main.gstrDevise from the display label in Main.gstrModuleImp.
    ''' </summary>
    Private Sub RenseignerDeviseDuModule()
        Select Case Main.gstrModuleImp

            ' Display labels only; the stream overload keys on the short codes first. Bénéficiaires
            ' is not listed here, so it gets Devise inconnue.
            Case "Clients", "Effets", "Virements", "Virements Internationaux", "Prélèvements", _
                 "Destinataires", "bénéficiaires SEPA", "Virements SEPA", _
                 "Destinataires de prélèvements SEPA Business to Client", "Prélèvements SEPA Business to Client", _
                 "Destinataires de Prélèvements SEPA Business to Business", "Prélèvements SEPA Business to Business", _
                 "Destinataires SEPAmail", "Demandes de règlement SEPAmail"
                Main.gstrDevise = "EUR"

            Case "Bénéficiaires Internationaux"
                Main.gstrDevise = "Toutes devises"

            Case Else
                Main.gstrDevise = "Devise inconnue"

        End Select
    End Sub

#End Region

End Module

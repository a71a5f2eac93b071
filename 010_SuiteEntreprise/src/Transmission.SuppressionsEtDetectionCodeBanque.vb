' These routines delete transmission servers, operations and scenarios from the transmission
' module database, and work out a five-character bank code from a remittance file. Each delete
' routine uses its argument as the record id, or falls back to the shared gintIdElementSelectionne
' when the argument is -1. It asks the user to confirm with AlerteAfficherMessage, removes child
' rows before the parent rows, then refreshes the search panel through RechercheMAJPanelRecherche.
' Bank-code detection reads the file's first line and picks a fixed-width layout from its record
' prefix. For XML files it picks a schema instead and hands off to one of three IBAN readers.
Imports System.Collections.Generic
Imports TurboDLL
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Data.OleDb
Imports System.Xml.XPath
Imports System.Xml.Schema
Imports System.IO
Imports System.Text
Partial Module Transmission
    ''' <summary>
    ''' Returns False only when the operation lookup or the EBICS profile count query yields
    ''' Nothing. It returns True both after a full deletion and when the user answers No to either
    ''' question, so True does not mean that anything was deleted.
    ''' </summary>
    Public Function TransmissionSupprimerServeur(Optional ByVal IdServeurASupprimer As Integer = -1) As Boolean

        '****************************************************
        '*   Objet         :	Cette fonction permet de supprimer un serveur
        '*   Remarques     :
        '*   Param entrant :
        '* IdServeurASupprimer : ID serveur à supprimer
        '*   Param sortant :
        '*   Retour        :	True si ok, false sinon
        '****************************************************

        Dim intId As Integer = gintIdElementSelectionne

        ' -1 is the "not supplied" marker, so any other value, including 0, replaces the selected
        ' element id.
        If IdServeurASupprimer <> -1 Then
            intId = IdServeurASupprimer
        End If


        ' recherche du type de serveur
        Dim requete As String = "SELECT TYPE_SERVEUR FROM SERVEUR WHERE ID_SERVEUR = " & intId

        ' The server type is read before the confirmation because both later type-specific Select
        ' Case blocks depend on it.
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase(requete, AccesModules.ListeModule.ModuleTransmission.BDD())

        Dim strTypeServeur As String = String.Empty

        ' If the lookup fails or finds no row, strTypeServeur stays empty, no Case matches, and
        ' only the generic tables are cleared.
        If Not IsNothing(dt) Then
            If dt.Rows.Count > 0 Then
                strTypeServeur = dt.Rows(0)("TYPE_SERVEUR").ToString
            End If
        End If

        ' question suppression
        Dim reponse As MsgBoxResult = AlerteAfficherMessage(6430, "", "", "")


        If reponse = MsgBoxResult.Yes Then

            Dim dt1 As DataTable = New DataTable
            requete = "SELECT ID_OPERATION FROM OPERATION WHERE ID_SERVEUR = " & intId & ";"
            dt1 = BaseDeDonnees.RecupererDonneesBase(requete, AccesModules.ListeModule.ModuleTransmission.BDD())

            ' Nothing has been deleted yet, so returning False here leaves the server intact.
            If dt1 Is Nothing Then
                Return False
            End If


            Dim i As Integer
            ' The second question is asked only when the server still owns operations. Answering
            ' No returns True with no rows removed.
            If dt1.Rows.Count <> 0 Then
                reponse = AlerteAfficherMessage(6433, "", "", "")
                If reponse = MsgBoxResult.No Then
                    Return True
                End If

                ' The batch holds one SCE_OPE delete per operation, plus one detail-table delete
                ' when the type is recognised. For example, two operations on an EBICS server give
                ' four statements: SCE_OPE and OPE_EBICS for each id.
                Dim tabRequetes As New List(Of String)()

                For i = 0 To dt1.Rows.Count - 1
                    tabRequetes.Add("DELETE * FROM SCE_OPE WHERE ID_OPERATION =  " & dt1.Rows(i).Item(0).ToString & " ;")
                    Select Case strTypeServeur
                        Case "ETEBAC3"    'ETEBAC 3
                            tabRequetes.Add("DELETE * FROM OPE_ETEBAC WHERE ID_OPERATION =  " & dt1.Rows(i).Item(0).ToString & " ;")
                        Case "EBICS"        'EBICS
                            tabRequetes.Add("DELETE * FROM OPE_EBICS WHERE ID_OPERATION =  " & dt1.Rows(i).Item(0).ToString & " ;")
                        Case "FTP"          'FTP
                            tabRequetes.Add("DELETE * FROM OPE_FTP WHERE ID_OPERATION =  " & dt1.Rows(i).Item(0).ToString & " ;")
                        Case "SWIFTNet"        'SWIFT
                            tabRequetes.Add("DELETE * FROM OPE_SWIFT WHERE ID_OPERATION =  " & dt1.Rows(i).Item(0).ToString & " ;")
                    End Select
                Next

                ' The child rows of the operations are removed as one transaction before the
                ' OPERATION rows are deleted separately below.
                BaseDeDonnees.ExecuterTransaction(tabRequetes.ToArray, AccesModules.ListeModule.ModuleTransmission.BDD())
            End If

            requete = "DELETE * FROM OPERATION WHERE ID_SERVEUR =  " & intId & " ;"
            BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD())


            ' The server row goes before the EBICS profile cleanup. That cleanup looks up
            ' SERV_EBICS_PROFIL by server id only, so it does not need the SERVEUR row.
            requete = "DELETE * FROM SERVEUR WHERE ID_SERVEUR =  " & intId & " ;"
            BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD())


            ' suppression spécifique EBICS
            requete = " SELECT Count(*) AS NombreDeProfils, SERV_EBICS_PROFIL.ID_SERVEUR " & _
                                 " FROM SERV_EBICS_PROFIL " & _
                                 " WHERE SERV_EBICS_PROFIL.ID_SERVEUR = " & intId & _
                                 " GROUP BY SERV_EBICS_PROFIL.ID_SERVEUR; "

            ' With GROUP BY on a single server id, the query returns one row when at least one
            ' profile link exists and no row otherwise. A non-zero Rows.Count therefore means
            ' profiles exist, whatever strTypeServeur holds.
            Dim DtNbProfils As DataTable = BaseDeDonnees.RecupererDonneesBase(requete, AccesModules.ListeModule.ModuleTransmission.BDD())

            ' By this point the OPERATION and SERVEUR rows are already gone, so a False result
            ' here comes after a partial deletion.
            If DtNbProfils Is Nothing Then
                Return False
            End If

            If DtNbProfils.Rows.Count <> 0 Then
                ' The message only informs the user: its result is not read, and the profile
                ' deletion goes ahead.
                AlerteAfficherMessage(51162, "", "", "")

                Dim DtIDProfil As DataTable
                Dim dr As DataRow
                requete = " SELECT SERV_EBICS_PROFIL.ID_PROFIL " & _
                                     " FROM SERV_EBICS_PROFIL " & _
                                     " WHERE SERV_EBICS_PROFIL.ID_SERVEUR = " & intId & " ; "
                DtIDProfil = BaseDeDonnees.RecupererDonneesBase(requete, AccesModules.ListeModule.ModuleTransmission.BDD())
                ' Each linked profile is deleted before the link rows, because the link table is
                ' where the profile ids are read from.
                For Each dr In DtIDProfil.Rows

                    requete = "DELETE FROM PROFILS WHERE ID_PROFIL = " + dr("ID_PROFIL").ToString + ";"
                    BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD())
                Next

                requete = "DELETE FROM SERV_EBICS_PROFIL WHERE ID_SERVEUR = " & intId & ";"
                BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD())
            End If
            ' suppression spécifique
            Select Case strTypeServeur
                ' The type-specific server detail row is removed last. A type outside these four
                ' leaves no detail table touched.
                Case "ETEBAC3"    'ETEBAC 3

                    requete = "DELETE FROM SERV_ETEBAC WHERE ID_SERVEUR = " & intId
                    BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD())

                Case "EBICS"        'EBICS

                    requete = "DELETE FROM SERV_EBICS WHERE ID_SERVEUR = " & intId
                    BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD())

                Case "FTP"          'FTP

                    requete = "DELETE FROM SERV_FTP WHERE ID_SERVEUR = " & intId
                    BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD())

                Case "SWIFTNet"        'SWIFT

                    requete = "DELETE FROM SERV_SWIFT WHERE ID_SERVEUR = " & intId
                    BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD())

            End Select


            ' mise à jour de l'interface
            RechercheMAJPanelRecherche(False)


        End If
        ' Also reached when the first question is answered No.
        Return True
    End Function



    ' Procedure : Fonction permettant de supprimer une operation
    ' Synthese : 
    ' Retour :
    Public Function TransmissionSupprimerOperation( _
            Optional ByVal IdOperationASupprimer As Integer = -1, _
            Optional ByVal NbOpe As Integer = 1, Optional ByRef blnQuestionSuppressionPosee As Boolean = False _
            ) As Boolean
        '****************************************************
        '*   Objet         :	Cette fonction permet de supprimer une opération
        '*   Remarques     :
        '*   Param entrant :
        '* IdOperationASupprimer : ID opération à supprimer
        '* blnQuestionSuppressionPosee : pour ajout 64100
        '*   Param sortant :
        '*   Retour        :	True si ok, false sinon
        '****************************************************
        Dim intId As Integer = gintIdElementSelectionne
        ' The question asked depends on two things: whether the operation belongs to scenarios,
        ' and whether NbOpe announces a batch. blnQuestionSuppressionPosee is ByRef, so a caller
        ' that passes the same variable on each call of a batch hears question 64100 only once.
        Dim Suppression As MsgBoxResult

        ' -1 means "use the selected element", as in the server routine.
        If IdOperationASupprimer <> -1 Then
            intId = IdOperationASupprimer
        End If
        Dim requete As String
        requete = "SELECT ID_SCENARIO FROM SCE_OPE WHERE ID_OPERATION = " & intId & " ;"
        Dim dt1 As New DataTable
        dt1 = BaseDeDonnees.RecupererDonneesBase(requete, AccesModules.ListeModule.ModuleTransmission.BDD())
        ' A failed lookup returns False before any row is deleted.
        If dt1 Is Nothing Then
            Return False
        End If
        If dt1.Rows.Count <> 0 Then
            ' For a single operation the generic question 6431 is asked. For a batch, message
            ' 64310 is shown with the operation's name.
            If NbOpe <= 1 Then
                Suppression = AlerteAfficherMessage(6431, "", "", "")
            Else
                ' The operation's name is read from OPERATION so that message 64310 can show it.
                Dim StrNomook As String = TurboDLL.General.TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleTransmission.BDD, "OPERATION", "NOM_OPERATION", "ID_OPERATION = " & intId))
                Suppression = AlerteAfficherMessage(64310, StrNomook)
            End If
            If Suppression = MsgBoxResult.No Then
                Return False
            End If
            ' The scenario links go first, so that no SCE_OPE row refers to the operation once it
            ' is deleted.
            requete = "DELETE * FROM SCE_OPE WHERE ID_OPERATION =  " & intId & " ;"
            BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD())
        Else
            If NbOpe <= 1 Then
                Suppression = AlerteAfficherMessage(6410, "", "", "")
            Else
                ' Once the flag is True, Suppression keeps its default value, which is not
                ' MsgBoxResult.No, so later operations of the batch are deleted without any
                ' further question.
                If blnQuestionSuppressionPosee = False Then
                    ' Ajout Alerte
                    Suppression = AlerteAfficherMessage(64100, NbOpe)
                    ' Setting the flag reaches the caller through ByRef, which is how the question
                    ' is suppressed on the following calls.
                    blnQuestionSuppressionPosee = True

                End If

            End If
            If Suppression = MsgBoxResult.No Then
                Return False
            End If
        End If

        Dim requete1 As String
        ' The type is read from the operation's own row, not from its server, to choose the detail
        ' table.
        requete1 = "SELECT TYPE_SERVEUR FROM OPERATION WHERE ID_OPERATION = " & intId & " ;"
        Dim dt2 As New DataTable
        dt2 = BaseDeDonnees.RecupererDonneesBase(requete1, AccesModules.ListeModule.ModuleTransmission.BDD())
        If dt2 Is Nothing Then
            Return False
        End If
        If dt2.Rows.Count <> 0 Then
            ' When TYPE_SERVEUR is Null, no detail row is deleted, but the operation row below is
            ' still removed.
            If dt2.Rows(0)("TYPE_SERVEUR") Is DBNull.Value Then
            Else
                Dim TypeServeur As String
                TypeServeur = dt2.Rows(0)("TYPE_SERVEUR").ToString

                Select Case TypeServeur
                    Case "ETEBAC3"    'ETEBAC 3
                        requete = "DELETE * FROM OPE_ETEBAC WHERE ID_OPERATION =  " & intId & " ;"
                        BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD())
                    Case "EBICS"        'EBICS
                        requete = "DELETE * FROM OPE_EBICS WHERE ID_OPERATION =  " & intId & " ;"
                        BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD())
                    Case "FTP"          'FTP
                        requete = "DELETE * FROM OPE_FTP WHERE ID_OPERATION =  " & intId & " ;"
                        BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD())
                    Case "SWIFTNet"
                        requete = "DELETE * FROM OPE_SWIFT WHERE ID_OPERATION =  " & intId & " ;"
                        BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD())

                End Select
            End If


        End If
        ' The operation row is removed last, after its scenario links and its detail row.
        requete = "DELETE * FROM OPERATION WHERE ID_OPERATION =  " & intId & " ;"
        BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD())

        ' mise à jour de l'interface
        ' L'affichage doit etre rafraichi seulement s'il y a une opération à supprimer
        If NbOpe <= 1 Then

            ' No refresh is made here for a batch (NbOpe greater than 1).
            RechercheMAJPanelRecherche(False)
        End If

        ' True means the operation was deleted.
        Return True
    End Function


    ''' <summary>
    ''' Asks for confirmation, then removes the scenario's SCE_OPE links and the scenario itself.
    ''' The operations that were linked to it are left in place. Answering No returns True, the same
    ''' value as a completed deletion.
    ''' </summary>
    Public Function TransmissionSupprimerScenario(Optional ByVal IdScenarioASupprimer As Integer = -1) As Boolean
        '****************************************************
        '*   Objet         :	Cette fonction permet de supprimer un scenario
        '*   Remarques     :
        '*   Param entrant :
        '* IdScenarioASupprimer : ID scenario à supprimer
        '*   Param sortant :
        '*   Retour        :	True si ok, false sinon
        '****************************************************


        ' Stockage de la valeur de la variable en cours

        Dim reponse As MsgBoxResult
        Dim intId As Integer = gintIdElementSelectionne

        If IdScenarioASupprimer <> -1 Then
            intId = IdScenarioASupprimer
        End If

        ' pasvide is set to False here, so the 6409 question is the one asked.
        Dim pasvide As Boolean = False

        Dim requete As String

        If pasvide Then
            reponse = AlerteAfficherMessage(6432, "", "", "")
            If reponse = MsgBoxResult.No Then
                Return True
            End If
        Else
            reponse = AlerteAfficherMessage(6409, "", "", "")
            If reponse = MsgBoxResult.No Then
                Return True
            End If
        End If
        ' suppression des enfants
        requete = "DELETE * FROM SCE_OPE WHERE ID_SCENARIO =  " & intId & " ;"
        ' The link rows are deleted before the SCENARIO row, so that no SCE_OPE row points at a
        ' missing scenario.
        BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD())

        ' suppression
        requete = "DELETE * FROM SCENARIO WHERE ID_SCENARIO =  " & intId & " ;"
        BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD())

        ' mise à jour de l'interface
        RechercheMAJPanelRecherche(False)


        ' Returned after both deletes and the panel refresh.
        Return True
    End Function

    ''' <summary>
    ''' Only the first line of the file is inspected. The result is a five-character slice for the
    ''' fixed-width formats it recognises, or the IBAN-based code for XML matching one of three
    ''' schemas. It returns "INCONNU" for other XML, and "" for anything else or on any error.
    ''' </summary>
    Public Function Detection_Code_Banque_Remise(ByVal strCheminFichier As String) As String

        '****************************************************
        '*   Objet		:Cette fonction permet de déterminer le code banque en fonction de la banque 
        '*   Remarques     	:
        '*   Param entrant 	:strCheminFichier As String/ chemin du fichier
        '*   Param sortant :
        '*   Retour        :Renvoie le Code Banque
        '****************************************************
        Dim strResultat As String = ""
        Dim nFile As Integer
        Dim strChaines As String

        Try

            ' The inner Try/Finally closes the file number even when LineInput fails. An empty
            ' file makes LineInput raise an error, and the outer Catch turns that into "".
            nFile = FreeFile()
            ' Ouverture du fichier à lire
            FileOpen(nFile, strCheminFichier, OpenMode.Input)
            ' Lecture de la première ligne
            'Récupération du type de fichier

            Try
                strChaines = LineInput(nFile)
            Finally
                FileClose(nFile)
            End Try
            ' Accepted prefixes are "03", "EOCA", "01", "04", "09" and "H ". Any other first line
            ' is treated as XML or rejected.
            If Left$(strChaines, 2) <> "03" And Left$(strChaines, 4) <> "EOCA" And Left$(strChaines, 2) <> "01" And Left$(strChaines, 2) <> "04" And Left$(strChaines, 2) <> "09" And Left$(strChaines, 2) <> "H " Then

                ' "<?xml" may appear anywhere on the first line, not only at its start.
                If InStr(strChaines, "<?xml") <> 0 Then

                    ' The schemas are tried in order: pain.001.001.02, then pain.001.001.03, then
                    ' pain.008.001.02. The first one that validates decides which reader runs.
                    If General.isValidFichierXML(strCheminFichier, "pain.001.001.02.xsd") Then
                        Return Detection_Code_Banque_RemiseSCT(strCheminFichier)
                    End If

                    If General.isValidFichierXML(strCheminFichier, "pain.001.001.03.xsd") Then
                        Return Detection_Code_Banque_RemiseSCTv4(strCheminFichier)
                    End If

                    If General.isValidFichierXML(strCheminFichier, "pain.008.001.02.xsd") Then
                        Return Detection_Code_Banque_RemiseSDD(strCheminFichier)
                    End If

                    Return "INCONNU"

                Else
                    Return ""
                End If

            Else
                ' Characters 3-4 carry the operation type. For example, a line starting "0360"
                ' gives "60", and the code is taken from characters 82-86.
                Dim strTypeOperation As String = Mid$(strChaines, 3, 2)

                Select Case strTypeOperation
                    Case "60"
                        strResultat = Mid$(strChaines, 82, 5)
                    ' These seven types share one layout, with the code at characters 150-154.
                    Case "02", "08", "27", "28", "76", "85", "86"
                        strResultat = Mid$(strChaines, 150, 5)
                    Case "PI", "RF"
                        strResultat = Mid$(strChaines, 205, 5)
                    Case "CH"
                        strResultat = Mid$(strChaines, 136, 5)
                    Case Else

                        ' Only reached when characters 3-4 match none of the types above, so the
                        ' record prefix decides. "EOCA" gives "CA" and then "EO" here, so it ends
                        ' as "". "04" and "09" likewise give "" unless their characters 3-4
                        ' matched earlier.
                        Select Case Left$(strChaines, 2)

                            Case "01"
                                'Cas ou l'enregistrement INCOMING n'est pas directement sur le flux
                                If Mid(strChaines, 9, 2) = "20" Then
                                    ' For a "01" record, the code is read only when characters
                                    ' 9-10 are "20". Otherwise strResultat stays "". Mid returns
                                    ' "" rather than failing when the line is shorter than the
                                    ' start position.
                                    strResultat = Mid(strChaines, 22, 5)
                                End If
                            Case "03"
                                strResultat = Mid$(strChaines, 77, 5)
                            Case "H "
                                strResultat = Mid(strChaines, 111, 5)
                            Case Else
                                strResultat = ""

                        End Select
                End Select
            End If


        Catch ex As Exception
            ' Any error, such as a missing or unreadable file, yields "" instead of propagating.
            strResultat = ""
        End Try

        Return strResultat

    End Function

    ' Méthode de calcul DN
    Public Function Detection_Code_Banque_RemiseSCT(ByVal strCheminFichier As String) As String

        Dim fsFilestream As FileStream = Nothing
        Try
            fsFilestream = New FileStream(strCheminFichier, FileMode.Open, FileAccess.Read)
            ' The array bound 32768 gives 32769 bytes, and only one Read is made. An IBAN tag
            ' lying beyond that first chunk is not found, and the function then returns "".
            Dim byContenuFichier(32768) As Byte

            Dim intBytesRead As Integer = fsFilestream.Read(byContenuFichier, 0, byContenuFichier.Length)
            ' The search ignores case. Unfilled buffer bytes decode to NUL characters, which
            ' cannot match the tag.
            Dim Index As Integer = InStr(Encoding.UTF8.GetString(byContenuFichier), "<IBAN>", CompareMethod.Text)
            ' Raising here sends a file with no IBAN tag to the Catch, so the caller receives "".
            If Index <= 0 Then Throw New Exception("Impossible de trouver l'IBAN dans la remise de SCT")
            ' InStr is 1-based. Index + 6 is the first IBAN character, and adding 4 skips the
            ' country code and check digits. So with "<IBAN>" at position 100, characters 110-114
            ' are returned.
            Return Mid(Encoding.UTF8.GetString(byContenuFichier), Index + "<IBAN>".Length + 4, 5)

        Catch ex As Exception
            Return ""
        Finally
            ' The stream is closed in every case, including after the exception thrown when no tag
            ' is found.
            If fsFilestream IsNot Nothing Then fsFilestream.Close()
        End Try

    End Function

    ''' <summary>
    ''' Used for pain.001.001.03 files. It applies the same first-chunk IBAN slice as
    ''' Detection_Code_Banque_RemiseSCT and returns "" on any failure.
    ''' </summary>
    Public Function Detection_Code_Banque_RemiseSCTv4(ByVal strCheminFichier As String) As String

        Dim fsFilestream As FileStream = Nothing
        Try
            fsFilestream = New FileStream(strCheminFichier, FileMode.Open, FileAccess.Read)
            Dim byContenuFichier(32768) As Byte

            Dim intBytesRead As Integer = fsFilestream.Read(byContenuFichier, 0, byContenuFichier.Length)
            Dim Index As Integer = InStr(Encoding.UTF8.GetString(byContenuFichier), "<IBAN>", CompareMethod.Text)
            If Index <= 0 Then Throw New Exception("Impossible de trouver l'IBAN dans la remise de SCT")
            Return Mid(Encoding.UTF8.GetString(byContenuFichier), Index + "<IBAN>".Length + 4, 5)
        Catch ex As Exception
            Return ""
        Finally
            If fsFilestream IsNot Nothing Then fsFilestream.Close()
        End Try

    End Function

    ''' <summary>
    ''' Used for pain.008.001.02 files. It takes the five IBAN characters after the country code and
    ''' check digits from the first IBAN tag in the first 32769 bytes, or returns "".
    ''' </summary>
    Public Function Detection_Code_Banque_RemiseSDD(ByVal strCheminFichier As String) As String

        Dim fsFilestream As FileStream = Nothing
        Try
            fsFilestream = New FileStream(strCheminFichier, FileMode.Open, FileAccess.Read)
            Dim byContenuFichier(32768) As Byte

            Dim intBytesRead As Integer = fsFilestream.Read(byContenuFichier, 0, byContenuFichier.Length)
            Dim Index As Integer = InStr(Encoding.UTF8.GetString(byContenuFichier), "<IBAN>", CompareMethod.Text)
            If Index <= 0 Then Throw New Exception("Impossible de trouver l'IBAN dans la remise de SCT")
            Return Mid(Encoding.UTF8.GetString(byContenuFichier), Index + "<IBAN>".Length + 4, 5)
        Catch ex As Exception
            Return ""
        Finally
            If fsFilestream IsNot Nothing Then fsFilestream.Close()
        End Try

    End Function
End Module

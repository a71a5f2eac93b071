' Backs a payment-request form: it loads an existing request's attachment, snapshots the form's
' fields to detect edits, and stores new attachments. Attachments live as base64 rows in numbered
' attachment database files, and their ids take the form "rowId-fileNumber". AjoutPieceJointe
' builds that string and RecupererPieceJointe parses it back. RemplirTableElementModifie fills the
' shared clsSaisieDRE instance and, on its first call, stores the initial hash. A later
' StockerHashFinal followed by ModificationUtilisateur reports whether the serialized field values
' changed. The date handler keeps the expiration date a fixed number of days after the execution
' date.
Imports TurboDLL.AccesModules
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports DevExpress.XtraEditors
Imports Microsoft.Win32
Imports TurboDLL.GestionDesFichiers
Imports TurboDLL

Partial Public Class FormDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Takes the same parameters as a KeyPress handler, so key-press arguments can be passed
    ''' through unchanged.
    ''' </summary>
    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As KeyPressEventArgs)

    ''' <summary>
    ''' Name/value pair whose ToString returns only Name, so a list control that shows items through
    ''' ToString displays the name while the item still carries the value.
    ''' </summary>
    Public Structure LectureEtRaccourci
        Public Name As String
        Public Valeur As String
        Public Sub New(ByVal strName As String, ByVal strValeur As String)
            Name = strName
            Valeur = strValeur
        End Sub
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Structure
    ''' <summary>
    ''' Loads the request numbered intDREAModifier. If it has an attachment, decodes the attachment
    ''' into a temp file next to the executable and previews it. Otherwise it hides the delete and
    ''' view buttons. Errors are logged, not rethrown.
    ''' </summary>
    Private Sub RemplirDonneesDREAModifier()
        Try
            Dim strSql As String
            Dim dt As DataTable = Nothing
            strSql = "SELECT * FROM DEMANDE_REGLEMENT WHERE DRE_NUM =" & intDREAModifier & ";"
            Dim row As DataRow = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow(strSql, ListeModule.ModuleSEPAmailRUBIS.BDD(), Nothing, True, -1, Nothing, Nothing)
            ' When no request row comes back, nothing on the form is changed, not even the size
            ' label.
            If row IsNot Nothing Then
                lblTaille_Value.Text = ""
                If Not IsEmpty(row.Item("ID_PIECE_JOINTE"), True) Then
                    drPieceJointe = RecupererPieceJointe(TransformeCStr(row.Item("ID_PIECE_JOINTE"), False, True))
                    ' Keeps the id exactly as stored, in "rowId-fileNumber" form, the format
                    ' RecupererPieceJointe reads.
                    strIdDREAssociee = CStr(row.Item("ID_PIECE_JOINTE"))
                    If drPieceJointe IsNot Nothing Then
                        ' The temp folder is created on demand because FileStream with
                        ' FileMode.Create fails when the directory is missing.
                        If Not IO.Directory.Exists(IO.Path.GetDirectoryName(Application.ExecutablePath) & "\temp") Then
                            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Application.ExecutablePath) & "\temp")
                        End If
                        ' The name comes from NOM_FICHIER, so an earlier file with the same name
                        ' in temp is overwritten.
                        Me.strSelectedFile = My.Application.Info.DirectoryPath & "\temp\" & TransformeCStr(drPieceJointe("NOM_FICHIER"), False, True)
                        ' PIECE_JOINTE holds the file as base64 text, the same form
                        ' AjoutPieceJointe inserts.
                        Dim arrFile() As Byte = Convert.FromBase64String(TransformeCStr(drPieceJointe("PIECE_JOINTE"), False, True))
                        Dim objWriteFil As New IO.FileStream(Me.strSelectedFile, IO.FileMode.Create)
                        Try
                            objWriteFil.Write(arrFile, 0, arrFile.Length)
                        Catch ex As Exception
                            Dim strMessage As String = ex.Message & ex.StackTrace
                        Finally
                            objWriteFil.Close()
                        End Try
                        LoadFilePreview(strSelectedFile)
                    Else
                        With sbSupprimer
                            .Visible = False
                        End With
                        With sbVisualiser
                            .Visible = False
                        End With
                    End If
                Else
                    With sbSupprimer
                        .Visible = False
                    End With
                    With sbVisualiser
                        .Visible = False
                    End With
                End If
            End If
        Catch ex As Exception
            AddErreurSev2ToLog("Erreur lors du remplissage des données de la demande de règlement à modifier : " & ex.Message & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the current control values into the shared clsSaisieDRE instance. The initial hash is
    ''' stored only when the form had no instance yet. Later calls refresh the values without
    ''' touching that baseline.
    ''' </summary>
    Private Sub RemplirTableElementModifie()
        Dim bolNeedToStockHashs As Boolean = False
        If IsNothing(objSaisieDRE) Then
            bolNeedToStockHashs = True
        End If
        If bolNeedToStockHashs Then
            ' getInstance returns the one shared instance, so values left by an earlier form are
            ' overwritten below.
            objSaisieDRE = clsSaisieDRE.getInstance
        End If
        With objSaisieDRE
            .Adresse1Destinataire = txtAdresse1.Text
            .Adresse2Destinataire = txtAdresse2.Text
            .BIC = txtCodeBic.Text
            .CodeDestinataire = txtCodeDest.Text
            .CodePaysBanque = cboCodePaysBanque.Text
            .CodePaysDestinataire = cboCodePays.Text
            Dim dtTmp As Date = Nothing
            ' Dates are assigned only when the text parses. Empty or invalid text leaves the
            ' previous value, which is Date's default on a first fill.
            If Date.TryParse(txtDateExecution.Text, dtTmp) Then
                .DateExecution = dtTmp
            End If
            Dim dtTmp2 As Date = Nothing
            If Date.TryParse(txtDateExpiration.Text, dtTmp2) Then
                .DateExpiration = dtTmp2
            End If
            .ModificationPaiementAutorisee = chkModificationPaiementAcceptee.Checked
            .PaiementImmediat = chkPaiementImmediat.Checked
            .DomiciliationDestinataire = cbosCompte.Text
            .IBAN = RecupererIban()
            .IdentifiantDestinataire = txtReferenceDest.Text
            .MailDestinataire = txtMail.Text
            .Montant = txtMontant.getMontantBrutDouble()
            .MotifPaiement = txtMotif1.Text
            .PourLeGroupe = cboFiltre.Text
            .QXBAN = RecupererQXBAN()
            .RaisonSocialeDestinataire = txtRaisonSociale.Text
            .ReferencePaiement = txtReferencePaiement.Text
            .UltimateDebtor = cbosUltimateCreditor.Text
        End With
        ' Hashing after all the assignments makes the baseline reflect the form as just loaded,
        ' not an empty object.
        If bolNeedToStockHashs Then
            objSaisieDRE.StockerHashInitial()
        End If
    End Sub
    ' Les backup des chemin sont ici pour faire fonctionner le parametre de suivi, 
    ' ils n'ont rien à voir avec les backup() théoriques qui vont copier les annexes entre autres
    Public Sub backupCheminDernierePJAjoutee(ByVal strLettre As String, ByVal strDossier As String)
        If strLettre = String.Empty Then Exit Sub
        If strDossier = String.Empty Then Exit Sub
        ExecuterRequete("DELETE FROM PARAM_DIVERS WHERE NOM_PARAM = 'PJ_LETTRE' OR NOM_PARAM = 'PJ_DOSSIER'", ListeModule.ModuleSEPAmailRUBIS.BDD(), False, Nothing, True, -1, Nothing)
        Const strBaseInsert As String = "INSERT INTO PARAM_DIVERS(NOM_PARAM, VALEUR_PARAM) VALUES('{0}', '{1}');"
        ' Single quotes are doubled so the values stay inside the SQL string literals.
        Dim strInsertLettre As String = String.Format(strBaseInsert, "PJ_LETTRE", Replace(strLettre, "'", "''"))
        Dim strInsertDossier As String = String.Format(strBaseInsert, "PJ_DOSSIER", Replace(strDossier, "'", "''"))
        ExecuterRequete(strInsertLettre, ListeModule.ModuleSEPAmailRUBIS.BDD(), False, Nothing, True, -1, Nothing)
        ExecuterRequete(strInsertDossier, ListeModule.ModuleSEPAmailRUBIS.BDD(), False, Nothing, True, -1, Nothing)
    End Sub
    ''' <summary>
    ''' Inserts a base64 attachment into an attachment database file with room left, creating a new
    ''' file if needed. It returns "newId-fileNumber", or "-1" on any failure.
    ''' </summary>
    Public Function AjoutPieceJointe(ByVal strB64File As String, ByVal strFileName As String, _
                                     ByVal strHashRapide As String, _
                                     Optional ByVal strLettreCheminMandat As String = "", _
                                     Optional ByVal strDossierCheminMandat As String = "") As String
        Try
            Dim strFichier As String
            Dim numFichier As Integer = -1
            ' Scans the data folder for attachment files and takes the first one under 500,000,000
            ' bytes whose name ends in "_N" with N above 1. For example, SE_PJ_SMR_03.accdb gives
            ' 3. The unnumbered SE_PJ_SMR.accdb ends in "SMR", which does not parse.
            For Each strFichier In System.IO.Directory.GetFiles(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "SE_PJ_SMR*.accdb")
                Dim Fichier As New System.IO.FileInfo(strFichier)
                If Fichier.Length < 500000000 Then ' si - de 0,5 GO
                    Dim strNumeroFichier As String = System.IO.Path.GetFileNameWithoutExtension(strFichier)
                    If strNumeroFichier.StartsWith("SE_PJ_SMR") Then
                        ' Get N° fichier :
                        strNumeroFichier = strNumeroFichier.Substring(strNumeroFichier.LastIndexOf("_") + 1)
                        ' TryParse writes 0 into numFichier when it fails, so numFichier stays -1
                        ' only if no listed file was under the size limit.
                        If Integer.TryParse(strNumeroFichier, numFichier) AndAlso numFichier > 1 Then
                            Exit For
                        End If
                    Else ' le fichier n'a pas de numéro
                        numFichier = 1
                        Exit For
                    End If
                End If
            Next
            If numFichier = -1 Then
                ' Copies the template from the BASES folder under the application. The new file's
                ' number is the count of existing attachment files plus one, passed through
                ' ComblerString with "0" and 2.
                Dim intNbFichiers As Integer = IO.Directory.GetFiles(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "SE_PJ_SMR*.accdb").Length
                System.IO.File.Copy(My.Application.Info.DirectoryPath & "\BASES\SE_PJ_SMR.accdb", TurboDLL.BaseDeDonnees.gstrCheminDonnees & "\SE_PJ_SMR_" & TurboDLL.General.ComblerString(CStr(intNbFichiers + 1), True, "0", 2) & ".accdb")
                numFichier = intNbFichiers + 1
            End If

            ' The file content, name and hash have their quotes doubled. The date from
            ' FormaterDate is inserted without quotes.
            Dim strNewSMR As String = String.Format("INSERT INTO SMR (PIECE_JOINTE, NOM_FICHIER, DATE_AJOUT, HASH_RAPIDE) VALUES ('{0}','{1}',{2},'{3}')", Replace(strB64File, "'", "''"), Replace(strFileName, "'", "''"), FormaterDate(Now, True), Replace(strHashRapide, "'", "''"))
            ' A negative result from ExecuterRequete counts as failure. "-1" is also the value
            ' RecupererPieceJointe treats as no attachment.
            If TurboDLL.BaseDeDonnees.ExecuterRequete(strNewSMR, TurboDLL.BaseDeDonnees.ListeBDD.PJ_SMR, True, Nothing, True, numFichier, Nothing) < 0 Then
                Return CStr(-1)
            Else
                ' The path parameters are saved only after a successful insert, so a failed add
                ' keeps the previous last-path values.
                backupCheminDernierePJAjoutee(strLettreCheminMandat, strDossierCheminMandat)
                ' Example: new row 42 in file 3 returns "42-3".
                Return TurboDLL.BaseDeDonnees.RecupererDonneeIdDernierChampInserer(TurboDLL.BaseDeDonnees.ListeBDD.PJ_SMR, numFichier, Nothing, Nothing) & "-" & numFichier
            End If
        Catch ex As Exception
            Return CStr(-1)
        End Try
    End Function
    ''' <summary>
    ''' Splits "rowId-fileNumber" at the first dash and reads the row from that file. "42-3" reads
    ''' ID 42 from file 3, and "42" with no dash reads from file 1. Empty or "-1" returns Nothing. A
    ''' non-numeric part makes CInt throw, and this method does not catch it.
    ''' </summary>
    Public Function RecupererPieceJointe(ByVal strIdPieceJointe As String) As DataRow
        If IsEmpty(strIdPieceJointe, True) Then
            Return Nothing
        ElseIf strIdPieceJointe = "-1" Then
            Return Nothing
        End If
        Dim intIdPieceJointe As Integer = CInt(If(strIdPieceJointe.Contains("-"), strIdPieceJointe.Substring(0, strIdPieceJointe.IndexOf("-")), strIdPieceJointe))
        Dim numFichier As Integer = If(strIdPieceJointe.Contains("-"), CInt(strIdPieceJointe.Substring(strIdPieceJointe.IndexOf("-") + 1)), 1)
        Return TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM SMR WHERE ID = " & intIdPieceJointe, TurboDLL.BaseDeDonnees.ListeBDD.PJ_SMR, Nothing, True, numFichier, Nothing, Nothing)
    End Function

    ''' <summary>
    ''' Handles both the execution-date edit and the expiration checkbox. Only when intIdVir is -1
    ''' and the execution date is checked, it sets the expiration date to the execution date plus
    ''' intNbJoursExpiration days. With 30 days, the expiration lands 30 days after execution. Zero
    ''' or negative values leave it unchanged.
    ''' </summary>
    Private Sub dtpDateExecution_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDateExecution.EditValueChanged, chkDateExpiration.CheckedChanged
        If intIdVir = -1 Then
            If chkDateExecution.Checked Then
                If Not IsEmpty(intNbJoursExpiration, True) AndAlso Not IsEmpty(dtpDateExecution.EditValue, True) Then
                    If intNbJoursExpiration > 0 Then
                        dtpDateExpiration.EditValue = CDate(dtpDateExecution.EditValue).AddDays(intNbJoursExpiration)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Singleton snapshot of the form fields. The constructor is private and getInstance creates
    ''' one shared instance on first use. Change detection compares checksums of its XML
    ''' serialization.
    ''' </summary>
    Public Class clsSaisieDRE

        ''' <summary>
        ''' XmlSerializer writes only public members, so the private hash fields are not part of
        ''' what is hashed. The two hashes therefore depend only on the property values.
        ''' </summary>
        Public Sub StockerHashInitial()
            Dim memElement As System.IO.MemoryStream = Serializer()
            Me.strHashInitial = TurboDLL.GestionDesFichiers.Checksum(memElement.ToArray(), memElement, False)
        End Sub
        Public Sub StockerHashFinal()
            Dim memElement As System.IO.MemoryStream = Serializer()
            Me.strHashFinal = TurboDLL.GestionDesFichiers.Checksum(memElement.ToArray(), memElement, False)
        End Sub
        ''' <summary>
        ''' Also returns True when StockerHashFinal was never called, since Nothing differs from a
        ''' stored initial hash.
        ''' </summary>
        Public Function ModificationUtilisateur() As Boolean
            If strHashInitial = strHashFinal Then
                Return False
            Else
                Return True
            End If

        End Function
        Private Sub New()

        End Sub
        ''' <summary>
        ''' Serializes the public properties as XML into memory using the system default encoding.
        ''' On any exception it returns Nothing.
        ''' </summary>
        Private Function Serializer() As System.IO.MemoryStream

            Try

                Dim objSer As Xml.Serialization.XmlSerializer = Nothing
                Dim objStWr As System.IO.StreamWriter = Nothing
                Dim memElement As New System.IO.MemoryStream
                objSer = New Xml.Serialization.XmlSerializer(GetType(clsSaisieDRE))
                objStWr = New System.IO.StreamWriter(memElement, System.Text.Encoding.Default)
                objSer.Serialize(objStWr, Me)
                ' Closing the writer flushes it and also closes the MemoryStream, but ToArray
                ' still works on a closed MemoryStream, which is what the callers use.
                objStWr.Close()
                Return memElement
            Catch ex As Exception
                Dim strMessage As String = ""
                Return Nothing
            End Try


        End Function

        ''' <summary>
        ''' Shared by every form, so all forms see the same snapshot.
        ''' </summary>
        Private Shared instance As clsSaisieDRE
        Private strPourLeGroupe As String = Nothing
        Private strCodeDestinataire As String = Nothing
        Private strRaisonSociale As String = Nothing
        Private strAdresse1 As String = Nothing
        Private strAdresse2 As String = Nothing
        Private strCodePays As String = Nothing

        Private strMail As String = Nothing
        Private strIdentifiant As String = Nothing
        Private strUlimateDebtor As String = Nothing
        Private strDomiciliation As String = Nothing

        Private strCodePaysBanque As String = Nothing
        Private strIBAN As String = Nothing
        Private strQXBAN As String = Nothing
        Private strBIC As String = Nothing
        Private dblMontant As Double = 0
        Private strTxtReferencePaiement As String = Nothing
        Private strMotifPaiement As String = Nothing
        Private dtExecution As Date = Nothing
        Private dtExpiration As Date = Nothing
        ''' <summary>
        ''' The baseline checksum from StockerHashInitial.
        ''' </summary>
        Private strHashInitial As String = Nothing
        ''' <summary>
        ''' The checksum from StockerHashFinal, compared against the baseline in
        ''' ModificationUtilisateur.
        ''' </summary>
        Private strHashFinal As String = Nothing
        Private blnPaiementImmediat As Boolean = False
        Private blnModificationPaiementAutorisee As Boolean = False

        ''' <summary>
        ''' Lazily creates the instance on first call. Every caller gets the same object afterwards.
        ''' </summary>
        Public Shared Function getInstance() As clsSaisieDRE
            If IsNothing(instance) Then
                instance = New clsSaisieDRE
            End If

            Return instance
        End Function

        Public Property PaiementImmediat() As Boolean
            Get
                Return Me.blnPaiementImmediat
            End Get
            Set(ByVal Value As Boolean)
                Me.blnPaiementImmediat = Value
            End Set
        End Property
        Public Property ModificationPaiementAutorisee() As Boolean
            Get
                Return Me.blnModificationPaiementAutorisee
            End Get
            Set(ByVal Value As Boolean)
                Me.blnModificationPaiementAutorisee = Value
            End Set
        End Property

        Public Property PourLeGroupe() As String
            Get
                Return Me.strPourLeGroupe
            End Get
            Set(ByVal Value As String)
                Me.strPourLeGroupe = Value
            End Set
        End Property
        Public Property CodeDestinataire() As String
            Get
                Return Me.strCodeDestinataire
            End Get
            Set(ByVal Value As String)
                Me.strCodeDestinataire = Value
            End Set
        End Property
        Public Property RaisonSocialeDestinataire() As String
            Get
                Return Me.strRaisonSociale
            End Get
            Set(ByVal Value As String)
                Me.strRaisonSociale = Value
            End Set
        End Property
        Public Property Adresse1Destinataire() As String
            Get
                Return Me.strAdresse1
            End Get
            Set(ByVal Value As String)
                Me.strAdresse1 = Value
            End Set
        End Property
        Public Property Adresse2Destinataire() As String
            Get
                Return Me.strAdresse2
            End Get
            Set(ByVal Value As String)
                Me.strAdresse2 = Value
            End Set
        End Property
        Public Property IdentifiantDestinataire() As String
            Get
                Return Me.strIdentifiant
            End Get
            Set(ByVal Value As String)
                Me.strIdentifiant = Value
            End Set
        End Property
        Public Property MailDestinataire() As String
            Get
                Return Me.strMail
            End Get
            Set(ByVal Value As String)
                Me.strMail = Value
            End Set
        End Property
        Public Property CodePaysDestinataire() As String
            Get
                Return Me.strCodePays
            End Get
            Set(ByVal Value As String)
                Me.strCodePays = Value
            End Set
        End Property
        Public Property UltimateDebtor() As String
            Get
                Return Me.strUlimateDebtor
            End Get
            Set(ByVal Value As String)
                Me.strUlimateDebtor = Value
            End Set
        End Property
        Public Property DomiciliationDestinataire() As String
            Get
                Return Me.strDomiciliation
            End Get
            Set(ByVal Value As String)
                Me.strDomiciliation = Value
            End Set
        End Property
        Public Property CodePaysBanque() As String
            Get
                Return Me.strCodePaysBanque
            End Get
            Set(ByVal Value As String)
                Me.strCodePaysBanque = Value
            End Set
        End Property
        Public Property IBAN() As String
            Get
                Return Me.strIBAN
            End Get
            Set(ByVal Value As String)
                Me.strIBAN = Value
            End Set
        End Property
        Public Property QXBAN() As String
            Get
                Return Me.strQXBAN
            End Get
            Set(ByVal Value As String)
                Me.strQXBAN = Value
            End Set
        End Property
        Public Property BIC() As String
            Get
                Return Me.strBIC
            End Get
            Set(ByVal Value As String)
                Me.strBIC = Value
            End Set
        End Property
        ''' <summary>
        ''' Set from txtMontant.getMontantBrutDouble, so it is part of the serialized state that the
        ''' hashes compare.
        ''' </summary>
        Public Property Montant() As Double
            Get
                Return Me.dblMontant
            End Get
            Set(ByVal Value As Double)
                Me.dblMontant = Value
            End Set
        End Property
        Public Property ReferencePaiement() As String
            Get
                Return Me.strTxtReferencePaiement
            End Get
            Set(ByVal Value As String)
                Me.strTxtReferencePaiement = Value
            End Set
        End Property
        Public Property MotifPaiement() As String
            Get
                Return Me.strMotifPaiement
            End Get
            Set(ByVal Value As String)
                Me.strMotifPaiement = Value
            End Set
        End Property
        ''' <summary>
        ''' Left at its previous value when the form text does not parse as a date.
        ''' </summary>
        Public Property DateExecution() As Date
            Get
                Return Me.dtExecution
            End Get
            Set(ByVal Value As Date)
                Me.dtExecution = Value
            End Set
        End Property
        Public Property DateExpiration() As Date
            Get
                Return Me.dtExpiration
            End Get
            Set(ByVal Value As Date)
                Me.dtExpiration = Value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Pairs a file name with an integer. ToString joins them with " - ", so FileMark("a.pdf", 2)
    ''' shows "a.pdf - 2".
    ''' </summary>
    Public Structure FileMark
        Public FileName As String
        Public Mark As Integer
        Public Sub New(ByVal strFileName As String, ByVal intMark As Integer)
            FileName = strFileName
            Mark = intMark
        End Sub
        Public Overrides Function ToString() As String
            Return FileName & " - " & Mark
        End Function
    End Structure

End Class

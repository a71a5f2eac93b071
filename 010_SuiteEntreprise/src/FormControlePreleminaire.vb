' Runs a preliminary diagnostic on a payment file and shows the findings, one per line, in the
' meDiagnostic box. ControleValiditeBbanIban drives everything: for files detected as XML it calls
' ValidXmlFile for XSD validation, then always calls ValidationCaractere, then parses the file
' into batches and operations and checks each account's BIC, IBAN key, length, validity and, for
' French accounts, RIB key. Every check appends to one shared List(Of String), and the caller
' joins it with CRLF at the end. The form runs the diagnostic on its own in Shown, after Load has
' filled the path box from the constructor argument.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Text.RegularExpressions
Imports TurboDLL
Imports System.Xml

Public Class FormControlePreleminaire

    ''' <summary>
    ''' Country-to-IBAN-length table, loaded from the database on the first diagnostic and reused
    ''' for every later run on this form instance.
    ''' </summary>
    Private objTableLongueurIban As DataTable = Nothing
    ''' <summary>
    ''' Path given to the constructor; Load copies it into teFilePath, which every check then reads.
    ''' </summary>
    Private strFichierOrigine As String = Nothing

#Region " Propriétés "

    ''' <summary>
    ''' Schema validation messages raised by person_ValidationEventHandler; ValidXmlFile clears it
    ''' before each validation pass and reads it once the pass is done.
    ''' </summary>
    Private _sColError As New System.Collections.Specialized.StringCollection
#End Region

    Public Sub New(Optional ByVal strFichierPP As String = Nothing)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Logos
        Icon = General.IconeSuiteEntreprise
        Logo.Image = General.LogoSuiteEntreprise
        Me.LogoEvreRa.Image = General.LogoBandeau

        ' Only stored here, because teFilePath cannot be filled until Load runs.
        strFichierOrigine = strFichierPP

        'Logo Turbo
        If gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If

        ' The Turbo logo is forced to 132x50 and stretched, so any image put into
        ' General.LogoTurbo fills that box exactly.
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo

        ' Inscrivez tout appel à Initialize après l'appel à InitializeComponent().
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    Private Sub FormControlePreleminaire_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' "Analyse en cours..." stays visible until Shown starts the diagnostic, which clears the
        ' box first.
        teFilePath.Text = strFichierOrigine
        meDiagnostic.Text = "Analyse en cours..."
    End Sub

    Private Sub spBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spBrowse.Click


        ' The dialog opens on the current path; if the user cancels, FileName keeps that prefilled
        ' value, so the box ends up with the same text and an empty path stays empty.
        Using dlg As New OpenFileDialog()

            dlg.FileName = teFilePath.Text
            dlg.ShowDialog()
            If dlg.FileName.Trim() <> "" Then
                teFilePath.Text = dlg.FileName
            End If
        End Using

    End Sub

    Private Sub spDiagnostic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spDiagnostic.Click

        ' Passes the box text as strFichier, so the parsed file and the file read by the guards,
        ' XML and character checks are the same one.
        ControleValiditeBbanIban(teFilePath.Text)

    End Sub

    ''' <summary>
    ''' Builds the whole diagnostic; the guards and the XML and character checks read
    ''' teFilePath.Text, while parsing uses strFichier.
    ''' </summary>
    Public Sub ControleValiditeBbanIban(ByVal strFichier As String)

        Dim eNumerateurRemise As Remise
        Dim eNumerateurOperation As TurboDLL.TSS.Operation
        Dim eNumerateurCodeIso As String
        Dim eNumerateurErreur As String
        Dim bLigneNonVide As Boolean

        Me.meDiagnostic.Text = ""

        ' An empty or blank path returns at once with no message.
        If IsEmpty(Me.teFilePath.Text, True) Then Return 'Rien à vérifier

        ' A path to a missing file also returns silently, leaving the box empty.
        If Not IO.File.Exists(Me.teFilePath.Text) Then Return

        'Initialisation de la variable qui recoit l'ensemble des messages de vérification
        Dim _lstProbleme As New List(Of String)
        Dim sbResultat As New System.Text.StringBuilder
        Dim strRequete As String

        'Chargement des longueurs d'Iban par pays
        If objTableLongueurIban Is Nothing Then
            strRequete = "SELECT FOR_CODE,FOR_LONGUEUR FROM CODE_PAYS_EUROPE "
            ' Only loaded when the cache is empty; if this query fails, the exception escapes,
            ' because it runs before the Try.
            objTableLongueurIban = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        End If

        Try

            'Controle de xml 
            If Transmission.IsXML(Me.teFilePath.Text) Then
                ValidXmlFile(_lstProbleme)
            End If

            'Controle des caractères
            ValidationCaractere(_lstProbleme)


            'Instanciation de l'objet CLSContenuFichier
            Dim objContenuFichier As New CLSContenuFichier(strFichier, True, True, True)

            Dim bTorretoFile As Boolean = False
            If Not bTorretoFile Then
                ' A file over 100000 bytes, or a batch with more than 100 operations, sets
                ' bTorretoFile. That flag is passed to every GeneralControlerBicIban call, so it
                ' must be final before the second loop.
                If (New IO.FileInfo(strFichier)).Length > 100000 Then
                    bTorretoFile = True
                End If
            End If

            ' Set to False by any account error in the second pass, and it picks which summary
            ' line ends the report; a missing <Nm> does not clear it.
            Dim bFichierCorrect As Boolean = True


            'Controle de la validité des IBAN de Torreto
            Dim strTypeFichier As String
            ' Batch and operation numbers in the messages are 1-based positions in the parsed
            ' file.
            Dim zRemise As Integer = 1
            Dim zOperation As Integer = 1
            Dim strMessageControleIban, strMessageControleBban, strMessageComplementaire, strMessageComplementaire2, strMessageControleRib As String
            Dim bTypeFichier As Boolean

            strTypeFichier = objContenuFichier.Type_Fichier
            ' "INCONNU" means the parser did not recognise the layout; only the XML and character
            ' findings are then shown.
            bTypeFichier = Not (strTypeFichier = "INCONNU")


            Dim strListeCodePays As String 'Pour purger toutes les Bic banque

            If bTypeFichier Then 'Format XML reconnu

                'Controle validité des IBAN
                _lstProbleme.Add(Traduire("Analyse des domiciliations"))

                ' Nothing means no prefix collected; the purge after the checks runs only when at
                ' least one was added.
                strListeCodePays = Nothing
                ' First pass: collects the distinct encrypted two-letter prefixes of accounts that
                ' start with a letter. It must finish before the checks because it also raises
                ' bTorretoFile.
                For Each eNumerateurRemise In objContenuFichier.RemiseCollection

                    If eNumerateurRemise.Operations.Count > 100 Then
                        bTorretoFile = True
                    End If

                    If Not IsEmpty(eNumerateurRemise.Compte_Emetteur.Numero_Compte, True) Then
                        ' Only accounts starting with a letter (an IBAN country code) have their
                        ' first two characters taken; numeric accounts are skipped.
                        If Char.IsLetter(eNumerateurRemise.Compte_Emetteur.Numero_Compte.Chars(0)) Then
                            ' An exception here only skips that account's prefix and never stops
                            ' the analysis.
                            Try

                                eNumerateurCodeIso = "'" & TurboDLL.General.Crypter(eNumerateurRemise.Compte_Emetteur.Numero_Compte.Substring(0, 2)) & "'"
                                ' Each prefix is wrapped in quotes before the Contains test, so an
                                ' entry is added once; for example two accounts with the same
                                ' country give one entry, and a second country adds ",'...'" after
                                ' it.
                                If (strListeCodePays Is Nothing) OrElse (Not strListeCodePays.Contains(eNumerateurCodeIso)) Then
                                    If strListeCodePays IsNot Nothing Then
                                        strListeCodePays = strListeCodePays & ","
                                    End If
                                    strListeCodePays = strListeCodePays & eNumerateurCodeIso
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    End If


                    For Each eNumerateurOperation In eNumerateurRemise.Operations
                        If (eNumerateurOperation.Compte_Destinataire) IsNot Nothing Then
                            If Not IsEmpty(eNumerateurOperation.Compte_Destinataire.Numero_Compte, True) Then
                                If Char.IsLetter(eNumerateurOperation.Compte_Destinataire.Numero_Compte.Chars(0)) Then
                                    Try

                                        eNumerateurCodeIso = "'" & TurboDLL.General.Crypter(eNumerateurOperation.Compte_Destinataire.Numero_Compte.Substring(0, 2)) & "'"
                                        If (strListeCodePays Is Nothing) OrElse (Not strListeCodePays.Contains(eNumerateurCodeIso)) Then
                                            If strListeCodePays IsNot Nothing Then
                                                strListeCodePays = strListeCodePays & ","
                                            End If
                                            strListeCodePays = strListeCodePays & eNumerateurCodeIso
                                        End If
                                    Catch ex As Exception
                                    End Try
                                End If
                            End If
                        End If
                    Next
                Next

                ' Second pass: the emitter account of each batch, then each operation's recipient
                ' account; bTorretoFile now keeps its value for every GeneralControlerBicIban
                ' call.
                For Each eNumerateurRemise In objContenuFichier.RemiseCollection

                    strMessageComplementaire = ""
                    strMessageControleBban = ""
                    strMessageComplementaire2 = ""
                    strMessageControleRib = ""

                    'Controle BIC, clé Iban et clé ribde France et Iban 
                    strMessageControleIban = TurboDLL.General.GeneralControlerBicIban(eNumerateurRemise.Compte_Emetteur.Numero_Compte, eNumerateurRemise.Compte_Emetteur.Code_Bic, "", bTorretoFile)

                    'Controle clé Iban
                    If CalculerClefIban(eNumerateurRemise.Compte_Emetteur.Numero_Compte) <> 97 Then
                        strMessageControleBban = " " & Traduire("Clé Iban incorrecte.") & " "
                    Else
                        strMessageControleBban = Nothing
                    End If

                    'Controle longueur Iban
                    strMessageComplementaire = TurboDLL.General.GeneralControlerLongueurIban(eNumerateurRemise.Compte_Emetteur.Numero_Compte, objTableLongueurIban)

                    'Contrôle validité Iban
                    strMessageComplementaire2 = TurboDLL.General.GeneralControlerValiditeIBAN(eNumerateurRemise.Compte_Emetteur.Numero_Compte)

                    ' strMessageControleRib is not part of this test, so the emitter has no RIB
                    ' check.
                    If strMessageControleIban IsNot Nothing OrElse strMessageControleBban IsNot Nothing OrElse strMessageComplementaire IsNot Nothing OrElse strMessageComplementaire2 IsNot Nothing Then
                        bFichierCorrect = False
                        _lstProbleme.Add(Traduire("Remise") & " " & CStr(zRemise) & " : " & Traduire("Compte donneur d'ordre") & " (" & eNumerateurRemise.Compte_Emetteur.Numero_Compte & "): " & strMessageControleIban & strMessageControleBban & strMessageComplementaire & strMessageComplementaire2)
                    End If

                    ' Reset for each batch, so operation numbers restart at 1 inside every batch.
                    zOperation = 1
                    For Each eNumerateurOperation In eNumerateurRemise.Operations

                        ' Every message is reset to Nothing for each operation so that a previous
                        ' operation's error cannot be reported again.
                        strMessageComplementaire = Nothing
                        strMessageControleBban = Nothing
                        strMessageControleRib = Nothing
                        strMessageControleIban = Nothing
                        strMessageComplementaire2 = Nothing

                        ' A missing name gets its own line, whether or not the account is present.
                        If eNumerateurOperation.Nom_Operant Is Nothing Then
                            _lstProbleme.Add(Traduire("Remise") & " " & CStr(zRemise) & " " & Traduire("Opération") & " " & CStr(zOperation) & " : " & Traduire("Balise") & " <Nm> " & Traduire("Manquante"))
                        End If

                        ' An operation without a recipient account is counted in zOperation but
                        ' gets no account checks.
                        If eNumerateurOperation.Compte_Destinataire IsNot Nothing Then

                            'Controle Bic 
                            If eNumerateurOperation.Compte_Destinataire.Code_Bic = "NOTPROVIDED" Then
                                'Iban only
                                If isPaysEEE(eNumerateurOperation.Compte_Destinataire.Numero_Compte.Substring(0, 2).ToString) Then
                                    strMessageControleIban = Nothing
                                Else
                                    strMessageControleIban = Traduire("Iban Only non autorisé. BIC obligatoire pour les pays hors zone EEE")
                                End If
                            Else

                                'Controle clé Iban
                                If CalculerClefIban(eNumerateurOperation.Compte_Destinataire.Numero_Compte) <> 97 Then
                                    strMessageControleBban = " " & Traduire("Clé Iban incorrecte.") & " "
                                Else
                                    strMessageControleBban = Nothing
                                End If
                                strMessageComplementaire = TurboDLL.General.GeneralControlerLongueurIban(eNumerateurOperation.Compte_Destinataire.Numero_Compte, objTableLongueurIban)


                                'Controle clé Rib si pays France 
                                If eNumerateurOperation.Compte_Destinataire.Numero_Compte.StartsWith("FR") Then
                                    ' Drops the country code and IBAN check digits; for a
                                    ' 27-character French IBAN the remaining 23 characters go to
                                    ' GeneralControlerRib, and any result other than 97 gives "Rib
                                    ' incorrect.".
                                    If TurboDLL.General.GeneralControlerRib(eNumerateurOperation.Compte_Destinataire.Numero_Compte.Substring(4, eNumerateurOperation.Compte_Destinataire.Numero_Compte.Length - 4)) <> 97 Then
                                        strMessageControleRib = " " & Traduire("Rib incorrect.") & " "
                                    Else
                                        strMessageControleRib = Nothing
                                    End If
                                End If


                                If eNumerateurOperation.Compte_Destinataire.Code_Bic IsNot Nothing Then
                                    strMessageControleRib = TurboDLL.General.GeneralControlerBicIban(eNumerateurOperation.Compte_Destinataire.Numero_Compte, eNumerateurOperation.Compte_Destinataire.Code_Bic, "", bTorretoFile)
                                End If

                                strMessageComplementaire2 = TurboDLL.General.GeneralControlerValiditeIBAN(eNumerateurOperation.Compte_Destinataire.Numero_Compte)

                            End If

                            If strMessageControleIban IsNot Nothing OrElse strMessageControleBban IsNot Nothing OrElse strMessageComplementaire IsNot Nothing OrElse strMessageComplementaire2 IsNot Nothing OrElse strMessageControleRib IsNot Nothing Then

                                'Ajout erreur
                                bFichierCorrect = False
                                ' The recipient shows as the trimmed name in quotes, or as the
                                ' translated word "Destinataire" when the name is empty, followed
                                ' by the account and all the non-empty messages run together.
                                _lstProbleme.Add(Traduire("Remise") & " " & CStr(zRemise) & " " & Traduire("Opération") & " " & CStr(zOperation) & " : " & If(IsEmpty(eNumerateurOperation.Nom_Operant, True), Traduire("Destinataire"), "'" & eNumerateurOperation.Nom_Operant.Trim & "'") & " (" & eNumerateurOperation.Compte_Destinataire.Numero_Compte & ") : " & strMessageControleIban & strMessageControleBban & strMessageComplementaire & strMessageComplementaire2 & strMessageControleRib)


                            End If

                        End If
                        ' Incremented for every operation, including those without an account, so
                        ' the numbers match the positions in the batch.
                        zOperation = zOperation + 1
                    Next

                    zRemise = zRemise + 1
                Next

                If strListeCodePays IsNot Nothing Then
                    ' Clears the in-memory BIC+IBAN store after the checks that may have filled
                    ' it.
                    BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque)

                End If

                'Création du diagnostic de controles
                If bFichierCorrect Then
                    _lstProbleme.Add(Traduire("Le fichier ne contient aucune erreur de saisie de domiciliation identifiable."))
                Else
                    _lstProbleme.Add(Traduire("Le fichier contient des erreurs de saisies des domiciliations."))
                End If

                ' The flag starts True so that no CRLF goes before the first item; for example
                ' ["a", "b"] becomes "a" & vbCrLf & "b".
                bLigneNonVide = True
                For Each eNumerateurErreur In _lstProbleme
                    If Not bLigneNonVide Then sbResultat.Append(vbCrLf)
                    sbResultat.Append(eNumerateurErreur)
                    bLigneNonVide = False
                Next

            Else 'Format XML non reconnu
                ' Same join as above, over the XML and character findings only.
                bLigneNonVide = True
                For Each eNumerateurErreur In _lstProbleme
                    If Not bLigneNonVide Then sbResultat.Append(vbCrLf)
                    sbResultat.Append(eNumerateurErreur)
                    bLigneNonVide = False
                Next

            End If

            meDiagnostic.Text &= sbResultat.ToString
        Catch ex As Exception
            ' Replaces rather than appends, so any partial findings are dropped in favour of the
            ' error text.
            meDiagnostic.Text = Traduire("Problème d'analyse du fichier :") & " " & ex.Message
        End Try


    End Sub

    ''' <summary>
    ''' Flags every character that is not in the allowed list, giving its 1-based line and column,
    ''' then adds a count or an all-clear line and a blank separator.
    ''' </summary>
    Public Sub ValidationCaractere(ByRef lstProbleme As List(Of String))

        ''Validation des characteres
        Dim listeCaracValide As New List(Of Char)((New Char() { _
            ChrW(&H0), ChrW(&H22), ChrW(&H26), ChrW(&H27), ChrW(&H28), ChrW(&H29), ChrW(&H2B), ChrW(&H2C), ChrW(&H2D), ChrW(&H2E), ChrW(&H2F), _
            ChrW(&H30), ChrW(&H31), ChrW(&H32), ChrW(&H33), ChrW(&H34), ChrW(&H35), ChrW(&H36), ChrW(&H37), ChrW(&H38), ChrW(&H39), _
            ChrW(&H3A), ChrW(&H3B), ChrW(&H3C), ChrW(&H3D), ChrW(&H3E), ChrW(&H3F), ChrW(&H40), _
            ChrW(&H41), ChrW(&H42), ChrW(&H43), ChrW(&H44), ChrW(&H45), ChrW(&H46), ChrW(&H47), ChrW(&H48), ChrW(&H49), ChrW(&H4A), _
            ChrW(&H4B), ChrW(&H4C), ChrW(&H4D), ChrW(&H4E), ChrW(&H4F), ChrW(&H50), ChrW(&H51), ChrW(&H52), ChrW(&H53), ChrW(&H54), _
            ChrW(&H55), ChrW(&H56), ChrW(&H57), ChrW(&H58), ChrW(&H59), ChrW(&H5A), ChrW(&H5F), _
            ChrW(&H61), ChrW(&H62), ChrW(&H63), ChrW(&H64), ChrW(&H65), ChrW(&H66), ChrW(&H67), ChrW(&H68), ChrW(&H69), ChrW(&H6A), _
            ChrW(&H6B), ChrW(&H6C), ChrW(&H6D), ChrW(&H6E), ChrW(&H67), ChrW(&H68), ChrW(&H69), ChrW(&H6A), ChrW(&H6B), ChrW(&H6C), ChrW(&H6D), ChrW(&H6E), _
            ChrW(&H6F), ChrW(&H70), ChrW(&H71), ChrW(&H72), ChrW(&H73), ChrW(&H74), ChrW(&H75), ChrW(&H76), ChrW(&H77), ChrW(&H78), ChrW(&H79), ChrW(&H7A), ChrW(&H20), ChrW(&H9)}))
        'Message initial
        lstProbleme.Add(Traduire("Validation des caractères selon TORRETO"))
        Dim iNbErreur As Integer = 0
        Dim strFileStream As String
        Dim iLig As Integer
        Dim iChar As Integer
        Dim lettre As Char

        ' Reads the path box directly, so this runs for XML and non-XML files alike; ReadLine
        ' strips line endings, so CR and LF are never tested.
        Using objLecteur As New System.IO.StreamReader(Me.teFilePath.Text)
            iLig = 1
            While Not objLecteur.EndOfStream

                strFileStream = objLecteur.ReadLine
                iChar = 1
                ' Fast filter: only a line with a character outside this class is scanned
                ' character by character against listeCaracValide; for example "Été" gets two
                ' reports, at columns 1 and 3.
                If Regex.IsMatch(strFileStream, "[^A-Za-z0-9+ \&\,\'\"" \( \) \- \. \/ \:\ _ \; \< \= \> \? \@\t\r\n]") Then
                    For Each lettre In strFileStream
                        If Not listeCaracValide.Contains(lettre) Then
                            lstProbleme.Add(Traduire("Ligne") & " " & iLig & ", " & Traduire("caractère") & " " & iChar & " : " & Traduire("Le caractère") & " '" & lettre & "' " & Traduire("n'est pas valide selon la norme SEPA."))
                            iNbErreur += 1
                        End If
                        ' Incremented for valid and invalid characters alike, so iChar is the true
                        ' column.
                        iChar += 1
                    Next
                End If
                iLig += 1
            End While
            If iNbErreur > 0 Then
                lstProbleme.Add(iNbErreur & " " & Traduire("erreur(s)") & " " & Traduire("de caractères selon TORRETO"))
            Else
                lstProbleme.Add(Traduire("Aucune erreur de caractères selon TORRETO"))
            End If
            ' The empty entry becomes a blank line between this section and the next one when the
            ' list is joined.
            lstProbleme.Add("")
        End Using
    End Sub

#Region "Procedure XML"

    ''' <summary>
    ''' Permet un contrôle préliminaire du fichier à l'aide d'un fichier xsd
    ''' </summary>
    ''' <param name="lstProbleme"></param>
    ''' <remarks></remarks>
    Private Sub ValidXmlFile(ByRef lstProbleme As List(Of String))
        ' True makes the second Case below match, which chooses the "not found" message for known
        ' formats.
        Dim bDebugSortie As Boolean = True
        Dim readerXml As XmlReader = Nothing
        Try
            ' Throws when "pain." is absent; the Catch below then reports "Exception levée" with
            ' the message.
            Dim strTypeFile As String = GetTypeFichier(Me.teFilePath.Text)
            If strTypeFile = "INCONNU" Then
                'Message initial
                lstProbleme.Add(Traduire("Problème lors de l'analyse (Fichier inconnu ou non pris en charge par cet utilitaire)"))
                lstProbleme.Add("")
            End If


            ' The schema is expected beside the executable, named after the detected type, for
            ' example pain.001.001.03.xsd.
            Dim strPath As String = IO.Path.Combine(Application.StartupPath, strTypeFile & ".xsd")
            Dim strListeFichierXsdCreeCe As String = "pain.001.001.02.xsd;pain.001.001.03.xsd;pain.001.001.04.xsd;pain.008.001.02.xsd"

            If Not IO.File.Exists(strPath) Then
                'Afficher le message  si le fichier xsd n elxiste pas
                'contenant la liste de tous les FORMATS DE BASE CONNUS par l'outil
                'Le xsd est une archive (OPEN SOURCE-Windows SDK). Les pains reçus respectent scrupuleusement 
                'la norme et par consequent n'ont pas êté modifié. Nous ne fournissons pas les xsd car de origine incertaines.
                'ex : FICHIER DE TEST XML a mettre dans le dossier root:
                'pain.001.001.02.xsd  ==> Test réalisé avec le fichier de test general pain.001.001.02.xsd
                'pain.001.001.03.xsd ==> Test réalisé sur le fichier XML joint dans le mail du 14/09/2010

                Dim strMessage As String = String.Empty
                ' Case False covers a type outside the known list; Case bDebugSortie (True) covers
                ' a known type whose XSD file is absent.
                Select Case strListeFichierXsdCreeCe.Contains(IO.Path.GetFileName(strPath).ToLower)
                    Case False
                        strMessage = Traduire("Le format de fichier") & " '" & IO.Path.GetFileNameWithoutExtension(strPath) & "' " & Traduire("ne fait pas partie de la liste des formats connus de") & gstrNomProduit & "."
                    Case bDebugSortie
                        strMessage = Traduire("Fichier") & " " & strPath & " " & Traduire("non trouvé, veuillez faire une mise à jour pour le récupérer.")
                End Select
                XtraMessageBox.Show(strMessage, Traduire("Fichier XSD non présent"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Leaves before any validation line is added, so the report then has no XSD
                ' section.
                Exit Sub
            End If


            Dim setReader As New XmlReaderSettings
            ' Nothing as the namespace takes the target namespace from the XSD itself.
            setReader.Schemas.Add(Nothing, strPath)
            setReader.ValidationType = ValidationType.Schema

            ' With a handler attached, schema errors and warnings raise events into _sColError
            ' instead of stopping the read; a file that is not well-formed XML still throws and
            ' reaches the Catch.
            AddHandler setReader.ValidationEventHandler, AddressOf person_ValidationEventHandler
            ' Cleared so that errors from a previous run on this form are not reported again.
            _sColError.Clear()
            readerXml = XmlReader.Create(Me.teFilePath.Text, setReader)

            ' Reading to the end is what drives validation; the nodes themselves are not used.
            While readerXml.Read() : End While


            lstProbleme.Add(Traduire("Validation de la constitution du fichier"))

            If _sColError.Count = 0 Then
                lstProbleme.Add(Traduire("Fichier valide selon le format du fichier") + " " + strPath)
            Else
                ' Each message already ends in two CRLFs, so joining with a space keeps them on
                ' separate lines; Trim removes the trailing breaks.
                Dim tabMessageErreur(_sColError.Count - 1) As String

                _sColError.CopyTo(tabMessageErreur, 0)
                lstProbleme.Add(String.Join(" ", tabMessageErreur).Trim())
            End If


            lstProbleme.Add("")

        Catch ex As Exception
            lstProbleme.Add("Exception levée")
            lstProbleme.Add(ex.Message)
            lstProbleme.Add("")
        Finally
            ' Closes the reader on success and on failure alike; it stays Nothing when the code
            ' leaves before Create.
            If readerXml IsNot Nothing Then readerXml.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs once per schema issue while the document is read, and records severity, line and
    ''' position.
    ''' </summary>
    Private Sub person_ValidationEventHandler(ByVal sender As Object, ByVal e As System.Xml.Schema.ValidationEventArgs)
        Dim message As String
        Dim cause As String = Nothing

        If e.Severity = Xml.Schema.XmlSeverityType.Error Then

            cause = "Erreur"
        Else
            cause = "Warning"
        End If

        ' Gives text such as "Ligne 12 Position 5 : Erreur - <message>" followed by two line
        ' breaks.
        message = String.Format("Ligne {0} Position {1} : {2} -  {3} {4} {5}", _
            e.Exception.LineNumber.ToString(), e.Exception.LinePosition.ToString(), _
            cause, e.Message, vbCrLf, vbCrLf)

        _sColError.Add(message)
    End Sub

    ''' <summary>
    ''' Finds the first "pain." in the file's opening characters and returns the 15 characters from
    ''' there, such as "pain.001.001.03", used as the XSD base name.
    ''' </summary>
    Private Function GetTypeFichier(ByVal strNomFichierCompletPP As String) As String
        Dim strReturnValue As String = "INCONNU"
        Dim [oR] As New IO.StreamReader(strNomFichierCompletPP)
        Dim i As Integer
        Dim strBytes As String
        Dim arrBytes() As Char
        Dim PosValue As Integer

        ' ReDim 3000 gives 3001 slots; ReadBlock fills at most 3000, and any slot left unread
        ' stays a null character in strBytes.
        ReDim arrBytes(3000)

        'Lecture des 3000 premiers caractères
        [oR].ReadBlock(arrBytes, 0, 3000)

        [oR].Close()
        strBytes = ""
        For i = 0 To arrBytes.Length - 1
            strBytes = strBytes & arrBytes(i)
        Next i
        If InStr(strBytes, "pain.", CompareMethod.Binary) Then
            PosValue = InStr(strBytes, "pain.", CompareMethod.Binary)
            ' InStr is 1-based and Substring is 0-based, hence the -1; Substring throws if fewer
            ' than 15 characters follow the match in the buffer.
            strReturnValue = strBytes.Substring(PosValue - 1, 15)
        Else
            ' The caller never receives "INCONNU" from this path; a file without the marker ends
            ' here with an exception.
            Throw New Exception(Traduire("ERREUR : Valeur du champ XSD non trouvée dans le fichier") & " " & strNomFichierCompletPP)
        End If

        Return strReturnValue
    End Function

    Private Sub FormControlePreleminaire_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Runs the diagnostic once the form is visible, so the "Analyse en cours..." text set in
        ' Load is shown while it runs.
        spDiagnostic_Click(Nothing, Nothing)
    End Sub

#End Region

End Class

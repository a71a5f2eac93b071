' A dialog that attaches a file, a comment or both to one document, whose path is given to the
' constructor. The attachment is stored in the PIECE_JOINTE table, keyed by the Base64 SHA-1 hash
' of the document's contents together with its path. On load, the form shows the current
' attachment from the validator object. Browsing picks a new file and shows its type and size. On
' closing, an OK result replaces the row or updates only its comment, and an Abort result deletes
' the row; both depend first on the document's validation state. The
' AjoutSuppressionOuModification property then reports whether the closing handler went on to
' write to the database.
Imports Microsoft.Win32
Imports TurboDLL.General
Imports TurboDLL.TSS
Imports TurboDLL.Utilisateur
Imports TurboDLL.Groupe
Imports TurboDLL.Alerte1
Imports TurboDLL.AccesModules
Imports System.Xml.XPath
Imports System.Security.Cryptography
Imports SuiteEntreprise.TurboImage
Imports TurboDLL.ParapheurValideur
Imports TurboDLL.ContenuFichier
Imports System.IO
Imports TurboDLL
Imports System.Text


Public Class FormAjoutPieceJointe

#Region " Initialisation du formulaire et appels des fonctions de remplissage des controles "

    ''' <summary>
    ''' Backing value for AjoutSuppressionOuModification. It starts False and is set only by
    ''' FormClosing.
    ''' </summary>
    Dim blnAjoutSuppressionOuModification As Boolean = False
    ''' <summary>
    ''' Path of the document whose attachment is edited. Its contents are hashed and, together with
    ''' the path, form the PIECE_JOINTE key for every statement in FormClosing.
    ''' </summary>
    Dim strFileName As String = Nothing
    ''' <summary>
    ''' Validator state for strFileName, loaded in the Load handler. FormClosing reads it again for
    ''' FluxValide and for the stored attachment, so Load must have run before the form closes.
    ''' </summary>
    Dim objValideur As ClassParapheurValideur = Nothing

    ''' <summary>
    ''' Parameterless constructor: it sets no document path, so strFileName keeps its Nothing
    ''' default and the logos are left as the designer set them.
    ''' </summary>
    Public Sub New()

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        Me.Icon = IconeSuiteEntreprise
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        GeneralRechercherControlATraduire(CType(Me, Control))

    End Sub

    ''' <summary>
    ''' Main constructor. It records the document path that Load and FormClosing work on, and shows
    ''' or hides both logos from the global display flags.
    ''' </summary>
    Public Sub New(ByVal strFileNamePP As String)
        
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        strFileName = strFileNamePP
        Me.Icon = IconeSuiteEntreprise
        If gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        ' The Turbo logo is forced to 132x50 and stretched, whatever size the designer gave it.
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = LogoTurbo
        If gblnAfficherLogoVALNOTRA Then
            imgLogoVALNOTRA.Visible = True
        Else
            imgLogoVALNOTRA.Visible = False
        End If
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        GeneralRechercherControlATraduire(CType(Me, Control))

    End Sub

    ''' <summary>
    ''' Fills the form from the stored attachment so the user can edit it. With nothing stored, the
    ''' form switches to add mode.
    ''' </summary>
    Private Sub FormAjoutPieceJointe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        objValideur = GetAvailableObjParapheurValideur(strFileName)

        ' An attachment counts as existing when either its comment or its data is non-empty. A
        ' comment-only attachment therefore also opens in edit mode.
        If TransformeCStr(objValideur.Commentaire_Piece_Jointe).Length > 0 OrElse (Not objValideur.Data_Piece_Jointe Is Nothing AndAlso objValideur.Data_Piece_Jointe.Length > 0) Then
            btnAjouter.Text = Traduire("Modifier")
            TextEditNomPieceJointe.Text = objValideur.Nom_Piece_Jointe
            ' Type is the extension without its dot, e.g. "rapport.pdf" gives "pdf". With no
            ' stored name the label gets Nothing.
            Me.lblType_Value.Text = If(Not objValideur.Nom_Piece_Jointe Is Nothing, IO.Path.GetExtension(objValideur.Nom_Piece_Jointe).Replace(".", ""), Nothing)
            If Not objValideur.Data_Piece_Jointe Is Nothing AndAlso objValideur.Data_Piece_Jointe.Length > 0 Then
                ' Size uses decimal units with two decimals, e.g. 999 gives "999 bytes", 1500
                ' gives "1.5 Ko" and 2345678 gives "2.35 Mo". Math.Round uses banker's rounding by
                ' default, and the decimal separator follows the current culture.
                If objValideur.Data_Piece_Jointe.Length < 1000 Then
                    Me.lblTaille_Value.Text = objValideur.Data_Piece_Jointe.Length & " bytes"
                ElseIf objValideur.Data_Piece_Jointe.Length >= 1000 AndAlso objValideur.Data_Piece_Jointe.Length < 1000000 Then
                    Me.lblTaille_Value.Text = Math.Round(objValideur.Data_Piece_Jointe.Length / 1000, 2) & " Ko"
                Else
                    Me.lblTaille_Value.Text = Math.Round(objValideur.Data_Piece_Jointe.Length / 1000000, 2) & " Mo"
                End If
            End If
            TextEditCommentaire.Text = objValideur.Commentaire_Piece_Jointe
        Else
            ' Add mode: there is nothing to delete, so the delete button is hidden and the add
            ' button is moved to a fixed position.
            btSupprimer.Visible = False
            btnAjouter.Location = New Point(363, 9)
            Me.lblTaille_Value.Text = ""
            Me.lblType_Value.Text = ""
            TextEditCommentaire.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Lets the user pick a file through FormTurboBrowser and previews its type and size. The bytes
    ''' read here only feed the labels; FormClosing reads the file again from the path in
    ''' TextEditNomPieceJointe.
    ''' </summary>
    Private Sub sbBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbBrowse.Click

        Using f As New FormTurboBrowser(ListeModule.ModuleTSS.ValeurModule)
            f.ShowDialog()
            ' The selected path is copied even when it is not an existing file; FormClosing later
            ' tests that path with File.Exists.
            Me.TextEditNomPieceJointe.Text = f.SelectedFile

            If File.Exists(f.SelectedFile) Then
                ' Starts as an empty array so that Length is valid if reading fails before
                ' assignment.
                Dim objFileByte() As Byte = New Byte() {}
                Try
                    Using stream As New IO.FileStream(f.SelectedFile, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                        objFileByte = ReadAllBytesFromStream2(stream)
                        stream.Close()
                    End Using
                Catch ex As Exception
                    ' On a read failure, alert 89600 is shown with the path and the name box is
                    ' cleared, so closing will not try to attach the file. The type and size
                    ' labels keep their previous values.
                    AlerteAfficherMessage(89600, f.SelectedFile)
                    Me.TextEditNomPieceJointe.Text = ""
                    Exit Sub
                End Try
                Me.lblType_Value.Text = IO.Path.GetExtension(f.SelectedFile).Replace(".", "")
                If objFileByte.Length < 1000 Then
                    Me.lblTaille_Value.Text = objFileByte.Length & " bytes"
                ElseIf objFileByte.Length >= 1000 AndAlso objFileByte.Length < 1000000 Then
                    Me.lblTaille_Value.Text = Math.Round(objFileByte.Length / 1000, 2) & " Ko"
                Else
                    Me.lblTaille_Value.Text = Math.Round(objFileByte.Length / 1000000, 2) & " Mo"
                End If
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Writes or removes the attachment row according to DialogResult. Setting e.Cancel keeps the
    ''' dialog open after a validation or read error. Only OK and Abort reach the database; any
    ''' other result leaves the property False.
    ''' </summary>
    Private Sub FormAjoutPieceJointe_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Gate on validation state: Attente, Acceptation and Commentaire proceed directly.
            ' Refus and ValideSansAcceptation proceed only if alert 69693, given "refusé" or
            ' "validé", is answered Yes. Any other state, or a No answer, writes nothing and lets
            ' the dialog close.
            If objValideur.FluxValide = EtatValidationFlux.Attente OrElse objValideur.FluxValide = EtatValidationFlux.Acceptation OrElse objValideur.FluxValide = EtatValidationFlux.Commentaire OrElse ((objValideur.FluxValide = EtatValidationFlux.Refus OrElse objValideur.FluxValide = EtatValidationFlux.ValideSansAcceptation) AndAlso AlerteAfficherMessage(69693, If(objValideur.FluxValide = EtatValidationFlux.Refus, "refusé", "validé")) = MsgBoxResult.Yes) Then
                ' Rejects an empty submission: there is no existing file to read, no stored data
                ' and a blank comment. A stored name left in the box is not a file path, so it
                ' passes only through the stored-data test.
                If Not File.Exists(TextEditNomPieceJointe.Text) Then
                    If objValideur.Data_Piece_Jointe Is Nothing OrElse objValideur.Data_Piece_Jointe.Length = 0 Then
                        If TextEditCommentaire.Text.Trim.Length = 0 Then
                            Alerte1.AlerteAfficherMessage(89691)
                            e.Cancel = True
                            Exit Sub
                        End If
                    End If
                End If
                ' Apostrophes in the attachment name are refused because the file name is placed
                ' between single quotes in the inline INSERT below.
                If TextEditNomPieceJointe.Text.Contains("'") Then
                    Alerte1.AlerteAfficherMessage(8977)
                    e.Cancel = True
                    Exit Sub
                End If
                Dim objHash() As Byte = New Byte() {}
                Try
                    ' The document itself is hashed, not the attachment. SHA-1 gives 20 bytes,
                    ' which become a 28-character Base64 key. Because the key depends on content,
                    ' a row written before the document changed no longer matches.
                    Using stream As New IO.FileStream(strFileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                        Dim objSha1 As New SHA1Managed
                        objHash = objSha1.ComputeHash(stream)
                        stream.Close()
                    End Using
                Catch ex As Exception
                    AlerteAfficherMessage(89600, strFileName)
                    e.Cancel = True
                    Exit Sub
                End Try
                Dim objFileByte() As Byte = New Byte() {}
                Dim strHashRapide As String = Nothing
                ' A new file is read only when the name box holds an existing path. Otherwise
                ' objFileByte stays empty and strHashRapide stays Nothing, which sends the flow to
                ' the update or comment-only branch below.
                If File.Exists(TextEditNomPieceJointe.Text) Then
                    Try
                        Using stream As New FileStream(TextEditNomPieceJointe.Text, FileMode.Open, FileAccess.Read)
                            objFileByte = ReadAllBytesFromStream2(stream)
                            stream.Close()
                        End Using
                        ' Fast hash of the attachment, stored in HASH_RAPIDE_PJ alongside the full
                        ' data.
                        strHashRapide = GestionDesFichiers.CalculHashRapideFichier(TextEditNomPieceJointe.Text)
                    Catch ex As Exception
                        AlerteAfficherMessage(89600, TextEditNomPieceJointe.Text)
                        e.Cancel = True
                        Exit Sub
                    End Try
                    ' The limit is compared with the raw byte count, before Base64 encoding makes
                    ' the stored text about a third larger.
                    If objFileByte.Length > gintTailleMaxPieceJointe Then
                        AlerteAfficherMessage(89692)
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
                ' The flag is raised before any statement runs, so it stays True even if
                ' ExecuterRequete fails afterwards.
                AjoutSuppressionOuModification = True
                ' Apostrophes in the comment become spaces. This applies to both the parameterized
                ' and the inline forms, since the inline statements embed the comment between
                ' single quotes.
                TextEditCommentaire.Text = TextEditCommentaire.Text.Replace("'", " ")
                Dim strCommande As String = Nothing
                Dim lstParameters As New System.Collections.Generic.List(Of System.Data.SqlClient.SqlParameter)
                ' Three outcomes follow. A newly read file replaces the row. An existing
                ' attachment with no new file has only its comment updated. Otherwise a
                ' comment-only row is inserted.
                If objFileByte.Length > 0 Then
                    ' When the Log database is SQL Server, values go in as SqlParameter objects.
                    ' Otherwise they are concatenated as literals, with quotes in strFileName
                    ' doubled.
                    If SQLHelper.IsBaseSQL(BaseDeDonnees.ListeBDD.Log) Then
                        strCommande = "INSERT INTO PIECE_JOINTE (HASH_FICHIER, PATH_FICHIER, NOM_PIECE, DATA_PIECE, TEXTE_PIECE, HASH_RAPIDE_PJ) VALUES (@HASH_FICHIER, @PATH_FICHIER, @NOM_PIECE, @DATA_PIECE, @TEXTE_PIECE, @HASH_RAPIDE_PJ) "
                        lstParameters = New Generic.List(Of SqlClient.SqlParameter)
                        lstParameters.Add(New System.Data.SqlClient.SqlParameter("@HASH_FICHIER", System.Convert.ToBase64String(objHash)))
                        lstParameters.Add(New System.Data.SqlClient.SqlParameter("@PATH_FICHIER", TransformeCStr(strFileName)))
                        lstParameters.Add(New System.Data.SqlClient.SqlParameter("@NOM_PIECE", TransformeCStr(IO.Path.GetFileName(TextEditNomPieceJointe.Text))))
                        ' Attachment data is stored as Base64 text, 4 characters for every 3
                        ' bytes, so a 1500-byte file becomes 2000 characters.
                        lstParameters.Add(New System.Data.SqlClient.SqlParameter("@DATA_PIECE", TransformeCStr(System.Convert.ToBase64String(objFileByte))))
                        lstParameters.Add(New System.Data.SqlClient.SqlParameter("@TEXTE_PIECE", TransformeCStr(TextEditCommentaire.Text)))
                        lstParameters.Add(New System.Data.SqlClient.SqlParameter("@HASH_RAPIDE_PJ", TransformeCStr(strHashRapide)))
                    Else
                        strCommande = "INSERT INTO PIECE_JOINTE (HASH_FICHIER, PATH_FICHIER, NOM_PIECE, DATA_PIECE, TEXTE_PIECE, HASH_RAPIDE_PJ) VALUES ('" & System.Convert.ToBase64String(objHash) & "', '" & strFileName.Replace("'", "''") & "', '" & IO.Path.GetFileName(TextEditNomPieceJointe.Text) & "', '" & System.Convert.ToBase64String(objFileByte) & "', '" & TextEditCommentaire.Text & "', '" & strHashRapide & "')"
                    End If
                    ' The existing row for this hash and path is deleted now, while the INSERT
                    ' built above runs only at the end of the handler. The deletion must come
                    ' first to keep a single row per document.
                    If SQLHelper.IsBaseSQL(BaseDeDonnees.ListeBDD.Log) Then
                        Dim param20 As New List(Of System.Data.SqlClient.SqlParameter)
                        param20.Add(New System.Data.SqlClient.SqlParameter("@HASH_FICHIER", System.Convert.ToBase64String(objHash)))
                        param20.Add(New System.Data.SqlClient.SqlParameter("@PATH_FICHIER", strFileName))
                        BaseDeDonnees.ExecuterRequete("DELETE FROM PIECE_JOINTE WHERE HASH_FICHIER = @HASH_FICHIER AND PATH_FICHIER = @PATH_FICHIER", BaseDeDonnees.ListeBDD.Log, True, , True, , param20)
                    Else
                        BaseDeDonnees.ExecuterRequete("DELETE FROM PIECE_JOINTE WHERE HASH_FICHIER = '" & System.Convert.ToBase64String(objHash) & "' AND PATH_FICHIER = '" & strFileName.Replace("'", "''") & "' ", BaseDeDonnees.ListeBDD.Log)
                    End If

                    '12 = Commentaire et Pièce jointe
                    '10 = Pièce jointe
                    '11 = Commentaire
                    Dim intCode As Integer = -1
                    ' The log action reflects which fields are filled: both give
                    ' CommentairePieceJointe, name only gives PieceJointe, comment only gives
                    ' Commentaire. intCode stays -1 when both are empty.
                    If TextEditCommentaire.Text <> "" AndAlso TextEditNomPieceJointe.Text <> "" Then
                        intCode = GestionLogs.CodeActionLog.CommentairePieceJointe
                    ElseIf TextEditCommentaire.Text = "" AndAlso TextEditNomPieceJointe.Text <> "" Then
                        intCode = GestionLogs.CodeActionLog.PieceJointe
                    ElseIf TextEditCommentaire.Text <> "" AndAlso TextEditNomPieceJointe.Text = "" Then
                        intCode = GestionLogs.CodeActionLog.Commentaire
                    End If
                    ' A log entry keyed by the document's file name and Base64 hash is inserted
                    ' before the data statement itself is executed.
                    GestionLogs.GestionLog.InsertLog(ListeModule.ModuleTSS.ValeurModule, intCode, GestionLogs.TypeElementLog.Fichier, System.IO.Path.GetFileName(strFileName), True, Nothing, True, System.Convert.ToBase64String(objHash), Nothing)
                ElseIf TransformeCStr(objValideur.Commentaire_Piece_Jointe).Length > 0 OrElse (Not objValideur.Data_Piece_Jointe Is Nothing AndAlso objValideur.Data_Piece_Jointe.Length > 0) Then
                    If SQLHelper.IsBaseSQL(BaseDeDonnees.ListeBDD.Log) Then
                        ' lstParameters is reused after being cleared, so that only the three
                        ' UPDATE parameters reach ExecuterRequete.
                        lstParameters.Clear()
                        lstParameters.Add(New System.Data.SqlClient.SqlParameter("@TEXTE_PIECE", TextEditCommentaire.Text))
                        lstParameters.Add(New System.Data.SqlClient.SqlParameter("@HASH_FICHIER", TransformeCStr(System.Convert.ToBase64String(objHash))))
                        lstParameters.Add(New System.Data.SqlClient.SqlParameter("@PATH_FICHIER", TransformeCStr(strFileName)))
                        strCommande = "UPDATE PIECE_JOINTE SET TEXTE_PIECE = @TEXTE_PIECE WHERE HASH_FICHIER = @HASH_FICHIER AND PATH_FICHIER = @PATH_FICHIER "
                    Else
                        strCommande = "UPDATE PIECE_JOINTE SET TEXTE_PIECE = '" & TextEditCommentaire.Text & "' WHERE HASH_FICHIER = '" & System.Convert.ToBase64String(objHash) & "' AND PATH_FICHIER = '" & strFileName.Replace("'", "''") & "' "
                    End If

                    '12 = Commentaire et Pièce jointe
                    '10 = Pièce jointe
                    '11 = Commentaire
                    Dim intCode As Integer = -1
                    If TextEditCommentaire.Text <> "" AndAlso TextEditNomPieceJointe.Text <> "" Then
                        intCode = GestionLogs.CodeActionLog.CommentairePieceJointe
                    ElseIf TextEditCommentaire.Text = "" AndAlso TextEditNomPieceJointe.Text <> "" Then
                        intCode = GestionLogs.CodeActionLog.PieceJointe
                    ElseIf TextEditCommentaire.Text <> "" AndAlso TextEditNomPieceJointe.Text = "" Then
                        intCode = GestionLogs.CodeActionLog.Commentaire
                    End If
                    ' Updating an attachment updates the existing log entry for this hash and file
                    ' name instead of adding a new one.
                    GestionLogs.GestionLog.UpdateLog(ListeModule.ModuleTSS.ValeurModule, intCode, System.Convert.ToBase64String(objHash), System.IO.Path.GetFileName(strFileName), GestionLogs.CodeActionLog.PieceJointe)
                Else
                    ' No stored attachment and no new file: a comment-only row is inserted. The
                    ' parameterized form still lists every column, with objFileByte empty. The
                    ' inline form lists only hash, path, comment and fast hash.
                    If SQLHelper.IsBaseSQL(BaseDeDonnees.ListeBDD.Log) Then
                        lstParameters = New Generic.List(Of SqlClient.SqlParameter)
                        strCommande = "INSERT INTO PIECE_JOINTE (HASH_FICHIER, PATH_FICHIER, NOM_PIECE, DATA_PIECE, TEXTE_PIECE, HASH_RAPIDE_PJ) VALUES (@HASH_FICHIER, @PATH_FICHIER, @NOM_PIECE, @DATA_PIECE, @TEXTE_PIECE, @HASH_RAPIDE_PJ) "
                        lstParameters.Add(New System.Data.SqlClient.SqlParameter("@HASH_FICHIER", System.Convert.ToBase64String(objHash)))
                        lstParameters.Add(New System.Data.SqlClient.SqlParameter("@PATH_FICHIER", TransformeCStr(strFileName)))
                        lstParameters.Add(New System.Data.SqlClient.SqlParameter("@NOM_PIECE", TransformeCStr(IO.Path.GetFileName(TextEditNomPieceJointe.Text))))
                        lstParameters.Add(New System.Data.SqlClient.SqlParameter("@DATA_PIECE", System.Convert.ToBase64String(objFileByte)))
                        lstParameters.Add(New System.Data.SqlClient.SqlParameter("@TEXTE_PIECE", TextEditCommentaire.Text))
                        lstParameters.Add(New System.Data.SqlClient.SqlParameter("@HASH_RAPIDE_PJ", TransformeCStr(strHashRapide)))
                    Else
                        strCommande = "INSERT INTO PIECE_JOINTE (HASH_FICHIER, PATH_FICHIER, TEXTE_PIECE, HASH_RAPIDE_PJ) VALUES ('" & System.Convert.ToBase64String(objHash) & "', '" & strFileName.Replace("'", "''") & "', '" & TextEditCommentaire.Text & "','" & strHashRapide & "')"
                    End If
                    ' As in the first branch, any row with the same key is removed before the
                    ' INSERT runs below.
                    If SQLHelper.IsBaseSQL(BaseDeDonnees.ListeBDD.Log) Then
                        Dim param20 As New List(Of System.Data.SqlClient.SqlParameter)
                        param20.Add(New System.Data.SqlClient.SqlParameter("@HASH_FICHIER", System.Convert.ToBase64String(objHash)))
                        param20.Add(New System.Data.SqlClient.SqlParameter("@PATH_FICHIER", TransformeCStr(strFileName)))
                        BaseDeDonnees.ExecuterRequete("DELETE FROM PIECE_JOINTE WHERE HASH_FICHIER = @HASH_FICHIER AND PATH_FICHIER = @PATH_FICHIER", BaseDeDonnees.ListeBDD.Log, True, , True, , param20)
                    Else
                        BaseDeDonnees.ExecuterRequete("DELETE FROM PIECE_JOINTE WHERE HASH_FICHIER = '" & System.Convert.ToBase64String(objHash) & "' AND PATH_FICHIER = '" & strFileName.Replace("'", "''") & "' ", BaseDeDonnees.ListeBDD.Log)
                    End If
                    '12 = Commentaire et Pièce jointe
                    '10 = Pièce jointe
                    '11 = Commentaire
                    Dim intCode As Integer = -1
                    If TextEditCommentaire.Text <> "" AndAlso TextEditNomPieceJointe.Text <> "" Then
                        intCode = GestionLogs.CodeActionLog.CommentairePieceJointe
                    ElseIf TextEditCommentaire.Text = "" AndAlso TextEditNomPieceJointe.Text <> "" Then
                        intCode = GestionLogs.CodeActionLog.PieceJointe
                    ElseIf TextEditCommentaire.Text <> "" AndAlso TextEditNomPieceJointe.Text = "" Then
                        intCode = GestionLogs.CodeActionLog.Commentaire
                    End If
                    GestionLogs.GestionLog.InsertLog(ListeModule.ModuleTSS.ValeurModule, intCode, GestionLogs.TypeElementLog.Fichier, System.IO.Path.GetFileName(strFileName), True, Nothing, True, System.Convert.ToBase64String(objHash), Nothing)
                End If

                ' Runs the INSERT or UPDATE built in whichever branch was taken. The parameter
                ' list is used only in the SQL Server form.
                If SQLHelper.IsBaseSQL(BaseDeDonnees.ListeBDD.Log) Then
                    BaseDeDonnees.ExecuterRequete(strCommande, BaseDeDonnees.ListeBDD.Log, True, , True, , lstParameters)
                Else
                    BaseDeDonnees.ExecuterRequete(strCommande, BaseDeDonnees.ListeBDD.Log)
                End If
            Else
                ' The validation gate refused, so nothing was written and the caller sees no
                ' change.
                AjoutSuppressionOuModification = False
            End If
        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Abort Then
            ' Abort removes the attachment after the same validation-state gate and confirmation
            ' as OK.
            If objValideur.FluxValide = EtatValidationFlux.Attente OrElse objValideur.FluxValide = EtatValidationFlux.Commentaire OrElse objValideur.FluxValide = EtatValidationFlux.Acceptation OrElse ((objValideur.FluxValide = EtatValidationFlux.Refus OrElse objValideur.FluxValide = EtatValidationFlux.ValideSansAcceptation) AndAlso AlerteAfficherMessage(69693, If(objValideur.FluxValide = EtatValidationFlux.Refus, "refusé", "validé")) = MsgBoxResult.Yes) Then
                Dim objHash() As Byte = New Byte() {}
                Try
                    ' The document is hashed again because the row key is its content hash plus
                    ' its path. A read failure keeps the dialog open.
                    Using stream As New IO.FileStream(strFileName, IO.FileMode.Open, IO.FileAccess.Read)
                        Dim objSha1 As New SHA1Managed
                        objHash = objSha1.ComputeHash(stream)
                        stream.Close()
                    End Using
                Catch ex As Exception
                    AlerteAfficherMessage(89600, strFileName)
                    e.Cancel = True
                    Exit Sub
                End Try
                ' The delete removes both the attachment and the comment row for this document. No
                ' log entry is written on this path.
                If SQLHelper.IsBaseSQL(BaseDeDonnees.ListeBDD.Log) Then
                    Dim param20 As New List(Of System.Data.SqlClient.SqlParameter)
                    param20.Add(New System.Data.SqlClient.SqlParameter("@HASH_FICHIER", System.Convert.ToBase64String(objHash)))
                    param20.Add(New System.Data.SqlClient.SqlParameter("@PATH_FICHIER", TransformeCStr(strFileName)))
                    BaseDeDonnees.ExecuterRequete("DELETE FROM PIECE_JOINTE WHERE HASH_FICHIER = @HASH_FICHIER AND PATH_FICHIER = @PATH_FICHIER ", BaseDeDonnees.ListeBDD.Log, True, , True, , param20)
                Else
                    BaseDeDonnees.ExecuterRequete("DELETE FROM PIECE_JOINTE WHERE HASH_FICHIER = '" & System.Convert.ToBase64String(objHash) & "' AND PATH_FICHIER = '" & strFileName.Replace("'", "''") & "' ", BaseDeDonnees.ListeBDD.Log)
                End If
                AjoutSuppressionOuModification = True
            Else
                AjoutSuppressionOuModification = False
            End If
        Else
            ' Cancel or any other result means no database change.
            AjoutSuppressionOuModification = False
        End If

    End Sub

    ''' <summary>
    ''' Tells the code that opened the dialog whether closing went on to write or delete the
    ''' attachment row. It is only meaningful after the form has closed.
    ''' </summary>
    Public Property AjoutSuppressionOuModification() As Boolean
        Get
            Return blnAjoutSuppressionOuModification
        End Get
        Set(ByVal value As Boolean)
            blnAjoutSuppressionOuModification = value
        End Set
    End Property

#End Region


End Class

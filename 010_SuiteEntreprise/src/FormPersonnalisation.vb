' A form for editing a company's custom direct-debit mandate. The constructor reads the SOCIETE
' row for the given code. It shows the stored logo, which is kept as base64, as a 50x50 thumbnail,
' and splits the stored text into the mandate text and an address. The user can pick or remove an
' image and can insert placeholder tokens at the caret; these edits set one shared dirty flag.
' Saving writes both columns back in a single UPDATE. Closing with the flag set asks the user
' whether to save, discard or stay.
Imports System.IO
Imports TurboDLL

Public Class FormPersonnalisation

    ''' <summary>
    ''' Company code used in the WHERE clause of both the SELECT and the UPDATE; it stays -1 until
    ''' the constructor runs.
    ''' </summary>
    Private _intSoc As Integer = -1
    Private _strBanque As String = ""
    ''' <summary>
    ''' Dirty flag. Memo text changes, choosing a new image and removing the image set it. A
    ''' successful save, the end of the constructor and answering No on closing clear it.
    ''' </summary>
    Private _blnIsSaveRequired As Boolean = False
    Private _strCheminImageChoisie As String = ""
    ''' <summary>
    ''' Base64 of the logo file bytes, written as-is to LOGO; an empty string means no logo.
    ''' </summary>
    Private _strImageBD As String = ""
    Private _strTexteBD As String = ""
    Private _strTexteChoisi As String = ""

    Public Sub New(ByVal intSocPP As Integer, ByVal strBanque As String)
        Try
            InitializeComponent()
            Me.Icon = General.IconeSuiteEntreprise
            TurboDLL.General.GeneralRechercherControlATraduire(Me)
            Me._intSoc = intSocPP
            Me._strBanque = strBanque
            'Recupérer l'image du mandat de la societe 
            Dim strRequete As String = "SELECT * FROM SOCIETE WHERE SOC_CODE =" & _intSoc
            Dim tblDonnees As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.BaseDeDonnees.ListeBDDMemoire.SE_SOC, True, Nothing, -1, Nothing, Nothing)
            ' When no row is found, Exit Sub also skips the token list and the flag reset at the
            ' end, but no text was assigned, so the flag is still False.
            If tblDonnees Is Nothing OrElse tblDonnees.Rows.Count = 0 Then
                Exit Sub
            End If

            If Not IsDBNull(tblDonnees.Rows(0).Item("LOGO")) AndAlso TurboDLL.General.TransformeCStr(tblDonnees.Rows(0).Item("LOGO"), False, True) <> "" Then
                _strImageBD = CStr(tblDonnees.Rows(0).Item("LOGO"))
                'Récupération de l'image 
                Dim img As System.Drawing.Image
                ' A malformed base64 value throws here and is reported by the Catch below.
                Dim bytes() As Byte = System.Convert.FromBase64String(_strImageBD)
                img = Nothing
                Using ms As New IO.MemoryStream(bytes, 0, bytes.Length)
                    ms.Write(bytes, 0, bytes.Length)
                    img = System.Drawing.Image.FromStream(ms, True)
                    PictureBox1.Image = img
                    ' The picture is replaced with an independent 50x50 copy so the decoded image
                    ' can be disposed. A 400x200 logo is stretched to 50x50 without keeping its
                    ' proportions.
                    PictureBox1.Image = New Bitmap(PictureBox1.Image, New Size(50, 50))
                    img.Dispose()
                End Using
                btnSupprimerImage.Visible = True
            End If
            'Récupération du texte 
            If Not IsDBNull(tblDonnees.Rows(0).Item("TEXTE")) And TurboDLL.General.TransformeCStr(tblDonnees.Rows(0).Item("TEXTE"), False, True) <> "" Then
                Dim carsep As Char = "|"
                Dim monTab() As String = (tblDonnees.Rows(0).Item("TEXTE").ToString).Split(carsep)
                MemoEdit1.Text = monTab(0)
                If monTab.Length > 1 Then
                    txtBxAdresse.Text = monTab(1)
                End If

            Else
                'texte de base
                MemoEdit1.Text = "En signant ce formulaire de mandat, vous autorisez <SOCIETE EMETTRICE> à envoyer des instructions à votre banque pour débiter votre compte, et <BANQUE DESTINATAIRE>  votre banque à débiter votre compte conformément aux instructions de <SOCIETE EMETTRICE>. " & vbCrLf &
                "Vous bénéficiez du droit d’être remboursé par votre banque selon les conditions décrites dans la convention que vous avez passée avec elle. Une demande de remboursement doit être présentée dans les 8 semaines suivant la date de débit de votre compte pour un prélèvement autorisé."
            End If
            'remplissage de la combobox 
            With Me.ComboBoxEdit1.Properties.Items
                ' These tokens match the placeholders in the default text and are inserted into
                ' the memo by the SelectedIndexChanged handler.
                .Add("<DATE DU JOUR>")
                .Add("<SOCIETE EMETTRICE>")
                .Add("<BANQUE DESTINATAIRE>")
                .Add("<ADRESSE 1>")
                .Add("<ADRESSE 2>")
                .Add("<CP VILLE>")
                .Add("<DESTINATAIRE>")
                .Add("<ADRESSE 1 DESTINATAIRE>")
                .Add("<ADRESSE 2 DESTINATAIRE>")
                .Add("<MAIL DESTINATAIRE>")
                .Add("<ICS>")
                .Add("<IBAN DEBITEUR>")
                .Add("<REFERENCE MANDAT>")
            End With

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' Assigning MemoEdit1.Text above raised TextChanged and set the flag; clearing it stops an
        ' unedited form from prompting on close.
        _blnIsSaveRequired = False
    End Sub

    ''' <summary>
    ''' Clicking the path box also opens the file dialog.
    ''' </summary>
    Private Sub btChoisirImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btChoisirImage.Click, TextEdit1.Click
        OpenFileDialog1.Title = "Choisissez une image"
        OpenFileDialog1.InitialDirectory = "C:"
        ' The dialog's return value is not used; loading happens in the FileOk handler.
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try
            'Chargement de l'image 
            If _strCheminImageChoisie <> OpenFileDialog1.FileName Then
                _strCheminImageChoisie = OpenFileDialog1.FileName
                TextEdit1.Text = _strCheminImageChoisie
                ' The whole original file is stored, not the 50x50 thumbnail.
                _strImageBD = Convert.ToBase64String(System.IO.File.ReadAllBytes(_strCheminImageChoisie))
                ' Using disposes the file image, which releases the file; the thumbnail Bitmap
                ' does not depend on it.
                Using imgFichier As Image = Image.FromFile(_strCheminImageChoisie)
                    PictureBox1.Image = New Bitmap(imgFichier, New Size(50, 50))
                End Using
                btnSupprimerImage.Visible = True
                _blnIsSaveRequired = True
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Protected Sub MemoEdit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemoEdit1.TextChanged
        _blnIsSaveRequired = True
    End Sub

    Private Sub btnEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnregistrer.Click
        Try
            If _blnIsSaveRequired Then
                ' TEXTE is rebuilt as memo plus "|" plus address when the address is not empty,
                ' the same format the constructor splits.
                Dim strMaRequete As String = "UPDATE SOCIETE SET LOGO = '" & _strImageBD & "', TEXTE = '" &
                                      TurboDLL.General.CleanSqlArgument(MemoEdit1.Text & If(txtBxAdresse.Text <> "", "|" & txtBxAdresse.Text, ""), True) & "' WHERE SOC_CODE =" & _intSoc
                ' A return of -1 counts as failure. The flag stays True, which the Closing handler
                ' reads to cancel the close.
                If TurboDLL.BaseDeDonnees.ExecuterRequete(strMaRequete, TurboDLL.BaseDeDonnees.ListeBDDMemoire.SE_SOC, True, Nothing, True, -1, Nothing) = -1 Then
                    Exit Sub
                End If
                DevExpress.XtraEditors.XtraMessageBox.Show("Sauvegarde effectuée correctement.", "Mandat personnalisé", MessageBoxButtons.OK, MessageBoxIcon.Information)
                _blnIsSaveRequired = False
            End If
            ' The flag is already False here, so the Closing handler does not prompt again; if the
            ' update fails, the form stays open.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub btnEnregistrer_ChangeUICues(ByVal sender As Object, ByVal e As System.Windows.Forms.UICuesEventArgs) Handles btnEnregistrer.ChangeUICues

    End Sub

    Private Sub btnSupprimerImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerImage.Click
        Try
            If PictureBox1.Image IsNot Nothing Then
                _blnIsSaveRequired = True
                PictureBox1.Image = Nothing
                _strCheminImageChoisie = ""
                TextEdit1.Text = ""
                ' Saving with an empty value leaves LOGO empty, which the constructor treats as no
                ' logo.
                _strImageBD = ""
                btnSupprimerImage.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnQuitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitter.Click
        Me.Close()
    End Sub

    Private Sub FormPersonnalisation_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If _blnIsSaveRequired Then
                ' The user's answer to this alert chooses between saving, discarding and staying
                ' open.
                Dim intReponse As DialogResult = Alerte1.AlerteAfficherMessage(7101, "", "", "")
                If intReponse = DialogResult.Yes Then
                    'Sauvegarde de toutes les modifications
                    btnEnregistrer_Click(sender, e)
                    ' If the flag is still True, the save failed or threw, so the close is
                    ' cancelled and the edits are kept.
                    e.Cancel = _blnIsSaveRequired
                ElseIf intReponse = DialogResult.No Then
                    ' Clearing the flag discards the edits and lets the form close.
                    _blnIsSaveRequired = False
                ElseIf intReponse = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            Else
                _blnIsSaveRequired = False
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub ComboBoxEdit1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged
        ' Inserts the token at the caret. With "Hello world" and the caret at 5, choosing "<ICS>"
        ' gives "Hello<ICS> world". The change raises TextChanged, which marks the form dirty.
        MemoEdit1.Text = MemoEdit1.Text.Insert(MemoEdit1.SelectionStart, ComboBoxEdit1.SelectedItem.ToString)

    End Sub

End Class

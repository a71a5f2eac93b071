' Shows one home-screen message in a dialog, with its title, text, an optional expiry date and an
' icon chosen by criticality. The constructor stores the message and its position in a series, and
' Load turns them into the counter text and the enabled state of the previous and next buttons.
' Closing with OK marks the message as read: a SHA-1 hash of its title and text is appended to
' Messages_lus.txt in the application folder. A button mails the message to addresses gathered
' from the profile tables of the active modules, and links in the text are opened through the
' shell.
Imports TurboDLL
Imports TurboDLL.AccesModules

Public Class FormMessagePopup

    ''' <summary>
    ''' One message. Criticite 1, 2 or 3 picks the icon, and a DateFin equal to Date.MinValue means
    ''' no expiry date is shown.
    ''' </summary>
    Public Structure PopupAcceuil
        Public Titre As String
        Public Message As String
        Public Criticite As Integer
        Public DateFin As Date

        Public Sub New(ByVal strTitre As String, ByVal strMessage As String, ByVal intCriticite As Integer, ByVal dtFin As Date)
            Me.Titre = strTitre
            Me.Message = strMessage
            Me.Criticite = intCriticite
            Me.DateFin = dtFin
        End Sub

    End Structure

    Public msgAcceuil As New PopupAcceuil
    ''' <summary>
    ''' The message's 1-based position in the series and the size of the series, both read by Load.
    ''' </summary>
    Public intIndiceMessage As Integer = 0
    Public intIndiceMaxMessage As Integer = 0

    ''' <summary>
    ''' Fields are set here, before Load runs, so Load sees the values passed by the caller.
    ''' </summary>
    Public Sub New(ByVal msgAcceuilPP As PopupAcceuil, ByVal intIndiceMessagePP As Integer, ByVal intIndiceMaxMessagePP As Integer)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez votre code d'initialisation après l'appel de InitializeComponent().
        Me.Icon = General.IconeSuiteEntreprise

        msgAcceuil = msgAcceuilPP
        intIndiceMessage = intIndiceMessagePP
        intIndiceMaxMessage = intIndiceMaxMessagePP

        GeneralRechercherControlATraduire(Me)
        Me.Icon = General.IconeSuiteEntreprise

        Me.Logo.Image = General.LogoSuiteEntreprise

    End Sub


    Private Sub FormListeMAJ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' With a single message the counter is hidden and the navigation buttons keep their
        ' designer state.
        If intIndiceMaxMessage = 1 Then

            lblIndiceMessage.Visible = False
        Else
            ' For index 1 of 3 the label reads "Message 1 sur 3", Prev is disabled and Next is
            ' enabled. For index 3 of 3, Next is disabled instead.
            lblIndiceMessage.Text = "Message " & intIndiceMessage & " sur " & intIndiceMaxMessage
            BtnPrec.Visible = True
            BtnPrec.Enabled = intIndiceMessage > 1
            BtnSuiv.Visible = True
            BtnSuiv.Enabled = intIndiceMessage < intIndiceMaxMessage
        End If

        lblTitre.Text = msgAcceuil.Titre
        RtbMessage.Text = msgAcceuil.Message
        ' Date.MinValue is the default for an unset Date, so a message built without an end date
        ' gets an empty label.
        lblDatePeremption.Text = If(msgAcceuil.DateFin = Date.MinValue, "", "Expire le : " & msgAcceuil.DateFin.ToShortDateString)

        ' Any other criticality leaves the picture box with its designer image.
        Select Case msgAcceuil.Criticite
            Case 1
                PictureBoxIcon.Image = My.Resources.messagebox_info
            Case 2
                PictureBoxIcon.Image = My.Resources.alert
            Case 3
                PictureBoxIcon.Image = My.Resources.important
        End Select

    End Sub

    Private Sub FormMessagePopup_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Only an OK close records the message. Any other close leaves the file untouched.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Append mode creates the file if needed and adds one line per acknowledgement, even
            ' if the same hash is already present.
            Using sw As New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\Messages_lus.txt", True)
                Dim o As New System.Security.Cryptography.SHA1Managed
                ' The hash covers the title followed directly by the message, encoded in UTF-8, so
                ' changing either one produces a different line.
                Dim rep() As Byte = o.ComputeHash(New IO.MemoryStream(New System.Text.UTF8Encoding().GetBytes(msgAcceuil.Titre & msgAcceuil.Message)))
                ' A 20-byte SHA-1 digest becomes a 28-character Base64 string.
                Dim strHash As String = Convert.ToBase64String(rep)

                sw.WriteLine(strHash)
            End Using
        End If


    End Sub

    Private Sub sbMail_Click(sender As System.Object, e As System.EventArgs)
        Try
            Dim listMail As New List(Of String)

            'Ajout des adresses mail des parapheurs actifs
            If AccesModule.NumeroSerie.Parapheur AndAlso ParapheurValideur.Parapheur_fct_Parapheur_Active Then
                For Each dtRows As DataRow In BaseDeDonnees.RecupererDonneesBase("SELECT ADRESSEMAIL FROM SIGN_PROFIL WHERE ADRESSEMAIL IS NOT NULL", ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing).Rows
                    If Not IsEmpty(dtRows.Item("ADRESSEMAIL"), True) Then
                        If Not listMail.Contains(TransformeCStr(dtRows.Item("ADRESSEMAIL"), False, True).Trim) Then
                            listMail.Add(TransformeCStr(dtRows.Item("ADRESSEMAIL"), False, True).Trim)
                        End If
                    End If
                Next
            End If

            'Ajout des adresses mail des valideurs TSS actifs
            If AccesModule.NumeroSerie.TSS AndAlso TSS.IsSuiteActive Then
                For Each dtRows As DataRow In BaseDeDonnees.RecupererDonneesBase("SELECT ADRESSEMAIL FROM VALID_PROFIL WHERE ADRESSEMAIL IS NOT NULL", ListeModule.ModuleTSS.BDD, True, Nothing, -1, Nothing, Nothing).Rows
                    If Not IsEmpty(dtRows.Item("ADRESSEMAIL"), True) Then
                        If Not listMail.Contains(TransformeCStr(dtRows.Item("ADRESSEMAIL"), False, True).Trim) Then
                            listMail.Add(TransformeCStr(dtRows.Item("ADRESSEMAIL"), False, True).Trim)
                        End If
                    End If
                Next
            End If


            Dim m As New EMail(General.gblnMailDefaut)
            m.Destinataire = TurboDLL.General.ListOfStringToListWithComma(listMail, ";", "", False)
            m.Sujet = msgAcceuil.Titre
            m.BodyTexte = msgAcceuil.Message
            m.Generer()
        Catch ex As Exception
            AlerteAfficherMessage(AlerteCode.ErreurEnvoiMail, ex.Message, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Collects recipient addresses, then builds a mail with the message's title as subject and its
    ''' text as body.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        Try
            Dim listMail As New List(Of String)

            'Ajout des adresses mail des parapheurs actifs
            If AccesModule.NumeroSerie.Parapheur AndAlso ParapheurValideur.Parapheur_fct_Parapheur_Active Then
                For Each dtRows As DataRow In BaseDeDonnees.RecupererDonneesBase("SELECT ADRESSEMAIL FROM SIGN_PROFIL WHERE ADRESSEMAIL IS NOT NULL", ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing).Rows
                    ' NULL addresses are excluded by the query. Blank values are skipped here.
                    If Not IsEmpty(dtRows.Item("ADRESSEMAIL"), True) Then
                        ' Addresses are trimmed before the duplicate check. List.Contains compares
                        ' strings exactly, so addresses that differ only in case are both kept.
                        If Not listMail.Contains(TransformeCStr(dtRows.Item("ADRESSEMAIL"), False, True).Trim) Then
                            listMail.Add(TransformeCStr(dtRows.Item("ADRESSEMAIL"), False, True).Trim)
                        End If
                    End If
                Next
            End If

            'Ajout des adresses mail des valideurs TSS actifs
            If AccesModule.NumeroSerie.TSS AndAlso TSS.IsSuiteActive Then
                For Each dtRows As DataRow In BaseDeDonnees.RecupererDonneesBase("SELECT ADRESSEMAIL FROM VALID_PROFIL WHERE ADRESSEMAIL IS NOT NULL", ListeModule.ModuleTSS.BDD, True, Nothing, -1, Nothing, Nothing).Rows
                    If Not IsEmpty(dtRows.Item("ADRESSEMAIL"), True) Then
                        If Not listMail.Contains(TransformeCStr(dtRows.Item("ADRESSEMAIL"), False, True).Trim) Then
                            listMail.Add(TransformeCStr(dtRows.Item("ADRESSEMAIL"), False, True).Trim)
                        End If
                    End If
                Next
            End If

            Dim m As New EMail(General.gblnMailDefaut)
            ' Addresses are joined with ";" into a single recipient field.
            m.Destinataire = TurboDLL.General.ListOfStringToListWithComma(listMail, ";", "", False)
            m.Sujet = msgAcceuil.Titre
            m.BodyTexte = msgAcceuil.Message
            m.Generer()
        Catch ex As Exception
            AlerteAfficherMessage(AlerteCode.ErreurEnvoiMail, ex.Message, "", "")
        End Try
    End Sub


    Private Sub RtbMessage_LinkClicked(sender As Object, e As System.Windows.Forms.LinkClickedEventArgs) Handles RtbMessage.LinkClicked
        Try
            ' The link text is passed to the shell, which opens it with its associated program. A
            ' failure is ignored and the popup stays open.
            Process.Start(e.LinkText)
        Catch ex As Exception

        End Try

    End Sub
End Class

' A dialog where the user enters a serial number; when opened from the menu it is prefilled with
' the stored one. On closing with OK, a password dialog is shown first, and only if that dialog's
' Tag converts to True is the number checked with General.Controle_Numero_serie and placed in this
' form's Tag for the caller to read. Enter in the text box triggers OK, Enter elsewhere moves
' focus onward, and help requests are swallowed.
Imports System.ComponentModel

Public Class FormNumSerie
    Public Sub New(ByVal bAppelMenu As Boolean)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = General.IconeSuiteEntreprise
        Logo.Image = General.LogoSuiteEntreprise
        LogoEvreRa.Image = General.LogoBandeau
        If TurboDLL.General.gblnAfficherLogoTurbo = True Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        imgLogoTurbo.Size = New Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo
        ' When bAppelMenu is False, the labels keep their designer text and the box starts empty.
        If bAppelMenu Then
            LabelAvertissement.Text = "Veuillez saisir ci dessous le nouveau numéro de série."
            LabelNumSerie.Text = "N° de série actuel :"
            ' Only a non-empty stored number is copied in, then selected so typing replaces it.
            If Not IsNothing(TurboDLL.GestionFichierXML.ConfigXMLSe.NUM_SERIE) AndAlso Not TurboDLL.GestionFichierXML.ConfigXMLSe.NUM_SERIE = "" Then
                txtNumSerie.Text = TurboDLL.GestionFichierXML.ConfigXMLSe.NUM_SERIE
            End If
            txtNumSerie.SelectAll()
        End If
        'Traduction automatique de la fiche
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub FormNumSerie_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        General.GeneralAfficherForm(Me)
    End Sub


    Private Sub FormNumSerie_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = DialogResult.OK Then
            ' The last argument is the text between the second hyphen and the last one: for
            ' "AB-12-XYZ-9" the second hyphen is at index 5 and the last at 9, giving Substring(6,
            ' 3) = "XYZ".
            Dim frm As New FormDemandeMdpGenerique("Par mesure de sécurité, le changement de numéro de série est verrouillé. Veuillez contacter votre banque et renseigner le mot de passe de déverrouillage ci-dessous : ", "Saisie du mot de passe Banque : ", "Quitter", Me.txtNumSerie.Text.Substring(Me.txtNumSerie.Text.IndexOf("-", Me.txtNumSerie.Text.IndexOf("-") + 1) + 1, Me.txtNumSerie.Text.LastIndexOfAny("-") - (Me.txtNumSerie.Text.IndexOf("-", Me.txtNumSerie.Text.IndexOf("-") + 1)) - 1))
            frm.ShowDialog()
            ' A password dialog whose Tag is False keeps this form open with its result set to
            ' Abort.
            If CBool(frm.Tag) = False Then
                Me.DialogResult = DialogResult.Abort
                e.Cancel = True
                Exit Sub
            End If
            If Me.txtNumSerie.Text <> "" AndAlso General.Controle_Numero_serie(Me.txtNumSerie.Text) Then
                Me.Tag = Me.txtNumSerie.Text
            Else
                ' An empty or rejected number shows message 8203 and keeps the form open with the
                ' text reselected.
                Alerte1.AlerteAfficherMessage(8203, "", "", "")
                e.Cancel = True
                Me.txtNumSerie.Focus()
                Me.txtNumSerie.SelectAll()
            End If
        ElseIf Me.DialogResult = DialogResult.Cancel Then
            ' Tag is cleared on Cancel so the caller gets no number.
            Me.Tag = Nothing
        End If
    End Sub

    Private Sub txtNumSerie_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumSerie.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnOK.PerformClick()
        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Windows.Forms.Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Form_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Marking the request handled stops it from going any further.
        hlpevent.Handled = True
    End Sub

End Class

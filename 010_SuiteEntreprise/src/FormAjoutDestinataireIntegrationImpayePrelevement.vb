' Resolves an integration conflict where a recipient or beneficiary with the same code already
' exists: the user either creates a new one under a fresh code and name, or attaches the bank
' details to the existing one. The caller passes the incoming name, company code, RIB and an
' operation type (PREL by default, or SDD, VIR or SCT). Load fills the fields from these values,
' and FormClosing validates the choice. The caller then reads DEST_CODE, DEST_NOM and RememberMe.
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports TurboDLL

Public Class FormAjoutDestinataireIntegrationImpayePrelevement
    Private strDestCode As String = ""
    Private strDestNom As String = ""
    Private strRib As String = ""
    Private strSocCode As String = ""
    Private blnRemember As Boolean = False
    Private strTypeAbout As String = Nothing

    ''' <summary>
    ''' The type argument picks which module database and table pair the duplicate check in
    ''' FormClosing queries; a value other than PREL, SDD, VIR or SCT skips that check entirely.
    ''' </summary>
    Public Sub New(strDestNomPP As String, strSocCodePP As String, strRibPP As String, Optional strTypeAboutPP As String = "PREL")
        MyBase.New()
        Me.InitializeComponent()
        strDestNom = strDestNomPP
        strSocCode = strSocCodePP
        strRib = strRibPP
        strTypeAbout = strTypeAboutPP
        Me.Icon = General.IconeSuiteEntreprise
        GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Relabels the form for VIR and SCT, keeps the two radio buttons opposite, allows editing code
    ''' and name only when creating, and allows the remember choice only when attaching.
    ''' </summary>
    Private Sub rbCreation_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbCreation.CheckedChanged
        If strTypeAbout = "VIR" OrElse strTypeAbout = "SCT" Then
            Me.Text = "Conflit d'intégration de virement"
            lblProbleme.Text = "Un bénéficiaire utilisant le même code existe déjà."
            rbCreation.Text = "Créer un nouveau bénéficiaire"
            rbAjouterDom.Text = "Ajouter la domiciliation à ce bénéficiaire"
        End If
        rbAjouterDom.Checked = Not rbCreation.Checked
        TextEditCodeDest.Enabled = rbCreation.Checked
        TextEditNomDest.Enabled = rbCreation.Checked
        ceSeRapellerDeMonChoix.Enabled = Not rbCreation.Checked
    End Sub

    Private Sub FormAjoutDestinataireIntegrationImpayePrelevement_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any close other than OK with a non-blank code is cancelled, so the form stays open until
        ' a valid choice is confirmed.
        If Me.DialogResult <> Windows.Forms.DialogResult.OK OrElse TextEditCodeDest.Text.Trim = "" Then
            e.Cancel = True
        Else
            If rbCreation.Checked = True Then
                Select Case strTypeAbout
                    Case "PREL"
                        ' Looks up the typed code, cut to 20 characters with single quotes
                        ' doubled, among recipients linked to this company; a non-Nothing ID means
                        ' the code is taken, so message 5712 is shown and closing is cancelled.
                        Dim strDest As String = RecupererDonneeChamp(ListeModule.ModulePrelevement.BDD(), "DESTINATAIRE, SOCIETE_DESTINATAIRE", "DESTINATAIRE.ID_DEST", "DESTINATAIRE.DEST_CODE = '" & TurboDLL.General.CutString(TextEditCodeDest.Text, 20).Replace("'", "''") & "' AND DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST AND SOCIETE_DESTINATAIRE.SOC_CODE = " & strSocCode, "", Nothing)
                        If strDest IsNot Nothing Then
                            Alerte1.AlerteAfficherMessage(5712, "", "", "")
                            e.Cancel = True
                            Exit Sub
                        End If
                    Case "SDD"
                        Dim strDest As String = RecupererDonneeChamp(ListeModule.ModuleSEPADebitDirect.BDD(), "DESTINATAIRE, SOCIETE_DESTINATAIRE", "DESTINATAIRE.ID_DEST", "DESTINATAIRE.DEST_CODE = '" & TurboDLL.General.CutString(TextEditCodeDest.Text, 20).Replace("'", "''") & "' AND DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST AND SOCIETE_DESTINATAIRE.SOC_CODE = " & strSocCode, "", Nothing)
                        If strDest IsNot Nothing Then
                            Alerte1.AlerteAfficherMessage(5712, "", "", "")
                            e.Cancel = True
                            Exit Sub
                        End If
                    ' Transfer types check the beneficiary tables of their own module instead and
                    ' report a taken code with message 5710.
                    Case "VIR"
                        Dim strBenef As String = RecupererDonneeChamp(ListeModule.ModuleVirement.BDD(), "BENEFICIAIRE, SOCIETE_BENEFICIAIRE", "BENEFICIAIRE.ID_DEST", "BENEFICIAIRE.DEST_CODE = '" & TurboDLL.General.CutString(TextEditCodeDest.Text, 20).Replace("'", "''") & "' AND BENEFICIAIRE.ID_DEST = SOCIETE_BENEFICIAIRE.ID_DEST AND SOCIETE_BENEFICIAIRE.SOC_CODE = " & strSocCode, "", Nothing)
                        If strBenef IsNot Nothing Then
                            Alerte1.AlerteAfficherMessage(5710, "", "", "")
                            e.Cancel = True
                            Exit Sub
                        End If
                    Case "SCT"
                        Dim strBenef As String = RecupererDonneeChamp(ListeModule.ModuleSEPACreditTransfert.BDD(), "BENEFICIAIRE, SOCIETE_BENEFICIAIRE", "BENEFICIAIRE.ID_DEST", "BENEFICIAIRE.DEST_CODE = '" & TurboDLL.General.CutString(TextEditCodeDest.Text, 20).Replace("'", "''") & "' AND BENEFICIAIRE.ID_DEST = SOCIETE_BENEFICIAIRE.ID_DEST AND SOCIETE_BENEFICIAIRE.SOC_CODE = " & strSocCode, "", Nothing)
                        If strBenef IsNot Nothing Then
                            Alerte1.AlerteAfficherMessage(5710, "", "", "")
                            e.Cancel = True
                            Exit Sub
                        End If
                End Select
                ' Reached only once the code passed the uniqueness check, so the properties expose
                ' a confirmed new code and name.
                strDestCode = TextEditCodeDest.Text
                strDestNom = TextEditNomDest.Text
            Else
                ' When attaching, only the remember flag is kept; DEST_CODE and DEST_NOM both stay
                ' empty for the caller.
                blnRemember = ceSeRapellerDeMonChoix.Checked
            End If
        End If
    End Sub

    Private Sub FormAjoutDestinataireIntegrationImpayePrelevement_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        TextEdit1.Text = GeneralFormaterRIB(strRib)
        ' The incoming name seeds both fields: for example, a 30-character name yields a
        ' 20-character proposed code and a 24-character name.
        TextEditCodeDest.Text = TurboDLL.General.CutString(strDestNom, 20)
        TextEditNomDest.Text = TurboDLL.General.CutString(strDestNom, 24)
        ' Cleared so that DEST_NOM returns a value only when the creation path sets it on closing.
        strDestNom = ""
    End Sub

    ''' <summary>
    ''' Empty unless the user chose creation and the code passed the check.
    ''' </summary>
    Public ReadOnly Property DEST_CODE() As String
        Get
            Return strDestCode
        End Get
    End Property

    Public ReadOnly Property DEST_NOM() As String
        Get
            Return strDestNom
        End Get
    End Property

    ''' <summary>
    ''' True only when the user attached to the existing recipient with the remember box checked.
    ''' </summary>
    Public ReadOnly Property RememberMe() As Boolean
        Get
            Return blnRemember
        End Get
    End Property
End Class

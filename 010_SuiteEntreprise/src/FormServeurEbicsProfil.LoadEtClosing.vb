' Loads and saves an EBICS server profile in a form that works in three modes chosen by
' strNouveauModifier: "nouveau", "modifier" or "RenouvellementCertificats". On load it binds the
' combos and either starts an empty row or copies gRow into the fields, then parses each stored
' certificate configuration string into its editors. On closing with OK it validates the fields
' and calls EnregistrerEbicsProfil. It then reads a program path from bpeuro.ini and launches that
' program with an EBICS command line: order type HCS in renewal mode, or INITIALISATION followed
' by LettreInitialisation when saving succeeded.
Imports System.Math
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.IO
Imports System.Resources
Imports TurboDLL
Imports org.bouncycastle
Partial Public Class FormServeurEbicsProfil
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Splits a semicolon-separated config whose first field picks the type, e.g.
    ''' "PKCS12;C:\certs\a.p12" selects PKCS12 and shows "a.p12". CAPI and PKCS11 strings need at
    ''' least three fields, or the indexing throws. An unknown type leaves every control unchanged.
    ''' </summary>
    Private Sub txtEbicsAuth_EditValueChanged(ByVal strStr As String)
        Dim strTex() As String
        strTex = Split(strStr, ";")

        If (strTex(0).ToString = "PKCS12") Then
            LookUpEditAuthType.EditValue = "PKCS12"

            ' Only the file name is displayed, not the stored path.
            txtAuthPKSC12Location.Text = System.IO.Path.GetFileName(strTex(1).ToString)

        ElseIf (strTex(0).ToString = "CAPI") Then
            LookUpEditAuthType.EditValue = "CAPI"
            txtAuthCAPICommonName.Text = strTex(1).ToString
            txtAuthCAPINoSerie.Text = strTex(2).ToString

        ElseIf (strTex(0).ToString = "PKCS11") Then

            LookUpEditAuthType.EditValue = "PKCS11"
            txtAuthPKCS11Name.Text = strTex(1).ToString

            ' The table is rebuilt so that it holds exactly one row, built from the stored config.
            DataTableListeCertificatPKCS11Auth.Clear()
            Dim rowListeCertificatPKCS11 As DataRow
            rowListeCertificatPKCS11 = DataTableListeCertificatPKCS11Auth.NewRow

            ' When ExtractCN returns "_DEFAULT_", the row is shown as "Tous utilisateurs" instead
            ' of the raw key.
            rowListeCertificatPKCS11("Objet") = IIf(ExtractCN(strTex(1)) = "_DEFAULT_", "Tous utilisateurs", ExtractCN(strTex(1)))
            rowListeCertificatPKCS11("Emetteur") = ""
            rowListeCertificatPKCS11("Provider") = strTex(2)
            rowListeCertificatPKCS11("ValidTo") = Nothing
            ' The full config string is the combo's ValueMember, so selecting this row gives back
            ' the original string unchanged.
            rowListeCertificatPKCS11("Config") = strStr
            DataTableListeCertificatPKCS11Auth.Rows.Add(rowListeCertificatPKCS11)

            cboAuthPKCS11.Properties.DisplayMember = "Objet"
            cboAuthPKCS11.Properties.ValueMember = "Config"
            cboAuthPKCS11.Properties.DataSource = DataTableListeCertificatPKCS11Auth

            ' The text is set to the same label as DisplayMember so that the single row appears
            ' selected.
            cboAuthPKCS11.Text = CStr(IIf(ExtractCN(strTex(1)) = "_DEFAULT_", "Tous utilisateurs", ExtractCN(strTex(1))))
        End If
    End Sub


    Private Sub FormServeurEbicsProfil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The combo is bound before any mode branch runs; txtEbicsAuth_EditValueChanged refills
        ' the same table later.
        cboAuthPKCS11.Properties.DataSource = DataTableListeCertificatPKCS11Auth
        cboAuthPKCS11.Properties.DisplayMember = "Objet"
        cboAuthPKCS11.Properties.ValueMember = "Config"

        RemplirComboAuthentificationSignatureChiffrementType()

        If strNouveauModifier = "nouveau" Then

            ' A new, detached row is created; it is not yet part of DataTableServEbicsProfil.
            blnNouvelEnregistrement = True

            ' Creer un nouvelle row vide
            RowServEbicsProfil = DataTableServEbicsProfil.NewRow()

            RemplirComboProfil()

            LookUpEditAuthType.EditValue = "PKCS12"
            LookUpEditEncrType.EditValue = "PKCS12"
            LookUpEditSignType.EditValue = "PKCS12"

            ' Runs the profile selection handler once with no sender or arguments, so its logic
            ' applies to the default selection.
            cboProfil_SelectedIndexChanged(Nothing, Nothing)


        ElseIf strNouveauModifier = "modifier" Then

            RemplirComboProfil()

            RowServEbicsProfil = gRow

            ' The stored label "Transport (Tous utilisateurs)" is mapped back to the combo key
            ' "_DEFAULT_". Any other name is used as the key directly.
            If TransformeCStr(RowServEbicsProfil("NOM_PROFIL_SE"), False, True) = "Transport (Tous utilisateurs)" Then
                cboProfil.EditValue = "_DEFAULT_"
            Else
                cboProfil.EditValue = TransformeCStr(RowServEbicsProfil("NOM_PROFIL_SE"), False, True)
            End If

            txtPartnerID.Text = TransformeCStr(RowServEbicsProfil("PARTNERID"), False, True)
            txtUserID.Text = TransformeCStr(RowServEbicsProfil("USERID"), False, True)

            txtEbicsAuth.Text = TransformeCStr(RowServEbicsProfil("CERT_AUTH_CONFIG"), False, True)
            txtEbicsEncr.Text = TransformeCStr(RowServEbicsProfil("CERT_ENCR_CONFIG"), False, True)
            txtEbicsSign.Text = TransformeCStr(RowServEbicsProfil("CERT_SIGN_CONFIG"), False, True)

            ' Keeps the profile id for use after closing, for example by LettreInitialisation.
            intIdProfil = CInt(RowServEbicsProfil("ID_PROFIL"))

            ' The encryption and signature configs are parsed before the authentication config,
            ' which is last.
            txtEbicsEncr_EditValueChanged(TransformeCStr(RowServEbicsProfil("CERT_ENCR_CONFIG"), False, True))
            txtEbicsSign_EditValueChanged(TransformeCStr(RowServEbicsProfil("CERT_SIGN_CONFIG"), False, True))
            txtEbicsAuth_EditValueChanged(TransformeCStr(RowServEbicsProfil("CERT_AUTH_CONFIG"), False, True))

        ElseIf strNouveauModifier = "RenouvellementCertificats" Then
            ' Renewal mode keeps the partner, user and profile but locks them against edits.
            Me.Text = "Renouveler les certificats EBICS"
            btnEnregistrer.Text = "Renouveler les certicats"
            btnEnregistrer.Location = New System.Drawing.Point(351, 9)
            btnEnregistrer.Size = New System.Drawing.Size(152, 25)
            txtPartnerID.Enabled = False
            txtUserID.Enabled = False
            RemplirComboProfil()
            cboProfil.Enabled = False

            RowServEbicsProfil = gRow

            If TransformeCStr(RowServEbicsProfil("NOM_PROFIL_SE"), False, True) = "Transport (Tous utilisateurs)" Then
                cboProfil.EditValue = "_DEFAULT_"
            Else
                cboProfil.EditValue = TransformeCStr(RowServEbicsProfil("NOM_PROFIL_SE"), False, True)
            End If

            txtPartnerID.Text = TransformeCStr(RowServEbicsProfil("PARTNERID"), False, True)
            txtUserID.Text = TransformeCStr(RowServEbicsProfil("USERID"), False, True)
            ' A non-empty _NEW column wins over the current one. Each test also chooses the source
            ' for the parse call in its own branch. If only CERT_AUTH_CONFIG_NEW is set,
            ' txtEbicsAuth shows the new value, but the block below parses CERT_AUTH_CONFIG,
            ' because that block tests the encryption _NEW column.
            If TransformeCStr(RowServEbicsProfil("CERT_AUTH_CONFIG_NEW"), False, True) <> "" Then
                txtEbicsAuth.Text = TransformeCStr(RowServEbicsProfil("CERT_AUTH_CONFIG_NEW"), False, True)
                txtEbicsEncr_EditValueChanged(TransformeCStr(RowServEbicsProfil("CERT_ENCR_CONFIG_NEW"), False, True))
            Else
                txtEbicsAuth.Text = TransformeCStr(RowServEbicsProfil("CERT_AUTH_CONFIG"), False, True)
                txtEbicsEncr_EditValueChanged(TransformeCStr(RowServEbicsProfil("CERT_ENCR_CONFIG"), False, True))
            End If

            If TransformeCStr(RowServEbicsProfil("CERT_ENCR_CONFIG_NEW"), False, True) <> "" Then
                txtEbicsEncr.Text = TransformeCStr(RowServEbicsProfil("CERT_ENCR_CONFIG_NEW"), False, True)
                txtEbicsSign_EditValueChanged(TransformeCStr(RowServEbicsProfil("CERT_SIGN_CONFIG_NEW"), False, True))
            Else
                txtEbicsEncr.Text = TransformeCStr(RowServEbicsProfil("CERT_ENCR_CONFIG"), False, True)
                txtEbicsSign_EditValueChanged(TransformeCStr(RowServEbicsProfil("CERT_SIGN_CONFIG"), False, True))
            End If

            If TransformeCStr(RowServEbicsProfil("CERT_ENCR_CONFIG_NEW"), False, True) <> "" Then
                txtEbicsAuth_EditValueChanged(TransformeCStr(RowServEbicsProfil("CERT_AUTH_CONFIG_NEW"), False, True))
                txtEbicsSign.Text = TransformeCStr(RowServEbicsProfil("CERT_SIGN_CONFIG_NEW"), False, True)
            Else
                txtEbicsAuth_EditValueChanged(TransformeCStr(RowServEbicsProfil("CERT_AUTH_CONFIG"), False, True))
                txtEbicsSign.Text = TransformeCStr(RowServEbicsProfil("CERT_SIGN_CONFIG"), False, True)
            End If

        End If
        ' Runs after all fields are set, in every mode.
        GeneralAfficherForm(Me)
    End Sub

    ''' <summary>
    ''' Removes double quotes so that a value cannot end the quoted argument it is placed in; for
    ''' example ab"c becomes abc.
    ''' </summary>
    Private Function SansGuillemets(ByVal strValeur As String) As String
        Return Replace(strValeur, """", "")
    End Function

    Private Sub FormServeur_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim intTestValidationChamp As Integer
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

            ' -1 lets the form close without saving. A positive value is a message number: it is
            ' shown and closing is cancelled. 0 goes on to save.
            intTestValidationChamp = TestValidationChamps()
            If intTestValidationChamp = -1 Then
                Exit Sub
            End If
            If intTestValidationChamp > 0 Then
                AlerteAfficherMessage(intTestValidationChamp, "", "", "")
                Me.Refresh()
                e.Cancel = True
                Exit Sub
            End If

            Dim blnRetourEnreg As Boolean = True


            ' The save result gates only the INITIALISATION branch; renewal mode launches the
            ' program whatever it returns.
            blnRetourEnreg = EnregistrerEbicsProfil()

            Dim ficher As GestionDesFichiersIni.GestionFichierIni
            Dim strProgramme As String
            If strNouveauModifier = "RenouvellementCertificats" Then

                ficher = New GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
                ' With no ETEBAC key, the default "-1" is not an existing file, so message 51159
                ' is shown instead of a launch.
                strProgramme = ficher.LireINI("GENERAL", "ETEBAC", "-1")
                If System.IO.File.Exists(strProgramme) Then

                    Dim strLigneCommande As String
                    ' Builds:
                    ' /ebi+"ordertype=HCS;URL=..;HostId=..;Profil_ebics=..;server_name=..;"
                    ' /profils+"user". Each value has its quotes removed first.
                    strLigneCommande = " /ebi+""ordertype=HCS;URL=" & SansGuillemets(txtEbicsURL) & ";HostId=" & SansGuillemets(txtEbicsHostID) & ";Profil_ebics=" & SansGuillemets(cboProfil.EditValue.ToString) & ";server_name=" & SansGuillemets(txtNomServeur) & ";"" /profils+""" & SansGuillemets(gstrNomUtilisateurProfilEnCours) & """"
                    LancerProcessus(strProgramme, General.gfrmMainForm, strLigneCommande)
                Else
                    ' Je ne trouve pas le fichier de conf
                    AlerteAfficherMessage(51159, strProgramme, "", "")
                End If

            ElseIf blnRetourEnreg = True Then

                ficher = New GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
                strProgramme = ficher.LireINI("GENERAL", "ETEBAC", "-1")
                If System.IO.File.Exists(strProgramme) Then

                    Dim strLigneCommande As String
                    ' When the combo value is the shared transport label, the key _DEFAULT_ is
                    ' sent instead of the label.
                    If cboProfil.EditValue.ToString = "Transport (Tous utilisateurs)" Then
                        strLigneCommande = " /ebi+""ordertype=INITIALISATION;URL=" & SansGuillemets(txtEbicsURL) & ";HostId=" & SansGuillemets(txtEbicsHostID) & ";Profil_ebics=_DEFAULT_;server_name=" & SansGuillemets(txtNomServeur) & ";"" /profils+""" & SansGuillemets(gstrNomUtilisateurProfilEnCours) & """"
                        LancerProcessus(strProgramme, General.gfrmMainForm, strLigneCommande)

                    Else
                        strLigneCommande = " /ebi+""ordertype=INITIALISATION;URL=" & SansGuillemets(txtEbicsURL) & ";HostId=" & SansGuillemets(txtEbicsHostID) & ";Profil_ebics=" & SansGuillemets(cboProfil.EditValue.ToString) & ";server_name=" & SansGuillemets(txtNomServeur) & ";"" /profils+""" & SansGuillemets(gstrNomUtilisateurProfilEnCours) & """"
                        LancerProcessus(strProgramme, General.gfrmMainForm, strLigneCommande)
                    End If
                    ' Called after LancerProcessus returns, using the id captured at load;
                    ' "nouveau" mode never sets intIdProfil.
                    LettreInitialisation(intIdProfil)

                Else
                    ' Je ne trouve pas le fichier de conf
                    AlerteAfficherMessage(51159, strProgramme, "", "")
                End If

            End If

        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
        End If
        ' Reached only when closing is not cancelled and the -1 early exit was not taken, so Tag
        ' then holds the final dialog result.
        Me.Tag = Me.DialogResult
    End Sub

End Class

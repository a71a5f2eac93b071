' Validates an EBICS server profile form and keeps three hidden config fields (auth, encryption,
' signature) in step with the visible certificate fields. TestValidationChamps runs its checks in
' a fixed order, focuses the first control that fails and returns its code, or 0 when all pass.
' The Leave handlers build ";"-separated config strings from the visible fields. The two parse
' routines at the end split such a string and set the type lookup. Setting the lookup raises its
' EditValueChanged handler, which switches the matching tab page. MajProfilsEbicsDansDataTable
' writes only to the first row of DataTableServEbicsProfil.
Imports ComponentFactory.Krypton.Toolkit
Imports System.Security.Cryptography
Imports TurboDLL
Imports TurboDLL.GestionFichierXML
Imports Newtonsoft.Json.Linq
Imports EbicsSecurityClientNet
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors

Partial Public Class FormServeurEbicsProfil
    Inherits DevExpress.XtraEditors.XtraForm

    ' ==================================================================
    ' ================ FONCTIONS RELATIF AUX CERTIFICATS ===============
    ' ==================================================================

    ' ======================= VERIFICATION DES CHAMPS ==================
    Private Function TestValidationChamps() As Integer

        ' ============= DECLARATION DES VARIABLES LOCALES ==============
        Dim drCurrent4 As DataRow

        ' Several checks share a code: 5377 for a duplicate name, 5382 for a shared PKCS12 file,
        ' and 5371 to 5373 for missing details of whichever certificate is checked first. A caller
        ' therefore learns which field failed from the focus, not from the returned number.
        Dim strRequete As String

        Dim dtServEbics As DataTable


        ' ==================== TEST DU NOM DU PROFIL ===================
        If blnNouvelEnregistrement = True Then
            ' For a new record the name is compared by exact, case-sensitive string equality with
            ' every NOM_PROFIL_SE in General.gDataTable. The first match returns 5377. No server
            ' filter is applied here, unlike the modify branch below.
            For Each drCurrent4 In General.gDataTable.Rows
                If (cboProfil.EditValue).ToString = drCurrent4.Item("NOM_PROFIL_SE").ToString Then
                    cboProfil.Focus()
                    Return 5377
                Else

                End If
            Next
        End If

        ' ==================== TEST DU NOM DU PROFIL ===================
        If strNouveauModifier = "modifier" Then
            If intIdProfil <> -1 Then
                strRequete = Nothing
                dtServEbics = Nothing
                ' The query excludes the profile's own ID, so keeping the current name passes, and
                ' it is limited to intIdServeur. Example: renaming profile 7 to "X" on server 2
                ' fails only if another profile on server 2 is already named "X". Single quotes in
                ' the name are doubled before the name goes into the SQL text.
                strRequete = "SELECT ID_PROFIL  FROM SERV_EBICS_PROFIL  WHERE ID_PROFIL <> " & intIdProfil & " AND ID_SERVEUR = " & intIdServeur & " AND NOM_PROFIL_SE = '" & (cboProfil.EditValue).ToString.Replace("'", "''") & "' ; "
                dtServEbics = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)

                If dtServEbics.Rows.Count > 0 Then
                    cboProfil.Focus()
                    Return 5377
                End If
            End If
        End If
        ' ==================== TEST DU CODE VERIF ====================
        If Me.txtPartnerID.Text = "" Then
            txtPartnerID.Focus()
            Return 5360
        ElseIf Me.txtUserID.Text = "" Then
            txtUserID.Focus()
            Return 5361
        ElseIf LookUpEditSignType.Text = "" Then
            LookUpEditSignType.Focus()
            Return 5375
        ElseIf LookUpEditAuthType.Text = "" Then
            LookUpEditAuthType.Focus()
            Return 5369
        ElseIf LookUpEditEncrType.Text = "" Then
            LookUpEditEncrType.Focus()
            Return 5374
        ElseIf LookUpEditEncrType.EditValue.ToString = "PKCS12" AndAlso
                LookUpEditAuthType.EditValue.ToString = "PKCS12" AndAlso
                txtAuthPKSC12Location.Text.Trim = txtEncrPKSC12Location.Text.Trim Then
            ' The file comparisons use the visible text, which the Leave handlers reduce to a bare
            ' file name. Two different folders holding files of the same name therefore also count
            ' as the same file. Example: C:\a\k.p12 and D:\b\k.p12 both show k.p12 and return
            ' 5382.
            txtAuthPKSC12Location.Focus()
            Return 5382
        ElseIf LookUpEditSignType.EditValue.ToString = "PKCS12" AndAlso
            LookUpEditAuthType.EditValue.ToString = "PKCS12" AndAlso
            txtAuthPKSC12Location.Text.Trim = txtSignPKSC12Location.Text.Trim Then
            txtAuthPKSC12Location.Focus()
            Return 5382
        ElseIf LookUpEditSignType.EditValue.ToString = "PKCS12" AndAlso
            LookUpEditEncrType.EditValue.ToString = "PKCS12" AndAlso
            txtSignPKSC12Location.Text.Trim = txtEncrPKSC12Location.Text.Trim Then
            txtEncrPKSC12Location.Focus()
            Return 5382
        Else
            ' ==== TEST SI AUTH TYPE EST RENSEIGNE EN FONCTION DU TYPE D'AUTHENTIFICATION =====
            Select Case Me.LookUpEditAuthType.EditValue.ToString
                ' Each type needs its own details. PKCS11 needs a selected row whose config column
                ' is non-empty, and CAPI needs both the serial number and the common name. PKCS12
                ' has no case here, so none of the three Select blocks adds a check for it.
                Case "PKCS11"
                    If TurboDLL.General.IsEmpty(Me.cboAuthPKCS11.GetColumnValue("Config"), True) Then
                        Me.cboAuthPKCS11.Focus()
                        Return 5371
                    End If
                Case "CAPI"
                    If txtAuthCAPINoSerie.Text = "" Then
                        Me.txtAuthCAPINoSerie.Focus()
                        Return 5372
                    ElseIf txtAuthCAPICommonName.Text = "" Then
                        Me.txtAuthCAPICommonName.Focus()
                        Return 5373
                    End If
            End Select

            Select Case Me.LookUpEditEncrType.EditValue.ToString
                Case "PKCS11"
                    ' Config_Encr and Config_Sign are the ValueMember columns that the parse
                    ' routines assign. They hold the whole config string of the selected row.
                    If TurboDLL.General.IsEmpty(Me.cboEncrPKCS11.GetColumnValue("Config_Encr"), True) Then
                        Me.cboEncrPKCS11.Focus()
                        Return 5371
                    End If
                Case "CAPI"
                    If txtEncrCAPINoSerie.Text = "" Then
                        Me.txtEncrCAPINoSerie.Focus()
                        Return 5372
                    ElseIf txtEncrCAPICommonName.Text = "" Then
                        Me.txtEncrCAPICommonName.Focus()
                        Return 5373
                    End If
            End Select

            Select Case Me.LookUpEditSignType.EditValue.ToString
                Case "PKCS11"
                    If TurboDLL.General.IsEmpty(Me.cboSignPKCS11.GetColumnValue("Config_Sign"), True) Then
                        Me.cboSignPKCS11.Focus()
                        Return 5371
                    End If
                Case "CAPI"
                    If txtSignCAPINoSerie.Text = "" Then
                        Me.txtSignCAPINoSerie.Focus()
                        Return 5372
                    ElseIf txtSignCAPICommonName.Text = "" Then
                        Me.txtSignCAPICommonName.Focus()
                        Return 5373
                    End If
            End Select


            ' A hardware certificate for encryption or authentication may not be paired with a
            ' software signature certificate. Or/And do not short-circuit, so all three EditValue
            ' values are read. Example: Encr PKCS11, Auth PKCS12, Sign PKCS12 gives 5391.
            If (Me.LookUpEditEncrType.EditValue.ToString = "PKCS11" Or Me.LookUpEditAuthType.EditValue.ToString = "PKCS11") And
               Me.LookUpEditSignType.EditValue.ToString = "PKCS12" Then
                Me.LookUpEditSignType.Focus()
                Return 5391

            End If
            Return 0

        End If
    End Function

    ' ================= FOCUS LA OU IL Y A EU MANQUE ===============
    Sub FocusSurLeChamps(Optional ch As Integer = 0)

        Select Case ch

        End Select
    End Sub

    ' ============== SI LE CHEMIN ENTRE EST CORRECT =============
    Public Function TestPresenceFichier(ByVal strFichier As String) As Boolean

        ' File.Exists also returns False for a null or empty string, an invalid path or a
        ' directory, so all of these give False here.
        If Not IO.File.Exists(strFichier) Then
            Return False
        End If
        Return True
    End Function

    Private Sub RemplirComboAuthentificationSignatureChiffrementType()

        Dim drLigneCertificatPKCS12 = DataTableCertificat.NewRow
        Dim drLigneCertificatCAPI = DataTableCertificat.NewRow
        Dim drLigneCertificatPKCS11 = DataTableCertificat.NewRow


        ' The table is cleared and refilled between BeginLoadData and EndLoadData, so repeated
        ' calls leave only the rows added here. AUTH_TYPE_VALUE holds the code the rest of the
        ' class compares against, and AUTH_TYPE_NOM holds the label shown to the user.
        DataTableCertificat.BeginLoadData()

        DataTableCertificat.Clear()

        drLigneCertificatPKCS12("AUTH_TYPE_NOM") = "Certificat logiciel"
        drLigneCertificatPKCS12("AUTH_TYPE_VALUE") = "PKCS12"
        DataTableCertificat.Rows.Add(drLigneCertificatPKCS12)


        drLigneCertificatPKCS11("AUTH_TYPE_NOM") = "Certificat matériel"
        drLigneCertificatPKCS11("AUTH_TYPE_VALUE") = "PKCS11"
        DataTableCertificat.Rows.Add(drLigneCertificatPKCS11)

        DataTableCertificat.EndLoadData()

        ' All three lookups share one DataTable, so they always offer the same choices.
        Me.LookUpEditAuthType.Properties.DataSource = DataTableCertificat
        Me.LookUpEditSignType.Properties.DataSource = DataTableCertificat
        Me.LookUpEditEncrType.Properties.DataSource = DataTableCertificat

    End Sub

    Private Sub RemplirComboProfil()

        ' ==================== INITALISATION DES VARIABLES E ZERO ========================
        Dim i = 0

        ' Only profiles other than _DEFAULT_ whose data path equals the current database path,
        ' ignoring case, are added. Each uses its name as both caption and value, with image index
        ' 0. Items are appended without clearing, so calling this again adds the same names a
        ' second time.
        For intIndex As Integer = i To ConfigXMLSe.PROFILSCollection.Count - 1
            If ConfigXMLSe.PROFILSCollection.Item(intIndex).NOM <> "_DEFAULT_" Then
                If ConfigXMLSe.PROFILSCollection.Item(intIndex).CHEMINDONNEES.ToLower = BaseDeDonnees.gstrCheminDonnees.ToLower Then
                    cboProfil.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {
                                                   New DevExpress.XtraEditors.Controls.ImageComboBoxItem(ConfigXMLSe.PROFILSCollection.Item(intIndex).NOM, ConfigXMLSe.PROFILSCollection.Item(intIndex).NOM, 0)
                                                       })
                End If
            End If
        Next

        cboProfil.EditValue = "_DEFAULT_"

    End Sub

    Private Sub MajProfilsEbicsDansDataTable()

        ' Only row 0 is changed, and nothing happens when the table is empty.
        If DataTableServEbicsProfil.Rows.Count > 0 Then

            Dim drRecord As DataRow = DataTableServEbicsProfil.Rows(0)

            drRecord.BeginEdit()

            ' Every case clears the same two columns, so for auth, encryption and signature alike
            ' the effect is to empty CERT_x_CONFIG and CERT_x_CONFIG_NEW. A type value outside the
            ' three cases leaves both columns unchanged.
            Dim strTypeAuthentification As String = Me.LookUpEditAuthType.GetColumnValue("AUTH_TYPE_VALUE").ToString

            Select Case strTypeAuthentification
                Case "PKCS12"
                    drRecord("CERT_AUTH_CONFIG") = ""
                    drRecord("CERT_AUTH_CONFIG_NEW") = ""
                Case "CAPI"
                    drRecord("CERT_AUTH_CONFIG") = ""
                    drRecord("CERT_AUTH_CONFIG_NEW") = ""
                Case "PKCS11"
                    drRecord("CERT_AUTH_CONFIG") = ""
                    drRecord("CERT_AUTH_CONFIG_NEW") = ""
            End Select

            Dim strTypeEncryption As String = Me.LookUpEditEncrType.GetColumnValue("AUTH_TYPE_VALUE").ToString

            Select Case strTypeEncryption
                Case "PKCS12"
                    drRecord("CERT_ENCR_CONFIG") = ""
                    drRecord("CERT_ENCR_CONFIG_NEW") = ""

                Case "CAPI"
                    drRecord("CERT_ENCR_CONFIG") = ""
                    drRecord("CERT_ENCR_CONFIG_NEW") = ""

                Case "PKCS11"
                    drRecord("CERT_ENCR_CONFIG") = ""
                    drRecord("CERT_ENCR_CONFIG_NEW") = ""
            End Select

            Dim strTypeSignature As String = Me.LookUpEditSignType.GetColumnValue("AUTH_TYPE_VALUE").ToString

            Select Case strTypeSignature
                Case "PKCS12"
                    drRecord("CERT_SIGN_CONFIG") = ""
                    drRecord("CERT_SIGN_CONFIG_NEW") = ""

                Case "CAPI"
                    drRecord("CERT_SIGN_CONFIG") = ""
                    drRecord("CERT_SIGN_CONFIG_NEW") = ""

                Case "PKCS11"
                    drRecord("CERT_SIGN_CONFIG") = ""
                    drRecord("CERT_SIGN_CONFIG_NEW") = ""
            End Select

            ' EndEdit commits all the column changes made since BeginEdit as a single edit of the
            ' row.
            drRecord.EndEdit()
        End If
    End Sub
#Region "EditValueChanged"
    ''' <summary>
    ''' The three EditValueChanged handlers show the tab page for the chosen type, and any other
    ''' value leaves the tab unchanged. They also fire when the parse routines set EditValue, so
    ''' loading a config switches the tab as well.
    ''' </summary>
    Private Sub LookUpEditAuthType_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEditAuthType.EditValueChanged
        Select Case Me.LookUpEditAuthType.EditValue.ToString
            Case "PKCS12"
                Me.XTCAuth.SelectedTabPage = Me.XTPAuthPKCS12
            Case "PKCS11"
                Me.XTCAuth.SelectedTabPage = Me.XTPAuthPKCS11
            Case "CAPI"
                Me.XTCAuth.SelectedTabPage = Me.XTPAuthCAPI
        End Select

    End Sub
    Private Sub LookUpEditEncrType_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEditEncrType.EditValueChanged
        Select Case Me.LookUpEditEncrType.EditValue.ToString
            Case "PKCS12"
                Me.XTCEnc.SelectedTabPage = Me.XTPEncPKCS12
            Case "PKCS11"
                Me.XTCEnc.SelectedTabPage = Me.XTPEncPKCS11
            Case "CAPI"
                Me.XTCEnc.SelectedTabPage = Me.XTPEncCAPI
        End Select

    End Sub
    Private Sub LookUpEditSignType_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEditSignType.EditValueChanged
        Select Case Me.LookUpEditSignType.EditValue.ToString
            Case "PKCS12"
                Me.XTCSign.SelectedTabPage = Me.XTPSignPKCS12
            Case "PKCS11"
                Me.XTCSign.SelectedTabPage = Me.XTPSignPKCS11
            Case "CAPI"
                Me.XTCSign.SelectedTabPage = Me.XTPSignCAPI
        End Select

    End Sub
#End Region
#Region "Leave"
    ''' <summary>
    ''' Leaving either the partner ID or the user ID refreshes the profile row. The row-count test
    ''' repeats the one inside MajProfilsEbicsDansDataTable.
    ''' </summary>
    Private Sub ElementsgbxProfilsEbics_Leave(sender As Object, e As EventArgs) Handles txtPartnerID.Leave, txtUserID.Leave
        If DataTableServEbicsProfil.Rows.Count > 0 Then
            MajProfilsEbicsDansDataTable()
        End If
    End Sub

    ''' <summary>
    ''' The config takes the text before it is cut down. Example: C:\certs\enc.p12 sets txtEbicsEncr
    ''' to "PKCS12;C:\certs\enc.p12;" and leaves enc.p12 in the field.
    ''' </summary>
    Private Sub txtEncrPKSC12Location_Leave(sender As Object, e As EventArgs) Handles txtEncrPKSC12Location.Leave
        txtEbicsEncr.Text = "PKCS12;" & txtEncrPKSC12Location.Text & ";"
        txtEncrPKSC12Location.Text = IO.Path.GetFileName(txtEncrPKSC12Location.Text.ToString)
    End Sub
    Private Sub txtSignPKSC12Location_Leave(sender As Object, e As EventArgs) Handles txtSignPKSC12Location.Leave
        txtEbicsSign.Text = "PKCS12;" & txtSignPKSC12Location.Text & ";"
        txtSignPKSC12Location.Text = IO.Path.GetFileName(txtSignPKSC12Location.Text.ToString)
    End Sub
    Private Sub txtAuthPKSC12Location_Leave(sender As Object, e As EventArgs) Handles txtAuthPKSC12Location.Leave
        ' The EBICS config keeps the full path and must be built before the next line cuts the
        ' field down to the file name. Entering the field puts the full path back from the config,
        ' so leaving it a second time keeps that path.
        txtEbicsAuth.Text = "PKCS12;" & txtAuthPKSC12Location.Text & ";"
        txtAuthPKSC12Location.Text = IO.Path.GetFileName(txtAuthPKSC12Location.Text.ToString)

    End Sub
    ''' <summary>
    ''' For PKCS11 the config becomes just the name followed by ";", with no type prefix placed in
    ''' front.
    ''' </summary>
    Private Sub txtEncrPKCS11Name_Leave(sender As Object, e As EventArgs) Handles txtEncrPKCS11Name.Leave
        txtEbicsEncr.Text = txtEncrPKCS11Name.Text & ";"

    End Sub
    Private Sub txtSignPKCS11Name_Leave(sender As Object, e As EventArgs) Handles txtSignPKCS11Name.Leave
        txtEbicsSign.Text = txtSignPKCS11Name.Text & ";"

    End Sub
    Private Sub txtAuthPKCS11Name_Leave(sender As Object, e As EventArgs) Handles txtAuthPKCS11Name.Leave
        txtEbicsAuth.Text = txtAuthPKCS11Name.Text & ";"

    End Sub
    ''' <summary>
    ''' One handler serves both fields, so leaving either one rebuilds "CAPI;&lt;common
    ''' name&gt;;&lt;serial&gt;;". This is the same order the parse routine reads back: field 1 is
    ''' the common name and field 2 the serial. Example: name "Banque" and serial "0A1B" give
    ''' "CAPI;Banque;0A1B;".
    ''' </summary>
    Private Sub txtEncrCAPICommonName_txtSignCAPINoSerie_Leave(sender As Object, e As EventArgs) Handles txtEncrCAPINoSerie.Leave, txtEncrCAPICommonName.Leave
        txtEbicsEncr.Text = "CAPI" & ";" & txtEncrCAPICommonName.Text & ";" & txtEncrCAPINoSerie.Text & ";"

    End Sub
    Private Sub txtSignCAPICommonName_txtSignCAPINoSerie_Leave(sender As Object, e As EventArgs) Handles txtSignCAPINoSerie.Leave, txtSignCAPICommonName.Leave
        txtEbicsSign.Text = "CAPI" & ";" & txtSignCAPICommonName.Text & ";" & txtSignCAPINoSerie.Text & ";"
    End Sub
    Private Sub txtAuthCAPICommonName_txtAuthCAPINoSerie_Leave(sender As Object, e As EventArgs) Handles txtAuthCAPINoSerie.Leave, txtAuthCAPICommonName.Leave
        txtEbicsAuth.Text = "CAPI" & ";" & txtAuthCAPICommonName.Text & ";" & txtAuthCAPINoSerie.Text & ";"
    End Sub
#End Region

    ''' <summary>
    ''' Although named like an event handler, this is an ordinary method with no Handles clause. It
    ''' splits the config string on ";" and dispatches on field 0. A trailing ";" yields an extra
    ''' empty field, so "PKCS12;C:\a.p12;" gives {"PKCS12","C:\a.p12",""}. PKCS12 reads up to field
    ''' 1, while CAPI and PKCS11 read up to field 2.
    ''' </summary>
    Private Sub txtEbicsEncr_EditValueChanged(strStr As String)
        Dim arrConfig() As String = Split(strStr, ";")
        If arrConfig(0).ToString = "PKCS12" Then
            Me.LookUpEditEncrType.EditValue = "PKCS12"
            Me.txtEncrPKSC12Location.Text = IO.Path.GetFileName(arrConfig(1).ToString)
        ElseIf arrConfig(0).ToString = "CAPI" Then
            Me.LookUpEditEncrType.EditValue = "CAPI"
            Me.txtEncrCAPICommonName.Text = arrConfig(1).ToString
            Me.txtEncrCAPINoSerie.Text = arrConfig(2).ToString

        ElseIf arrConfig(0).ToString = "PKCS11" Then
            Me.LookUpEditEncrType.EditValue = "PKCS11"
            ' Field 1 goes through General.ExtractCN, and the value "_DEFAULT_" is shown as "Tous
            ' utilisateurs". This label is also used for the list row and for the combo text
            ' below.
            Me.cboEncrPKCS11.EditValue = IIf(General.ExtractCN(arrConfig(1)) = "_DEFAULT_", "Tous utilisateurs", General.ExtractCN(arrConfig(1)))

            ' The list is rebuilt with one row whose Config_Encr holds the full config string.
            ' That makes the combo's value the string that TestValidationChamps checks for
            ' non-empty. Field 2 fills the provider column.
            DataTableListeCertificatPKCS11Encr.Clear()
            Dim drNewRow As DataRow
            drNewRow = DataTableListeCertificatPKCS11Encr.NewRow
            drNewRow("Objet_Encr") = IIf(General.ExtractCN(arrConfig(1)) = "_DEFAULT_", "Tous utilisateurs", General.ExtractCN(arrConfig(1)))
            drNewRow("Emetteur_Encr") = ""
            drNewRow("Provider_Encr") = arrConfig(2)
            drNewRow("ValidTo_Encr") = Nothing
            drNewRow("Config_Encr") = strStr
            DataTableListeCertificatPKCS11Encr.Rows.Add(drNewRow)

            ' DisplayMember and ValueMember are set before DataSource, so the new binding uses
            ' these columns.
            Me.cboEncrPKCS11.Properties.DisplayMember = "Objet_Encr"
            Me.cboEncrPKCS11.Properties.ValueMember = "Config_Encr"
            Me.cboEncrPKCS11.Properties.DataSource = DataTableListeCertificatPKCS11Encr

            Me.txtEncrPKCS11Name.Text = arrConfig(1).ToString
            Me.cboEncrPKCS11.Text = IIf(General.ExtractCN(arrConfig(1)) = "_DEFAULT_", "Tous utilisateurs", General.ExtractCN(arrConfig(1)))

        End If
    End Sub

    ''' <summary>
    ''' This works like the encryption routine. In addition, for PKCS11 it fills the issuer and
    ''' expiry columns from an embedded certificate when one is present.
    ''' </summary>
    Private Sub txtEbicsSign_EditValueChanged(strStr As String)
        Dim certificatVerifie As X509Certificates.X509Certificate2
        Dim strLine As String
        Dim arrConfig() As String = Split(strStr, ";")
        Dim arrLine As Byte()
        If arrConfig(0).ToString = "PKCS12" Then
            Me.LookUpEditSignType.EditValue = "PKCS12"
            Me.txtSignPKSC12Location.Text = IO.Path.GetFileName(arrConfig(1).ToString)
        ElseIf arrConfig(0).ToString = "CAPI" Then
            Me.LookUpEditSignType.EditValue = "CAPI"
            Me.txtSignCAPICommonName.Text = arrConfig(1).ToString
            Me.txtSignCAPINoSerie.Text = arrConfig(2).ToString

        ElseIf arrConfig(0).ToString = "PKCS11" Then
            Me.LookUpEditSignType.EditValue = "PKCS11"
            Me.txtSignPKCS11Name.Text = arrConfig(1).ToString

            DataTableListeCertificatPKCS11Sign.Clear()
            Dim drNewRow As DataRow
            drNewRow = DataTableListeCertificatPKCS11Sign.NewRow
            drNewRow("Objet_Sign") = IIf(General.ExtractCN(arrConfig(1)) = "_DEFAULT_", "Tous utilisateurs", General.ExtractCN(arrConfig(1)))
            drNewRow("Emetteur_Sign") = ""
            drNewRow("Provider_Sign") = arrConfig(2)
            drNewRow("ValidTo_Sign") = Nothing
            drNewRow("Config_Sign") = strStr
            ' Each ";" field containing "PEM=" has its first four characters dropped, and the rest
            ' is decoded from Base64 into certificate bytes. Example:
            ' "PKCS11;CN=x;prov;PEM=<base64>" decodes the last field. If several fields match, the
            ' last one sets the issuer CN and NotAfter. Text that is not valid Base64 makes
            ' FromBase64String throw.
            If InStr(strStr, "PEM=") > 0 Then
                For Each strLine In Split(strStr, ";")
                    If InStr(strLine, "PEM=") Then
                        arrLine = Convert.FromBase64String(Strings.Right(strLine, strLine.Length - "PEM=".Length))
                        certificatVerifie = New X509Certificates.X509Certificate2(arrLine)
                        drNewRow("Emetteur_Sign") = General.ExtractCN(certificatVerifie.Issuer)
                        drNewRow("ValidTo_Sign") = certificatVerifie.NotAfter
                    End If
                Next
            End If
            ' The row is added only after the optional certificate fields are filled, so the list
            ' holds one complete row.
            DataTableListeCertificatPKCS11Sign.Rows.Add(drNewRow)

            Me.cboSignPKCS11.Properties.DisplayMember = "Objet_Sign"
            Me.cboSignPKCS11.Properties.ValueMember = "Config_Sign"
            Me.cboSignPKCS11.Properties.DataSource = DataTableListeCertificatPKCS11Sign

            Me.cboSignPKCS11.Text = IIf(General.ExtractCN(arrConfig(1)) = "_DEFAULT_", "Tous utilisateurs", General.ExtractCN(arrConfig(1)))

        End If
    End Sub


End Class

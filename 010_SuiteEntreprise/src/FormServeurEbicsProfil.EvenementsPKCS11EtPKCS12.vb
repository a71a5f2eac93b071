' Lets the user pick hardware (PKCS#11) certificates for the EBICS authentication, encryption and
' signature roles, and helps edit the PKCS#12 file location boxes. Each list button starts the
' external program whose path is in bpeuro.ini, then reads Configuration_PKCS11.txt. It keeps only
' the certificates whose key usage fits the role, that have not expired and whose key is at least
' 2048 bits, and binds them to that role's lookup combo. Choosing a row copies its Config string
' into txtEbicsAuth, txtEbicsEncr or txtEbicsSign. The location boxes share the isEntered flag:
' entering a box sets it, and the next mouse event selects the file name and clears it.
Imports System.Security.Cryptography.X509Certificates
Imports TurboDLL.Base64
Imports DevExpress.XtraGrid.Columns
Imports SuiteEntreprise.ClasseProcessusSysteme
Imports SuiteEntreprise.Licence
Imports SuiteEntreprise.Appel
Imports System.IO
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.Win32
Imports System.Net.Sockets
Imports System.Net.Sockets.Socket

Imports SuiteEntreprise.Formations
Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL.Divers
Imports TurboDLL.FonctionsMAJ
Imports ClassImpression
Imports TurboDLL.Application

Imports System.Xml.XPath
Imports TurboDLL
Imports TurboDLL.Message


Imports Newtonsoft.Json

Imports DevExpress.XtraEditors.Controls

Partial Class FormServeurEbicsProfil
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BtnListePKCS11Auth_Click(sender As Object, e As EventArgs) Handles BtnListePKCS11Auth.Click

        Dim Registre As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
        ' A missing ETEBAC key gives the default "-1", which is passed to message 51159 as the
        ' path. The certificate file below is read whether or not the launch happened.
        Dim PathToETEBASOFT As String = Registre.LireINI("GENERAL", "ETEBAC", "-1")
        If System.IO.File.Exists(PathToETEBASOFT) Then
            ' The leading space separates these switches from the executable path, and the startup
            ' path is quoted so a folder name with spaces stays one argument.
            Dim str As String = " /detectionpkcs11 /mode=auth /pathcreation=" & """" & System.Windows.Forms.Application.StartupPath & """"
            LancerProcessus(PathToETEBASOFT, gfrmMainForm, str)
        Else
            AlerteAfficherMessage(51159, PathToETEBASOFT, "", "")
        End If

        ' All three list buttons read this same file, so it holds whatever the last detection run
        ' left on disk when LancerProcessus returns.
        Dim FichierRegistreCertificatMateriel As String = System.Windows.Forms.Application.StartupPath & "\Configuration_PKCS11.txt"

        ' A missing or zero-length file shows message 5380 and leaves the table and combo as they
        ' were.
        If System.IO.File.Exists(FichierRegistreCertificatMateriel) AndAlso My.Computer.FileSystem.GetFileInfo(FichierRegistreCertificatMateriel).Length > 0 Then
            ' Clearing first keeps repeated clicks from adding duplicate rows.
            DataTableListeCertificatPKCS11Auth.Clear()

            ' Lines of two characters or fewer, such as the empty piece after a final CRLF, are
            ' skipped below.
            Dim Y() As String = Split(System.IO.File.ReadAllText(FichierRegistreCertificatMateriel), vbCrLf)
            Dim x As String
            For Each x In Y
                If x.Length > 2 Then
                    ' The "provider=" test ignores case and may match anywhere in the line. Field
                    ' 0 is kept whole as ProviderName, and field 1 must be base64 DER certificate
                    ' bytes. Bad base64 throws here, because nothing in this handler catches it.
                    If InStr(x.ToLower, "provider=") > 0 Then
                        Dim ProviderName As String = Split(x, ";")(0)
                        Dim X509Certif As New System.Security.Cryptography.X509Certificates.X509Certificate2(Convert.FromBase64String(Split(x, ";")(1)))
                        Dim KeyUsages As String = ""

                        For Each Exten As X509Extension In X509Certif.Extensions
                            If Exten.Oid.Value = "2.5.29.15" Then
                                Dim extension As X509KeyUsageExtension = DirectCast(Exten, X509KeyUsageExtension)
                                ' The flags go through a String and back with CLng. For example,
                                ' DigitalSignature (0x80) becomes "128", and 128 And 128 is
                                ' nonzero, so the test passes.
                                KeyUsages = CInt(extension.KeyUsages)
                                If CLng(KeyUsages) And X509KeyUsageFlags.DigitalSignature Then
                                    ' Only the end date is checked: a certificate not yet valid
                                    ' (NotBefore in the future) is still listed.
                                    If Date.Compare(X509Certif.NotAfter, Now()) >= 0 Then
                                        If X509Certif.PublicKey.Key.KeySize >= 2048 Then
                                            Dim newRow As DataRow = DataTableListeCertificatPKCS11Auth.NewRow
                                            ' A CN of "_DEFAULT_" is displayed as "Tous
                                            ' utilisateurs". The Config string below still keeps
                                            ' the raw CN.
                                            newRow("Objet") = IIf(ExtractCN(X509Certif.Subject) = "_DEFAULT_", "Tous utilisateurs", ExtractCN(X509Certif.Subject))
                                            newRow("Emetteur") = IIf(ExtractCN(X509Certif.Issuer) = "_DEFAULT_", "Tous utilisateurs", ExtractCN(X509Certif.Issuer))
                                            newRow("Provider") = ProviderName
                                            newRow("ValidTo") = "Exp : " & FormatDateTime(X509Certif.NotAfter, vbShortDate)
                                            ' Builds "PKCS11;CN=<cn>;<provider
                                            ' field>;SN=<serial>;PEM=<base64>;". Once split on
                                            ' ";", field 1 is "CN=<cn>", which is what the
                                            ' location boxes' Enter handlers would show for this
                                            ' value.
                                            newRow("Config") = "PKCS11;CN=" & ExtractCN(X509Certif.Subject) & ";" & ProviderName & ";SN=" & X509Certif.SerialNumber & ";PEM=" & Split(x, ";")(1) & ";"

                                            Me.DataTableListeCertificatPKCS11Auth.Rows.Add(newRow)

                                        End If

                                    End If

                                End If
                            End If
                        Next

                    End If
                End If
            Next
            ' With no matching certificate, message 5381 is shown, but the empty table is still
            ' bound and its popup opened.
            If Me.DataTableListeCertificatPKCS11Auth.Rows.Count = 0 Then
                AlerteAfficherMessage(5381, Traduire("Détection certificat matériel"), "", "")
            End If

            ' The user sees the subject CN, while the selected value is the Config string that
            ' cboAuthPKCS11_EditValueChanged copies into txtEbicsAuth.
            Me.cboAuthPKCS11.Properties.DisplayMember = "Objet"
            Me.cboAuthPKCS11.Properties.ValueMember = "Config"
            Me.cboAuthPKCS11.Properties.DataSource = DataTableListeCertificatPKCS11Auth
            Me.cboAuthPKCS11.ShowPopup()

        Else
            AlerteAfficherMessage(5380, Traduire("Détection certificat matériel"), "", "")
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the authentication button, but it writes to the encryption table and its
    ''' "_Encr" columns, and filters on encipherment usages.
    ''' </summary>
    Private Sub BtnListePKCS11Encr_Click(sender As Object, e As EventArgs) Handles BtnListePKCS11Encr.Click

        Dim Registre As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
        Dim PathToETEBASOFT As String = Registre.LireINI("GENERAL", "ETEBAC", "-1")
        If System.IO.File.Exists(PathToETEBASOFT) Then
            ' mode=encr is the only difference from the authentication launch arguments.
            Dim str As String = " /detectionpkcs11 /mode=encr /pathcreation=" & """" & System.Windows.Forms.Application.StartupPath & """"
            LancerProcessus(PathToETEBASOFT, gfrmMainForm, str)
        Else
            AlerteAfficherMessage(51159, PathToETEBASOFT, "", "")
        End If

        Dim FichierRegistreCertificatMateriel As String = System.Windows.Forms.Application.StartupPath & "\Configuration_PKCS11.txt"

        If System.IO.File.Exists(FichierRegistreCertificatMateriel) AndAlso My.Computer.FileSystem.GetFileInfo(FichierRegistreCertificatMateriel).Length > 0 Then
            ' Cleared before refilling, so reopening the list never shows stale or doubled rows.
            DataTableListeCertificatPKCS11Encr.Clear()

            Dim Y() As String = Split(System.IO.File.ReadAllText(FichierRegistreCertificatMateriel), vbCrLf)
            Dim x As String
            For Each x In Y
                If x.Length > 2 Then
                    If InStr(x.ToLower, "provider=") > 0 Then
                        Dim ProviderName As String = Split(x, ";")(0)
                        Dim X509Certif As New System.Security.Cryptography.X509Certificates.X509Certificate2(Convert.FromBase64String(Split(x, ";")(1)))
                        Dim KeyUsages As String = ""

                        For Each Exten As X509Extension In X509Certif.Extensions
                            If Exten.Oid.Value = "2.5.29.15" Then
                                Dim extension As X509KeyUsageExtension = DirectCast(Exten, X509KeyUsageExtension)
                                KeyUsages = CInt(extension.KeyUsages)
                                ' Either bit is enough. For example, usages 48 (KeyEncipherment 32
                                ' plus DataEncipherment 16) give 32 Or 16 = 48, so the row is
                                ' kept, while 128 alone gives 0 and is skipped.
                                If (CLng(KeyUsages) And X509KeyUsageFlags.KeyEncipherment) Or (CLng(KeyUsages) And X509KeyUsageFlags.DataEncipherment) Then
                                    If Date.Compare(X509Certif.NotAfter, Now()) >= 0 Then
                                        If X509Certif.PublicKey.Key.KeySize >= 2048 Then
                                            Dim newRow As DataRow = DataTableListeCertificatPKCS11Encr.NewRow
                                            newRow("Objet_Encr") = IIf(ExtractCN(X509Certif.Subject) = "_DEFAULT_", "Tous utilisateurs", ExtractCN(X509Certif.Subject))
                                            newRow("Emetteur_Encr") = IIf(ExtractCN(X509Certif.Issuer) = "_DEFAULT_", "Tous utilisateurs", ExtractCN(X509Certif.Issuer))
                                            newRow("Provider_Encr") = ProviderName
                                            newRow("ValidTo_Encr") = "Exp : " & FormatDateTime(X509Certif.NotAfter, vbShortDate)
                                            newRow("Config_Encr") = "PKCS11;CN=" & ExtractCN(X509Certif.Subject) & ";" & ProviderName & ";SN=" & X509Certif.SerialNumber & ";PEM=" & Split(x, ";")(1) & ";"

                                            Me.DataTableListeCertificatPKCS11Encr.Rows.Add(newRow)

                                        End If

                                    End If

                                End If
                            End If
                        Next

                    End If
                End If
            Next


            ' An empty result still falls through to the binding and popup below, after message
            ' 5381.
            If Me.DataTableListeCertificatPKCS11Encr.Rows.Count = 0 Then
                AlerteAfficherMessage(5381, Traduire("Détection certificat matériel"), "", "")
            End If

            ' ValueMember "Config_Encr" is the column that both cboEncrPKCS11 handlers read back.
            Me.cboEncrPKCS11.Properties.DataSource = DataTableListeCertificatPKCS11Encr
            Me.cboEncrPKCS11.Properties.DisplayMember = "Objet_Encr"
            Me.cboEncrPKCS11.Properties.ValueMember = "Config_Encr"
            Me.cboEncrPKCS11.ShowPopup()

        Else
            AlerteAfficherMessage(5380, Traduire("Détection certificat matériel"), "", "")
        End If


    End Sub

    ''' <summary>
    ''' When the combo has no current row, GetColumnValue yields Nothing and txtEbicsEncr keeps its
    ''' text.
    ''' </summary>
    Private Sub cboEncrPKCS11_EditValueChanged(sender As Object, e As EventArgs) Handles cboEncrPKCS11.EditValueChanged

        If Not Me.cboEncrPKCS11.GetColumnValue("Config_Encr") Is Nothing Then
            txtEbicsEncr.Text = Me.cboEncrPKCS11.GetColumnValue("Config_Encr").ToString
        End If

    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs on the popup's Closed event. Closing the list copies the
    ''' current row's config again, even when the value did not change and so no EditValueChanged
    ''' was raised.
    ''' </summary>
    Private Sub cboEncrPKCS11_Leave(sender As Object, e As EventArgs) Handles cboEncrPKCS11.Closed

        If Not Me.cboEncrPKCS11.GetColumnValue("Config_Encr") Is Nothing Then
            txtEbicsEncr.Text = Me.cboEncrPKCS11.GetColumnValue("Config_Encr").ToString
        End If


    End Sub

    ''' <summary>
    ''' Keeps txtEbicsAuth equal to the Config column of the chosen row. With no row selected, the
    ''' text box is untouched.
    ''' </summary>
    Private Sub cboAuthPKCS11_EditValueChanged(sender As Object, e As EventArgs) Handles cboAuthPKCS11.EditValueChanged
        If Not Me.cboAuthPKCS11.GetColumnValue("Config") Is Nothing Then
            txtEbicsAuth.Text = Me.cboAuthPKCS11.GetColumnValue("Config").ToString
        End If
    End Sub

    ''' <summary>
    ''' Runs when the popup closes, so reselecting the same row still writes its config into
    ''' txtEbicsAuth.
    ''' </summary>
    Private Sub cboAuthPKCS11_Leave(sender As Object, e As EventArgs) Handles cboAuthPKCS11.Closed
        If Not Me.cboAuthPKCS11.GetColumnValue("Config") Is Nothing Then
            txtEbicsAuth.Text = Me.cboAuthPKCS11.GetColumnValue("Config").ToString
        End If
    End Sub

    ''' <summary>
    ''' Same copy as for the other roles, from the "Config_Sign" column into txtEbicsSign.
    ''' </summary>
    Private Sub cboSignPKCS11_EditValueChanged(sender As Object, e As EventArgs) Handles cboSignPKCS11.EditValueChanged

        If Not Me.cboSignPKCS11.GetColumnValue("Config_Sign") Is Nothing Then
            txtEbicsSign.Text = Me.cboSignPKCS11.GetColumnValue("Config_Sign").ToString
        End If
    End Sub

    ''' <summary>
    ''' Triggered by Closed, not by leaving the control, matching the authentication and encryption
    ''' combos.
    ''' </summary>
    Private Sub cboSignPKCS11_Leave(sender As Object, e As EventArgs) Handles cboSignPKCS11.Closed
        If Not Me.cboSignPKCS11.GetColumnValue("Config_Sign") Is Nothing Then
            txtEbicsSign.Text = Me.cboSignPKCS11.GetColumnValue("Config_Sign").ToString
        End If
    End Sub

    ''' <summary>
    ''' Signature variant of the list buttons. Unlike the other two, it hides the form while
    ''' detecting and reading, and shows it again at the end.
    ''' </summary>
    Private Sub BtnListePKCS11Sign_Click(sender As Object, e As EventArgs) Handles BtnListePKCS11Sign.Click

        Dim Registre As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
        Dim PathToETEBASOFT As String = Registre.LireINI("GENERAL", "ETEBAC", "-1")
        If System.IO.File.Exists(PathToETEBASOFT) Then
            ' mode=sign is the only change from the other launch arguments.
            Dim str As String = " /detectionpkcs11 /mode=sign /pathcreation=" & """" & System.Windows.Forms.Application.StartupPath & """"
            LancerProcessus(PathToETEBASOFT, gfrmMainForm, str)
        Else
            AlerteAfficherMessage(51159, PathToETEBASOFT, "", "")
        End If

        ' The form stays hidden through the launch and the parsing, and becomes visible again only
        ' when the last line of this handler runs.
        Me.Visible = False

        Dim FichierRegistreCertificatMateriel As String = System.Windows.Forms.Application.StartupPath & "\Configuration_PKCS11.txt"

        If System.IO.File.Exists(FichierRegistreCertificatMateriel) AndAlso My.Computer.FileSystem.GetFileInfo(FichierRegistreCertificatMateriel).Length > 0 Then
            DataTableListeCertificatPKCS11Sign.Clear()

            Dim Y() As String = Split(System.IO.File.ReadAllText(FichierRegistreCertificatMateriel), vbCrLf)
            Dim x As String
            For Each x In Y
                If x.Length > 2 Then
                    If InStr(x.ToLower, "provider=") > 0 Then
                        Dim ProviderName As String = Split(x, ";")(0)
                        Dim X509Certif As New System.Security.Cryptography.X509Certificates.X509Certificate2(Convert.FromBase64String(Split(x, ";")(1)))
                        Dim KeyUsages As String = ""

                        For Each Exten As X509Extension In X509Certif.Extensions
                            If Exten.Oid.Value = "2.5.29.15" Then
                                Dim extension As X509KeyUsageExtension = DirectCast(Exten, X509KeyUsageExtension)
                                KeyUsages = CInt(extension.KeyUsages)

                                ' Only the NonRepudiation bit (0x40, 64) is required; a
                                ' certificate with usages 128 alone is not listed for signing.
                                If CLng(KeyUsages) And X509KeyUsageFlags.NonRepudiation Then
                                    If Date.Compare(X509Certif.NotAfter, Now()) >= 0 Then
                                        If X509Certif.PublicKey.Key.KeySize >= 2048 Then
                                            Dim newRow As DataRow = DataTableListeCertificatPKCS11Sign.NewRow
                                            newRow("Objet_Sign") = IIf(ExtractCN(X509Certif.Subject) = "_DEFAULT_", "Tous utilisateurs", ExtractCN(X509Certif.Subject))
                                            newRow("Emetteur_Sign") = IIf(ExtractCN(X509Certif.Issuer) = "_DEFAULT_", "Tous utilisateurs", ExtractCN(X509Certif.Issuer))
                                            newRow("Provider_Sign") = ProviderName
                                            newRow("ValidTo_Sign") = "Exp : " & FormatDateTime(X509Certif.NotAfter, vbShortDate)

                                            newRow("Config_Sign") = "PKCS11;CN=" & ExtractCN(X509Certif.Subject) & ";" & ProviderName & ";SN=" & X509Certif.SerialNumber & ";PEM=" & Split(x, ";")(1) & ";"

                                            Me.DataTableListeCertificatPKCS11Sign.Rows.Add(newRow)

                                        End If

                                    End If
                                End If
                            End If
                        Next

                    End If
                End If
            Next

            ' Message 5381 is followed by binding and opening an empty popup, as in the other list
            ' buttons.
            If Me.DataTableListeCertificatPKCS11Sign.Rows.Count = 0 Then
                AlerteAfficherMessage(5381, Traduire("Détection certificat matériel"), "", "")
            End If

            ' The combo's value is the "Config_Sign" string, which the handlers above copy into
            ' txtEbicsSign.
            Me.cboSignPKCS11.Properties.DataSource = DataTableListeCertificatPKCS11Sign
            Me.cboSignPKCS11.Properties.DisplayMember = "Objet_Sign"
            Me.cboSignPKCS11.Properties.ValueMember = "Config_Sign"
            Me.cboSignPKCS11.ShowPopup()

        Else
            AlerteAfficherMessage(5380, Traduire("Détection certificat matériel"), "", "")
        End If


        ' Shows the form again after the popup has been opened on the filled or empty list.
        Me.Visible = True

    End Sub

    ''' <summary>
    ''' Shows field 1 of the encryption configuration. Text without a ";" (none set yet) leaves
    ''' the box as it is.
    ''' </summary>
    Private Sub txtEncrPKSC12Location_Enter(sender As Object, e As EventArgs) Handles txtEncrPKSC12Location.Enter
        ' Arms the next MouseDown so it selects only the file name instead of placing the caret.
        isEntered = True

        If txtEbicsEncr.Text.Contains(";") Then Me.txtEncrPKSC12Location.Text = txtEbicsEncr.Text.Split(";"c)(1)

    End Sub

    Private Sub txtSignPKSC12Location_Enter(sender As Object, e As EventArgs) Handles txtSignPKSC12Location.Enter
        isEntered = True
        ' Hardware (PKCS11) or CAPI signature configs are not copied into the location box; the
        ' test is case-sensitive. Unlike the other two Enter handlers, this one returns without
        ' comparing anything else.
        If (txtEbicsSign.Text.ToString.Contains("PKCS11") OrElse txtEbicsSign.Text.ToString.Contains("CAPI")) Then
            Return
        End If
        ' For a PKCS#12 signature config, field 1 is copied; without a ";", the box keeps what it
        ' has.
        If txtEbicsSign.Text.Contains(";") Then Me.txtSignPKSC12Location.Text = txtEbicsSign.Text.Split(";"c)(1)

    End Sub

    ''' <summary>
    ''' Shows field 1 of the authentication configuration. Text without a ";" (none set yet)
    ''' leaves the box as it is.
    ''' </summary>
    Private Sub txtAuthPKSC12Location_Enter(sender As Object, e As EventArgs) Handles txtAuthPKSC12Location.Enter
        ' Arms txtAuthPKSC12Location_MouseMove, which selects the file name once the pointer next
        ' moves over the box.
        isEntered = True
        If txtEbicsAuth.Text.Contains(";") Then txtAuthPKSC12Location.Text = txtEbicsAuth.Text.Split(";"c)(1)
    End Sub


    Private Sub txtEncrPKSC12Location_MouseDown(sender As Object, e As MouseEventArgs) Handles txtEncrPKSC12Location.MouseDown
        If isEntered Then
            Me.txtEncrPKSC12Location.Select(Me.txtEncrPKSC12Location.Text.LastIndexOf("\") + 1, IO.Path.GetFileNameWithoutExtension(Me.txtEncrPKSC12Location.Text).Length)
        End If
        ' Cleared on every mouse-down, so only the first click after entering selects the name;
        ' later clicks place the caret normally.
        isEntered = False
    End Sub

    Private Sub txtSignPKSC12Location_MouseDown(sender As Object, e As MouseEventArgs) Handles txtSignPKSC12Location.MouseDown
        ' The selection is also skipped while txtEbicsSign holds a PKCS11 or CAPI config, matching
        ' the Enter handler, which left the box alone in that case.
        If isEntered AndAlso (Not txtEbicsSign.Text.ToString.Contains("PKCS11") And Not txtEbicsSign.Text.ToString.Contains("CAPI")) Then
            Me.txtSignPKSC12Location.Select(Me.txtSignPKSC12Location.Text.LastIndexOf("\") + 1, IO.Path.GetFileNameWithoutExtension(Me.txtSignPKSC12Location.Text).Length)
        End If
        isEntered = False
    End Sub

    ''' <summary>
    ''' Unlike the other two boxes, this one reacts to MouseMove, so the name is selected as soon as
    ''' the pointer moves over the box after entering, without needing a click.
    ''' </summary>
    Private Sub txtAuthPKSC12Location_MouseMove(sender As Object, e As MouseEventArgs) Handles txtAuthPKSC12Location.MouseMove
        If isEntered Then
            Me.txtAuthPKSC12Location.Select(Me.txtAuthPKSC12Location.Text.LastIndexOf("\") + 1, IO.Path.GetFileNameWithoutExtension(Me.txtAuthPKSC12Location.Text).Length)
        End If
        ' The flag is cleared on the first move, so further movement does not reset the user's own
        ' selection.
        isEntered = False
    End Sub

End Class

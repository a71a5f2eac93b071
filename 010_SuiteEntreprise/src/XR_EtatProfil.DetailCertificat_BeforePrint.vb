' Fills the certificate detail band of the profile report, one server per print pass. The server
' name comes from dvServeur at intIndex, and its id is used to look up profile rows in
' dvEbicsProfil. For each of the signature, authentication and encryption configuration strings,
' the code picks one of two displays. A string containing ";CN=" is shown as hardware: common
' name, serial and the decoded certificate's issuer CN and expiry date, with its detail group
' header visible. Any other string is shown as software, and that header is hidden. intIndex is
' incremented at the end, so each BeforePrint reads the next server row.
Imports System.Security.Cryptography.X509Certificates
Imports TurboDLL.General

Partial Public Class XR_EtatProfil
    Inherits DevExpress.XtraReports.UI.XtraReport


    Private Sub DetailCertificat_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCertificat.BeforePrint

        lblServeur_Value.Text = dvServeur.Item(intIndex).Item("NOM_SERVEUR")

        ' FindRows matches on the view's sort key; only dr(0), the first matching profile row, is
        ' read below.
        Dim dr() As DataRowView = dvEbicsProfil.FindRows(dvServeur.Item(intIndex).Item("ID_SERVEUR"))
        Dim Pos1%
        Dim Pos2%

        Dim strCertifSign$ = dr(0).Item("CERT_SIGN_CONFIG").ToString
        If strCertifSign.Contains(";CN=") Then

            lblCertificatSign_Value.Text = ""
            lblTypeCertifSign_Value.Text = Traduire("Matériel")

            Pos1 = strCertifSign.IndexOf(";CN=") + ";CN=".Length
            ' The value runs from just after the marker to the next ";", e.g.
            ' "x;CN=ABC;SN=12;PEM=b64data;" gives "ABC" here and "12" for SN.
            lblCommonNameSign_Value.Text = strCertifSign.Substring(Pos1, strCertifSign.IndexOf(";", Pos1) - Pos1)

            Pos1 = strCertifSign.IndexOf(";SN=") + ";SN=".Length
            lblSNCertifSign_Value.Text = strCertifSign.Substring(Pos1, strCertifSign.IndexOf(";", Pos1) - Pos1)

            Pos1 = strCertifSign.IndexOf(";PEM=") + ";PEM=".Length
            ' Pos2 is a length, not a position: it measures from the PEM start to the last ";", so
            ' PEM must be the final field and end with ";" (giving "b64data" above).
            Pos2 = strCertifSign.LastIndexOf(";") - Pos1
            Dim Base64Val$ = strCertifSign.Substring(Pos1, Pos2)
            Dim certif509 As X509Certificate2 = New X509Certificate2(Convert.FromBase64String(Base64Val))

            lblAcRootSign_Value.Text = General.ExtractCN(certif509.Issuer)
            lblDatePeremptionSign_Value.Text = certif509.NotAfter.ToShortDateString

            GroupHeaderDetailSign.Visible = True
        Else

            lblTypeCertifSign_Value.Text = Traduire("Logiciel")
            ' This starts after the first ";" and drops the final character, e.g. "1;path;" (index
            ' 1, length 7) gives Substring(2, 4) = "path".
            lblCertificatSign_Value.Text = strCertifSign.Substring(strCertifSign.IndexOf(";") + 1, strCertifSign.Length - strCertifSign.IndexOf(";") - 2)

            GroupHeaderDetailSign.Visible = False
        End If


        ' Same parsing as the signature block, applied to the authentication configuration.
        Dim strCertifAuth$ = dr(0).Item("CERT_AUTH_CONFIG").ToString
        If strCertifAuth.Contains(";CN=") Then

            lblCertificatAuth_Value.Text = ""
            lblTypeCertifAuth_Value.Text = Traduire("Matériel")

            Pos1 = strCertifAuth.IndexOf(";CN=") + ";CN=".Length
            lblCommonNameAuth_Value.Text = strCertifAuth.Substring(Pos1, strCertifAuth.IndexOf(";", Pos1) - Pos1)

            Pos1 = strCertifAuth.IndexOf(";SN=") + ";SN=".Length
            lblSNCertifAuth_Value.Text = strCertifAuth.Substring(Pos1, strCertifAuth.IndexOf(";", Pos1) - Pos1)

            Pos1 = strCertifAuth.IndexOf(";PEM=") + ";PEM=".Length
            Pos2 = strCertifAuth.LastIndexOf(";") - Pos1
            Dim Base64Val$ = strCertifAuth.Substring(Pos1, Pos2)
            Dim certif509 As X509Certificate2 = New X509Certificate2(Convert.FromBase64String(Base64Val))

            lblAcRootAuth_Value.Text = General.ExtractCN(certif509.Issuer)
            lblDatePeremptionAuth_Value.Text = certif509.NotAfter.ToShortDateString

            GroupHeaderDetailAuth.Visible = True
        Else

            lblTypeCertifAuth_Value.Text = Traduire("Logiciel")
            lblCertificatAuth_Value.Text = strCertifAuth.Substring(strCertifAuth.IndexOf(";") + 1, strCertifAuth.Length - strCertifAuth.IndexOf(";") - 2)

            GroupHeaderDetailAuth.Visible = False
        End If


        ' Same parsing again, for the encryption configuration.
        Dim strCertifEncr$ = dr(0).Item("CERT_ENCR_CONFIG").ToString
        If strCertifEncr.Contains(";CN=") Then

            lblCertificatEncr_Value.Text = ""
            lblTypeCertifEncr_Value.Text = Traduire("Matériel")

            Pos1 = strCertifEncr.IndexOf(";CN=") + ";CN=".Length
            lblCommonNameEncr_Value.Text = strCertifEncr.Substring(Pos1, strCertifEncr.IndexOf(";", Pos1) - Pos1)

            Pos1 = strCertifEncr.IndexOf(";SN=") + ";SN=".Length
            lblSNCertifEncr_Value.Text = strCertifEncr.Substring(Pos1, strCertifEncr.IndexOf(";", Pos1) - Pos1)

            Pos1 = strCertifEncr.IndexOf(";PEM=") + ";PEM=".Length
            Pos2 = strCertifEncr.LastIndexOf(";") - Pos1
            Dim Base64Val$ = strCertifEncr.Substring(Pos1, Pos2)
            Dim certif509 As X509Certificate2 = New X509Certificate2(Convert.FromBase64String(Base64Val))

            lblAcRootEncr_Value.Text = General.ExtractCN(certif509.Issuer)
            lblDatePeremptionEncr_Value.Text = certif509.NotAfter.ToShortDateString

            GroupHeaderDetailEncr.Visible = True
        Else

            lblTypeCertifEncr_Value.Text = Traduire("Logiciel")
            lblCertificatEncr_Value.Text = strCertifEncr.Substring(strCertifEncr.IndexOf(";") + 1, strCertifEncr.Length - strCertifEncr.IndexOf(";") - 2)

            GroupHeaderDetailEncr.Visible = False
        End If

        ' Advancing here makes the next detail print read the following server row.
        intIndex = intIndex + 1
    End Sub

End Class

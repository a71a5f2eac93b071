' Prints the EBICS initialisation letters for one profile as a DevExpress report, with one pass of
' the detail band per letter. The report-level BeforePrint loads the profile's server name,
' HostID, UserID, PartnerID, the three Base64 certificates with their hashes and the INI and HIA
' flags into a DataTable that the class keeps. It then sets how many times the detail band repeats
' with no data rows. Each detail pass calls RemplirLettre with a counter that the report
' BeforePrint resets to zero. That counter and the INI/HIA flags choose which certificate (A005
' signature, E002 encryption or X002 authentication) fills the shared labels. Only the first row
' of the query result is ever read.
Imports TurboDLL.Alerte1
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.Transmission
Imports TurboDLL.Transmission.ClassTranfertSession
Imports TurboDLL.Transmission.ClsEbics
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography.X509Certificates

Imports TurboDLL.BaseDeDonnees
Imports System.Data.SqlClient

Imports TurboDLL.AccesModules
Imports TurboDLL.UtilisateurActuel
Imports TurboDLL.General


''' <summary>
''' The number of pages comes from RepeatCountOnEmptyDataSource rather than from data rows, and
''' every page is the same detail band refilled with other values.
''' </summary>
Public Class XR_TRANS_OperationDefaut_LettreInitialisation
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Zero-based index of the detail pass about to print. It is reset to 0 at each report
    ''' BeforePrint so that a new generation starts again with the first letter, and
    ''' Detail_BeforePrint increments it after each pass.
    ''' </summary>
    Private intParcourir As Integer = 0

    ''' <summary>
    ''' Profile key, written as a number into the WHERE clause of the query in Me_BeforePrint.
    ''' </summary>
    Private intIdProfil As Integer = 0

    ''' <summary>
    ''' Query result filled in Me_BeforePrint and read by RemplirLettre. It stays Nothing until the
    ''' first report BeforePrint, and RemplirLettre returns early while it is Nothing or has no
    ''' rows.
    ''' </summary>
    Private objDataTableServEbicsProfil As DataTable = Nothing
    ''' <summary>
    ''' When False, the INI/HIA flags are ignored and all three letters print. When True, the flags
    ''' decide which letters print. True is the default and the value the one-argument constructor
    ''' leaves; being public, it can also be changed after construction and before printing.
    ''' </summary>
    Public blnControleINIHIA As Boolean = True

    Public Sub New(ByVal IdProfil As Integer)
        Try

            ' Cet appel à la méthode est requis par le concepteur.
            InitializeComponent()

            ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
            intIdProfil = IdProfil


            ' Traduction de la form
            '----------------------
            GeneralRechercherControlATraduireEtat(Me)


        Catch ex As Exception
            ' The original message loses its last character and gets the text after the last dot
            ' of Me.ToString appended. For example, a message "Erreur." becomes "Erreur dans la
            ' création de " followed by that text.
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & _
                                 " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    ''' <summary>
    ''' Same steps as the first constructor, plus the INI/HIA control setting. Unlike the first
    ''' constructor, it does not call GeneralRechercherControlATraduireEtat.
    ''' </summary>
    Public Sub New(ByVal IdProfil As Integer, ByVal _blnControleINIHIA As Boolean)
        Try

            ' Cet appel à la méthode est requis par le concepteur.
            InitializeComponent()

            ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
            intIdProfil = IdProfil

            ' Overrides the field's default of True, so False here makes the report print all
            ' three letters whatever the flags say.
            blnControleINIHIA = _blnControleINIHIA


        Catch ex As Exception
            ' Same message rewrite as in the first constructor.
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & _
                                 " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub


    ''' <summary>
    ''' Runs before the report is generated, so the table and the repeat count are set before the
    ''' first detail pass reads them.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        ' Without this reset, a second generation of the same report instance would start at index
        ' 3 or more and match no letter.
        intParcourir = 0
        ' Lets the detail band print although it has no data rows; the repeat count set below then
        ' gives the number of letters.
        Detail.PrintOnEmptyDataSource = True


        '++ Récupération de la table des certificats
        '--------------------------------------------
        Dim strSql As String = " SELECT SERVEUR.NOM_SERVEUR AS NOM_SERVEUR, " & _
                " SERV_EBICS.HOSTID AS HOSTID, " & _
               " SERV_EBICS_PROFIL.USERID AS USERID, " & _
               " SERV_EBICS_PROFIL.PARTNERID AS PARTNERID, " & _
                " SERV_EBICS_PROFIL.CERT_AUTH_X509 AS CERT_AUTH_X509, " & _
               " SERV_EBICS_PROFIL.CERT_AUTH_HASH AS CERT_AUTH_HASH, " & _
               " SERV_EBICS_PROFIL.CERT_ENCR_X509 AS CERT_ENCR_X509, " & _
               " SERV_EBICS_PROFIL.CERT_ENCR_HASH AS CERT_ENCR_HASH, " & _
               " SERV_EBICS_PROFIL.CERT_SIGN_X509 AS CERT_SIGN_X509, " & _
               " SERV_EBICS_PROFIL.CERT_SIGN_HASH AS CERT_SIGN_HASH, " & _
               " SERV_EBICS_PROFIL.INI AS INI, " & _
               " SERV_EBICS_PROFIL.HIA AS HIA " & _
               " FROM (SERVEUR INNER JOIN SERV_EBICS ON SERVEUR.ID_SERVEUR = SERV_EBICS.ID_SERVEUR) INNER JOIN SERV_EBICS_PROFIL ON SERVEUR.ID_SERVEUR = SERV_EBICS_PROFIL.ID_SERVEUR " & _
                " WHERE ID_PROFIL = " & intIdProfil & " ; "

        ' The query joins SERVEUR to SERV_EBICS and SERV_EBICS_PROFIL on ID_SERVEUR and filters on
        ' the profile id. If several rows come back, only Rows(0) is used afterwards.
        objDataTableServEbicsProfil = RecupererDonneesBase(strSql, ModuleTransmission.BDD)


        ' With no row, alert 8108 is shown with the SQL text. The method then returns before any
        ' repeat count is set, and RemplirLettre also returns early, so the detail band keeps its
        ' labels as they were.
        If objDataTableServEbicsProfil Is Nothing OrElse _
        objDataTableServEbicsProfil.Rows.Count = 0 Then

            'Pour l'instant
            '---------------------------------------------------------------------------
            'Alerte Table SERV EBICS PROFIL : Enregistrement lu(s) pour cette opération
            '---------------------------------------------------------------------------
            AlerteAfficherMessage(8108, strSql)
            Return
        End If

        '/!\ le rapport selectionne joue avec les donnees suivantes:
        'INI OK / HIA OK
        'INI OK
        'HIA OK


        If blnControleINIHIA = False Then
            ' Control disabled: three passes, which RemplirLettre fills as A005, E002, X002 in
            ' that order.
            Detail.RepeatCountOnEmptyDataSource = 3
        Else
            ' Both flags equal to the exact text "OK": three letters. And evaluates both sides
            ' here, so both columns are always read.
            If TransformeCStr(objDataTableServEbicsProfil.Rows(0)("INI"), False, True) = "OK" And TransformeCStr(objDataTableServEbicsProfil.Rows(0)("HIA"), False, True) = "OK" Then
                Detail.RepeatCountOnEmptyDataSource = 3
            Else
                If TransformeCStr(objDataTableServEbicsProfil.Rows(0)("INI"), False, True) = "OK" And _
                     TransformeCStr(objDataTableServEbicsProfil.Rows(0)("HIA"), False, True) <> "OK" Then
                    ' INI only: one pass, which RemplirLettre fills with the A005 letter.
                    Detail.RepeatCountOnEmptyDataSource = 1
                Else
                    If TransformeCStr(objDataTableServEbicsProfil.Rows(0)("INI"), False, True) <> "OK" And TransformeCStr(objDataTableServEbicsProfil.Rows(0)("HIA"), False, True) = "OK" Then
                        ' HIA only: two passes, E002 then X002. If neither flag is "OK" while the
                        ' control is on, no branch assigns the count, so it keeps its earlier
                        ' value, and RemplirLettre matches no branch and sets nothing.
                        Detail.RepeatCountOnEmptyDataSource = 2
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Called before each detail pass. It hands over the current index and then advances it, so
    ''' passes 0, 1 and 2 receive the letters in the order RemplirLettre maps them.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' The index must be passed before the increment; swapping these two lines would skip the
        ' first letter of every case.
        RemplirLettre(intParcourir)
        intParcourir = intParcourir + 1
    End Sub

    ''' <summary>
    ''' The parameter shadows the field of the same name, so this method only reads the value passed
    ''' in and never changes the counter. The branch is chosen from the same first-row flags as in
    ''' Me_BeforePrint. Both flags OK or control off maps 0/1/2 to A005/E002/X002; INI only maps 0
    ''' to A005; HIA only maps 0/1 to E002/X002. Every letter overwrites the same labels, so each
    ''' field is set again on every pass.
    ''' </summary>
    Private Sub RemplirLettre(ByVal intParcourir As Integer)
        'Remplir la lettre d'initialisation en fonction des données du DataTable
        'Lettre d'initialisation INI A005
        'Lettre d'initialisation 'HIA E002
        'Lettre d'initialisation 'HIA X0 02

        If objDataTableServEbicsProfil Is Nothing OrElse objDataTableServEbicsProfil.Rows.Count = 0 Then
            ' Guard for the case where Me_BeforePrint found no row; there is nothing to fill.
            Return
        End If

        ' And binds tighter than OrElse, so this reads (INI = "OK" And HIA = "OK") OrElse control
        ' off. With the control off, this branch wins whatever the flags hold, which matches the
        ' count of 3 set earlier.
        If TransformeCStr(objDataTableServEbicsProfil.Rows(0)("INI"), False, True) = "OK" And TransformeCStr(objDataTableServEbicsProfil.Rows(0)("HIA"), False, True) = "OK" OrElse blnControleINIHIA = False Then
            'OK _____confirmer les deux lettres

            'Certificat de signature électronique ""A005""
            'Certificat de chiffrement ""E002""
            'Certificat d'identification et d'authentification ""X002""

            If intParcourir = 0 Then
                'Remplir lettre A005
                lblTitre.Text = Traduire("Lettre d'initialisation INI (A005)")

                ' Timestamp taken when this pass is filled, as day/month/year with a 24-hour
                ' clock.
                lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

                lblHostId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("HOSTID"), False, True)
                lblUserId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("USERID"), False, True)
                lblPartnerId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("PARTNERID"), False, True)
                ' The version code is fixed text, not read from the table.
                lblESVersion.Text = "A005"
                lblServeur.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("NOM_SERVEUR"), False, True)
                lblCertificate.Text = Traduire("Certificat de signature électronique")


                ' The column must hold Base64 text. Invalid text makes FromBase64String throw
                ' FormatException, and bytes that are not a certificate make the X509Certificate2
                ' constructor throw; both exceptions leave the print event.
                Dim destination As Byte() = Convert.FromBase64String(objDataTableServEbicsProfil.Rows(0)("CERT_SIGN_X509"))

                'Les informations du certifcat
                Dim certificat As New X509Certificate2(destination)

                ' Equal issuer and subject distinguished names mean a self-signed certificate, and
                ' the issued-to/issued-by cell is then emptied and hidden. Otherwise it shows both
                ' names, each passed through ExtractCN, on two lines joined by CR LF.
                If certificat.IssuerName.Name = certificat.SubjectName.Name Then
                    XrTableCellCertificate.Text = ""
                    XrTableCellCertificate.Visible = False
                Else
                    XrTableCellCertificate.Text = Traduire("Certificat delivré à :") & " " & ExtractCN((certificat.SubjectName.Name)) & Chr(13) & Chr(10) & _
                    Traduire("Certificat delivré par :") & " " & ExtractCN((certificat.IssuerName.Name))
                    ' Visibility is set on both sides because the same cell is reused by the next
                    ' letter and would otherwise keep the previous state.
                    XrTableCellCertificate.Visible = True
                End If

                ' What is printed is the Base64 text as stored, not the decoded bytes.
                rtbCertificate.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("CERT_SIGN_X509"), False, True)


                'Remplir la partie du milieu Hash optimisation
                Dim strOptimisable10 As String = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("CERT_SIGN_HASH"), False, True)


                ' Mid is 1-based and cuts four 23-character pieces at positions 1, 25, 49 and 73,
                ' skipping characters 24, 48 and 72. For a 32-byte hash written as hex pairs
                ' separated by single spaces (95 characters), each piece holds eight pairs and the
                ' skipped characters are the separators. A shorter value gives shorter or empty
                ' pieces rather than an error, and anything past character 95 is dropped.
                Dim strCaractere1 As String = Mid(strOptimisable10, 1, 23)
                Dim strCaractere2 As String = Mid(strOptimisable10, 25, 23)
                Dim strCaractere3 As String = Mid(strOptimisable10, 49, 23)
                Dim strCaractere4 As String = Mid(strOptimisable10, 73, 23)


                ' The four pieces are stacked on four lines separated by CR LF.
                rtbHash1.Text = strCaractere1 & Chr(13) & Chr(10) & _
                    strCaractere2 & Chr(13) & Chr(10) & _
                    strCaractere3 & Chr(13) & Chr(10) & _
                    strCaractere4
                lblConfirm.Text = Traduire("Je confirme le certificat de ma signature électronique")
            End If

            ' Second pass of the three-letter case: the encryption certificate, built in the same
            ' way as A005 but from the ENCR columns.
            If intParcourir = 1 Then
                'Remplir lettre E002
                lblTitre.Text = Traduire("Lettre d'initialisation HIA (E002)")

                lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

                lblHostId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("HOSTID"), False, True)
                lblUserId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("USERID"), False, True)
                lblPartnerId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("PARTNERID"), False, True)
                lblESVersion.Text = "E002"
                lblServeur.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("NOM_SERVEUR"), False, True)
                lblCertificate.Text = Traduire("Certificat de chiffrement")


                ' Here the Base64 text is shown before decoding, so if decoding throws, this box
                ' already holds the new certificate while other fields remain from the previous
                ' pass.
                rtbCertificate.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("CERT_ENCR_X509"), False, True)

                ' Same Base64 and certificate requirements as for the signature certificate.
                Dim destination As Byte() = Convert.FromBase64String(objDataTableServEbicsProfil.Rows(0)("CERT_ENCR_X509"))

                'Les informations du certifcat
                Dim certificat As New X509Certificate2(destination)

                If certificat.IssuerName.Name = certificat.SubjectName.Name Then
                    XrTableCellCertificate.Text = ""
                    XrTableCellCertificate.Visible = False
                Else
                    XrTableCellCertificate.Text = Traduire("Certificat delivré à :") & " " & ExtractCN((certificat.SubjectName.Name)) & Chr(13) & Chr(10) & _
                     Traduire("Certificat delivré par :") & " " & ExtractCN((certificat.IssuerName.Name))
                    XrTableCellCertificate.Visible = True
                End If

                'Remplir la partie du milieu Hash optimisation
                Dim strOptimisable11 As String = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("CERT_ENCR_HASH"), False, True)


                ' Same 23-character split at positions 1, 25, 49 and 73 as for A005.
                Dim strCaractere1 As String = Mid(strOptimisable11, 1, 23)
                Dim strCaractere2 As String = Mid(strOptimisable11, 25, 23)
                Dim strCaractere3 As String = Mid(strOptimisable11, 49, 23)
                Dim strCaractere4 As String = Mid(strOptimisable11, 73, 23)


                rtbHash1.Text = strCaractere1 & Chr(13) & Chr(10) & _
                    strCaractere2 & Chr(13) & Chr(10) & _
                    strCaractere3 & Chr(13) & Chr(10) & _
                    strCaractere4
                lblConfirm.Text = Traduire("Je confirme le certificat de chiffrement")
            End If

            ' Third and last pass of the three-letter case: the authentication certificate, taken
            ' from the AUTH columns.
            If intParcourir = 2 Then
                'Remplir lettre X002
                lblTitre.Text = Traduire("Lettre d'initialisation HIA (X002)")

                lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

                lblHostId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("HOSTID"), False, True)
                lblUserId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("USERID"), False, True)
                lblPartnerId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("PARTNERID"), False, True)
                lblESVersion.Text = "X002"
                lblServeur.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("NOM_SERVEUR"), False, True)
                lblCertificate.Text = Traduire("Certificat d'identification et d'authentification")


                rtbCertificate.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("CERT_AUTH_X509"), False, True)


                ' The same decoding rules apply; a failure here stops the third letter after the
                ' first two have been filled.
                Dim destination As Byte() = Convert.FromBase64String(objDataTableServEbicsProfil.Rows(0)("CERT_AUTH_X509"))

                'Les informations du certifcat
                Dim certificat As New X509Certificate2(destination)

                If certificat.IssuerName.Name = certificat.SubjectName.Name Then
                    XrTableCellCertificate.Text = ""
                    XrTableCellCertificate.Visible = False
                Else
                    XrTableCellCertificate.Text = Traduire("Certificat delivré à :") & " " & ExtractCN((certificat.SubjectName.Name)) & Chr(13) & Chr(10) & _
                  Traduire("Certificat delivré par :") & " " & ExtractCN((certificat.IssuerName.Name))
                    XrTableCellCertificate.Visible = True
                End If

                'Remplir la partie du milieu Hash optimisation
                Dim strOptimisable1 As String = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("CERT_AUTH_HASH"), False, True)

                ' Same four-piece split of the hash.
                Dim strCaractere1 As String = Mid(strOptimisable1, 1, 23)
                Dim strCaractere2 As String = Mid(strOptimisable1, 25, 23)
                Dim strCaractere3 As String = Mid(strOptimisable1, 49, 23)
                Dim strCaractere4 As String = Mid(strOptimisable1, 73, 23)


                rtbHash1.Text = strCaractere1 & Chr(13) & Chr(10) & _
                    strCaractere2 & Chr(13) & Chr(10) & _
                    strCaractere3 & Chr(13) & Chr(10) & _
                    strCaractere4
                lblConfirm.Text = Traduire("Je confirme le certificat d'identification et d'authentification")
            End If

        ElseIf TransformeCStr(objDataTableServEbicsProfil.Rows(0)("INI"), False, True) = "OK" And TransformeCStr(objDataTableServEbicsProfil.Rows(0)("HIA"), False, True) <> "OK" Then
            'paramétrer selon les cas qui suivent
            'INI OK / HIA <> OK
            'Remplir uniquement la lettre A005

            'Certificat de signature électronique ""A005""
            'Certificat de chiffrement ""E002""
            'Certificat d'identification et d'authentification ""X002""

            If intParcourir = 0 Then
                'Remplir lettre A005
                lblTitre.Text = Traduire("Lettre d'initialisation INI (A005)")

                ' INI-only branch: only index 0 is handled, which matches the repeat count of 1.
                ' Any later index would match nothing and leave the labels as the previous pass
                ' set them.
                lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

                lblHostId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("HOSTID"), False, True)
                lblUserId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("USERID"), False, True)
                lblPartnerId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("PARTNERID"), False, True)
                lblESVersion.Text = "A005"
                lblServeur.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("NOM_SERVEUR"), False, True)
                lblCertificate.Text = Traduire("Certificat de signature électronique")

                rtbCertificate.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("CERT_SIGN_X509"), False, True)

                'Texte certificat

                'Les informations du certifcat
                Dim destination As Byte() = Convert.FromBase64String(objDataTableServEbicsProfil.Rows(0)("CERT_SIGN_X509"))

                ' A self-signed certificate is detected by the same issuer/subject comparison as
                ' in the three-letter case.
                Dim certificat As New X509Certificate2(destination)

                If certificat.IssuerName.Name = certificat.SubjectName.Name Then
                    XrTableCellCertificate.Text = ""
                    XrTableCellCertificate.Visible = False
                Else
                    XrTableCellCertificate.Text = Traduire("Certificat delivré à :") & " " & ExtractCN((certificat.SubjectName.Name)) & Chr(13) & Chr(10) & _
                 Traduire("Certificat delivré par :") & " " & ExtractCN((certificat.IssuerName.Name))
                    XrTableCellCertificate.Visible = True
                End If

                'Remplir la partie du milieu Hash optimisation
                Dim strOptimisable2 As String = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("CERT_SIGN_HASH"), False, True)

                ' Same four-piece split of the signature hash as in the three-letter case.
                Dim strCaractere1 As String = Mid(strOptimisable2, 1, 23)
                Dim strCaractere2 As String = Mid(strOptimisable2, 25, 23)
                Dim strCaractere3 As String = Mid(strOptimisable2, 49, 23)
                Dim strCaractere4 As String = Mid(strOptimisable2, 73, 23)


                rtbHash1.Text = strCaractere1 & Chr(13) & Chr(10) & _
                    strCaractere2 & Chr(13) & Chr(10) & _
                    strCaractere3 & Chr(13) & Chr(10) & _
                    strCaractere4
                lblConfirm.Text = Traduire("Je confirme le certificat de ma signature électronique")

            End If

        ElseIf TransformeCStr(objDataTableServEbicsProfil.Rows(0)("INI"), False, True) <> "OK" And TransformeCStr(objDataTableServEbicsProfil.Rows(0)("HIA"), False, True) = "OK" Then
            'paramétrer selon les cas qui suivent

            'Remplir la lettre d'initialisation E002
            'Remplir la lettre d'initialisation X002

            'Certificat de chiffrement ""E002""
            'Certificat d'identification et d'authentification ""X002""


            If intParcourir = 0 Then
                'Remplir lettre E002
                lblTitre.Text = Traduire("Lettre d'initialisation HIA (E002)")

                ' HIA-only branch: index 0 is the E002 letter and index 1 the X002 letter, shifted
                ' down by one from the three-letter case because A005 is not printed.
                lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

                lblHostId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("HOSTID"), False, True)
                lblUserId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("USERID"), False, True)
                lblPartnerId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("PARTNERID"), False, True)
                lblESVersion.Text = "E002"
                lblServeur.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("NOM_SERVEUR"), False, True)
                lblCertificate.Text = Traduire("Certificat de chiffrement")


                rtbCertificate.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("CERT_ENCR_X509"), False, True)

                'Texte certificat


                Dim destination As Byte() = Convert.FromBase64String(objDataTableServEbicsProfil.Rows(0)("CERT_ENCR_X509"))

                'Les informations du certifcat
                Dim certificat As New X509Certificate2(destination)

                ' The cell's visibility is reset here as well, because a previous generation may
                ' have left it hidden.
                If certificat.IssuerName.Name = certificat.SubjectName.Name Then
                    XrTableCellCertificate.Text = ""
                    XrTableCellCertificate.Visible = False
                Else
                    XrTableCellCertificate.Text = Traduire("Certificat delivré à :") & " " & ExtractCN((certificat.SubjectName.Name)) & Chr(13) & Chr(10) & _
                 Traduire("Certificat delivré par :") & " " & ExtractCN((certificat.IssuerName.Name))
                    XrTableCellCertificate.Visible = True
                End If

                'Remplir la partie du milieu Hash optimisation
                Dim strOptimisable As String = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("CERT_ENCR_HASH"), False, True)

                ' Same 23-character pieces at positions 1, 25, 49 and 73.
                Dim strCaractere1 As String = Mid(strOptimisable, 1, 23)
                Dim strCaractere2 As String = Mid(strOptimisable, 25, 23)
                Dim strCaractere3 As String = Mid(strOptimisable, 49, 23)
                Dim strCaractere4 As String = Mid(strOptimisable, 73, 23)


                rtbHash1.Text = strCaractere1 & Chr(13) & Chr(10) & _
                    strCaractere2 & Chr(13) & Chr(10) & _
                    strCaractere3 & Chr(13) & Chr(10) & _
                    strCaractere4
                lblConfirm.Text = Traduire("Je confirme le certificat de chiffrement")

            End If
            ' Second and last pass of the HIA-only case, matching the repeat count of 2.
            If intParcourir = 1 Then
                'Remplir lettre X002
                lblTitre.Text = Traduire("Lettre d'initialisation HIA (X002)")

                lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

                lblHostId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("HOSTID"), False, True)
                lblUserId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("USERID"), False, True)
                lblPartnerId.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("PARTNERID"), False, True)
                lblESVersion.Text = "X002"
                lblServeur.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("NOM_SERVEUR"), False, True)
                lblCertificate.Text = Traduire("Certificat d'identification et d'authentification")


                rtbCertificate.Text = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("CERT_AUTH_X509"), False, True)

                'Texte certificat


                Dim destination As Byte() = Convert.FromBase64String(objDataTableServEbicsProfil.Rows(0)("CERT_AUTH_X509"))

                'Les informations du certifcat
                Dim certificat As New X509Certificate2(destination)

                If certificat.IssuerName.Name = certificat.SubjectName.Name Then
                    XrTableCellCertificate.Text = ""
                    XrTableCellCertificate.Visible = False
                Else
                    XrTableCellCertificate.Text = Traduire("Certificat delivré à :") & " " & ExtractCN((certificat.SubjectName.Name)) & Chr(13) & Chr(10) & _
                  Traduire("Certificat delivré par :") & " " & ExtractCN((certificat.IssuerName.Name))
                    XrTableCellCertificate.Visible = True
                End If

                'Remplir la partie du milieu Hash optimisation
                Dim strOptimisable3 As String = TransformeCStr(objDataTableServEbicsProfil.Rows(0)("CERT_AUTH_HASH"), False, True)

                ' Same four-piece split of the authentication hash.
                Dim strCaractere1 As String = Mid(strOptimisable3, 1, 23)
                Dim strCaractere2 As String = Mid(strOptimisable3, 25, 23)
                Dim strCaractere3 As String = Mid(strOptimisable3, 49, 23)
                Dim strCaractere4 As String = Mid(strOptimisable3, 73, 23)


                rtbHash1.Text = strCaractere1 & Chr(13) & Chr(10) & _
                    strCaractere2 & Chr(13) & Chr(10) & _
                    strCaractere3 & Chr(13) & Chr(10) & _
                    strCaractere4
                ' Last field of the final letter; after this pass no further index is handled by
                ' this branch.
                lblConfirm.Text = Traduire("Je confirme le certificat d'identification et d'authentification")
            End If


        End If

    End Sub

End Class

' Saves the EBICS profile typed into this form to the SERV_EBICS_PROFIL table and the PROFILS
' table, and fills in certificate configuration fields when a profile name is picked. The save
' method first runs a SELECT to choose between an INSERT and an UPDATE. It then writes both
' tables, copies the saved values into the shared RowServEbicsProfil row and publishes that row
' through General.gRow. Form fields such as strNouveauModifier, intIdProfil, intIdServeur and
' blnNouvelEnregistrement steer which columns and rows are used. Separate helpers show the
' initialisation letter report and let the user browse for PKCS12 files.
#Region "Imports"
Imports System.IO
Imports TurboDLL
#End Region

Partial Public Class FormServeurEbicsProfil
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaration de variable"

#End Region

#Region "Method"
    ''' <summary>
    ''' Returns True unless an INSERT or an earlier UPDATE reports zero rows, or the modify lookup
    ''' had to fall back from name to ID. When strNouveauModifier is "RenouvellementCertificats",
    ''' the certificate configs go to the *_CONFIG_NEW columns, so the current CERT_*_CONFIG values
    ''' are left unchanged. Every text value put into SQL has its single quotes doubled.
    ''' </summary>
    Private Function EnregistrerEbicsProfil() As Boolean
        EnregistrerEbicsProfil = True
        Dim strRequete As String = ""
        Dim table As DataTable = Nothing
        ' A modify with a known profile ID first checks that the ID, server and selected name all
        ' match. With intIdProfil = -1 the code falls through to the name-only lookups below.
        If strNouveauModifier = "modifier" AndAlso intIdProfil <> -1 Then
            ' The display label "Transport (Tous utilisateurs)" is stored as '_DEFAULT_', so both
            ' the combo value and the stored value must be mapped the same way here and in every
            ' later query.
            strRequete = "SELECT ID_PROFIL " & _
                         " FROM SERV_EBICS_PROFIL " & _
                         " WHERE ID_PROFIL = " & intIdProfil & " AND ID_SERVEUR = " & intIdServeur & " AND NOM_PROFIL_SE = '" & If(TurboDLL.General.TransformeCStr(cboProfil.EditValue.ToString) = "Transport (Tous utilisateurs)", "_DEFAULT_", Replace(cboProfil.EditValue.ToString, "'", "''")) & "' ; "
            table = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleTransmission.BDD())
            ' No match means the stored name differs from the selection. The flag turns False and
            ' the lookup is rebuilt on ID and server only, so the row can still be found and
            ' updated. The method then ends by returning False.
            If table.Rows.Count = 0 Then
                EnregistrerEbicsProfil = False
                strRequete = "SELECT ID_PROFIL " & _
                             " FROM SERV_EBICS_PROFIL " & _
                             " WHERE ID_PROFIL = " & intIdProfil & " AND ID_SERVEUR = " & intIdServeur & " ; "
            End If
        ElseIf TurboDLL.General.TransformeCStr(cboProfil.EditValue.ToString) = "Transport (Tous utilisateurs)" Then
            ' A new profile chosen as the transport default looks for an existing '_DEFAULT_' row
            ' on this server.
            strRequete = "SELECT ID_PROFIL " & _
                         " FROM SERV_EBICS_PROFIL " & _
                         " WHERE ID_SERVEUR = " & intIdServeur & " AND NOM_PROFIL_SE = '_DEFAULT_' ; "
        Else
            ' Any other name is looked up on this server, with its quotes doubled.
            strRequete = "SELECT ID_PROFIL " & _
                         " FROM SERV_EBICS_PROFIL " & _
                         " WHERE ID_SERVEUR = " & intIdServeur & " AND NOM_PROFIL_SE = '" & Replace(cboProfil.EditValue.ToString, "'", "''") & "' ; "
        End If
        ' Runs whichever lookup was built above. In the matched modify case this repeats the same
        ' query. No row leads to the INSERT branch, and any row leads to the UPDATE branch.
        table = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleTransmission.BDD())
        If table.Rows.Count = 0 Then
            ' Renewal inserts into the *_NEW certificate columns. Otherwise the current
            ' certificate columns receive the configs.
            If strNouveauModifier = "RenouvellementCertificats" Then
                strRequete = "INSERT INTO SERV_EBICS_PROFIL ( " & _
                                    " ID_SERVEUR, " & _
                                    " NOM_PROFIL_SE, " & _
                                    " PARTNERID, " & _
                                    " USERID, " & _
                                    " CERT_AUTH_CONFIG_NEW, " & _
                                    " CERT_ENCR_CONFIG_NEW, " & _
                                    " CERT_SIGN_CONFIG_NEW, " & _
                                    " AUTHENTIFICATIONVERSION, " & _
                                    " ENCRYPTIONVERSION, " & _
                                    " SIGNATUREVERSION" & _
                                    " ) VALUES ( '" & intIdServeur & "', "
            Else
                strRequete = "INSERT INTO SERV_EBICS_PROFIL ( " & _
                                    " ID_SERVEUR, " & _
                                    " NOM_PROFIL_SE, " & _
                                    " PARTNERID, " & _
                                    " USERID, " & _
                                    " CERT_AUTH_CONFIG, " & _
                                    " CERT_ENCR_CONFIG, " & _
                                    " CERT_SIGN_CONFIG, " & _
                                    " AUTHENTIFICATIONVERSION, " & _
                                    " ENCRYPTIONVERSION, " & _
                                    " SIGNATUREVERSION" & _
                                    " ) VALUES ( '" & intIdServeur & "', "
            End If


            ' Completes the VALUES list with the stored profile name, mapping the transport label
            ' to '_DEFAULT_'.
            If TurboDLL.General.TransformeCStr(cboProfil.EditValue.ToString) = "Transport (Tous utilisateurs)" Then
                strRequete = strRequete & "'_DEFAULT_', "
            Else
                strRequete = strRequete & "'" & Replace(cboProfil.EditValue.ToString, "'", "''") & "', "
            End If
            ' Partner ID, user ID and the three certificate configs come from the text boxes. The
            ' three version columns always get the fixed codes shown.
            strRequete = strRequete & "'" & Replace(txtPartnerID.Text, "'", "''") & "', " & _
                                    "'" & Replace(txtUserID.Text, "'", "''") & "', " & _
                                    "'" & Replace(txtEbicsAuth.Text, "'", "''") & "', " & _
                                    "'" & Replace(txtEbicsEncr.Text, "'", "''") & "', " & _
                                    "'" & Replace(txtEbicsSign.Text, "'", "''") & "', " & _
                                    "'X002', " & _
                                    "'E002', " & _
                                    "'A005' );"
            ' A zero result from ExecuterRequete stops the save before the PROFILS row is written.
            If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleTransmission.BDD()) = 0 Then Return False

            ' Reads the new row back to learn its generated ID_PROFIL. It matches on every
            ' inserted value, but not on ID_SERVEUR.
            strRequete = "SELECT ID_PROFIL " & _
                            " FROM SERV_EBICS_PROFIL " & _
                            " WHERE "
            If TurboDLL.General.TransformeCStr(cboProfil.EditValue.ToString) = "Transport (Tous utilisateurs)" Then
                strRequete = strRequete & "NOM_PROFIL_SE = '_DEFAULT_'"
            Else
                strRequete = strRequete & " NOM_PROFIL_SE = '" & Replace(cboProfil.EditValue.ToString, "'", "''") & "'"
            End If
            If strNouveauModifier = "RenouvellementCertificats" Then
                strRequete = strRequete & "AND PARTNERID = '" & Replace(txtPartnerID.Text, "'", "''") & "'" & _
                            "AND USERID = '" & Replace(txtUserID.Text, "'", "''") & "'" & _
                            "AND CERT_AUTH_CONFIG_NEW = '" & Replace(txtEbicsAuth.Text, "'", "''") & "'" & _
                            "AND CERT_ENCR_CONFIG_NEW = '" & Replace(txtEbicsEncr.Text, "'", "''") & "'" & _
                            "AND CERT_SIGN_CONFIG_NEW = '" & Replace(txtEbicsSign.Text, "'", "''") & "'" & _
                            "AND AUTHENTIFICATIONVERSION = 'X002'" & _
                            "AND ENCRYPTIONVERSION = 'E002'" & _
                            "AND SIGNATUREVERSION = 'A005' ; "
            Else
                strRequete = strRequete & "AND PARTNERID = '" & Replace(txtPartnerID.Text, "'", "''") & "'" & _
                            "AND USERID = '" & Replace(txtUserID.Text, "'", "''") & "'" & _
                            "AND CERT_AUTH_CONFIG = '" & Replace(txtEbicsAuth.Text, "'", "''") & "'" & _
                            "AND CERT_ENCR_CONFIG = '" & Replace(txtEbicsEncr.Text, "'", "''") & "'" & _
                             "AND CERT_SIGN_CONFIG = '" & Replace(txtEbicsSign.Text, "'", "''") & "'" & _
                            "AND AUTHENTIFICATIONVERSION = 'X002'" & _
                            "AND ENCRYPTIONVERSION = 'E002'" & _
                            "AND SIGNATUREVERSION = 'A005' ; "
            End If

            ' This empty DataTable is replaced at once by the query result.
            Dim tableProfil As New DataTable
            tableProfil = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleTransmission.BDD())
            ' If the read-back finds nothing, intIdProfil keeps its previous value (for example
            ' -1), and that value is used as the key in PROFILS below.
            If tableProfil IsNot Nothing AndAlso tableProfil.Rows.Count <> 0 Then
                intIdProfil = CInt(tableProfil.Rows(0).Item("ID_PROFIL"))
            End If

            ' PROFILS holds a second copy of the name and the three certificate configs, keyed by
            ' the same ID_PROFIL.
            strRequete = "INSERT INTO PROFILS ( " & _
                                    " ID_PROFIL, " & _
                                    " NOM_PROFIL_SE, " & _
                                    " CONFIG_CERT_AUTH, " & _
                                    " CONFIG_CERT_ENCR, " & _
                                    " CONFIG_CERT_SIGN" & _
                                    " ) VALUES ( " & intIdProfil & ", "
            If TurboDLL.General.TransformeCStr(cboProfil.EditValue.ToString) = "Transport (Tous utilisateurs)" Then
                strRequete = strRequete & "'_DEFAULT_', "
            Else
                strRequete = strRequete & "'" & Replace(cboProfil.EditValue.ToString, "'", "''") & "', "
            End If
            strRequete = strRequete & "'" & Replace(txtEbicsAuth.Text, "'", "''") & "', '" & Replace(txtEbicsEncr.Text, "'", "''") & "', '" & Replace(txtEbicsSign.Text, "'", "''") & "' ) ; "
            ' The third argument False is passed only on this INSERT. A zero result again makes
            ' the save return False.
            If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleTransmission.BDD(), False) = 0 Then Return False

            ' Mirrors the saved values into the shared row. NOM_PROFIL_SE takes cboProfil.Text,
            ' the displayed text, not the '_DEFAULT_' value written to the database.
            RowServEbicsProfil("ID_PROFIL") = intIdProfil
            RowServEbicsProfil("NOM_PROFIL_SE") = cboProfil.Text
            RowServEbicsProfil("PARTNERID") = txtPartnerID.Text
            RowServEbicsProfil("USERID") = txtUserID.Text
            If strNouveauModifier = "RenouvellementCertificats" Then
                RowServEbicsProfil("CERT_AUTH_CONFIG_NEW") = txtEbicsAuth.Text
                RowServEbicsProfil("CERT_ENCR_CONFIG_NEW") = txtEbicsEncr.Text
                RowServEbicsProfil("CERT_SIGN_CONFIG_NEW") = txtEbicsSign.Text
            Else
                RowServEbicsProfil("CERT_AUTH_CONFIG") = txtEbicsAuth.Text
                RowServEbicsProfil("CERT_ENCR_CONFIG") = txtEbicsEncr.Text
                RowServEbicsProfil("CERT_SIGN_CONFIG") = txtEbicsSign.Text
            End If
            RowServEbicsProfil("AUTHENTIFICATIONVERSION") = "X002"
            RowServEbicsProfil("ENCRYPTIONVERSION") = "E002"
            RowServEbicsProfil("SIGNATUREVERSION") = "A005"
            ' Hands the updated row to other code through the shared General.gRow.
            General.gRow = RowServEbicsProfil
        Else ' modification de profil
            ' Modify path: the first matching row supplies the ID used by both UPDATE statements
            ' and the in-memory row.
            intIdProfil = CInt(table.Rows(0).Item("ID_PROFIL"))

            ' The profile name is rewritten as well, so a renamed selection replaces the stored
            ' name.
            strRequete = "UPDATE SERV_EBICS_PROFIL SET "
            If TurboDLL.General.TransformeCStr(cboProfil.EditValue.ToString) = "Transport (Tous utilisateurs)" Then
                strRequete = strRequete & " NOM_PROFIL_SE = '_DEFAULT_', "
            Else
                strRequete = strRequete & " NOM_PROFIL_SE = '" & Replace(cboProfil.EditValue.ToString, "'", "''") & "', "
            End If
            ' Renewal updates only the *_NEW certificate columns and leaves MOT_DE_PASSE
            ' untouched.
            If strNouveauModifier = "RenouvellementCertificats" Then
                strRequete = strRequete & " PARTNERID = '" & Replace(txtPartnerID.Text, "'", "''") & "', " & _
                                        " USERID = '" & Replace(txtUserID.Text, "'", "''") & "', " & _
                                        " CERT_AUTH_CONFIG_NEW = '" & Replace(txtEbicsAuth.Text, "'", "''") & "', " & _
                                        " CERT_ENCR_CONFIG_NEW = '" & Replace(txtEbicsEncr.Text, "'", "''") & "', " & _
                                        " CERT_SIGN_CONFIG_NEW = '" & Replace(txtEbicsSign.Text, "'", "''") & "', " & _
                                        " AUTHENTIFICATIONVERSION = 'X002', " & _
                                        " ENCRYPTIONVERSION = 'E002', " & _
                                        " SIGNATUREVERSION = 'A005' " & _
                                        " WHERE ID_PROFIL = " & intIdProfil & " AND ID_SERVEUR = " & intIdServeur & ";"
            Else
                ' A normal update also blanks MOT_DE_PASSE while it replaces the current
                ' certificate configs.
                strRequete = strRequete & " PARTNERID = '" & Replace(txtPartnerID.Text, "'", "''") & "', " & _
                                        " USERID = '" & Replace(txtUserID.Text, "'", "''") & "', " & _
                                        " MOT_DE_PASSE = '', " & _
                                        " CERT_AUTH_CONFIG = '" & Replace(txtEbicsAuth.Text, "'", "''") & "', " & _
                                        " CERT_ENCR_CONFIG = '" & Replace(txtEbicsEncr.Text, "'", "''") & "', " & _
                                        " CERT_SIGN_CONFIG = '" & Replace(txtEbicsSign.Text, "'", "''") & "', " & _
                                        " AUTHENTIFICATIONVERSION = 'X002', " & _
                                        " ENCRYPTIONVERSION = 'E002', " & _
                                        " SIGNATUREVERSION = 'A005' " & _
                                        " WHERE ID_PROFIL = " & intIdProfil & " AND ID_SERVEUR = " & intIdServeur & ";"
            End If

            ' The update is limited to this ID and server. Zero affected rows ends the save with
            ' False.
            If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleTransmission.BDD()) = 0 Then Return False

            ' The PROFILS copy is updated by ID_PROFIL alone, with the same name mapping and
            ' configs.
            strRequete = "UPDATE PROFILS SET "
            If TurboDLL.General.TransformeCStr(cboProfil.EditValue.ToString) = "Transport (Tous utilisateurs)" Then
                strRequete = strRequete & " NOM_PROFIL_SE = '_DEFAULT_', "
            Else
                strRequete = strRequete & " NOM_PROFIL_SE = '" & Replace(cboProfil.EditValue.ToString, "'", "''") & "', "
            End If
            strRequete = strRequete & " CONFIG_CERT_AUTH = '" & Replace(txtEbicsAuth.Text, "'", "''") & "', " & _
                                    " CONFIG_CERT_ENCR = '" & Replace(txtEbicsEncr.Text, "'", "''") & "', " & _
                                    " CONFIG_CERT_SIGN = '" & Replace(txtEbicsSign.Text, "'", "''") & "' " & _
                                    " WHERE ID_PROFIL = " & intIdProfil & ";"
            ' The result of this PROFILS update is not checked, so it does not change the return
            ' value.
            BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleTransmission.BDD())

            ' Refreshes the shared row exactly as the insert path does.
            RowServEbicsProfil("ID_PROFIL") = intIdProfil
            RowServEbicsProfil("NOM_PROFIL_SE") = cboProfil.Text
            RowServEbicsProfil("PARTNERID") = txtPartnerID.Text
            RowServEbicsProfil("USERID") = txtUserID.Text
            If strNouveauModifier = "RenouvellementCertificats" Then
                RowServEbicsProfil("CERT_AUTH_CONFIG_NEW") = txtEbicsAuth.Text
                RowServEbicsProfil("CERT_ENCR_CONFIG_NEW") = txtEbicsEncr.Text
                RowServEbicsProfil("CERT_SIGN_CONFIG_NEW") = txtEbicsSign.Text
            Else
                RowServEbicsProfil("CERT_AUTH_CONFIG") = txtEbicsAuth.Text
                RowServEbicsProfil("CERT_ENCR_CONFIG") = txtEbicsEncr.Text
                RowServEbicsProfil("CERT_SIGN_CONFIG") = txtEbicsSign.Text
            End If
            RowServEbicsProfil("AUTHENTIFICATIONVERSION") = "X002"
            RowServEbicsProfil("ENCRYPTIONVERSION") = "E002"
            RowServEbicsProfil("SIGNATUREVERSION") = "A005"
            General.gRow = RowServEbicsProfil
            ' A PKCS11 signature config outside a renewal carries its certificate inside the
            ' config string. That certificate is copied into CERT_SIGN_X509.
            If InStr(txtEbicsSign.Text, "PKCS11;") > 0 AndAlso strNouveauModifier <> "RenouvellementCertificats" Then
                'ajout du certificat de signature
                Dim tabConfig() As String = Split(txtEbicsSign.Text, ";")
                Dim ConfigLigne As String
                Dim cert_sign_x509 As String
                Dim sqlupdate As String
                Dim nb As Integer
                ' The config is split on ";" and each segment is scanned for a "PEM=" entry.
                For Each ConfigLigne In tabConfig


                    'extraction du certificat de signature
                    If InStr(ConfigLigne, "PEM=") > 0 Then
                        ' Drops the first four characters, the length of "PEM=". For the segment
                        ' "PEM=ABC", length 7 gives Right(…, 3), which is "ABC". The text after
                        ' the marker is only correct when the segment starts with "PEM=".
                        cert_sign_x509 = Strings.Right(ConfigLigne, ConfigLigne.Length - "PEM=".Length)
                        ' Matches on user ID, partner ID and server rather than ID_PROFIL. Every
                        ' profile row on this server with that pair gets the certificate.
                        sqlupdate = "UPDATE SERV_EBICS_PROFIL SET CERT_SIGN_X509 = '" & Replace(cert_sign_x509, "'", "''") & "' WHERE USERID ='" & Replace(txtUserID.Text, "'", "''") & "' AND PARTNERID ='" & Replace(txtPartnerID.Text, "'", "''") & "' AND ID_SERVEUR = " & intIdServeur & ";"
                        nb = BaseDeDonnees.ExecuterRequete(sqlupdate, AccesModules.ListeModule.ModuleTransmission.BDD())
                    End If
                Next
            End If
        End If
        ' Returns the flag, which is False only when the modify lookup fell back from name to ID.
        Return EnregistrerEbicsProfil
    End Function

    ''' <summary>
    ''' Acts only while a new record is being entered and a non-empty name is selected. It prefills
    ''' the three certificate fields from the newest stored profile with that name, or from default
    ''' key file paths.
    ''' </summary>
    Private Sub cboProfil_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProfil.SelectedIndexChanged
        If blnNouvelEnregistrement = True AndAlso cboProfil.EditValue.ToString <> "" Then
            Dim strRequete As String = Nothing
            ' Renewal reads the *_NEW configs. Otherwise the current ones are read. The lookup
            ' covers all servers and sorts by descending ID, so row 0 is the most recent profile.
            If strNouveauModifier = "RenouvellementCertificats" Then
                strRequete = " SELECT" & _
                             " CERT_AUTH_CONFIG_NEW, " & _
                             " CERT_ENCR_CONFIG_NEW, " & _
                             " CERT_SIGN_CONFIG_NEW " & _
                             " FROM SERV_EBICS_PROFIL " & _
                             " WHERE NOM_PROFIL_SE = '" & Replace(cboProfil.EditValue.ToString, "'", "''") & "' " & _
                             " ORDER BY ID_PROFIL DESC ; "
            Else
                strRequete = " SELECT" & _
                             " CERT_AUTH_CONFIG, " & _
                             " CERT_ENCR_CONFIG, " & _
                             " CERT_SIGN_CONFIG " & _
                             " FROM SERV_EBICS_PROFIL " & _
                             " WHERE NOM_PROFIL_SE = '" & Replace(cboProfil.EditValue.ToString, "'", "''") & "' " & _
                             " ORDER BY ID_PROFIL DESC ; "
            End If

            ' This empty DataTable is replaced by the query result on the next line.
            Dim tableProfil As New DataTable
            tableProfil = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleTransmission.BDD())
            ' With no stored profile, defaults are built as
            ' <gstrCheminDonnees>\Keys\<name>.AUTH.p12, .ENCR.p12 and .SIGN.p12. The combo value
            ' is used as is, with no '_DEFAULT_' mapping.
            If tableProfil Is Nothing OrElse tableProfil.Rows.Count = 0 Then
                Dim fileAuth As String = cboProfil.EditValue.ToString & ".AUTH.p12"
                Dim authloc As String = CStr(System.IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, "Keys").ToString)
                authloc = CStr(System.IO.Path.Combine(authloc, fileAuth).ToString)
                Dim fileEncr As String = cboProfil.EditValue.ToString & ".ENCR.p12"
                Dim encrloc As String = CStr(System.IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, "Keys").ToString)
                encrloc = CStr(System.IO.Path.Combine(encrloc, fileEncr).ToString)
                Dim fileSign As String = cboProfil.EditValue.ToString & ".SIGN.p12"
                Dim signloc As String = CStr(System.IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, "Keys").ToString)
                signloc = CStr(System.IO.Path.Combine(signloc, fileSign).ToString)
                ' Each config takes the form "PKCS12;<path>;". For a name ABC this gives
                ' "PKCS12;<data>\Keys\ABC.AUTH.p12;".
                txtEbicsAuth.Text = "PKCS12;" & authloc & ";"
                txtEbicsEncr.Text = "PKCS12;" & encrloc & ";"
                txtEbicsSign.Text = "PKCS12;" & signloc & ";"
                ' Setting .Text alone is not relied on here. The string overloads of the edit
                ' handlers are called directly with the new value.
                txtEbicsAuth_EditValueChanged(txtEbicsAuth.Text)
                txtEbicsEncr_EditValueChanged(txtEbicsEncr.Text)
                txtEbicsSign_EditValueChanged(txtEbicsSign.Text)
            Else
                ' Copies the stored configs into the fields, then passes the same values to the
                ' edit handlers.
                If strNouveauModifier = "RenouvellementCertificats" Then
                    txtEbicsAuth.Text = TurboDLL.General.TransformeCStr(tableProfil.Rows(0).Item("CERT_AUTH_CONFIG_NEW"))
                    txtEbicsEncr.Text = TurboDLL.General.TransformeCStr(tableProfil.Rows(0).Item("CERT_ENCR_CONFIG_NEW"))
                    txtEbicsSign.Text = TurboDLL.General.TransformeCStr(tableProfil.Rows(0).Item("CERT_SIGN_CONFIG_NEW"))

                    txtEbicsAuth_EditValueChanged(TurboDLL.General.TransformeCStr(tableProfil.Rows(0).Item("CERT_AUTH_CONFIG_NEW")))
                    txtEbicsEncr_EditValueChanged(TurboDLL.General.TransformeCStr(tableProfil.Rows(0).Item("CERT_ENCR_CONFIG_NEW")))
                    txtEbicsSign_EditValueChanged(TurboDLL.General.TransformeCStr(tableProfil.Rows(0).Item("CERT_SIGN_CONFIG_NEW")))
                Else
                    txtEbicsAuth.Text = TurboDLL.General.TransformeCStr(tableProfil.Rows(0).Item("CERT_AUTH_CONFIG"))
                    txtEbicsEncr.Text = TurboDLL.General.TransformeCStr(tableProfil.Rows(0).Item("CERT_ENCR_CONFIG"))
                    txtEbicsSign.Text = TurboDLL.General.TransformeCStr(tableProfil.Rows(0).Item("CERT_SIGN_CONFIG"))

                    txtEbicsAuth_EditValueChanged(TurboDLL.General.TransformeCStr(tableProfil.Rows(0).Item("CERT_AUTH_CONFIG")))
                    txtEbicsEncr_EditValueChanged(TurboDLL.General.TransformeCStr(tableProfil.Rows(0).Item("CERT_ENCR_CONFIG")))
                    txtEbicsSign_EditValueChanged(TurboDLL.General.TransformeCStr(tableProfil.Rows(0).Item("CERT_SIGN_CONFIG")))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the initialisation letter report for the given profile ID, but only when the profile
    ''' is fully set up. The parameter hides the form's intIdProfil field.
    ''' </summary>
    Private Sub LettreInitialisation(ByVal intIdProfil As Integer)
        Dim strSql As String = ""
        ' A row is returned only if all three X509 certificates and all three hashes are non-empty
        ' and either INI or HIA is 'OK'. The selected columns themselves are not read afterwards.
        strSql = " SELECT " & _
                "SERV_EBICS_PROFIL.ID_PROFIL, " & _
                "CERT_AUTH_CONFIG, " & _
                "CERT_ENCR_CONFIG, " & _
                "CERT_SIGN_CONFIG " & _
                " FROM SERV_EBICS_PROFIL " & _
                " WHERE SERV_EBICS_PROFIL.CERT_AUTH_X509 <>'' " & _
                " AND SERV_EBICS_PROFIL.CERT_ENCR_X509 <>'' " & _
                " AND SERV_EBICS_PROFIL.CERT_SIGN_X509 <>'' " & _
                " AND SERV_EBICS_PROFIL.CERT_AUTH_HASH <>'' " & _
                " AND SERV_EBICS_PROFIL.CERT_ENCR_HASH <>'' " & _
                " AND SERV_EBICS_PROFIL.CERT_SIGN_HASH <>'' " & _
                " AND SERV_EBICS_PROFIL.ID_PROFIL = " & intIdProfil & _
               " AND  (INI = 'OK' OR HIA = 'OK')  ;"

        Dim tableVerif As DataTable = Nothing
        tableVerif = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleTransmission.BDD())
        ' A Nothing result exits quietly, and so does an empty result on the next check.
        If tableVerif Is Nothing Then Exit Sub
        If tableVerif.Rows.Count > 0 Then
            ' The report is built from the profile ID. Export skips its options dialog and saves
            ' through a file dialog.
            Dim rapport As New XR_TRANS_OperationDefaut_LettreInitialisation(intIdProfil)
            rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            rapport.ShowPreviewMarginLines = False
            Dim ifei As New FormImpressionDevExpress
            ' The preview form displays the report's own printing system.
            ifei.PrintControl1.PrintingSystem = rapport.PrintingSystem
            ' The document is generated before the modal preview opens, so the form has pages to
            ' show.
            rapport.CreateDocument()
            ifei.ShowDialog()
            ' The form and the report are both disposed after the modal preview closes.
            ifei.Dispose()
            rapport.Dispose()
        End If
    End Sub
#End Region

#Region "Edition du fichier PKCS12"

    ''' <summary>
    ''' Opens the file dialog at the current path. On OK it stores the chosen file and calls the
    ''' Leave handler directly, so the same processing runs as when focus leaves the box.
    ''' </summary>
    Private Sub btnEncrPKCS12Location_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEncrPKCS12Location.Click
        OpenFileDialog.FileName = CStr(txtEncrPKSC12Location.Text)
        If OpenFileDialog.ShowDialog() = DialogResult.OK Then
            txtEncrPKSC12Location.Text = OpenFileDialog.FileName
            txtEncrPKSC12Location_Leave(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the signature PKCS12 file: seed the dialog, store the choice, then run the
    ''' Leave handler.
    ''' </summary>
    Private Sub btnSignPKCS12Location_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSignPKCS12Location.Click
        OpenFileDialog.FileName = CStr(txtSignPKSC12Location.Text)
        If OpenFileDialog.ShowDialog() = DialogResult.OK Then
            txtSignPKSC12Location.Text = OpenFileDialog.FileName
            txtSignPKSC12Location_Leave(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the authentication PKCS12 file. It also sets EditValue explicitly before
    ''' running the Leave handler.
    ''' </summary>
    Private Sub btnAuthPKCS12Location_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAuthPKCS12Location.Click
        OpenFileDialog.FileName = CStr(txtAuthPKSC12Location.Text)
        If OpenFileDialog.ShowDialog() = DialogResult.OK Then
            txtAuthPKSC12Location.Text = OpenFileDialog.FileName
            txtAuthPKSC12Location.EditValue = OpenFileDialog.FileName
            txtAuthPKSC12Location_Leave(Nothing, Nothing)
        End If
    End Sub
#End Region
End Class

' Loads one bank server record into the edit form and saves the form back, keyed by the form field
' intIdServeur, where -1 marks a server not yet stored. RemplirChampsServeur first reads
' TYPE_SERVEUR from SERVEUR, then runs a second query that joins SERVEUR to the detail table of
' that type. It clears the form through ViderChampsServeur and copies each non-null column into
' its control. Enregistrer either checks that the name is free and calls AjouterServeur, or, for
' an existing server, counts its operations, asks for confirmation, saves the correspondence
' table, calls ModifierServeur and may rebuild the cards through MajToutesCartesParametre. Both
' functions reuse the shared field objTableTemp for their query results, so a later query
' overwrites the table an earlier one left there.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports ComponentFactory.Krypton.Navigator
Imports Microsoft.Win32.TaskScheduler
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports System.Drawing

Imports DevExpress.XtraCharts
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class FormServeur
    Inherits DevExpress.XtraEditors.XtraForm

#Region " D嶰laration des variables "

#End Region

#Region " ServeurRemplirChamps "

    ''' <summary>
    ''' Every exit path returns the 0 set at the top, because the result is never reassigned. The
    ''' return value therefore does not tell the caller whether the fields were filled: failures
    ''' show only as alert 8104 or 8999, or as a form left unchanged.
    ''' </summary>
    Private Function RemplirChampsServeur() As Integer
        Dim strRequete As String
        Dim objTableServeur As DataTable
        Dim rowTemp As DataRow

        RemplirChampsServeur = 0
        ' The id is concatenated as a number, so intIdServeur = 12 gives "WHERE ID_SERVEUR = 12;".
        ' This first query only reads the type, which picks the detail table for the second query.
        strRequete = " SELECT ID_SERVEUR AS ID_SERVEUR,  TYPE_SERVEUR AS TYPE_SERVEUR " &
                     " FROM SERVEUR " &
                     " WHERE ID_SERVEUR = " & CStr(intIdServeur) & ";"

        objTableServeur = Nothing
        ' When the data layer yields Nothing, the function stops here without any message of its
        ' own, and the form keeps whatever it showed before.
        objTableServeur = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
        If objTableServeur Is Nothing = True Then
            Exit Function
        End If

        ' No SERVEUR row for this id means the record is missing, so alert 8104 is shown and
        ' nothing is cleared or filled.
        If objTableServeur.Rows.Count = 0 Then
            Call Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Exit Function
        End If

        ' Only the first row is read, since the lookup is by ID_SERVEUR.
        rowTemp = objTableServeur.Rows(0)

        ' The type is compared as a string, so the stored text must match a case value exactly for
        ' any field to be filled.
        Select Case rowTemp("TYPE_SERVEUR").ToString

            Case "ETEBAC3"

                ' The join is written in the WHERE clause, so it behaves as an inner join. A
                ' SERVEUR row with no matching SERV_ETEBAC row returns no rows and leads to alert
                ' 8104, even though the first query found the server.
                strRequete = "SELECT SERVEUR.NOM_SERVEUR AS NOM_SERVEUR, " &
                                  " SERVEUR.TYPE_SERVEUR AS TYPE_SERVEUR, " &
                                  " SERVEUR.CODE_BANQUE AS CODE_BANQUE, " &
                                  " SERVEUR.ADRESSE_CONFIRMATION AS ADRESSE_CONFIRMATION, " &
                                  " SERVEUR.LOGIN_CONFIRMATION AS LOGIN_CONFIRMATION, " &
                                  " SERVEUR.MDP_CONFIRMATION AS MDP_CONFIRMATION, " &
                                  " SERVEUR.MDP_CONFIRMATION_OK AS MDP_CONFIRMATION_OK, " &
                                  " SERV_ETEBAC.NO_TRANSPAC AS NO_TRANSPAC, " &
                                  " SERV_ETEBAC.DATA_COMPL AS DATA_COMPL, " &
                                  " SERV_ETEBAC.ID_CLIENT AS ID_CLIENT, " &
                                  " SERV_ETEBAC.ID_PWD AS ID_PWD, " &
                                  " SERV_ETEBAC.ID_COMPL AS ID_COMPL, " &
                                  " SERV_ETEBAC.POS_CLIENT AS POS_CLIENT, " &
                                  " SERV_ETEBAC.POS_PWD AS POS_PWD, " &
                                  " SERV_ETEBAC.POS_COMPL AS POS_COMPL, " &
                                  " SERV_ETEBAC.LONG_CLIENT AS LONG_CLIENT, " &
                                  " SERV_ETEBAC.LONG_PWD AS LONG_PWD, " &
                                  " SERV_ETEBAC.LONG_COMPL AS LONG_COMPL " &
                                  " FROM SERVEUR, SERV_ETEBAC " &
                                  " WHERE SERVEUR.ID_SERVEUR = " & CStr(intIdServeur) & " AND SERVEUR.ID_SERVEUR = SERV_ETEBAC.ID_SERVEUR ; "
                ' objTableTemp is a shared field. Setting it to Nothing first means that, if the
                ' call throws, no table from an earlier query is left in it.
                objTableTemp = Nothing
                objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
                If objTableTemp Is Nothing = True Then
                    Exit Function
                End If

                If objTableTemp.Rows.Count = 0 Then
                    Call Alerte1.AlerteAfficherMessage(8104, "", "", "")
                    Exit Function
                End If

                rowTemp = objTableTemp.Rows(0)
                ' The form is cleared only after the detail row is confirmed, so an early exit
                ' above never wipes the fields. From here on, a column that is null leaves its
                ' control in the cleared state.
                Call ViderChampsServeur()

                If rowTemp.Item("NOM_SERVEUR") IsNot DBNull.Value Then
                    txtNomServeur.Text = CStr(rowTemp.Item("NOM_SERVEUR"))
                End If
                If rowTemp.Item("TYPE_SERVEUR") IsNot DBNull.Value Then
                    ' The combo receives the raw column object rather than a converted string,
                    ' unlike the text boxes below.
                    cboType.SelectedItem = rowTemp.Item("TYPE_SERVEUR")
                End If

                If rowTemp("CODE_BANQUE") IsNot DBNull.Value Then
                    ' CStr turns a numeric column into text, for example 30004 becomes "30004".
                    txtnumCodeBanque.Text = CStr(rowTemp.Item("CODE_BANQUE"))
                End If

                If rowTemp("ADRESSE_CONFIRMATION") IsNot DBNull.Value Then
                    txtAdresseConf.Text = CStr(rowTemp.Item("ADRESSE_CONFIRMATION"))
                End If

                If rowTemp("LOGIN_CONFIRMATION") IsNot DBNull.Value Then
                    txtLoginConf.Text = CStr(rowTemp.Item("LOGIN_CONFIRMATION"))
                End If

                If rowTemp("MDP_CONFIRMATION") IsNot DBNull.Value Then
                    txtMdpConf.Text = CStr(rowTemp.Item("MDP_CONFIRMATION"))
                End If

                If rowTemp.Item("NO_TRANSPAC") IsNot DBNull.Value Then
                    txtnumTranspac.Text = CStr(rowTemp.Item("NO_TRANSPAC"))
                End If

                If rowTemp.Item("DATA_COMPL") IsNot DBNull.Value Then
                    txtDonneesCompl.Text = CStr(rowTemp.Item("DATA_COMPL"))
                End If


                If rowTemp.Item("ID_CLIENT") IsNot DBNull.Value Then
                    txtIdentClient.Text = CStr(rowTemp.Item("ID_CLIENT"))
                End If
                If rowTemp.Item("ID_PWD") IsNot DBNull.Value Then
                    txtMotDePasse.Text = CStr(rowTemp.Item("ID_PWD"))
                End If
                If rowTemp.Item("ID_COMPL") IsNot DBNull.Value Then
                    txtComplIdent.Text = CStr(rowTemp.Item("ID_COMPL"))
                End If

                ' The position and length columns are numeric in the row and are shown as text, so
                ' 5 becomes "5" in the box.
                If rowTemp.Item("POS_CLIENT") IsNot DBNull.Value Then
                    txtnumPosIdentClient.Text = CStr(rowTemp.Item("POS_CLIENT"))
                End If

                If rowTemp.Item("POS_PWD") IsNot DBNull.Value Then
                    txtnumPosMotDePasse.Text = CStr(rowTemp.Item("POS_PWD"))
                End If
                If rowTemp.Item("POS_COMPL") IsNot DBNull.Value Then
                    txtnumPosComplIdent.Text = CStr(rowTemp.Item("POS_COMPL"))
                End If

                If rowTemp.Item("LONG_CLIENT") IsNot DBNull.Value Then
                    txtnumLongIdentClient.Text = CStr(rowTemp.Item("LONG_CLIENT"))
                End If
                If rowTemp.Item("LONG_PWD") IsNot DBNull.Value Then
                    txtnumLongMotDePasse.Text = CStr(rowTemp.Item("LONG_PWD"))
                End If
                If rowTemp.Item("LONG_COMPL") IsNot DBNull.Value Then
                    txtnumLongComplIdent.Text = CStr(rowTemp.Item("LONG_COMPL"))
                End If

            ' Same two-step pattern as ETEBAC3, joined to SERV_EBICS. A server with no SERV_EBICS
            ' row also ends with alert 8104.
            Case "EBICS"
                strRequete = ""
                strRequete = "SELECT SERVEUR.NOM_SERVEUR AS NOM_SERVEUR, " &
                             " SERVEUR.TYPE_SERVEUR AS TYPE_SERVEUR, " &
                             " SERVEUR.CODE_BANQUE AS CODE_BANQUE, " &
                             " SERVEUR.ADRESSE_CONFIRMATION AS ADRESSE_CONFIRMATION, " &
                             " SERVEUR.LOGIN_CONFIRMATION AS LOGIN_CONFIRMATION, " &
                             " SERVEUR.MDP_CONFIRMATION AS MDP_CONFIRMATION, " &
                             " SERVEUR.MDP_CONFIRMATION_OK AS MDP_CONFIRMATION_OK, " &
                             " SERV_EBICS.URL AS URL,  " &
                             " SERV_EBICS.HOSTID AS HOSTID,  " &
                             " SERV_EBICS.VERSION_SERV AS VERSION_SERV,  " &
                             " SERV_EBICS.PAYS AS PAYS,  " &
                             " SERV_EBICS.HEV AS HEV,  " &
                             " SERV_EBICS.HPB AS HPB  " &
                             " FROM SERVEUR, SERV_EBICS " &
                             " WHERE SERVEUR.ID_SERVEUR = " & CStr(intIdServeur) & " AND SERVEUR.ID_SERVEUR = SERV_EBICS.ID_SERVEUR ; "

                objTableTemp = Nothing
                objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
                If objTableTemp Is Nothing = True Then
                    Exit Function
                End If

                If objTableTemp.Rows.Count = 0 Then
                    Call Alerte1.AlerteAfficherMessage(8104, "", "", "")
                    Exit Function
                End If

                rowTemp = objTableTemp.Rows(0)
                ' This branch has no Try, so a conversion failure while copying below propagates
                ' to the caller instead of raising alert 8999.
                Call ViderChampsServeur()

                If rowTemp.Item("NOM_SERVEUR") IsNot DBNull.Value Then
                    txtNomServeur.Text = CStr(rowTemp.Item("NOM_SERVEUR"))
                End If
                If rowTemp.Item("TYPE_SERVEUR") IsNot DBNull.Value Then
                    cboType.SelectedItem = rowTemp.Item("TYPE_SERVEUR")
                End If
                If rowTemp("CODE_BANQUE") IsNot DBNull.Value Then
                    txtnumCodeBanque.Text = CStr(rowTemp.Item("CODE_BANQUE"))
                End If
                If rowTemp("ADRESSE_CONFIRMATION") IsNot DBNull.Value Then
                    txtAdresseConf.Text = CStr(rowTemp.Item("ADRESSE_CONFIRMATION"))
                End If
                If rowTemp("LOGIN_CONFIRMATION") IsNot DBNull.Value Then
                    txtLoginConf.Text = CStr(rowTemp.Item("LOGIN_CONFIRMATION"))
                End If
                If rowTemp("MDP_CONFIRMATION") IsNot DBNull.Value Then
                    txtMdpConf.Text = CStr(rowTemp.Item("MDP_CONFIRMATION"))
                End If
                If rowTemp.Item("URL") IsNot DBNull.Value Then
                    txtEbicsURL.Text = CStr(rowTemp.Item("URL"))
                End If
                If rowTemp.Item("HOSTID") IsNot DBNull.Value Then
                    txtEbicsHostID.Text = CStr(rowTemp.Item("HOSTID"))
                End If
                If rowTemp.Item("VERSION_SERV") IsNot DBNull.Value Then
                    ' The version and country combos are set through Text rather than
                    ' SelectedItem, so the stored string is written directly into the editor.
                    cboEbicsVersionServeur.Text = CStr(rowTemp.Item("VERSION_SERV"))
                End If
                If rowTemp.Item("PAYS") IsNot DBNull.Value Then
                    cboEbicsPays.Text = CStr(rowTemp.Item("PAYS"))
                End If
                If rowTemp.Item("HEV") IsNot DBNull.Value Then
                    txtEbicsHEV.Text = CStr(rowTemp.Item("HEV"))
                End If
                If rowTemp.Item("HPB") IsNot DBNull.Value Then
                    txtEbicsHPB.Text = CStr(rowTemp.Item("HPB"))
                End If

                ' Runs only on the EBICS branch, after the header fields are filled, and only when
                ' the SERV_EBICS row was found.
                PreremplirDataGridServEbicsProfil()

            ' The SWIFTNet and FTP branches compare TYPE_SERVEUR with the values held in these
            ' fields, whereas ETEBAC3 and EBICS are matched against literals; FTP also takes the
            ' code FTP that the save stores. A stored type that equals none of these fills no
            ' field, shows no message and still returns 0.
            Case _strSWIFTNet
                strRequete = ""
                ' The SWIFTNet detail adds service, BIC, requester and responder to the host,
                ' port, mode and credentials that the FTP branch also reads.
                strRequete = "SELECT SERVEUR.NOM_SERVEUR AS NOM_SERVEUR, " &
                              " SERVEUR.TYPE_SERVEUR AS TYPE_SERVEUR, " &
                              " SERVEUR.CODE_BANQUE AS CODE_BANQUE, " &
                              " SERVEUR.ADRESSE_CONFIRMATION AS ADRESSE_CONFIRMATION, " &
                              " SERVEUR.LOGIN_CONFIRMATION AS LOGIN_CONFIRMATION, " &
                              " SERVEUR.MDP_CONFIRMATION AS MDP_CONFIRMATION, " &
                              " SERVEUR.MDP_CONFIRMATION_OK AS MDP_CONFIRMATION_OK, " &
                              " SERV_SWIFT.URL AS URL, " &
                              " SERV_SWIFT.PORT AS PORT, " &
                              " SERV_SWIFT.MODE_CONNEXION AS MODE_CONNEXION, " &
                              " SERV_SWIFT.LOGIN AS LOGIN, " &
                              " SERV_SWIFT.MDP AS MDP, " &
                              " SERV_SWIFT.SERVICE AS SERVICE, " &
                              " SERV_SWIFT.BIC AS BIC, " &
                              " SERV_SWIFT.REQUESTER AS REQUESTER, " &
                              " SERV_SWIFT.RESPONDER AS RESPONDER " &
                              " FROM SERVEUR, SERV_SWIFT " &
                              " WHERE SERVEUR.ID_SERVEUR = " & CStr(intIdServeur) & " AND SERVEUR.ID_SERVEUR = SERV_SWIFT.ID_SERVEUR"

                objTableTemp = Nothing
                objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
                If objTableTemp Is Nothing = True Then
                    Exit Function
                End If

                If objTableTemp.Rows.Count = 0 Then
                    Call Alerte1.AlerteAfficherMessage(8104, "", "", "")
                    Exit Function
                End If

                rowTemp = objTableTemp.Rows(0)
                Call ViderChampsServeur()

                ' The Try covers only the copying. If a conversion throws, alert 8999 shows the
                ' exception text, the fields not yet reached stay cleared, and the function still
                ' returns 0.
                Try
                    If rowTemp.Item("NOM_SERVEUR") IsNot DBNull.Value Then
                        txtNomServeur.Text = CStr(rowTemp.Item("NOM_SERVEUR"))
                    End If
                    If rowTemp.Item("TYPE_SERVEUR") IsNot DBNull.Value Then
                        cboType.SelectedItem = rowTemp.Item("TYPE_SERVEUR")
                    End If
                    If rowTemp.Item("CODE_BANQUE") IsNot DBNull.Value Then
                        txtnumCodeBanque.Text = CStr(rowTemp.Item("CODE_BANQUE"))
                    End If
                    If rowTemp.Item("ADRESSE_CONFIRMATION") IsNot DBNull.Value Then
                        txtAdresseConf.Text = CStr(rowTemp.Item("ADRESSE_CONFIRMATION"))
                    End If
                    If rowTemp.Item("LOGIN_CONFIRMATION") IsNot DBNull.Value Then
                        txtLoginConf.Text = CStr(rowTemp.Item("LOGIN_CONFIRMATION"))
                    End If
                    If rowTemp.Item("MDP_CONFIRMATION") IsNot DBNull.Value Then
                        txtMdpConf.Text = CStr(rowTemp.Item("MDP_CONFIRMATION"))
                    End If
                    If rowTemp.Item("URL") IsNot DBNull.Value Then
                        txtSWIFTNetHote.Text = CStr(rowTemp.Item("URL"))
                    End If
                    If rowTemp.Item("PORT") IsNot DBNull.Value Then
                        txtSWIFTNetPort.Text = CStr(rowTemp.Item("PORT"))
                    End If
                    If rowTemp.Item("MODE_CONNEXION") IsNot DBNull.Value Then
                        ' The stored mode codes FTP, FTPS_IMPLICITTLS, FTPS_EXPLICITTLS and SFTP
                        ' are mapped to combo items. Any other code leaves the combo as
                        ' ViderChampsServeur left it.
                        Select Case rowTemp.Item("MODE_CONNEXION").ToString
                            Case "FTP"
                                cboChoixConnexionSWIFTNet.SelectedItem = _ServiceBureauFTP
                            Case "FTPS_IMPLICITTLS"
                                cboChoixConnexionSWIFTNet.SelectedItem = _ServiceBureauFTPSImpliciteTLS
                            Case "FTPS_EXPLICITTLS"
                                cboChoixConnexionSWIFTNet.SelectedItem = _ServiceBureauFTPSExpliciteTLS
                            Case "SFTP"
                                cboChoixConnexionSWIFTNet.SelectedItem = _ServiceBureauSFTP
                        End Select
                    End If
                    If rowTemp.Item("LOGIN") IsNot DBNull.Value Then
                        txtSWIFTNetIdentifiant.Text = CStr(rowTemp.Item("LOGIN"))
                    End If
                    If rowTemp.Item("MDP") IsNot DBNull.Value Then
                        txtSWIFTNetMotDePasse.Text = CStr(rowTemp.Item("MDP"))
                    End If
                    If rowTemp.Item("SERVICE") IsNot DBNull.Value Then
                        txtSWIFTNetService.Text = CStr(rowTemp.Item("SERVICE"))
                    End If
                    If rowTemp.Item("BIC") IsNot DBNull.Value Then
                        txtSWIFTNetBIC.Text = CStr(rowTemp.Item("BIC"))
                    End If
                    If rowTemp.Item("REQUESTER") IsNot DBNull.Value Then
                        txtSWIFTNetRequester.Text = CStr(rowTemp.Item("REQUESTER"))
                    End If
                    If rowTemp.Item("RESPONDER") IsNot DBNull.Value Then
                        txtSWIFTNetResponder.Text = CStr(rowTemp.Item("RESPONDER"))
                    End If
                Catch ex As Exception
                    Call Alerte1.AlerteAfficherMessage(8999, ex.Message, "", "")
                End Try

            ' Matches both the value held in _strFTP and the literal code FTP, so a row stored
            ' either way opens in this branch.
            Case _strFTP, "FTP"

                ' Connexion FTP
                strRequete = ""
                strRequete = "SELECT SERVEUR.NOM_SERVEUR AS NOM_SERVEUR, " &
                              " SERVEUR.TYPE_SERVEUR AS TYPE_SERVEUR, " &
                              " SERVEUR.CODE_BANQUE AS CODE_BANQUE, " &
                              " SERVEUR.ADRESSE_CONFIRMATION AS ADRESSE_CONFIRMATION, " &
                              " SERVEUR.LOGIN_CONFIRMATION AS LOGIN_CONFIRMATION, " &
                              " SERVEUR.MDP_CONFIRMATION AS MDP_CONFIRMATION, " &
                              " SERVEUR.MDP_CONFIRMATION_OK AS MDP_CONFIRMATION_OK, " &
                              " SERV_FTP.URL AS URL, " &
                              " SERV_FTP.PORT AS PORT, " &
                              " SERV_FTP.MODE_CONNEXION AS MODE_CONNEXION, " &
                              " SERV_FTP.LOGIN AS LOGIN, " &
                              " SERV_FTP.MDP AS MDP " &
                              " FROM SERVEUR, SERV_FTP " &
                              " WHERE SERVEUR.ID_SERVEUR = " & CStr(intIdServeur) & " AND SERVEUR.ID_SERVEUR = SERV_FTP.ID_SERVEUR"

                objTableTemp = Nothing
                objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
                If objTableTemp Is Nothing = True Then
                    Exit Function
                End If

                If objTableTemp.Rows.Count = 0 Then
                    Call Alerte1.AlerteAfficherMessage(8104, "", "", "")
                    Exit Function
                End If

                rowTemp = objTableTemp.Rows(0)
                Call ViderChampsServeur()

                Try
                    If rowTemp.Item("NOM_SERVEUR") IsNot DBNull.Value Then
                        txtNomServeur.Text = CStr(rowTemp.Item("NOM_SERVEUR"))
                    End If
                    If rowTemp.Item("TYPE_SERVEUR") IsNot DBNull.Value Then
                        ' The combo is always set to _strFTP, not to the stored value, so a row
                        ' stored as "FTP" is shown with the item held in _strFTP.
                        cboType.SelectedItem = _strFTP
                    End If
                    If rowTemp.Item("CODE_BANQUE") IsNot DBNull.Value Then
                        txtnumCodeBanque.Text = CStr(rowTemp.Item("CODE_BANQUE"))
                    End If
                    If rowTemp.Item("ADRESSE_CONFIRMATION") IsNot DBNull.Value Then
                        txtAdresseConf.Text = CStr(rowTemp.Item("ADRESSE_CONFIRMATION"))
                    End If
                    If rowTemp.Item("LOGIN_CONFIRMATION") IsNot DBNull.Value Then
                        txtLoginConf.Text = CStr(rowTemp.Item("LOGIN_CONFIRMATION"))
                    End If
                    If rowTemp.Item("MDP_CONFIRMATION") IsNot DBNull.Value Then
                        txtMdpConf.Text = CStr(rowTemp.Item("MDP_CONFIRMATION"))
                    End If
                    If rowTemp.Item("URL") IsNot DBNull.Value Then
                        txtFTPHote.Text = CStr(rowTemp.Item("URL"))
                    End If
                    If rowTemp.Item("PORT") IsNot DBNull.Value Then
                        txtFTPPort.Text = CStr(rowTemp.Item("PORT"))
                    End If
                    If rowTemp.Item("MODE_CONNEXION") IsNot DBNull.Value Then
                        ' The same four mode codes as in the SWIFTNet branch, mapped here to the
                        ' FTP type combo's items.
                        Select Case rowTemp.Item("MODE_CONNEXION").ToString
                            Case "FTP"
                                cboFTPType.SelectedItem = _strFTP_FTP
                            Case "FTPS_IMPLICITTLS"
                                cboFTPType.SelectedItem = _strFTP_FTPS_TLSImplicite
                            Case "FTPS_EXPLICITTLS"
                                cboFTPType.SelectedItem = _strFTP_FTPS_TLSExplicite
                            Case "SFTP"
                                cboFTPType.SelectedItem = _strFTP_SFTP
                        End Select
                    End If
                    If rowTemp.Item("LOGIN") IsNot DBNull.Value Then
                        txtFTPIdentifiant.Text = CStr(rowTemp.Item("LOGIN"))
                    End If
                    If rowTemp.Item("MDP") IsNot DBNull.Value Then
                        txtFTPMotDePasse.Text = CStr(rowTemp.Item("MDP"))
                    End If

                Catch ex As Exception
                    Call Alerte1.AlerteAfficherMessage(8999, ex.Message, "", "")
                End Try

                ' Fin Connexion Ftp

        End Select

        Return RemplirChampsServeur
    End Function

#End Region

#Region " ServeurEnregistrer "
    ''' <summary>
    ''' Returns True only when AjouterServeur or ModifierServeur reports success and, if a card
    ''' rebuild was requested, MajToutesCartesParametre succeeds too. Every early exit returns
    ''' False.
    ''' </summary>
    Private Function Enregistrer() As Boolean

        Dim blnValid As Boolean
        Dim rReponse As DialogResult
        blnValid = False

        ' V鲩fier l'existance du serveur avant l'insertion
        If intIdServeur = -1 Then

            Dim sSQL As String

            ' Apostrophes are doubled so the name stays inside the SQL literal, for example L'Est
            ' becomes 'L''Est'. The name must match exactly as the database compares it.
            sSQL = "SELECT NOM_SERVEUR FROM SERVEUR WHERE NOM_SERVEUR= '" & Replace(txtNomServeur.Text, "'", "''") & "'; "

            objTableTemp = Nothing
            objTableTemp = BaseDeDonnees.RecupererDonneesBase(sSQL, ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
            ' A failed lookup returns False without any message here.
            If objTableTemp Is Nothing = True Then
                Enregistrer = False
                Exit Function
            End If

            ' Any row with the same name blocks the insert. Alert 5705 is shown and nothing is
            ' written.
            If objTableTemp.Rows.Count <> 0 Then
                'Serveur d閖 existant. Pas d'enregistrement
                Call Alerte1.AlerteAfficherMessage(5705, "", "", "")
                Return False
            End If

#Region " Insertion serveur "

            ' Reached only for a new server whose name is not yet in SERVEUR.
            blnValid = AjouterServeur()

#End Region

        Else
            ' Set to True only when operations exist for this server and the user does not answer
            ' No. It then requests the card rebuild after a successful update.
            Dim blnReinitCircuit As Boolean = False

            ' TestModificationChampsServeur retourne 1 si la requ阾e s'est bien pass閑 et 0 si il faut arr阾er le traitement.
            If TestModificationChampsServeur() = 1 Then

                Dim sSQL As String
                ' count() always yields a single row, so the value in Rows(0)(0) decides whether
                ' operations exist.
                sSQL = "SELECT count(ID_OPERATION) " &
                       " FROM OPERATION " &
                       " WHERE ID_SERVEUR = " & CStr(intIdServeur) & ";"

                objTableTemp = Nothing
                objTableTemp = BaseDeDonnees.RecupererDonneesBase(sSQL, ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
                If objTableTemp Is Nothing = True Then
                    Enregistrer = False
                    Exit Function
                End If

                If objTableTemp.Rows.Count = 0 Then
                    'Aucune op閞ation n'est trouv閑, dans le cas contraire, on modifie quand m阾e le serveur
                    Enregistrer = False
                    Exit Function
                End If
                ' The count is passed as the text of alert 6550, so 3 operations shows "3". A
                ' count of 0 skips the question entirely.
                If CType(objTableTemp.Rows(0)(0), Integer) <> 0 Then
                    'on signale que des op閞ations ont 閠 trouv閑s et quelle veut tout de m阾e sauvegarder

                    rReponse = Alerte1.AlerteAfficherMessage(6550, objTableTemp.Rows(0)(0).ToString, "", "")
                    ' Repaints the form after the dialog closes.
                    Call Refresh()
                    ' Only No cancels the save. Any other answer continues and schedules the
                    ' rebuild.
                    If rReponse = DialogResult.No Then
                        ' Annulation du traitement.
                        Enregistrer = False
                        Exit Function
                    Else
                        blnReinitCircuit = True
                    End If
                End If
            End If

            ' Runs for every existing server, whatever TestModificationChampsServeur returned, and
            ' before ModifierServeur. It therefore does not depend on whether the server update
            ' later succeeds.
            Call SauvegarderTableCorrespondance()

#Region " Modification serveur "

            ' When TestModificationChampsServeur returns anything other than 1, the count and the
            ' confirmation are skipped, blnReinitCircuit stays False, and the update still runs.
            blnValid = ModifierServeur()

#End Region
            ' Le serveur est correctement enregistr閑. Les circuits seront re-cr閑s.
            If blnReinitCircuit AndAlso blnValid Then
                ' The rebuild result replaces blnValid, so a failed rebuild makes Enregistrer
                ' return False even though ModifierServeur succeeded.
                blnValid = MajToutesCartesParametre()
            End If

        End If
        ' For a new server this is the AjouterServeur result. For an existing one it is the
        ' ModifierServeur result, or the rebuild result when a rebuild ran.
        Return blnValid
    End Function
#End Region

End Class

' Saves the server being edited in the form to the database. AjouterServeur inserts a SERVEUR row,
' reads back its ID_SERVEUR and then inserts the detail row for the chosen type; ModifierServeur
' updates both rows. MajToutesCartesParametre rewrites the fixed-width CARTE_PARAM card of every
' ETEBAC operation linked to the server. Every statement is built by concatenating form values,
' and each text value goes through EchapperSql. intIdServeur and objTableTemp are shared:
' AjouterServeur sets intIdServeur, and the other two methods use it as their key. A failed
' statement returns False at once, and statements already run are not undone.
Imports System.Data.SqlClient
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports ControlUtil


Partial Public Class FormServeur
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Doubles each apostrophe so the value stays inside a single-quoted SQL literal, and turns
    ''' Nothing into an empty string. For example, O'Brien becomes O''Brien.
    ''' </summary>
    Private Shared Function EchapperSql(ByVal valeur As String) As String
        Return If(valeur, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Runs in order: insert the SERVEUR row, find its id, save the correspondence table, then
    ''' insert the detail row that matches the cboType text.
    ''' </summary>
    Private Function AjouterServeur() As Boolean
        Dim strReq As String

        ' The VALUES appended below must follow this column order: the name, the type, the bank
        ' code, then four confirmation values. Every branch below supplies all four confirmation
        ' values.
        strReq = " INSERT INTO SERVEUR (  NOM_SERVEUR,  " & _
        "TYPE_SERVEUR,  CODE_BANQUE,  ADRESSE_CONFIRMATION,  LOGIN_CONFIRMATION,  MDP_CONFIRMATION_OK,  MDP_CONFIRMATION  ) VALUES ( "

        strReq = strReq & "'" & EchapperSql(txtNomServeur.Text) & "',"
        'Spécial FTP pour SWIFTNet
        If cboType.SelectedItem.ToString = _strFTP Then
            strReq = strReq & "'FTP', "
        Else
            strReq = strReq & "'" & EchapperSql(cboType.Text) & "', "
        End If

        strReq = strReq & "'" & EchapperSql(txtnumCodeBanque.Text) & "', "

        'Adresses de confirmation
        If txtAdresseConf.Text <> "" Then
            strReq = strReq & "'" & EchapperSql(txtAdresseConf.Text) & "', "
            If txtLoginConf.Text <> "" Then
                strReq = strReq & "'" & EchapperSql(TurboDLL.General.Crypter(txtLoginConf.Text)) & "', "
                If chkMdpConf.Checked AndAlso txtMdpConf.Text <> "" Then
                    strReq = strReq & "1, '" & EchapperSql(TurboDLL.General.Crypter(txtMdpConf.Text)) & "' "
                Else
                    strReq = strReq & "0, NULL "
                End If
            Else
                strReq = strReq & "NULL, 0, NULL "
            End If
        Else
            strReq = strReq & "NULL, NULL, 0, NULL "
        End If

        strReq = strReq & ");"

        ' A result of 0 from ExecuterRequete is treated as failure, so nothing else is written.
        If TurboDLL.BaseDeDonnees.ExecuterRequete(strReq, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD) = 0 Then
            Return False
        End If

        'On récupère l'ID_SERVEUR juste inséré
        strReq = "SELECT ID_SERVEUR " & " FROM SERVEUR " & _
                 " WHERE NOM_SERVEUR = '" & EchapperSql(txtNomServeur.Text) & "'"

        ' The new id is found again by name, stored type and bank code, using the same FTP mapping
        ' as the insert.
        Dim typeServeur As String = cboType.SelectedItem.ToString()

        'Spécial FTP pour SWIFTNet
        If typeServeur = _strFTP Then
            strReq = strReq & " AND TYPE_SERVEUR = 'FTP'"
        Else
            strReq = strReq & " AND TYPE_SERVEUR = '" & EchapperSql(cboType.SelectedItem.ToString()) & "'"
        End If

        ' Sorting by ID_SERVEUR descending puts the newest match first when several rows share
        ' these three values, and row 0 is the one used.
        strReq = strReq & " AND CODE_BANQUE = '" & EchapperSql(txtnumCodeBanque.Text) & "' " & _
                   "ORDER BY ID_SERVEUR DESC; "

        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strReq, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD)
        ' If no row is found, no id is known, so no detail row is written.
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False

        ' From here on intIdServeur holds the new id. The detail inserts below use it, and so do
        ' any later calls to ModifierServeur or MajToutesCartesParametre.
        intIdServeur = CInt(objTableTemp.Rows(0)("ID_SERVEUR"))


        ''Toujours ajout correspondance sinon qd carte modifiée correspondance modifiée par rapport au serveur

        SauvegarderTableCorrespondance()


        Dim req As String
        ' Exactly one detail table is written: ETEBAC3, EBICS, the _strSWIFTNet item or the
        ' _strFTP item. Any other type gets only the SERVEUR row.
        If cboType.Text = "ETEBAC3" Then


            ' Position and length fields are inserted as quoted text, exactly as typed.
            req = " INSERT INTO SERV_ETEBAC (  " & _
            "ID_SERVEUR,  NO_TRANSPAC,  DATA_COMPL,  ID_CLIENT,  ID_PWD,  ID_COMPL,  POS_CLIENT,  POS_PWD,  POS_COMPL,  LONG_CLIENT,  LONG_PWD,  LONG_COMPL  ) " & _
            "VALUES ( '" & intIdServeur & "', '" & EchapperSql(txtnumTranspac.Text) & "', '" & EchapperSql(txtDonneesCompl.Text) & "', '" & _
            EchapperSql(txtIdentClient.Text) & "', '" & EchapperSql(txtMotDePasse.Text) & "', '" & EchapperSql(txtComplIdent.Text) & "', '" & _
            EchapperSql(txtnumPosIdentClient.Text) & "', '" & EchapperSql(txtnumPosMotDePasse.Text) & "', '" & EchapperSql(txtnumPosComplIdent.Text) & "', '" & _
            EchapperSql(txtnumLongIdentClient.Text) & "', '" & EchapperSql(txtnumLongMotDePasse.Text) & "', '" & EchapperSql(txtnumLongComplIdent.Text) & "' ) ; "



            If TurboDLL.BaseDeDonnees.ExecuterRequete(req, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD) = 0 Then
                Return False
            End If

        ElseIf cboType.Text = "EBICS" Then

            ' The two check boxes are concatenated as Boolean values, so VB writes them into the
            ' SQL as the words True or False.
            req = " INSERT INTO SERV_EBICS (  " & _
            "ID_SERVEUR,  URL,  HOSTID,  VERSION_SERV,  PAYS, PROFIL_T_ALLER , " & _
            " PROFIL_T_RETOUR )" & _
            " VALUES ( '" & intIdServeur & "', '" & EchapperSql(txtEbicsURL.Text) & "', '" & EchapperSql(txtEbicsHostID.Text) & "'," & _
            " '" & EchapperSql(cboEbicsVersionServeur.Text) & "', '" & EchapperSql(cboEbicsPays.Text) & "', " & _
            CheckEditTS.Checked & ", " & CheckEditReception.Checked & " ) ; "


            If TurboDLL.BaseDeDonnees.ExecuterRequete(req, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD) = 0 Then
                Return False
            End If

        Else
            If cboType.Text = _strSWIFTNet Then

                'SWIFTNet
                req = " INSERT INTO SERV_SWIFT (  " & _
                "ID_SERVEUR,  URL,  PORT,  MODE_CONNEXION,  LOGIN,  MDP,  SERVICE,  BIC,  REQUESTER,  RESPONDER  ) " & _
                "VALUES ( '" & intIdServeur & "', '" & EchapperSql(txtSWIFTNetHote.Text) & "', '" & EchapperSql(txtSWIFTNetPort.Text) & "', "

                ' Each connection display constant is turned into the code stored in
                ' MODE_CONNEXION. This mapping matches the one in ModifierServeur.
                Select Case cboChoixConnexionSWIFTNet.SelectedItem.ToString()
                    Case _ServiceBureauFTP : req &= "'FTP', "
                    Case _ServiceBureauFTPSExpliciteTLS : req &= "'FTPS_EXPLICITTLS', "
                    Case _ServiceBureauFTPSImpliciteTLS : req &= "'FTPS_IMPLICITTLS', "
                    Case _ServiceBureauSFTP : req &= "'SFTP', "
                    Case _ServiceBureauSAL : req &= "'SAL', "
                End Select

                req &= "'" & EchapperSql(txtSWIFTNetIdentifiant.Text) & "', "
                req &= "'" & EchapperSql(txtSWIFTNetMotDePasse.Text) & "', "
                req &= "'" & EchapperSql(txtSWIFTNetService.Text) & "', "
                req &= "'" & EchapperSql(txtSWIFTNetBIC.Text) & "', "
                req &= "'" & EchapperSql(txtSWIFTNetRequester.Text) & "', "
                req &= "'" & EchapperSql(txtSWIFTNetResponder.Text) & "' "
                req &= ") ;"

                If TurboDLL.BaseDeDonnees.ExecuterRequete(req, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD) = 0 Then
                    Return False
                End If

            ElseIf cboType.Text = _strFTP Then

                'FTP du SWIFTNet
                req = " INSERT INTO SERV_FTP (  " & _
                "ID_SERVEUR,  URL,  PORT,  MODE_CONNEXION,  LOGIN,  MDP  ) " & _
                "VALUES ( '" & intIdServeur & "', '" & EchapperSql(txtFTPHote.Text) & "', '" & EchapperSql(txtFTPPort.Text) & "', "

                ' The FTP mode here is read from the combo's Text, and its fourth case compares
                ' against the literal SFTP.
                Select Case cboFTPType.Text
                    Case _strFTP_FTP : req &= "'FTP',"
                    Case _strFTP_FTPS_TLSImplicite : req &= "'FTPS_IMPLICITTLS',"
                    Case _strFTP_FTPS_TLSExplicite : req &= "'FTPS_EXPLICITTLS',"
                    Case "SFTP" : req &= "'SFTP',"
                End Select
                req &= "'" & EchapperSql(txtFTPIdentifiant.Text) & "','" & EchapperSql(txtFTPMotDePasse.Text) & "');"

                If TurboDLL.BaseDeDonnees.ExecuterRequete(req, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD) = 0 Then
                    Return False
                End If

            End If
        End If

        ' Reached only after the SERVEUR row and any detail row for the type were written.
        Return True

    End Function

    ''' <summary>
    ''' Updates the SERVEUR row and the type's detail row by intIdServeur, so that field must
    ''' already hold the id of the edited server. No detail row is inserted here.
    ''' </summary>
    Private Function ModifierServeur() As Boolean
        Dim strReq As String
        Dim req As String

        ' The FTP item is stored as FTP, the same as in AjouterServeur, so the stored type keeps
        ' the same form after an edit.
        strReq = " UPDATE SERVEUR SET  NOM_SERVEUR = '" & EchapperSql(txtNomServeur.Text) & "',  " & _
                 "TYPE_SERVEUR = '" & EchapperSql(If(cboType.Text = _strFTP, "FTP", cboType.Text)) & "',  CODE_BANQUE = '" & EchapperSql(txtnumCodeBanque.Text) & "', "

        'Adresses de confirmation
        If txtAdresseConf.Text <> "" Then
            ' Every branch sets all four confirmation columns. A value cleared in the form
            ' therefore becomes NULL or 0 in the database instead of keeping its old value.
            strReq &= " ADRESSE_CONFIRMATION = '" & EchapperSql(txtAdresseConf.Text) & "', "
            If txtLoginConf.Text <> "" Then
                strReq &= " LOGIN_CONFIRMATION = '" & EchapperSql(TurboDLL.General.Crypter(txtLoginConf.Text)) & "', "
                If chkMdpConf.Checked AndAlso txtMdpConf.Text <> "" Then
                    strReq &= " MDP_CONFIRMATION_OK = 1, "

                    strReq = strReq & " MDP_CONFIRMATION = '" & EchapperSql(TurboDLL.General.Crypter(txtMdpConf.Text)) & "' "

                Else
                    strReq &= " MDP_CONFIRMATION_OK = 0, "

                    strReq &= " MDP_CONFIRMATION = NULL "

                End If
            Else
                strReq &= "LOGIN_CONFIRMATION = NULL, " & _
                          " MDP_CONFIRMATION_OK = 0, " & _
                          " MDP_CONFIRMATION = NULL "
            End If
        Else
            strReq &= "ADRESSE_CONFIRMATION = NULL, " & _
                      " LOGIN_CONFIRMATION = NULL, " & _
                      " MDP_CONFIRMATION_OK = 0, " & _
                      " MDP_CONFIRMATION = NULL "
        End If

        ' The id is concatenated as a number without quotes. The SET list above ends without a
        ' comma so that this WHERE clause follows directly.
        strReq = strReq & " WHERE ID_SERVEUR = " & intIdServeur & "; "

        If TurboDLL.BaseDeDonnees.ExecuterRequete(strReq, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD) = 0 Then
            Return False
        End If



        ' The detail table is chosen by the same type text as in AjouterServeur.
        If cboType.Text = "ETEBAC3" Then

            req = " UPDATE SERV_ETEBAC SET  NO_TRANSPAC = '" & EchapperSql(txtnumTranspac.Text) & "',  " & _
                "DATA_COMPL = '" & EchapperSql(txtDonneesCompl.Text) & "',  ID_CLIENT = '" & EchapperSql(txtIdentClient.Text) & "',  " & _
                "ID_PWD = '" & EchapperSql(txtMotDePasse.Text) & "',  ID_COMPL = '" & EchapperSql(txtComplIdent.Text) & "',  " & _
                "POS_CLIENT = '" & EchapperSql(txtnumPosIdentClient.Text) & "',  POS_PWD = '" & EchapperSql(txtnumPosMotDePasse.Text) & "',  " & _
                "POS_COMPL = '" & EchapperSql(txtnumPosComplIdent.Text) & "',  LONG_CLIENT = '" & EchapperSql(txtnumLongIdentClient.Text) & "',  LONG_PWD = '" & EchapperSql(txtnumLongMotDePasse.Text) & "',  " & _
                "LONG_COMPL = '" & EchapperSql(txtnumLongComplIdent.Text) & "'  " & _
                "WHERE ID_SERVEUR = " & intIdServeur & "; "


            If TurboDLL.BaseDeDonnees.ExecuterRequete(req, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD) = 0 Then
                Return False
            End If
        ElseIf cboType.Text = "EBICS" Then


            ' The profile flags are written as the Boolean words True or False, as in the insert.
            req = " UPDATE SERV_EBICS SET  URL = '" & EchapperSql(txtEbicsURL.Text) & "',  " & _
                       "HOSTID = '" & EchapperSql(txtEbicsHostID.Text) & "',  VERSION_SERV = '" & EchapperSql(cboEbicsVersionServeur.Text) & "',  " & _
                "PROFIL_T_ALLER = " & CheckEditTS.Checked & ",  " & _
                "PROFIL_T_RETOUR = " & CheckEditReception.Checked & "," & _
                "  PAYS = '" & EchapperSql(cboEbicsPays.Text) & "'" & _
                "  WHERE ID_SERVEUR = " & intIdServeur & " ; "


            If TurboDLL.BaseDeDonnees.ExecuterRequete(req, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD) = 0 Then
                Return False
            End If

        Else

            If cboType.Text = _strSWIFTNet Then

                ' SWIFTNet
                req = " UPDATE SERV_SWIFT SET  URL = '" & EchapperSql(txtSWIFTNetHote.Text) & "',  " & _
                           "PORT = '" & EchapperSql(txtSWIFTNetPort.Text) & "', "

                req &= " MODE_CONNEXION = "

                ' The mode codes match the insert mapping, so the same display item always stores
                ' the same code.
                Select Case cboChoixConnexionSWIFTNet.SelectedItem.ToString()
                    Case _ServiceBureauFTP : req &= " 'FTP', "
                    Case _ServiceBureauFTPSExpliciteTLS : req &= " 'FTPS_EXPLICITTLS', "
                    Case _ServiceBureauFTPSImpliciteTLS : req &= " 'FTPS_IMPLICITTLS', "
                    Case _ServiceBureauSFTP : req &= " 'SFTP', "
                    Case _ServiceBureauSAL : req &= " 'SAL', "
                End Select

                req &= " LOGIN = '" & EchapperSql(txtSWIFTNetIdentifiant.Text) & "', " & _
                       " MDP = '" & EchapperSql(txtSWIFTNetMotDePasse.Text) & "', " & _
                       " SERVICE = '" & EchapperSql(txtSWIFTNetService.Text) & "', " & _
                       " BIC = '" & EchapperSql(txtSWIFTNetBIC.Text) & "', " & _
                       " REQUESTER = '" & EchapperSql(txtSWIFTNetRequester.Text) & "', " & _
                       " RESPONDER = '" & EchapperSql(txtSWIFTNetResponder.Text) & "'  " & _
                       "WHERE ID_SERVEUR = " & intIdServeur & " ; "


                If TurboDLL.BaseDeDonnees.ExecuterRequete(req, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD) = 0 Then
                    Return False
                End If

            ElseIf cboType.Text = _strFTP Then

                ' FTP de SWIFTNet
                req = " UPDATE SERV_FTP SET  URL = '" & EchapperSql(txtFTPHote.Text) & "',  " & _
                           "PORT = '" & EchapperSql(txtFTPPort.Text) & "', "

                req &= " MODE_CONNEXION = "

                ' Unlike the insert, the FTP mode is read from SelectedItem here, and SFTP is
                ' compared with _strFTP_SFTP.
                Select Case cboFTPType.SelectedItem.ToString()
                    Case _strFTP_FTP : req &= " 'FTP', "
                    Case _strFTP_FTPS_TLSExplicite : req &= " 'FTPS_EXPLICITTLS', "
                    Case _strFTP_FTPS_TLSImplicite : req &= " 'FTPS_IMPLICITTLS', "
                    Case _strFTP_SFTP : req &= " 'SFTP', "
                End Select

                req &= " LOGIN = '" & EchapperSql(txtFTPIdentifiant.Text) & "', " & _
                       " MDP = '" & EchapperSql(txtFTPMotDePasse.Text) & "' " & _
                       " WHERE ID_SERVEUR = " & intIdServeur & " ; "


                If TurboDLL.BaseDeDonnees.ExecuterRequete(req, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD) = 0 Then
                    Return False
                End If

            End If

        End If

        Return True
    End Function

    ''' <summary>
    ''' For every operation of this server that has an OPE_ETEBAC row, the method overwrites the
    ''' client identifier, password and complement inside the card at their 1-based positions. All
    ''' the updates then run in one transaction.
    ''' </summary>
    Private Function MajToutesCartesParametre() As Boolean


        Dim requete As String


        ' The join keeps only operations of the current server that have an ETEBAC card.
        requete = "SELECT OPERATION.ID_OPERATION, OPERATION.ID_SERVEUR, OPE_ETEBAC.CARTE_PARAM " & _
                  " FROM OPERATION, OPE_ETEBAC " & _
                  " WHERE OPERATION.ID_SERVEUR = " & intIdServeur & _
                  " AND OPERATION.ID_OPERATION = OPE_ETEBAC.ID_OPERATION ;"

        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requete, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD)
        If objTableTemp Is Nothing Then Return False
        ' When no operation is linked, the method returns False, the same result as a failure.
        If objTableTemp.Rows.Count = 0 Then Return False


        ' One UPDATE statement per row, so the array is sized to the row count.
        Dim Req(objTableTemp.Rows.Count - 1) As String
        Dim i As Integer = 0
        Dim sValueIdent As String = ""
        Dim sValuePwd As String = ""
        Dim sValueCompl As String = ""
        Dim d As DataRow
        Dim idOpe As Integer
        Dim valueCarte As String


        For i = 0 To objTableTemp.Rows.Count - 1
            d = objTableTemp.Rows(i)

            idOpe = CInt(d("ID_OPERATION"))

            ' The card is padded with spaces to 80 characters, so Remove and Insert at positions
            ' inside the card do not run past its end. For example, a 70-character card gets 10
            ' spaces.
            valueCarte = d("CARTE_PARAM").ToString()

            'Complète la carte à 80 caractères
            valueCarte &= Space(80 - valueCarte.Length)

            If txtIdentClient.Text <> "" Then
                If txtnumLongIdentClient.Text <> "" Then
                    ' When a length is set, the value is padded with spaces up to that length. For
                    ' example, ABC with length 8 becomes ABC followed by 5 spaces.
                    sValueIdent = txtIdentClient.Text & Space(CInt(txtnumLongIdentClient.Text) - txtIdentClient.Text.Length)
                Else
                    sValueIdent = txtIdentClient.Text
                End If
                ' The position is 1-based, hence the -1. Removing exactly as many characters as
                ' the value has and then inserting it keeps the card at 80 characters. For
                ' example, position 10 with an 8-character value replaces characters 10 to 17.
                valueCarte = valueCarte.Remove(CInt(txtnumPosIdentClient.Text) - 1, sValueIdent.Length)
                valueCarte = valueCarte.Insert(CInt(txtnumPosIdentClient.Text) - 1, sValueIdent)

            End If

            ' The password is placed the same way as the identifier, using its own position and
            ' length fields.
            If txtMotDePasse.Text <> "" Then
                If txtnumLongMotDePasse.Text <> "" Then
                    sValuePwd = txtMotDePasse.Text & Space(CInt(txtnumLongMotDePasse.Text) - txtMotDePasse.Text.Length)
                Else
                    sValuePwd = txtMotDePasse.Text

                End If
                valueCarte = valueCarte.Remove(CInt(txtnumPosMotDePasse.Text) - 1, sValuePwd.Length)
                valueCarte = valueCarte.Insert(CInt(txtnumPosMotDePasse.Text) - 1, sValuePwd)

            End If


            ' The complement is placed the same way. It is written last, so if its area overlaps
            ' an earlier field, the complement wins.
            If txtComplIdent.Text <> "" Then
                If txtnumLongComplIdent.Text <> "" Then
                    sValueCompl = txtComplIdent.Text & Space(CInt(txtnumLongComplIdent.Text) - txtComplIdent.Text.Length)
                Else
                    sValueCompl = txtComplIdent.Text

                End If
                valueCarte = valueCarte.Remove(CInt(txtnumPosComplIdent.Text) - 1, sValueCompl.Length)
                valueCarte = valueCarte.Insert(CInt(txtnumPosComplIdent.Text) - 1, sValueCompl)


            End If

            ' The rebuilt card is escaped, since the client values inside it may contain
            ' apostrophes.
            Req(i) = "UPDATE OPE_ETEBAC SET CARTE_PARAM = '" & EchapperSql(valueCarte) & "' WHERE ID_OPERATION = " & idOpe & ";"

        Next

        ' All card updates are sent together. A result of -1 is treated as failure.
        If TurboDLL.BaseDeDonnees.ExecuterTransaction(Req, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD) = -1 Then
            Return False
        End If

        Return True

    End Function



End Class

Imports System.Windows.Forms
Imports System.IO
Imports System.Data.SqlClient

Imports TurboDLL
Imports TurboDLL.Constantes
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.AccesModules.StandardHorsModule
Imports TurboDLL.AccesModules.Procedures
Imports TurboDLL.OperationModule
Imports Microsoft.Win32



Partial Public Class FormOperation
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

#End Region

#Region "Fonctions"

    'Assigne  les valeurs des champs dans le tableau donnees operation
    Private Sub SauvegarderDonnees()

        'Remplit le tableau donnees operation
        donneesOperation = New String(7) {TransformeCStr(LookUpEditServeur.GetColumnValue("ID_SERVEUR"), False, True), _
                                TransformeCStr(LookUpEditServeur.GetColumnValue("TYPE_SERVEUR"), False, True), _
                                txtNomOperation.Text, _
                                txtNomFichier.Text, _
                                cboSensOperation.Text, _
                                radioHoraireOui.Checked, _
                                dtmDebut.Text, _
                                dtmFin.Text}

        'Remplit deuxieme tableau donnees operation si serveur etebac3
        If TransformeCStr(LookUpEditServeur.GetColumnValue("TYPE_SERVEUR"), False, True) = "ETEBAC3" Then
            ' Both specific arrays are always rebuilt, and the one for the other server type is
            ' emptied. This stops values from a server chosen earlier from being kept.
            donneesOpeEtebac = New String(3) {txtCarteParametre.Text, _
                                    radioTrameOui.Checked, _
                                    txtnumRang.Text, _
                                    cboTailleOperation.Text}
            donneesOpeEbics = New String(2) {"", _
                                             "", _
                                             ""}
            ' Remplit les champs 2 et 3 si le serveur est ebics
        ElseIf TransformeCStr(LookUpEditServeur.GetColumnValue("TYPE_SERVEUR"), False, True) = "EBICS" Then

            ' Index 0 repeats the chosen direction, which for EBICS is the order type.
            donneesOpeEbics = New String(2) {cboSensOperation.Text, _
                                             DataTableParameters.ToString, _
                                             cboEbicsFranceFileFormat.Text}
            donneesOpeEtebac = New String(3) {"", _
                                    "", _
                                    "", _
                                    ""}
        End If

    End Sub

   'Teste si tous les champs requis sont remplis
    Private Function TestValidationChamps() As Integer

        ' Verifie si le champ "nom du serveur" est rempli
        If LookUpEditServeur.Text = "" Then
            LookUpEditServeur.Focus()
            Return 5200
        End If

        ' Verifie si le champ "nom de l'operation" est rempli
        If txtNomOperation.Text = "" Then
            txtNomOperation.Focus()
            Return 5209
        End If

        ' Verifie si le chemin complet de fichier a ete rempli avec un chemin de fichier valide
        If txtNomFichier.Text = "" OrElse Path.GetFileName(txtNomFichier.Text) = "" Then
            txtNomFichier.Focus()
            Return 5105
        End If

        ' Directory.GetFiles raises an error if the folder does not exist or the path is not
        ' valid. Any error returns 8975, and no field gets the focus.
        Try
            ' Verifie si le chemin est un repertoire valide
            Directory.GetFiles(Path.GetDirectoryName(txtNomFichier.Text))
        Catch ex As Exception
            Return 8975
        End Try

        ' Verifie si un sens d'operation est choisi
        If cboSensOperation.Text = "" Then
            cboSensOperation.Focus()
            Return 5214
        End If

        ' Verifie si les plages horaires sont valides
        If radioHoraireOui.Checked = True And dtmDebut.Text = "" Then
            dtmDebut.Focus()
            Return 5215
        End If

        If radioHoraireOui.Checked = True And dtmFin.Text = "" Then
            dtmFin.Focus()
            Return 5216
        End If

        ' Verifie si le numero de rang est rempli lorsque "Horaire trame definit" est choisi
        If radioTrameOui.Checked = True And txtnumRang.Text = "" Then
            txtnumRang.Focus()
            Return 5212
        End If

        'Verifie que pour les serveurs ETEBAC3 les informations specifiques sont remplies
        If TransformeCStr(LookUpEditServeur.GetColumnValue("TYPE_SERVEUR"), False, True) = "ETEBAC3" Then
            If txtCarteParametre.Text = "" Then
                txtCarteParametre.Focus()
                Return 5211
            End If

            If cboTailleOperation.Text = "" Then
                cboTailleOperation.Focus()
                Return 5210
            End If
        ElseIf TransformeCStr(LookUpEditServeur.GetColumnValue("TYPE_SERVEUR"), False, True) = "EBICS" Then

            ' Only EBICS servers in France need a file format; DE servers have no extra check
            ' here.
            If TransformeCStr(LookUpEditServeur.GetColumnValue("PAYS"), False, True) = "FR" Then
                If cboEbicsFranceFileFormat.Text = "" Then
                    cboEbicsFranceFileFormat.Focus()
                    Return 5224
                End If

            ElseIf TransformeCStr(LookUpEditServeur.GetColumnValue("PAYS"), False, True) = "DE" Then

            End If

        ElseIf TransformeCStr(LookUpEditServeur.GetColumnValue("TYPE_SERVEUR"), False, True) = "SWIFTNet" Then

            If cboSWIFTNetRequestType.Text = "" Then
                cboSWIFTNetRequestType.Focus()
                Return 5225
            End If

            If txtSWIFTNetFileInfo.Text = "" Then
                txtSWIFTNetFileInfo.Focus()
                Return 5226
            End If

            If chkSWIFTNetDecoupage.Checked Then
                ' A non-zero Length counts as True. The check only makes sure the text parses as
                ' an Integer. Empty or non-numeric text returns 5227.
                If cboSWIFTNetTailleOperation.Text.Length Then
                    Dim intTailleMax As Integer
                    Try
                        intTailleMax = Integer.Parse(cboSWIFTNetTailleOperation.Text)
                    Catch ex As Exception
                        Return 5227
                    End Try
                Else
                    Return 5227
                End If
            End If
        End If

        'Pour une nouvelle operation, verifie que le nom de l'operation n'est pas deja utilise' 
        If intIdOperation = -1 Then

            Dim dataTableExisteOpe As DataTable
            Dim strReqExOpe As String
            ' Verifie que le nom d'operation ne soit pas deja utilise 
            strReqExOpe = "SELECT NOM_OPERATION, ID_OPERATION from OPERATION " &
                        "WHERE NOM_OPERATION = '" & Replace(txtNomOperation.Text, "'", "''") & "' " &
                        "AND ID_OPERATION <> " & intIdOperation & ";"

            ' Va chercher les operations de meme nom
            dataTableExisteOpe = Nothing
            dataTableExisteOpe = RecupererDonneesBase(strReqExOpe, ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)

            ' Si il ne trouve pas de donnees c'est que il y a une erreur
            If dataTableExisteOpe Is Nothing Then Return -1
            ' Si il y une operation du meme nom
            If dataTableExisteOpe.Rows.Count <> 0 Then
                txtNomOperation.Focus()
                Return 5706
            End If
        End If

        ' Verifie que le fichier est valide pour le sens de l'operation
        If nomFichierValide() = False Then Return 8959

        ' The checks run in order and stop at the first failure, so only one code is returned. 0
        ' means every check passed.
        Return 0

    End Function

    ' Verifier s'il y a eu des modifications dans les champs du formulaire d'operation
    Private Function TestModificationChamps() As Boolean

        Dim ChampsModifies As Boolean = False

        'Remplit le tableau donnees operation
        donneesOperation = New String(7) {LookUpEditServeur.Text, _
                                LookUpEditServeur.Text, _
                                txtNomOperation.Text, _
                                txtNomFichier.Text, _
                                cboSensOperation.Text, _
                                radioHoraireOui.Checked, _
                                dtmDebut.Text, _
                                dtmFin.Text}

        ' The comparison stops at the first difference, since one change is enough.
        For i = 0 To 7
            If donneesBaseOperation(i) <> donneesOperation(i) Then
                ChampsModifies = True
                Exit For
            End If
        Next

        ' For server types other than ETEBAC3 and EBICS, only the eight general fields are
        ' compared.
        If TransformeCStr(LookUpEditServeur.GetColumnValue("TYPE_SERVEUR"), False, True) = "ETEBAC3" Then
            donneesOpeEtebac = New String(3) {txtCarteParametre.Text, _
                                  radioTrameOui.Checked, _
                                  txtnumRang.Text, _
                                  cboTailleOperation.Text}

            ' on vide les donnees de Ebics puisque c'est un serveur Etebac
            donneesOpeEbics = New String(2) {"", _
                                             "", _
                                             ""}

            For j = 0 To 3
                If donneesBaseOpeEtebac(j) <> donneesOpeEtebac(j) Then
                    ChampsModifies = True
                    Exit For
                End If
            Next

        ElseIf TransformeCStr(LookUpEditServeur.GetColumnValue("TYPE_SERVEUR"), False, True) = "EBICS" Then
            donneesOpeEbics = New String(2) {cboSensOperation.Text, _
                                             txtEbicsParameters.Text, _
                                             cboEbicsFranceFileFormat.Text}

            donneesOpeEtebac = New String(3) {"", _
                                              "", _
                                              "", _
                                              ""}

            For j = 0 To 2
                If donneesBaseOpeEbics(j) <> donneesOpeEbics(j) Then
                    ChampsModifies = True
                    Exit For
                End If
            Next
        End If

        Return ChampsModifies

    End Function


    ' Vider tous les champs pour la creation d'une nouvelle operation

    Private Sub ViderChamps(Optional ByVal blnViderComboServeur As Boolean = False)

        ' Champs reeinitialises pour les serveurs EBICS au minimum
        txtCarteParametre.Text = Space(80)

        btnCheminRemises.Enabled = True

        'Vider le combo sens  et taille(si taille affiche)
        If intIdOperation = -1 Then
            majSensOperation()
            majTailleOperation()
        End If

        If blnViderComboServeur Then LookUpEditServeur.ItemIndex = -1

        ' Champs reeinitialises pour les operations
        txtNomOperation.Text = ""
        ' The trailing backslash gives an empty Path.GetFileName, so validation returns 5105 until
        ' a file name is typed.
        txtNomFichier.Text = TurboDLL.General.gstrCheminRemises & "\"
        cboSensOperation.ItemIndex = -1
        radioHoraireOui.Checked = False
        radioHoraireNon.Checked = True
        dtmDebut.Reset()
        dtmFin.Reset()

        ' Champs reeinitialises pour les serveurs ETEBAC3
        txtCarteParametre.Text = ""
        radioTrameOui.Checked = False
        radioTrameNon.Checked = True
        txtnumRang.Text = ""
        cboTailleOperation.Items.Clear()

        ' Vider les champs specifiques pour serveurs EbicsFrance : Formats(Files) et parametres(Parameters)
        cboEbicsFranceFileFormat.ItemIndex = -1
        cboEbicsFranceFileFormat.EditValue = ""

        ' BeginLoadData and EndLoadData suspend notifications and index upkeep while the rows are
        ' cleared.
        DataTableParameters.BeginLoadData()
        DataTableParameters.Clear()
        DataTableParameters.EndLoadData()

    End Sub

    ' Remplit la liste du combo pour l'affichage des serveurs
    Private Sub RemplirComboNomsServeur()


        ' While the data source is replaced, the flag keeps the selection-changed handler from
        ' running on a half-filled list. It must be set back to True at the end.
        blnActiverEventCboSelectChanged = False 'Pour eviter le lancement de la procedure cboOperationSelectChanged

        'Requête pour récupérer les informations sur les serveurs
        'Modification le 26/10/2011 --> ajout de la jointure SERV_EBICS / SERVEUR pour récupérer le pays
        Dim strReqServeur As String = " SELECT DISTINCT (SERVEUR.ID_SERVEUR) AS ID_SERVEUR, " & _
        " SERVEUR.TYPE_SERVEUR AS TYPE_SERVEUR, " & _
        " SERVEUR.NOM_SERVEUR AS NOM_SERVEUR, " & _
        " SERV_EBICS.PAYS AS PAYS, " & _
        " SERVEUR.CODE_BANQUE AS CODE_BANQUE " & _
        " FROM SERV_EBICS RIGHT JOIN SERVEUR ON SERV_EBICS.ID_SERVEUR = SERVEUR.ID_SERVEUR " & _
        " ORDER BY SERV_EBICS.PAYS, SERVEUR.TYPE_SERVEUR DESC ;"

        DataTableServeur = Nothing
        DataTableServeur = RecupererDonneesBase(strReqServeur, ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
        If DataTableServeur Is Nothing Then
            blnActiverEventCboSelectChanged = True 'Reactive la procedure normale
            Exit Sub
        End If

        ' Ajoute une ligne supplementaire a la fin de la Table
        Dim newRow As DataRow
        ' This extra row has ID -1 and is typed EBICS with PAYS FR. It therefore gets the FUL/FDL
        ' directions and the France file-format check. It is added after the query rows, so it
        ' comes last in the list.
        newRow = DataTableServeur.NewRow()
        newRow("TYPE_SERVEUR") = "EBICS"
        newRow("ID_SERVEUR") = "-1"
        newRow("PAYS") = "FR"
        newRow("CODE_BANQUE") = "99999"
        newRow("NOM_SERVEUR") = "Listage de répertoire uniquement"
        DataTableServeur.Rows.Add(newRow)

        LookUpEditServeur.Properties.DataSource = DataTableServeur

        blnActiverEventCboSelectChanged = True 'Reactive la procedure normale

    End Sub

    ' Rempli la Combobox DataTableTransfert avec l'information qui sera affichee dans la formulaire
    Private Sub RemplirComboSensTransfert(ByRef strTypeServeur As String)

        DataTableTransfert.BeginInit()
        ' Initialiser la datagrille DataTableTransfert
        DataTableTransfert.Rows.Clear()

        ' Cette condition ajoute le format Retour si le formulaire provient du formulaire des operations par Defaut
        If CType(strForm, String) = "OperationDefautRetour" Then strTypeServeur = "EBICS"

        ' 1. Ajoute les deux choix ALLER et RETOUR pour tous les types de serveurs sauf EBICS France et EBICS Allemagne
        Select Case strTypeServeur
            Case "ETEBAC3"
                DataTableTransfert.Rows.Add("A", "ALLER", "A")
                DataTableTransfert.Rows.Add("R", "RETOUR", "R")
            Case "EBICS"

                ' Cas des serveurs EBICS France
                If LookUpEditServeur.GetColumnValue("PAYS").ToString = "FR" Then
                    DataTableTransfert.Rows.Add("A", "ALLER", "FUL")
                    DataTableTransfert.Rows.Add("R", "RETOUR", "FDL")

                    ' Cas des serveur EBICS Allemagne
                ElseIf LookUpEditServeur.GetColumnValue("PAYS").ToString = "DE" Then
                    DataTableTransfert.Rows.Add("A", "ALLER", "ABC")
                    DataTableTransfert.Rows.Add("A", "ALLER", "DEF")
                    DataTableTransfert.Rows.Add("R", "RETOUR", "GHI")
                    DataTableTransfert.Rows.Add("R", "RETOUR", "JKL")
                End If
            Case "FTP"
                DataTableTransfert.Rows.Add("A", "ALLER", "A")
                DataTableTransfert.Rows.Add("R", "RETOUR", "R")
            Case "SWIFTNet"
                DataTableTransfert.Rows.Add("A", "ALLER", "A")
                DataTableTransfert.Rows.Add("R", "RETOUR", "R")
        End Select

        DataTableTransfert.EndInit()

    End Sub

    'Recupere les informations d une operation donnee et rempli les champs correspondant aux operations
    Private Function RecupererDonneesOperationEtIdServeur() As Boolean

        ' Returns False if a query fails, if the operation is not found, or if its server no
        ' longer exists. On success, intIdServeur is set as a side effect.
        Dim strReqOpe As String ' Declare le string qui contiendra la Requete
        Dim intResult As Integer

        ' Va chercher les informations sur le serveur pour cette operation
        strReqOpe = "SELECT ID_SERVEUR, " & _
                    " TYPE_SERVEUR, " & _
                    " NOM_OPERATION, " & _
                    " NOM_FICHIER, " & _
                    " SENS_TRANSFERT, " & _
                    " PLAGE_HORAIRE, " & _
                    " HEURE_DEBUT, " & _
                    " HEURE_FIN " & _
                    " FROM OPERATION " & _
                    " WHERE ID_OPERATION = " & intIdOperation

        dataTableOperation = RecupererDonneesBase(strReqOpe, ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' Si il ne trouve pas de donnees c'est que il y a une erreur
        If dataTableOperation Is Nothing Then Return False

        If dataTableOperation.Rows.Count > 0 Then
            ' This is read before the server query below, which filters on it.
            intIdServeur = dataTableOperation.Rows(0)("ID_SERVEUR")
        Else
            Return False
        End If

        Dim NomServeur As String = Nothing
        Dim strReqNomServeur As String

        intResult = 0

        strReqNomServeur = " SELECT ID_SERVEUR AS ID_SERVEUR, " & _
                        " TYPE_SERVEUR AS TYPE_SERVEUR " & _
                        " FROM SERVEUR " & _
                        " WHERE ID_SERVEUR = " & intIdServeur & ";"

        Dim dataTableInfoServeur As DataTable

        dataTableInfoServeur = Nothing
        dataTableInfoServeur = RecupererDonneesBase(strReqNomServeur, ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
        If dataTableInfoServeur Is Nothing Then Return False
        If dataTableInfoServeur.Rows.Count <= 0 Then Return False

        Return True

    End Function

    ' Rempli les champs de la serveur lorsque l'on change le nom de serveur
    Private Function RemplirChampsServeur() As Integer

        ' Returns 1 after building the parameter card for an ETEBAC3 server, and 0 for any other
        ' type.
        RemplirChampsServeur = 0

        ' Verifie si c'est un serveur ETEBAC, puis remplir les champs correspondants
        If TransformeCStr(LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString, False, True) = "ETEBAC3" Then
            Dim dataTableServeurEtebac As DataTable
            Dim dataRowServeurEtebac As DataRow
            ' Requête pour récupérer les informations sur les serveurs
            Dim strReqServeurEtebac As String = "SELECT SERVEUR.NOM_SERVEUR, " & _
            " SERVEUR.TYPE_SERVEUR, " & _
            " SERVEUR.CODE_BANQUE, " & _
            " SERVEUR.ADRESSE_CONFIRMATION, " & _
            " SERVEUR.LOGIN_CONFIRMATION, " & _
            " SERVEUR.MDP_CONFIRMATION, " & _
            " SERVEUR.MDP_CONFIRMATION_OK, " & _
            " SERV_ETEBAC.NO_TRANSPAC, " & _
            " SERV_ETEBAC.DATA_COMPL, " & _
            " SERV_ETEBAC.ID_CLIENT, " & _
            " SERV_ETEBAC.ID_PWD, " & _
            " SERV_ETEBAC.ID_COMPL, " & _
            " SERV_ETEBAC.POS_CLIENT, " & _
            " SERV_ETEBAC.POS_PWD, " & _
            " SERV_ETEBAC.POS_COMPL, " & _
            " SERV_ETEBAC.LONG_CLIENT, " & _
            " SERV_ETEBAC.LONG_PWD, " & _
            " SERV_ETEBAC.LONG_COMPL " & _
            " FROM SERVEUR, SERV_ETEBAC " & _
            " WHERE SERVEUR.ID_SERVEUR = " & intIdServeur & " AND " & _
            " SERVEUR.ID_SERVEUR = SERV_ETEBAC.ID_SERVEUR ; "
            dataTableServeurEtebac = Nothing

            dataTableServeurEtebac = RecupererDonneesBase(strReqServeurEtebac, ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
            ' The join returns a row only when the server has a matching SERV_ETEBAC
            ' entry.
            If dataTableServeurEtebac Is Nothing OrElse dataTableServeurEtebac.Rows.Count = 0 Then Return 0
            dataRowServeurEtebac = dataTableServeurEtebac.Rows(0)

            Dim strNumClient As String = ""
            Dim strNumPwd As String = ""
            Dim strChampsCompl As String = ""
            Dim intPosClient As Integer = 0
            Dim intPosPwd As Integer = 0
            Dim intPosCompl As Integer = 0
            If Not dataRowServeurEtebac("ID_CLIENT") Is DBNull.Value And Not dataRowServeurEtebac("POS_CLIENT") Is DBNull.Value Then
                If dataRowServeurEtebac("ID_CLIENT").ToString <> "" And dataRowServeurEtebac("POS_CLIENT").ToString <> "" Then
                    strNumClient = dataRowServeurEtebac("ID_CLIENT") ' le numéro d'entreprise

                    If Not dataRowServeurEtebac("LONG_CLIENT") Is DBNull.Value Then
                        If dataRowServeurEtebac("LONG_CLIENT").ToString <> "" Then
                            ' The value is padded with spaces to the stored length. For example,
                            ' "1234" with LONG_CLIENT 8 becomes "1234" followed by four spaces. A
                            ' value longer than the stored length gives Space a negative count,
                            ' which raises an error.
                            strNumClient = strNumClient & Space(CInt(dataRowServeurEtebac("LONG_CLIENT")) - strNumClient.Length)
                        End If
                    End If
                    ' Positions are stored counting from 1, while String.Remove and Insert count
                    ' from 0. For example, POS_CLIENT 11 becomes index 10.
                    intPosClient = CInt(dataRowServeurEtebac("POS_CLIENT")) - 1
                End If
            End If
            'Si on a bien recupere la position du mot de passe.
            If Not dataRowServeurEtebac("ID_PWD") Is DBNull.Value And Not dataRowServeurEtebac("POS_PWD") Is DBNull.Value Then
                If dataRowServeurEtebac("ID_PWD").ToString <> "" And dataRowServeurEtebac("POS_PWD").ToString <> "" Then
                    strNumPwd = dataRowServeurEtebac("ID_PWD")

                    If Not dataRowServeurEtebac("LONG_PWD") Is DBNull.Value Then
                        If dataRowServeurEtebac("LONG_PWD").ToString <> "" Then
                            strNumPwd = strNumPwd & Space(CInt(dataRowServeurEtebac("LONG_PWD")) - strNumPwd.Length)
                        End If
                    End If

                    intPosPwd = CInt(dataRowServeurEtebac("POS_PWD")) - 1
                End If
            End If
            If Not dataRowServeurEtebac("ID_COMPL") Is DBNull.Value And Not dataRowServeurEtebac("POS_COMPL") Is DBNull.Value Then

                If dataRowServeurEtebac("ID_COMPL").ToString <> "" And Not dataRowServeurEtebac("POS_COMPL") Is DBNull.Value Then
                    strChampsCompl = dataRowServeurEtebac("ID_COMPL")
                    If Not dataRowServeurEtebac("LONG_COMPL") Is DBNull.Value Then
                        If dataRowServeurEtebac("LONG_COMPL").ToString <> "" Then
                            strChampsCompl = strChampsCompl & Space(CInt(dataRowServeurEtebac("LONG_COMPL")) - strChampsCompl.Length)
                        End If
                    End If
                    intPosCompl = CInt(dataRowServeurEtebac("POS_COMPL")) - 1
                End If

            End If


            ' The card starts as 80 spaces, and each field is written at its own position.
            txtCarteParametre.Text = Space(80)
            Dim strCarteParam As String
            strCarteParam = txtCarteParametre.Text
            ' A position of 0 means no position was read, so any field whose stored position is 1
            ' (index 0) is never written to the card.
            If intPosClient <> 0 Then
                ' Remove then Insert overwrites exactly the field's length, so the card stays 80
                ' characters long. For example, POS_CLIENT 11 with an 8-character value replaces
                ' indexes 10 to 17. A field running past index 79 makes Remove raise an error.
                strCarteParam = strCarteParam.Remove(intPosClient, strNumClient.Length)
                strCarteParam = strCarteParam.Insert(intPosClient, strNumClient)
            End If
            If intPosPwd <> 0 Then
                strCarteParam = strCarteParam.Remove(intPosPwd, strNumPwd.Length)
                strCarteParam = strCarteParam.Insert(intPosPwd, strNumPwd)
            End If
            If intPosCompl <> 0 Then
                strCarteParam = strCarteParam.Remove(intPosCompl, strChampsCompl.Length)
                strCarteParam = strCarteParam.Insert(intPosCompl, strChampsCompl)
            End If
            txtCarteParametre.Text = strCarteParam
            ' A new operation whose direction or size is already chosen gets its lists refreshed
            ' for the new server.
            If intIdOperation = -1 Then
                If cboSensOperation.ItemIndex <> -1 Then majSensOperation()
                If cboTailleOperation.SelectedIndex <> -1 Then majTailleOperation()
            End If
            Return 1
        End If

    End Function

    ' Rempli la datagrid avec les parameters venant de la base de donnees
    Private Sub remplirGrilleAPartirBaseDeDonnees()

        'Remplit la datagrille avec les donnees existantes dans la BDD
        txtEbicsParameters.Text = CType(dataTableOpeEbics.Rows(0)("_PARAMETERS"), String)

        DataTableParameters.BeginInit()
        DataTableParameters.Rows.Clear()

        Dim arrParameters As String()
        Dim arrItems As String()
        arrParameters = Split(TransformeCStr(dataTableOpeEbics.Rows(0)("_PARAMETERS"), False, True), "#")

        ' The loop stops one short of the last segment, so the text after the final '#' is never
        ' read. For example, "A;1#B;2#" splits into "A;1", "B;2" and "", which gives two rows.
        ' Each read segment must contain a ';', or arrItems(1) is out of range.
        For j As Integer = 1 To arrParameters.Length - 1

            arrItems = Split(arrParameters(j - 1), ";")

            DataTableParameters.Rows.Add(arrItems(0), arrItems(1))

        Next

        DataTableParameters.EndInit()

    End Sub

    ' Rempli les champs de l'operation EBICS a partir de la base de donnees
    Private Function RemplirChampsOpeEbics() As Boolean
        ' If there is no EBICS row, the fields and donneesBaseOpeEbics are left as they were. The
        ' function always returns True.
        If dataTableOpeEbics.Rows.Count <> 0 Then
            If Not dataTableOpeEbics.Rows(0)("ORDER_TYPE") Is DBNull.Value Then
                cboSensOperation.EditValue = dataTableOpeEbics.Rows(0)("ORDER_TYPE")
            End If

            If Not dataTableOpeEbics.Rows(0)("_PARAMETERS") Is DBNull.Value Then
                remplirGrilleAPartirBaseDeDonnees()
            End If

            If Not dataTableOpeEbics.Rows(0)("FILE_FORMAT") Is DBNull.Value Then
                cboEbicsFranceFileFormat.EditValue = dataTableOpeEbics.Rows(0)("FILE_FORMAT")
            End If

            ' Remplit le 3e tableau de sauvegarde de donnees pour les operations ebics
            donneesBaseOpeEbics = New String(2) {TransformeCStr(dataTableOpeEbics.Rows(0)("ORDER_TYPE"), False, True), _
                                                TransformeCStr(dataTableOpeEbics.Rows(0)("_PARAMETERS"), False, True), _
                                                TransformeCStr(dataTableOpeEbics.Rows(0)("FILE_FORMAT"), False, True)}
        End If
        Return True

    End Function



#End Region

End Class

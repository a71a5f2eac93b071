' Loads a stored transfer operation from the database into the form's controls and saves a new
' one, with a separate path for each server type: ETEBAC3, EBICS and SWIFTNet. Each
' RecupererDonneesOpe* function joins OPERATION with its type-specific table for intIdOperation,
' keeps the result in a form-level DataTable and sets intIdServeur from its first row. The
' matching RemplirChamps* function then reads row 0 of that table, so it must run only after a
' successful fetch. majSensOperation and majTailleOperation write into fixed positions of the
' 80-character parameter card in txtCarteParametre. Enregistrer inserts a new operation when
' intIdOperation is -1 and otherwise calls ModifierOperation.
Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL

Partial Public Class FormOperation
    Inherits XtraForm

#Region "Chargement des données de la base par Type de Transfert"

    ''' <summary>
    ''' Fills the ETEBAC controls from row 0 of dataTableOpeEtebac, so RecupererDonneesOpeEtabac
    ''' must have returned True first. Which sizes count as standard depends on the transfer
    ''' direction. A stored TAILLE outside those standard values is appended to the size combo's
    ''' items before it is selected, so a size taken from configuration can still be shown. Example:
    ''' direction A with TAILLE 500 is appended and then shown, while TAILLE 320 is only selected.
    ''' </summary>
    Private Function RemplirChampsOpeEtebac() As Boolean

        If Not (dataTableOpeEtebac.Rows(0)("SENS_TRANSFERT") Is DBNull.Value) Then
            ' Alimentation du combo Taille des opérations
            If dataTableOpeEtebac.Rows(0)("SENS_TRANSFERT").ToString() = "R" Then
                ' Ajouter une taille personalisée si la taille provient du paramétrage
                If Not dataTableOpeEtebac.Rows(0)("TAILLE") Is DBNull.Value Then
                    ' For direction R, only 120 and 240 are treated as standard; any other value,
                    ' such as 512, is added as a new item.
                    If dataTableOpeEtebac.Rows(0)("TAILLE").ToString() <> "120" _
                            AndAlso dataTableOpeEtebac.Rows(0)("TAILLE").ToString() <> "240" _
                            AndAlso dataTableOpeEtebac.Rows(0)("TAILLE").ToString() <> "240" Then
                        ' Ajouter une taille personalisée si la taille provient du paramétrage
                        CType(cboTailleOperation, KryptonComboBox).Items.Add(dataTableOpeEtebac.Rows(0)("TAILLE"))

                    End If
                    ' Text is set whether or not the value was appended, so a standard size is
                    ' simply selected from the existing items.
                    CType(cboTailleOperation, KryptonComboBox).Text = dataTableOpeEtebac.Rows(0)("TAILLE")

                End If
            ElseIf dataTableOpeEtebac.Rows(0)("SENS_TRANSFERT").ToString() = "A" Then
                ' For direction A the standard sizes are 160, 240, 320 and 750; any other
                ' direction code leaves the combo untouched.
                If Not dataTableOpeEtebac.Rows(0)("TAILLE") Is DBNull.Value Then
                    ' Ajouter une taille personalisée si la taille provient du paramétrage
                    If dataTableOpeEtebac.Rows(0)("TAILLE").ToString() <> "160" _
                            AndAlso dataTableOpeEtebac.Rows(0)("TAILLE").ToString() <> "240" _
                             AndAlso dataTableOpeEtebac.Rows(0)("TAILLE").ToString() <> "320" _
                             AndAlso dataTableOpeEtebac.Rows(0)("TAILLE").ToString() <> "750" Then
                        ' Ajouter une taille personalisée si la taille provient du paramétrage
                        CType(cboTailleOperation, KryptonComboBox).Items.Add(dataTableOpeEtebac.Rows(0)("TAILLE"))
                    End If
                    CType(cboTailleOperation, KryptonComboBox).Text = dataTableOpeEtebac.Rows(0)("TAILLE")
                End If
            End If
        End If

        ' Runs only for a new operation (intIdOperation -1). It stamps the direction code and the
        ' size into the card. Each call reads the card text left by the previous one, so both
        ' edits are kept. A stored CARTE_PARAM further down replaces this card.
        If intIdOperation = -1 Then
            majSensOperation()
            majTailleOperation()
        End If

        If Not (dataTableOpeEtebac.Rows(0)("TRAME") Is DBNull.Value) Then

            ' Only the exact text "Oui" selects the Oui radio and loads RANG; any other non-null
            ' value selects Non and clears the rank box.
            If dataTableOpeEtebac.Rows(0)("TRAME").ToString() = "Oui" Then

                radioTrameOui.Checked = True
                radioTrameNon.Checked = False

                If Not (dataTableOpeEtebac.Rows(0)("RANG") Is DBNull.Value) Then
                    txtnumRang.Text = dataTableOpeEtebac.Rows(0)("RANG")
                End If

            Else

                radioTrameOui.Checked = False
                radioTrameNon.Checked = True

                txtnumRang.Text = ""

            End If

        End If

        ' A stored card shorter than 80 characters is padded on the right with spaces. Example: a
        ' 30-character card gets 50 spaces. This keeps the offsets used by majSensOperation and
        ' majTailleOperation (up to index 7) inside the string. A card of 80 characters or more is
        ' kept as is, and the same text is also copied into strCarte.
        If Not (dataTableOpeEtebac.Rows(0)("CARTE_PARAM") Is DBNull.Value) _
                AndAlso dataTableOpeEtebac.Rows(0)("CARTE_PARAM").ToString <> "" Then

            ' Sens de transfert
            ' (Déjà recupérer par la méthode 'majSensOperation')
            Dim strCarteParam1 As String = dataTableOpeEtebac.Rows(0)("CARTE_PARAM")
            Dim intLongueur As Integer = strCarteParam1.Length
            ' Complete par des blancs si longueur est < 80
            If intLongueur < 80 Then
                strCarteParam1 = strCarteParam1 & Space(80 - intLongueur)
            End If

            ' Affectation dans la zone de saisie
            txtCarteParametre.Text = strCarteParam1
            strCarte = strCarteParam1

        End If

    End Function

    ''' <summary>
    ''' Fills the common operation controls from row 0 of dataTableOperation and records the loaded
    ''' values in donneesBaseOperation. Each control is written only when its column, passed through
    ''' TurboDLL.General.TransformeCStr, is not empty, so a blank column leaves the control as it
    ''' was.
    ''' </summary>
    Private Function RemplirChampsOperation() As Boolean
        If Not TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("TYPE_SERVEUR"), False, True) = "" Then
            ' For EBICS servers the direction combo holds an order type, read from
            ' dataTableOpeEbics, so that table must already be loaded. Other server types map
            ' SENS_TRANSFERT A or R to ALLER or RETOUR, and any other code leaves the combo
            ' unchanged.
            If CStr(dataTableOperation.Rows(0)("TYPE_SERVEUR").ToString()) = "EBICS" Then
                If dataTableOpeEbics.Rows.Count <> 0 Then
                    cboSensOperation.EditValue = dataTableOpeEbics.Rows(0)("ORDER_TYPE")
                End If
            Else
                If dataTableOperation.Rows(0)("SENS_TRANSFERT").ToString() = "A" Then
                    cboSensOperation.Text = "ALLER"
                    cboSensOperation.EditValue = "A"
                ElseIf dataTableOperation.Rows(0)("SENS_TRANSFERT").ToString() = "R" Then
                    cboSensOperation.Text = "RETOUR"
                    cboSensOperation.EditValue = "R"
                End If
            End If

        End If

        'Ajout le 13/04/2022 pour les produits FTCP et EXAF
        If Not TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("ID_SERVEUR"), False, True) = "" Then

            ' intIdServeur is also set by each type-specific fetch function; both read ID_SERVEUR
            ' of the same operation.
            LookUpEditServeur.EditValue = dataTableOperation.Rows(0)("ID_SERVEUR")
            intIdServeur = dataTableOperation.Rows(0)("ID_SERVEUR")
        End If
        ' Nom de l'opération
        '-------------------
        If Not TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("NOM_OPERATION"), False, True) = "" Then
            txtNomOperation.Text = TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("NOM_OPERATION"), False, True)
        End If
        ' Nom / Masque du fichier à traiter
        '----------------------------------
        If Not TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("NOM_FICHIER"), False, True) = "" Then
            txtNomFichier.Text = TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("NOM_FICHIER"), False, True)
        End If
        ' Plage de traitement
        '--------------------
        If Not TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("PLAGE_HORAIRE"), False, True) = "" Then
            ' With "Oui", start and end times are loaded when present. Any other non-empty value
            ' selects Non and resets the window to the full day, 00:00 to 23:59.
            If TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("PLAGE_HORAIRE"), False, True) = "Oui" Then
                radioHoraireOui.Checked = True
                radioHoraireNon.Checked = False
                '
                If Not TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("HEURE_DEBUT"), False, True) = "" Then
                    If dataTableOperation.Rows(0)("HEURE_DEBUT") Is "" Then dtmDebut.EditValue = "00:00" Else dtmDebut.EditValue = dataTableOperation.Rows(0)("HEURE_DEBUT")
                End If
                '
                If Not TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("HEURE_FIN"), False, True) = "" Then
                    If dataTableOperation.Rows(0)("HEURE_FIN") Is "" Then dtmFin.EditValue = "23:59" Else dtmFin.EditValue = dataTableOperation.Rows(0)("HEURE_FIN")
                End If
            Else
                radioHoraireOui.Checked = False
                radioHoraireNon.Checked = True
                dtmDebut.EditValue = "00:00"
                dtmFin.EditValue = "23:59"
            End If
        End If
        ' Eight-slot snapshot (indices 0 to 7) in the order listed below: server ID, server type,
        ' name, file, direction, time-window flag, start time, end time. It is kept in
        ' donneesBaseOperation so it can be compared later, and anything reading that array
        ' depends on this index order.
        Dim donneesBaseOpe() As String
        ReDim donneesBaseOpe(7)
        donneesBaseOpe(0) = TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("ID_SERVEUR"), False, True)
        donneesBaseOpe(1) = TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("TYPE_SERVEUR"), False, True)
        donneesBaseOpe(2) = TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("NOM_OPERATION"), False, True)
        donneesBaseOpe(3) = TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("NOM_FICHIER"), False, True)
        donneesBaseOpe(4) = TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("SENS_TRANSFERT"), False, True)
        donneesBaseOpe(5) = TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("PLAGE_HORAIRE"), False, True)
        donneesBaseOpe(6) = TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("HEURE_DEBUT"), False, True)
        donneesBaseOpe(7) = TurboDLL.General.TransformeCStr(dataTableOperation.Rows(0)("HEURE_FIN"), False, True)
        donneesBaseOperation = donneesBaseOpe
        Return True
    End Function

    ''' <summary>
    ''' Loads the OPERATION row joined to its OPE_EBICS row into dataTableOpeEbics. intIdOperation
    ''' is concatenated into the query, so it must hold the operation's ID before the call. Returns
    ''' False when the query returns Nothing or no row, for example when the operation has no
    ''' OPE_EBICS record. Otherwise it takes intIdServeur from the first row.
    ''' </summary>
    Private Function RecupererDonneesOpeEbics() As Boolean
        Dim requete As String

        requete = " SELECT OPERATION.ID_OPERATION AS ID_OPERATION, " & _
                " OPERATION.ID_SERVEUR AS ID_SERVEUR, " & _
                " OPERATION.TYPE_SERVEUR AS TYPE_SERVEUR, " & _
                " OPERATION.NOM_OPERATION AS NOM_OPERATION, " & _
                " OPERATION.NOM_FICHIER AS NOM_FICHIER, " & _
                " OPERATION.SENS_TRANSFERT AS SENS_TRANSFERT, " & _
                " OPERATION.PLAGE_HORAIRE AS PLAGE_HORAIRE, " & _
                " OPERATION.HEURE_DEBUT AS HEURE_DEBUT, " & _
                " OPERATION.HEURE_FIN AS HEURE_FIN, " & _
                " OPE_EBICS.ORDER_TYPE AS ORDER_TYPE, " & _
                " `_PARAMETERS`, " &
                " OPE_EBICS.FILE_FORMAT AS FILE_FORMAT " &
                " FROM OPE_EBICS, OPERATION " & _
                " WHERE OPERATION.ID_OPERATION = " & Me.intIdOperation & _
                " AND OPE_EBICS.ID_OPERATION = OPERATION.ID_OPERATION ; "
        dataTableOpeEbics = BaseDeDonnees.RecupererDonneesBase(requete, AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
        If dataTableOpeEbics Is Nothing Then Return False
        If dataTableOpeEbics.Rows.Count > 0 Then
            intIdServeur = dataTableOpeEbics.Rows(0)("ID_SERVEUR")
        Else
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Same fetch pattern for OPE_SWIFT. It adds REQUESTTYPE, FILEINFO, TAILLE and PARAM_DIVERS,
    ''' which RemplirChampsOpeSwiftNet reads afterwards.
    ''' </summary>
    Private Function RecupererDonneesOpeSwiftNet() As Boolean
        Dim requete As String

        requete = " SELECT OPERATION.ID_OPERATION AS ID_OPERATION, " & _
                " OPERATION.ID_SERVEUR AS ID_SERVEUR, " & _
                " OPERATION.TYPE_SERVEUR AS TYPE_SERVEUR, " & _
                " OPERATION.NOM_OPERATION AS NOM_OPERATION, " & _
                " OPERATION.NOM_FICHIER AS NOM_FICHIER, " & _
                " OPERATION.SENS_TRANSFERT AS SENS_TRANSFERT, " & _
                " OPERATION.PLAGE_HORAIRE AS PLAGE_HORAIRE, " & _
                " OPERATION.HEURE_DEBUT AS HEURE_DEBUT, " & _
                " OPERATION.HEURE_FIN AS HEURE_FIN, " & _
                " OPE_SWIFT.REQUESTTYPE AS REQUESTTYPE, " & _
                " OPE_SWIFT.FILEINFO AS FILEINFO, " &
                " OPE_SWIFT.TAILLE AS TAILLE, " & _
                " OPE_SWIFT.PARAM_DIVERS AS PARAM_DIVERS " & _
                " FROM OPE_SWIFT, OPERATION " & _
                " WHERE OPERATION.ID_OPERATION = " & Me.intIdOperation & _
                " AND OPE_SWIFT.ID_OPERATION = OPERATION.ID_OPERATION;"

        ' The field is cleared before the call, so if RecupererDonneesBase throws, the field holds
        ' Nothing instead of an earlier operation's table.
        dataTableOpeSWIFTNet = Nothing
        dataTableOpeSWIFTNet = BaseDeDonnees.RecupererDonneesBase(requete, AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
        If dataTableOpeSWIFTNet Is Nothing Then Return False
        If dataTableOpeSWIFTNet.Rows.Count > 0 Then
            intIdServeur = dataTableOpeSWIFTNet.Rows(0)("ID_SERVEUR")
        Else
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Fills the SWIFTNet controls from dataTableOpeSWIFTNet. With no rows it writes nothing and
    ''' still returns True. _blnActiverEvenement is False while the controls are being written and
    ''' is set back to True after the snapshot.
    ''' </summary>
    Private Function RemplirChampsOpeSwiftNet() As Boolean
        If dataTableOpeSWIFTNet.Rows.Count <> 0 Then

            _blnActiverEvenement = False

            If Not (dataTableOpeSWIFTNet.Rows(0)("REQUESTTYPE") Is DBNull.Value) Then

                cboSWIFTNetRequestType.EditValue = dataTableOpeSWIFTNet.Rows(0)("REQUESTTYPE")

            End If

            If Not (dataTableOpeSWIFTNet.Rows(0)("FILEINFO") Is DBNull.Value) Then

                txtSWIFTNetFileInfo.EditValue = dataTableOpeSWIFTNet.Rows(0)("FILEINFO")
            End If

            ' The size combo is prepared by subSWIFTNetRemplirCboTailleFichier before the stored
            ' TAILLE is written to its Text.
            subSWIFTNetRemplirCboTailleFichier()

            ' A non-empty TAILLE means splitting is on: the size is shown, the combo is enabled
            ' and the split box is checked. A null or empty TAILLE unchecks the box and disables
            ' the combo. This matches AjouterOperation, which writes TAILLE only when
            ' chkSWIFTNetDecoupage is checked.
            If Not dataTableOpeSWIFTNet.Rows(0)("TAILLE") Is DBNull.Value AndAlso _
                    dataTableOpeSWIFTNet.Rows(0)("TAILLE").ToString() <> "" Then

                cboSWIFTNetTailleOperation.Text = dataTableOpeSWIFTNet.Rows(0)("TAILLE")
                cboSWIFTNetTailleOperation.Enabled = True
                chkSWIFTNetDecoupage.Checked = True
            Else
                chkSWIFTNetDecoupage.Checked = False
                cboSWIFTNetTailleOperation.Enabled = False
            End If

            subSWIFTNetRemplirParametresComplementaires()

            'Affectation des valeurs dans un tableau pour la comparaison avec un autre
            '-------------------------------------------------------------------------
            Dim donneesBaseOpe(2) As String
            ' Three-slot snapshot: REQUESTTYPE at 0, FILEINFO at 1, PARAM_DIVERS at 2. It is
            ' stored in donneesBaseOpeSWIFTNet for comparison; TAILLE is not included.
            donneesBaseOpe(0) = TurboDLL.General.TransformeCStr(dataTableOpeSWIFTNet.Rows(0)("REQUESTTYPE"), False, True)
            donneesBaseOpe(1) = TurboDLL.General.TransformeCStr(dataTableOpeSWIFTNet.Rows(0)("FILEINFO"), False, True)
            donneesBaseOpe(2) = TurboDLL.General.TransformeCStr(dataTableOpeSWIFTNet.Rows(0)("PARAM_DIVERS"), False, True)
            donneesBaseOpeSWIFTNet = donneesBaseOpe
            _blnActiverEvenement = True
        End If
        Return True
    End Function

    ''' <summary>
    ''' Same fetch pattern for OPE_ETEBAC. CARTE_PARAM, TRAME, RANG and TAILLE feed
    ''' RemplirChampsOpeEtebac. Returns False on a Nothing result or when no joined row exists, and
    ''' otherwise sets intIdServeur.
    ''' </summary>
    Private Function RecupererDonneesOpeEtabac() As Boolean
        Dim requete As String

        requete = " SELECT OPERATION.ID_OPERATION AS ID_OPERATION, " &
                " OPERATION.ID_SERVEUR AS ID_SERVEUR, " &
                " OPERATION.TYPE_SERVEUR AS TYPE_SERVEUR, " &
                " OPERATION.NOM_OPERATION AS NOM_OPERATION, " &
                " OPERATION.NOM_FICHIER AS NOM_FICHIER, " &
                " OPERATION.SENS_TRANSFERT AS SENS_TRANSFERT, " &
                " OPERATION.PLAGE_HORAIRE AS PLAGE_HORAIRE, " &
                " OPERATION.HEURE_DEBUT AS HEURE_DEBUT, " &
                " OPERATION.HEURE_FIN AS HEURE_FIN, " &
                " OPE_ETEBAC.CARTE_PARAM AS CARTE_PARAM, " &
                " OPE_ETEBAC.TRAME AS TRAME, " &
                " OPE_ETEBAC.RANG AS RANG, " &
                " OPE_ETEBAC.TAILLE AS TAILLE " &
                " FROM OPE_ETEBAC, OPERATION " &
                " WHERE OPERATION.ID_OPERATION = " & Me.intIdOperation &
                " AND OPE_ETEBAC.ID_OPERATION = OPERATION.ID_OPERATION;"
        dataTableOpeEtebac = Nothing
        dataTableOpeEtebac = BaseDeDonnees.RecupererDonneesBase(requete, AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
        If dataTableOpeEtebac Is Nothing Then Return False
        If dataTableOpeEtebac.Rows.Count > 0 Then
            intIdServeur = dataTableOpeEtebac.Rows(0)("ID_SERVEUR")
        Else
            Return False
        End If
        Return True
    End Function

#End Region

#Region " Mise à jour des données de la carte paramètres "

    ''' <summary>
    ''' Writes the size right-aligned into positions 4 to 7 of the card. Those four characters are
    ''' first reset to "0000", then the last N are replaced by the size text, where N is the size's
    ''' length. Example: size "240" gives N = 3, so positions 4 to 7 become "0240". An empty card
    ''' starts as 80 spaces. The card must be at least 8 characters long, and a size longer than
    ''' four characters spills into positions before index 4.
    ''' </summary>
    Private Sub majTailleOperation()

        Dim strTailleOpe As String = CType(cboTailleOperation, KryptonComboBox).Text
        Dim strTailleNombre As String = (CType(cboTailleOperation, KryptonComboBox).Text).Length

        Dim strCarteParam As String
        If Not txtCarteParametre.Text = "" Then
            strCarteParam = txtCarteParametre.Text
        Else
            strCarteParam = Space(80)
        End If
        If Not strCarteParam.Length = 0 Then strCarteParam = strCarteParam.Remove(4, 4)
        strCarteParam = strCarteParam.Insert(4, "0000")
        '
        If Not strCarteParam.Length = 0 Then strCarteParam = strCarteParam.Remove(8 - strTailleNombre, strTailleNombre)
        strCarteParam = strCarteParam.Insert(8 - strTailleNombre, strTailleOpe)
        txtCarteParametre.Text = strCarteParam
    End Sub

    ''' <summary>
    ''' Replaces the first character of the card with the SENS_TRANSFERT value of the selected
    ''' direction row. Example: "A" on a card starting "R" gives a card starting "A". With no
    ''' selection the code is empty, so the first character is removed and nothing is inserted,
    ''' leaving the card one character shorter.
    ''' </summary>
    Private Sub majSensOperation()
        '
        Dim strCarteParam As String = Space(80)
        Dim strSens As String = ""
        '
        If Not txtCarteParametre.Text = "" Then strCarteParam = txtCarteParametre.Text
        '
        If cboSensOperation.GetColumnValue("SENS_TRANSFERT") Is Nothing Then
            strSens = ""
        Else
            strSens = cboSensOperation.GetColumnValue("SENS_TRANSFERT").ToString
        End If
        If Not strCarteParam.Length = 0 Then strCarteParam = strCarteParam.Remove(0, 1)
        strCarteParam = strCarteParam.Insert(0, strSens)
        txtCarteParametre.Text = strCarteParam
    End Sub

#End Region

#Region "Enregistrement des données"

    ''' <summary>
    ''' Returns False as soon as the insert or the modification reports failure.
    ''' </summary>
    Private Function Enregistrer(Optional ByVal blnEnregistrerOperation As Boolean = True) As Boolean
        If intIdOperation = -1 Then
            If Not AjouterOperation() Then Return False
        Else
            If Not ModifierOperation() Then Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Methode permettant d'ajouter une opération
    ''' </summary>
    Private Function AjouterOperation() As Boolean
        Dim requete As String
        Dim reqGetNumOP As String
        Dim sensTransfert As String = ""
        ' Read with .ToString on the selected row, so a direction must be selected before saving.
        sensTransfert = cboSensOperation.GetColumnValue("SENS_TRANSFERT").ToString
        Dim reqOpeEtebac As String
        Dim reqOpeEbics As String
        '
        Dim typeTrame As String = "Non"
        Dim numRang As String = ""
        ' The rank is saved only when Trame is Oui; otherwise an empty rank is stored with "Non".
        If radioTrameOui.Checked = True Then
            typeTrame = "Oui"
            numRang = txtnumRang.Text
        End If
        '
        Dim PlageHoraire As String = "Non"
        Dim HeureDebut As String = ""
        Dim HeureFin As String = ""
        ' Start and end times are taken from the time editors only when the time window is on;
        ' otherwise they stay empty and are not written.
        If radioHoraireOui.Checked = True Then
            PlageHoraire = "Oui"
            HeureDebut = dtmDebut.Text
            HeureFin = dtmFin.Text
        End If
        '
        requete = " INSERT INTO OPERATION (" & _
                " ID_SERVEUR, " & _
                " TYPE_SERVEUR, " & _
                " NOM_OPERATION, " & _
                " NOM_FICHIER, " & _
                " SENS_TRANSFERT, " & _
                " PLAGE_HORAIRE "
        ' HEURE_DEBUT and HEURE_FIN are added to the column list here and to the values below
        ' under the same condition, so both lists always have the same length. The times are
        ' written between # delimiters as date literals.
        If radioHoraireOui.Checked = True Then requete = requete & ", HEURE_DEBUT, " & _
                " HEURE_FIN "
        requete = requete & " ) VALUES ( "
        ' ID_SERVEUR is written unquoted as a number. Every text value has its single quotes
        ' doubled so it stays inside its quoted SQL literal.
        requete = requete & "" & LookUpEditServeur.GetColumnValue("ID_SERVEUR").ToString & ", '" & LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString & "', '" & _
                Replace(txtNomOperation.Text, "'", "''") & "', '" & _
                Replace(txtNomFichier.Text, "'", "''") & "', '" & _
                sensTransfert & "', '" & _
                PlageHoraire & "' "
        If radioHoraireOui.Checked = True Then
            requete = requete & ", #" & _
                HeureDebut & "#, #" & _
                HeureFin & "#"
        End If
        requete = requete & ");"
        ' ExecuterRequete returning 0 counts as failure and stops before any lookup or detail row.
        If BaseDeDonnees.ExecuterRequete(requete, AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) = 0 Then Return False
        ' The new ID is found by matching every value just inserted and sorting by ID_OPERATION
        ' descending. If an identical operation already exists, the newest is taken: rows 12 and
        ' 15 give 15.
        reqGetNumOP = "SELECT ID_OPERATION " & _
                " FROM OPERATION " & _
                " WHERE ID_SERVEUR = " & LookUpEditServeur.GetColumnValue("ID_SERVEUR").ToString & " AND TYPE_SERVEUR = '" & LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString & _
               "' AND NOM_OPERATION = '" & Replace(txtNomOperation.Text, "'", "''") & _
               "' AND NOM_FICHIER = '" & Replace(txtNomFichier.Text, "'", "''") & _
               "' AND SENS_TRANSFERT = '" & sensTransfert & _
               "' AND PLAGE_HORAIRE = '" & PlageHoraire & "'"
        If radioHoraireOui.Checked = True Then
            reqGetNumOP &= " AND HEURE_DEBUT = #" & HeureDebut & "# AND HEURE_FIN = #" & HeureFin & "#"
        End If

        reqGetNumOP &= " ORDER BY ID_OPERATION DESC; "

        Dim dataTableNumOP As DataTable
        dataTableNumOP = BaseDeDonnees.RecupererDonneesBase(reqGetNumOP, AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
        If dataTableNumOP Is Nothing Then Return False
        If dataTableNumOP.Rows.Count = 0 Then Return False
        ' From here on intIdOperation holds the new ID, so a later Enregistrer call takes the
        ' ModifierOperation path. The detail row below is chosen by the selected server's
        ' TYPE_SERVEUR.
        intIdOperation = dataTableNumOP.Rows(0)("ID_OPERATION")
        '
        ' Utilise pour sélectionner l'opération nouvellement créée à l'affichage dans la liste (Fiche 131556)
        If strForm = "Operation" Then General.gintIdElementSelectionne = intIdOperation
        '
        If LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString = "ETEBAC3" Then
            '
            reqOpeEtebac = " INSERT INTO OPE_ETEBAC (" & _
                " ID_OPERATION, " & _
                " CARTE_PARAM, " & _
                " TRAME, " & _
                " RANG, " & _
                " TAILLE " & _
                " ) VALUES ( '" & intIdOperation & "', '" & _
                Replace(txtCarteParametre.Text, "'", "''") & "', '" & _
                typeTrame & "', '" & _
                Replace(numRang, "'", "''")
            ' The ETEBAC3 detail stores the card text, the trame flag, the rank and the size from
            ' the Krypton combo; ID_OPERATION is passed as a quoted value.
            reqOpeEtebac = reqOpeEtebac & "', '" & Replace(CType(cboTailleOperation, KryptonComboBox).Text, "'", "''") & "' ) ; "
            If BaseDeDonnees.ExecuterRequete(reqOpeEtebac, AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) = 0 Then Return False
        ElseIf LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString = "EBICS" Then
            '
            reqOpeEbics = " INSERT INTO OPE_EBICS (" & _
                " ID_OPERATION, " & _
                " ORDER_TYPE, " & _
                " `_PARAMETERS`, " &
                " FILE_FORMAT " &
                " ) VALUES ( '" & intIdOperation & "', '" & _
                Replace(cboSensOperation.GetColumnValue("ORDER_TYPE").ToString, "'", "''") & "', '" & _
                Replace(txtEbicsParameters.Text, "'", "''") & "', '" &
                Replace(cboEbicsFranceFileFormat.Text, "'", "''") & "') ; "
            ' ORDER_TYPE comes from the selected row of the direction combo, which holds order
            ' types for EBICS servers, as RemplirChampsOperation also assumes.
            If BaseDeDonnees.ExecuterRequete(reqOpeEbics, AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) = 0 Then Return False

        ElseIf LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString = "SWIFTNet" Then
            ' SWIFTNet detail row. A server type other than ETEBAC3, EBICS or SWIFTNet gets no
            ' detail insert, and only the OPERATION row is saved.
            Dim reqOpeSWIFTNet As String

            reqOpeSWIFTNet = " INSERT INTO OPE_SWIFT (" & _
                " ID_OPERATION, " & _
                " REQUESTTYPE, "

            ' TAILLE is added to the column list and, at the same position, to the values only
            ' when splitting is checked, so both lists stay aligned. Without it the column is left
            ' out of the insert.
            If chkSWIFTNetDecoupage.Checked Then

                reqOpeSWIFTNet = reqOpeSWIFTNet & " TAILLE, "

            End If

            '
            reqOpeSWIFTNet &= " FILEINFO, " & _
                " PARAM_DIVERS ) VALUES ( '" & intIdOperation & "', '" & _
                Replace(cboSWIFTNetRequestType.EditValue.ToString, "'", "''") & "', "

            If chkSWIFTNetDecoupage.Checked Then

                reqOpeSWIFTNet = reqOpeSWIFTNet & " '" & Replace(CType(cboSWIFTNetTailleOperation, KryptonComboBox).Text, "'", "''") & "', "

            End If

            ' _ParamDiversSWIFTNet is stored as PARAM_DIVERS, the value that
            ' RemplirChampsOpeSwiftNet places at index 2 of its snapshot.
            reqOpeSWIFTNet = reqOpeSWIFTNet & "'" & Replace(txtSWIFTNetFileInfo.Text, "'", "''") & "', '" & _
                     Replace(_ParamDiversSWIFTNet.ToString, "'", "''") & "') ; "

            If BaseDeDonnees.ExecuterRequete(reqOpeSWIFTNet, AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
                Return False
            End If


        End If

        Return True
    End Function
#End Region

End Class

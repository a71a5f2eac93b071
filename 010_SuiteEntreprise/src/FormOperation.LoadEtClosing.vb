' Loads and closes the operation form. On load it sets masks, table keys and combobox sources,
' then fills the fields in one of three contexts chosen by strForm: a new operation built from a
' default server, an existing operation read by intIdOperation, or a blank new operation. For a
' default server, the names come from the selected bank account and strTypeOperation. The flag
' blnActiverEventCboSelectChanged is held False while controls are filled by code and set back to
' True afterward. On closing, an OK result validates and saves, then closes or resets the form for
' a new or duplicated entry, according to flags set by two extra buttons. A Cancel on a new,
' modified operation asks whether to save first and can jump into the same save path.
#Region " Imports "
Imports System.Data.SqlClient
#End Region

Partial Public Class FormOperation
    Inherits DevExpress.XtraEditors.XtraForm

    'Table contenant les opérations existantes

    'Type d'opération à créer

    'Identifiant du serveur à créer

    'Identifiant du serveur choisi au moment du changement du sens de l'opération (pour la conversion SWIFT/EBICS)

    'Booleen qui permet de passer à une nouvelle fiche lorsqu'on choisit Enregistrer et nouveau

    'Booleen qui permet de passer à une nouvelle fiche pré remplie (à partir des données du formulaire)
    'lorsqu'on choisit Enregistrer et Dupliquer

    'Type du SERVEUR courant lors du changement de sens

    'Ancien type SERVEUR utilisé lorsque l'utilisateur choisi Enregistrer et Nouveau
    'pour garder le sens de l'operation

    'Ancien type d'opération utilisé lors des changements de sens

    'Type d'opération EBICS ou ETEBAC3 utilisé lors des changements de sens

    'Ancien sens de l'opération

#Region " Form Load "

    ''' <summary>
    ''' Order matters here. Masks and primary keys are set before any data is loaded, and
    ''' SelectionnerFileFormat, reached further down, needs the key of DataTableFileFormat for
    ''' Rows.Find. The file-format and request-type comboboxes only get their data sources near the
    ''' end, after their values have been written by code.
    ''' </summary>
    Private Sub FormOperation_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        'Passer le combobox de Taille de l'opération devant pour afficher les slashs ("/"), sinon il est caché par les autres tabPage
        cboTailleOperation.BringToFront()
        XTCOperation.SendToBack()
        XTPSWIFTNet.SendToBack()

        'Redimensionner le la page
        RedimensionnerForm()


        'Seter les masks du ReposityItemText des grids
        RepositoryItemTextEditOperationName.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        ' Both grid editors use the same regular-expression mask from General.setEditMask with a
        ' length argument of 30, so operation parameter names and values follow one rule.
        RepositoryItemTextEditOperationName.Mask.EditMask = General.setEditMask("CFONB+ESPACE", 30)
        RepositoryItemTextEditOperationValue.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RepositoryItemTextEditOperationValue.Mask.EditMask = General.setEditMask("CFONB+ESPACE", 30)

        cboEbicsFranceFileFormat.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        ' The file-format entry is limited to at most 50 characters, all from the single character
        ' class in the pattern.
        cboEbicsFranceFileFormat.Properties.Mask.EditMask = "[\0-9_a-z/.]{0,50}"

        'Création des Clé primaire
        Dim foo(1) As DataColumn
        ' foo is declared with bounds 0 to 1, so it has two slots; only slot 0 is filled, which
        ' makes FileName the key column that Rows.Find uses in SelectionnerFileFormat.
        foo(0) = FileName
        DataTableFileFormat.PrimaryKey = foo

        ' OPERATION_NAME keys DataTableParameters, so two parameter rows with the same operation
        ' name cannot both be added to that table.
        Dim coo(1) As DataColumn
        coo(0) = OPERATION_NAME
        DataTableParameters.PrimaryKey = coo
        ' The views of both lookup tables are sorted on a column named FileName, which sets the
        ' order the comboboxes list their entries in.
        DataTableFileFormat.DefaultView.Sort = "FileName"

        'Seter le mask sur le combobox SWIFTNet Request type
        cboSWIFTNetRequestType.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        cboSWIFTNetRequestType.Properties.Mask.EditMask = "[\0-9a-z/.]{0,50}"

        'creation clé primaire
        foo(0) = SNFileName
        ' The foo array is reused: slot 0 now holds SNFileName, which becomes the key of
        ' DataTableRequestType.
        DataTableRequestType.PrimaryKey = foo
        DataTableRequestType.DefaultView.Sort = "FileName"


        'Si une opération est créée à partir d'un serveur par défaut supprimer la creationdu serveur bouton et remettre le nouveau serveur bouton
        If strForm = "OperationDefaut" OrElse strForm = "OperationDefautRetour" Then
            ' In the default-server contexts only the new-server button is offered; the two
            ' save-and-continue buttons appear only in the other contexts, and a server conversion
            ' hides them again at the end of Load.
            btnNouveauServeur.Visible = True
            btnEnrEtDupliquer.Visible = False
            btnEnrEtNouveau.Visible = False
        Else
            btnNouveauServeur.Visible = False
            btnEnrEtDupliquer.Visible = True
            btnEnrEtNouveau.Visible = True
        End If

        'Remplir combo sens
        cboSensOperation.Properties.DataSource = DataTableTransfert

        'Ajout de ligne vides pour les blocs parametres
        ViderChamps(False)

        'Mettre en avant la page "Aucun" de la tabControl
        XTCOperation.SelectedTabPage = XTPAucun

        'Remplir la combobox
        RemplirComboNomsServeur()

        'On teste dans quel contexte la form est utilisée
        If strForm = "OperationDefaut" OrElse strForm = "OperationDefautRetour" Then
            ' Combobox event handling is muted while the name, file and size fields are filled by
            ' code; the flag is raised again once both text boxes are set.
            blnActiverEventCboSelectChanged = False

            ' The parameter card starts as 80 spaces.
            txtCarteParametre.Text = Space(80)

            'Construction du nom de l'opération de type "Virement" en fonction du compte du client sélectionné
            Dim strSQLQuery As String = "SELECT DOS_INTITULE, DOS_NOMFIC  FROM DOMICILIATION_SOCIETE " & _
                                       " WHERE DOS_CODE = " & General.gintIdElementSelectionne & ";"

            objTableTemp = Nothing
            ' Reads the label and file name of the bank account whose code is in
            ' General.gintIdElementSelectionne; the id is concatenated straight into the SQL text.
            objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQLQuery,
                                                     TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD,
                                                     True, Nothing, -1, Nothing, Nothing)

            ' Either exit leaves the rest of Load unrun: the default server is not selected,
            ' SauvegarderDonnees and General.GeneralAfficherForm are not called, and
            ' blnActiverEventCboSelectChanged stays False.
            If objTableTemp Is Nothing Then Exit Sub
            If objTableTemp.Rows.Count = 0 Then Exit Sub

            ' DOS_INTITULE is used only in the window titles and in the fallback name when
            ' DOS_NOMFIC is empty.
            Dim strNomCompteClient As String = objTableTemp.Rows(0)("DOS_INTITULE")
            Dim strNomDomiciliation As String = objTableTemp.Rows(0)("DOS_NOMFIC")
            ' The operation name is the upper-cased DOS_NOMFIC cut to 46 characters before the
            ' type suffix is added, so with a suffix it can reach 46 plus the suffix length, for
            ' example 54 with _B2C_SDD.
            Dim strNomDomiciliationVir As String = strNomDomiciliation.ToUpper
            ' Each case below picks one of these two folders, and the file path is always folder,
            ' upper-cased name and extension in that order.
            Dim strNomDomiciliationRemise As String = TurboDLL.General.gstrCheminRemises & "\"
            Dim strNomDomiciliationAFB As String = TurboDLL.General.gstrCheminAFB & "\"

            If strNomDomiciliationVir.Length > 46 Then
                strNomDomiciliationVir = strNomDomiciliationVir.Substring(0, 46)
            End If

            ' When DOS_NOMFIC is empty, this fallback sets both the file name and the operation
            ' name, the latter upper-cased and cut to 46 characters as above.
            If strNomDomiciliation = "" Then
                strNomDomiciliation = TurboDLL.General.gstrSocieteSelectionne & "_" & strNomCompteClient.ToUpper
                strNomDomiciliationVir = strNomDomiciliation.ToUpper.Substring(0, Math.Min(46, strNomDomiciliation.Length))
            End If


            ' Each operation type adds its own suffix to the operation name, builds the file path
            ' and sets the window title. Example: DOS_NOMFIC "paie" with GTVW gives the name
            ' PAIE_VIR and the path gstrCheminRemises\PAIE.VIR. A type not listed here leaves both
            ' names without a suffix and the title unchanged.
            Select Case strTypeOperation


                Case "GTVW"
                    strNomDomiciliationVir = strNomDomiciliationVir.ToUpper & "_VIR"
                    strNomDomiciliation = strNomDomiciliationRemise & strNomDomiciliation.ToUpper & ".VIR"

                    Me.Text = TurboDLL.General.Traduire("Création d'une opération de virement pour le compte") & " " & strNomCompteClient.ToUpper

                Case "GTVT"
                    strNomDomiciliationVir = strNomDomiciliationVir.ToUpper & "_VST"
                    strNomDomiciliation = strNomDomiciliationRemise & strNomDomiciliation.ToUpper & ".VST"

                    Me.Text = TurboDLL.General.Traduire("Création d'une opération de virement de trésorerie pour le compte") & " " & strNomCompteClient.ToUpper

                Case "GTVF"
                    strNomDomiciliationVir = strNomDomiciliationVir.ToUpper & "_VFS"
                    strNomDomiciliation = strNomDomiciliationRemise & strNomDomiciliation.ToUpper & ".VFS"

                    Me.Text = TurboDLL.General.Traduire("Création d'une opération de virement fiscal pour le compte") & " " & strNomCompteClient.ToUpper

                Case "GTAW"
                    strNomDomiciliationVir = strNomDomiciliationVir.ToUpper & "_AVP"
                    strNomDomiciliation = strNomDomiciliationRemise & strNomDomiciliation.ToUpper & ".AVP"

                    Me.Text = TurboDLL.General.Traduire("Création d'une opération de prélèvement pour le compte") & " " & strNomCompteClient.ToUpper

                Case "TPFW"
                    strNomDomiciliationVir = strNomDomiciliationVir.ToUpper & "_LCR"
                    strNomDomiciliation = strNomDomiciliationRemise & strNomDomiciliation.ToUpper & ".LCR"

                    Me.Text = TurboDLL.General.Traduire("Création d'une opération de portefeuille pour le compte") & " " & strNomCompteClient.ToUpper

                Case "TRVW"
                    strNomDomiciliationVir = strNomDomiciliationVir.ToUpper & "_EXT"
                    ' Flows filed under the AFB folder keep literal tokens (&QQ, or &QQ&S for the
                    ' SEPAmail and status flows) between the name and the extension.
                    strNomDomiciliation = strNomDomiciliationAFB & strNomDomiciliation.ToUpper & "&QQ.EXT"

                    Me.Text = TurboDLL.General.Traduire("Création d'une opération de relevé pour le compte") & " " & strNomCompteClient.ToUpper

                Case "VIRETR"

                    strNomDomiciliationVir = strNomDomiciliationVir.ToUpper & "_ETR"
                    strNomDomiciliation = strNomDomiciliationRemise & strNomDomiciliation.ToUpper & ".ETR"

                    Me.Text = TurboDLL.General.Traduire("Création d'une opération de virement étranger pour le compte") & " " & strNomCompteClient.ToUpper

                    ' Foreign transfers and MT101 preset the size to 320 but leave the combobox
                    ' editable.
                    cboTailleOperation.Text = "320"

                Case "RFT"

                    strNomDomiciliationVir = strNomDomiciliationVir.ToUpper & "_RFT"
                    strNomDomiciliation = strNomDomiciliationRemise & strNomDomiciliation.ToUpper & ".RFT"

                    Me.Text = TurboDLL.General.Traduire("Création d'une opération de MT101 (SWIFT) pour le compte") & " " & strNomCompteClient.ToUpper


                    cboTailleOperation.Text = "320"


                Case "SCT"

                    strNomDomiciliationVir = strNomDomiciliationVir.ToUpper & "_SCT"
                    strNomDomiciliation = strNomDomiciliationRemise & strNomDomiciliation.ToUpper & ".SCT"

                    Me.Text = TurboDLL.General.Traduire("Création d'une opération de virement SEPA pour le compte") & " " & strNomCompteClient.ToUpper

                    ' SEPA credit transfers and both direct-debit variants fix the size at 750 and
                    ' lock the combobox.
                    cboTailleOperation.Text = "750"
                    cboTailleOperation.Enabled = False

                Case "SDD"


                    strNomDomiciliationVir = strNomDomiciliationVir.ToUpper & "_B2C_SDD"
                    strNomDomiciliation = strNomDomiciliationRemise & strNomDomiciliation.ToUpper & ".B2C.SDD"

                    Me.Text = TurboDLL.General.Traduire("Création d'une opération de prélèvement SEPA pour le compte") & " " & strNomCompteClient.ToUpper


                    cboTailleOperation.Text = "750"
                    cboTailleOperation.Enabled = False

                Case "SDD_B2B"


                    strNomDomiciliationVir = strNomDomiciliationVir.ToUpper & "_B2B_SDD"
                    strNomDomiciliation = strNomDomiciliationRemise & strNomDomiciliation.ToUpper & ".B2B.SDD"

                    Me.Text = TurboDLL.General.Traduire("Création d'une opération de prélèvement SEPA B2B pour le compte") & " " & strNomCompteClient.ToUpper


                    cboTailleOperation.Text = "750"
                    cboTailleOperation.Enabled = False

                Case "CAMT054_SDD"
                    strNomDomiciliationVir = strNomDomiciliationVir.ToUpper & "_IMP"
                    strNomDomiciliation = strNomDomiciliationAFB & strNomDomiciliation.ToUpper & "&QQ.IMP"

                    Me.Text = TurboDLL.General.Traduire("Création d'une opération d'impayé de SDD (format XML)") & " " & strNomCompteClient.ToUpper
                    ' This case and the SEPAmail and status cases below lock the size combobox
                    ' without setting a value, so it keeps whatever it already held.
                    cboTailleOperation.Enabled = False

                Case "SMRACK"
                    strNomDomiciliationVir = strNomDomiciliationVir.ToUpper & "_ACK"
                    strNomDomiciliation = strNomDomiciliationAFB & strNomDomiciliation.ToUpper & "&QQ&S.ACK"
                    Me.Text = TurboDLL.General.Traduire("Création d'une opération d'acknowledgement SEPAmail") & " " & strNomCompteClient.ToUpper
                    cboTailleOperation.Enabled = False

                Case "SMRP14"
                    strNomDomiciliationVir = strNomDomiciliationVir.ToUpper & "_P14"
                    strNomDomiciliation = strNomDomiciliationAFB & strNomDomiciliation.ToUpper & "&QQ&S.P14"
                    Me.Text = TurboDLL.General.Traduire("Création d'une opération de SEPAmail Report") & " " & strNomCompteClient.ToUpper
                    cboTailleOperation.Enabled = False

                    ' SMRP14 is the only type here that also forces strSensOperation to RETOUR.
                    strSensOperation = "RETOUR"

                Case "PSR"
                    strNomDomiciliationVir = strNomDomiciliationVir.ToUpper & "_PSR"
                    strNomDomiciliation = strNomDomiciliationAFB & strNomDomiciliation.ToUpper & "&QQ&S.PSR"
                    Me.Text = TurboDLL.General.Traduire("Création d'une opération de Payment Status Report") & " " & strNomCompteClient.ToUpper
                    cboTailleOperation.Enabled = False

                Case "SMRENR"
                    strNomDomiciliationVir = strNomDomiciliationVir.ToUpper & "_ENR"
                    strNomDomiciliation = strNomDomiciliationAFB & strNomDomiciliation.ToUpper & "&QQ&S.ENR"
                    Me.Text = TurboDLL.General.Traduire("Création d'une opération d'enrôlement SEPAmail") & " " & strNomCompteClient.ToUpper
                    cboTailleOperation.Enabled = False

            End Select

            'Affecter la nouvelle valeur au nom du fichier
            txtNomFichier.Text = strNomDomiciliation

            'Affecter la nouvelle valeur au nom de l'opération
            txtNomOperation.Text = strNomDomiciliationVir

            ' The flag is back to True before the default server is chosen below, where
            ' LookUpEditServeur_SelectedIndexChanged is also called directly.
            blnActiverEventCboSelectChanged = True

        End If

        If strForm = "Operation" Then
            blnActiverEventCboSelectChanged = False

            ' -1 marks a new operation; any other id opens a stored one, whose name becomes
            ' read-only.
            If intIdOperation <> -1 Then
                'La modification des opérations est interdite
                txtNomOperation.Properties.ReadOnly = True
                txtNomOperation.ReadOnlyTexte = True

                'Chargement des données depuis la BDD
                RecupererDonneesOperationEtIdServeur()

                ' Rows(0) is read without a row count check, so dataTableOperation must hold at
                ' least one row after RecupererDonneesOperationEtIdServeur. The server type picks
                ' which protocol loader and filler run; a type not listed runs none.
                Select Case dataTableOperation.Rows(0)("TYPE_SERVEUR").ToString()

                    Case "ETEBAC3"
                        RecupererDonneesOpeEtabac()

                        'Remplir les champs
                        RemplirChampsOpeEtebac()

                    Case "EBICS"
                        RecupererDonneesOpeEbics()

                        'Remplir les champs
                        RemplirChampsOpeEbics()
                    Case "SWIFTNet"
                        RecupererDonneesOpeSwiftNet()
                        RemplirChampsOpeSwiftNet()
                End Select

                'Remplir les champs
                RemplirChampsOperation()

                ' RemplirChampsOpeEtebac runs a second time after RemplirChampsOperation, so for
                ' ETEBAC3 any field both methods set ends with the ETEBAC3 value.
                Select Case dataTableOperation.Rows(0)("TYPE_SERVEUR").ToString()
                    Case "ETEBAC3"

                        'Remplir les champs
                        RemplirChampsOpeEtebac()

                End Select

            Else
                ' A new operation in the plain editor starts with no server, direction or size
                ' selected.
                LookUpEditServeur.ItemIndex = -1
                cboSensOperation.ItemIndex = -1
                cboTailleOperation.SelectedIndex = -1
            End If

        End If

        If strForm = "OperationDefaut" OrElse strForm = "OperationDefautRetour" Then
            ' Only ETEBAC3 and EBICS servers get defaults here; for any other server type only
            ' EditValue is set.
            If intServeur > -1 Then
                LookUpEditServeur.EditValue = intServeur

                'Sélectionner le filtre type de serveur par défaut selon le type
                Select Case TurboDLL.General.TransformeCStr(LookUpEditServeur.GetColumnValue("TYPE_SERVEUR"), False, True)

                    Case "ETEBAC3"
                        LookUpEditServeur.EditValue = intServeur
                        ' intServeur is above -1 in this branch, so the guard always passes: the
                        ' selection handler is run by hand after EditValue is set, then the
                        ' ETEBAC3 data is loaded.
                        If intServeur <> -1 Then LookUpEditServeur_SelectedIndexChanged(LookUpEditServeur, New System.EventArgs)
                        RecupererDonneesOpeEtabac()


                    Case "EBICS"

                        ' The default EBICS file format follows the operation type and is written
                        ' to both Text and EditValue; the combobox data source is only bound
                        ' further down.
                        Select Case strTypeOperation
                            'Sélectionner le type de fichier par défaut selon le type
                            Case "GTVW"
                                cboEbicsFranceFileFormat.Text = "pain.xxx.cfonb160.dct"
                                cboEbicsFranceFileFormat.EditValue = "pain.xxx.cfonb160.dct"
                            Case "GTVT"
                                cboEbicsFranceFileFormat.Text = "pain.xxx.cfonb160.ict"
                                cboEbicsFranceFileFormat.EditValue = "pain.xxx.cfonb160.ict"
                            Case "GTVF"
                                cboEbicsFranceFileFormat.Text = "pain.xxx.cfonb160.dct.vfs"
                                cboEbicsFranceFileFormat.EditValue = "pain.xxx.cfonb160.dct.vfs"
                            Case "GTAW"
                                cboEbicsFranceFileFormat.Text = "pain.xxx.cfonb160.ddd"
                                cboEbicsFranceFileFormat.EditValue = "pain.xxx.cfonb160.ddd"
                            Case "TPFW"
                                cboEbicsFranceFileFormat.Text = "pain.xxx.cfonb160.dco"
                                cboEbicsFranceFileFormat.EditValue = "pain.xxx.cfonb160.dco"
                            Case "TRVW"
                                cboEbicsFranceFileFormat.Text = "camt.xxx.cfonb120.stm"
                                cboEbicsFranceFileFormat.EditValue = "camt.xxx.cfonb120.stm"
                            Case "VIRETR"
                                cboEbicsFranceFileFormat.Text = "pain.xxx.cfonb320.xct"
                                cboEbicsFranceFileFormat.EditValue = "pain.xxx.cfonb320.xct"
                            Case "RFT"
                                cboEbicsFranceFileFormat.Text = "pain.xxx.cfonb320.rft"
                                cboEbicsFranceFileFormat.EditValue = "pain.xxx.cfonb320.rft"
                            Case "SCT"
                                cboEbicsFranceFileFormat.Text = "pain.001.001.02.sct"
                                cboEbicsFranceFileFormat.EditValue = "pain.001.001.02.sct"
                            Case "SDD"
                                cboEbicsFranceFileFormat.Text = "pain.008.001.02.sdd"
                                cboEbicsFranceFileFormat.EditValue = "pain.008.001.02.sdd"
                            Case "SDD_B2B"
                                cboEbicsFranceFileFormat.Text = "pain.008.001.02.sbb"
                                cboEbicsFranceFileFormat.EditValue = "pain.008.001.02.sbb"
                            ' These report and SEPAmail flows have no fixed default;
                            ' SelectionnerFileFormat looks the format up for the bank of the
                            ' server chosen just above.
                            Case "CAMT054_SDD", "SMRP14", "SMRACK", "PSR", "SMRENR"
                                SelectionnerFileFormat(strTypeOperation)
                        End Select

                        ' EditValue is set again and the handler is run by hand after the format
                        ' is chosen, then the EBICS operation data is loaded.
                        LookUpEditServeur.EditValue = intServeur
                        If intServeur <> -1 Then LookUpEditServeur_SelectedIndexChanged(LookUpEditServeur, New System.EventArgs)
                        RecupererDonneesOpeEbics()

                End Select

            End If
        End If

        ' gstrTypeServeur ends as the selected server's type, or an empty string when no server is
        ' selected.
        If LookUpEditServeur.GetColumnValue("TYPE_SERVEUR") IsNot Nothing Then
            gstrTypeServeur = LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString()
        Else
            gstrTypeServeur = ""
        End If

        blnActiverEventCboSelectChanged = True

        ' strOperation records the same server type through TransformeCStr.
        strOperation = TurboDLL.General.TransformeCStr(LookUpEditServeur.GetColumnValue("TYPE_SERVEUR"), False, True)

        If strForm = "Operation" Then
            ' In the plain editor, the direction shown after loading is kept in
            ' strStrSensOperation.
            strStrSensOperation = TurboDLL.General.TransformeCStr(cboSensOperation.GetColumnValue("SENS_TRANSFERT"), False, True)

            Select Case TurboDLL.General.TransformeCStr(LookUpEditServeur.GetColumnValue("TYPE_SERVEUR"), False, True)

                Case "EBICS"
                    ' For an EBICS server the direction handler is run once by hand, with Nothing
                    ' for sender and arguments, after the event flag is back to True.
                    cboSensOperation_EditValueChanged(Nothing, Nothing)

            End Select

        End If


        'Remplir les comboboxes
        cboEbicsFranceFileFormat.Properties.DataSource = DataTableFileFormat
        ' The data sources are bound after the values above were written into both comboboxes, and
        ' SauvegarderDonnees runs only after all filling by code.
        cboSWIFTNetRequestType.Properties.DataSource = DataTableRequestType

        'Enregistrer la valeur des controls
        SauvegarderDonnees()

        'Affichage de la form après avoir chargé les données dedans
        General.GeneralAfficherForm(Me)
        'Used for conversions between EBICS or SWIFTNet and ETEBAC3 servers (because of the differences in the operation field's size)

        If intIDServeurConversion <> -1 Then
            ' For a conversion between server types, the server row whose ID_SERVEUR equals
            ' intIDServeurConversion is selected after the form is shown, and so after
            ' SauvegarderDonnees. The save-and-continue buttons are hidden and focus goes to Save.
            LookUpEditServeur.ItemIndex = LookUpEditServeur.Properties.GetDataSourceRowIndex("ID_SERVEUR", intIDServeurConversion)
            btnEnrEtDupliquer.Visible = False
            btnEnrEtNouveau.Visible = False

            btnEnregistrer.Focus()
            btnEnregistrer.Select()
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Finds the EBICS file format for a flow type. It looks first among the formats of EBICS
    ''' servers whose bank code matches the selected server's CODE_BANQUE, then among the
    ''' LISTE_DEFAUT_RETOUR defaults. Only the first returned row is used, and when neither query
    ''' returns a row the combobox is left as it was. A server must be selected, since CODE_BANQUE
    ''' is read with ToString.
    ''' </summary>
    Private Sub SelectionnerFileFormat(ByVal strTypeFlux As String)
        Dim dataTableTempFileFormat As DataTable

        ' Single quotes are doubled in both values before they go into the SQL text.
        Dim strSQLQuery As String = "SELECT * FROM Ebics_Etebac3_FileFormat " & _
                                     " LEFT JOIN Ebics_Serveur ON Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur = Ebics_Serveur.Nom_Ebics_Serveur " & _
                                     " WHERE Ebics_Etebac3_FileFormat.TYPE_FLUX = '" & Replace(strTypeFlux, "'", "''") & "' " & _
                                     " AND Ebics_Serveur.CodeBanque = '" & Replace(LookUpEditServeur.GetColumnValue("CODE_BANQUE").ToString(), "'", "''") & "'"

        dataTableTempFileFormat = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQLQuery, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, False, Nothing, -1, Nothing, Nothing)


        ' A Nothing result is treated like an empty one, so the default list is also tried when
        ' the first query returns no table.
        If dataTableTempFileFormat Is Nothing OrElse dataTableTempFileFormat.Rows.Count = 0 Then
            'File format nom trouvé pour la banque, chercher dans paramétrage par défaut
            strSQLQuery = "SELECT * FROM Ebics_Etebac3_FileFormat " & _
                                     " WHERE Ebics_Etebac3_FileFormat.TYPE_FLUX = '" & Replace(strTypeFlux, "'", "''") & "' " & _
                                     " AND Nom_Ebics_Serveur = 'LISTE_DEFAUT_RETOUR'"

            dataTableTempFileFormat = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQLQuery, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, False, Nothing, -1, Nothing, Nothing)

        End If

        ' Rows.Find searches on the key set in Load, so the format row is added only when its
        ' FileFormat value is not already in DataTableFileFormat, which keeps the key unique. The
        ' new row takes FileFormat and FileFormatLibelle as its first two columns.
        If Not dataTableTempFileFormat Is Nothing AndAlso dataTableTempFileFormat.Rows.Count > 0 Then
            'Format trouvé
            If DataTableFileFormat.Rows.Find(dataTableTempFileFormat.Rows(0)("FileFormat").ToString()) Is Nothing Then
                'Ajouter le fileformat à la table
                DataTableFileFormat.Rows.Add(New Object() {dataTableTempFileFormat.Rows(0)("FileFormat").ToString(), dataTableTempFileFormat.Rows(0)("FileFormatLibelle").ToString()})
            End If
            ' EditValue and Text both get the format, then any open dropdown is closed.
            cboEbicsFranceFileFormat.EditValue = dataTableTempFileFormat.Rows(0)("FileFormat").ToString()
            cboEbicsFranceFileFormat.Text = dataTableTempFileFormat.Rows(0)("FileFormat").ToString()
            cboEbicsFranceFileFormat.ClosePopup()
        End If

    End Sub

#Region " Form Closing "

    ''' <summary>
    ''' Runs on every close request. OK validates and saves, and may keep the form open for a new or
    ''' duplicated entry. Cancel on a new operation may ask to save first, and any other
    ''' DialogResult closes without checks.
    ''' </summary>
    Private Sub FormOperation_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing


        'Bouton Enregistrer
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
Enregistrer:
            ' The Do block runs once and ends at Exit Do; the label above it is the target of the
            ' GoTo in the Cancel branch, so a Yes answer there runs this whole save path.
            Do

                'test de la validité des champs
                Dim intRetourTestChamp As Integer = TestValidationChamps()

                'annulation de la fermeture de formulaire
                If intRetourTestChamp = -1 Then
                    ' TestValidationChamps returns -1 to stop closing without a message, or a
                    ' positive alert number to show; any other value lets the save go ahead.
                    e.Cancel = True
                    Exit Sub
                End If

                'Echec de l'enregistrement
                If intRetourTestChamp > 0 Then
                    Alerte1.AlerteAfficherMessage(intRetourTestChamp, "", "", "")
                    Me.Refresh()
                    e.Cancel = True
                    Exit Sub
                End If

                'Enregistrement OK
                Dim blnEnregistrementOK As Boolean = Enregistrer(True)

                'Rafraichir la grille de la form Recherche
                If blnEnregistrementOK Then

                    'Changer l'IdElementSelectionne par le Nouveau Id de l'operation
                    If strForm = "Operation" Then
                        ' Only in the plain editor context; in the default-server contexts
                        ' General.gintIdElementSelectionne keeps the bank account code read in
                        ' Load.
                        General.gintIdElementSelectionne = intIdOperation
                    End If
                    'rafraîchir la griille
                    Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)


                    'Si Enregistrer et nouveau
                    If blnEnregistrerEtNouveau Then
                        ' Save-and-new clears the fields and forgets the previous server type and
                        ' id. It selects no server, clears again, makes the name editable, takes a
                        ' new snapshot and keeps the form open. The flag is reset, so a later
                        ' plain OK closes the form.
                        ViderChamps(False)
                        strAncienneOperation = Nothing
                        intIdOperation = -1

                        XTCOperation.SelectedTabPage = XTPAucun
                        LookUpEditServeur.EditValue = -1
                        'Ajout de ligne vides pour les blocs parametres
                        ViderChamps(False)
                        txtNomOperation.Properties.ReadOnly = False
                        txtNomOperation.ReadOnlyTexte = False
                        txtNomOperation.Select()
                        SauvegarderDonnees()
                        e.Cancel = True
                        blnEnregistrerEtNouveau = False
                    End If
                    If blnEnregistrerEtDupliquer Then
                        ' Save-and-duplicate keeps every field except the name and needs a
                        ' selected server to read its type into strAncienneOperation. With
                        ' intIdOperation back at -1, the form counts as a new operation again, as
                        ' in the Cancel check below.
                        strAncienneOperation = LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString()
                        intIdOperation = -1

                        txtNomOperation.ResetText()

                        'Permettre la modification du nom
                        txtNomOperation.Properties.ReadOnly = False
                        txtNomOperation.ReadOnlyTexte = False


                        txtNomOperation.Select()

                        intIdOperation = -1
                        SauvegarderDonnees()

                        e.Cancel = True
                        blnEnregistrerEtDupliquer = False
                    End If

                Else
                    ' On a failed save, the server list is reloaded with combobox events muted,
                    ' the fields are emptied with ViderChamps(True), and closing is cancelled so
                    ' the user stays on the form.
                    blnActiverEventCboSelectChanged = False
                    RemplirComboNomsServeur()
                    blnActiverEventCboSelectChanged = True
                    ViderChamps(True)
                    e.Cancel = True
                End If

                ' Without this Exit Do the block would loop back and run validation and saving
                ' again.
                Exit Do
            Loop
            'Bouton Annuler
        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            'Nouvel enregistrement sans modification et on clique sur Annuler
            If intIdOperation = -1 Then

                ' Only new operations, with id -1, are checked for changes; cancelling on an
                ' existing operation closes without a prompt.
                Dim ModifChamp As Boolean = TestModificationChamps()
                If ModifChamp = True Then

                    Dim msgResult As MsgBoxResult
                    ' Alert 7200 gives Yes to save and close, No to close without saving; any
                    ' other answer keeps the form open.
                    msgResult = Alerte1.AlerteAfficherMessage(7200, "", "", "")
                    Me.Refresh()

                    Select Case msgResult
                        'Enregistrer puis quitter
                        Case MsgBoxResult.Yes
                            ' The jump reaches the save path although DialogResult is Cancel. A
                            ' successful save without a pending new or duplicate flag closes the
                            ' form, while a validation or save failure cancels the close as it
                            ' does on OK.
                            GoTo Enregistrer
                            'Quitter Sans enregistrer
                        Case MsgBoxResult.No
                            'Ne pas quitter pour enregistrer les modifs
                        Case Else
                            e.Cancel = True
                    End Select
                End If
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Only sets the flag; FormOperation_Closing reads it after a successful save and resets it.
    ''' </summary>
    Private Sub btnEnrEtNouveau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        blnEnregistrerEtNouveau = True
    End Sub


    ''' <summary>
    ''' Only sets the flag; FormOperation_Closing reads it after a successful save, keeps the form
    ''' open for the copy and resets it.
    ''' </summary>
    Private Sub btnEnrEtDupliquer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnrEtDupliquer.Click
        blnEnregistrerEtDupliquer = True
    End Sub


End Class

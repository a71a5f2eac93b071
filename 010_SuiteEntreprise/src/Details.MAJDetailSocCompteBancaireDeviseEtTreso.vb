' Fills the detail frame for a company bank account held in a currency, and routes the treasury
' detail refreshes to their update routines. The bank-account routine reads the selected account
' together with its attached application codes. It merges the joined rows into one all-string
' display row and resolves remittance-structure codes through a second table. It then copies that
' row into labels, layout captions and check boxes. The reconciliation refresh picks its relation
' update from the focused window, and DetailCacherDetail switches the frames between the
' empty-selection state and the selected node.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule
Partial Module Details

    ''' <summary>PROCEDURE</summary>
    Public Sub MAJDetailSOC_COMPTE_BANCAIRE_DEVISE()

        'Stocke les donnés dans une datatble
        Dim dttSOC_COMPTE_BANCAIRE_DEVISE As New DataTable

        ' The LEFT JOIN yields one row per application linked to the account in NO_EMETTEUR, or a
        ' single row with null APPL_CODE and DOS_EMETTEUR when none is linked. The WHERE clause
        ' embeds the selected element id directly, so all returned rows share that one DOS_CODE.
        ' RIB is built by joining the four account parts with single spaces.
        Dim strRequete As String = "SELECT DOMICILIATION_SOCIETE.DOS_CODE, " &
                                    "DOMICILIATION_SOCIETE.DOS_INTITULE, " &
                                    "DOMICILIATION_SOCIETE.DOS_BIC, " &
                                    "(DOMICILIATION_SOCIETE.DOS_CB + ' ' + DOMICILIATION_SOCIETE.DOS_CG + ' ' + DOMICILIATION_SOCIETE.DOS_COMPTE + ' ' + DOMICILIATION_SOCIETE.DOS_CLERIB) AS RIB, " &
                                    "DOMICILIATION_SOCIETE.DOS_BANQUE, " &
                                    "DOMICILIATION_SOCIETE.DOS_TYPE, " &
                                    "DOMICILIATION_SOCIETE.DOS_STRUCT_REMISE, " &
                                    "DOMICILIATION_SOCIETE.DOS_AD1, " &
                                    "DOMICILIATION_SOCIETE.DOS_AD2, " &
                                    "DOMICILIATION_SOCIETE.DOS_AD3, " &
                                    "DOMICILIATION_SOCIETE.DOS_NUMFAX, " &
                                    "DOMICILIATION_SOCIETE.DOS_NOMFIC, " &
                                    "DOMICILIATION_SOCIETE.DOS_ACC, " &
                                    "DOMICILIATION_SOCIETE.DOS_CODEPAYS, " &
                                    "DOMICILIATION_SOCIETE.DOS_IBAN, " &
                                    "DOMICILIATION_SOCIETE.DOS_DEVISE, " &
                                    "NO_EMETTEUR.APPL_CODE, " &
                                    "NO_EMETTEUR.DOS_EMETTEUR " &
                                    "FROM DOMICILIATION_SOCIETE " &
                                    "LEFT JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE " &
                                    "WHERE DOMICILIATION_SOCIETE.DOS_CODE =" & gintIdElementSelectionne.ToString & " ORDER BY DOMICILIATION_SOCIETE.DOS_INTITULE;"

        ' When this result has no rows, the whole display block below is skipped and the labels
        ' keep whatever the previous selection put in them.
        dttSOC_COMPTE_BANCAIRE_DEVISE = RecupererDonneesBase(strRequete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        ' Blanks the captions of the second and third address layout items before any data is
        ' read, so they are cleared whether or not rows come back.
        lciFrame3SocieteComptesEnDevisesBanqueAD2.Text = " "
        lciFrame3SocieteComptesEnDevisesBanqueAD3.Text = " "

        'Vide les contrôles de la fenetres des informations admin
        'suivant pour le DOS structure remise, il y a 4 groupes IBAN / BBAN, donc quand on charge le set on doit le lire
        If dttSOC_COMPTE_BANCAIRE_DEVISE.Rows.Count <> 0 Then

            ' Receives the merged result: one row per DOS_CODE holding the account fields plus one
            ' flag column per attached application.
            Dim dttRESULT As New DataTable
            Dim dvwCOMPTE_BANCAIRE As DataView()

            Dim dclCurrent As DataColumn = Nothing
            Dim drwCurrent As DataRow = Nothing
            Dim drwNew As DataRow = Nothing

            ' -1 means no account row has been started yet; each row's DOS_CODE is compared with
            ' it to detect where a new account begins.
            Dim intDOSCODECourant As Integer = -1
            Dim intNumColonne As Integer = 0

            'Transformation des divers colonnes
            For intNumColonne = 0 To 24
                ' Every column is typed String, so codes, flags and the emitter number are all
                ' stored as text.
                dclCurrent = New DataColumn
                dclCurrent.DataType = System.Type.GetType("System.String")
                ' Columns 0 to 16 take the query's names in SELECT order, DOS_CODE through
                ' APPL_CODE including the computed RIB, so reordering the SELECT list changes
                ' these names. Columns 17 to 24 are extra columns filled only in the loop below.
                ' DOS_EMETTEUR, query column 17, gets no column of its own and is copied into ICS
                ' instead.
                Select Case intNumColonne
                    Case 0
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 1
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 2
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 3
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 4
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 5
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 6
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 7
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 8
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 9
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 10
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 11
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 12
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 13
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 14
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 15
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 16
                        dclCurrent.ColumnName = dttSOC_COMPTE_BANCAIRE_DEVISE.Columns(intNumColonne).ColumnName
                    Case 17
                        dclCurrent.ColumnName = "STRUCT_REMISE_RFT"
                    Case 18
                        dclCurrent.ColumnName = "APPL_RATTACHEE_REL"
                    Case 19
                        dclCurrent.ColumnName = "APPL_RATTACHEE_VIRINT"
                    Case 20
                        dclCurrent.ColumnName = "APPL_RATTACHEE_RFT"
                    Case 21
                        dclCurrent.ColumnName = "DOS_STRUCT_REMISE_RFT"
                    Case 22
                        dclCurrent.ColumnName = "APPL_RATTACHEE_SCT"
                    Case 23
                        dclCurrent.ColumnName = "APPL_RATTACHEE_SDD"
                    Case 24
                        dclCurrent.ColumnName = "ICS"
                End Select

                dttRESULT.Columns.Add(dclCurrent)
            Next

            ' Rows arrive one per linked application. A change of DOS_CODE closes the row being
            ' built and starts a new one, while further rows with the same code only add
            ' application flags to it.
            For Each drwCurrent In dttSOC_COMPTE_BANCAIRE_DEVISE.Rows
                If intDOSCODECourant <> DirectCast(drwCurrent("DOS_CODE"), Integer) Then
                    ' Skips the flush on the very first row, when no row has been built yet.
                    If intDOSCODECourant <> -1 Then
                        dttRESULT.Rows.Add(drwNew)
                    End If

                    drwNew = dttRESULT.NewRow()

                    drwNew("DOS_CODE") = drwCurrent("DOS_CODE")
                    drwNew("DOS_INTITULE") = drwCurrent("DOS_INTITULE")
                    drwNew("DOS_BANQUE") = drwCurrent("DOS_BANQUE")
                    'MODIF AVEC LE NOUVEAU DOS_STRUCT_REMISE 111.01.1
                    '-----> 1: 1er champs (CREDIT/DEBIT)
                    '-----> 11: 2eme et 3eme champs (COMPTE/CLIENT)
                    '-----> 1101: 1er champs du 4eme groupe-> UNUSED
                    '-----> 11011: FIN
                    'Pour chaque groupe IBAN / BBAN

                    Dim strStructRemiseTableauCode As String = ""
                    If drwCurrent("DOS_STRUCT_REMISE") IsNot DBNull.Value Then
                        strStructRemiseTableauCode = CStr(drwCurrent("DOS_STRUCT_REMISE"))
                    End If

                    ' Pads the stored structure code to five characters with the tail of "11101".
                    ' For example, "" becomes "11101", "2" becomes "21101", "12" becomes "12101"
                    ' and "123" becomes "12301". Codes of five or more characters are left as they
                    ' are.
                    If strStructRemiseTableauCode.Length = 0 Then
                        strStructRemiseTableauCode = "11101"
                    ElseIf strStructRemiseTableauCode.Length = 1 Then
                        strStructRemiseTableauCode = strStructRemiseTableauCode & "1101"
                    ElseIf strStructRemiseTableauCode.Length = 2 Then
                        strStructRemiseTableauCode = strStructRemiseTableauCode & "101"
                    ElseIf strStructRemiseTableauCode.Length = 3 Then
                        strStructRemiseTableauCode = strStructRemiseTableauCode & "01"
                    ElseIf strStructRemiseTableauCode.Length = 4 Then
                        strStructRemiseTableauCode = strStructRemiseTableauCode & "1"
                    End If


                    Dim strRequeteStructRemise As String = ""
                    Dim dttStructRemise As New DataTable
                    Dim intIndex As Integer = -1
                    strRequeteStructRemise = "SELECT * FROM STRUCT_REMISE;"
                    ' Loads the whole remittance-structure table from the BPEURO database each
                    ' time a new account row starts; its rows are searched by STR_CODE below.
                    dttStructRemise = RecupererDonneesBase(strRequeteStructRemise, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                    Dim dvwStructRemise As New DataView(dttStructRemise)
                    If dttStructRemise IsNot Nothing AndAlso dttStructRemise.Rows.Count > 0 Then
                        ' Find works on the view's sort key, so the view is sorted on STR_CODE
                        ' first; Find returns the row index, or -1 when no row matches.
                        dvwStructRemise.Sort = "STR_CODE ASC"

                        ' The second character of the padded code selects the remittance structure
                        ' shown for internal transfers; for example, "12101" looks up STR_CODE
                        ' "2".
                        intIndex = dvwStructRemise.Find(strStructRemiseTableauCode.Substring(1, 1))
                        If intIndex <> -1 Then
                            drwNew("DOS_STRUCT_REMISE") = dvwStructRemise.Item(intIndex).Item("STR_LIBELLE")
                        Else
                            drwNew("DOS_STRUCT_REMISE") = "" 'Impossible de trouver le DOS_STRUCT_REMISE ??????
                        End If

                        ' The fifth character selects the RFT structure; for "12101" that is "1".
                        ' If the structure table is missing or empty, neither column is set and
                        ' both stay DBNull.
                        intIndex = dvwStructRemise.Find(strStructRemiseTableauCode.Substring(4, 1))
                        If intIndex <> -1 Then
                            drwNew("DOS_STRUCT_REMISE_RFT") = dvwStructRemise.Item(intIndex).Item("STR_LIBELLE")
                        Else
                            drwNew("DOS_STRUCT_REMISE_RFT") = "" 'Impossible de trouver le DOS_STRUCT_REMISE_RFT ??????
                        End If
                    End If

                    ' DOS_TYPE is compared with numeric cases: "1" gives "IBAN ", "2" gives "BBAN
                    ' ", and any other value, empty or null gives "IBAN / BBAN". The trailing
                    ' space carries into the caption built later.
                    If drwCurrent("DOS_TYPE") IsNot DBNull.Value AndAlso DirectCast(drwCurrent("DOS_TYPE"), String) <> vbNullString Then
                        Select Case DirectCast(drwCurrent("DOS_TYPE"), String)
                            Case 1
                                drwNew("DOS_TYPE") = "IBAN "
                                Exit Select
                            Case 2
                                drwNew("DOS_TYPE") = "BBAN "
                                Exit Select
                            Case Else
                                drwNew("DOS_TYPE") = "IBAN / BBAN"
                        End Select
                    Else
                        drwNew("DOS_TYPE") = "IBAN / BBAN"
                    End If


                    drwNew("DOS_AD1") = drwCurrent("DOS_AD1")
                    drwNew("DOS_AD2") = drwCurrent("DOS_AD2")
                    drwNew("DOS_AD3") = drwCurrent("DOS_AD3")
                    drwNew("DOS_CODEPAYS") = drwCurrent("DOS_CODEPAYS")
                    drwNew("DOS_BIC") = drwCurrent("DOS_BIC")
                    drwNew("DOS_NUMFAX") = drwCurrent("DOS_NUMFAX")
                    drwNew("DOS_NOMFIC") = drwCurrent("DOS_NOMFIC")
                    drwNew("DOS_ACC") = drwCurrent("DOS_ACC")

                    ' Accounts with a null or empty IBAN fall back to the space-separated RIB
                    ' assembled in the query.
                    If drwCurrent("DOS_IBAN") Is DBNull.Value OrElse DirectCast(drwCurrent("DOS_IBAN"), String) = "" Then
                        drwNew("DOS_IBAN") = drwCurrent("RIB")
                    Else
                        drwNew("DOS_IBAN") = drwCurrent("DOS_IBAN")
                    End If

                    drwNew("DOS_DEVISE") = drwCurrent("DOS_DEVISE")

                End If

                ' Set after the header block so that later rows of the same account skip that
                ' block and only add flags.
                intDOSCODECourant = CInt(drwCurrent("DOS_CODE"))

                ' A null APPL_CODE comes from an account with no joined emitter row and sets no
                ' flag; codes outside the five cases are ignored. Each flag column therefore holds
                ' either "X" or DBNull.
                If drwCurrent("APPL_CODE") IsNot DBNull.Value Then
                    Select Case DirectCast(drwCurrent("APPL_CODE"), String)
                        Case "TRVW"
                            drwNew("APPL_RATTACHEE_REL") = "X"
                        Case "VIRINT"
                            drwNew("APPL_RATTACHEE_VIRINT") = "X"
                        Case "RFT"
                            drwNew("APPL_RATTACHEE_RFT") = "X"
                        Case "SCT"
                            drwNew("APPL_RATTACHEE_SCT") = "X"
                        Case "SDD"
                            drwNew("APPL_RATTACHEE_SDD") = "X"
                            ' Only the SDD link copies the emitter number, which is displayed as
                            ' ICS.
                            drwNew("ICS") = drwCurrent("DOS_EMETTEUR")
                    End Select
                End If
            Next

            ' Adds the last account row, which the loop itself never flushes; drwNew is set here
            ' because the source table had at least one row.
            dttRESULT.Rows.Add(drwNew)


            ' All displayed values come from row 0, and a null field shows as empty text.
            lblFrame3SocieteComptesEnDevisesIntituleDuCompte.Text = IIf(Not (dttRESULT.Rows(0).Item("DOS_INTITULE") Is DBNull.Value), dttRESULT.Rows(0).Item("DOS_INTITULE"), "").ToString
            ' The caption becomes, for example, "IBAN  :" with the space kept from DOS_TYPE. The
            ' "IBAN" default applies only if DOS_TYPE is null, and the loop always fills that
            ' column.
            lciFrame3SocieteComptesEnDevisesIBAN.Text = IIf(Not (dttRESULT.Rows(0).Item("DOS_TYPE") Is DBNull.Value), dttRESULT.Rows(0).Item("DOS_TYPE"), "IBAN").ToString & " :"
            lblFrame3SocieteComptesEnDevisesIBAN.Text = IIf(Not (dttRESULT.Rows(0).Item("DOS_IBAN") Is DBNull.Value), dttRESULT.Rows(0).Item("DOS_IBAN"), "").ToString
            lblFrame3SocieteComptesEnDevisesDevise.Text = IIf(Not (dttRESULT.Rows(0).Item("DOS_DEVISE") Is DBNull.Value), dttRESULT.Rows(0).Item("DOS_DEVISE"), "").ToString
            lblFrame3SocieteComptesEnDevisesBanque.Text = IIf(Not (dttRESULT.Rows(0).Item("DOS_BANQUE") Is DBNull.Value), dttRESULT.Rows(0).Item("DOS_BANQUE"), "").ToString
            lblFrame3SocieteComptesEnDevisesBanqueAD1.Text = IIf(Not (dttRESULT.Rows(0).Item("DOS_AD1") Is DBNull.Value), dttRESULT.Rows(0).Item("DOS_AD1"), "").ToString
            lblFrame3SocieteComptesEnDevisesBanqueAD2.Text = IIf(Not (dttRESULT.Rows(0).Item("DOS_AD2") Is DBNull.Value), dttRESULT.Rows(0).Item("DOS_AD2"), "").ToString
            lblFrame3SocieteComptesEnDevisesBanqueAD3.Text = IIf(Not (dttRESULT.Rows(0).Item("DOS_AD3") Is DBNull.Value), dttRESULT.Rows(0).Item("DOS_AD3"), "").ToString
            lblFrame3SocieteComptesEnDevisesBanqueCodePays.Text = IIf(Not (dttRESULT.Rows(0).Item("DOS_CODEPAYS") Is DBNull.Value), dttRESULT.Rows(0).Item("DOS_CODEPAYS"), "").ToString
            lblFrame3SocieteComptesEnDevisesBanqueCodeBIC.Text = IIf(Not (dttRESULT.Rows(0).Item("DOS_BIC") Is DBNull.Value), dttRESULT.Rows(0).Item("DOS_BIC"), "").ToString
            lblFrame3SocieteComptesEnDevisesNumFax.Text = IIf(Not (dttRESULT.Rows(0).Item("DOS_NUMFAX") Is DBNull.Value), dttRESULT.Rows(0).Item("DOS_NUMFAX"), "").ToString
            'ICI TRAITER SI APPL REL

            If dttRESULT.Rows(0).Item("APPL_RATTACHEE_REL") IsNot DBNull.Value Then
                ' Flags hold only "X" or DBNull, so a null flag unchecks the box and "X" checks
                ' it.
                If DirectCast(dttRESULT.Rows(0).Item("APPL_RATTACHEE_REL"), String) = "X" Then
                    ceFrame3SocieteComptesEnDevisesAPPLReleve.Checked = True
                End If
            Else
                ceFrame3SocieteComptesEnDevisesAPPLReleve.Checked = False
            End If

            If dttRESULT.Rows(0).Item("APPL_RATTACHEE_VIRINT") IsNot DBNull.Value Then
                If DirectCast(dttRESULT.Rows(0).Item("APPL_RATTACHEE_VIRINT"), String) = "X" Then
                    ceFrame3SocieteComptesEnDevisesAPPLVirInt.Checked = True
                    ' The internal-transfer remittance label is shown only while that application
                    ' is linked, and it is hidden and emptied otherwise.
                    lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt.TextVisible = True
                    lblFrame3SocieteComptesEnDevisesTypeRemiseVirInt.Text = IIf(Not (dttRESULT.Rows(0).Item("DOS_STRUCT_REMISE") Is DBNull.Value), dttRESULT.Rows(0).Item("DOS_STRUCT_REMISE"), "").ToString
                Else
                    lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt.TextVisible = False
                    lblFrame3SocieteComptesEnDevisesTypeRemiseVirInt.Text = ""
                End If
            Else
                ceFrame3SocieteComptesEnDevisesAPPLVirInt.Checked = False
                lciFrame3SocieteComptesEnDevisesTypeRemiseVirInt.TextVisible = False
                lblFrame3SocieteComptesEnDevisesTypeRemiseVirInt.Text = ""
            End If


            If dttRESULT.Rows(0).Item("APPL_RATTACHEE_RFT") IsNot DBNull.Value Then
                If DirectCast(dttRESULT.Rows(0).Item("APPL_RATTACHEE_RFT"), String) = "X" Then
                    ' The MT101 box follows the RFT link, and its label shows the structure taken
                    ' from the fifth character of the padded code.
                    ceFrame3SocieteComptesEnDevisesAPPLMT101.Checked = True
                    lciFrame3SocieteComptesEnDevisesTypeRemiseMT101.TextVisible = True
                    lblFrame3SocieteComptesEnDevisesTypeRemiseMT101.Text = IIf(Not (dttRESULT.Rows(0).Item("DOS_STRUCT_REMISE_RFT") Is DBNull.Value), dttRESULT.Rows(0).Item("DOS_STRUCT_REMISE_RFT"), "").ToString
                Else
                    lciFrame3SocieteComptesEnDevisesTypeRemiseMT101.TextVisible = False
                    lblFrame3SocieteComptesEnDevisesTypeRemiseMT101.Text = ""
                End If
            Else
                ceFrame3SocieteComptesEnDevisesAPPLMT101.Checked = False
                lciFrame3SocieteComptesEnDevisesTypeRemiseMT101.TextVisible = False
                lblFrame3SocieteComptesEnDevisesTypeRemiseMT101.Text = ""
            End If

            If dttRESULT.Rows(0).Item("APPL_RATTACHEE_SCT") IsNot DBNull.Value Then
                If DirectCast(dttRESULT.Rows(0).Item("APPL_RATTACHEE_SCT"), String) = "X" Then
                    ' Same pattern for SCT: a box and no extra label.
                    ceFrame3SocieteComptesEnDevisesAPPLSCT.Checked = True
                End If
            Else
                ceFrame3SocieteComptesEnDevisesAPPLSCT.Checked = False
            End If

            If dttRESULT.Rows(0).Item("APPL_RATTACHEE_SDD") IsNot DBNull.Value Then
                If DirectCast(dttRESULT.Rows(0).Item("APPL_RATTACHEE_SDD"), String) = "X" Then
                    ceFrame3SocieteComptesEnDevisesAPPLSDD.Checked = True
                    ' Reads ICS from drwNew, the last row built, which is row 0 here because the
                    ' query is limited to a single DOS_CODE.
                    lblFrame3SocieteComptesEnDevisesICS.Text = DirectCast(drwNew("ICS"), String)
                    lciFrame3SocieteComptesEnDevisesICS.TextVisible = True
                End If
            Else
                ceFrame3SocieteComptesEnDevisesAPPLSDD.Checked = False
                lblFrame3SocieteComptesEnDevisesICS.Text = ""
                lciFrame3SocieteComptesEnDevisesICS.TextVisible = False
            End If

            ' The file name is shown in every case, independent of the application flags.
            lblFrame3SocieteComptesEnDevisesNomFichier.Text = IIf(Not (dttRESULT.Rows(0).Item("DOS_NOMFIC") Is DBNull.Value), dttRESULT.Rows(0).Item("DOS_NOMFIC"), "").ToString

        End If
    End Sub


    ''' <summary>PROCEDURE</summary>
    ''' <remarks>Remplir et rafraichir la datagrid</remarks>
    Public Sub MAJDetailTRESO_RAPPROCHEMENT()

        ' Refreshes the reconciliation details first. Then the frame 3 relation grid follows the
        ' window that has focus: forecast entries are matched to realised ones, otherwise realised
        ' entries are matched to forecasts.
        UpdateDetailsRapprochement()

        If FenetreRapprochementFocus = FenetreRapprochement.EcriturePrevisionelle Then
            ' FRAME 3
            UpdateRelationEcriturePrevisionelleAvecRealisee()
        Else
            ' FRAME 3
            UpdateRelationEcritureRealiseeAvecPrevisionelle()
        End If

    End Sub

    ''' <summary>PROCEDURE</summary>
    ''' <remarks>MAJ des details des fenetres de rapprochement</remarks>
    Public Sub MAJDetailTRESO_VirementEquilibrage()

        ' Delegates the whole balancing-transfer detail refresh to a single update routine.
        UpdateDetailsVirementEquilibrage()

    End Sub

    ''' <summary>PROCEDURE</summary>
    ''' <remarks>Remplis la frame 3 de groupe de comptes en combo par rapport à la frame 2</remarks>
    Public Sub MAJDetailTRESO_GROUPE_DE_COMPTE()

        ' Refills the frame 3 account-group filter from the frame 2 selection.
        UpdateFiltreGroupeDeCompte()

    End Sub
    ''' <summary>PROCEDURE</summary>
    ''' <remarks>Remplis les details dex placements excédentaires par rapport à la frame 2</remarks>
    Public Sub DetailRemplirRafraichirDatagridTRESO_PLACEMENT_EXCEDENT()

        ' Refills the surplus-investment details for the current frame 2 selection.
        UpdateDetailsPlacementExcedent()

    End Sub

    Public Sub DetailRemplirRafraichirDatagridTRESO_HISTORIQUE_PLACEMENT_EXCEDENT()

        ' Same as above for the history of surplus investments.
        UpdateDetailsHistoriquePlacementExcedent()

    End Sub

    ''' <summary>PROCEDURE</summary>
    ''' <remarks>Remplis le detail avec un message ou pas</remarks>
    Public Sub DetailCacherDetail(ByVal blnCacherDetail As Boolean)
        ' si pas d'eclement selectionné
        If blnCacherDetail = True Then
            ' The "sel_" prefix builds the selection key. With nothing selected, the fixed
            ' empty-selection key is used and the detail controls are hidden.
            SelectionFrame2Et3EtRecherche("sel_" & ("AucunElementSelectionne"), False, True, False, False) 'cache les controls
            ' si elem selectionné
        Else
            ' Otherwise the key comes from the currently selected tree node, and the same flags
            ' are passed as in the hidden case.
            SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne, False, True, False, False)
        End If
    End Sub

End Module

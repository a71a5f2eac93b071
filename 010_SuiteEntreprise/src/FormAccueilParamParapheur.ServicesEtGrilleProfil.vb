' Fills the signing-rule grids of the current service (colleges A and B, P2P), opens the rule
' editor to create, modify or delete services, switches the parapheur on or off, and keeps each
' profile's rights, e-mail and ceilings in SIGN_PROFIL in step with the profile grid. Profile
' editing works through shared fields. ChangementLigneProfil copies the focused row into the
' "EnCours" fields and then into the "Enregistrement" fields. GridViewProfil_CellValueChanged
' overwrites the latter and raises _blnActiverEnregistrementLigne. EnregistrerLigne reads the
' stored row, resolves the ceilings, writes an UPDATE and reloads the grid, with
' _blnApresEnregistrement set so the reload does not take a new copy of the row. Ceilings equal to
' _dblPasDeLimite are displayed as _strPasDeLimite.
Imports System.Drawing
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors.Repository
Imports TurboDLL
Imports TurboDLL.GestionLogs
Imports DevExpress.XtraEditors.Controls
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class FormAccueilParamParapheur
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

    'String utilisée pour le plafond quand la valeur choisie est "Pas de limitre"

#End Region

#Region "Collèges"

    ''' <summary>
    ''' Reads the college A and college B rows of _intIDService, each sorted by PROFIL_SE, and
    ''' rebuilds them into tables whose PLAFOND column holds text, so a cell can show either the
    ''' no-limit label or a formatted amount; only PLAFOND and PROFIL_SE are copied, so other
    ''' columns of the rebuilt rows stay empty.
    ''' </summary>
    Private Sub MiseAJourCollege()

        Dim dtTemporaire As DataTable

        strRequeteSQL = "SELECT * FROM SIGN_COLLEGE WHERE ID_SERVICE = " & _intIDService & " AND GROUPE = 'A' ORDER BY PROFIL_SE ASC"


        dtTemporaire = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModuleTransmission.BDD, True)

        ' Clone copies the schema without rows, which is why the PLAFOND type can still be changed
        ' on the next line.
        Dim DTBA As DataTable = dtTemporaire.Clone
        DTBA.Columns("PLAFOND").DataType = GetType(String)

        strRequeteSQL = "SELECT * FROM SIGN_COLLEGE WHERE ID_SERVICE = " & _intIDService & " AND GROUPE = 'B' ORDER BY PROFIL_SE ASC"
        Dim dtTemporaireB As DataTable = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModuleTransmission.BDD, True)

        Dim DTBB As DataTable = dtTemporaireB.Clone
        DTBB.Columns("PLAFOND").DataType = GetType(String)

        For Each dR As DataRow In dtTemporaire.Rows
            Dim dr1 As DataRow = DTBA.NewRow

            ' A stored ceiling equal to the no-limit value is shown as its label; any other
            ' ceiling is formatted with two decimals.
            If TurboDLL.General.TransformeCStr(dR("PLAFOND")) = _dblPasDeLimite Then
                dr1("PLAFOND") = _strPasDeLimite
            Else
                dr1("PLAFOND") = TurboDLL.General.FormaterMontant(dR("PLAFOND"), 2)
            End If

            dr1("PROFIL_SE") = dR("PROFIL_SE")

            DTBA.Rows.Add(dr1)
        Next

        ' Same conversion for college B, kept in its own table so each grid has a separate data
        ' source.
        For Each dR As DataRow In dtTemporaireB.Rows
            Dim dr2 As DataRow = DTBB.NewRow

            If TurboDLL.General.TransformeCStr(dR("PLAFOND")) = _dblPasDeLimite Then
                dr2("PLAFOND") = _strPasDeLimite
            Else
                dr2("PLAFOND") = TurboDLL.General.FormaterMontant(dR("PLAFOND"), 2)
            End If

            dr2("PROFIL_SE") = dR("PROFIL_SE")

            DTBB.Rows.Add(dr2)
        Next

        gcCollegeA.DataSource = DTBA
        gcCollegeB.DataSource = DTBB

        ' The super-signatory list is refreshed after each reload of the colleges.
        MiseAJourSuperSignataires()

    End Sub

#End Region

#Region "P2P"

    ''' <summary>
    ''' Loads the P2P profile pairs of the service. If the query returns Nothing, DTB stays Nothing
    ''' and the grid is unbound; if it returns no rows, the grid gets the empty string-typed clone.
    ''' </summary>
    Private Sub MiseAJourP2P()

        strRequeteSQL = "SELECT * FROM SIGN_P2P WHERE ID_SERVICE = " & _intIDService
        DTResult = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, , , gConnexionETEW)

        Dim DTB As DataTable = If(DTResult Is Nothing, Nothing, DTResult.Clone)
        If DTB IsNot Nothing Then DTB.Columns("PLAFOND").DataType = GetType(String)

        If Not DTResult Is Nothing AndAlso DTResult.Rows.Count > 0 Then
            For Each dR As DataRow In DTResult.Rows
                Dim drNew As DataRow = DTB.NewRow

                drNew("PROFIL_SE_1") = dR("PROFIL_SE_1")
                drNew("PROFIL_SE_2") = dR("PROFIL_SE_2")
                ' TransformeCDbl falls back to 0 for an unreadable ceiling; a value equal to
                ' _dblPasDeLimite shows the label, and a value such as 1500 is formatted with two
                ' decimals.
                drNew("PLAFOND") = If(TurboDLL.General.TransformeCDbl(dR("PLAFOND"), 0.0R) = _dblPasDeLimite, _strPasDeLimite, TurboDLL.General.FormaterMontant(dR("PLAFOND"), 2))
                DTB.Rows.Add(drNew)

            Next
        End If

        GridControlP2P.DataSource = DTB

        MiseAJourSuperSignataires()

    End Sub

#End Region


#Region "Services"

    ''' <summary>
    ''' Also runs on a double-click in the services grid. OK reloads the grid and restores the
    ''' focus; Retry reloads and then opens an empty editor for a new service.
    ''' </summary>
    Private Sub ModifierService(ByVal sender As Object, ByVal e As EventArgs) Handles btnModifier.Click, GridControlServices.DoubleClick
        ' The handle is taken before the dialog because the reload can move the focus; restoring
        ' it by handle puts the focus on the same position, which holds the same service only if
        ' the reload keeps the row order.
        Dim IntFocousbefore As Integer = GridViewServices.FocusedRowHandle 'on récupère l'index de la ligne focus
        Dim frm As New FormRegleParapheur(_intIDService, gConnexionSOCW, gConnexionETEW)
        frm.ShowDialog()
        If frm.DialogResult = DialogResult.OK Then
            RemplirGrilleServices()
            GridViewServices.FocusedRowHandle = IntFocousbefore 'on remet le focus sur la ligne sélectionnée par l'utilisateur
        ElseIf frm.DialogResult = DialogResult.Retry Then
            RemplirGrilleServices()
            ' Retry chains into NouveauService, which calls itself again for as long as the editor
            ' keeps returning Retry, reloading the grid each time.
            NouveauService(Nothing, Nothing)  ' blocage affichage grille 
        End If
    End Sub

    ''' <summary>
    ''' Reads the focused row into locals before asking for confirmation. DOS_CODE and SOC_CODE must
    ''' be non-null integers, otherwise DirectCast throws before the question appears. The question
    ''' defaults to No (Button2), and the grid is reloaded whether or not the user confirms.
    ''' </summary>
    Private Sub SupprimerService(ByVal sender As Object, ByVal e As EventArgs) Handles btnSupprimer.Click
        Dim strSociete As String = Nothing
        Dim strCompte As String = Nothing
        Dim strService As String = Nothing
        Dim intDossierCode As Integer = 0
        Dim intSocCode As Integer = 0
        Dim strSen As String = Nothing
        Dim strTypeOpe As String = Nothing
        Dim strCodeService As String = Nothing
        'on recupere les codes de la societe et du compte
        strSociete = DirectCast(GridViewServices.GetFocusedRowCellValue("SOCIETE"), String)
        strCompte = DirectCast(GridViewServices.GetFocusedRowCellValue("COMPTE"), String)
        intDossierCode = DirectCast(GridViewServices.GetFocusedDataRow()("DOS_CODE"), Integer)
        intSocCode = DirectCast(GridViewServices.GetFocusedDataRow()("SOC_CODE"), Integer)
        strTypeOpe = DirectCast(GridViewServices.GetFocusedRowCellValue("TYPE_OPERATION"), String)
        Dim dialogsupp As DialogResult = XtraMessageBox.Show("Souhaitez-vous réellement supprimer ce service ?", "Supprimer le service", _
                                                                 MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If dialogsupp = DialogResult.Yes Then
            ' The delete targets _intIDService, not a key read from the focused row.
            SupprimerService(_intIDService)
        End If

        RemplirGrilleServices()

    End Sub

    ''' <summary>
    ''' Uses the editor constructor without a service identifier. OK reloads the grid; Retry reloads
    ''' and reopens an empty editor.
    ''' </summary>
    Private Sub NouveauService(ByVal sender As Object, ByVal e As EventArgs) Handles btnNouveau.Click
        Dim frm As New FormRegleParapheur(gConnexionSOCW, gConnexionETEW)
        frm.ShowDialog()
        If frm.DialogResult = DialogResult.OK Then
            RemplirGrilleServices()
        ElseIf frm.DialogResult = DialogResult.Retry Then
            RemplirGrilleServices()
            NouveauService(Nothing, Nothing)  ' blocage affichage grille 
        End If
    End Sub
#End Region


#Region "Navigation"

    ''' <summary>
    ''' Toggles between the first two pages; any other index, such as 2, returns to the first page.
    ''' </summary>
    Private Sub ChangementOnglet(ByVal sender As Object, ByVal e As EventArgs) Handles btnChangementTab.Click

        Select Case XtraTabControl1.SelectedTabPageIndex

            Case 0 'Onglet Profil
                XtraTabControl1.SelectedTabPageIndex = 1
            Case 1
                XtraTabControl1.SelectedTabPageIndex = 0
            Case Else
                XtraTabControl1.SelectedTabPageIndex = 0
        End Select

    End Sub

    ''' <summary>
    ''' Logs the change first, then sets ACTIF on every row of PARAPHEUR (the UPDATE has no WHERE
    ''' clause), keeps the state in _blnParapheurActif, and reloads the combos and the grid so they
    ''' reflect the new state.
    ''' </summary>
    Private Sub ckeActiverParapheur_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckeActiverParapheur.CheckedChanged
        Dim strRequeteSQL As String = "UPDATE PARAPHEUR SET ACTIF = "

        If ckeActiverParapheur.CheckState = CheckState.Checked Then
            GestionLogs.GestionLog.InsertLog(Traduire("Général"), CodeActionLog.action_modif, TypeElementLog.Log_Param_Parapheur, "", True, Nothing, True, Nothing, Nothing, Traduire("Activation du parapheur"))

            strRequeteSQL &= "1"
            _blnParapheurActif = True
        Else
            GestionLogs.GestionLog.InsertLog(Traduire("Général"), CodeActionLog.action_modif, TypeElementLog.Log_Param_Parapheur, "", True, Nothing, True, Nothing, Nothing, Traduire("Désactivation du parapheur"))

            strRequeteSQL &= "0"
            _blnParapheurActif = False
        End If
        BaseDeDonnees.ExecuterRequete(strRequeteSQL, , , gConnexionETEW)
        RemplirCombos()
        RemplirGrille()
    End Sub

#End Region

    ''' <summary>
    ''' Lists the objects of type TABLE through the OLE DB schema (restrictions: catalog, schema,
    ''' name, type) and compares column 2, the table name, with strNomTable using VB string
    ''' equality. An empty or missing schema shows an alert, and End then stops the whole
    ''' application.
    ''' </summary>
    Private Function VerifierPresenceTable(ByVal strModule As String, ByVal strNomTable As String) As Boolean
        Dim cnx As New OleDbConnection
        cnx = BaseDeDonnees.RecupererObjConnBases(strModule, True)

        Dim dtSchema As DataTable = cnx.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
        If dtSchema Is Nothing OrElse dtSchema.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(8250, " " & Traduire("Erreur lors la récupération des schémas des tables."))
            End
        End If

        Dim blnTableExiste As Boolean = False

        For ligne As Integer = 0 To dtSchema.Rows.Count - 1
            If dtSchema.Rows(ligne).Item(2).ToString = strNomTable Then
                blnTableExiste = True
                Exit For
            End If
        Next

        Return blnTableExiste
    End Function

#Region "Panel Profil"

    ''' <summary>
    ''' Reads the SIGNATURE value the grid holds before the edit takes effect and writes the
    ''' opposite value to DROITS_S, so each change flips the stored right. Quotes in the profile
    ''' name are doubled before the name goes into the SQL text.
    ''' </summary>
    Private Sub RICESignature_EditValueChanging(ByVal sender As Object, ByVal e As System.EventArgs) Handles RICESignature.EditValueChanging
        Dim strProfil As String = GridViewProfil.GetFocusedRowCellValue("PROFIL_SE").ToString
        Dim blnSignature As Boolean = CType(GridViewProfil.GetFocusedRowCellValue("SIGNATURE"), Boolean)
        Dim strRequeteSQL As String = Nothing

        If blnSignature Then
            strRequeteSQL = "UPDATE SIGN_PROFIL SET DROITS_S = 0 WHERE PROFIL_SE = '" & strProfil.Replace("'", "''") & "'"
        Else
            strRequeteSQL = "UPDATE SIGN_PROFIL SET DROITS_S = 1 WHERE PROFIL_SE = '" & strProfil.Replace("'", "''") & "'"
        End If

        BaseDeDonnees.ExecuterRequete(strRequeteSQL, , , gConnexionETEW)

        RemplirGrille()
    End Sub

    ''' <summary>
    ''' Same flip as for signature, applied to TRANSPORT and DROITS_T.
    ''' </summary>
    Private Sub RICETransport_EditValueChanging(ByVal sender As Object, ByVal e As System.EventArgs) Handles RICETransport.EditValueChanging
        Dim strProfil As String = GridViewProfil.GetFocusedRowCellValue("PROFIL_SE").ToString
        Dim blnTransport As Boolean = CType(GridViewProfil.GetFocusedRowCellValue("TRANSPORT"), Boolean)
        Dim strRequeteSQL As String = Nothing

        If blnTransport Then
            strRequeteSQL = "UPDATE SIGN_PROFIL SET DROITS_T = 0 WHERE PROFIL_SE = '" & strProfil.Replace("'", "''") & "'"
        Else
            strRequeteSQL = "UPDATE SIGN_PROFIL SET DROITS_T = 1 WHERE PROFIL_SE = '" & strProfil.Replace("'", "''") & "'"
        End If

        BaseDeDonnees.ExecuterRequete(strRequeteSQL, , , gConnexionETEW)

        RemplirGrille()
    End Sub

    ''' <summary>
    ''' Ignored while events are disabled or when the value is Nothing. Each column is compared with
    ''' the copy taken when the row got focus, and only a real difference is stored in the matching
    ''' "Enregistrement" field and raises the save flag. Boolean.Parse accepts only text that reads
    ''' "True" or "False".
    ''' </summary>
    Private Sub GridViewProfil_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewProfil.CellValueChanged
        If Not _blnActiverEvenement Then Exit Sub
        If IsNothing(e.Value) Then 'la valeur sera update quand le MAJ lignes sera lancé
            Exit Sub
        End If
        Select Case e.Column.FieldName

            Case "ADRESSEMAIL"
                If e.Value.ToString <> _strAdresseMailEnCours Then
                    _strAdresseMailEnregistrement = e.Value.ToString
                    _blnActiverEnregistrementLigne = True
                End If

            Case "TRANSPORT"
                If Boolean.Parse(e.Value) <> _blnDroitsTransportEnCours Then
                    _blnDroitsTransportEnregistrement = Boolean.Parse(e.Value)
                    _blnActiverEnregistrementLigne = True
                End If

            Case "SIGNATURE"
                If _blnDroitsSignatureEnCours <> Boolean.Parse(e.Value) Then
                    _blnDroitsSignatureEnregistrement = Boolean.Parse(e.Value)
                    _blnActiverEnregistrementLigne = True
                End If

            Case "MONTANT_SIMPLE_SIGNATURE"
                If _strPlafondSimpleSignatureEnCours <> e.Value.ToString Then
                    _strPlafondSimpleSignatureEnregistrement = e.Value.ToString
                    _blnActiverEnregistrementLigne = True
                End If

            Case "MONTANT_DOUBLE_SIGNATURE"
                If _strPlafondDoubleSignatureEnCours <> e.Value.ToString Then
                    _strPlafondDoubleSignatureEnregistrement = e.Value.ToString
                    _blnActiverEnregistrementLigne = True
                End If
        End Select

        ' When any column differed, the row is saved at once instead of waiting for the focus to
        ' leave it.
        If _blnActiverEnregistrementLigne = True Then
            EnregistrerLigne()
        End If
    End Sub

    ''' <summary>
    ''' Entering either ceiling column sends F2, which opens the cell editor at once; the check uses
    ''' the column's Name, not its FieldName.
    ''' </summary>
    Private Sub GridViewProfil_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridViewProfil.FocusedColumnChanged
        If GridViewProfil.FocusedColumn.Name.ToString = "MONTANT_SIMPLE_SIGNATURE" OrElse GridViewProfil.FocusedColumn.Name.ToString = "MONTANT_DOUBLE_SIGNATURE" Then
            SendKeys.Send("{F2}")
        End If
    End Sub


    ''' <summary>
    ''' A negative handle (not a data row) exits, and so does the reload done inside
    ''' EnregistrerLigne, so the copy of the row is not taken again during the save.
    ''' </summary>
    Private Sub ChangementLigneProfil(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewProfil.FocusedRowChanged
        Try

            If GridViewProfil.FocusedRowHandle < 0 Then Exit Sub ' changement de fournisseur donc on dehors

            If _blnApresEnregistrement Then
                Exit Sub
            End If

            ' The row values are copied in both sets of fields before the events check, so the
            ' copy is refreshed even while events are disabled.
            _intLigneEnCours = GridViewProfil.FocusedRowHandle

            'On stock le profil en cours de modifications
            _strProfilEnCours = CType(GridViewProfil.GetFocusedRowCellValue("PROFIL_SE"), String)
            _strAdresseMailEnCours = CType(GridViewProfil.GetFocusedRowCellValue("ADRESSEMAIL"), String)
            _strPlafondDoubleSignatureEnCours = GridViewProfil.GetFocusedRowCellValue("MONTANT_DOUBLE_SIGNATURE").ToString
            _strPlafondSimpleSignatureEnCours = GridViewProfil.GetFocusedRowCellValue("MONTANT_SIMPLE_SIGNATURE").ToString
            ' A null SIGNATURE or TRANSPORT cell gives an empty string, which Boolean.Parse
            ' rejects; the Catch below turns that into an alert.
            _blnDroitsSignatureEnCours = Boolean.Parse(GridViewProfil.GetFocusedRowCellValue("SIGNATURE").ToString)
            _blnDroitsTransportEnCours = Boolean.Parse(GridViewProfil.GetFocusedRowCellValue("TRANSPORT").ToString)


            'Par défaut on enregistre la ligne en cours
            _strAdresseMailEnregistrement = _strAdresseMailEnCours
            _strPlafondDoubleSignatureEnregistrement = _strPlafondDoubleSignatureEnCours
            _strPlafondSimpleSignatureEnregistrement = _strPlafondSimpleSignatureEnCours
            _blnDroitsSignatureEnregistrement = _blnDroitsSignatureEnCours
            _blnDroitsTransportEnregistrement = _blnDroitsTransportEnCours

            If Not _blnActiverEvenement Then Exit Sub

            'Si la colonne est sur 'PAS DE LIMITE' il n'est pas possible de le modifier par la suite
            'On le remobilise des qu'il n'est plus sur la ligne en cours
            MiseAJourColonnesPlafonds(e.PrevFocusedRowHandle)

            If _blnActiverEnregistrementLigne Then
                EnregistrerLigne()
            End If
        Catch ex As Exception
            ' Any failure while copying or saving is shown as an alert, and the focus change
            ' stands.
            Alerte1.AlerteAfficherMessage(8999, "Problème lors de l'enregistrement de la ligne : ", ex.Message, "")
        End Try
    End Sub

    ''' <summary>
    ''' On the given row, a ceiling that parses to the no-limit value is written back as its label.
    ''' Each column has its own Try, so a cell that is not a number, or an invalid handle, skips
    ''' only that column and is otherwise ignored.
    ''' </summary>
    Private Sub MiseAJourColonnesPlafonds(ByVal intLignePrecedentePP As Integer)
        Try
            If Double.Parse(CType(GridViewProfil.GetRowCellValue(intLignePrecedentePP, "MONTANT_SIMPLE_SIGNATURE"), String)) = _dblPasDeLimite Then
                GridViewProfil.SetRowCellValue(intLignePrecedentePP, "MONTANT_SIMPLE_SIGNATURE", _strPasDeLimite)
            End If
        Catch ex As Exception
        End Try

        Try
            If Double.Parse(CType(GridViewProfil.GetRowCellValue(intLignePrecedentePP, "MONTANT_DOUBLE_SIGNATURE"), String)) = _dblPasDeLimite Then
                GridViewProfil.SetRowCellValue(intLignePrecedentePP, "MONTANT_DOUBLE_SIGNATURE", _strPasDeLimite)
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Reads the stored SIGN_PROFIL row of _strProfilEnCours and exits silently if there is none.
    ''' It then validates the e-mail, resolves both ceilings, writes one UPDATE and reloads the
    ''' grid. For example, if the double ceiling holds _strEntrerUnMontant and the stored value is
    ''' 10000, the UPDATE writes 10000 again, formatted with no decimals.
    ''' </summary>
    Private Sub EnregistrerLigne()
        Dim strRequeteSQL As String
        Dim blnPasDeLimiteSimple As Boolean = False
        Dim blnPasDeLimiteDouble As Boolean

        'Plafond par défaut par rapport au menu dérouant
        Dim dblPlafondDoubleSignature, dblPlafondSimpleSignature As Double

        'Stock des variables de la mod
        Dim strProfil, strAdresseMail, strSens, strTypeOpe As String
        Dim strPransport, strSignature As String
        Dim strPlafondSimpleSignature, strPlafondDoubleSignature As String
        Dim dblPlafondSimpleTemporaire, dblPlafondDoubleTemporaire As Double

        strProfil = _strProfilEnCours

        strRequeteSQL = "SELECT * FROM SIGN_PROFIL WHERE PROFIL_SE = '" & strProfil.Replace("'", "''") & "'"
        DTResult = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, , , gConnexionETEW)
        If IsNothing(DTResult) Then
            Exit Sub
        Else
            If DTResult.Rows.Count = 0 Then : Exit Sub : End If
            strPransport = CType(DTResult.Rows(0).Item("DROITS_T"), String)
            strSignature = CType(DTResult.Rows(0).Item("DROITS_S"), String)

            strAdresseMail = CType(DTResult.Rows(0).Item("ADRESSEMAIL"), String)

            dblPlafondSimpleSignature = CType(DTResult.Rows(0).Item("MONTANT_SIMPLE_SIGNATURE"), Double)
            dblPlafondDoubleSignature = CType(DTResult.Rows(0).Item("MONTANT_DOUBLE_SIGNATURE"), Double)


            ' The rights come from the pending booleans as "True" or "False" text, replacing the
            ' DROITS_T and DROITS_S values read just above.
            strTypeOpe = _blnDroitsTransportEnregistrement.ToString
            strSens = _blnDroitsSignatureEnregistrement.ToString

            ' The pending e-mail replaces the one read from the database.
            strAdresseMail = _strAdresseMailEnregistrement

            strPlafondSimpleSignature = _strPlafondSimpleSignatureEnregistrement
            strPlafondDoubleSignature = _strPlafondDoubleSignatureEnregistrement

            'On initialise les montants par défaut
            dblPlafondSimpleTemporaire = 0
            dblPlafondDoubleTemporaire = 0

            'Contrôle de l'adresse mail si renseignée (déclaration d'un profile non obligatoire)
            If Not General.GeneralControlerEMail(strAdresseMail) Then
                ' An invalid e-mail cancels the save, and the reload puts the stored values back
                ' in the grid.
                Alerte1.AlerteAfficherMessage(5612)
                RemplirGrille()
                Exit Sub
            End If

            blnPasDeLimiteSimple = False

            '#### Traite le cas Paiements P2P ####
            '##Type Opération 
            IIf(strTypeOpe = "True", strTypeOpe = "1", strTypeOpe = "0")

            '##Sens
            IIf(strSens = "True", strSens = "1", strSens = "0")

            '#### Traite le cas plafond Double Signature ####

            If strPlafondDoubleSignature = String.Empty Then
                dblPlafondDoubleTemporaire = 0

            ElseIf strPlafondDoubleSignature = _strPasDeLimite Then
                dblPlafondDoubleTemporaire = _dblPasDeLimite

            ElseIf strPlafondDoubleSignature = _strEntrerUnMontant Then
                ' The "enter an amount" choice keeps the ceiling already stored in the database.
                dblPlafondDoubleTemporaire = dblPlafondDoubleSignature

            ElseIf IsNumeric(TurboDLL.General.FormaterMontant(_strPlafondDoubleSignatureEnregistrement, 0)) Then
                ' Text that is numeric once formatted with no decimals is used as the new ceiling.
                dblPlafondDoubleTemporaire = Double.Parse(TurboDLL.General.FormaterMontant(_strPlafondDoubleSignatureEnregistrement, 0))
            Else
                'Parametre montant saisie sous forme texte et/ou incorrect
                Try
                    ' Last attempt; text that still cannot be parsed cancels the save with an
                    ' alert and a reload.
                    dblPlafondDoubleTemporaire = Double.Parse(_strPlafondDoubleSignatureEnregistrement)
                Catch ex As Exception
                    Alerte1.AlerteAfficherMessage(8999, ex.Message)
                    RemplirGrille()
                    Exit Sub
                End Try
            End If

            '#### Traite le cas plafond simple Signature ####

            If strPlafondSimpleSignature = String.Empty Then
                ' An empty simple ceiling assigns the string variable; the numeric value keeps its
                ' initial 0, so 0 is saved.
                strPlafondSimpleSignature = 0

            ElseIf strPlafondSimpleSignature = _strPasDeLimite Then
                dblPlafondSimpleTemporaire = _dblPasDeLimite

            ElseIf strPlafondSimpleSignature = _strEntrerUnMontant Then
                dblPlafondSimpleTemporaire = dblPlafondSimpleSignature

            ElseIf IsNumeric(TurboDLL.General.FormaterMontant(_strPlafondSimpleSignatureEnregistrement, 0)) Then
                dblPlafondSimpleTemporaire = CType(TurboDLL.General.FormaterMontant(_strPlafondSimpleSignatureEnregistrement, 0), Double)
            Else
                'Parametre montant saisie sous forme texte et/ou incorrect
                Try
                    dblPlafondSimpleTemporaire = Double.Parse(_strPlafondSimpleSignatureEnregistrement)
                Catch ex As Exception
                    Alerte1.AlerteAfficherMessage(8999, ex.Message)
                    RemplirGrille()
                    Exit Sub
                End Try
            End If

            'on met à jour le profil modifié
            strRequeteSQL = "UPDATE SIGN_PROFIL SET "
            ' strTypeOpe and strSens still hold Boolean text, so "True" gives 1 and anything else
            ' gives 0; for example, a ticked transport cell writes DROITS_T = 1.
            strRequeteSQL &= IIf(strTypeOpe = "True", " DROITS_T = 1, ", " DROITS_T = 0, ").ToString
            strRequeteSQL &= IIf(strSens = "True", " DROITS_S = 1, ", " DROITS_S = 0, ").ToString
            strRequeteSQL &= " ADRESSEMAIL = '" & If(strAdresseMail, "").Replace("'", "''") & "', "
            ' Both ceilings are written as text formatted with no decimals, including the no-limit
            ' value.
            strRequeteSQL &= " MONTANT_SIMPLE_SIGNATURE = '" & TurboDLL.General.FormaterMontant(dblPlafondSimpleTemporaire, 0) & "', "
            strRequeteSQL &= " MONTANT_DOUBLE_SIGNATURE = '" & TurboDLL.General.FormaterMontant(dblPlafondDoubleTemporaire, 0) & "' "
            strRequeteSQL &= " WHERE PROFIL_SE = '" & strProfil.Replace("'", "''") & "'"

            Try
                ' A failed UPDATE is reported, and the grid is still reloaded below.
                BaseDeDonnees.ExecuterRequete(strRequeteSQL, , , gConnexionETEW)
            Catch ex As Exception
                Alerte1.AlerteAfficherMessage(8999, "Erreur lors de la mise à jour du profil " & strProfil, ex.Message)
            End Try

            ' The flag is raised only for the duration of the reload, so the focus events fired by
            ' the reload exit early in ChangementLigneProfil.
            _blnApresEnregistrement = True
            RemplirGrille()
            _blnApresEnregistrement = False

        End If

    End Sub

    ''' <summary>
    ''' Acts on the exact page captions: "Services" and "Divers" load their panels, "Profils" only
    ''' relabels the button, and any other caption does nothing.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged

        Select Case XtraTabControl1.SelectedTabPage.Text
            Case "Profils"
                btnChangementTab.Text = "Paramétrer les Services"
            Case "Services"
                ChargementPanelServices()
                btnChangementTab.Text = "Paramétrer les Profils"
            Case "Divers"
                ChargementPanelDivers()

        End Select

    End Sub
#End Region

End Class

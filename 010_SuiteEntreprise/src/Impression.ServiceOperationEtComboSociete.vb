Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils.Menu
Imports TurboDLL
Imports System.Runtime.InteropServices
Imports DevExpress.XtraLayout
Imports System.Windows.Forms.VisualStyles
Imports DevExpress.XtraEditors.Controls
Imports ControlUtil
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraGrid

Partial Module Impression

    ''' <summary>
    ''' The value equals another when both TypeOpe and SocCode match as strings.
    ''' </summary>
    Private Structure ServiceOperation
        Public TypeOpe As String
        Public SocCode As String

        Public Sub New(ByVal typeOpePP As String, ByVal socCodePP As String)
            TypeOpe = typeOpePP
            SocCode = socCodePP
        End Sub

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            If obj.GetType() IsNot GetType(ServiceOperation) Then
                Return False
            End If
            Dim autre As ServiceOperation = CType(obj, ServiceOperation)
            If TypeOpe <> autre.TypeOpe OrElse SocCode <> autre.SocCode Then
                Return False
            End If
            Return True
        End Function
    End Structure

    ''' <summary>
    ''' The value equals another when both ProfilSE and IdOperation match as strings.
    ''' </summary>
    Private Structure ServiceUser
        Public ProfilSE As String
        Public IdOperation As String

        Public Sub New(ByVal profilSePP As String, ByVal idOpePP As String)
            ProfilSE = profilSePP
            IdOperation = idOpePP
        End Sub

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            If obj.GetType() IsNot GetType(ServiceUser) Then
                Return False
            End If
            Dim autre As ServiceUser = CType(obj, ServiceUser)
            If ProfilSE <> autre.ProfilSE OrElse IdOperation <> autre.IdOperation Then
                Return False
            End If
            Return True
        End Function
    End Structure

End Module

Module ComboSociete

#Region "Déclarations"
    'Déclaration des variables
    '---------------------------------------------------------------------------
    Dim intIndexAncienneSociete As Int32 = -1
    ''' <summary>
    ''' -1 means no company is locked yet. Any other value is the column 4 code of the company
    ''' currently locked for the user.
    ''' </summary>
    Dim intIDAncienneSociete As Int32 = -1
    'RS DataSet  : RecupDataSet
    Private ObjConn As OleDbConnection
    Private RequeteSQL As String
    Private DataSet As New DataSet
    Private DataTable As New DataTable
    Private Ligne As DataRow
    Private TableauLignes As DataRowCollection

    'Variables >>>> : Clone de la datatable 
    '-------------------------
    Dim DataTableSauvegarde As New DataTable
    Dim blnCreationComboSociete As Boolean = True
    'RS DataSet TestSociete
    Private DataTableTestSociete As New DataTable
    ''' <summary>
    ''' This is set by the user commit handler or by the fill parameter, and it is cleared once
    ''' frames 2 and 3 have been refreshed.
    ''' </summary>
    Dim blnMAJContenuFrame2Et3 As Boolean = False

#End Region 'Déclarations

#Region "ComboBox"
    '--------------------------
    '* ComboSociete_RemplirComboSociete
    '      - RS ObjConn
    '      - RS RequeteSQL
    '      - RS DataSet
    '      - RS DataTable
    '      - AlerteAfficherMessage
    '      - ComboSociete_TestDatatableIdentique
    '      - ComboSociete_SelectionSociete
    '      - gfrmMainForm.kcbFrame1Societes.DataSource
#Region "ComboSociete_RemplirComboSociete"

    '* 
    '--------------------------
    Friend Sub ComboSocieteRemplirComboSociete(Optional ByVal blnMAJContenuFrame2Et3PP As Boolean = False)

        Dim strFiltreDossier As String
        Dim strFiltreSouDomiciliation As String

        Dim objOleDbDataAdapter As OleDbDataAdapter
        Dim exeException As Exception
        Dim blnExisteDeja As Boolean

        blnMAJContenuFrame2Et3 = blnMAJContenuFrame2Et3PP

        strFiltreDossier = ""
        strFiltreSouDomiciliation = ""

        'Filtre sur les dossiers
        If gblnRestreindreSociete Then
            ' Ends with " AND " so it fits between the join conditions; when the user is not
            ' restricted it stays empty and the WHERE clause still reads correctly.
            strFiltreDossier = " DOMICILIATION_SOCIETE.DOS_CODE IN (" & gstrListeComptes & ") AND "

            ' Only the Case Else query uses this form: it has no WHERE of its own, so the filter
            ' brings the keyword with it.
            strFiltreSouDomiciliation = " WHERE SOCIETE.SOC_CODE IN (SELECT DOMICILIATION_SOCIETE.SOC_CODE FROM DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.DOS_CODE IN (" & gstrListeComptes & ")) "
        End If

        gfrmMainForm.kcbFrame1Societes.Visible = True

        ObjConn = BaseDeDonnees.RecupererObjConnBases(AccesModules.ListeModule.ModuleSociete.BDD, True, -1)

        ' Every case below returns the same six columns in the same order, and other code reads
        ' them by position: 0 is the SOC_CODE bound as the combo value, 4 is the company code used
        ' for locks and the global selection, 5 is the name. Only APPL_CODE changes between module
        ' cases, and a new case must keep this column order.
        Select Case TurboDLL.General.gstrModuleSelectionne
            Case AccesModules.ListeModule.ModulePortefeuille.ValeurModule

                'if c'est le portefeuille : on prend toutes les sous-société commençant par TPFW car ils sont domiciliés 
                'par défaut même si cela n'est pas vrai c'est ainsi que les dossiers ont été crees et la domiciliation par
                'défaut est la même pour tous
                RequeteSQL = "SELECT FIRST(domiciliation_societe.SOC_CODE) AS SOC_CODE, FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) AS SOC_NOM" _
                                    & " FROM domiciliation_societe, no_emetteur, societe " _
                                    & " WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " _
                                    & strFiltreDossier _
                                    & " no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='TPFW'" _
                                    & " GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"


            Case AccesModules.ListeModule.ModuleVirement.ValeurModule
                RequeteSQL = "SELECT FIRST(domiciliation_societe.SOC_CODE) AS SOC_CODE, FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) AS SOC_NOM" _
                                    & " FROM domiciliation_societe, no_emetteur, societe " _
                                    & " WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " _
                                    & strFiltreDossier _
                                    & " no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='GTVW'" _
                                    & " GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"

            Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                RequeteSQL = "SELECT FIRST(domiciliation_societe.SOC_CODE) AS SOC_CODE, FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) AS SOC_NOM" _
                                    & " FROM domiciliation_societe, no_emetteur, societe " _
                                    & " WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " _
                                    & strFiltreDossier _
                                    & " no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='VIREUR'" _
                                    & " GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"

            Case AccesModules.ListeModule.ModuleMT101.ValeurModule
                RequeteSQL = "SELECT FIRST(domiciliation_societe.SOC_CODE) AS SOC_CODE, FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) AS SOC_NOM" _
                                    & " FROM domiciliation_societe, no_emetteur, societe " _
                                    & " WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " _
                                    & strFiltreDossier _
                                    & " no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='RFT'" _
                                    & " GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"

            Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                RequeteSQL = "SELECT FIRST(domiciliation_societe.SOC_CODE) AS SOC_CODE, FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) AS SOC_NOM" _
                                    & " FROM domiciliation_societe, no_emetteur, societe " _
                                    & " WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " _
                                    & strFiltreDossier _
                                    & " no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='VIRINT'" _
                                    & " GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"

            Case AccesModules.ListeModule.ModulePrelevement.ValeurModule
                RequeteSQL = "SELECT FIRST(domiciliation_societe.SOC_CODE) AS SOC_CODE, FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) AS SOC_NOM" _
                                    & " FROM domiciliation_societe, no_emetteur, societe " _
                                    & " WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " _
                                    & strFiltreDossier _
                                    & " no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='GTAW'" _
                                    & " GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"

            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                RequeteSQL = "SELECT FIRST(domiciliation_societe.SOC_CODE) AS SOC_CODE, FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) AS SOC_NOM" _
                                    & " FROM domiciliation_societe, no_emetteur, societe " _
                                    & " WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " _
                                    & strFiltreDossier _
                                    & " no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='SCT'" _
                                    & " GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"

            Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                'appel SMR
                RequeteSQL = "SELECT FIRST(domiciliation_societe.SOC_CODE) AS SOC_CODE, FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) AS SOC_NOM" _
                                    & " FROM domiciliation_societe, no_emetteur, societe " _
                                    & " WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " _
                                    & strFiltreDossier _
                                    & " no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='SMR'" _
                                    & " GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"

            Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                'appel SDD
                RequeteSQL = "SELECT FIRST(domiciliation_societe.SOC_CODE) AS SOC_CODE, FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) AS SOC_NOM" _
                                    & " FROM domiciliation_societe, no_emetteur, societe " _
                                    & " WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " _
                                    & strFiltreDossier _
                                    & " no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='SDD'" _
                                    & " GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"
            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                'appel B2B
                RequeteSQL = "SELECT FIRST(domiciliation_societe.SOC_CODE) AS SOC_CODE, FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) AS SOC_NOM" _
                                    & " FROM domiciliation_societe, no_emetteur, societe " _
                                    & " WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " _
                                    & strFiltreDossier _
                                    & " no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='B2B'" _
                                    & " GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"

            Case AccesModules.ListeModule.ModuleReleve.ValeurModule
                RequeteSQL = "SELECT FIRST(domiciliation_societe.SOC_CODE) AS SOC_CODE, FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) AS SOC_NOM" _
                                    & " FROM domiciliation_societe, no_emetteur, societe " _
                                    & " WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " _
                                    & strFiltreDossier _
                                    & " no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='TRVW'" _
                                    & " GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"

            Case Else
                'Aucune sous statut particulier. On prend toutes les sociétés de la base dossier,
                'restreintes selon les accès par la condition strFiltreSouDomiciliation
                RequeteSQL = "SELECT FIRST(societe.SOC_CODE) AS SOC_CODE, FIRST(societe.SOC_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) AS SOC_NOM" _
                                    & " FROM societe " _
                                    & strFiltreSouDomiciliation _
                                    & " GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"

        End Select

        DataSet = New DataSet("societe")
        objOleDbDataAdapter = New OleDbDataAdapter(RequeteSQL, ObjConn)
        Try
            objOleDbDataAdapter.Fill(DataSet, "societe")
            DataTable = DataSet.Tables("societe")
        Catch exeException
            XtraMessageBox.Show(exeException.Message)
            Exit Sub
        End Try
        ' With no rows the combo keeps its previous list and selection, and only message 8504 is
        ' shown.
        If DataTable.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(8504, "", "", "")
            Exit Sub
        End If
        blnExisteDeja = False
        ' An unchanged list returns before any rebinding. The dropdown, mouse wheel and key events
        ' all call this method, and without this check each of them would reset the selection and
        ' run the lock logic again.
        blnExisteDeja = ComboSocieteTestDatatableIdentique()
        If blnExisteDeja Then
            Exit Sub
        End If

        'On vide le contenu du focus sinon le datasource permet de restaurer le focus précédent. et il n'y a pas d'autre moyen pour le vider que de passer par le DS
        gfrmMainForm.kcbFrame1Societes.DataSource = Nothing

        'Sauvegarde le Datatable
        DataTableSauvegarde = DataTable
        ' DataSource is set before ValueMember and DisplayMember, and SelectedValue then tries to
        ' put back the global selection on the new list.
        gfrmMainForm.kcbFrame1Societes.DataSource = DataTable
        gfrmMainForm.kcbFrame1Societes.ValueMember = "SOC_CODE"
        gfrmMainForm.kcbFrame1Societes.DisplayMember = "SOC_NOM"
        gfrmMainForm.kcbFrame1Societes.SelectedValue = gintSocieteSelectionne
        'Par defaut la SE prend la premiere société du premier dossier dans la liste déroulante
        'cela permet de ne plus demander à l'utilisateur de sélectionner une société 
        'sauf si la société transférée via des flags est différente
        'si SE se lance pour la premiere fois ou que la société est deja positionnée - bug 13203
        If (gfrmMainForm.kcbFrame1Societes.Text <> TurboDLL.General.gstrSocieteSelectionne) OrElse (TurboDLL.General.gstrSocieteSelectionne = Nothing AndAlso gfrmMainForm.kcbFrame1Societes.SelectedItem Is Nothing) Then gfrmMainForm.kcbFrame1Societes.SelectedIndex = 0

        ' This applies the selection, meaning the lock, the globals and an optional refresh,
        ' whether it came from the global value or from the first entry.
        ComboSocieteSelectionSociete()
    End Sub
#End Region

#Region "ComboSociete_MAJSociete"
    '--------------------------
    '* ComboSociete_MAJSociete<
    '      - gfrmMainForm.kcbFrame1Societes.SelectedValue
    '      - gintSocieteSelectionne
    '      - gstrSocieteSelectionne
    '      - LanceurModules.LanceurModulesMAJSocieteSelectionneeAccesModule>
    '--------------------------
    Private Function ComboSocieteMAJSociete() As Boolean

        'Déclaration des variables
        Dim intCompteur As Integer

        If DataTable.Rows.Count <> 0 Then
            intCompteur = 0
            For Each Ligne In DataTable.Rows
                ' SelectedValue is compared with column 4 here. DirectCast needs the boxed value
                ' to already be an Integer, so a SOC_CODE column of any other type would throw.
                If IsNumeric(gfrmMainForm.kcbFrame1Societes.SelectedValue) AndAlso DirectCast(DataTable.Rows(intCompteur)(4), Integer) = DirectCast(gfrmMainForm.kcbFrame1Societes.SelectedValue, Integer) Then
                    'On teste si la société existe toujours. Evite un "Plantage" de SE lorsque la société a été supprimée pendant
                    'une autre session active.
                    'Le "Plantage" est dû à la requête SQL qui retourne une erreur car il "cherche" une société inxestente 
                    'car Supprimée
                    If ComboSocieteTestSocieteExisteToujours(DataTable.Rows(intCompteur)(4)) Then
                        'MAJ de la variable globale gintSocieteSelectionnee
                        gintSocieteSelectionne = DataTable.Rows(intCompteur)(4)
                        TurboDLL.General.gstrSocieteSelectionne = gfrmMainForm.kcbFrame1Societes.Text
                        LanceurModules.LanceurModulesMAJSocieteSelectionneeAccesModule()
                    Else
                        Alerte1.AlerteAfficherMessage(8502, "", "", "")
                        Dim dtrSupprimee As DataRow = DirectCast(gfrmMainForm.kcbFrame1Societes.SelectedItem, DataRowView).Row
                        dtrSupprimee.Table.Rows.Remove(dtrSupprimee)
                        'And make sure you select the 0 element
                        gfrmMainForm.kcbFrame1Societes.SelectedIndex = 0
                    End If
                    ' The result is True whenever a matching row was found, even when the company
                    ' no longer existed. False means the current selection matches no row.
                    ComboSocieteMAJSociete = True
                    Exit Function

                End If
                intCompteur = intCompteur + 1

            Next
        End If
        ComboSocieteMAJSociete = False
    End Function
#End Region 'ComboSociete_MAJSociete<

#Region "ComboSociete_TestSocieteExisteToujours"
    '----------------------------------------------------------------
    ' Procedure : ComboSociete_TestSocieteExisteToujours
    '----------------------------------------------------------------
    '
    ' Objectifs : Retourne Vrai si la société existe toujours dans la table SOCIETE
    '           : Retourne Faux si la société a été supprimée
    '             
    '
    ' Créé le 1.04.09 - Première version
    '
    ' Paramètres : - intIdSociete : Code interne de la société à tester
    ' Retourne :   Vrai/Faux
    '------------------------------------------------------------------
    Private Function ComboSocieteTestSocieteExisteToujours(ByVal intIdSociete As Integer) As Boolean
        Dim blnRetourFonction As Boolean = False

        ObjConn = BaseDeDonnees.RecupererObjConnBases(AccesModules.ListeModule.ModuleSociete.BDD, True, -1)
        'RS ObjConn ok

        RequeteSQL = "SELECT societe.SOC_CODE, societe.SOC_NOM FROM societe WHERE societe.SOC_CODE=" & intIdSociete & ";"
        'RS RequeteSQL ok


        Dim objOleDbDataAdapter As New OleDbDataAdapter(RequeteSQL, ObjConn)
        DataTableTestSociete = Nothing
        ' Fill returns the number of rows it added, so any nonzero count means the SOC_CODE is
        ' still present. The rows go into a "TestSociete" table of the shared DataSet and leave
        ' the "societe" table alone.
        If objOleDbDataAdapter.Fill(DataSet, "TestSociete") = 0 Then
            'Pas d'enregistrements. Contenu de la SELECT.
            blnRetourFonction = False
        Else
            'La société existe
            blnRetourFonction = True
        End If

        ComboSocieteTestSocieteExisteToujours = blnRetourFonction
    End Function
#End Region 'ComboSociete_TestSocieteExisteToujours

#Region "ComboSociete_TestDatatableIdentique"
    '----------------------------------------------------------------
    ' Procedure : ComboBoxTestDatatableIdentique
    '----------------------------------------------------------------
    '
    ' Objectifs : Comparer la datatable sauvegardée avec la nouvelle datatable
    '
    ' Créé le 1.04.09 - Première version
    '
    ' Paramètres : - Aucun
    ' Retourne :   - Vrai si les deux datatables sont identiques, Faux sinon
    '------------------------------------------------------------------
    Private Function ComboSocieteTestDatatableIdentique() As Boolean

        'Déclaration des variables
        Dim intCompteur As Integer
        Dim blnRetourFonction As Boolean

        intCompteur = 0
        blnRetourFonction = True
        'On teste si les deux DataTables (ancien et nouveau) sont identiques 
        '--------------------------------------------------------------------
        If DataTableSauvegarde.Rows.Count = DataTable.Rows.Count Then

            For Each dtrLigneSauvegarde As DataRow In DataTableSauvegarde.Rows
                Ligne = Nothing
                ' Reads as (A = B) = False, so the first test is true when the column 4 codes
                ' differ, for example "12" against "15". Rows are compared by position, which
                ' works because both tables come from a query ordered by SOC_NOM.
                If DataTableSauvegarde.Rows(intCompteur)(4).ToString = DataTable.Rows(intCompteur)(4).ToString = False Or StrComp(DataTable.Rows(intCompteur)(5), DataTableSauvegarde.Rows(intCompteur)(5)) <> 0 Then
                    blnRetourFonction = False
                    GoTo ConstruireCombo
                End If
                intCompteur = intCompteur + 1
            Next
        Else
            ' On the first call the saved table is the empty one from the declarations. An empty
            ' new result never reaches this point, so the counts always differ and the combo gets
            ' bound.
            blnRetourFonction = False
        End If

ConstruireCombo:
        ComboSocieteTestDatatableIdentique = blnRetourFonction
    End Function
#End Region


#Region "ComboSociete_ToutesSocietes"
    '----------------------------------------------------------------
    ' Procedure : ComboSociete_ToutesSocietes
    '----------------------------------------------------------------
    '
    ' Objectifs :  Sélectionner le mode "Toutes les sociétés"
    '           Ou revenir à la sélection par société
    '
    ' Créé le 14.03.09 - Première version
    '
    ' Paramètres : True / False
    ' Retourne :   Rien.
    '------------------------------------------------------------------
    Public Sub ComboSocieteToutesSocietes(ByVal blnActiver As Boolean)

        If blnActiver Then
            'Comboboxlist toutes les sociétés
            gfrmMainForm.kcbFrame1ToutesSocietes.BringToFront()
            gfrmMainForm.kcbFrame1ToutesSocietes.Show()
            gfrmMainForm.kcbFrame1Societes.Hide()
            gfrmMainForm.PanelFrame1ComboSoc.Refresh()
        Else
            gfrmMainForm.kcbFrame1ToutesSocietes.Hide()
            gfrmMainForm.kcbFrame1Societes.Show()
            gfrmMainForm.PanelFrame1ComboSoc.Refresh()
        End If
    End Sub
#End Region 'ComboSociete_ToutesSocietes

#Region "ComboSociete_ComboToutesSocietes"
    '----------------------------------------------------------------
    ' Procedure : ComboSociete_ComboToutesSocietes
    '----------------------------------------------------------------
    '
    ' Objectifs :   Retourne "Vrai" si le comboBox des sociétés est masqué
    '               et que l'onglet toutes les sociétés est visible
    '
    '
    ' Créé le 09.04.09 - Première version
    '
    ' Paramètres : aucun
    ' Retourne :  - Booléen : True / False
    '------------------------------------------------------------------
    Public Function ComboSocieteComboToutesSocietes() As Boolean

        'Il ne contient que 1 société et l'utilisateur a choisi toutes les sociétés. 
        'cela ne produira rien car on masque "toutes les sociétés" si un seul dossier / société


        If gfrmMainForm.kcbFrame1ToutesSocietes.Visible Then

            ' This is True only while the all-companies combo is visible. The WinForms Visible
            ' property is also False when a parent control is hidden.
            ComboSocieteComboToutesSocietes = True
        Else


            ComboSocieteComboToutesSocietes = False


        End If

    End Function
#End Region

#Region "ComboSociete_NBSocietes"
    '----------------------------------------------------------------
    ' Procedure : ComboSociete_NBSocietes
    '----------------------------------------------------------------
    '
    ' Objectifs : Retourne le nombre de sociétés affichées dans le
    '             combobox
    '
    ' Créé le 09.04.09 - Première version
    '
    ' Paramètres : aucun
    ' Retourne :  Nombre de sociétés
    '------------------------------------------------------------------
    Public Function ComboSocieteNBSocietes() As Integer
        ' This counts the bound items, which is the rows of the last list that was bound, not the
        ' rows of a later query that was found unchanged.
        ComboSocieteNBSocietes = gfrmMainForm.kcbFrame1Societes.Items.Count
    End Function
#End Region

#Region "ComboSociete_SelectionnerUneSociete"
    '----------------------------------------------------------------
    ' Procedure : ComboSociete_SelectionnerUneSociete
    '----------------------------------------------------------------
    '
    ' Objectifs :   Sélectionner par programme la société
    '               affichée dans le combo des sociétés
    '               Appelée depuis AccesModules_AccesModule
    '               Le combobox doit etre visible
    '
    ' Créé le 16.03.09 - Première version
    '
    ' Paramètres :  Integer intSocieteASelectionner - N° de la société à afficher
    ' Retourne :  Rien
    '------------------------------------------------------------------
    Public Sub ComboSocieteSelectionnerUneSociete(ByVal intSocieteASelectionner As Integer)

        Dim blnExiste As Boolean
        Dim dtrLigne As DataRowView
        '----------------------
        Select Case TurboDLL.General.gstrModuleSelectionne
            ' The start page, transmission and statement modules do not select a company through
            ' this combo, so the call does nothing for them.
            Case AccesModules.ListeModule.ModulePageDemarrage.ValeurModule
                Exit Sub
            Case AccesModules.ListeModule.ModuleTransmission.ValeurModule
                Exit Sub
            Case AccesModules.ListeModule.ModuleReleve.ValeurModule
                Exit Sub
            Case Else
                ' Nothing happens when the requested company is already selected. A null
                ' SelectedValue always goes on to a selection.
                If IsNothing(gfrmMainForm.kcbFrame1Societes.SelectedValue) OrElse DirectCast(gfrmMainForm.kcbFrame1Societes.SelectedValue, Integer) <> intSocieteASelectionner Then

                    blnExiste = False
                    'Si la société proposée Existe dans la combo. Sinon, on ne sélectionne rien.
                    'Ne doit pas provoquer la MAJ du contenu du cadre 2 et 3. 
                    'L'appel de cette fonction provient du ComboDossiers puis ComboSociete
                    'La MAJ provient du ComboDossier
                    'ComboSocieteSelectionSociete est appelée par ComboSocieteSelectionnerUneSociete : La MAJ sur changement de société a provoqué une MAJ du contenu
                    'Donc, ce bug ne doit pas se trouver là.

                    For Each dtrLigne In gfrmMainForm.kcbFrame1Societes.Items
                        ' The scan reads the bound rows. DirectCast requires SOC_CODE to be an
                        ' Integer in the result.
                        If DirectCast(dtrLigne.Item("SOC_CODE"), Integer) = intSocieteASelectionner Then
                            blnExiste = True
                        End If
                    Next


                    If blnExiste Then
                        gfrmMainForm.kcbFrame1Societes.SelectedValue = intSocieteASelectionner

                    ElseIf gfrmMainForm.kcbFrame1Societes.SelectedValue Is Nothing AndAlso gfrmMainForm.kcbFrame1Societes.Items.Count > 0 Then

                        gfrmMainForm.kcbFrame1Societes.SelectedIndex = 0

                    End If
                    ' blnMAJContenuFrame2Et3 is not set here, so this selection refreshes frames 2
                    ' and 3 only if an earlier request left the flag set.
                    ComboSocieteSelectionSociete()
                End If
        End Select
        '----------------------

    End Sub
#End Region

#Region "ComboSociete_SelectionSociete"
    '--------------------------
    '* ComboSociete_SelectionSociete<
    '      - gfrmMainForm.kcbFrame1Societes.SelectedValue
    '      - BaseDeDonnees.ConnexionVerouillerDeverouillerElement
    '      - BaseDeDonnees.ConnexionVerouiller
    '      - ComboSociete_MAJSociete
    '      - Details.DetailMAJDetail
    '      - Recherche.RechercheMAJPanelRecherche>
    '--------------------------
    Private Sub ComboSocieteSelectionSociete()
        ' intIDAncienneSociete holds the column 4 code saved after the last successful lock, so
        ' choosing the same company again takes no new lock and causes no refresh.
        If Not IsNothing(gfrmMainForm.kcbFrame1Societes.SelectedValue) AndAlso DirectCast(gfrmMainForm.kcbFrame1Societes.SelectedValue, Integer) = intIDAncienneSociete Then
            Exit Sub
        End If
        Dim intCompteur As Integer
        Dim blnMAJConnexion As Boolean
        Dim blnMAJConnexion_OK As Boolean
        If DataTable.Rows.Count <> 0 Then
            intCompteur = 0
            For Each Ligne In DataTable.Rows
                ' The row is found by column 0, the combo value, but locks and globals use column
                ' 4. In the module queries the join makes the two equal row by row.
                If IsNumeric(gfrmMainForm.kcbFrame1Societes.SelectedValue) AndAlso DirectCast(DataTable.Rows(intCompteur)(0), Integer) = DirectCast(gfrmMainForm.kcbFrame1Societes.SelectedValue, Integer) Then
                    blnMAJConnexion_OK = False
                    blnMAJConnexion = True
                    If Not DirectCast(gfrmMainForm.kcbFrame1Societes.SelectedValue, Integer) = intIDAncienneSociete AndAlso Not DirectCast(DataTable.Rows(intCompteur)(4), Integer) = intIDAncienneSociete Then
                        'Si on place un verrouillage
                        If intIDAncienneSociete <> -1 Then
                            blnMAJConnexion_OK = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, 0, 0, 0, 0, 0, DataTable.Rows(intCompteur)(4), intIDAncienneSociete, 0, 0, -1)
                            'Si on change d'écran
                        Else
                            blnMAJConnexion_OK = BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, 0, DataTable.Rows(intCompteur)(4), 0, 0, 0, -1)
                        End If
                    Else
                        blnMAJConnexion = False
                    End If
                    If blnMAJConnexion Then
                        If blnMAJConnexion_OK Then
                            'MAJ du contenu du comboSoc puis MAJ des frames (code MODULE -  action lancée par la frame 3)
                            ComboSocieteMAJSociete()
                            ' Both values are saved only after the lock has succeeded, so a
                            ' refused lock leaves the previous company as the one to return to.
                            intIDAncienneSociete = gintSocieteSelectionne
                            intIndexAncienneSociete = gfrmMainForm.kcbFrame1Societes.SelectedIndex
                        Else
                            Alerte1.AlerteAfficherMessage(8604, "", "", "")
                            ' When the lock is refused the combo goes back to the last locked
                            ' entry. With no such entry it moves to the next item if there is one,
                            ' and message 8502 appears only when the resulting selection matches
                            ' no row.
                            If intIndexAncienneSociete <> -1 Then
                                gfrmMainForm.kcbFrame1Societes.SelectedIndex = intIndexAncienneSociete
                            Else
                                If gfrmMainForm.kcbFrame1Societes.Items.Count > gfrmMainForm.kcbFrame1Societes.SelectedIndex + 1 Then
                                    gfrmMainForm.kcbFrame1Societes.SelectedIndex = gfrmMainForm.kcbFrame1Societes.SelectedIndex + 1
                                End If
                                If Not ComboSocieteMAJSociete() Then
                                    Alerte1.AlerteAfficherMessage(8502, "", "", "")
                                End If
                            End If
                        End If
                    End If
                End If
                intCompteur = intCompteur + 1
            Next
        End If
        'Flag pour demander la MAJ du contenu du cadre 2 et 3 uniquement si action depuis un module.
        If Not gfrmMainForm.kcbFrame1Societes.SelectedValue Is Nothing AndAlso blnMAJContenuFrame2Et3 Then
            If TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleSociete.ValeurModule AndAlso gstrNoeudSelectionne <> -1 AndAlso gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSociete.SOC_DOMICILIATION Then

                Details.DetailMAJDetail()
            Else

                gblnNeedRefresh = True
                Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
            End If
            blnMAJContenuFrame2Et3 = False
        End If
    End Sub
#End Region 'ComboSociete_SelectionSociete<

#End Region 'ComboBox


#Region "Combo_Evènements"


#Region "ComboSociete_kcbFrame1Societes_DropDown"
    Friend Sub ComboSociete_kcbFrame1Societes_DropDown(ByVal sender As Object, ByVal e As EventArgs)
        ' The list is queried again each time it is opened, and it is rebound only when the result
        ' differs from the saved table.
        ComboSocieteRemplirComboSociete()
    End Sub
#End Region

#Region "ComboSociete_kcbFrame1Societes_MouseWheel"
    Friend Sub ComboSociete_kcbFrame1Societes_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' The wheel can change the selection without opening the list, so the list is reloaded
        ' here as well.
        ComboSocieteRemplirComboSociete()
    End Sub
#End Region

#Region "ComboSociete_kcbFrame1Societes_KeyDown"
    Friend Sub ComboSociete_kcbFrame1Societes_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Keyboard navigation changes the selection the same way, so the list is reloaded before
        ' the key is handled.
        ComboSocieteRemplirComboSociete()
    End Sub
#End Region

#Region "ComboSociete_kcbFrame1Societes_SelectionChangeCommitted"
    Friend Sub ComboSociete_kcbFrame1Societes_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs)
        'MAJ du contenu du comboSoc puis MAJ des frames (code MODULE -  action lancée par la frame 3)
        blnMAJContenuFrame2Et3 = True
        ComboSocieteSelectionSociete()
    End Sub
#End Region

#End Region

End Module

' Shows currency rates in an editable grid, checks that every row has a label, and writes the
' changes back as UPDATE and INSERT statements when the dialog closes with OK. PreremplirDataGrid
' fills DataTableDevise with every DEVISE row, or, in the ModuleReleve module, only with
' currencies used by domiciliations. In that module, placeholder rows with ID -1 are added for
' currencies missing from DEVISE. It also counts known and placeholder rows in two fields that
' ModifierCours uses to size its statement arrays, so the grid must keep the same rows between
' loading and saving. On OK, the closing handler validates, saves, then refreshes the main
' window's search or detail panel.
Imports TurboDLL

Public Class FormModifCoursDevises

    ''' <summary>
    ''' Raw result of the DEVISE query, replaced on each reload and read through a sorted DataView
    ''' when matching ISO codes.
    ''' </summary>
    Private objTableCoursDevises As New DataTable
    Private DataViewGrid As New DataView
    ''' <summary>
    ''' Reset on every reload; known counts rows with a real ID, the other counts ID -1 placeholder
    ''' rows, and each sizes one statement array in ModifierCours.
    ''' </summary>
    Private intNbDevisesConnues As Integer = 0
    Private intNbDevisesInConnues As Integer = 0

    '*********** GENERAL *****************
    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        'Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        Me.Icon = IconeSuiteEntreprise
        Call GeneralRechercherControlATraduire(CType(Me, Control))
    End Sub

    ''' <summary>
    ''' Returns 0 when every grid row has a non-empty label in column 2, otherwise the alert code
    ''' that the closing handler shows before cancelling; an empty grid returns 0.
    ''' </summary>
    Private Function TestValidationChamps() As Integer
        Dim i As Integer = 0

        Dim objRow As DataRow

        '1°) Pas de champ vide
        For i = 0 To Me.DataTableDevise.Rows.Count - 1
            objRow = Me.DataTableDevise.Rows(i)
            ' Placeholder rows start with an empty label, so the user must type a label for each
            ' new currency before saving.
            If objRow.Item(2).ToString = "" Then '2 = position du DEV_INTITULE_DEVISE
                'Message d'alerte 
                'Champ(s) obligatoire(s) non renseigné(s)
                Return 5338
            End If
        Next i

        Return 0

    End Function

    Private Sub PreremplirDataGrid()

        Dim objDataRowGrid As DataRow
        Dim strSQL As String
        Dim i As Integer
        Dim j As Integer
        Dim liste As DataTable = New DataTable
        Dim objTableChargement As DataTable
        Dim objDataView As DataView

        'On supprime toutes les lignes de la grille de saisie
        Me.DataTableDevise.BeginLoadData()
        ' Clearing the rows and resetting both counters lets a second load, as done after the rate
        ' update button, start from zero instead of accumulating.
        Me.DataTableDevise.Clear()
        Me.DataTableDevise.EndLoadData()
        intNbDevisesConnues = 0
        intNbDevisesInConnues = 0

        'On récupére la liste des iso code des devises utilisées par la table DOMICILIATION_SOCIETE

        If TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleReleve.ValeurModule() Then
            ' In ModuleReleve, lists non-EUR, non-empty currencies of domiciliations from the
            ' company database; the WHERE test on NO_EMETTEUR.APPL_CODE drops domiciliations with
            ' no matching emitter row.
            strSQL = "SELECT DISTINCT DOS_DEVISE FROM DOMICILIATION_SOCIETE " &
                     "LEFT JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " &
                     "WHERE DOS_DEVISE <> 'EUR' AND DOS_DEVISE IS NOT NULL AND DOS_DEVISE <> ''"
            strSQL += " AND NO_EMETTEUR.APPL_CODE = 'TRVW'"
            strSQL += ";"
            liste = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If
        j = 0

        ' DEVISE is read whenever the module is not ModuleReleve; in ModuleReleve only when the
        ' domiciliation list has rows, otherwise the grid stays empty.
        If (TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModuleReleve.ValeurModule()) OrElse ((TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleReleve.ValeurModule()) AndAlso (Not liste Is Nothing) AndAlso (liste.Rows.Count > 0)) Then

            'On récupére la liste des devises avec leur cours associés
            strSQL = "SELECT ID_DEVISE, DEV_ISO_DEVISE, DEV_INTITULE_DEVISE, DEV_TAUX, DEV_DATE_MAJ FROM DEVISE "
            If TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleReleve.ValeurModule() Then
                strSQL += "WHERE DEV_ISO_DEVISE IN ('" & CType(liste.Rows(0).Item("DOS_DEVISE").ToString().Replace("'", "''"), String)
                If (liste.Rows.Count > 1) Then
                    For i = 1 To liste.Rows.Count - 1
                        strSQL += "', '" & CType(liste.Rows(i).Item("DOS_DEVISE").ToString().Replace("'", "''"), String)
                    Next
                End If
                strSQL += "')"
            End If
            strSQL += " ORDER BY DEV_ISO_DEVISE;"
            objTableCoursDevises = Nothing

            objTableCoursDevises = BaseDeDonnees.RecupererDonneesBase(strSQL, BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)
            ' -- Tri par défaut
            objDataView = New DataView(objTableCoursDevises)
            objDataView.Sort = "DEV_ISO_DEVISE"

            objTableChargement = New DataTable
            If (TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModuleReleve.ValeurModule()) Then
                objTableChargement.BeginLoadData()
                ' Outside ModuleReleve, each DEVISE row becomes a grid row and counts as known.
                For Each rowCoursDevises As DataRow In objTableCoursDevises.Rows()

                    objDataRowGrid = Me.DataTableDevise.NewRow()
                    objDataRowGrid.Item(0) = rowCoursDevises.Item("ID_DEVISE") 'ID_PAYS_DEVISE INT
                    objDataRowGrid.Item(1) = rowCoursDevises.Item("DEV_ISO_DEVISE") 'DEV_ISO_DEVISE CHAR(5)
                    objDataRowGrid.Item(2) = rowCoursDevises.Item("DEV_INTITULE_DEVISE") 'DEV_INTITULE_DEVISE CHAR(40) ,
                    objDataRowGrid.Item(3) = rowCoursDevises.Item("DEV_TAUX") 'DEV_TAUX DOUBLE
                    ' A null update date leaves column 4 empty; otherwise it is shown as a short
                    ' date in the current culture.
                    If rowCoursDevises.Item("DEV_DATE_MAJ") IsNot DBNull.Value Then
                        objDataRowGrid.Item(4) = CType(rowCoursDevises.Item("DEV_DATE_MAJ"), Date).ToShortDateString
                    End If
                    intNbDevisesConnues += 1
                    DataTableDevise.Rows.Add(objDataRowGrid)

                Next
                objTableChargement.EndLoadData()
            Else
                objTableChargement.BeginLoadData()
                ' One grid row per domiciliation currency, in the order of the domiciliation
                ' query.
                For Each rowDevise As DataRow In liste.Rows()

                    objDataRowGrid = Me.DataTableDevise.NewRow()
                    ' Compares DOS_DEVISE with DEV_ISO_DEVISE; a code absent from DEVISE, e.g.
                    ' 'CHF', gives -1 and leads to a placeholder row.
                    j = objDataView.Find(rowDevise.Item(0))

                    If j <> -1 Then
                        objDataRowGrid.Item(0) = objDataView.Item(j).Row.Item("ID_DEVISE") 'ID_PAYS_DEVISE INT
                        objDataRowGrid.Item(1) = objDataView.Item(j).Row.Item("DEV_ISO_DEVISE") 'DEV_ISO_DEVISE CHAR(5)
                        objDataRowGrid.Item(2) = objDataView.Item(j).Row.Item("DEV_INTITULE_DEVISE") 'DEV_INTITULE_DEVISE CHAR(40) ,
                        objDataRowGrid.Item(3) = objDataView.Item(j).Row.Item("DEV_TAUX") 'DEV_TAUX DOUBLE
                        If objDataView.Item(j).Row.Item("DEV_DATE_MAJ") IsNot DBNull.Value Then
                            objDataRowGrid.Item(4) = CType(objDataView.Item(j).Row.Item("DEV_DATE_MAJ"), Date).ToShortDateString
                        End If
                        intNbDevisesConnues += 1

                    Else
                        ' ID -1 is the marker ModifierCours uses to choose INSERT instead of
                        ' UPDATE; the row starts with rate 0 and no date.
                        objDataRowGrid.Item(0) = -1 'ID_PAYS_DEVISE INT
                        objDataRowGrid.Item(1) = rowDevise.Item(0) 'DEV_ISO_DEVISE CHAR(5)
                        objDataRowGrid.Item(2) = "" 'DEV_INTITULE_DEVISE CHAR(40) ,
                        objDataRowGrid.Item(3) = 0 'DEV_TAUX DOUBLE
                        objDataRowGrid.Item(4) = DBNull.Value
                        intNbDevisesInConnues += 1
                    End If
                    DataTableDevise.Rows.Add(objDataRowGrid)

                Next
                objTableChargement.EndLoadData()
            End If
        End If

        ' With no rows there is nothing to save, so the save button is disabled and the empty-list
        ' label shown.
        If (Me.DataTableDevise.Rows.Count = 0) Then
            Me.btnEnregistrer.Enabled = False
            Me.lblAucuneDevise.Visible = True
        Else
            Me.btnEnregistrer.Enabled = True
            Me.lblAucuneDevise.Visible = False
        End If

        SelectionnerLigneOuCellule(0)

    End Sub

    ''' <summary>
    ''' Does nothing when no grid row is selected; otherwise focuses the given row handle and, when
    ''' a column name is given, selects that cell.
    ''' </summary>
    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")

        If (GridViewDevise.SelectedRowsCount = 0) Then
            Exit Sub
        End If

        GridViewDevise.FocusedRowHandle = intRowHandleGVPP
        If strNomColumnPP <> "" Then
            ' On sélectionne la cellule souhaitée
            GridViewDevise.SelectCell(intRowHandleGVPP, GridViewDevise.Columns(strNomColumnPP))
        End If

    End Sub

    ''' <summary>
    ''' Saves in two transactions, UPDATE for known rows, then INSERT for ID -1 rows, and returns
    ''' False if either returns -1; a failure of the second does not undo the first here.
    ''' </summary>
    Private Function ModifierCours() As Boolean

        Dim lstrChampTaux As String

        Dim strTauxDeConversion As String
        Dim strSQLINSERT As Double


        ' An empty grid counts as a successful save.
        If DataTableDevise.Rows.Count = 0 Then
            Return True
        End If

        ' 1°) Les devises qui sont déjà connues
        Dim d As Integer = 0
        If intNbDevisesConnues > 0 Then
            ' Sized from the load-time counter; d fills it only with rows whose ID is not -1.
            Dim strSQL(intNbDevisesConnues - 1) As String
            For Each ligne As DataRow In DataTableDevise.Rows

                If ligne.Item("ID_DEVISE").ToString <> "-1" Then ' On ne proposait pas à la création

                    ' The local decimal separator becomes '.', e.g. "1,2345" becomes "1.2345" when
                    ' the separator is a comma, so SQL reads a number.
                    lstrChampTaux = Replace(CStr(ligne.Item("DEV_TAUX")), gstrSymboleSepDecimales, ".")
                    ' The label's single quotes become spaces and it is uppercased, e.g. "Dollar
                    ' d'Australie" is stored as "DOLLAR D AUSTRALIE".
                    strSQL(d) = "UPDATE DEVISE SET DEV_TAUX= " & lstrChampTaux & "," & _
                                    "  DEV_INTITULE_DEVISE = '" & ligne.Item("DEV_INTITULE_DEVISE").ToString.Replace("'", " ").ToUpper & "" & _
                                    "'  WHERE ID_DEVISE = " & ligne.Item("ID_DEVISE").ToString & ";"
                    d += 1

                End If


            Next

            ' A -1 result makes the method return False, and the closing handler then cancels the
            ' close.
            If BaseDeDonnees.ExecuterTransaction(strSQL, BaseDeDonnees.ListeBDD.PAYSDEVISE) = -1 Then
                Return False
            End If

        End If

        'Insertion des nouvelles devises
        If intNbDevisesInConnues > 0 Then
            Dim strSQL(intNbDevisesInConnues - 1) As String
            d = 0
            For Each ligne As DataRow In DataTableDevise.Rows

                If ligne.Item("ID_DEVISE").ToString = "-1" Then

                    ' The rate goes through CDbl and back to text so it is formatted as a number
                    ' before the separator is swapped.
                    strSQLINSERT = CDbl(ligne.Item("DEV_TAUX").ToString)
                    strTauxDeConversion = Replace(CStr(strSQLINSERT), gstrSymboleSepDecimales, ".")

                    ' New currencies are stored with an empty DEV_BDF_DEVISE and 2 decimals;
                    ' quotes in the ISO code are doubled, those in the label become spaces.
                    strSQL(d) = "INSERT INTO DEVISE " & _
                    "( DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_BDF_DEVISE, DEV_DECIMALE, DEV_TAUX ) " & _
                    "VALUES " & _
                    "( '" & ligne.Item("DEV_INTITULE_DEVISE").ToString.Replace("'", " ").ToUpper & "', '" & ligne.Item("DEV_ISO_DEVISE").ToString.Replace("'", "''") & "', '', " & CStr(2) & ", " & strTauxDeConversion & " );"
                    d += 1
                End If


            Next

            If BaseDeDonnees.ExecuterTransaction(strSQL, BaseDeDonnees.ListeBDD.PAYSDEVISE) = -1 Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Enter is turned into Tab so the key moves focus to the next control.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

    End Sub

    ''' <summary>
    ''' Sets the help context to "COURSDEVISES" before handing the request to the main form's help
    ''' handler.
    ''' </summary>
    Private Sub FormIntegrerRemise_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested

        Aide.AideMajParametres(AccesModules.ListeModule.ModulePageDemarrage.ValeurModule(), "", "COURSDEVISES")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub

    ''' <summary>
    ''' Also called by the rate update button to reload the grid, the warning and the button
    ''' visibility.
    ''' </summary>
    Private Sub FormIntegrerRemise_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objGestionDesFichiersIni As GestionDesFichiersIni.GestionFichierIni
        Dim strFichier As String

        Call PreremplirDataGrid()

        If (TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleReleve.ValeurModule()) Then
            Me.Text = Traduire("Modification des cours des devises (des comptes paramétrés uniquement)")
        End If

        'Avertissement warning
        If (General.gintCoursDevise = 1) Then
            ' The indicative-rate warning appears only when gintCoursDevise is 1.
            Me.LblWarning.Text = "Cours à partir du 'COURS FIXING' et à utiliser à titre indicatif."
        Else
            Me.LblWarning.Text = ""
        End If

        strFichier = My.Application.Info.DirectoryPath & "\RalreRex.ini"
        objGestionDesFichiersIni = New GestionDesFichiersIni.GestionFichierIni(strFichier)
        ' Reads MajCoursDevise from the GENERAL section of the INI file next to the executable;
        ' when it is absent the default False hides the button.
        Me.SimpleButtonMajCours.Visible = CType(objGestionDesFichiersIni.LireINI("GENERAL", "MajCoursDevise", CStr(False)), Boolean)

        Call GeneralAfficherForm(CType(Me, Form))
    End Sub

    Private Sub FormIntegrerRemise_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Only an OK result validates and saves; any other result closes without writing.
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then

            BaseDeDonnees.DataView_COURS_DEVISES = Nothing 'Doit être fait ici car sinon, en dehors, Me est plus valable (et donc DataView_COURS_DEVISES non plus)

            Dim intInfoAyantCause As Integer = TestValidationChamps()

            If intInfoAyantCause > 0 Then
                Alerte1.AlerteAfficherMessage(intInfoAyantCause, "", "", "")
                ' Cancelling keeps the form open so the user can fill the missing labels.
                e.Cancel = True
            Else

                'Modification des cours des devises
                '----------------------------------
                If ModifierCours() = False Then
                    e.Cancel = True
                    Exit Sub
                End If

                ' The refresh depends on the selected node; for the treasury table, element 12 of
                ' the search criteria is passed on as a boolean.
                If gstrNoeudSelectionne = AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE Then

                    Dim otabRecherche() As Object = RechercheRecupererElementRecherche()
                    RechercheMAJPanelRecherche(False, Nothing, CBool(otabRecherche(12)), True)

                ElseIf gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSociete.SOC_DOMICILIATION Then
                    ' MAJ panel détail 
                    DetailMAJDetail()
                Else
                    RechercheMAJPanelRecherche(False, Nothing, False, True)
                End If
            End If
        End If

    End Sub

    Private Sub btnImpressionCoursDeDevise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpressionCoursDeDevise.Click
        Call Impression.CreerReportDocumentCOURS_DEVISE()
    End Sub

    Private Sub SimpleButtonMajCours_Click(sender As Object, e As EventArgs) Handles SimpleButtonMajCours.Click
        ' Shows one alert code on success and another on failure, then reloads the form in both
        ' cases.
        If CoursDevise1.UpdateDevises() Then
            Alerte1.AlerteAfficherMessage(1141, "", "", "")
        Else
            Alerte1.AlerteAfficherMessage(8973, "", "", "")
        End If

        ' The handler ignores its arguments, so Nothing is passed; the reload clears
        ' DataTableDevise, discarding unsaved grid edits.
        FormIntegrerRemise_Load(Nothing, Nothing)
    End Sub
End Class

' Loads one signature rule for a service into this dialog and fills its editors. The constructor
' reads the SIGN_SERVICE row into form fields and resolves the company and account labels. Load
' sets the ceiling masks and calls RemplirCombos. RemplirCombos restores the stored amount, fills
' the profile tables, binds grids and list boxes to sorted DataViews, then builds the company,
' account and operation lookups and picks the signature mode. The form fields (_intSocCode,
' _intDosCode, _strOperation, _strModeSign) and the profile DataTables are shared by all these
' methods, so the constructor must run before Load, and the super-signatory basket must be filled
' before the lists that exclude its profiles.
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Data.OleDb

Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules

Partial Public Class FormRegleParapheur
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Déclaration des Variables"

    ''' <summary>
    ''' Holds -1 until the constructor stores the service being edited; every SIGN_SERVICE,
    ''' SIGN_PANIER and SIGN_COLLEGE query in this form filters on this value.
    ''' </summary>
    Private _intIDService As Integer = -1


#End Region


#Region "Formulaire"

    ''' <summary>
    ''' Always opens an existing rule, so _blnNouvelleRegle is forced False.
    ''' _blnChargementPanneauModif stays True only while the constructor loads the stored values.
    ''' Both connections are stored in the shared globals that every later query here uses.
    ''' </summary>
    Public Sub New(ByVal intIDService As Integer, ByVal BaseSOC As OleDbConnection, ByVal BaseETEW As OleDbConnection)
        ' Cet appel est requis par le concepteur.
        _blnNouvelleRegle = False
        _blnChargementPanneauModif = True
        InitializeComponent()
        Icon = General.IconeSuiteEntreprise
        LogoEvreRa.Image = General.LogoBandeau

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

        _intIDService = intIDService
        gConnexionSOCW = BaseSOC
        gConnexionETEW = BaseETEW

        ' on récupère l'info dans la base
        Dim DTResult As DataTable
        ' The ID is an Integer, so it is concatenated as a bare number, e.g. "... WHERE ID_SERVICE
        ' = 42".
        Dim strRequeteSQL As String = "SELECT * FROM SIGN_SERVICE WHERE ID_SERVICE = " & _intIDService
        DTResult = RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionETEW)

        ' If no row matches, the rule fields keep their initial values. If several rows match,
        ' each one overwrites the fields, so the last row wins.
        If DTResult IsNot Nothing AndAlso DTResult.Rows.Count > 0 Then
            Dim row As DataRow

            For Each row In DTResult.Rows
                ' CInt/CStr/CDbl are applied directly to the column values, so a NULL in any of
                ' these six columns makes the conversion throw.
                _intSocCode = CInt(row("SOC_CODE"))
                _intDosCode = CInt(row("DOS_CODE"))
                _strOperation = CStr(row("TYPE_OPERATION"))
                _dblMontant = CDbl(row("MONTANT"))
                _intNbSignatairesRequis = CInt(row("NB_SIGNATAIRES"))
                _strModeSign = CStr(row("MODE"))
            Next
        End If

        ' Compléments pour la société
        If _intSocCode = 0 Then 'Toutes les sociétés
            ' Code 0 stands for all companies, so no lookup is made and the label is fixed.
            _strSociete = "Toutes"
        Else
            strRequeteSQL = "SELECT SOC_NOM FROM SOCIETE WHERE SOC_CODE = " & _intSocCode
            Dim DTsoc As DataTable
            DTsoc = RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionSOCW)
            ' If the company code has no SOCIETE row, _strSociete is left unset; RemplirCombos
            ' then disables the account editor for a new rule.
            If DTsoc IsNot Nothing AndAlso DTsoc.Rows.Count > 0 Then
                _strSociete = CStr(DTsoc.Rows(0)("SOC_NOM"))
            End If
        End If

        ' Compléments pour le compte
        If _intDosCode = 0 Then 'Tous les comptes
            ' Same convention for accounts: DOS_CODE 0 means every account, and no lookup is made.
            _strCompte = "Tous"
        Else
            strRequeteSQL = "SELECT DOS_INTITULE FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & _intDosCode
            Dim DTDos As DataTable
            DTDos = RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionSOCW)
            ' If the account is not found, _strCompte stays Nothing, and RemplirCombos falls back
            ' to selecting "TOUS".
            If DTDos IsNot Nothing AndAlso DTDos.Rows.Count > 0 Then
                _strCompte = CStr(DTDos.Rows(0)("DOS_INTITULE"))
            End If
        End If

        ' Cleared last, so the flag covers the whole load including both label lookups.
        _blnChargementPanneauModif = False
    End Sub

    Private Sub FormRegleParapheur_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only a new rule allows the account combo to be refreshed; an existing rule keeps the
        ' account read by the constructor.
        If _blnNouvelleRegle = True Then
            _blnMiseAjourComboCompteAutorisee = True
        End If
        ' Every ceiling editor gets the same amount mask from setEditMaskMontant(10, 0), so the
        ' four grids accept identical input.
        RICPlafondSS.Mask.EditMask = TurboDLL.General.setEditMaskMontant(10, 0)
        ricbPanierPlafond.Mask.EditMask = TurboDLL.General.setEditMaskMontant(10, 0)
        ricbCollegeBPlafond.Mask.EditMask = TurboDLL.General.setEditMaskMontant(10, 0)
        ricbCollegeBPlafond.Mask.EditMask = TurboDLL.General.setEditMaskMontant(10, 0)
        ricbP2PPlafond.Mask.EditMask = TurboDLL.General.setEditMaskMontant(10, 0)
        ' Runs after the masks are set, so the editors are configured before their data is bound.
        RemplirCombos()
    End Sub

#End Region

#Region "Combos"
    ''' <summary>
    ''' remplir la liste déroulante de Profil du panier
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemplirListeProfilsPanier()
        ' Fills DataTablePanier with the basket profiles of this service. It then fills
        ' DataTableProfilsPotentielsPanier with the profiles that have DROITS_S = 1 and are not
        ' already in the basket, nor in the super-signatory basket when the rule already exists.
        Dim row As DataRow
        strRequeteSQL = "SELECT * FROM SIGN_PANIER WHERE ID_SERVICE = " & _intIDService
        DTResult = RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionETEW)
        If DTResult IsNot Nothing AndAlso DTResult.Rows.Count > 0 Then
            For Each row In DTResult.Rows
                ' A ceiling equal to _dblPasDeLimite is shown as the text _strPasDeLimite instead
                ' of a number. Any other ceiling is converted to a string for the grid.
                AjouterRowDataTable("PROFIL_SE", CStr(row("PROFIL_SE")), DataTablePanier, "PLAFOND", If(TurboDLL.General.TransformeCDbl(row("PLAFOND"), 0) = _dblPasDeLimite, _strPasDeLimite, TurboDLL.General.TransformeCStr(row("PLAFOND"), False, True)))
            Next
        End If

        ' The plain query runs only when there is nothing to exclude. The NOT IN branch is reached
        ' only when the basket has rows, or when the rule exists and the super-signatory basket
        ' has rows, so its list never ends up empty.
        If DataTablePanier.Rows.Count = 0 AndAlso (_blnNouvelleRegle OrElse DataTablePanierSuperSignataire.Rows.Count = 0) Then
            ' concerne les profils  qui existent, mais NE SONT PAS SUPER SIGNATAIRES
            strRequeteSQL = "SELECT PROFIL_SE FROM SIGN_PROFIL WHERE DROITS_S = 1;"
        Else
            ' concerne les profils  qui existent, mais NE SONT PAS EN double SIGNATURE
            strRequeteSQL = "SELECT PROFIL_SE FROM SIGN_PROFIL WHERE DROITS_S = 1 AND PROFIL_SE NOT IN ( "
            ' One flag is shared by both loops, so commas go only between entries. For example,
            ' basket {P1} and super basket {S1} give "... NOT IN ( 'P1','S1' );".
            Dim blnPremierPassage As Boolean = True
            Dim rowAEnlever As DataRow
            For Each rowAEnlever In DataTablePanier.Rows
                If Not blnPremierPassage Then
                    strRequeteSQL &= ","
                End If
                strRequeteSQL &= "'" & TurboDLL.General.TransformeCStr(rowAEnlever("PROFIL_SE"), False, True) & "'"
                blnPremierPassage = False
            Next
            ' For a new rule, super-signatory profiles are not excluded from the basket
            ' candidates.
            If Not _blnNouvelleRegle Then
                For Each rowAEnlever In DataTablePanierSuperSignataire.Rows
                    If Not blnPremierPassage Then
                        strRequeteSQL &= ","
                    End If
                    strRequeteSQL &= "'" & TurboDLL.General.TransformeCStr(rowAEnlever("PROFIL_SE"), False, True) & "'"
                    blnPremierPassage = False
                Next
            End If
            strRequeteSQL &= " );"
        End If
        

        ' Replaces the candidate table outright; RemplirCombos binds a DataView on whichever
        ' instance is current when it runs.
        DataTableProfilsPotentielsPanier = RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionETEW)
    End Sub

    ''' <summary>
    ''' Remplir les listes des profils du collège A et du collège B
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemplirListeProfilsCollege()
        ' Loads college A and college B separately, keyed on the GROUPE column, so each grid gets
        ' only its own profiles with the same no-limit display rule as the basket.
        Dim row As DataRow
        strRequeteSQL = "SELECT * FROM SIGN_COLLEGE WHERE ID_SERVICE = " & _intIDService & " AND GROUPE = 'A'"
        DTResult = RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionETEW)
        If DTResult IsNot Nothing AndAlso DTResult.Rows.Count > 0 Then
            For Each row In DTResult.Rows
                AjouterRowDataTable("PROFIL_SE", CStr(row("PROFIL_SE")), DataTableGroupeA, "PLAFOND", If(TurboDLL.General.TransformeCDbl(row("PLAFOND"), 0) = _dblPasDeLimite, _strPasDeLimite, TurboDLL.General.TransformeCStr(row("PLAFOND"), False, True)))
            Next
        End If

        strRequeteSQL = "SELECT * FROM SIGN_COLLEGE WHERE ID_SERVICE = " & _intIDService & " AND GROUPE = 'B'"
        DTResult = RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionETEW)
        If DTResult IsNot Nothing AndAlso DTResult.Rows.Count > 0 Then
            For Each row In DTResult.Rows
                AjouterRowDataTable("PROFIL_SE", CStr(row("PROFIL_SE")), DataTableGroupeB, "PLAFOND", If(TurboDLL.General.TransformeCDbl(row("PLAFOND"), 0) = _dblPasDeLimite, _strPasDeLimite, TurboDLL.General.TransformeCStr(row("PLAFOND"), False, True)))
            Next
        End If

        'on ne doit pas afficher les profils déjà présents dans le 1er groupe (collège A)
        ' ni ceux présents dans le 2è groupe (collège B)
        If DataTableGroupeA.Rows.Count = 0 AndAlso DataTableGroupeB.Rows.Count = 0 AndAlso (_blnNouvelleRegle OrElse DataTablePanierSuperSignataire.Rows.Count = 0) Then
            ' concerne les profils  qui existent, mais NE SONT PAS SUPER SIGNATAIRES
            strRequeteSQL = "SELECT PROFIL_SE FROM SIGN_PROFIL WHERE DROITS_S = 1"
        Else
            ' A profile may sit in only one place, so candidates exclude college A, college B and
            ' the super-signatory basket. Unlike the basket list, the super-signatory rows are
            ' excluded here even for a new rule. When A and B are both empty, this branch runs
            ' only for an existing rule with super-signatory rows, so the list is never empty.
            strRequeteSQL = "SELECT PROFIL_SE FROM SIGN_PROFIL WHERE DROITS_S = 1 AND PROFIL_SE NOT IN ("
            Dim blnPremierPassage As Boolean = True
            ' on exclut les Profils déjà affectés dans le collègeA
            Dim rowAEnlever As DataRow
            For Each rowAEnlever In DataTableGroupeA.Rows
                If Not blnPremierPassage Then
                    strRequeteSQL &= ","
                End If
                strRequeteSQL &= "'" & TurboDLL.General.TransformeCStr(rowAEnlever("PROFIL_SE"), False, True) & "'"
                blnPremierPassage = False
            Next
            ' de même pour ceux dans le collègeB
            For Each rowAEnlever In DataTableGroupeB.Rows
                If Not blnPremierPassage Then
                    strRequeteSQL &= ","
                End If
                strRequeteSQL &= "'" & TurboDLL.General.TransformeCStr(rowAEnlever("PROFIL_SE"), False, True) & "'"
                blnPremierPassage = False
            Next
            ' et de même pour ceux dans le panier de super-signataire.
            For Each rowAEnlever In DataTablePanierSuperSignataire.Rows
                If Not blnPremierPassage Then
                    strRequeteSQL &= ","
                End If
                strRequeteSQL &= "'" & TurboDLL.General.TransformeCStr(rowAEnlever("PROFIL_SE"), False, True) & "'"
                blnPremierPassage = False
            Next
            strRequeteSQL &= " );"
        End If

        ' One candidate table serves both colleges; a profile taken by either college no longer
        ' appears.
        DataTableProfilsPotentielsCollege = RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionETEW)
    End Sub


    ''' <summary>
    ''' Fills and binds every editor of the dialog. It must run after the constructor, because it
    ''' reads _intSocCode, _intDosCode, _strCompte, _strOperation and _strModeSign to preselect
    ''' values.
    ''' </summary>
    Private Sub RemplirCombos()
        ' The amount starts at 0 and disabled; it is enabled only when an existing rule has a
        ' non-zero stored amount.
        txtMontant.EditValue = 0
        txtMontant.Enabled = False
        ' remplir le combo des opérations avec la configuration actuelle
        Dim DataTable As DataTable = Nothing

        Dim DataViewProfilsPanier As DataView
        Dim DataViewProfilsDispoPanier As DataView
        Dim DataViewProfilsPanierSuperSignataire As DataView
        Dim DataViewProfilsDispoPanierSuperSignataire As DataView
        Dim DataViewProfilsCollegeA As DataView
        Dim DataViewProfilsCollegeB As DataView
        Dim DataViewProfilsDispoCollege As DataView
        Dim row As DataRow, rowSelectionnee As DataRow

        'Juste utile pour la modification
        Dim strRequete As String = Nothing
        If _blnNouvelleRegle = false then
            strRequete = "SELECT MONTANT FROM SIGN_SERVICE WHERE ID_SERVICE = " & _intIDService
            DTResult = RecupererDonneesBase(strRequete, ListeModule.ModuleTransmission.BDD, True)
            If Not IsNothing (DTResult) Then
                If DTResult.Rows.Count > 0 Then
                    ' The amount is compared after formatting. Any result other than "0" is shown
                    ' with a " €" suffix, and it enables the amount box and ticks the
                    ' double-signature option.
                    If TurboDLL.General.FormaterMontant(DTResult.Rows(0)("MONTANT").ToString, 0) <> "0" Then
                        txtMontant.EditValue = TurboDLL.General.FormaterMontant(DTResult.Rows(0)("MONTANT").ToString, 0) & " €"
                        txtMontant.Enabled = true
                        ckeMontantDoubleSignature.Checked = True
                    End If
                End If
            End If
        End If

        ' The super-signatory basket is filled first because the later profile lists exclude its
        ' profiles.
        RemplirProfilsPanierSuperSignataire()
        RemplirProfilsPanier()
        RemplirProfilsCollege()
        RemplirProfilsP2P()
        RemplirSuperSignatairesDisponibles()

        ' This binds the DataTableSociete present at this point. The table is re-queried and
        ' replaced further down, which is why the company editor is bound again there.
        lueSociete.Properties.DataSource = DataTableSociete
        lueSociete.Properties.DisplayMember = "SOC_NOM"
        lueSociete.Properties.ValueMember = "SOC_CODE"

        lueCompte.Properties.DataSource = DataTableCompte
        lueCompte.Properties.DisplayMember = "DOS_INTITULE"
        lueCompte.Properties.ValueMember = "DOS_CODE"

        ' DataTableCompte and DataTableOperation are filled in place later, so binding them now
        ' still shows the rows added afterwards.
        lueOperation.Properties.DataSource = DataTableOperation
        lueOperation.Properties.DisplayMember = "LIBELLE"
        ' The value member is the label, not the code, so lueOperation_Closed reads the EXTENSION
        ' column to recover the code.
        lueOperation.Properties.ValueMember = "LIBELLE"

        'PARTIE PANIER 
        ' remplir les listes déroulantes des paniers avec les profils dispo pour ce service 
        DataViewProfilsPanier = New DataView(DataTablePanier)
        ' Each grid and list box shows a DataView sorted by PROFIL_SE. Rows added to or removed
        ' from the underlying tables appear in the views without rebinding.
        DataViewProfilsPanier.Sort = "PROFIL_SE ASC"
        gcPanier.DataSource = DataViewProfilsPanier

        DataViewProfilsDispoPanier = New DataView(DataTableProfilsPotentielsPanier)
        DataViewProfilsDispoPanier.Sort = "PROFIL_SE ASC"
        LBCPanierProfilsDispo.DataSource = DataViewProfilsDispoPanier
        LBCPanierProfilsDispo.DisplayMember = "PROFIL_SE"
        LBCPanierProfilsDispo.ValueMember = "PROFIL_SE"
        'FIN PARTIE PANIER 

        'PARTIE PANIER SUPER SIGNATAIRE
        DataViewProfilsPanierSuperSignataire = New DataView(DataTablePanierSuperSignataire)
        DataViewProfilsPanierSuperSignataire.Sort = "PROFIL_SE ASC"
        gcPanierSuperSignataire.DataSource = DataViewProfilsPanierSuperSignataire

        DataViewProfilsDispoPanierSuperSignataire = New DataView(DataTableProfilsPotentielsPanierSuperSignataire)
        DataViewProfilsDispoPanierSuperSignataire.Sort = "PROFIL_SE ASC"
        LBCPanierProfilsDispoSuperSignataire.DataSource = DataViewProfilsDispoPanierSuperSignataire
        LBCPanierProfilsDispoSuperSignataire.DisplayMember = "PROFIL_SE"
        LBCPanierProfilsDispoSuperSignataire.ValueMember = "PROFIL_SE"
        'FIN PARTIE PANIER SUPER SIGNATAIRE

        'PARTIE COLLEGE 
        ' remplir les listes déroulantes des collèges avec les profils dispo pour ce service 
        DataViewProfilsCollegeA = New DataView(DataTableGroupeA)
        DataViewProfilsCollegeA.Sort = "PROFIL_SE ASC"
        gcCollegeA.DataSource = DataViewProfilsCollegeA

        DataViewProfilsCollegeB = New DataView(DataTableGroupeB)
        DataViewProfilsCollegeB.Sort = "PROFIL_SE ASC"
        gcCollegeB.DataSource = DataViewProfilsCollegeB

        DataViewProfilsDispoCollege = New DataView(DataTableProfilsPotentielsCollege)
        DataViewProfilsDispoCollege.Sort = "PROFIL_SE ASC"
        LBCProfilsSignataires.DataSource = DataViewProfilsDispoCollege
        LBCProfilsSignataires.DisplayMember = "PROFIL_SE"
        LBCProfilsSignataires.ValueMember = "PROFIL_SE"
        'FIN PARTIE COLLEGE 

        ' les opérations ont déjà été recherchées 

        'Mise en place de la recherche des sociétés 
        ' pour tt le moment, on prend toutes les sociétés
        rowSelectionnee = Nothing
        strRequete = "SELECT SOC_CODE, SOC_NOM FROM SOCIETE ORDER BY SOC_NOM ASC"
        DataTableSociete = RecupererDonneesBase(strRequete, Nothing, False, gConnexionSOCW)
        ' A synthetic "TOUTES" row with code 0 is inserted at index 0, so it comes before the
        ' names sorted by SQL. It matches the 0 = all companies rule used by the constructor.
        rowSelectionnee = DataTableSociete.NewRow
        rowSelectionnee("SOC_CODE") = 0
        rowSelectionnee("SOC_NOM") = "TOUTES"

        DataTableSociete.Rows.InsertAt(rowSelectionnee, 0)


        ' remplir le contrôle des sociétés avec les sociétés dispos
        lueSociete.Properties.DataSource = DataTableSociete
        ' -1 means no company is known; any other code, including 0 for TOUTES, is preselected.
        If _intSocCode <> -1 Then
            lueSociete.EditValue = _intSocCode
        End If


        ' remplir le contrôle Compte si les infos en base sont ok
        If _blnNouvelleRegle Then

            'Mise en place de la recherche des comptes
            strRequete = "SELECT DOS_INTITULE, DOS_CODE, SOC_CODE FROM DOMICILIATION_SOCIETE ORDER BY DOS_INTITULE ASC"
            ' For a new rule, the full account list is filtered in memory by SOC_CODE. This is
            ' done only for a specific company and outside the TRANS_BOITE_DENVOI node.
            DataTable = RecupererDonneesBase(strRequete, Nothing, False, gConnexionSOCW)
            If _intSocCode <> 0 AndAlso General.gstrNoeudSelectionne <> ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI Then
                Dim rows() As DataRow = DataTable.Select("SOC_CODE = " & _intSocCode)
                Dim rowToAdd As DataRow = Nothing

                ' "TOUS" with DOS_CODE "0" is added first, so it heads the list ahead of the
                ' company's own accounts.
                rowToAdd = DataTableCompte.NewRow
                rowToAdd("DOS_CODE") = "0"
                rowToAdd("DOS_INTITULE") = "TOUS"
                DataTableCompte.Rows.Add(rowToAdd)

                For Each row In rows
                    rowToAdd = DataTableCompte.NewRow
                    rowToAdd("DOS_CODE") = row("DOS_CODE").ToString
                    rowToAdd("DOS_INTITULE") = row("DOS_INTITULE")
                    DataTableCompte.Rows.Add(rowToAdd)
                Next
                If _intDosCode <> 0 Then
                    lueCompte.EditValue = _intDosCode
                End If
            End If
            ' Without a resolved company label, account selection is disabled.
            If _strSociete = Nothing Then
                lueCompte.Enabled = False
            End If

        Else
            ' For an existing rule, the editor is set to the account label found by the
            ' constructor, or to "TOUS" when that lookup found nothing.
            If _strCompte IsNot Nothing Then
                lueCompte.Properties.BeginUpdate()
                lueCompte.EditValue = _strCompte
                lueCompte.GetColumnValue("DOS_CODE")
                lueCompte.Properties.EndUpdate()
            Else
                lueCompte.Properties.BeginUpdate()
                lueCompte.EditValue = "TOUS"
                lueCompte.GetColumnValue("DOS_CODE")
                lueCompte.Properties.EndUpdate()
            End If
        End If


        'Mise en place de la recherche des opérations
        ' pour tt le moment, on prend toutes les opérations
        row = Nothing
        ' The operation rows come from the parapheur's operation list. Each one stores its code in
        ' EXTENSION and its display label in LIBELLE.
        For Each strOperation As String In TurboDLL.ParapheurValideur.losOperationsDuParapheur
            row = DataTableOperation.NewRow
            row("EXTENSION") = strOperation
            row("LIBELLE") = FormAccueilParamParapheur.RetourneLibelleOperation(strOperation)
            DataTableOperation.Rows.Add(row)
        Next

        ' remplir le contrôle Operations si les infos en base sont ok
        If _strOperation IsNot Nothing Then
            ' The stored operation code is matched on EXTENSION, and its label is selected because
            ' the editor's value member is LIBELLE.
            Dim rows() As DataRow = DataTableOperation.Select("EXTENSION = '" & _strOperation & "'")
            If rows.Length > 0 Then
                lueOperation.EditValue = rows(0)("LIBELLE")
            End If
        End If

        ' A stored mode other than PANIER, COLLEGE or P2P, including Nothing, becomes PANIER. The
        ' field is rewritten as well as the radio button.
        Select Case _strModeSign
            Case "PANIER"
                rbtModePanier.Checked = True
            Case "COLLEGE"
                rbtModeCollege.Checked = True
            Case "P2P"
                rbtModeP2P.Checked = True
            Case Else
                ' default
                _strModeSign = "PANIER"
                rbtModePanier.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the account list for the current _intSocCode. The table is cleared and refilled
    ''' rather than replaced, so the binding set in RemplirCombos keeps working.
    ''' </summary>
    Private Sub remplirComboCompte()
        'Pour remettre à jour la liste des comptes
        Dim blnCompteAutoriser As Boolean = lueCompte.Enabled

        Dim DataTableCompte_Tous As DataTable
        Dim strRequete As String = Nothing
        strRequete = "SELECT DOS_INTITULE, DOS_CODE, SOC_CODE FROM DOMICILIATION_SOCIETE ORDER BY DOS_INTITULE ASC"
        DataTableCompte_Tous = RecupererDonneesBase(strRequete, Nothing, False, gConnexionSOCW)
        ' vider les comptes
        DataTableCompte.Rows.Clear()

        Dim RowCompte, rows(), rowTous As DataRow

        ' For a specific company, the list is "TOUS" followed by that company's accounts by
        ' DOS_INTITULE. For example, company 12 with accounts B and A gives TOUS, A, B. Code 0
        ' gives only TOUS.
        If _intSocCode <> 0 Then
            rows = DataTableCompte_Tous.Select("SOC_CODE = " & _intSocCode)
            RowCompte = Nothing
            RowCompte = DataTableCompte.NewRow
            RowCompte("DOS_CODE") = "0"
            RowCompte("DOS_INTITULE") = "TOUS"
            DataTableCompte.Rows.Add(RowCompte)
            For Each row As DataRow In rows
                RowCompte = DataTableCompte.NewRow
                RowCompte("DOS_CODE") = row("DOS_CODE").ToString
                RowCompte("DOS_INTITULE") = row("DOS_INTITULE")
                DataTableCompte.Rows.Add(RowCompte)
            Next
        Else
            rowTous = Nothing
            rowTous = DataTableCompte.NewRow
            rowTous("DOS_CODE") = "0"
            rowTous("DOS_INTITULE") = "TOUS"
            DataTableCompte.Rows.Add(rowTous)
        End If

        ' Both branches add the TOUS row, so at least one row is always present here.
        If DataTableCompte.Rows.Count > 0 Then
            lueCompte.Properties.BeginUpdate()
            ' In the TRANS_BOITE_DENVOI node, the stored account code is kept. Elsewhere the first
            ' row, the "0" TOUS entry, is selected.
            lueCompte.EditValue = If(General.gstrNoeudSelectionne = ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI, _intDosCode, DataTableCompte.Rows(0)("DOS_CODE"))
            lueCompte.Properties.EndUpdate()
        End If
    End Sub

    ''' <summary>
    ''' supprimer une ligne dans un data table en fonction du nom du type de document
    ''' </summary>
    ''' <param name="DataTableAModifier">la table à modifier</param>
    ''' <param name="strIntitule">profil de signataire</param>
    ''' <remarks></remarks>
    Private Sub SupprimeLigneDansDatatable(ByRef DataTableAModifier As DataTable, ByVal strIntitule As String, ByVal intPositionDansTable As Integer)
        Dim i As Integer
        Dim row As DataRow

        ' Empty or absent tables are left untouched. strIntitule has its Length read, so it must
        ' not be Nothing.
        If DataTableAModifier Is Nothing OrElse DataTableAModifier.Rows.Count = 0 OrElse strIntitule.Length = 0 Then
            Exit Sub
        End If
        i = 0

        For Each row In DataTableAModifier.Rows
            ' Each row's value at the given column index is compared as text; only the first match
            ' is removed.
            If row.ItemArray(intPositionDansTable).ToString = strIntitule Then
                ' Exiting right after RemoveAt is required, because the For Each is still
                ' enumerating the same Rows collection. For example, with rows P1, P2, P3 and
                ' strIntitule P2, i is 1 when the match is found.
                DataTableAModifier.Rows.RemoveAt(i)
                Exit For
            End If
            i += 1
        Next
    End Sub
#End Region

#Region "Aide"

    Private Sub FormRegleParapheur_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' The help parameters are set before the request is passed on to the main form, which
        ' shows the help topic.
        Aide.AideMajParametres("-1", "#Créer un nouveau service", "SERVICES_PARAPHEUR")
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

#End Region

    Private Sub btnAnnuler_Click(sender As Object, e As EventArgs) Handles btnAnnuler.Click
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub


#Region "Opération"
    Private Sub lueOperation_Closed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles lueOperation.Closed
        ' Closing the list with no choice keeps the previous operation code.
        If lueOperation.EditValue Is Nothing OrElse lueOperation.EditValue.ToString = "" Then
            ' on laisse l'ope selectionnée
        Else
            ' The editor holds the label, so the code is read from the EXTENSION column of the
            ' selected row.
            _strOperation = CStr(lueOperation.GetColumnValue("EXTENSION"))

        End If
        ' An operation code of "*" is stored as "0". This also applies when the previous value was
        ' "*" and nothing new was chosen.
        If _strOperation = "*" Then
            _strOperation = "0"
        End If
    End Sub
#End Region

End Class

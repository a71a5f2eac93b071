' Creates or edits a reconciliation rule held in RegleInstanciee: the editors' change handlers
' write their values straight into that object, and the save buttons validate it and then call
' Regle.Save. Operation codes are chosen through two listboxes that show sorted DataViews of
' DT_CODEOPE_A (codes associated with the rule) and DT_CODEOPE_D (codes still available). Those
' tables are refilled from the string lists ListeCODEOPE_A and ListeCODEOPE_D, and after each
' change to list A, MiseAJourCodesOpe rebuilds the rule's quoted code list. Choosing a group or a
' debit/credit side queries GROUPE_OPERATION and OPERATION through RecupererDonneesBase. The flags
' _blnDansNew, _blnChargementForm and _blnAnnulerEvenement keep the two combo handlers from
' rebuilding lists while the constructor, Load or the code itself sets a selection.
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Traces
Imports System.Data.SqlClient
Imports SuiteEntreprise.Form_Releve_2

Public Class FormAjoutRegleRapprochement
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set to True by Enregistrement after each successful Save. It is public so the code that
    ''' opened the dialog can tell whether anything was written, since every exit path returns
    ''' DialogResult.OK.
    ''' </summary>
    Public blnChangementDansLaRegle As Boolean = False
    ''' <summary>
    ''' True only while a constructor runs RemplirCBE. ChangementGroupeOpe exits on it, so the
    ''' SelectedIndex = 0 set by RemplirCBEGroupes does not trigger a list rebuild before the form
    ''' is shown.
    ''' </summary>
    Private _blnDansNew As Boolean = False
    ''' <summary>
    ''' The rule being edited. Each change handler checks it for Nothing before writing into it,
    ''' because handlers can fire while it is still unset.
    ''' </summary>
    Private RegleInstanciee As Regle = Nothing
    Private RegleBackup As Regle = Nothing

    ''' <summary>
    ''' Read only by the Escape handler: when True, Escape asks whether to save instead of closing.
    ''' </summary>
    Private _blnEnregistrementActive As Boolean = False

    ''' <summary>
    ''' Label of the selected group. MiseAJourAbreviation maps it to a lettering code, and
    ''' MiseAJourType and subRemplirLBC use it to query GROUPE_OPERATION.
    ''' </summary>
    Private _LIB_GROUPE_OPE As String = String.Empty
    Private _LIB_GROUPE_OPE_Backup As String = String.Empty
    ''' <summary>
    ''' Chooses between the "DEFAUT" and "PERSONNALISE" branches in subRemplirLBC; MiseAJourType
    ''' acts only on "DEFAUT".
    ''' </summary>
    Private TYPE_OPERATION As String = String.Empty
    Private _objRegle As Regle = Nothing
    Private _blnGroupePredefini As Boolean = False
    ''' <summary>
    ''' Entries have the form "CODE - LIBELLE". A holds the operations associated with the rule and
    ''' D the ones still available; the two lists mirror DT_CODEOPE_A and DT_CODEOPE_D.
    ''' </summary>
    Private ListeCODEOPE_A As New List(Of String)
    Private ListeCODEOPE_D As New List(Of String)
    ''' <summary>
    ''' "NEW" or "MODIF", set by the constructors; it decides whether Load resets the rule or copies
    ''' it into the controls.
    ''' </summary>
    Private MODE As String = String.Empty
    ''' <summary>
    ''' True only during LoadForm. ChangementTypeDebitCredit keeps the abbreviation while it is set
    ''' and, in MODIF mode, stops before rebuilding the lists.
    ''' </summary>
    Private _blnChargementForm As Boolean = False
    ''' <summary>
    ''' Checked together with _blnChargementForm in subRemplirLBC: the lists are kept instead of
    ''' cleared only when both are True.
    ''' </summary>
    Private _blnPassagePersonnalise As Boolean = False

    ''' <summary>
    ''' Shared scratch query text and result table, overwritten by each method that queries the
    ''' database. Read them right after the call that fills them.
    ''' </summary>
    Public strRequeteSQL As String = String.Empty
    Public DTResult As DataTable = Nothing

    ''' <summary>
    ''' Set after "save and duplicate" so that the next save runs the same uniqueness checks as a
    ''' new rule; Enregistrement clears it after that save.
    ''' </summary>
    Private _blnDupliquer As Boolean = False
    Private _blnRegleAEteModifiee As Boolean = False
    Private _intIndexGroupeSelectionne As Integer = -1
    ''' <summary>
    ''' Raised around code that sets cbeType.SelectedItem itself, so that ChangementTypeDebitCredit
    ''' ignores those changes.
    ''' </summary>
    Private _blnAnnulerEvenement As Boolean = False


    '-----------------------------------------------------------------------------------------
    ' CONSTRUCTEURS
    '-----------------------------------------------------------------------------------------
    Public Sub New(ByVal BaseSOC As OleDbConnection, ByVal BaseETEW As OleDbConnection)
        ' Only sets up the controls, icon, banner and translated captions. MODE stays empty and no
        ' Regle is created, so RegleInstanciee remains Nothing.
        MyBase.New()

        Me.InitializeComponent()

        Me.Icon = General.IconeSuiteEntreprise
        Me.LogoGroupeBP.Image = General.LogoBandeau
        Call TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Public ReadOnly Property propIsRegleModifiee() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The rule is created before AssocierLBCAuxDataTables and RemplirCBE because events raised
    ''' during filling write into it. RemplirCBETypes selects "Crédit", and
    ''' ChangementTypeDebitCredit (not blocked by _blnDansNew) then sets the side to "C" and loads
    ''' every credit operation as available.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        Me.InitializeComponent()
        _blnDansNew = True
        Me.MODE = "NEW"

        Me.Icon = General.IconeSuiteEntreprise
        Me.LogoGroupeBP.Image = General.LogoBandeau
        Call TurboDLL.General.GeneralRechercherControlATraduire(Me)
        Me.Text = "Création d'une nouvelle règle"
        RegleInstanciee = New Regle
        AssocierLBCAuxDataTables()
        RemplirCBE()
        _blnDansNew = False
    End Sub

    ''' <summary>
    ''' The rule is built from its identifier passed as text. In MODIF mode RemplirCBETypes selects
    ''' no type, so no type event fires here; the controls and lists are filled later by LoadForm
    ''' through AssignerValeursRegles.
    ''' </summary>
    Public Sub New(ByVal ID_REGLE As Integer)
        MyBase.New()

        Me.InitializeComponent()
        _blnDansNew = True
        MODE = "MODIF"

        Me.Icon = General.IconeSuiteEntreprise
        Me.LogoGroupeBP.Image = General.LogoBandeau
        Call TurboDLL.General.GeneralRechercherControlATraduire(Me)
        Me.Text = "Modification de règle"
        RegleInstanciee = New Regle(ID_REGLE.ToString)
        AssocierLBCAuxDataTables()
        RemplirCBE()

        _blnDansNew = False
    End Sub

    ''' <summary>
    ''' RegleInstanciee is a new instance filled by CopyFrom, so the change handlers write into it
    ''' and not into the RegleInput object.
    ''' </summary>
    Public Sub New(ByVal RegleInput As Regle)
        MyBase.New()

        Me.InitializeComponent()
        _blnDansNew = True
        MODE = "MODIF"

        Me.Icon = General.IconeSuiteEntreprise
        Me.LogoGroupeBP.Image = General.LogoBandeau
        Call TurboDLL.General.GeneralRechercherControlATraduire(Me)
        Me.Text = "Modification de règle"
        RegleInstanciee = New Regle
        RegleInstanciee.CopyFrom(RegleInput)

        AssocierLBCAuxDataTables()
        RemplirCBE()

        _blnDansNew = False
    End Sub

    Private Sub LoadForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Raised for the whole load so that handlers fired by the value assignments below know the
        ' changes come from loading and not from the user.
        _blnChargementForm = True


        If MODE = "NEW" Then
            ' A new rule starts with zero tolerances and no amount bounds; these values match what
            ' the empty or unchecked controls represent.
            RegleInstanciee.EcartAuMontant = 0D
            RegleInstanciee.EcartEnJours = 0
            RegleInstanciee.IsMontantMinRenseigne = False
            RegleInstanciee.IsMontantMaxRenseigne = False

        Else

            ' Existing rule: its values are pushed into the controls, and the associated and
            ' available lists are filled from its codes.
            AssignerValeursRegles()
        End If

        ' Runs last because the button state depends on the lists filled just above.
        MiseAJourBoutonsAjoutSuppr()
        _blnChargementForm = False
    End Sub


    '-----------------------------------------------------------------------------------------
    ' PARAMETRES DE LA REGLE
    '--------------------------------------------------------------------

    Private Sub RemplirParametresRegle()
        ' Setting a control's Text raises its EditValueChanged handler, which writes the value
        ' back into the rule. In NEW mode the explicit resets of the rule therefore repeat what
        ' those handlers would already store (an empty txtECART_MONTANT gives 0).
        Try
            If MODE = "NEW" Then
                txtLIBELLE_REGLE.Text = ""
                txtECART_JOURS.Text = "0"
                txtECART_MONTANT.Text = ""
                chkREGROUPE.Checked = False
                chkNUMERO_DE_PIECE.Checked = False

                CheckEditMONTANT_MIN.Checked = False
                CheckEditMONTANT_MAX.Checked = False

                RegleInstanciee.LibelleRegle = ""
                RegleInstanciee.EcartEnJours = 0
                RegleInstanciee.EcartAuMontant = 0D
                RegleInstanciee.IsMontantMaxRenseigne = False
                RegleInstanciee.IsMontantMinRenseigne = False
                RegleInstanciee.CorrespondanceParRegroupement = False
                RegleInstanciee.CorrespondanceParNumeroPiece = False
            Else
                txtLIBELLE_REGLE.Text = RegleInstanciee.LibelleRegle
                txtECART_JOURS.Text = RegleInstanciee.EcartEnJours
                txtECART_MONTANT.Text = RegleInstanciee.EcartAuMontant
                chkREGROUPE.Checked = RegleInstanciee.CorrespondanceParRegroupement
                chkNUMERO_DE_PIECE.Checked = RegleInstanciee.CorrespondanceParNumeroPiece
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Function fctBddReleveSql() As Boolean
        ' True when the relevé module's database name appears in glstBddSql. Callers then write
        ' boolean literals as 1/0 instead of True/False in their SQL.
        Return glstBddSql IsNot Nothing AndAlso glstBddSql.Contains(TurboDLL.BaseDeDonnees.SQLGetDbNameFromModule(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD))
    End Function

    Private Sub RemplirCBEGroupes()
        Try
            Me.cbeGroupe.Properties.Items.Clear()

            ' Index 0 is an empty entry meaning "no group"; ChangementGroupeOpe clears the rule's
            ' codes when it is selected.
            cbeGroupe.Properties.Items.Add("")

            ' Both branches build the same query and differ only in the boolean literal: 1/0 for a
            ' base listed in glstBddSql, True/False otherwise. Débit maps to 1/True and Crédit to
            ' 0/False.
            If glstBddSql IsNot Nothing AndAlso glstBddSql.Contains(TurboDLL.BaseDeDonnees.SQLGetDbNameFromModule(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD)) Then

                strRequeteSQL = "SELECT LIB_GROUPE_OPE FROM GROUPE_OPERATION "

                ' With no type selected, no WHERE clause is added and every group is listed.
                If Not IsNothing(cbeType.SelectedItem) Then
                    Dim blnDebitCreditGroupe As String = cbeType.SelectedItem.ToString
                    Select Case blnDebitCreditGroupe
                        Case "Débit"
                            strRequeteSQL = strRequeteSQL & " WHERE DEBIT_CREDIT = 1 "
                        Case "Crédit"
                            strRequeteSQL = strRequeteSQL & " WHERE DEBIT_CREDIT = 0 "
                    End Select
                End If

                strRequeteSQL = strRequeteSQL & "ORDER BY LIB_GROUPE_OPE ASC"

                DTResult = RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)


            Else

                strRequeteSQL = "SELECT LIB_GROUPE_OPE FROM GROUPE_OPERATION "

                If Not IsNothing(cbeType.SelectedItem) Then
                    Dim blnDebitCreditGroupe As String = cbeType.SelectedItem.ToString
                    Select Case blnDebitCreditGroupe
                        Case "Débit"
                            strRequeteSQL = strRequeteSQL & " WHERE DEBIT_CREDIT = True "
                        Case "Crédit"
                            strRequeteSQL = strRequeteSQL & " WHERE DEBIT_CREDIT = False "
                    End Select
                End If
                strRequeteSQL = strRequeteSQL & "ORDER BY LIB_GROUPE_OPE ASC"

                DTResult = RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

            End If

            Dim DR As System.Data.DataRow
            For Each DR In DTResult.Rows
                cbeGroupe.Properties.Items.Add(DR("LIB_GROUPE_OPE").ToString)
            Next

            ' Selecting the empty entry raises ChangementGroupeOpe, which does nothing only while
            ' a constructor runs.
            cbeGroupe.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub RemplirCBETypes()
        Try
            ' The items are added once, which keeps the indexes stable: 0 is "Crédit" and 1 is
            ' "Débit".
            If cbeType.Properties.Items.Count = 0 Then
                cbeType.Properties.Items.Add("Crédit")
                cbeType.Properties.Items.Add("Débit")
            End If

            ' Only a new rule gets a default type. This selection raises
            ' ChangementTypeDebitCredit, which fills the lists.
            If MODE = "NEW" Then
                cbeType.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub remplirListeDisponibles()
        ' Any side other than "D" is treated as credit. Results are appended to ListeCODEOPE_D,
        ' which callers clear first.
        strRequeteSQL = "SELECT * FROM OPERATION WHERE "
        If RegleInstanciee.DebitCredit = "D" Then
            strRequeteSQL = strRequeteSQL & "DEBIT = True"
        Else
            strRequeteSQL = strRequeteSQL & "CREDIT = True"
        End If
        DTResult = RecupererDonneesBase(strRequeteSQL, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        Dim DR As DataRow
        For Each DR In DTResult.Rows
            ' The "CODE - LIBELLE" format is required: MiseAJourCodesOpe reads the code from the
            ' first two characters, and the move methods match rows on the full text.
            ListeCODEOPE_D.Add(DR("ECR_CODEOPE").ToString & " - " & DR("ECR_LIBOPE").ToString)
        Next
    End Sub

    Private Sub MiseAJourListes(Optional ByVal LIB_GROUPEOPE As String = Nothing, Optional ByVal DEBIT_CREDIT As String = Nothing)
        Try
            ' Rebuilds both lists for a group label or a forced side. The rule's DebitCredit and
            ' CodesDOperation are updated along the way, and the tables are left for the caller to
            ' resync.
            ListeCODEOPE_A.Clear()
            ListeCODEOPE_D.Clear()
            ' In Visual Basic, Nothing compares equal to "", so an omitted label also takes this
            ' branch and fills only the available list for the rule's current side.
            If LIB_GROUPEOPE = "" Then
                remplirListeDisponibles()
                Exit Sub
            End If

            If Not IsNothing(LIB_GROUPEOPE) Then
                ' The two "Divers" groups are computed: they take the operations of their side
                ' that no other group of that side claims.
                If LIB_GROUPEOPE = "Divers débit" Or LIB_GROUPEOPE = "Divers crédit" Then

                    Dim ListeCodesOperationsAssocies As String = String.Empty
                    strRequeteSQL = "SELECT ECR_CODEOPE FROM GROUPE_OPERATION "

                    If LIB_GROUPEOPE = "Divers débit" Then
                        strRequeteSQL = strRequeteSQL & "WHERE DEBIT_CREDIT = " & If(fctBddReleveSql(), "1", "True") & " "
                    Else
                        strRequeteSQL = strRequeteSQL & "WHERE DEBIT_CREDIT = " & If(fctBddReleveSql(), "0", "False") & " "
                    End If
                    ' Only groups that store codes are gathered. Each stored value is a
                    ' comma-separated list that can go inside IN (...), as subRemplirLBC also uses
                    ' it.
                    strRequeteSQL = strRequeteSQL & "AND ECR_CODEOPE IS NOT NULL"

                    DTResult = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
                    If Not IsNothing(DTResult) AndAlso DTResult.Rows.Count > 0 Then
                        For Each DR As DataRow In DTResult.Rows
                            ListeCodesOperationsAssocies &= DR("ECR_CODEOPE").ToString & ","
                        Next
                    End If
                    ' Drops the trailing comma left by the loop; for example "'12','34'," becomes
                    ' "'12','34'".
                    ListeCodesOperationsAssocies = ListeCodesOperationsAssocies.Substring(0, ListeCodesOperationsAssocies.Length - 1)

                    strRequeteSQL = "SELECT ECR_CODEOPE, ECR_LIBOPE FROM OPERATION "

                    If LIB_GROUPEOPE = "Divers débit" Then
                        strRequeteSQL = strRequeteSQL & "WHERE DEBIT = True "
                    Else
                        strRequeteSQL = strRequeteSQL & "WHERE CREDIT = True "
                    End If
                    ' Associated list: operations of the side whose code is absent from every
                    ' other group of that side.
                    strRequeteSQL = strRequeteSQL & " AND ECR_CODEOPE NOT IN (" & ListeCodesOperationsAssocies & ")"

                    DTResult = RecupererDonneesBase(strRequeteSQL, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                    For Each DR As DataRow In DTResult.Rows
                        Me.ListeCODEOPE_A.Add(DR("ECR_CODEOPE").ToString & " - " & DR("ECR_LIBOPE").ToString)
                    Next

                    strRequeteSQL = "SELECT ECR_CODEOPE, ECR_LIBOPE FROM OPERATION "

                    If LIB_GROUPEOPE = "Divers débit" Then
                        strRequeteSQL = strRequeteSQL & "WHERE DEBIT = True "
                    Else
                        strRequeteSQL = strRequeteSQL & "WHERE CREDIT = True "
                    End If
                    ' Available list: the operations already claimed by those groups, which the
                    ' user can still move into the rule.
                    strRequeteSQL = strRequeteSQL & " AND ECR_CODEOPE IN (" & ListeCodesOperationsAssocies & ")"

                    DTResult = RecupererDonneesBase(strRequeteSQL, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                    For Each DR As DataRow In DTResult.Rows
                        Me.ListeCODEOPE_D.Add(DR("ECR_CODEOPE").ToString & " - " & DR("ECR_LIBOPE").ToString)
                    Next

                    ' The rule's codes are rebuilt from list A before returning, because this path
                    ' skips the shared code below.
                    MiseAJourCodesOpe()
                    Exit Sub
                End If

                ' Apostrophes are doubled so that a label containing one stays inside the SQL
                ' literal. Only the first matching row is read.
                strRequeteSQL = String.Format("SELECT ECR_CODEOPE, DEBIT_CREDIT FROM GROUPE_OPERATION WHERE LIB_GROUPE_OPE = '{0}'", LIB_GROUPEOPE.Replace("'", "''"))
                DTResult = RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

                RegleInstanciee.CodesDOperation = DTResult.Rows.Item(0)("ECR_CODEOPE").ToString
                Dim blnDEBITCREDIT As String = DTResult.Rows.Item(0)("DEBIT_CREDIT").ToString
                ' The column's text form is "True" or "False". Any other value leaves DebitCredit
                ' unchanged.
                If blnDEBITCREDIT = "True" Then
                    RegleInstanciee.DebitCredit = "D"
                ElseIf blnDEBITCREDIT = "False" Then
                    RegleInstanciee.DebitCredit = "C"
                End If
            End If

            Dim blnSuite As Boolean = True
            ' Converting the string to Char keeps its first character, so "D" sets debit. The
            ' codes are cleared, so the query below finds no IN clause and lists every operation
            ' of that side as available.
            If Not IsNothing(DEBIT_CREDIT) Then
                RegleInstanciee.DebitCredit = CType(DEBIT_CREDIT, Char)
                RegleInstanciee.CodesDOperation = ""
            Else
                strRequeteSQL = "SELECT * FROM OPERATION "

                ' blnSuite records whether a WHERE clause already exists, so the side filter is
                ' joined with AND or starts its own WHERE. Example: codes "'12'" with side "D"
                ' give "WHERE ECR_CODEOPE IN ('12') AND DEBIT = True"; empty codes give "WHERE
                ' DEBIT = True".
                If RegleInstanciee.CodesDOperation.Length > 0 Then
                    strRequeteSQL = strRequeteSQL & " WHERE ECR_CODEOPE IN (" + RegleInstanciee.CodesDOperation + ")"
                Else
                    blnSuite = False
                End If

                Select Case RegleInstanciee.DebitCredit
                    Case "D"
                        If blnSuite Then
                            strRequeteSQL = strRequeteSQL & " AND DEBIT = True"
                        Else
                            strRequeteSQL = strRequeteSQL & " WHERE DEBIT = True"
                        End If
                    Case "C"
                        If blnSuite Then
                            strRequeteSQL = strRequeteSQL & " AND CREDIT = True"
                        Else
                            strRequeteSQL = strRequeteSQL & " WHERE CREDIT = True"
                        End If

                End Select
                DTResult = RecupererDonneesBase(strRequeteSQL, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                For Each DR As DataRow In DTResult.Rows
                    Me.ListeCODEOPE_A.Add(DR("ECR_CODEOPE").ToString & " - " & DR("ECR_LIBOPE").ToString)
                Next
            End If

            ' Available list: operations of the same side outside the rule's codes. blnSuite keeps
            ' its earlier value unless the codes are empty here.
            strRequeteSQL = "SELECT * FROM OPERATION "

            If RegleInstanciee.CodesDOperation.Length > 0 Then
                strRequeteSQL = strRequeteSQL + " WHERE ECR_CODEOPE NOT IN (" + RegleInstanciee.CodesDOperation + ")"
            Else
                blnSuite = False
            End If

            Select Case RegleInstanciee.DebitCredit
                Case "D"
                    If blnSuite Then
                        strRequeteSQL = strRequeteSQL & " AND DEBIT = True"
                    Else
                        strRequeteSQL = strRequeteSQL & " WHERE DEBIT = True"
                    End If
                Case "C"
                    If blnSuite Then
                        strRequeteSQL = strRequeteSQL & " AND CREDIT = True"
                    Else
                        strRequeteSQL = strRequeteSQL & " WHERE CREDIT = True"
                    End If
            End Select
            DTResult = RecupererDonneesBase(strRequeteSQL, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

            Dim DR2 As DataRow
            For Each DR2 In DTResult.Rows
                Me.ListeCODEOPE_D.Add(DR2("ECR_CODEOPE").ToString & " - " & DR2("ECR_LIBOPE").ToString)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub RemplirCBE()
        ' Types are filled first because RemplirCBEGroupes filters the groups by the selected
        ' type.
        RemplirCBETypes()
        RemplirCBEGroupes()
    End Sub

    Private Sub AssignerValeursRegles()
        Try
            ' Each assignment raises the matching change handler, which writes the same value back
            ' into the rule.
            txtLIBELLE_REGLE.Text = RegleInstanciee.LibelleRegle
            txtECART_JOURS.Text = RegleInstanciee.EcartEnJours
            txtECART_MONTANT.Text = RegleInstanciee.EcartAuMontant
            chkNUMERO_DE_PIECE.Checked = RegleInstanciee.CorrespondanceParNumeroPiece
            chkREGROUPE.Checked = RegleInstanciee.CorrespondanceParRegroupement

            ' The side is shown without letting ChangementTypeDebitCredit clear the abbreviation
            ' or rebuild the lists.
            _blnAnnulerEvenement = True
            Select Case RegleInstanciee.DebitCredit
                Case "D"
                    cbeType.SelectedItem = "Débit"
                Case "C"
                    cbeType.SelectedItem = "Crédit"
            End Select
            _blnAnnulerEvenement = False

            ' Checking the box raises its CheckedChanged handler, which enables the amount editor
            ' before the amount is written into it.
            If RegleInstanciee.IsMontantMaxRenseigne Then
                CheckEditMONTANT_MAX.Checked = True
                txtMontantMaximum.Text = RegleInstanciee.MontantMax
            End If
            If RegleInstanciee.IsMontantMinRenseigne Then
                CheckEditMONTANT_MIN.Checked = True

                txtMontantMinimum.Text = RegleInstanciee.MontantMin
            End If

            ' Fills both lists from the stored codes; the available list is filtered by the side
            ' set just above.
            MiseAJourLBC(RegleInstanciee.CodesDOperation)

            ' The lettering is assigned last, after the events raised above have run.
            txtAbreviation.Text = RegleInstanciee.Lettrage

        Catch ex As Exception

        End Try

    End Sub

    Public Sub AssocierLBCAuxDataTables()
        ' Each listbox shows a DataView sorted on its single column. Rows added to or removed from
        ' the table appear in text order, so for "CODE - LIBELLE" entries the order follows the
        ' code.
        Dim DataViewA As New DataView(Me.DT_CODEOPE_A)
        DataViewA.Sort = "CODEOPE_A ASC"
        Me.lbcCODEOPE_A.DataSource = DataViewA
        Me.lbcCODEOPE_A.DisplayMember = "CODEOPE_A"
        Me.lbcCODEOPE_A.ValueMember = "CODEOPE_A"

        Dim DataViewD As New DataView(Me.DT_CODEOPE_D)
        DataViewD.Sort = "CODEOPE_D ASC"
        Me.lbcCODEOPE_D.DataSource = DataViewD
        Me.lbcCODEOPE_D.DisplayMember = "CODEOPE_D"
        Me.lbcCODEOPE_D.ValueMember = "CODEOPE_D"

    End Sub

    Public Sub MiseAJourLBC(Optional ByVal strCodesOpeAssocies As String = "")
        ' With codes, both lists are queried again: A holds exactly those operations, whatever
        ' their side, and D holds the operations of the rule's side outside them. With no
        ' argument, only the tables are resynced from the current lists.
        If Not strCodesOpeAssocies = "" Then
            Me.ListeCODEOPE_A.Clear()

            Me.strRequeteSQL = "SELECT * FROM OPERATION WHERE ECR_CODEOPE IN (" + strCodesOpeAssocies + ")"

            DTResult = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
            Dim DR As System.Data.DataRow
            For Each DR In DTResult.Rows
                Me.ListeCODEOPE_A.Add(DR("ECR_CODEOPE").ToString & " - " & DR("ECR_LIBOPE").ToString)
            Next

            Me.ListeCODEOPE_D.Clear()
            Me.strRequeteSQL = "SELECT * FROM OPERATION WHERE ECR_CODEOPE NOT IN (" + strCodesOpeAssocies + ")" & " AND "
            If RegleInstanciee.DebitCredit = "D" Then
                Me.strRequeteSQL = Me.strRequeteSQL & "DEBIT = True"
            Else
                Me.strRequeteSQL = Me.strRequeteSQL & "CREDIT = True"
            End If

            DTResult = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
            For Each DR In DTResult.Rows
                Me.ListeCODEOPE_D.Add(DR("ECR_CODEOPE").ToString & " - " & DR("ECR_LIBOPE").ToString)
            Next

        End If

        ' Syncing A also rebuilds CodesDOperation from list A, so the rule's codes always end up
        ' matching what the A listbox shows.
        subUpdateLBC_A()
        subUpdateLBC_D()

    End Sub

    Public Sub subUpdateLBC_D()
        Try
            ' The table is rebuilt from scratch from ListeCODEOPE_D; rows added directly to the
            ' table without going through the list would be lost here.
            Me.DT_CODEOPE_D.Clear()
            For Each comptoir As String In ListeCODEOPE_D
                Dim DR As DataRow = DT_CODEOPE_D.NewRow
                DR("CODEOPE_D") = comptoir
                DT_CODEOPE_D.Rows.Add(DR)
            Next
            Me.lbcCODEOPE_D.Refresh()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub MiseAJourCodesOpe()
        Dim ListeCodesOpe As String = String.Empty
        ' The code is taken as the first two characters of each entry and quoted for SQL. For
        ' example "12 - Virement" and "34 - Chèque" give "'12','34'", and an empty list gives "".
        For Each OPE As String In ListeCODEOPE_A
            ListeCodesOpe &= "'" & OPE.Substring(0, 2) & "',"
        Next
        ListeCodesOpe = ListeCodesOpe.TrimEnd(","c)

        RegleInstanciee.CodesDOperation = ListeCodesOpe

    End Sub

    Public Sub subUpdateLBC_A()
        Try
            ' Rebuilds DT_CODEOPE_A from ListeCODEOPE_A, then the rule's codes from the same list.
            Me.DT_CODEOPE_A.Rows.Clear()
            For Each comptoir As String In ListeCODEOPE_A
                Dim DR As DataRow = DT_CODEOPE_A.NewRow
                DR("CODEOPE_A") = comptoir
                DT_CODEOPE_A.Rows.Add(DR)
            Next

            MiseAJourCodesOpe()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Public Sub subAjouterAuGroupe()
        Try
            ' Moves the selected available entry into the rule. The table row, the list entry and
            ' the rule's codes are all updated, so the three stay consistent without a full
            ' requery.
            Dim comptoirChoisi As String = Me.lbcCODEOPE_D.SelectedValue.ToString

            SupprimeLigneDansDatatable(DT_CODEOPE_D, comptoirChoisi, 0)

            Dim DR As DataRow = DT_CODEOPE_A.NewRow
            DR("CODEOPE_A") = comptoirChoisi

            DT_CODEOPE_A.Rows.Add(DR)
            ListeCODEOPE_D.Remove(comptoirChoisi)
            ListeCODEOPE_A.Add(comptoirChoisi)
            MiseAJourBoutonsAjoutSuppr()

            MiseAJourCodesOpe()
            ' Selecting the moved entry in A lets the user move it straight back with the remove
            ' button.
            Me.lbcCODEOPE_A.SelectedValue = comptoirChoisi
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Public Sub subSupprimerDuGroupe()
        Try
            ' Mirror of subAjouterAuGroupe: the selected associated entry goes back to the
            ' available side, and the codes are rebuilt without it.
            Dim comptoirChoisi As String = Me.lbcCODEOPE_A.SelectedValue.ToString

            SupprimeLigneDansDatatable(DT_CODEOPE_A, comptoirChoisi, 0)

            Dim DR As DataRow = DT_CODEOPE_D.NewRow
            DR("CODEOPE_D") = comptoirChoisi

            DT_CODEOPE_D.Rows.Add(DR)
            ListeCODEOPE_A.Remove(comptoirChoisi)
            ListeCODEOPE_D.Add(comptoirChoisi)
            MiseAJourBoutonsAjoutSuppr()
            MiseAJourCodesOpe()

            Me.lbcCODEOPE_D.SelectedValue = comptoirChoisi
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub MiseAJourBoutonsAjoutSuppr()
        ' Each button is enabled only when its source list has rows and a selected value.
        If Me.DT_CODEOPE_A.Rows.Count = 0 Then
            Me.btnSupprimerDuGroupe.Enabled = False
        Else
            Me.btnSupprimerDuGroupe.Enabled = True
        End If

        If Me.DT_CODEOPE_D.Rows.Count = 0 Then
            Me.btnAjouterAuGroupe.Enabled = False
        Else
            Me.btnAjouterAuGroupe.Enabled = True
        End If

        If IsNothing(Me.lbcCODEOPE_D.SelectedValue) Then Me.btnAjouterAuGroupe.Enabled = False

        If IsNothing(Me.lbcCODEOPE_A.SelectedValue) Then Me.btnSupprimerDuGroupe.Enabled = False
    End Sub

    Public Sub subViderToutesLesListes()
        ' Only the lists are cleared; the tables, and so the listboxes, keep their rows until a
        ' subUpdateLBC call resyncs them.
        Me.ListeCODEOPE_A.Clear()
        Me.ListeCODEOPE_D.Clear()
    End Sub

    Public Sub subRemplirLBC()
        Try
            ' An existing rule always reloads from its own codes, ignoring TYPE_OPERATION.
            If Me.MODE = "MODIF" Then
                MiseAJourLBC(RegleInstanciee.CodesDOperation)
                Exit Sub
            End If
            If Not _blnPassagePersonnalise OrElse Not _blnChargementForm Then
                subViderToutesLesListes()
            End If

            Select Case TYPE_OPERATION
                Case "DEFAUT"
                    ' Default group: its stored codes become the rule's codes and its operations
                    ' fill list A. The available list and its buttons are hidden, so the codes
                    ' cannot be edited.
                    strRequeteSQL = String.Format("SELECT ECR_CODEOPE FROM GROUPE_OPERATION WHERE LIB_GROUPE_OPE = '{0}'", Replace(_LIB_GROUPE_OPE, "'", "''"))
                    DTResult = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

                    If DTResult.Rows.Count <> 0 Then
                        Me.RegleInstanciee.CodesDOperation = DTResult.Rows(0)("ECR_CODEOPE")

                        strRequeteSQL = String.Format("SELECT * FROM OPERATION WHERE ECR_CODEOPE IN ({0})", Me.RegleInstanciee.CodesDOperation)
                        DTResult = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

                        For Each DR As DataRow In DTResult.Rows
                            ListeCODEOPE_A.Add(DR("ECR_CODEOPE").ToString & " - " & DR("ECR_LIBOPE").ToString)
                        Next
                    End If
                    ' MiseAJourLBC with no argument only copies the lists into the tables and
                    ' rebuilds the codes from list A.
                    MiseAJourLBC()
                    LabelControl10.Visible = False
                    lbcCODEOPE_D.Visible = False
                    btnAjouterAuGroupe.Visible = False
                    btnSupprimerDuGroupe.Visible = False

                Case "PERSONNALISE"
                    ' Custom selection: the side's operations outside the rule's codes become
                    ' available, and the move controls are shown.
                    strRequeteSQL = "SELECT * FROM OPERATION WHERE "
                    Select Case Me.RegleInstanciee.DebitCredit
                        Case "D"
                            strRequeteSQL = strRequeteSQL & " DEBIT = True "
                        Case "C"
                            strRequeteSQL = strRequeteSQL & " CREDIT = True "
                    End Select

                    If Not Me.RegleInstanciee.CodesDOperation.Length = 0 Then
                        strRequeteSQL = strRequeteSQL & " AND ECR_CODEOPE NOT IN ( " & Me.RegleInstanciee.CodesDOperation & ")"
                    End If
                    DTResult = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                    Dim strChaine As String
                    For Each DR As DataRow In DTResult.Rows
                        strChaine = DR("ECR_CODEOPE").ToString & " - " & DR("ECR_LIBOPE").ToString
                        ' Entries already in A are skipped, so an operation never appears in both
                        ' lists.
                        If Not Me.ListeCODEOPE_A.Contains(strChaine) Then
                            ListeCODEOPE_D.Add(strChaine)
                        End If
                    Next
                    MiseAJourLBC()

                    LabelControl10.Visible = True
                    lbcCODEOPE_D.Visible = True
                    btnAjouterAuGroupe.Visible = True
                    btnSupprimerDuGroupe.Visible = True
            End Select


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub MiseAJourAbreviation()
        Try
            Dim strLettrage As String = String.Empty
            ' Each known group label has a fixed lettering code. CorrespondanceLettrage checks the
            ' same pairs, so the two must be changed together.
            Select Case _LIB_GROUPE_OPE
                Case "Echéance de prêt"
                    strLettrage = "ECHP"
                Case "Cartes débit"
                    strLettrage = "CTDB"
                Case "Domiciliations effets"
                    strLettrage = "DMEF"
                Case "Chèques paiement"
                    strLettrage = "CQPM"
                Case "Divers crédit"
                    strLettrage = "DVCD"
                Case "Divers débit"
                    strLettrage = "DVDB"
                Case "Impayés"
                    strLettrage = "IMPA"
                Case "Prélèvements débit"
                    strLettrage = "PVDB"
                Case "Virements émis"
                    strLettrage = "VREM"
                Case "Cartes crédit"
                    strLettrage = "CTCD"
                Case "Remises de chèques"
                    strLettrage = "RMCH"
                Case "LCR \ BOR"
                    strLettrage = "LCBO"
                Case "Prélèvements crédit"
                    strLettrage = "PVCD"
                Case "Virements reçus"
                    strLettrage = "VRRC"
                ' An unknown label, including the empty one, keeps the lettering the rule already
                ' has.
                Case Else
                    strLettrage = RegleInstanciee.Lettrage
            End Select
            txtAbreviation.Text = strLettrage
        Catch ex As Exception
            MsgBox(ex.Message)
            ' On an error the abbreviation falls back to the fixed text "ABRV".
            txtAbreviation.Text = "ABRV"
        End Try


    End Sub


    Private Sub SupprimeLigneDansDatatable(ByRef DataTableAModifier As DataTable, ByVal strIntitule As String, ByVal intPositionDansTable As Integer)
        ' Nothing is removed for a missing or empty table or an empty label.
        If DataTableAModifier Is Nothing Then Exit Sub
        If DataTableAModifier.Rows.Count = 0 Then Exit Sub
        If strIntitule.Length = 0 Then Exit Sub

        Dim intIndex As Integer = 0
        For Each DR As DataRow In DataTableAModifier.Rows
            Dim strEcart As String = DR.ItemArray(intPositionDansTable).ToString
            If strEcart = strIntitule Then
                ' Only the first matching row is removed, and the loop exits at once. Going on
                ' with For Each after changing the Rows collection would fail on the next step.
                DataTableAModifier.Rows.RemoveAt(intIndex)
                Exit Sub
            End If
            intIndex = intIndex + 1
        Next
    End Sub

    Public Function fctCreeDepuisUnGroupePredefini(ByVal RegleInput As Regle) As Boolean
        Try
            ' Finds a group whose stored codes equal the rule's codes exactly, character for
            ' character, on the same side. An error shows a message and the function returns
            ' False.
            Dim debit_credit As Boolean = False
            If RegleInput.DebitCredit = "D" Then debit_credit = True

            Dim DT_GROUPE As DataTable
            ' Formatting a Boolean yields "True" or "False", so this form of the query always uses
            ' the True/False literal.
            Dim strREQUETE_GROUPE As String = String.Format("SELECT * FROM GROUPE_OPERATION WHERE ECR_CODEOPE = '{0}' AND DEBIT_CREDIT = {1}", RegleInput.CodesDOperation.Replace("'", "''"), debit_credit)
            DT_GROUPE = RecupererDonneesBase(strREQUETE_GROUPE, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

            If DT_GROUPE.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function CorrespondanceLettrage(ByVal strLibelleOperation As String, ByVal strLettrageOperation As String) As Boolean
        ' True only for the fixed label/lettering pairs also used by MiseAJourAbreviation; any
        ' other pair returns False.
        If strLibelleOperation = "Echéance de prêt" AndAlso strLettrageOperation = "ECHP" Then Return True
        If strLibelleOperation = "Cartes débit" AndAlso strLettrageOperation = "CTDB" Then Return True
        If strLibelleOperation = "Domiciliations effets" AndAlso strLettrageOperation = "DMEF" Then Return True
        If strLibelleOperation = "Chèques paiement" AndAlso strLettrageOperation = "CQPM" Then Return True
        If strLibelleOperation = "Impayés" AndAlso strLettrageOperation = "IMPA" Then Return True
        If strLibelleOperation = "Prélèvements débit" AndAlso strLettrageOperation = "PVDB" Then Return True
        If strLibelleOperation = "Virements émis" AndAlso strLettrageOperation = "VREM" Then Return True
        If strLibelleOperation = "Cartes crédit" AndAlso strLettrageOperation = "CTCD" Then Return True
        If strLibelleOperation = "Remises de chèques" AndAlso strLettrageOperation = "RMCH" Then Return True
        If strLibelleOperation = "LCR \ BOR" AndAlso strLettrageOperation = "LCBO" Then Return True
        If strLibelleOperation = "Prélèvements crédit" AndAlso strLettrageOperation = "PVCD" Then Return True
        If strLibelleOperation = "Virements reçus" AndAlso strLettrageOperation = "VRRC" Then Return True
        If strLibelleOperation = "Divers crédit" AndAlso strLettrageOperation = "DVCD" Then Return True
        If strLibelleOperation = "Divers débit" AndAlso strLettrageOperation = "DVDB" Then Return True
        Return False
    End Function


    Public Function reconstruireECR_CODEOPE(ByVal strECR_CODEOPE_Input As String) As String
        Dim ArrayCodesOpe As String()
        Dim ListeYC As List(Of String)
        Dim Savings As String
        Dim ChaineTravail As String
        Dim StringBuilder As String
        Dim COPE As String

        Try

            ' Sorts the comma-separated items so that two lists in a different order compare
            ' equal. For example "'34','12'" becomes "'12','34'". Items are not trimmed, so "'12',
            ' '34'" keeps its space and does not match.
            ChaineTravail = strECR_CODEOPE_Input
            ArrayCodesOpe = ChaineTravail.Split(","c)
            ListeYC = New List(Of String)

            For Each Savings In ArrayCodesOpe
                ListeYC.Add(Savings)
            Next
            ListeYC.Sort()

            StringBuilder = ""
            For Each COPE In ListeYC
                StringBuilder = StringBuilder & COPE & ","
            Next
            StringBuilder = StringBuilder.TrimEnd(","c)
            Return StringBuilder

        Catch ex As Exception
            ' On any error the input is returned unchanged.
            Return strECR_CODEOPE_Input
        End Try
    End Function

    Public Function fctCreeDepuisUnGroupePredefini() As Boolean
        Try
            Dim blnDebitCredit As String = String.Empty

            ' A side other than "D" or "C" leaves the literal empty; the query then fails and the
            ' catch returns False.
            Select Case RegleInstanciee.DebitCredit
                Case "D"
                    blnDebitCredit = If(fctBddReleveSql(), "1", "True")
                Case "C"
                    blnDebitCredit = If(fctBddReleveSql(), "0", "False")
            End Select

            Dim DT_GROUPE As DataTable
            Dim strREQUETE_GROUPE As String = String.Format("SELECT * FROM GROUPE_OPERATION WHERE DEBIT_CREDIT = {0} ", blnDebitCredit)
            DT_GROUPE = RecupererDonneesBase(strREQUETE_GROUPE, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

            If DT_GROUPE.Rows.Count = 0 Then Return False

            If DT_GROUPE.Rows.Count > 0 Then

                ' Both the rule's codes and each group's codes are put in sorted order, so the
                ' match ignores the order in which codes were stored.
                Dim strECR_CODEOPE_REGLE As String = reconstruireECR_CODEOPE(RegleInstanciee.CodesDOperation)
                For Each dr As DataRow In DT_GROUPE.Rows
                    Dim strECR_CODEOPE_GROUPE As String = reconstruireECR_CODEOPE(dr("ECR_CODEOPE").ToString)
                    If strECR_CODEOPE_REGLE = strECR_CODEOPE_GROUPE Then
                        Dim strLIBGROUPEOPE As String = dr("LIB_GROUPE_OPE").ToString
                        ' Equal codes are not enough: the rule's lettering must also be the one
                        ' MiseAJourAbreviation gives for that group's label.
                        If CorrespondanceLettrage(strLIBGROUPEOPE, RegleInstanciee.Lettrage) Then
                            _LIB_GROUPE_OPE = dr("LIB_GROUPE_OPE")
                            ' The matched label is stored twice: once as the current group and
                            ' once as its saved copy.
                            _LIB_GROUPE_OPE_Backup = _LIB_GROUPE_OPE

                            Return True
                        End If
                    End If
                Next
            End If
            Return False

        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub subViderLesDataTablesPersonnalisees()
        ' Empties the listboxes only; ListeCODEOPE_A and ListeCODEOPE_D are untouched and will
        ' refill the tables on the next subUpdateLBC call.
        Me.DT_CODEOPE_A.Rows.Clear()
        Me.DT_CODEOPE_D.Rows.Clear()
    End Sub

    Private Sub MiseAJourType()
        Try
            ' Only a default group sets the side. The first matching group row gives the
            ' DEBIT_CREDIT value.
            If TYPE_OPERATION = "DEFAUT" Then
                Dim STRDEBITCREDIT As String = String.Empty

                strRequeteSQL = String.Format("SELECT DEBIT_CREDIT FROM GROUPE_OPERATION WHERE LIB_GROUPE_OPE = '{0}'", Replace(_LIB_GROUPE_OPE, "'", "''"))
                DTResult = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
                STRDEBITCREDIT = DTResult.Rows.Item(0)("DEBIT_CREDIT").ToString
                Select Case STRDEBITCREDIT
                    Case "True"
                        ' This assignment is not wrapped in _blnAnnulerEvenement, so
                        ' ChangementTypeDebitCredit also runs if the selection actually changes.
                        cbeType.SelectedItem = "Débit"
                        RegleInstanciee.DebitCredit = "D"
                    Case "False"
                        cbeType.SelectedItem = "Crédit"
                        RegleInstanciee.DebitCredit = "C"
                End Select


            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub RemplirChampsDuGroupe()
        ' The side is set before the abbreviation is recomputed.
        MiseAJourType()
        MiseAJourAbreviation()
    End Sub

    '-----------------------------------------------------------------------------------------
    ' METHODES EVENEMENTIELLES
    '-----------------------------------------------------------------------------------------
    Private Sub SupprimeDuGroupe(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerDuGroupe.Click
        subSupprimerDuGroupe()
    End Sub

    Private Sub AjouterAuGroupe(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAjouterAuGroupe.Click
        subAjouterAuGroupe()
    End Sub

    Private Sub ChangementGroupeOpe(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeGroupe.SelectedIndexChanged

        ' Ignored while a constructor fills the combo, so the initial SelectedIndex = 0 does not
        ' run a rebuild.
        If _blnDansNew Then Exit Sub

        ' The empty entry clears the codes, so the lists rebuilt below start with nothing
        ' associated.
        If cbeGroupe.SelectedIndex = 0 Then RegleInstanciee.CodesDOperation = ""
        ' Groups in this list are debit and every other label is credit. The guard keeps the type
        ' handler from clearing the abbreviation and replacing the group list while a group is
        ' being chosen.
        _blnAnnulerEvenement = True
        Select Case Me.cbeGroupe.SelectedItem.ToString

            Case ""
            Case "Virements émis", "Prélèvements débit", "Impayés", "Chèques paiement", "Domiciliations effets", "Cartes débit", "Echéance de prêt", "Divers débit"
                cbeType.SelectedItem = "Débit"
            Case Else
                cbeType.SelectedItem = "Crédit"

        End Select
        _blnAnnulerEvenement = False


        ' The label is stored before MiseAJourAbreviation and RemplirChampsDuGroupe, which read
        ' it.
        _LIB_GROUPE_OPE = CType(Me.cbeGroupe.SelectedItem, String)
        MiseAJourListes(CType(Me.cbeGroupe.SelectedItem, String))
        MiseAJourAbreviation()
        RemplirChampsDuGroupe()
        ' For non-empty codes this requeries both lists from the codes and the rule's side,
        ' replacing what MiseAJourListes put in them; empty codes only resync the tables.
        MiseAJourLBC(RegleInstanciee.CodesDOperation)
        MiseAJourBoutonsAjoutSuppr()

    End Sub

    Private Sub ChangementTypeDebitCredit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeType.SelectedIndexChanged
        ' Skipped when the code itself sets the selection under _blnAnnulerEvenement.
        If _blnAnnulerEvenement Then Exit Sub
        Select Case Me.cbeType.SelectedItem.ToString
            Case "Débit"
                Me.RegleInstanciee.DebitCredit = "D"
                ' InStr returns 0 when there is no "-". A debit prefixes one to each bound ("150"
                ' becomes "-150", "" becomes "-"), and a credit removes every "-" ("-150" becomes
                ' "150").
                If InStr(Me.txtMontantMaximum.Text, "-") = 0 Then
                    txtMontantMaximum.Text = "-" & txtMontantMaximum.Text
                End If
                If InStr(Me.txtMontantMinimum.Text, "-") = 0 Then
                    txtMontantMinimum.Text = "-" & txtMontantMinimum.Text
                End If
            Case "Crédit"
                Me.RegleInstanciee.DebitCredit = "C"
                If InStr(txtMontantMaximum.Text, "-") > 0 Then
                    txtMontantMaximum.Text = txtMontantMaximum.Text.Replace("-", "")
                End If
                If InStr(txtMontantMinimum.Text, "-") > 0 Then
                    txtMontantMinimum.Text = txtMontantMinimum.Text.Replace("-", "")
                End If
        End Select


        ' Changing the side by hand clears the abbreviation; during load the stored lettering is
        ' kept.
        If Not _blnChargementForm Then
            txtAbreviation.Text = ""
        End If


        ' The group list is refiltered for the new side. Its SelectedIndex = 0 raises
        ' ChangementGroupeOpe unless a constructor is running.
        RemplirCBEGroupes()

        ' While an existing rule loads, its stored codes are kept instead of being replaced by the
        ' full list for the side.
        If MODE = "MODIF" AndAlso _blnChargementForm Then Exit Sub

        ' Associated list cleared and every operation of the side offered as available; syncing A
        ' then leaves the rule's codes empty.
        MiseAJourListes("")
        MiseAJourLBC()
        MiseAJourBoutonsAjoutSuppr()
    End Sub

    Private Sub CheckEditMONTANT_MIN_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEditMONTANT_MIN.CheckedChanged
        ' The flag on the rule and the editor's enabled state follow the checkbox. Validation
        ' compares the bounds only when both flags are set.
        RegleInstanciee.IsMontantMinRenseigne = Me.CheckEditMONTANT_MIN.Checked
        txtMontantMinimum.Enabled = Me.CheckEditMONTANT_MIN.Checked
    End Sub

    Private Sub CheckEditMONTANT_MAX_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEditMONTANT_MAX.CheckedChanged
        RegleInstanciee.IsMontantMaxRenseigne = Me.CheckEditMONTANT_MAX.Checked
        txtMontantMaximum.Enabled = Me.CheckEditMONTANT_MAX.Checked

    End Sub

    '----------------------------------------------------------------------------------------------------------------------------
    ' CONTEXTUEL
    '----------------------------------------------------------------------------------------------------------------------------
    Private Sub FormAjoutRegleRapprochement_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Help parameters are set before the request is passed to the main form's help handler,
        ' which presumably reads them.
        Aide.AideMajParametres("-1", "#RAPPRO_REGLE", "RAPPROCHEMENT")
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub
    '-----------------------------------------------------------------------------------------
    ' ENREGISTREMENTS
    '-----------------------------------------------------------------------------------------
    Private Sub LanceEnregistrerEtDupliquer(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnregistrerEtDupliquer.Click

        Try
            ' After a successful save, the form stays open with the same settings so that a
            ' similar rule can be created.
            If fctVerificationDesChampsAvantEnregistrement() Then
                Call Enregistrement()
                ' Set after Enregistrement, which clears it, so that it applies to the next save:
                ' the copy is then checked for uniqueness like a new rule.
                _blnDupliquer = True
                ReinitialiserChamps()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub ReinitialiserChamps()
        ' Clearing the text raises its handler, which empties the rule's label, so a new label
        ' must be typed before the copy can be saved.
        Me.txtLIBELLE_REGLE.Text = ""
        Me.txtLIBELLE_REGLE.Enabled = True
        Me.txtLIBELLE_REGLE.Focus()

        ' Only these fields are reset; codes, side, tolerances and amounts are kept for the copy.
        ' Devise and LibelleEcriture receive the literal text "NULL".
        RegleInstanciee.IsConstruiteDepuisUneTable = False
        RegleInstanciee.LibelleRegle = ""
        RegleInstanciee.Devise = "NULL"
        RegleInstanciee.LibelleEcriture = "NULL"
    End Sub

    Private Function fctVerificationDesChampsAvantEnregistrement() As Boolean
        Try
            ' Checks run in this order, and the first failure shows its alert and returns False.
            ' The later checks may still write the side and the priority index into the rule
            ' before all checks pass.
            If RegleInstanciee.IsLibelleRegleRenseigne = False Then
                Alerte1.AlerteAfficherMessage(5551, "", "", "")
                Me.txtLIBELLE_REGLE.Focus()
                Return False
            End If
            ' Label and rule uniqueness are checked only for a new rule or a duplicate; an edited
            ' rule may keep its own label.
            If Me.MODE = "NEW" OrElse _blnDupliquer Then
                If RegleInstanciee.IsLibelleReglePresentDansTable Then
                    Alerte1.AlerteAfficherMessage(5556, "", "", "")
                    Me.txtLIBELLE_REGLE.Focus()
                    Return False
                End If
            End If
            If MODE = "NEW" OrElse _blnDupliquer Then
                If RegleInstanciee.IsPresenteDansTable = True Then
                    Alerte1.AlerteAfficherMessage(5557, "", "", "")
                    Return False
                End If
            End If
            If Not RegleInstanciee.IsLibelleEcritureRenseigne Then
            End If
            If RegleInstanciee.IsEcartAuMontantRenseigne = False Then
                Alerte1.AlerteAfficherMessage(5545, "", "", "")

                Return False
            End If
            If RegleInstanciee.IsEcartEnJoursRenseigne = False Then
                Alerte1.AlerteAfficherMessage(5546, "", "", "")

                Return False
            End If

            ' A side missing from the rule is taken from the type combo; the save is refused only
            ' if nothing is selected there.
            If Not RegleInstanciee.IsDebitCreditRenseigne Then
                If IsNothing(cbeType.SelectedItem) Then
                    Alerte1.AlerteAfficherMessage(5543, "", "", "")
                    Me.cbeType.Focus()
                    Return False
                Else
                    Dim DebitOuCredit As String = Me.cbeType.SelectedItem.ToString
                    Select Case DebitOuCredit
                        Case "Débit"
                            RegleInstanciee.DebitCredit = "D"
                        Case "Crédit"
                            RegleInstanciee.DebitCredit = "C"
                    End Select
                End If
            End If
            If Not RegleInstanciee.IsDeviseRenseigne Then
            End If
            If Not RegleInstanciee.IsIDCompteRenseigne Then
                ' ET CONTRE TOUTE ATTENTE, IL RESTE POSSIBLE DE REMONTER, POUR FAIRE LA RECHERCHE GENERALE
                ' ON A QUE LE LIBELLE D'OP, ABORDER LA RECHERCHE PAR UN SEUL COMPTE PEUT ETRE RISQUE ? MONO
                ' PUIS MULTI-COMPTE ?
            End If
            If RegleInstanciee.IsIndiceDePrioriteRenseigne Then
                ' SI ON VEUT FORCER L'INDICE DE PRIO ???
            End If
            ' The priority index is regenerated only when IsIndiceDePrioriteRenseigne is True.
            If RegleInstanciee.IsIndiceDePrioriteRenseigne Then
                RegleInstanciee.GenererIndiceDePriorite()
            End If
            If RegleInstanciee.IsLettrageRenseigne = False Then
                Alerte1.AlerteAfficherMessage(5549, "", "", "")

                Me.txtAbreviation.Focus()
                Return False
            End If
            Dim blnMontantMinRenseigne As Boolean = RegleInstanciee.IsMontantMinRenseigne
            Dim blnMontantMaxRenseigne As Boolean = RegleInstanciee.IsMontantMaxRenseigne
            ' The bounds are compared only when both are checked. For example, a credit rule with
            ' minimum 200 and maximum 100 is refused.
            If RegleInstanciee.MontantMin > RegleInstanciee.MontantMax AndAlso RegleInstanciee.IsMontantMaxRenseigne AndAlso RegleInstanciee.IsMontantMinRenseigne Then
                Alerte1.AlerteAfficherMessage(5555, "", "", "")

                txtMontantMinimum.Focus()
                Return False
            End If
            ' A rule must have at least one associated operation code.
            If RegleInstanciee.CodesDOperation.Length = 0 Then
                Alerte1.AlerteAfficherMessage(5554, "", "", "")
                Return False
            End If
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    Private Sub Enregistrement()
        ' The flag is set only after Save returns; an exception from Save propagates to the
        ' caller's catch and leaves it unchanged.
        RegleInstanciee.Save()
        blnChangementDansLaRegle = True
        If _blnDupliquer Then _blnDupliquer = False
    End Sub

    Private Sub LanceEnregistrement(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnregistrer.Click

        Try
            If fctVerificationDesChampsAvantEnregistrement() Then
                Call Enregistrement()

                ' Closes the modal dialog only after a successful save.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LanceQuitterLaForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitter.Click
        ' Quitting also returns OK, so callers read blnChangementDansLaRegle rather than
        ' DialogResult to know whether a save happened.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub AppuiSurEchap(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case (e.KeyCode)
                Case Keys.Escape
                    ' When saving is active, Escape asks for confirmation and saves if the fields
                    ' pass validation. Otherwise Escape closes the dialog with OK, like the quit
                    ' button.
                    If _blnEnregistrementActive Then
                        Dim MSGReponse As MsgBoxResult = Alerte1.AlerteAfficherMessage(7117, "", "", "")

                        If MSGReponse = MsgBoxResult.Yes Then
                            If fctVerificationDesChampsAvantEnregistrement() Then
                                Call Enregistrement()
                            End If
                        End If
                    Else
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub

    '----------------------------------------------
    ' INFOS TEXTUELLES
    '----------------------------------------------


    Private Sub txtLIBELLE_REGLE_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLIBELLE_REGLE.EditValueChanged
        ' The label follows each edit, so the validation checks read the current text.
        If Not IsNothing(RegleInstanciee) Then
            RegleInstanciee.LibelleRegle = txtLIBELLE_REGLE.Text
        End If
    End Sub

    '-------------------------------
    ' PARAMETRES DE LA REGLE
    Private Sub txtECART_JOURS_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtECART_JOURS.EditValueChanged
        If Not IsNothing(RegleInstanciee) Then
            ' An empty field counts as 0 days; any other text goes through Integer.Parse.
            If txtECART_JOURS.Text.Length = 0 Then
                RegleInstanciee.EcartEnJours = 0
            Else
                RegleInstanciee.EcartEnJours = Integer.Parse(Me.txtECART_JOURS.Text)
            End If

        End If
    End Sub

    Private Sub txtECART_MONTANT_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtECART_MONTANT.EditValueChanged
        If Not IsNothing(RegleInstanciee) Then
            If Me.txtECART_MONTANT.Text.Length = 0 Then
                RegleInstanciee.EcartAuMontant = 0D
            Else
                ' CDec parses with the current culture's number format, so the decimal separator
                ' must match the user's settings.
                RegleInstanciee.EcartAuMontant = CDec(Me.txtECART_MONTANT.Text)
            End If
        End If
    End Sub
    '--------------------

    Private Sub chkNUMERO_DE_PIECE_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNUMERO_DE_PIECE.EditValueChanged
        If Not IsNothing(RegleInstanciee) Then
            RegleInstanciee.CorrespondanceParNumeroPiece = Me.chkNUMERO_DE_PIECE.Checked
        End If
    End Sub

    Private Sub chkREGROUPE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkREGROUPE.CheckedChanged
        If Not IsNothing(RegleInstanciee) Then
            RegleInstanciee.CorrespondanceParRegroupement = Me.chkREGROUPE.Checked
        End If
    End Sub

    Private Sub txtAbreviation_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAbreviation.EditValueChanged
        If Not IsNothing(RegleInstanciee) Then
            RegleInstanciee.Lettrage = txtAbreviation.Text
        End If
    End Sub

    Private Sub txtMontantMinimum_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMontantMinimum.EditValueChanged
        If Not IsNothing(RegleInstanciee) Then
            ' Text that is empty after removing "-" counts as 0, so a lone "-" left by the debit
            ' prefix does not reach CDec.
            If Me.txtMontantMinimum.Text.Replace("-", "").Length = 0 Then
                RegleInstanciee.MontantMin = 0D
            Else
                RegleInstanciee.MontantMin = CDec(Me.txtMontantMinimum.Text)
            End If
        End If
    End Sub
    Private Sub txtMontantMaximum_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMontantMaximum.EditValueChanged
        If Not IsNothing(RegleInstanciee) Then
            ' Same rule as the minimum: "" or "-" gives 0, otherwise the signed text is converted
            ' with CDec.
            If Me.txtMontantMaximum.Text.Replace("-", "").Length = 0 Then
                RegleInstanciee.MontantMax = 0D
            Else
                RegleInstanciee.MontantMax = CDec(Me.txtMontantMaximum.Text)
            End If
        End If
    End Sub

End Class

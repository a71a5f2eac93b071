' Builds and tears down the group destination form. The constructor first sets the form's fields
' to their starting values, then runs InitializeComponent, applies the caller's B2B flag and
' prefills the group box from the current search element. In edit mode it then reads the
' destination and account identifiers from the row selected in DataGrid1. Dispose releases the
' designer components container before the base disposal.
Imports TurboDLL
Imports ControlUtil
Imports DevExpress.XtraEditors.Controls

Partial Public Class FormDestinataireDDGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When blnModif is True the selected DataGrid1 row is read through its ID_DEST and DOD_CODE
    ''' columns, so a selected row is expected; intIdBanque1 of -1 means no bank was supplied.
    ''' </summary>
    Public Sub New(ByVal blnIsB2bPP As Boolean, Optional ByRef blnModif As Boolean = False, Optional ByVal intIdBanque1 As Integer = -1)
        lblGroupeVideDataGridAutreGroupe = New System.Windows.Forms.Label()
        _intListeIdNouveauxMandats = New List(Of Integer)()
        objTableCodesBenef = New DataTable()
        objTableCodesPays = New DataTable()
        objTableCodesBanques = New DataTable()
        objTableCodesPaysBanque = New DataTable()
        objTabledestinataire = New DataTable()
        objTableTemp = New DataTable()
        objTableGroupesCompteSelectionne = New DataTable()
        objTableCopieGroupe = New DataTable()
        objDataTableDesMandatsDuCompteSelectionne = New DataTable()
        blnActiverEventCboLeave = False
        blnActiverEventCboSelectChanged = False
        blnNouveau = False
        Dim objElementRecherche As Object()
        Dim rowSelection As DataRow
        ' Both arrays hold 17 entries with positions 12, 15 and 16 starting at "0", and
        ' donneesBase starts identical to donnees.
        donnees = New String() {"", "", "", "", "", "", "", "", "", "", "", "", "0", "", "", "0", "0"}
        donneesBase = New String() {"", "", "", "", "", "", "", "", "", "", "", "", "0", "", "", "0", "0"}
        intIdDest = -1
        intIdBanque = -1
        intIdCompte = -1
        intIdBanqueTampon = -1
        strLibelleBanqueInitial = ""
        blnMajBanque = True
        blnModifAutorisee = True
        blnAjouterDestASocieteSelectionnee = False
        strGroupe = ""
        blnPoserQuestion = True
        intEtatAffichageGroupes = 0
        ' The values 2, 4 and 8 are distinct bits, while intEtatAffichageGroupes starts at 0,
        ' which matches none of them.
        AUTRES_GROUPES_DETAILLE = 2
        AUTRES_GROUPES_REDUIT = 4
        AUCUN_AUTRE_GROUPE = 8
        intRowHandleMandat = -1
        lblMandatVideDataGridMandat = New System.Windows.Forms.Label()
        objEtatMandat = clsGestionEtatMandat.getInstance()
        objTypeMandat = New clsTypeMandat()
        intHauteurFormLocale = 834
        intHauteurGbxGroupLocale = 317
        intHauteurGbxReference = 204
        blnPrelevementAuto = False
        DatePremierPrelevement = Nothing
        DateDernierPrelevement = Nothing
        intNbPrelevements = -1
        blnPrelevementsPermanents = False
        intPeriodicite = -1
        DateDernierPrelevementEffectue = Nothing
        gstrAncienBIC = ""
        gstrAncienIBAN = ""
        gblnpremierupdatebanque = True
        DTResult = Nothing
        strRequeteSQL = Nothing
        blnActiverEvenement = True
        intHauteurPanelControl1 = 734
        ' This False default is replaced by the caller's flag once InitializeComponent has run.
        blnIsB2b = False

        InitializeComponent()

        blnIsB2b = blnIsB2bPP
        objElementRecherche = Recherche.RechercheRecupererElementRecherche()
        If objElementRecherche IsNot Nothing Then
            strGroupe = CStr(objElementRecherche(0))
        End If
        ' strGroupe keeps the search value either way; only the text box copy is skipped.
        If Not TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
            txtGroupe.Text = strGroupe
        End If
        Dim vueGrille As DevExpress.XtraGrid.Views.Grid.GridView
        If blnModif Then
            vueGrille = DataGrid1.DatagridRecupererView()
            rowSelection = DataGrid1.DataGridRecupererLigneSelectionnee(vueGrille)
            intIdDest = CInt(rowSelection("ID_DEST"))
            intIdCompte = CInt(rowSelection("DOD_CODE"))
            ' For example, New(False, True, 5) sets intIdBanqueTampon to 5, while the same bank id
            ' with blnModif False leaves it at -1.
            If intIdBanque1 <> -1 Then
                intIdBanqueTampon = intIdBanque1
            End If
        End If
        Me.Icon = General.IconeSuiteEntreprise
        Dim ctlForm As System.Windows.Forms.Control = Me
        ' The translation pass runs last, with the form itself as the root control.
        TurboDLL.General.GeneralRechercherControlATraduire(ctlForm)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class

' Sets up the search panel for the detailed treasury table report inside the Recherche module. The
' shared fields hold the panel's editors and layout items. The configuration routine first runs
' the panel-creation routine. It then reads a display flag from an INI file beside the executable
' into a global setting and mirrors that setting onto the forecast-entries checkbox. The global
' keeps its value after the routine ends, so other code can read the same setting.
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports DevExpress.XtraEditors.Controls
Imports System.IO
Imports System.Drawing.Text
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports ControlUtil

Partial Module Recherche

#Region "Release IHM"

    ''' <summary>
    ''' These Friend WithEvents fields let Handles clauses anywhere in the partial module react to
    ''' the controls. None of them is assigned in this file, so code that touches them depends on
    ''' their having been created first.
    ''' </summary>
    Friend WithEvents lcselectionReleveTabTreso As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ceselectionReleveTabTresoSoldePrevisionnel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceselectionReleveTabTresoSoldeComptable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceselectionReleveTabTresoSoldeValeur As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents deselectionReleveTabTresoDateDebutMin As ControlUtil.DateEditSuite
    Friend WithEvents cboselectionReleveTabTresoPeriode As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionReleveTabTresoDevise As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionReleveTabTresoBanque As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionReleveTabTresoCompteBancaire As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionReleveTabTresoSociete As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionReleveTabTreso As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionReleveTabTresoSociete As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveTabTresoCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveTabTresoBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveTabTresoDevise As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionReleveTabTreso1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionReleveTabTreso2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionReleveTabTresoPeriode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveTabTresoDateDebutMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveTabTresoDateDebutMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionReleveTabTreso3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionReleveTabTresoSoldeValeur As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionReleveTabTreso6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionReleveTabTresoSoldeComptable As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveTabTresoSoldePrevisionnel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionReleveTabTreso5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionReleveTabTreso4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents sliselectionReleveTabTresoMultiDevise As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents teselectionReleveTabTresoDateDebutMax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pcselectionReleveTabTreso As DevExpress.XtraEditors.PanelControl

    Friend WithEvents ceselectionReleveTabTresoInclueComptePlacement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciselectionReleveTabTresoInclureComptePlacement As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents lueselectionReleveTabTresoGroupeCompte As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lciselectionReleveTabTresoGroupeCompte As DevExpress.XtraLayout.LayoutControlItem


    ''' <summary>
    ''' This checkbox is the only control whose state this file sets; its Checked value follows the
    ''' global forecast-entries flag.
    ''' </summary>
    Friend WithEvents ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles As CheckEdit
#End Region

#Region "Configuration"

    ''' <summary>
    ''' The panel-creation call comes before any access to the checkbox field, so the checkbox is
    ''' set only after the panel has been built.
    ''' </summary>
    Private Sub RechercheConfigurerPanelRechercheREL_TABLEAU_DE_TRESORERIE_DETAILLE()

        RechercheCreerPanelRechercheREL_TABLEAU_DE_TRESORERIE_DETAILLE()

        ' Application.StartupPath is the executable's folder, so the file is looked for beside the
        ' program and not in the current working directory.
        Dim CheminComplet As String = Path.Combine(Application.StartupPath, "bpeuro.ini")

        Dim ini As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(CheminComplet)

        ' When the file is absent the global is left unchanged, so whatever value it already held
        ' decides the checkbox below.
        If (IO.File.Exists(CheminComplet)) Then
            ' A missing key falls back to "-1", which leaves the box unchecked. Text that is not
            ' numeric makes CInt throw, and the checkbox step is then never reached.
            General.gintAfficherEcrituresPrevisionnelles = CInt(ini.LireINI("GENERAL", "AfficherEcrituresPrevisionnelles", "-1"))
        End If

        ' Only a value of exactly 1 checks the box. For example, 1 gives checked, while 0, -1 or 2
        ' all give unchecked.
        If General.gintAfficherEcrituresPrevisionnelles = 1 Then
            ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Checked = True
        Else
            ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Checked = False
        End If

    End Sub

#End Region

End Module

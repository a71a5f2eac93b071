' Declares the controls of an entry-search panel and prepares the treasury-table selection
' options. The search panel is made of paired check boxes and date pickers for operation-date and
' value-date bounds, two operation-type combo boxes, two text fields, minimum and maximum amount
' boxes and an activate button, all placed through DevExpress layout items. The routine first runs
' the panel creation routine, then sets four balance check boxes. Their starting states come from
' a global setting, saved preferences and a module licence, with a fallback that keeps at least
' one option checked.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports TurboDLL.DB
Imports System.Data.SqlClient
Imports TurboDLL.General
Imports ControlUtil.GrilleUtil
Imports ControlUtil.ControlUtil
Imports TurboDLL

Imports DBNull = System.DBNull
Imports TurboDLL.AlphaCode
Imports TurboDLL.Object
Imports SuiteEntreprise.Releves.Relevecommun
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports TurboDLL.Devise


Partial Module Recherche


    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and Friend makes them
    ''' reachable from anywhere in the assembly; the name prefixes tell the control kind apart (lc
    ''' layout control, ce check box, de date picker, cbo combo, tan text, tm amount).
    ''' </summary>
    Friend WithEvents lcsearchReleveEcritures As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents sbsearchReleveEcrituresBoutonActiver As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cesearchReleveEcrituresDateOpeMax As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cesearchReleveEcrituresDateOpeMin As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cesearchReleveEcrituresDateValMax As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cesearchReleveEcrituresDateValMin As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents desearchReleveEcrituresDateValMax As DevExpress.XtraEditors.DateEdit
    Friend WithEvents desearchReleveEcrituresDateValMin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents desearchReleveEcrituresDateOpeMax As DevExpress.XtraEditors.DateEdit
    Friend WithEvents desearchReleveEcrituresDateOpeMin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cbosearchReleveEcrituresTypeOpeGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cbosearchReleveEcrituresTypeOpeDetaille As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents tansearchReleveEcrituresNumPiece As ControlUtil.TextboxAlphaNum
    Friend WithEvents tansearchReleveEcrituresLibRefCommentaire As ControlUtil.TextboxAlphaNum
    Friend WithEvents tmsearchReleveEcrituresMontantMax As ControlUtil.TextboxMontant
    Friend WithEvents tmsearchReleveEcrituresMontantMin As ControlUtil.TextboxMontant
    Friend WithEvents lcgsearchReleveEcritures As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Layout items only position their editors inside the group; hiding or resizing an item
    ''' affects the editor it wraps, not the editor's value.
    ''' </summary>
    Friend WithEvents lcisearchReleveEcrituresMontantMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchReleveEcrituresMontantMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchReleveEcrituresLibRefCommentaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchReleveEcrituresNumPiece As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchReleveEcrituresTypeOpeDetaille As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchReleveEcrituresDateEditDateOpeMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchReleveEcrituresDateEditDateOpeMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchReleveEcrituresDateEditDateValMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchReleveEcrituresDateEditDateValMax As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Empty-space and simple-label items carry no data, serving only as spacing and as the
    ''' "du"/"au" style captions between date bounds.
    ''' </summary>
    Friend WithEvents esisearchReleveEcritures4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchReleveEcrituresChekEditDateValMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchReleveEcrituresCheckEditDateValMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents slisearchReleveEcrituresAuDateVal As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lcisearchReleveEcrituresCheckEditDateOpeMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchReleveEcrituresCheckEditDateOpeMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents slisearchReleveEcrituresAuDateOpe As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents slisearchReleveEcrituresDateOpe As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents slisearchReleveEcrituresDateValeurDu As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lcisearchReleveEcrituresTypeOpeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchReleveEcrituresBoutonActiver As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgsearchReleveEcrituresRechercherVosEcritures As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esisearchReleveEcritures1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchReleveEcritures2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchReleveEcritures3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchReleveEcritures5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcsearchReleveEcritures As DevExpress.XtraEditors.PanelControl


    ''' <summary>
    ''' Creation runs before any check box is assigned, and the fallback check must come last, since
    ''' it looks at the states set by the lines above it.
    ''' </summary>
    Private Sub RechercheConfigurerPanelRechercheREL_TABLEAU_DE_TRESORERIE()
        RechercheCreerPanelRechercheREL_TABLEAU_DE_TRESORERIE()
        ' Only the exact value 1 checks the forecast box; 0 or any other number leaves it
        ' unchecked.
        If General.gintAfficherSoldesPrevisionnels = 1 Then
            ceselectionReleveTabTresoSoldePrevisionnel.Checked = True
        Else
            ceselectionReleveTabTresoSoldePrevisionnel.Checked = False
        End If
        ' The value and accounting boxes restore their saved state through a preference lookup
        ' keyed by the control's Name, so renaming a control changes which stored value is read.
        ceselectionReleveTabTresoSoldeValeur.Checked = My.Settings.Preference.ValeurCoche(ceselectionReleveTabTresoSoldeValeur.Name)
        ceselectionReleveTabTresoSoldeComptable.Checked = My.Settings.Preference.ValeurCoche(ceselectionReleveTabTresoSoldeComptable.Name)
        ' AndAlso short-circuits, so the saved preference is consulted only when the serial number
        ' enables Placement_OPCVM; without that module the box is always unchecked, whatever was
        ' saved.
        ceselectionReleveTabTresoInclueComptePlacement.Checked = If(TurboDLL.AccesModules.AccesModule.NumeroSerie.Placement_OPCVM AndAlso My.Settings.Preference.ValeurCoche(ceselectionReleveTabTresoInclueComptePlacement.Name), True, False)
        ' For example, with the global setting at 0, both saved preferences false and the
        ' placement module absent, all four boxes end up cleared, so the value balance is forced
        ' on and the panel never opens with every balance option off.
        If ceselectionReleveTabTresoSoldePrevisionnel.Checked = False AndAlso ceselectionReleveTabTresoSoldeValeur.Checked = False AndAlso ceselectionReleveTabTresoSoldeComptable.Checked = False AndAlso ceselectionReleveTabTresoInclueComptePlacement.Checked = False Then
            ceselectionReleveTabTresoSoldeValeur.Checked = True
        End If
    End Sub

End Module

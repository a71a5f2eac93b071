' Holds, as Friend WithEvents fields of the Recherche module, the controls of a selection panel
' for the detailed treasury statement search: Krypton combo boxes, a DevExpress lookup, date and
' text editors, and check boxes. Because module members are shared, one instance of each control
' exists for the whole application. The DevExpress layout control, its root group, its item
' wrappers and its empty-space items position these editors, and WithEvents lets handler methods
' bind to their events with Handles clauses.
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports System.Reflection
Imports ComponentFactory.Krypton.Navigator
Imports ControlUtil
Imports DevExpress.XtraEditors.Repository
Imports ADODB

Partial Module Recherche

    ''' <summary>
    ''' Spacer items are numbered one to seven, but the numbers in their names do not follow the
    ''' order of declaration, so a number says nothing about position.
    ''' </summary>
    Friend WithEvents esiselectionReleveTabTresoDetaille6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionReleveTabTresoDetailleDateDebutMin As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The lower date bound uses the project's DateEditSuite while the upper bound is a plain
    ''' TextEdit, so code reading the two bounds must handle each control type separately.
    ''' </summary>
    Friend WithEvents deselectionReleveTabTresoDetailleDateDebutMin As ControlUtil.DateEditSuite
    ''' <summary>
    ''' The layout control owns the arrangement, and each LayoutControlItem below pairs one of these
    ''' editors with its caption inside it.
    ''' </summary>
    Friend WithEvents lcselectionReleveTabTresoDetaille As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ceselectionReleveTabTresoDetailleEcrituresRealisees As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents teselectionReleveTabTresoDetailleDateDebutMax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboselectionReleveTabTresoDetaillePeriode As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionReleveTabTresoDetailleBanque As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionReleveTabTresoDetailleCompteBancaire As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionReleveTabTresoDetailleSociete As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionReleveTabTresoDetaille As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionReleveTabTresoDetailleSociete As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveTabTresoDetailleCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveTabTresoDetailleBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionReleveTabTresoDetaille1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionReleveTabTresoDetaille2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionReleveTabTresoDetaillePeriode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveTabTresoDetailleDateDebutMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionReleveTabTresoDetaille3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionReleveTabTresoDetailleEcrituresRealisees As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveTabTresoDetailleEcrituresPrevisionnelles As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionReleveTabTresoDetaille5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionReleveTabTresoDetaille4 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A SimpleLabelItem displays a caption only and wraps no editor, so it holds no input value.
    ''' </summary>
    Friend WithEvents lsiselectionReleveTabTresoDetailleMultiDevise As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents pcselectionReleveTabTresoDetaille As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ceselectionReleveTabTresoDetailleComptesPlacement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciselectionReleveTabTresoDetailleComptesPlacement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lueselectionReleveTabTresoDetailleGroupeDeCompte As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lciselectionReleveTabTresoDetailleGroupeDeCompte As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionReleveTabTresoDetaille7 As DevExpress.XtraLayout.EmptySpaceItem
End Module

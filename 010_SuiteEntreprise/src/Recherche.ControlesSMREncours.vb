' Declares, in one part of the module, the controls of a selection panel: a panel holding a layout
' control with three check boxes and a group combo box, plus the layout group, items and empty
' spaces that place them.
Partial Module Recherche
#Region "Fiche de recherche.Selection SMR en cours"
    ''' <summary>
    ''' Because these are module fields, one set of these controls serves the whole program, and
    ''' WithEvents lets Handles clauses in the module react to their events.
    ''' </summary>
    Friend WithEvents pcselectionSMREncours As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lcselectionSMREncours As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ceselectionSMREncoursRemisEtNonExecutes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceselectionSMREncoursEnAttente As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Unlike the other editors, this combo box is a Krypton toolkit control rather than a
    ''' DevExpress one.
    ''' </summary>
    Friend WithEvents cboselectionSMREncoursGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents ceselectionSMREncoursRemisEtExecutes As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' The layout group, items and empty space items are declared WithEvents too, though they
    ''' arrange the controls rather than take input.
    ''' </summary>
    Friend WithEvents lcgselectionSMREncours As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiselectionSMREncoursSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionSMREncoursCodeDestinataire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionSMREncours4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionSMREncoursEnAttente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionSMREncoursRemisEtNonExecutes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionSMREncours2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionSMREncoursPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionSMREncoursRemisEtExecutes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionSMREncours1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionSMREncours3 As DevExpress.XtraLayout.EmptySpaceItem
#End Region
End Module

Partial Module Recherche
    Friend WithEvents lcselectionEuroPrelEncours As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ceselectionEuroPrelEncoursRemisEtNonExecutes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceselectionEuroPrelEncoursEnAttente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboselectionEuroPrelEncoursGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionEuroPrelEncoursCodeDest As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents ceselectionEuroPrelEncoursRemisEtExecutes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcgselectionEuroPrelEncours As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiselectionEuroPrelEncoursSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionEuroPrelEncoursCodeDestinataire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroPrelEncours4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionEuroPrelEncoursEnAttente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroPrelEncoursRemisEtNonExecutes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroPrelEncours2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionEuroPrelEncoursPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroPrelEncoursRemisEtExecutes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroPrelEncours1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionEuroPrelEncours3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcselectionEuroPrelEncours As DevExpress.XtraEditors.PanelControl
End Module

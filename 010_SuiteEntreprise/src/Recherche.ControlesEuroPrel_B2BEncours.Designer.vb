Partial Module Recherche
    Friend WithEvents lcselectionEuroPrel_B2BEncours As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceselectionEuroPrel_B2BEncoursEnAttente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboselectionEuroPrel_B2BEncoursGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionEuroPrel_B2BEncoursCodeDest As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents ceselectionEuroPrel_B2BEncoursRemisEtExecutes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcgselectionEuroPrel_B2BEncours As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiselectionEuroPrel_B2BEncoursSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionEuroPrel_B2BEncoursCodeDestinataire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroPrel_B2BEncours4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionEuroPrel_B2BEncoursEnAttente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroPrel_B2BEncoursRemisEtNonExecutes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroPrel_B2BEncours2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionEuroPrel_B2BEncoursPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroPrel_B2BEncoursRemisEtExecutes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroPrel_B2BEncours1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionEuroPrel_B2BEncours3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcselectionEuroPrel_B2BEncours As DevExpress.XtraEditors.PanelControl
End Module

' Declares the controls of a selection panel for an outstanding-portfolio search as module-level
' WithEvents fields. The panel holds client code and bank account combos, each with a check box,
' and text boxes for the bank code, account number, agency code and RIB key. It also has three
' check boxes with amount labels for remittance states and a remittance type combo. Because a
' module has one instance, each field is shared program-wide, and code that rebuilds the panel
' replaces the controls that every other user of these fields sees. WithEvents moves any
' Handles-clause handlers to whatever object is later assigned to a field.
Partial Module Recherche

    ''' <summary>
    ''' Container for the whole panel; the LayoutControlItem and EmptySpaceItem fields further down
    ''' only position and size controls and have no values of their own.
    ''' </summary>
    Friend WithEvents lcselectionPortEncours As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' The combos come from the Krypton toolkit rather than DevExpress, so their handlers use that
    ''' toolkit's event signatures and properties.
    ''' </summary>
    Friend WithEvents cboselectionPortEncoursTypeRemise As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents teselectionPortEncoursCleRib As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teselectionPortEncoursCodeAgence As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teselectionPortEncoursNumCompte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teselectionPortEncoursCodeBanque As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' These are display-only labels, so any amount shown in them must be written to their Text by
    ''' code.
    ''' </summary>
    Friend WithEvents lblselectionPortEncoursMontantNonRemis As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblselectionPortEncoursMontantremisEtNonEchus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblselectionPortEncoursMontantRemisEtEchus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceselectionPortEncoursRemisEtEchus As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceselectionPortEncoursRemisEtNonEchus As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceselectionPortEncoursNonRemis As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboselectionPortEncoursCompteBancaire As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents ceselectionPortEncoursCompteBancaire As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboselectionPortEncoursCodeClient As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents ceselectionPortEncoursCodeClient As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lcgselectionPortEncours As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Empty space items only pad the layout and take no input.
    ''' </summary>
    Friend WithEvents esiselectionPortEncoursSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionPortEncourslblCodeClient As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortEncourscboCodeClient As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortEncourslblCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortEncourscboCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortEncoursNonRemis As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortEncoursRemisEtNonEchus As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortEncoursRemisEtEchus As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortEncoursMontantRemisEtEchus As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortEncoursMontantRemisNonEtEchus As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortEncoursMontantNonRemis As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortEncoursCodeBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortEncoursNumCompte As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortEncoursCodeAgence As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortEncoursCleRib As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionPortEncourscboTypeDeRemise As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionPortEncours2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionPortEncours1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionPortEncours3 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Layout-level label item, not a Control; its caption is set through the item itself rather
    ''' than through a hosted control.
    ''' </summary>
    Friend WithEvents lblselectionPortEncoursTypeDeRemise As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents pcselectionPortEncours As DevExpress.XtraEditors.PanelControl
End Module

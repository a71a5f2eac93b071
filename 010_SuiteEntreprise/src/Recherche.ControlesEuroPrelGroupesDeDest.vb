' Declares the controls of a search-selection panel. Each paired Min and Max text box
' (destinataire code, name, bank), the group combo box, the check box and the button gets its own
' LayoutControlItem inside two LayoutControlGroups of one DevExpress LayoutControl. Because these
' are fields of a Module, exactly one set of these controls exists, shared by the whole program.
' Being WithEvents, Handles clauses in this module follow whichever instance is assigned, so
' replacing a control rebinds its handlers.
Partial Module Recherche
    Friend WithEvents lcselectionEuroPrelGroupesDeDest As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Text fields come in Max/Min pairs, and each has a LayoutControlItem of the same suffix that
    ''' positions it.
    ''' </summary>
    Friend WithEvents teselectionEuroPrelGroupesDeDestBanqueMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionEuroPrelGroupesDeDestBanqueMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents sbselectionEuroPrelGroupesDeDestBoutonActiver As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teselectionEuroPrelGroupesDeDestCodeDestinataireMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionEuroPrelGroupesDeDestCodeDestinataireMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionEuroPrelGroupesDeDestNomMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionEuroPrelGroupesDeDestNomMin As ControlUtil.TextboxAlphaNum
    ''' <summary>
    ''' This selector comes from the Krypton toolkit, unlike the DevExpress editors around it, so
    ''' its events and properties follow Krypton's API.
    ''' </summary>
    Friend WithEvents cboselectionEuroPrelGroupesDeDestGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionEuroPrelGroupesDeDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionEuroPrelGroupesDeDestSelectionnezUnGroupe As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Empty space items only pad the layout; the numbers in their names go 1, 3, 4.
    ''' </summary>
    Friend WithEvents esiselectionEuroPrelGroupesDeDest1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionEuroPrelGroupesDeDest3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgselectionEuroPrelGroupesDeDestRechercherVosDestinataires As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionEuroPrelGroupesDeDestCodeDestinataireMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroPrelGroupesDeDestCodeDestinataireMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroPrelGroupesDeDestBoutonAppliquer As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroPrelGroupesDeDestNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroPrelGroupesDeDestNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroPrelGroupesDeDestBanqueMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroPrelGroupesDeDestBanqueMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceselectionEuroPrelGroupesDeDestAfficherUniquement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciselectionEuroPrelGroupesDeDestAfficherUniquement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroPrelGroupesDeDest4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcselectionEuroPrelGroupesDeDest As DevExpress.XtraEditors.PanelControl
End Module

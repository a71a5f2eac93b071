' Declares a form's DevExpress layout control, button, numeric and alphanumeric text boxes, layout
' groups and items, and a panel as module fields, which are shared, so one set of these controls
' exists for the whole application. Each is WithEvents, so Handles clauses in this partial module
' can bind to its events. The declarations create nothing, so each field must be assigned before
' any member is used.
Partial Module Recherche

#Region "Layout Controls"

    Friend WithEvents lcsearchVirementBeneficiaires As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents sbsearchVirementBeneficiairesActiver As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The postal code pair is typed ControlUtil.TextboxNum, while the name and beneficiary code
    ''' pairs below are ControlUtil.TextboxAlphaNum; code that casts or reads these boxes must match
    ''' the declared type.
    ''' </summary>
    Friend WithEvents tesearchVirementBeneficiairesCodePostalMax As ControlUtil.TextboxNum
    Friend WithEvents tesearchVirementBeneficiairesCodePostalMin As ControlUtil.TextboxNum
    Friend WithEvents tesearchVirementBeneficiairesNomMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchVirementBeneficiairesNomMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchVirementBeneficiairesCodeBeneficiaireMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents tesearchVirementBeneficiairesCodeBeneficiaireMin As ControlUtil.TextboxAlphaNum

    ''' <summary>
    ''' These groups, items and empty-space items arrange the editors inside the layout control; an
    ''' EmptySpaceItem only takes up room and holds no input.
    ''' </summary>
    Friend WithEvents lcgsearchVirementBeneficiaires As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esisearchVirementBeneficiairesSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchVirementBeneficiairescePourLegroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchVirementBeneficiaires3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcisearchVirementBeneficiairescboPourLegroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchVirementBeneficiaires2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esisearchVirementBeneficiaires1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgsearchVirementBeneficiairesRechercherVosBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcisearchVirementBeneficiairesCodeBeneficiaireMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchVirementBeneficiairesCodeBeneficiaireMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchVirementBeneficiairesNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchVirementBeneficiairesNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchVirementBeneficiairesCodePostalMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchVirementBeneficiairesCodePostalMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchVirementBeneficiairesActiver As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esisearchVirementBeneficiaires4 As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' Like every field here, the panel keeps its reference until reassigned.
    ''' </summary>
    Friend WithEvents pcsearchVirementBeneficiaires As DevExpress.XtraEditors.PanelControl

#End Region


End Module

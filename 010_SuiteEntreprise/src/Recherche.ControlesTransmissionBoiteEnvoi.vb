' Declares, as module-level fields, the DevExpress controls of the window for selecting queued
' transmissions: a layout control with its root group, a panel, four combo boxes, one button, five
' layout items and four empty space items. As module members, each field is one shared instance
' for the whole program, and each stays Nothing until it is assigned.
Partial Module Recherche

#Region "Déclaratoins"

#Region "Fenetre sélection des transmissions en file d'attente"

    ''' <summary>
    ''' With WithEvents, handlers bound by Handles on these fields move to any new instance
    ''' assigned, so replacing a control keeps its event wiring.
    ''' </summary>
    Friend WithEvents lcSelectionTransmissionBoiteEnvoi As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgSelectionTransmissionBoiteEnvoi As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiSelectionTransmissionBoiteEnvoi3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiSelectionTransmissionBoiteEnvoi1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcSelectionTransmissionBoiteEnvoi As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cbeSelectionTransmissionBoiteEnvoiTypeOperation As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciSelectionTransmissionBoiteEnvoi2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiSelectionTransmissionBoiteEnvoi2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cbeSelectionTransmissionBoiteEnvoiNomFichier As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciSelectionTransmissionBoiteEnvoi1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents sbSelectionTransmissionBoiteEnvoiChoixColonnes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciSelectionTransmissionBoiteEnvoi5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiSelectionTransmissionBoiteEnvoi4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cbeSelectionTransmissionBoiteEnvoiSignature As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciSelectionTransmissionBoiteEnvoi3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cbeSelectionTransmissionBoiteEnvoiValidation As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciSelectionTransmissionBoiteEnvoi4 As DevExpress.XtraLayout.LayoutControlItem

#End Region

#End Region

End Module

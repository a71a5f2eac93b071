' Declares the DevExpress layout groups, layout items, label controls, empty-space items and
' panels behind an FTP server transmission detail frame, which has its own detail, security and
' proxy groups. Because the fields live in a Module, each exists once for the whole application
' rather than once per form instance. No field is given a value here, so each stays Nothing until
' something assigns it. Since every field is WithEvents, a method bound to one with a Handles
' clause follows whatever object is currently assigned, and reassigning the field moves that
' binding to the new object.
Partial Module Details
    Friend WithEvents lcgFrame3TransmissionServeursFTP As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' An EmptySpaceItem holds no control of its own; it only takes up space inside the layout.
    ''' </summary>
    Friend WithEvents esiFrame3TransmissionServeursFTP1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3TransmissionServeursFTPDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3TransmissionServeursFTPURL As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursFTPCodeBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursFTPNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursFTPType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursFTPPort As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3TransmissionServeursFTPSecurite As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3TransmissionServeursFTPIdentifiantClient As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursFTPMDP As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursFTPModeConnexion As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' These labels are LabelControl editors, not layout items, so they only take part in the
    ''' layout once a layout item hosts them.
    ''' </summary>
    Friend WithEvents lblFrame3TransmissionServeursFTPProxyPort As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3TransmissionServeursFTPProxyURL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3TransmissionServeursFTPProxyMDP As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3TransmissionServeursFTPProxyUtilisateur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3TransmissionServeursFTPTransfertPassif As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3TransmissionServeursFTPTypeRepresentation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciFrame3TransmissionServeursFTPTypeRepresentation As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursFTPTransfertPassif As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3TransmissionServeursFTPProxy As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3TransmissionServeursFTPProxyUtilisateur As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursFTPProxyURL As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursFTPProxyPort As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionServeursFTPProxyMDP As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFrame3TransmissionServeursFTPAdresseConfirmation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciFrame3TransmissionServeursFTPAdresseConfirmation As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3TransmissionServeursFTP2 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Each PanelControl is a container, so every control placed in it is shown, hidden or moved
    ''' along with the panel.
    ''' </summary>
    Friend WithEvents pcFrame3TransmissionServeursETEBAC As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pcFrame3TransmissionServeursEBICS As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pcFrame3TransmissionServeursFTP As DevExpress.XtraEditors.PanelControl
End Module

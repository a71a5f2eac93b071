' Declares the controls of a beneficiary detail frame: a layout control whose groups, items,
' splitter and empty spaces arrange labels for name, code, address, complement, country code and
' e-mail, next to a grid whose layout view shows account cards. Because every field is WithEvents,
' a procedure with a Handles clause naming one receives its events. Being module members, they are
' shared across the program. The declarations create nothing, so each field is Nothing until it is
' assigned.
Partial Module Details
    Friend WithEvents lcgFrame3SCTBeneficiairesDetailDuBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SCTBeneficiairesEMail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFrame3SCTBeneficiairesEMail As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Hosts the layout items below; each LayoutControlItem places one control inside a
    ''' LayoutControlGroup.
    ''' </summary>
    Friend WithEvents lcFrame3SCTBeneficiaires As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SCTBeneficiairesCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTBeneficiairesComplement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcFrame3SCTBeneficiaires As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A LayoutView draws each grid row as a card rather than as a table line.
    ''' </summary>
    Friend WithEvents lvFrame3SCTBeneficiaires As DevExpress.XtraGrid.Views.Layout.LayoutView
    ''' <summary>
    ''' A repository item supplies a shared in-cell editor; a memo edit allows multi-line text.
    ''' </summary>
    Friend WithEvents RIIMESCTBeneficiairesFrame3DetailGroupesRattaches As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents lblFrame3SCTBeneficiairesAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTBeneficiairesCodeBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTBeneficiairesNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3SCTBeneficiaires As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Empty space items take up the room left over in the layout so the other items keep their
    ''' size.
    ''' </summary>
    Friend WithEvents esiFrame3SCTBeneficiaires2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SCTBeneficiairesGrilleComptes As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The splitter lets the user resize the layout items on either side of it at run time.
    ''' </summary>
    Friend WithEvents siFrame3SCTBeneficiaires1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3SCTBeneficiaires1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SCTBeneficiairesComplement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTBeneficiairesAdressee As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTBeneficiairesNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTBeneficiairesCodeBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTBeneficiairesCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SCTBeneficiaires3 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Column and field declarations alternate; a LayoutView shows each column through a
    ''' LayoutViewField placed on the card.
    ''' </summary>
    Friend WithEvents colSCTBeneficiairesFrame3DetailLibelleCompte As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfSCTBeneficiairesFrame3DOB_AGENCE As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSCTBeneficiairesFrame3DetailIBAN As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfSCTBeneficiairesFrame3IBAN As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSCTBeneficiairesFrame3DetailGroupesRattaches As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfSCTBeneficiairesFrame3REPERE As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSCTBeneficiairesFrame3DetailBanque As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfSCTBeneficiairesFrame3BQE_NOM As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSCTBeneficiairesFrame3DetailCodePays As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfSCTBeneficiairesFrame3BQE_CODEPAYS As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents colSCTBeneficiairesFrame3DetailBIC As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lvfSCTBeneficiairesFrame3BQE_BIC As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    ''' <summary>
    ''' The card template sets the arrangement of fields that every card in the view uses.
    ''' </summary>
    Friend WithEvents lcvSCTBeneficiairesFrame3 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents lcgSCTBeneficiairesFrame3GROUPES As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcFrame3SCTBeneficiaires As DevExpress.XtraEditors.PanelControl
End Module

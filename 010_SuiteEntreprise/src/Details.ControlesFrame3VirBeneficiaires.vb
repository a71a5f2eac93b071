' Declares the controls of a beneficiary frame as module-level Friend WithEvents fields, so the
' rest of the partial module Details can build them and attach handlers through Handles clauses. A
' LayoutControl arranges label controls for name, code, address, complement, postal code and city,
' telephone and e-mail, with a grid whose LayoutView shows cards with account label, RIB and
' attached-groups fields. Because a module has one copy of each field, every frame control exists
' once for the whole application.
Partial Module Details

    ''' <summary>
    ''' Assigning a new instance to a WithEvents field detaches Handles handlers from the old object
    ''' and attaches them to the new one.
    ''' </summary>
    Friend WithEvents lcFrame3VirBeneficiaires As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgFrame3VirBeneficiaires As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblFrame3VirBeneficiairesEMail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirBeneficiairesTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirBeneficiairesCpVille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirBeneficiairesComplement As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The grid control hosts the LayoutView declared below, which shows each row as a card instead
    ''' of a table row.
    ''' </summary>
    Friend WithEvents gcFrame3VirBeneficiaires As DevExpress.XtraGrid.GridControl
    Friend WithEvents lvFrame3VirBeneficiaires As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents colVirBeneficiairesFrame3DetailLibelleCompte As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colVirBeneficiairesFrame3DetailRib As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colVirBeneficiairesFrame3DetailGroupesRattaches As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lblFrame3VirBeneficiairesAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirBeneficiairesCodeBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirBeneficiairesNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents esiFrame3VirBeneficiaires2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirBeneficiairesGrilleComptes As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A SplitterItem lets the user drag to resize the layout items on either side of it.
    ''' </summary>
    Friend WithEvents siFrame3VirBeneficiaires1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents lcgFrame3VirBeneficiairesDetailDuBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3VirBeneficiairesEMail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirBeneficiairesTelephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirBeneficiairesCpVille As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirBeneficiairesComplement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirBeneficiairesAdressee As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirBeneficiairesNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirBeneficiairesCodeBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3VirBeneficiaires1 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A memo repository item is a multi-line text editor that grid columns can use as their
    ''' in-place editor.
    ''' </summary>
    Friend WithEvents RIIMEVirBeneficiairesFrame3DetailGroupesRattaches As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents lvfFrame3VirBeneficiairesLibelleCompte As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents lvfFrame3VirBeneficiairesRIB As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents lvfFrame3VirBeneficiairesGroupes As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    ''' <summary>
    ''' The card is the template every record of the LayoutView is drawn with; the three
    ''' LayoutViewFields above are its slots.
    ''' </summary>
    Friend WithEvents lvcFrame3VirBeneficiaires As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents lcgFrame3VirBeneficiairesGroupesRattaches As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcFrame3VirBeneficiaires As DevExpress.XtraEditors.PanelControl
End Module

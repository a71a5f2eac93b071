' Declares the DevExpress layout items, one layout group and three spacer items of a single detail
' panel as fields of the Details module, so that other parts of the module can place, show or hide
' them. Because module fields are shared, the whole program has one set of these items, and each
' field stays Nothing until some code assigns it.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraLayout


Partial Module Details

    ''' <summary>
    ''' A LayoutControlItem holds one editor and its caption inside a layout control. WithEvents
    ''' lets methods of the module handle the item's events through Handles clauses, and assigning a
    ''' new item to the field moves those handlers to the new item.
    ''' </summary>
    Friend WithEvents lciFrame3VirIntEnAttenteDetailBenefNomBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirIntEnAttenteDetailBenefAdresseBanque1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirIntEnAttenteDetailBenefBIC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirIntEnAttenteDetailBenefCodePays As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A LayoutControlGroup contains other layout items, but these fields hold only references, so
    ''' which items sit inside this group is decided wherever the layout is built.
    ''' </summary>
    Friend WithEvents lcgFrame3VirIntEnAttenteDetailBenefDetailBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3VirIntEnAttenteDetailBenefCodeBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirIntEnAttenteDetailBenefNomBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirIntEnAttenteDetailBenefCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' An EmptySpaceItem takes up space in the layout without holding any control.
    ''' </summary>
    Friend WithEvents esiFrame3VirIntEnAttenteDetailBenef1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirIntEnAttenteDetailBenefIBAN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3VirIntEnAttenteDetailBenef2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirIntEnAttenteDetailBenefAdresseBenef1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirIntEnAttenteDetailBenefTelephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3VirIntEnAttenteDetailBenef3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirIntEnAttenteDetailBenefIdentifiantNational As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirIntEnAttenteDetailBenefCodePaysBDF As DevExpress.XtraLayout.LayoutControlItem

End Module

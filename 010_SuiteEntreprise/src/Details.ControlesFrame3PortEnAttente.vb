' Declares the controls of a details frame as shared module fields: a layout of label controls for
' an effet and its party (amount, dates, references, category, name, address, banking and contact
' fields), and a nested layout that shows a score, a trend picture and a risk label inside a
' Krypton group. Because they are members of a module, each field exists once for the whole
' program, so every caller sees the same control instance. WithEvents lets Handles clauses bind to
' these fields, and assigning a new control to a field moves those handlers onto it. Every field
' starts as Nothing, so touching any member before the field is assigned raises a
' NullReferenceException.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms
Imports System.Data.OleDb

Partial Module Details

#Region "Frame3 PORTEFEUILLE EN ATTENTE"
    ''' <summary>
    ''' Hosts the effet label controls below; a label appears in the layout only through a
    ''' LayoutControlItem, which supplies its position and caption.
    ''' </summary>
    Friend WithEvents lcFrame3PortEnAttenteEffet As LayoutControl
    Friend WithEvents lcFrame3PortEnAttenteCategorie As LabelControl
    Friend WithEvents lcFrame3PortEnAttenteRefTire As LabelControl
    Friend WithEvents lcFrame3PortEnAttenteEcheance As LabelControl
    Friend WithEvents lcFrame3PortEnAttenteRefTireur As LabelControl
    Friend WithEvents lcFrame3PortEnAttenteAcceptation As LabelControl
    Friend WithEvents lcFrame3PortEnAttenteCreation As LabelControl
    Friend WithEvents lcFrame3PortEnAttenteMontant As LabelControl
    Friend WithEvents lcFrame3PortEnAttenteTelephone As LabelControl
    Friend WithEvents lcFrame3PortEnAttenteComplement As LabelControl
    Friend WithEvents lcFrame3PortEnAttenteMail As LabelControl
    Friend WithEvents lcFrame3PortEnAttenteCPVille As LabelControl
    Friend WithEvents lcFrame3PortEnAttenteNom As LabelControl
    Friend WithEvents lcFrame3PortEnAttenteAdresse As LabelControl
    Friend WithEvents lcFrame3PortEnAttenteRib As LabelControl
    Friend WithEvents lcFrame3PortEnAttenteCompteBancaire As LabelControl
    Friend WithEvents lcFrame3PortEnAttenteCodeClient As LabelControl
    ''' <summary>
    ''' Group type that forms a LayoutControl's item tree; separators, the splitter and empty-space
    ''' items are layout elements with no control of their own, used only to divide and pad the
    ''' layout.
    ''' </summary>
    Friend WithEvents lcgFrame3PortEnAttente As LayoutControlGroup
    Friend WithEvents lciFrame3PortEnAttenteMontant As LayoutControlItem
    Friend WithEvents lciFrame3PortEnAttenteCreation As LayoutControlItem
    Friend WithEvents lciFrame3PortEnAttenteAcceptation As LayoutControlItem
    Friend WithEvents lciFrame3PortEnAttenteRefTireur As LayoutControlItem
    Friend WithEvents lciFrame3PortEnAttenteEcheance As LayoutControlItem
    Friend WithEvents lciFrame3PortEnAttenteRefTire As LayoutControlItem
    Friend WithEvents lciFrame3PortEnAttenteCategorie As LayoutControlItem
    Friend WithEvents ssFrame3PortEnAttente5 As SimpleSeparator
    Friend WithEvents ssFrame3PortEnAttente6 As SimpleSeparator
    Friend WithEvents lciFrame3PortEnAttenteCodeClient As LayoutControlItem
    ''' <summary>
    ''' A SplitterItem lets the user drag at run time to resize the layout regions on either side of
    ''' it.
    ''' </summary>
    Friend WithEvents splitterFrame3PortEnAttente As SplitterItem
    Friend WithEvents lciFrame3PortEnAttenteNom As LayoutControlItem
    Friend WithEvents lciFrame3PortEnAttenteCompteBancaire As LayoutControlItem
    Friend WithEvents ssFrame3PortEnAttente4 As SimpleSeparator
    Friend WithEvents lciFrame3PortEnAttenteRib As LayoutControlItem
    Friend WithEvents lciFrame3PortEnAttenteAdresse As LayoutControlItem
    Friend WithEvents ssFrame3PortEnAttente1 As SimpleSeparator
    Friend WithEvents ssFrame3PortEnAttente2 As SimpleSeparator
    Friend WithEvents lciFrame3PortEnAttenteComplement As LayoutControlItem
    Friend WithEvents lciFrame3PortEnAttenteCPVille As LayoutControlItem
    Friend WithEvents ssFrame3PortEnAttente3 As SimpleSeparator
    Friend WithEvents lciFrame3PortEnAttenteTelephone As LayoutControlItem
    Friend WithEvents lciFrame3PortEnAttenteMail As LayoutControlItem
    ''' <summary>
    ''' Empty-space items take up room so the neighbouring items keep their size instead of
    ''' stretching to fill the layout.
    ''' </summary>
    Friend WithEvents esiFrame3PortEnAttente1 As EmptySpaceItem
    Friend WithEvents esiFrame3PortEnAttente2 As EmptySpaceItem

    ' TurboRating
    Friend WithEvents lcFrame3PortEnAttenteTurboRating As LayoutControl
    Friend WithEvents pcFrame3PortEnAttenteTurboRating As PanelControl
    ''' <summary>
    ''' Comes from the Krypton toolkit rather than DevExpress, so its appearance follows Krypton's
    ''' own theming while the LayoutControl it holds follows DevExpress skins.
    ''' </summary>
    Friend WithEvents kgFrame3PortEnAttenteTurboRatingScoreTendance As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents lcFrame3PortEnAttenteTurboRatingScoreTendance As LayoutControl
    ''' <summary>
    ''' A PictureEdit displays an image; it shows nothing until an image is given to it.
    ''' </summary>
    Friend WithEvents peFrame3PortEnAttenteTurboRatingTendance As PictureEdit
    Friend WithEvents lbcFrame3PortEnAttenteTurboRatingScore As LabelControl
    Friend WithEvents lcFrame3PortEnAttenteTurboRatingDateScore As LabelControl
    Friend WithEvents lcgFrame3PortEnAttenteTurboRatingScoreTendance As LayoutControlGroup
    Friend WithEvents lciFrame3PortEnAttenteTurboRatingTendance As LayoutControlItem
    Friend WithEvents lciFrame3PortEnAttenteTurboRatingScore As LayoutControlItem
    Friend WithEvents lciFrame3PortEnAttenteTurboRatingDateScore As LayoutControlItem
    Friend WithEvents lbcFrame3PortEnAttenteTurboRatingRisque As LabelControl
    Friend WithEvents lcgFrame3PortEnAttenteTurboRating As LayoutControlGroup
    Friend WithEvents lciFrame3PortEnAttenteTurboRatingRisque As LayoutControlItem
    ''' <summary>
    ''' A SimpleLabelItem draws its text directly in the layout with no separate control, unlike the
    ''' label controls above, each of which needs its own LayoutControlItem.
    ''' </summary>
    Friend WithEvents sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating As SimpleLabelItem

    'Element de l'effet
    Friend WithEvents pcFrame3PortEnAttenteEffet As PanelControl
#End Region

End Module

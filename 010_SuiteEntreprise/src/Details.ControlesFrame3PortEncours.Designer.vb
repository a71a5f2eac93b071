Partial Module Details

#Region "frame 3 - Part encours (support tabPortefeuille)"

#Region "Frame 3 - Part encours - tab Effet"
#Region "Port-encours - Effet"
    'lc DetailEffet
    Friend WithEvents lcFrame3PortEncoursEffet As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcFrame3PortEncoursCategorie As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortEncoursRefTire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortEncoursEcheance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortEncoursRefTireur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortEncoursAcceptation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortEncoursCreation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortEncoursMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortEncoursTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortEncoursComplement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortEncoursMail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortEncoursCPVille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortEncoursNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortEncoursAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortEncoursRib As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortEncoursCompteBancaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortEncoursCodeClient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3PortEncours As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents splitterFrame3PortEncours As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3PortEncours2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3PortEncoursDetailEffet As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3PortEncoursMontant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortEncoursEcheance As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortEncoursCreation As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortEncoursAcceptation As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortEncoursRefTireur As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortEncoursRefTire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ssFrame3PortEncours6 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents lciFrame3PortEncoursCategorie As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ssFrame3PortEncours5 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents ssFrame3PortEncours1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents esiFrame3PortEncours1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3PortEncoursDetailTire As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3PortEncoursMail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortEncoursTelephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ssFrame3PortEncours3 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents lciFrame3PortEncoursCPVille As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortEncoursComplement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortEncoursAdresse As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ssFrame3PortEncours2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents lciFrame3PortEncoursRib As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortEncoursCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ssFrame3PortEncours4 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents lciFrame3PortEncoursNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortEncoursCodeClient As DevExpress.XtraLayout.LayoutControlItem

#End Region

#End Region

#Region "Frame 3 - Part encours - Onglet Turbo Rating"

    Friend WithEvents lcFrame3PortEncoursTurboRating As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents pcFrame3PortEncoursTurboRating As DevExpress.XtraEditors.PanelControl

    'kgr
    Friend WithEvents kgFrame3PortEncoursTurboRatingScoreTendance As ComponentFactory.Krypton.Toolkit.KryptonGroup

    Friend WithEvents lcFrame3PortEncoursTurboRatingScoreTendance As DevExpress.XtraLayout.LayoutControl

    Friend WithEvents peFrame3PortEncoursTurboRatingTendance As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lbcFrame3PortEncoursTurboRatingScore As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3PortEncoursTurboRatingDateScore As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3PortEncoursTurboRatingScoreTendance As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3PortEncoursTurboRatingTendance As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortEncoursTurboRatingScore As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3PortEncoursTurboRatingDateScore As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbcFrame3PortEncoursTurboRatingRisque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3PortEncoursTurboRating As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3PortEncoursTurboRatingRisque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents sliFrame3PortEncoursTurboRatingLesInformationsTurboRating As DevExpress.XtraLayout.SimpleLabelItem
#End Region

#End Region
    Friend WithEvents pcFrame3PortEncoursEffet As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFrame3PortEncoursLeScoreDuclient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciFrame3PortEncoursLeScoreDuclient As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFrame3PortEncoursEquivalent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciFrame3PortEncoursEquivalent As DevExpress.XtraLayout.LayoutControlItem
End Module

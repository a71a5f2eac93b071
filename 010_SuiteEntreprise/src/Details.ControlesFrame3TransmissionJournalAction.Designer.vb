Partial Module Details
    Friend WithEvents lciFrame3TransmissionJournalActionProfils As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3TransmissionJournalActionPosteUtilise As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFrame3TransmissionJournalActionType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciFrame3TransmissionJournalActionType As DevExpress.XtraLayout.LayoutControlItem
End Module

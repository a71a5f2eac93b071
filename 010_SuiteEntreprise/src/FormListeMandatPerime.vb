''' <summary>
''' The direct-debit mandates (CORE or B2B) unused for 36 months: those about to lapse
''' (blnMandatsBientotPerimes) or those just closed, listed read-only from the MANDAT rows given.
''' </summary>
Public Class FormListeMandatPerime
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReadOnly gcMandats As New DevExpress.XtraGrid.GridControl
    Private ReadOnly gvMandats As New DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents sbFermer As New DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' The rows are shown as given: the columns come from the DataTable and no query runs here. The
    ''' two flags change only the title.
    ''' </summary>
    Public Sub New(ByVal dtMandats As DataTable, ByVal blnMandatsBientotPerimes As Boolean, ByVal blnIsB2B As Boolean)
        MyBase.New()

        Me.SuspendLayout()
        Me.Icon = General.IconeSuiteEntreprise
        ' For example, B2B mandates about to lapse give « Mandats bientôt périmés (B2B) » before
        ' translation.
        Me.Text = If(blnMandatsBientotPerimes, "Mandats bientôt périmés", "Mandats périmés") & If(blnIsB2B, " (B2B)", " (CORE)")
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(720, 420)

        gcMandats.MainView = gvMandats
        gvMandats.OptionsBehavior.Editable = False
        gvMandats.OptionsView.ShowGroupPanel = False
        gcMandats.Dock = DockStyle.Fill
        gcMandats.DataSource = dtMandats

        sbFermer.Text = "Fermer"
        sbFermer.Dock = DockStyle.Bottom
        sbFermer.DialogResult = DialogResult.OK

        Me.Controls.Add(gcMandats)
        Me.Controls.Add(sbFermer)
        ' Enter and the Fermer button both close with OK; no CancelButton is set.
        Me.AcceptButton = sbFermer
        Me.ResumeLayout(False)

        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

End Class

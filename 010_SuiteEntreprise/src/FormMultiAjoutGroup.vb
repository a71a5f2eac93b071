' Declares the fields of a DevExpress XtraForm: two grids, each a GridControl with one GridView
' and its columns, plus a DataSet whose DataTables and DataColumns match those grids, and the
' stand-alone editors that sit beside them. The file holds only declarations. Most fields are
' Friend WithEvents, so any part of this partial class can handle their events with Handles
' clauses. A field stays Nothing until something assigns it.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.Data

Partial Public Class FormMultiAjoutGroup
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Both fields have the same MouseButtons type; the second simply spells out the namespace.
    ''' Neither is assigned here, so each starts at MouseButtons.None.
    ''' </summary>
    Private btnBoutonClique1 As MouseButtons
    Private btnBoutonClique2 As System.Windows.Forms.MouseButtons

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Top grid. gcHaut hosts the gvHaut view, and every GridColumn ending in _gvHaut belongs with
    ''' that view.
    ''' </summary>
    Friend WithEvents gcHaut As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvHaut As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID_gvHaut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCODE_gvHaut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRS_gvHaut As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Bottom grid. Fields ending in _gvBas or gvBas are its columns. It carries more columns than
    ''' the top grid, covering the amount, motif, reference, currency and scheduling settings.
    ''' </summary>
    Friend WithEvents gcBas As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvBas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCODE_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRS_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOMPTE_gvHaut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOMPTE_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRIBIBAN_gvHaut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_COMPTE_gvHaut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRIBIBAN_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_COMPTE_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtReference As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLibelleMotif As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The date, check and text editors in this block have counterpart columns in the bottom grid,
    ''' such as colDATE_PREM_PREL_gvBas and colNB_TOTAL_gvBas. A change to one editor's meaning
    ''' usually needs the matching grid column and DataColumn changed too.
    ''' </summary>
    Friend WithEvents dePremierPrel As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents deDernierPrel As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cbDernierPrelEn As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbNombreTotal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbPrelPermanent As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbICS As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboICS As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbPrelAuto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colMONTANT_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLIBELLE_MOTIF_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colREF_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAUTO_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNB_MANDAT_gvHaut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMANDAT_ICS_gvHaut As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' DataSet1 sits beside two DataTables. The code shown doesn't attach the tables to the set or
    ''' bind them to the grids.
    ''' </summary>
    Friend WithEvents DataSet1 As DataSet
    Friend WithEvents objTableMANDAT_ICS As DataTable
    ''' <summary>
    ''' Despite the col prefix, this is a DataColumn of objTableMANDAT_ICS and not a GridColumn.
    ''' Don't confuse it with colMANDAT_ICS_gvHaut.
    ''' </summary>
    Friend WithEvents colMANDAT_ICS As DataColumn
    ''' <summary>
    ''' Every DataColumn ending in _objTableGrilleBas has a gvBas column with the same stem, such as
    ''' ID, RS, COMPTE, MONTANT and DEVISE, except MANDAT_ICS, which has a grid column only in
    ''' gvHaut. Keep the two lists in step when adding a field.
    ''' </summary>
    Friend WithEvents objTableGrilleBas As DataTable
    Friend WithEvents ID_objTableGrilleBas As DataColumn
    Friend WithEvents RS_objTableGrilleBas As DataColumn
    Friend WithEvents COMPTE_objTableGrilleBas As DataColumn
    Friend WithEvents RIBIBAN_objTableGrilleBas As DataColumn
    Friend WithEvents MANDAT_ICS_objTableGrilleBas As DataColumn
    Friend WithEvents MONTANT_objTableGrilleBas As DataColumn
    Friend WithEvents LIBELLE_MOTIF_objTableGrilleBas As DataColumn
    Friend WithEvents REF_objTableGrilleBas As DataColumn
    Friend WithEvents ID_COMPTE_objTableGrilleBas As DataColumn
    Friend WithEvents ID_MANDAT_objTableGrilleBas As DataColumn
    Friend WithEvents AUTO_objTableGrilleBas As DataColumn
    Friend WithEvents CODE_objTableGrilleBas As DataColumn
    Friend WithEvents colID_MANDAT_gvHaut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_MANDAT_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The currency appears three times: lueDevise is the form-level editor, rilueDevise is a
    ''' repository editor the grid can use for in-cell editing, and DEVISE_objTableGrilleBas holds
    ''' the value. A repository item affects a column only once it is assigned to that column.
    ''' </summary>
    Friend WithEvents lueDevise As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents colDEVISE_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rilueDevise As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents DEVISE_objTableGrilleBas As DataColumn
    Friend WithEvents colNB_MANDAT_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDATE_PREM_PREL_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPERIODICITE_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTYPE_PREL_AUTO_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNB_TOTAL_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDATE_DERNIER_PREL_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NB_MANDAT_objTableGrilleBas As DataColumn
    Friend WithEvents DATE_PREM_PREL_objTableGrilleBas As DataColumn
    Friend WithEvents PERIODICITE_objTableGrilleBas As DataColumn
    Friend WithEvents TYPE_PREL_AUTO_objTableGrilleBas As DataColumn
    Friend WithEvents NB_TOTAL_objTableGrilleBas As DataColumn
    Friend WithEvents DATE_DERNIER_PREL_objTableGrilleBas As DataColumn
    ''' <summary>
    ''' These two numeric boxes come from ControlUtil, not DevExpress, so their behaviour follows
    ''' that type.
    ''' </summary>
    Friend WithEvents txtNombreTotal As ControlUtil.TextboxNum
    Friend WithEvents txtPeriodicite As ControlUtil.TextboxNum
    Friend WithEvents colID_ELEMENT_gvHaut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_ELEMENT_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ID_ELEMENT_objTableGrilleBas As DataColumn
    ''' <summary>
    ''' Repository text editors for in-cell editing of motif, reference and amount. Like
    ''' rilueDevise, each one applies only to a column it is assigned to.
    ''' </summary>
    Friend WithEvents riteLibelleMotif As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents riteRef As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents riteMONTANT As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents pcPrelAuto As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCodePaysBDF As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The form-level lookup and the repository lookup rilurCodePaysBDF follow the same paired
    ''' pattern as the currency fields.
    ''' </summary>
    Friend WithEvents lueCodePaysBDF As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents colCODE_PAYS_BDF_gvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rilurCodePaysBDF As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CODE_PAYS_BDF_objTableGrilleBas As DataColumn
    ''' <summary>
    ''' The amount is entered through a SpinEdit at form level. Its grid counterpart is
    ''' colMONTANT_gvBas, which can use riteMONTANT.
    ''' </summary>
    Friend WithEvents seMontant As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents colQXBANgvBas As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' colQXBAN, colPAIEMENT_IMMEDIAT, colMODIF_MONTANT and colNB_JOURS_AVANT_EXP carry no view
    ''' suffix, so the declaration alone doesn't show which grid they belong to. Their gvBas twins
    ''' are declared separately.
    ''' </summary>
    Friend WithEvents colQXBAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents QXBAN_objTableGrilleBas As DataColumn
    ''' <summary>
    ''' The SMR editors are a check pair and a day-count box. They have matching DataColumns and
    ''' bottom-grid columns.
    ''' </summary>
    Friend WithEvents lblSMRNbJoursAvantExp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSMRNbJoursAvantExp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkSMRModifMontantAccepte As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSMRPaiementImmediat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PAIEMENT_IMMEDIAT_objTableGrilleBas As DataColumn
    Friend WithEvents MODIF_MONTANT_objTableGrilleBas As DataColumn
    Friend WithEvents NB_JOURS_AVANT_EXP_objTableGrilleBas As DataColumn
    Friend WithEvents colPAIEMENT_IMMEDIAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMODIF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNB_JOURS_AVANT_EXP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPAIEMENT_IMMEDIATgvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMODIF_MONTANTgvBas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNB_JOURS_AVANT_EXPgvbas As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Container for non-visual components. It is Private, unlike the WithEvents control fields.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' btnDeselect is declared apart from the other buttons, but it is still WithEvents, so its
    ''' Click can be handled like btnValider's or btnQuitter's.
    ''' </summary>
    Friend WithEvents btnDeselect As DevExpress.XtraEditors.SimpleButton

End Class

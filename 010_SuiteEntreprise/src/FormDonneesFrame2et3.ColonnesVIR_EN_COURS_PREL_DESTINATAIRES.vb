' Declares the DataTable and DataColumn fields that the FormDonneesFrame2et3 form shares across
' its partial declarations, grouped by table. Each column field is named after its column plus a
' suffix naming its table. The fields are Friend, so any code in the same assembly can reach them,
' and WithEvents, so form methods can subscribe to their events with Handles clauses. These
' declarations create no objects, and every field stays Nothing until assigned, so touching one
' earlier throws NullReferenceException.
Imports System.Data.OleDb
Imports System.Data.Common
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository

Partial Public Class FormDonneesFrame2et3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These twenty-five column fields all carry the _VIR_VIREMENTS_GROUPES suffix. Because the
    ''' fields are WithEvents, assigning a new DataColumn to one detaches any Handles-bound handlers
    ''' from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents VIR_NUM_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents IMAGE_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents SOC_NOM_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents BENEF_CODE_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_RS_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_MONTANT_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_EXECUTION_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_REPERE_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_AGENCE_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    ''' <summary>
    ''' The RIB column appears in several groups, and the suffix tells them apart. A class cannot
    ''' hold two fields with one name, so dropping a suffix would not compile.
    ''' </summary>
    Friend WithEvents RIB_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_LIBELLE_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_CB_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_CG_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_COMPTE_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_CLERIB_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_TEL_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents ID_BENEF_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_AD1_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_AD2_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_CP_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_VILLE_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents SOC_CODE_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents DOB_CODE_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_MAIL_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    Friend WithEvents VIR_REF_VIR_VIREMENTS_GROUPES As System.Data.DataColumn
    ''' <summary>
    ''' Eight column fields follow (lines with the _VIR_EN_COURS suffix). Their names repeat columns
    ''' of the group above, such as VIR_NUM, VIR_MONTANT and VIR_REF, and only the suffix keeps each
    ''' field distinct.
    ''' </summary>
    Friend WithEvents DataTableVIR_EN_COURS As System.Data.DataTable
    Friend WithEvents VIR_NUM_VIR_EN_COURS As System.Data.DataColumn
    Friend WithEvents VIR_EXECUTION_VIR_EN_COURS As System.Data.DataColumn
    Friend WithEvents VIR_MONTANT_VIR_EN_COURS As System.Data.DataColumn
    Friend WithEvents VIR_REPERE_VIR_EN_COURS As System.Data.DataColumn
    Friend WithEvents BENEF_CODE_VIR_EN_COURS As System.Data.DataColumn
    Friend WithEvents VIR_RS_VIR_EN_COURS As System.Data.DataColumn
    Friend WithEvents VIR_LIBELLE_VIR_EN_COURS As System.Data.DataColumn
    Friend WithEvents VIR_REF_VIR_EN_COURS As System.Data.DataColumn
    ''' <summary>
    ''' The nine column fields below use the _VIR_HISTORIQUE suffix. Six of them start with REV_ or
    ''' name counts and codes not found in the other groups; VIR_MONTANT and RIB are shared names.
    ''' </summary>
    Friend WithEvents DataTableVIR_HISTORIQUE As System.Data.DataTable
    Friend WithEvents REV_NUM_VIR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents REV_CREATION_VIR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents REV_DATE_VIR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents VIR_MONTANT_VIR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents NB_VIREMENTS_VIR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents TYV_CODE_VIR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents DOS_INTITULE_VIR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents RIB_VIR_HISTORIQUE As System.Data.DataColumn
    Friend WithEvents REV_REFERENCE_VIR_HISTORIQUE As System.Data.DataColumn
    ''' <summary>
    ''' Fourteen column fields follow with the _PREL_PRELEVEMENT_EN_ATTENTE suffix. Like the first
    ''' group, this set includes an IMAGE column alongside its agency and account columns.
    ''' </summary>
    Friend WithEvents DataTablePREL_PRELEVEMENT_EN_ATTENTE As System.Data.DataTable
    Friend WithEvents PRE_NUM_PREL_PRELEVEMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents IMAGE_PREL_PRELEVEMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents DEST_CODE_PREL_PRELEVEMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents PRE_RS_PREL_PRELEVEMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents PRE_MONTANT_PREL_PRELEVEMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents PRE_EXECUTION_PREL_PRELEVEMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents PRE_LIBELLE_PREL_PRELEVEMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents PRE_REF_PREL_PRELEVEMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents PRE_AGENCE_PREL_PRELEVEMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents PRE_CG_PREL_PRELEVEMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents PRE_COMPTE_PREL_PRELEVEMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents PRE_CB_PREL_PRELEVEMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents PRE_CLERIB_PREL_PRELEVEMENT_EN_ATTENTE As System.Data.DataColumn
    Friend WithEvents PRE_REPERE_PREL_PRELEVEMENT_EN_ATTENTE As System.Data.DataColumn
    ''' <summary>
    ''' Six column fields follow with the _PREL_DESTINATAIRES suffix. The DEST_CODE column name also
    ''' appears in the pending group above and in the group below.
    ''' </summary>
    Friend WithEvents DataTablePREL_DESTINATAIRES As System.Data.DataTable
    Friend WithEvents ID_DEST_PREL_DESTINATAIRES As System.Data.DataColumn
    Friend WithEvents IMAGE_PREL_DESTINATAIRES As System.Data.DataColumn
    Friend WithEvents DEST_CODE_PREL_DESTINATAIRES As System.Data.DataColumn
    Friend WithEvents DEST_RS_PREL_DESTINATAIRES As System.Data.DataColumn
    Friend WithEvents DOD_AGENCE_PREL_DESTINATAIRES As System.Data.DataColumn
    Friend WithEvents RIB_PREL_DESTINATAIRES As System.Data.DataColumn
    ''' <summary>
    ''' The last ten fields carry the _PREL_GROUPE_DEST suffix. Declaring a DataColumn field does
    ''' not add a column to this or any table; the object must be created and added to a table's
    ''' Columns collection before rows can hold its values.
    ''' </summary>
    Friend WithEvents DataTablePREL_GROUPE_DEST As System.Data.DataTable
    Friend WithEvents ID_LIGNE_PREL_GROUPE_DEST As System.Data.DataColumn
    Friend WithEvents DEST_CODE_PREL_GROUPE_DEST As System.Data.DataColumn
    Friend WithEvents PRE_RS_PREL_GROUPE_DEST As System.Data.DataColumn
    Friend WithEvents PRE_MONTANT_PREL_GROUPE_DEST As System.Data.DataColumn
    Friend WithEvents PRE_AUTO_PREL_GROUPE_DEST As System.Data.DataColumn
    Friend WithEvents PRE_AGENCE_PREL_GROUPE_DEST As System.Data.DataColumn
    Friend WithEvents RIB_PREL_GROUPE_DEST As System.Data.DataColumn
    Friend WithEvents PRE_LIBELLE_PREL_GROUPE_DEST As System.Data.DataColumn
    Friend WithEvents PRE_REF_PREL_GROUPE_DEST As System.Data.DataColumn
    ''' <summary>
    ''' ID_DEST appears both here and in the _PREL_DESTINATAIRES group. A handler bound to one of
    ''' them with Handles does not fire for the other, because each field refers to its own object.
    ''' </summary>
    Friend WithEvents ID_DEST_PREL_GROUPE_DEST As System.Data.DataColumn


End Class

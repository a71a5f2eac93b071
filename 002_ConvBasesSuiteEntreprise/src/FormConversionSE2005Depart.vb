' Declares the controls and private working state of FormConversionSE2005, an XtraForm marked as
' designer-generated. Every control field is Friend WithEvents, so code in the same assembly can
' reach it and any method in the class can handle its events through a Handles clause. The text
' editors are framed by several GroupControl sections and always come as twins whose names differ
' only by a trailing 1 or 2. Two progress bars and several labels sit beside them. Five private
' fields, declared without initializers, start as Nothing or False until code assigns them.
Imports ADODB
Imports Microsoft.Office.Interop
Imports System.Data.Odbc
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormConversionSE2005
    Inherits DevExpress.XtraEditors.XtraForm

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblEnTete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbGroupe As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' HelpProvider is an extender: it adds help properties to other controls on the form and shows
    ''' their help when F1 is pressed over them. It has no visual surface of its own.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Because these buttons are WithEvents, assigning a new instance to one of these fields at run
    ''' time unhooks the Handles methods from the old button and hooks them to the new one.
    ''' </summary>
    Friend WithEvents btnApropos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Declaration order here does not set visual nesting or tab order. Those depend on which
    ''' parent each control is added to and on its TabIndex.
    ''' </summary>
    Friend WithEvents gcSociete As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcPrelevement As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcReleve As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcPortefeuille As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Editors are declared in twins, for example txtNO_EMETTEUR1 and txtNO_EMETTEUR2. The same
    ''' pattern holds for every TextEdit field in this class, so a new field on one side normally
    ''' has a counterpart.
    ''' </summary>
    Friend WithEvents txtNO_EMETTEUR2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDOM_SOCIETE2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNO_EMETTEUR1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSOCIETE2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDOM_SOCIETE1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSOCIETE1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEFFET2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEFFET1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtREMISE_EFFET2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtREMISE_EFFET1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDOM_CLIENT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDOM_CLIENT1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSOC_CLIENT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSOC_CLIENT1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCLIENT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCLIENT1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtREPERE_DEST2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtREPERE_DEST1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPREL2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPREL1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtREMISE_PREL2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtREMISE_PREL1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDOM_DEST2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDOM_DEST1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSOC_DEST2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSOC_DEST1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDEST2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDEST1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' LabelControl numbers run out of sequence here (5, 7, 6, 18, 13…), so a label's number does
    ''' not show which editor it sits beside. Only its position and text do that.
    ''' </summary>
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The ECRITURE and REL twins are declared after LabelControl25 and LabelControl26, away from
    ''' the other editor twins above.
    ''' </summary>
    Friend WithEvents txtECRITURE2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtECRITURE1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtREL2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtREL1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The transfer section: the editor twins below carry the VIR_ prefix, while the later
    ''' international section uses VIRINT_. The two sets must not be confused when reading or
    ''' writing values.
    ''' </summary>
    Friend WithEvents gcVirement As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVIR_REPERE_BENEF2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIR_REPERE_BENEF1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIR_VIREMENT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIR_VIREMENT1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIR_REMISE_VIREMENT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIR_REMISE_VIREMENT1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIR_DOM_BENEF2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIR_DOM_BENEF1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIR_SOC_BENEF2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIR_SOC_BENEF1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIR_BENEF2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIR_BENEF1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The transmission section groups the RELANCE, SCE_OPE, SCENARIO, OPERATION and SERVEUR editor
    ''' twins.
    ''' </summary>
    Friend WithEvents gcTransmission As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRELANCE2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRELANCE1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCE_OPE2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCE_OPE1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCENARIO2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCENARIO1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOPERATION2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOPERATION1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSERVEUR2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSERVEUR1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' btnAide is declared apart from btnApropos and btnQuitter. It can still be handled the same
    ''' way through a Handles clause.
    ''' </summary>
    Friend WithEvents btnAide As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The COMPTE_TURBORATING, DOM_SOCIETE_RFT and CONTACT twins follow btnAide in this list. Their
    ''' declared position does not tie them to any group control.
    ''' </summary>
    Friend WithEvents txtCOMPTE_TURBORATING2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCOMPTE_TURBORATING1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDOM_SOCIETE_RFT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDOM_SOCIETE_RFT1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCONTACT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCONTACT1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Despite its name, LayoutControl1 is declared as a GroupControl, not as an XtraLayout
    ''' control. Only GroupControl members are available on it.
    ''' </summary>
    Friend WithEvents LayoutControl1 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Two separate ProgressBarControl fields, with prefixes pbg and pgb. Each one's Position is
    ''' bounded by its Properties.Minimum and Properties.Maximum, which default to 0 and 100, so raw
    ''' counts must be scaled into that range unless those bounds are changed.
    ''' </summary>
    Friend WithEvents pbgAvancementTotal As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pgbAvancementTacheEncours As DevExpress.XtraEditors.ProgressBarControl
    ''' <summary>
    ''' These labels are plain LabelControl fields. Any text they show is whatever code last
    ''' assigned to their Text property.
    ''' </summary>
    Friend WithEvents lblTacheEffectuee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCheminBases As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblProfilTraite As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' These fields are XtraLayout types. A LayoutControlItem positions the single control set in
    ''' its Control property, and its name does not tell which control that is.
    ''' </summary>
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcgInfoGeneral As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciProfilTraite As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The international transfer section. LabelControl43 and the VIRINT_BANQUE twins are declared
    ''' before LabelControl37 to LabelControl42 and the remaining VIRINT_ twins.
    ''' </summary>
    Friend WithEvents gcVirementEtranges As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVIRINT_BANQUE2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIRINT_BANQUE1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVIRINT_REPERE_BENEF2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIRINT_REPERE_BENEF1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIRINT_VIREMENT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIRINT_VIREMENT1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIRINT_REMISE_VIREMENT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIRINT_REMISE_VIREMENT1 As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' With no initializer, this table is Nothing until assigned. Reading its Rows or Columns
    ''' before then raises a NullReferenceException.
    ''' </summary>
    Private objTableRecupDonnees As DataTable
    ''' <summary>
    ''' Holds a FormAttente instance once assigned. The field keeps that form referenced until it is
    ''' set back to Nothing.
    ''' </summary>
    Private FormAttenteEdition As FormAttente
    ''' <summary>
    ''' A Boolean field with no initializer, so it starts False.
    ''' </summary>
    Private mblnListeProfilAtraiter As Boolean
    ''' <summary>
    ''' Starts as Nothing, not as an empty string. The = operator in VB treats the two as equal,
    ''' while Is Nothing is True only for Nothing.
    ''' </summary>
    Private mstrRepertoireSE As String
    ''' <summary>
    ''' The Rapport_de_conversion instance is Nothing until assigned, so members called on it need
    ''' it set first.
    ''' </summary>
    Private Rapport As Rapport_de_conversion

End Class

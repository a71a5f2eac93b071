' Declares, as members of the Recherche module, the DevExpress controls of one search panel: two
' lookup lists, Min and Max text editors with their labels, layout items, a group box, a title
' label and a button. As WithEvents fields, they let module methods handle control events through
' Handles clauses. Each field holds Nothing until it is assigned, so the controls must be created
' before any handler or reader uses them.
Imports DevExpress.XtraEditors.Controls
Partial Module Recherche

#Region "Déclaration des objets"

    ''' <summary>
    ''' Two lookup editors, named for the group and for the ICS, each offer a pick from a list
    ''' rather than typed text.
    ''' </summary>
    Friend WithEvents lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueselectionEuroPrel_B2BGestionDesMandatsPourLICS As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents pcselectionEuroPrel_B2BGestionDesMandats As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' The text editors come in Min and Max pairs, one pair each for the mandate reference, the
    ''' recipient code and the recipient name, with a label declared for each editor.
    ''' </summary>
    Friend WithEvents teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMin As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' These items place the code and name editors inside a DevExpress LayoutControl, which sizes
    ''' and positions them.
    ''' </summary>
    Friend WithEvents lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroPrel_B2BGestionDesMandatsCodeDestinataireMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroPrel_B2BGestionDesMandatsNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcisearchEuroPrel_B2BGestionDesMandatsNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblselectionEuroPrel_B2BGestionDesMandatsTitre As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gpselectionEuroPrel_B2BGestionDesMandatsRecherche As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblselectionEuroPrel_B2BGestionDesMandatsGroupe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblselectionEuroPrel_B2BGestionDesMandatsICS As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblselectionEuroPrel_B2BGestionDesMandatsNomDestMax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents teselectionEuroPrel_B2BGestionDesMandatsNomDestMax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblselectionEuroPrel_B2BGestionDesMandatsNomDestMin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents teselectionEuroPrel_B2BGestionDesMandatsNomDestMin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents teselectionEuroPrel_B2BGestionDesMandatsCodeDestMax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblselectionEuroPrel_B2BGestionDesMandatsCodeDestMin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents teselectionEuroPrel_B2BGestionDesMandatsCodeDestMin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblselectionEuroPrel_B2BGestionDesMandatsRefMandatMax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMax As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' This is the panel's only button.
    ''' </summary>
    Friend WithEvents sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes As DevExpress.XtraEditors.SimpleButton

#End Region

End Module

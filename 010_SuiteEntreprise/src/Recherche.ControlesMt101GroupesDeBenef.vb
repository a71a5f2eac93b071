' Holds, as module fields, the controls of one layout: a DevExpress layout control with its
' groups, items and spacers, six text editors, a button, a Krypton combo box and a panel. Since a
' module has one shared set of fields, every part of the program sees the same controls, and each
' field stays Nothing until something creates and assigns it.
Imports Microsoft.VisualBasic

Imports Microsoft.Office
Imports Microsoft.Office.Core
Imports System.Reflection

Imports ADODB
Imports System.Data.Common

Imports EbicsSecurityClientNet


Partial Module Recherche

#Region "Déclaration des variables Form"
    ''' <summary>
    ''' With WithEvents, Handles clauses can bind methods to these controls; assigning a new control
    ''' moves those handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents lcselectionMt101GroupesDeBenef As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' The text editors come in Max and Min pairs for bank, beneficiary code and name; nothing here
    ''' enforces any order between their values.
    ''' </summary>
    Friend WithEvents teselectionMt101GroupesDeBenefBanqueMax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teselectionMt101GroupesDeBenefBanqueMin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sbselectionMt101GroupesDeBenefBoutonActiver As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teselectionMt101GroupesDeBenefCodeBenefMax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teselectionMt101GroupesDeBenefCodeBenefMin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teselectionMt101GroupesDeBenefNomMax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teselectionMt101GroupesDeBenefNomMin As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' This combo box is the only control from the Krypton toolkit rather than DevExpress.
    ''' </summary>
    Friend WithEvents cboselectionMt101GroupesDeBenefSelectionnezUnGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    ''' <summary>
    ''' The groups, layout items and empty space items only place and size controls inside the
    ''' layout control; a layout item is not the editor it holds.
    ''' </summary>
    Friend WithEvents lcgselectionMt101GroupesDeBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionMt101GroupesDeBenefSelectionnerUnGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionMt101GroupesDeBenef1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionMt101GroupesDeBenef2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgselectionMt101GroupesDeBenefRechercherVosBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionMt101GroupesDeBenefCodeBenefMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionMt101GroupesDeBenefCodeBenefMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionMt101GroupesDeBenefBoutonActiver As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionMt101GroupesDeBenefNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionMt101GroupesDeBenefNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionMt101GroupesDeBenefBanqueMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionMt101GroupesDeBenefBanqueMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcselectionMt101GroupesDeBenef As DevExpress.XtraEditors.PanelControl
#End Region


End Module

' Declares, as members of the Recherche module, the DevExpress editors and layout pieces of one
' selection panel. It has two DateEdit controls, a CheckEdit, two LookUpEdit controls and a
' ComboBoxEdit, plus the LayoutControl, group, items, label, empty space and PanelControl used to
' arrange them. There is no logic here, only Friend WithEvents fields. A module's members are
' shared, so each field is a single reference for the whole application, and every assignment
' replaces that one reference.
Imports SuiteEntreprise.Formulaire
Imports SuiteEntreprise.Donnees
Imports SuiteEntreprise.Bdd
Imports SuiteEntreprise.Historisation
Imports SuiteEntreprise.Divers
Imports SuiteEntreprise.Migration

Imports SuiteEntreprise.Actions
Imports SuiteEntreprise.ModeleDocument
Imports SuiteEntreprise.ModeleDocumentLie
Imports SuiteEntreprise.Outils
Imports SuiteEntreprise.EtatFacturation
Imports SuiteEntreprise.Banque
Imports SuiteEntreprise.Compta
Imports SuiteEntreprise.ComptaAuto
Imports SuiteEntreprise.PlanDesComptes
Imports SuiteEntreprise.Pays
Imports SuiteEntreprise.Idees
Imports SuiteEntreprise.OutlookAction
Imports SuiteEntreprise.TVA
Imports SuiteEntreprise.ModePaiement
Imports SuiteEntreprise.Relance
Imports SuiteEntreprise.Courrier
Imports SuiteEntreprise.EtatFacturationClient
Imports SuiteEntreprise.Immobilisation
Imports SuiteEntreprise.ImmobilisationDotation
Imports SuiteEntreprise.ImmobilisationCategorie
Imports SuiteEntreprise.RegimeAmortissement
Imports SuiteEntreprise.RegimeAmortFiscal
Imports SuiteEntreprise.MasquerChampsEditionCategorieImmo
Imports SuiteEntreprise.Banque.STRemises
Imports SuiteEntreprise.MasquerChampsEditionCategorieImmoSerie
Imports SuiteEntreprise.ImmobilisationEtat
Imports SuiteEntreprise.ChargeImmobilisation
Imports SuiteEntreprise.MasquerChampsEditionCategorieImmoSerieFiscal
Imports SuiteEntreprise.ImmobilisationDotationSerie
Imports SuiteEntreprise.ImmobilisationSortieDotation
Imports SuiteEntreprise.TransmissionDataPaie
Imports SuiteEntreprise.Echeance
Imports SuiteEntreprise.Constantes
Imports SuiteEntreprise.CianDetailCoProprietaire
Imports SuiteEntreprise.ComptaCommun
Imports SuiteEntreprise.Immobilisation.STImmobilisations
Imports SuiteEntreprise.FacturationAvisEcheanceCopro
Imports SuiteEntreprise.Rapprochement.STCMC
Imports SuiteEntreprise.TransmissionFEC
Imports SuiteEntreprise.AfficherPiedDeListe
Imports SuiteEntreprise.Commerce
Imports SuiteEntreprise.Commerce.BLClient
Imports SuiteEntreprise.PointageFacture
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Columns.ColumnGroup
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Paint
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraGrid.Views.Card.ViewInfo
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Layout.ViewInfo
Imports DevExpress.XtraGrid.Views.Card.Drawing
Imports DevExpress.XtraGrid.Views.Card.ViewInfo.CardViewInfoGeneratorBase
Imports DevExpress.XtraGrid.Views.Layout.Customization
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Helpers
Imports ComponentFactory.Krypton.Toolkit
Imports SuiteEntreprise.RepriseHisto
Imports SuiteEntreprise.CopropriaFiscal
Imports SuiteEntreprise.Copropriete
Imports SuiteEntreprise.ProprietaireCommun
Imports SuiteEntreprise.ImmobilisationCourant
Imports SuiteEntreprise.BaseEntreprise

Partial Module Recherche

    ''' <summary>
    ''' The LayoutControl is the container whose LayoutControlItem fields below position the
    ''' editors. Each field is declared without an initializer, so it is Nothing until assigned, and
    ''' any access before then throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents lcSelectionTransmissionJournalAction As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' The Max and Min DateEdit fields are declared Max first. Their declaration order has no
    ''' effect on the layout, which comes from the layout items rather than from field order.
    ''' </summary>
    Friend WithEvents deSelectionTransmissionJournalActionDateActionMax As DevExpress.XtraEditors.DateEdit
    Friend WithEvents deSelectionTransmissionJournalActionDateActionMin As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Because the field is WithEvents, any method with a Handles clause naming it is attached to
    ''' whichever control the field references at that moment. Reassigning the field detaches those
    ''' handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents ceSelectionTransmissionJournalActionActionEffectueeDu As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A LookUpEdit picks its value from a bound data source, while the ComboBoxEdit further down
    ''' holds a plain item list. Both carry the ActionEffectuee name, so a change to one should be
    ''' checked against the other.
    ''' </summary>
    Friend WithEvents lueSelectionTransmissionJournalActionActionEffectuee As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueSelectionTransmissionJournalActionProfilUtilise As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Each LayoutControlItem declared after this group wraps one editor and supplies its caption
    ''' and placement inside the LayoutControl.
    ''' </summary>
    Friend WithEvents lcgSelectionTransmissionJournalAction As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciSelectionTransmissionJournalActionProfilUtilise As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSelectionTransmissionJournalActionActionEffectuee As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSelectionTransmissionJournalActionActionEffectueeDu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSelectionTransmissionJournalActionDateActionMin As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A SimpleLabelItem shows only text and hosts no control, unlike the LayoutControlItem fields
    ''' around it.
    ''' </summary>
    Friend WithEvents sliSelectionTransmissionJournalActionAu As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lciSelectionTransmissionJournalActionDateActionMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcSelectionTransmissionJournalAction As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' An EmptySpaceItem reserves blank room in the layout and holds no control. The trailing 1 in
    ''' its name is part of the name, not an index into a collection.
    ''' </summary>
    Friend WithEvents esiSelectionTransmissionJournalAction1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cbeSelectionTransmissionJournalActionActionEffectuee As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' This layout item's name matches none of the editor fields declared in this module part.
    ''' </summary>
    Friend WithEvents lciSelectionTransmissionJournalActionLibelle As DevExpress.XtraLayout.LayoutControlItem

End Module

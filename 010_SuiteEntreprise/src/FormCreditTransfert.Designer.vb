Imports ControlUtil

Partial Class FormCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkDateExecution As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlBeneficiaire As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtDateExecution As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMontant As TextboxMontantEq
    Friend WithEvents txtReferencePaiement As TextboxAlphaNum



    Friend WithEvents dtpDateExecution As ControlUtil.DateEditSuite
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdresse1 As TextboxAlphaNum
    Friend WithEvents txtAdresse2 As TextboxAlphaNum
    Friend WithEvents lblCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePays As ComboAlphaNum
    Friend WithEvents pnlDomiciliationBanqueIBAN As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlUltimate As DevExpress.XtraEditors.PanelControl
#Region "Déclarations"
    ' Déclaration de l'événement du type InvalidUserEntryEventHandler. 
    Public Event InvalidUserEntry As InvalidUserEntryEventHandler

    Private listeDomiciliations As List(Of String)
    Private intDodCodeSelectionne As Integer = -1
    Private blnIsModif As Boolean = False
    Private blnEditionManuelleDom As Boolean = False
    Private objTableCodesBenef As New DataTable
    Private objTableCodesBanques As New DataTable
    Private objTableCodesPays As New DataTable
    Private objTableCodesPaysBanque As New DataTable
    Private blnFromEcriture As Boolean = False

    Private objTableCodesUltimateCreditor As New DataTable

    Private couleurVerr As Color = Color.Yellow

    Private objTableBeneficiaire As DataTable = New DataTable
    Private objTableTemp As DataTable = New DataTable

    Private blnActiverEventCboLeave As Boolean = False
    Private blnActiverEventCboSelectChanged As Boolean = False

    Private donnees As String() = {"", "", "", "", "", "", "", "", "", "", "", "", "0", "", "", "", "False", "0", "0", ""}
    Private donneesBase As String() = {"", "", "", "", "", "", "", "", "", "", "", "", "0", "", "", "", "False", "0", "0", ""}

    Private intIdVir As Integer = -1
    Private intIdBenef As Integer = -1
    Private intIdCompte As Integer = -1
    Private intIdBanque As Integer = -1

    Private intIdBenefPreremplissage As Integer = -1

    Private blnNouveau As Boolean = False
    Private blnModifAutorisee As Boolean = True
    Private blnActionChkFiltre As Boolean = True
    Private blnAjouterBenefASocieteSelectionnee As Boolean = False
    Private blnPoserQuestion As Boolean = True
    Private strLibelleBanqueInitial As String = ""
    Private blnMajBanque As Boolean = True

    Private strListePaysUE As String = ""


    Private virementDomestique As ClsVirementDomestique
    Private virementEuropeen As ClsVirementEUR
    Private virementInternational As ClsVirementINT

#End Region


    Friend WithEvents txtNomBanque As DevExpress.XtraEditors.TextEdit

    Friend WithEvents PanelControlBeneficiaire1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtMotif1 As ControlUtil.MemoEditSuite
    Private virementSEPA As ClsVirementSEPA
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblIdentification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPaysBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodeBic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePaysBanque As ComboAlphaNum
    Friend WithEvents txtCodeBic As ControlUtil.TextboxAlphaNum
    Friend WithEvents cboFiltre As ControlUtil.ComboAlphaNum
    Friend WithEvents chkFiltre As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlBoutonsNouveau As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBoutonsModifier As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnregistrerModif As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCodeBenef As ControlUtil.TextboxAlphaNum
    Friend WithEvents pnlCreditTransfert As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlDateExecution As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents pnlGroupe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlIbanBban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlIban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtIban10 As TextboxUtil
    Friend WithEvents txtIban9 As TextboxUtil
    Friend WithEvents txtIban8 As TextboxUtil
    Friend WithEvents txtIban7 As TextboxUtil
    Friend WithEvents txtIban6 As TextboxUtil
    Friend WithEvents txtIban5 As TextboxUtil
    Friend WithEvents txtIban4 As TextboxUtil
    Friend WithEvents txtIban3 As TextboxUtil
    Friend WithEvents txtIban2 As TextboxUtil
    Friend WithEvents txtIban1 As TextboxUtil
    Friend WithEvents lblMotif As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtReferenceBenef As TextboxAlphaNum
    Friend WithEvents lblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRefCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMail As TextboxAlphaNum
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
    Friend WithEvents lblCodeEco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboEco As ComboAlphaNum
    Friend WithEvents cboPaysBDF As ControlUtil.ComboAlphaNum
    Friend WithEvents lblPaysBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBox1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxEurovirement As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController

    Friend WithEvents cbosUltimateCreditor As ComboAlphaNum
    Friend WithEvents lblUltimateCreditor As DevExpress.XtraEditors.LabelControl
#Region "Constructeur"
    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByRef IdBenefPreremplissage As Integer = -1)
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        blnModif = blnModif
        If blnModif = True Then
            intIdVir = gintIdElementSelectionne
        Else
            intIdBenefPreremplissage = IdBenefPreremplissage
        End If

        Me.Icon = IconeSuiteEntreprise

        ' Traduction des controles de la fenetre
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
        Me.lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*")
        ' SETTING MASK SUR LIBELLE
        Me.txtMotif1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtMotif1.Properties.Mask.EditMask = setEditMask("SEPA", txtMotif1.MaxLength)
        'UTIS_ULTIMATE
        If gintUltimate = 1 Then
            Me.pnlUltimate.Visible = True
        Else
            Me.pnlUltimate.Visible = False
            Me.pnlBeneficiaire.Size = New Size(Me.pnlBeneficiaire.Size.Width, Me.pnlBeneficiaire.Size.Height - Me.pnlUltimate.Height)
            Me.PanelControlBeneficiaire1.Size = New Size(Me.PanelControlBeneficiaire1.Size.Width, Me.PanelControlBeneficiaire1.Size.Height - Me.pnlUltimate.Height)
        End If
    End Sub
    Public Sub New(ByRef ClsEcriture As ClsCreationEcriture)
        Me.blnFromEcriture = True
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent()

        Me.Icon = IconeSuiteEntreprise

        ' Traduction des controles de la fenetre
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
        Me.lblCompte.Text = TurboDLL.General.Traduire("Domiciliation*")
        'SETTING MASK SUR LIBELLE
        Me.txtMotif1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtMotif1.Properties.Mask.EditMask = setEditMask("SEPA", txtMotif1.MaxLength)

        Me.txtMotif1.Text = ClsEcriture.Libelle
        Me.txtReferencePaiement.Text = ClsEcriture.Reference
        Me.txtMontant.setMontantFormate(CStr(ClsEcriture.Montant), 9, 2)

        Me.chkDateExecution.Checked = True

        Me.txtDateExecution.Text = ClsEcriture.DateOperation.ToShortDateString


        'UTIS_ULTIMATE
        If gintUltimate = 1 Then
            Me.pnlUltimate.Visible = True
        Else
            Me.pnlUltimate.Visible = False
            Me.pnlBeneficiaire.Size = New Size(Me.pnlBeneficiaire.Size.Width, Me.pnlBeneficiaire.Size.Height - Me.pnlUltimate.Height)
            Me.PanelControlBeneficiaire1.Size = New Size(Me.PanelControlBeneficiaire1.Size.Width, Me.PanelControlBeneficiaire1.Size.Height - Me.pnlUltimate.Height)
        End If
    End Sub

    'Déclaration de la procédure System.Windows.Forms.Dispose.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    ' Elle peut être modifiée à l'aide du Concepteur Windows Form. 
    ' Ne la modifiez pas à l'aide de l'éditeur de code.
    Private components As System.ComponentModel.IContainer
#End Region
#Region "Declaration des controles"
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRaisonSociale As TextboxAlphaNum
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbosCompte As ComboAlphaNum
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxBenef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cbosCodeBenef As ComboAlphaNum
    Friend WithEvents btnListeBanques As DevExpress.XtraEditors.SimpleButton

#End Region

End Class

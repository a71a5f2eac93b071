Partial Class FormVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl

    'REMARQUE : la procédure suivante est nécessaire pour le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByRef IdBenefPreremplissage As Integer = -1)
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        'Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        If blnModif Then 'si c'est une modif, on recupere l'Id du VirementInternational
            intIdVir = gintIdElementSelectionne
        Else
            intIdBenefPreremplissage = IdBenefPreremplissage
        End If

        Me.Icon = IconeSuiteEntreprise

        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    Public Sub New(pvirementInternational As ClsVirementINT)
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        'Ajoutez une initialisation quelconque après l'appel InitializeComponent()

        intIdBenefPreremplissage = -1
        virementInternational = pvirementInternational
        Me.Icon = IconeSuiteEntreprise

        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRaisonSociale As ControlUtil.TextboxAlphaNum
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbosCompte As ControlUtil.ComboAlphaNum
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxBenef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cbosCodeBenef As ControlUtil.ComboAlphaNum
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePays As ControlUtil.ComboAlphaNum
    Friend WithEvents lblIdentification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIdentification As ControlUtil.TextboxAlphaNum
    Friend WithEvents gbxBanque As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPaysBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresseBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodeBic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbosBanque As ControlUtil.ComboAlphaNum
    Friend WithEvents cboCodePaysBanque As ControlUtil.ComboAlphaNum
    Friend WithEvents txtAdresseBanque1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresseBanque2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresseBanque3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtCodeBic As ControlUtil.TextboxAlphaNum
    Friend WithEvents pnlBanque As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboFiltre As ControlUtil.ComboAlphaNum
    Friend WithEvents chkFiltre As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gbxVirement As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtReference As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxMotifRegl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtMotif1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtMotif2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtMotif3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtMotif4 As ControlUtil.TextboxAlphaNum
    Friend WithEvents cboPaysBDF As ControlUtil.ComboAlphaNum
    Friend WithEvents gbxInfosCompl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkDateExecution As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlBoutonsNouveau As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBoutonsModifier As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnregistrerModif As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCodeBenef As ControlUtil.TextboxAlphaNum
    Friend WithEvents pnlBeneficiaire As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlVirement As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlDateExecution As DevExpress.XtraEditors.PanelControl
End Class

Partial Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainform))
        '
        'kpFrame3_SMR6
        '
        Me.kpFrame3_SMR6.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_SMR6.Text = "SEPAmail RUBIS - Encours"
        Me.kpFrame3_SMR6.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SMR6.UniqueName = "85120FB4B9A44908A9917F94B15611DB"
        '
        'kpFrame3_SMR7
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SMR7, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SMR7.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SMR7.Flags = 65534
        Me.kpFrame3_SMR7.LastVisibleSet = True
        Me.kpFrame3_SMR7.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SMR7.Name = "kpFrame3_SMR7"
        Me.kpFrame3_SMR7.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_SMR7.Text = "SEPAmail RUBIS - Historique"
        Me.kpFrame3_SMR7.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SMR7.UniqueName = "C3AE10A97A8E4238B68F20DA492220F5"
        '
        'kpFrame3_SMR8
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SMR8, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SMR8.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SMR8.Flags = 65534
        Me.kpFrame3_SMR8.LastVisibleSet = True
        Me.kpFrame3_SMR8.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SMR8.Name = "kpFrame3_SMR8"
        Me.kpFrame3_SMR8.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_SMR8.Text = "SEPAmail RUBIS - Suivi de Flux"
        Me.kpFrame3_SMR8.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SMR8.UniqueName = "095AEC4AE95E4736518B124E404ECF83"
        '
        'kpFrame3_SMR9
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.kpFrame3_SMR9, DevExpress.Utils.DefaultBoolean.[Default])
        Me.kpFrame3_SMR9.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.kpFrame3_SMR9.Flags = 65534
        Me.kpFrame3_SMR9.LastVisibleSet = True
        Me.kpFrame3_SMR9.MinimumSize = New System.Drawing.Size(50, 50)
        Me.kpFrame3_SMR9.Name = "kpFrame3_SMR9"
        Me.kpFrame3_SMR9.Size = New System.Drawing.Size(100, 100)
        Me.kpFrame3_SMR9.Text = "KryptonPage2"
        Me.kpFrame3_SMR9.ToolTipTitle = "Page ToolTip"
        Me.kpFrame3_SMR9.UniqueName = "731BFF71317E405AA68A4023EB578632"
        '
        'pcHeaderFrame2Et3
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.pcHeaderFrame2Et3, DevExpress.Utils.DefaultBoolean.[Default])
        Me.pcHeaderFrame2Et3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcHeaderFrame2Et3.Controls.Add(Me.lcHeaderFrame2Et3Description)
        Me.pcHeaderFrame2Et3.Controls.Add(Me.lcHeaderFrame2Et3Caption)
        Me.pcHeaderFrame2Et3.Dock = System.Windows.Forms.DockStyle.Top
        Me.pcHeaderFrame2Et3.Location = New System.Drawing.Point(0, 0)
        Me.pcHeaderFrame2Et3.Name = "pcHeaderFrame2Et3"
        Me.pcHeaderFrame2Et3.Size = New System.Drawing.Size(1043, 27)
        Me.pcHeaderFrame2Et3.TabIndex = 3
        '
        'lcHeaderFrame2Et3Description
        '
        Me.lcHeaderFrame2Et3Description.Location = New System.Drawing.Point(958, 7)
        Me.lcHeaderFrame2Et3Description.Name = "lcHeaderFrame2Et3Description"
        Me.lcHeaderFrame2Et3Description.Size = New System.Drawing.Size(53, 13)
        Me.lcHeaderFrame2Et3Description.TabIndex = 1
        Me.lcHeaderFrame2Et3Description.Text = "Description"
        '
        'lcHeaderFrame2Et3Caption
        '
        Me.lcHeaderFrame2Et3Caption.Location = New System.Drawing.Point(28, 7)
        Me.lcHeaderFrame2Et3Caption.Name = "lcHeaderFrame2Et3Caption"
        Me.lcHeaderFrame2Et3Caption.Size = New System.Drawing.Size(94, 13)
        Me.lcHeaderFrame2Et3Caption.TabIndex = 0
        Me.lcHeaderFrame2Et3Caption.Text = "Page de démarrage"
        '
        'cmsGCFrame2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.cmsGCFrame2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.cmsGCFrame2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmsGCFrame2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiGCFrame2NouvelEffet, Me.tsmiGCFrame2ModifierEffet, Me.tsmiGCFrame2SupprimerEffet, Me.tsmiGCFrame2NouveauClient, Me.tsmiGCFrame2ModifierClient, Me.tsmiGCFrame2SupprimerClient, Me.tsmiGCFrame2SupprimerUnCompte, Me.tsmiGCFrame2CreerUnEffet, Me.tsmiGCFrame2DemanderUnRapport, Me.tsmiGCFrame2CorrigerRemise, Me.tsmiGCFrame2SupprimerRemise, Me.tsmiGCFrame2NouveauCompte, Me.tsmiGCFrame2ModifierCompte, Me.tsmiGCFrame2SupprimerCeCompte, Me.tsmiGCFrame2SupprimerCeFichier, Me.tsmiGCFrame2ConvertirCeFichier, Me.tsmiGCFrame2ConvertirEnVirementInst, Me.tsmiGCFrame2NouveauServeur, Me.tsmiGCFrame2ModifierCeServeur, Me.tsmiGCFrame2SupprimerCeServeur, Me.tsmiGCFrame2NouvelleOperation, Me.tsmiGCFrame2ModifierOperation, Me.tsmiGCFrame2SupprimerOperation, Me.tsmiGCFrame2SupprimerLeFichier, Me.tsmiGCFrame2NouveauScenario, Me.tsmiGCFrame2ModifierScenario, Me.tsmiGCFrame2SupprimerScenario, Me.tsmiGCFrame2SupprimerJournal, Me.tsmiGCFrame2IntegrerReleve, Me.tsmiGCFrame2SupprimerCeReleve, Me.tsmiGCFrame2IntegrerFichierEcrituresComptables, Me.tsmiGCFrame2CreerRegle, Me.tsmiGCFrame2AjouterEcriturePrevisionnelle, Me.tsmiGCFrame2AjouterEcriturePrevDepuisEcriture, Me.tsmiGCFrame2AjouterVirementDepuisEcriture, Me.tsmiGCFrame2ModifierEcriture, Me.tsmiGCFrame2SupprimerEcriture, Me.tsmiGCFrame2Nouveau, Me.tsmiGCFrame2Modifier, Me.tsmiGCFrame2Supprimer, Me.tsmiGCFrame2NouvelEurovirementSEPA, Me.tsmiGCFrame2ModifierEurovirementSEPA, Me.tsmiGCFrame2SupprimerEurovirementSEPA, Me.tsmiGCFrame2NouveauBeneficiaire, Me.tsmiGCFrame2ModifierBeneficiaire, Me.tsmiGCFrame2SupprimerBeneficiaire, Me.tsmiGCFrame2CreerUnEuroVirementSEPA, Me.tsmiGCFrame2NouvelleBanque, Me.tsmiGCFrame2ModifierBanque, Me.tsmiGCFrame2SupprimerBanque, Me.tsmiGCFrame2AjoutBeneficiaireAuGroupe, Me.tsmiGCFrame2ModifierBeneficiaireDuGroupe, Me.tsmiGCFrame2SupprimerBeneficiaireDuGroupe, Me.tsmiGCFrame2SupprimerEurovirementSEPARemise, Me.tsmiGCFrame2NouveauPrélèvement, Me.tsmiGCFrame2ModifierPrelevement, Me.tsmiGCFrame2SupprimerPrevelement, Me.tsmiGCFrame2NouveauDestinataire, Me.tsmiGCFrame2ModifierDestinataire, Me.tsmiGCFrame2SupprimerDestinataire, Me.tsmiGCFrame2CreerPrevelementDestinataire, Me.tsmiGCFrame2AjouterDestinataireGroupe, Me.tsmiGCFrame2ModifierDestinataireGroupe, Me.tsmiGCFrame2SupprimerDestinataireGroupe, Me.tsmiGCFrame2SupprimerPrelevementRemise, Me.tsmiGCFrame2NouveauMT101, Me.tsmiGCFrame2ModifierMT101, Me.tsmiGCFrame2SupprimerMT101, Me.tsmiGCFrame2CreerMT101Beneficiaire, Me.tsmiGCFrame2SupprimerMT101Remise, Me.tsmiGCFrame2NouveauVirementInternational, Me.tsmiGCFrame2ModifierVirementInternational, Me.tsmiGCFrame2SupprimerVirementInternational, Me.tsmiGCFrame2CreerVirementInternationalBeneficiaire, Me.tsmiGCFrame2SupprimerVirementInternationalRemise, Me.tsmiGCFrame2NouveauVirementEuropeen, Me.tsmiGCFrame2ModifierVirementEuropeen, Me.tsmiGCFrame2SupprimerVirementEuropeen, Me.tsmiGCFrame2SupprimerVirementEuropeenRemise, Me.tsmiGCFrame2NouveauVirement, Me.tsmiGCFrame2ModifierVirement, Me.tsmiGCFrame2SupprimerVirement, Me.tsmiGCFrame2CreerVirementBeneficiaire, Me.tsmiGCFrame2SupprimerVirementRemise, Me.tsmiGCFrame2ConvertirEnVirementSEPA, Me.tsmiGCFrame2CorrectionBicIban, Me.tsmiGCFrame2DiagnosticParapheur, Me.tsmiGCFrame2RemiseADispo, Me.tsmiGCFrame2AjoutPieceJointe, Me.tsmiGCFrame2ValiderRefuserFlux, Me.tsmiGCFrame2ControlePreliminaire, Me.tsmiGCFrame2VisualiserMandatDemat, Me.tsmiGCFrame2RemettreMandatsAFirst, Me.tsmiGCFrame2ExportXLS, Me.tsmiGCFrame2CreerPrelSepaDestinataire, Me.tsmiGCFrame2ModifierPrelSepa, Me.tsmiGCFrame2SupprimerPrelSepa, Me.tsmiGCFrame2NouveauPrelSepa, Me.tsmiGCFrame2SupprimerSignature, Me.tsmiGCFrame2CreerRegleSignature, Me.tsmiGCFrame2Delettrage, Me.tsmiGCFrame2Echeancier, Me.tsmiGCFrame2LettreNotification, Me.tsmiGCFrame2DRENouveau, Me.tsmiGCFrame2DREModifier, Me.tsmiGCFrame2DRESupprimer, Me.tsmiGCFrame2DRESupprimerDeLaRemise, Me.tsmiGCFrame2SMRRepresenterDRE, Me.tsmiGCFrame2DeplacerVers, Me.tsmiGCFrame2DecouperCeFichier})
        Me.cmsGCFrame2.Name = "ContextMenuStrip1"
        Me.cmsGCFrame2.Size = New System.Drawing.Size(380, 1038)
        '
        'tsmiGCFrame2NouvelEffet
        '
        Me.tsmiGCFrame2NouvelEffet.AutoToolTip = True
        Me.tsmiGCFrame2NouvelEffet.Image = CType(resources.GetObject("tsmiGCFrame2NouvelEffet.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2NouvelEffet.Name = "tsmiGCFrame2NouvelEffet"
        Me.tsmiGCFrame2NouvelEffet.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2NouvelEffet.Text = "Nouvel effet"
        Me.tsmiGCFrame2NouvelEffet.ToolTipText = "Cliquer ici pour créer un nouvel effet"
        '
        'tsmiGCFrame2ModifierEffet
        '
        Me.tsmiGCFrame2ModifierEffet.AutoToolTip = True
        Me.tsmiGCFrame2ModifierEffet.Image = CType(resources.GetObject("tsmiGCFrame2ModifierEffet.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierEffet.Name = "tsmiGCFrame2ModifierEffet"
        Me.tsmiGCFrame2ModifierEffet.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierEffet.Text = "Modifier l'effet"
        Me.tsmiGCFrame2ModifierEffet.ToolTipText = "Cliquer ici pour modifier l'effet"
        '
        'tsmiGCFrame2SupprimerEffet
        '
        Me.tsmiGCFrame2SupprimerEffet.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerEffet.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerEffet.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerEffet.Name = "tsmiGCFrame2SupprimerEffet"
        Me.tsmiGCFrame2SupprimerEffet.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerEffet.Text = "Supprimer l'effet"
        Me.tsmiGCFrame2SupprimerEffet.ToolTipText = "Cliquer ici pour supprimer l'effet"
        '
        'tsmiGCFrame2NouveauClient
        '
        Me.tsmiGCFrame2NouveauClient.AutoToolTip = True
        Me.tsmiGCFrame2NouveauClient.Image = CType(resources.GetObject("tsmiGCFrame2NouveauClient.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2NouveauClient.Name = "tsmiGCFrame2NouveauClient"
        Me.tsmiGCFrame2NouveauClient.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2NouveauClient.Text = "Nouveau client"
        Me.tsmiGCFrame2NouveauClient.ToolTipText = "Cliquer ici pour créer un nouveau client"
        '
        'tsmiGCFrame2ModifierClient
        '
        Me.tsmiGCFrame2ModifierClient.Image = CType(resources.GetObject("tsmiGCFrame2ModifierClient.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierClient.Name = "tsmiGCFrame2ModifierClient"
        Me.tsmiGCFrame2ModifierClient.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierClient.Text = "Modifier ce client"
        Me.tsmiGCFrame2ModifierClient.ToolTipText = "Cliquer ici pour modifier ce client"
        '
        'tsmiGCFrame2SupprimerClient
        '
        Me.tsmiGCFrame2SupprimerClient.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerClient.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerClient.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerClient.Name = "tsmiGCFrame2SupprimerClient"
        Me.tsmiGCFrame2SupprimerClient.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerClient.Text = "Supprimer ce client"
        Me.tsmiGCFrame2SupprimerClient.ToolTipText = "Cliquer ici pour supprimer ce client"
        '
        'tsmiGCFrame2SupprimerUnCompte
        '
        Me.tsmiGCFrame2SupprimerUnCompte.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerUnCompte.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerUnCompte.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerUnCompte.Name = "tsmiGCFrame2SupprimerUnCompte"
        Me.tsmiGCFrame2SupprimerUnCompte.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerUnCompte.Text = "Supprimer un compte"
        Me.tsmiGCFrame2SupprimerUnCompte.ToolTipText = "Clique ici pour supprimer un compte"
        '
        'tsmiGCFrame2CreerUnEffet
        '
        Me.tsmiGCFrame2CreerUnEffet.Image = CType(resources.GetObject("tsmiGCFrame2CreerUnEffet.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2CreerUnEffet.Name = "tsmiGCFrame2CreerUnEffet"
        Me.tsmiGCFrame2CreerUnEffet.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2CreerUnEffet.Text = "Créer un effet avec ce client"
        Me.tsmiGCFrame2CreerUnEffet.ToolTipText = "Cliquer ici pour créer un effet avec ce client"
        '
        'tsmiGCFrame2DemanderUnRapport
        '
        Me.tsmiGCFrame2DemanderUnRapport.AutoToolTip = True
        Me.tsmiGCFrame2DemanderUnRapport.Name = "tsmiGCFrame2DemanderUnRapport"
        Me.tsmiGCFrame2DemanderUnRapport.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2DemanderUnRapport.Text = "Demander un rapport Ellisphère pour ce client"
        Me.tsmiGCFrame2DemanderUnRapport.ToolTipText = "Cliquer ici pour accèder au rapport Ellisphère de ce client"
        '
        'tsmiGCFrame2CorrigerRemise
        '
        Me.tsmiGCFrame2CorrigerRemise.AutoToolTip = True
        Me.tsmiGCFrame2CorrigerRemise.Image = CType(resources.GetObject("tsmiGCFrame2CorrigerRemise.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2CorrigerRemise.Name = "tsmiGCFrame2CorrigerRemise"
        Me.tsmiGCFrame2CorrigerRemise.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2CorrigerRemise.Text = "Corriger cette remise"
        Me.tsmiGCFrame2CorrigerRemise.ToolTipText = "Clique ici pour corriger cette remise et la remettre en attente"
        '
        'tsmiGCFrame2SupprimerRemise
        '
        Me.tsmiGCFrame2SupprimerRemise.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerRemise.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerRemise.Name = "tsmiGCFrame2SupprimerRemise"
        Me.tsmiGCFrame2SupprimerRemise.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerRemise.Text = "Supprimer cette remise"
        Me.tsmiGCFrame2SupprimerRemise.ToolTipText = "Cliquer ici pour supprimer la remise sélectionnée"
        '
        'tsmiGCFrame2NouveauCompte
        '
        Me.tsmiGCFrame2NouveauCompte.AutoToolTip = True
        Me.tsmiGCFrame2NouveauCompte.Image = CType(resources.GetObject("tsmiGCFrame2NouveauCompte.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2NouveauCompte.Name = "tsmiGCFrame2NouveauCompte"
        Me.tsmiGCFrame2NouveauCompte.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2NouveauCompte.Text = "Nouveau compte"
        Me.tsmiGCFrame2NouveauCompte.ToolTipText = "Cliquer ici pour créer un nouveau compte"
        '
        'tsmiGCFrame2ModifierCompte
        '
        Me.tsmiGCFrame2ModifierCompte.AutoToolTip = True
        Me.tsmiGCFrame2ModifierCompte.Image = CType(resources.GetObject("tsmiGCFrame2ModifierCompte.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierCompte.Name = "tsmiGCFrame2ModifierCompte"
        Me.tsmiGCFrame2ModifierCompte.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierCompte.Text = "Modifier ce compte"
        Me.tsmiGCFrame2ModifierCompte.ToolTipText = "Cliquer ici pour modifier le compte sélectionné"
        '
        'tsmiGCFrame2SupprimerCeCompte
        '
        Me.tsmiGCFrame2SupprimerCeCompte.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerCeCompte.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerCeCompte.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerCeCompte.Name = "tsmiGCFrame2SupprimerCeCompte"
        Me.tsmiGCFrame2SupprimerCeCompte.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerCeCompte.Text = "Supprimer ce compte"
        Me.tsmiGCFrame2SupprimerCeCompte.ToolTipText = "Cliquer ici pour supprimer le compte sélectionné"
        '
        'tsmiGCFrame2SupprimerCeFichier
        '
        Me.tsmiGCFrame2SupprimerCeFichier.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerCeFichier.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerCeFichier.Name = "tsmiGCFrame2SupprimerCeFichier"
        Me.tsmiGCFrame2SupprimerCeFichier.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerCeFichier.Text = "Supprimer ce fichier"
        Me.tsmiGCFrame2SupprimerCeFichier.ToolTipText = "Cliquer ici pour supprimer le fichier sélectionné"
        '
        'tsmiGCFrame2ConvertirCeFichier
        '
        Me.tsmiGCFrame2ConvertirCeFichier.Image = My.Resources.Resources.gear
        Me.tsmiGCFrame2ConvertirCeFichier.Name = "tsmiGCFrame2ConvertirCeFichier"
        Me.tsmiGCFrame2ConvertirCeFichier.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ConvertirCeFichier.Text = "Convertir ce fichier"
        Me.tsmiGCFrame2ConvertirCeFichier.ToolTipText = "Cliquer ici pour convertir le fichier sélectionné"
        '
        'tsmiGCFrame2ConvertirEnVirementInst
        '
        Me.tsmiGCFrame2ConvertirEnVirementInst.Image = My.Resources.Resources.gear
        Me.tsmiGCFrame2ConvertirEnVirementInst.Name = "tsmiGCFrame2ConvertirEnVirementInst"
        Me.tsmiGCFrame2ConvertirEnVirementInst.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ConvertirEnVirementInst.Text = "Convertir en virement instantané"
        Me.tsmiGCFrame2ConvertirEnVirementInst.ToolTipText = "Cliquer ici pour convertir le fichier en virement instantané"
        '
        'tsmiGCFrame2NouveauServeur
        '
        Me.tsmiGCFrame2NouveauServeur.AutoToolTip = True
        Me.tsmiGCFrame2NouveauServeur.Image = CType(resources.GetObject("tsmiGCFrame2NouveauServeur.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2NouveauServeur.Name = "tsmiGCFrame2NouveauServeur"
        Me.tsmiGCFrame2NouveauServeur.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2NouveauServeur.Text = "Nouveau serveur"
        Me.tsmiGCFrame2NouveauServeur.ToolTipText = "Cliquer ici pour créer un nouveau serveur"
        '
        'tsmiGCFrame2ModifierCeServeur
        '
        Me.tsmiGCFrame2ModifierCeServeur.AutoToolTip = True
        Me.tsmiGCFrame2ModifierCeServeur.Image = CType(resources.GetObject("tsmiGCFrame2ModifierCeServeur.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierCeServeur.Name = "tsmiGCFrame2ModifierCeServeur"
        Me.tsmiGCFrame2ModifierCeServeur.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierCeServeur.Text = "Modifier ce serveur"
        Me.tsmiGCFrame2ModifierCeServeur.ToolTipText = "Cliquer ici pour modifier le serveur sélectionné"
        '
        'tsmiGCFrame2SupprimerCeServeur
        '
        Me.tsmiGCFrame2SupprimerCeServeur.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerCeServeur.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerCeServeur.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerCeServeur.Name = "tsmiGCFrame2SupprimerCeServeur"
        Me.tsmiGCFrame2SupprimerCeServeur.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerCeServeur.Text = "Supprimer ce serveur"
        Me.tsmiGCFrame2SupprimerCeServeur.ToolTipText = "Cliquer ici pour supprimer le serveur sélectionné"
        '
        'tsmiGCFrame2NouvelleOperation
        '
        Me.tsmiGCFrame2NouvelleOperation.AutoToolTip = True
        Me.tsmiGCFrame2NouvelleOperation.Image = CType(resources.GetObject("tsmiGCFrame2NouvelleOperation.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2NouvelleOperation.Name = "tsmiGCFrame2NouvelleOperation"
        Me.tsmiGCFrame2NouvelleOperation.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2NouvelleOperation.Text = "Nouvelle opération"
        Me.tsmiGCFrame2NouvelleOperation.ToolTipText = "Cliquer ici pour créer une nouvelle opération"
        '
        'tsmiGCFrame2ModifierOperation
        '
        Me.tsmiGCFrame2ModifierOperation.AutoToolTip = True
        Me.tsmiGCFrame2ModifierOperation.Image = CType(resources.GetObject("tsmiGCFrame2ModifierOperation.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierOperation.Name = "tsmiGCFrame2ModifierOperation"
        Me.tsmiGCFrame2ModifierOperation.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierOperation.Text = "Modifier l'opération"
        Me.tsmiGCFrame2ModifierOperation.ToolTipText = "Cliquer ici pour modifier l'opération sélectionnée"
        '
        'tsmiGCFrame2SupprimerOperation
        '
        Me.tsmiGCFrame2SupprimerOperation.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerOperation.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerOperation.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerOperation.Name = "tsmiGCFrame2SupprimerOperation"
        Me.tsmiGCFrame2SupprimerOperation.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerOperation.Text = "Supprimer l'opération"
        Me.tsmiGCFrame2SupprimerOperation.ToolTipText = "Cliquer ici pour supprimer l'opération sélectionnée"
        '
        'tsmiGCFrame2SupprimerLeFichier
        '
        Me.tsmiGCFrame2SupprimerLeFichier.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerLeFichier.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerLeFichier.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerLeFichier.Name = "tsmiGCFrame2SupprimerLeFichier"
        Me.tsmiGCFrame2SupprimerLeFichier.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerLeFichier.Text = "Supprimer le fichier"
        Me.tsmiGCFrame2SupprimerLeFichier.ToolTipText = "Cliquer ici pour supprimer le fichier sélectionné"
        '
        'tsmiGCFrame2NouveauScenario
        '
        Me.tsmiGCFrame2NouveauScenario.AutoToolTip = True
        Me.tsmiGCFrame2NouveauScenario.Image = CType(resources.GetObject("tsmiGCFrame2NouveauScenario.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2NouveauScenario.Name = "tsmiGCFrame2NouveauScenario"
        Me.tsmiGCFrame2NouveauScenario.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2NouveauScenario.Text = "Nouveau scénario"
        Me.tsmiGCFrame2NouveauScenario.ToolTipText = "Cliquer ici pour créer un nouveau scénario"
        '
        'tsmiGCFrame2ModifierScenario
        '
        Me.tsmiGCFrame2ModifierScenario.AutoToolTip = True
        Me.tsmiGCFrame2ModifierScenario.Image = CType(resources.GetObject("tsmiGCFrame2ModifierScenario.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierScenario.Name = "tsmiGCFrame2ModifierScenario"
        Me.tsmiGCFrame2ModifierScenario.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierScenario.Text = "Modifier ce scénario"
        Me.tsmiGCFrame2ModifierScenario.ToolTipText = "Cliquer ici pour modifier le scénario sélectionné"
        '
        'tsmiGCFrame2SupprimerScenario
        '
        Me.tsmiGCFrame2SupprimerScenario.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerScenario.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerScenario.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerScenario.Name = "tsmiGCFrame2SupprimerScenario"
        Me.tsmiGCFrame2SupprimerScenario.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerScenario.Text = "Supprimer ce scénario"
        Me.tsmiGCFrame2SupprimerScenario.ToolTipText = "Cliquer ici pour supprimer le scénario sélectionné"
        '
        'tsmiGCFrame2SupprimerJournal
        '
        Me.tsmiGCFrame2SupprimerJournal.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerJournal.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerJournal.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerJournal.Name = "tsmiGCFrame2SupprimerJournal"
        Me.tsmiGCFrame2SupprimerJournal.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerJournal.Text = "Supprimer ce journal"
        Me.tsmiGCFrame2SupprimerJournal.ToolTipText = "Cliquer ici pour sSupprimer le journal sélectionné"
        '
        'tsmiGCFrame2IntegrerReleve
        '
        Me.tsmiGCFrame2IntegrerReleve.AutoToolTip = True
        Me.tsmiGCFrame2IntegrerReleve.Image = CType(resources.GetObject("tsmiGCFrame2IntegrerReleve.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2IntegrerReleve.Name = "tsmiGCFrame2IntegrerReleve"
        Me.tsmiGCFrame2IntegrerReleve.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2IntegrerReleve.Text = "Integrer ce relevé"
        Me.tsmiGCFrame2IntegrerReleve.ToolTipText = "Cliquer ici pour integrer le relevé sélectionné"
        '
        'tsmiGCFrame2SupprimerCeReleve
        '
        Me.tsmiGCFrame2SupprimerCeReleve.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerCeReleve.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerCeReleve.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerCeReleve.Name = "tsmiGCFrame2SupprimerCeReleve"
        Me.tsmiGCFrame2SupprimerCeReleve.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerCeReleve.Text = "Supprimer ce relevé"
        Me.tsmiGCFrame2SupprimerCeReleve.ToolTipText = "Cliquer ici pour supprimer le relevé sélectionné"
        '
        'tsmiGCFrame2IntegrerFichierEcrituresComptables
        '
        Me.tsmiGCFrame2IntegrerFichierEcrituresComptables.Image = My.Resources.Resources.gear_add
        Me.tsmiGCFrame2IntegrerFichierEcrituresComptables.Name = "tsmiGCFrame2IntegrerFichierEcrituresComptables"
        Me.tsmiGCFrame2IntegrerFichierEcrituresComptables.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2IntegrerFichierEcrituresComptables.Text = "Intégrer le fichier d'écritures comptables"
        Me.tsmiGCFrame2IntegrerFichierEcrituresComptables.ToolTipText = "Cliquez ici pour intégrer ce fichier d'écritures comptables"
        '
        'tsmiGCFrame2CreerRegle
        '
        Me.tsmiGCFrame2CreerRegle.Image = My.Resources.Resources.window_add
        Me.tsmiGCFrame2CreerRegle.Name = "tsmiGCFrame2CreerRegle"
        Me.tsmiGCFrame2CreerRegle.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2CreerRegle.Text = "Créer une règle"
        '
        'tsmiGCFrame2AjouterEcriturePrevisionnelle
        '
        Me.tsmiGCFrame2AjouterEcriturePrevisionnelle.AutoToolTip = True
        Me.tsmiGCFrame2AjouterEcriturePrevisionnelle.Image = My.Resources.Resources.window_add
        Me.tsmiGCFrame2AjouterEcriturePrevisionnelle.Name = "tsmiGCFrame2AjouterEcriturePrevisionnelle"
        Me.tsmiGCFrame2AjouterEcriturePrevisionnelle.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2AjouterEcriturePrevisionnelle.Text = "Ajouter une écriture prévisionnelle"
        '
        'tsmiGCFrame2AjouterEcriturePrevDepuisEcriture
        '
        Me.tsmiGCFrame2AjouterEcriturePrevDepuisEcriture.Image = My.Resources.Resources.window_add
        Me.tsmiGCFrame2AjouterEcriturePrevDepuisEcriture.Name = "tsmiGCFrame2AjouterEcriturePrevDepuisEcriture"
        Me.tsmiGCFrame2AjouterEcriturePrevDepuisEcriture.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2AjouterEcriturePrevDepuisEcriture.Text = "Ajouter une écriture prévisionnelle basée sur cette écriture"
        '
        'tsmiGCFrame2AjouterVirementDepuisEcriture
        '
        Me.tsmiGCFrame2AjouterVirementDepuisEcriture.Image = My.Resources.Resources.window_add
        Me.tsmiGCFrame2AjouterVirementDepuisEcriture.Name = "tsmiGCFrame2AjouterVirementDepuisEcriture"
        Me.tsmiGCFrame2AjouterVirementDepuisEcriture.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2AjouterVirementDepuisEcriture.Text = "Ajouter un virement basé sur cette écriture"
        '
        'tsmiGCFrame2ModifierEcriture
        '
        Me.tsmiGCFrame2ModifierEcriture.AutoToolTip = True
        Me.tsmiGCFrame2ModifierEcriture.Image = CType(resources.GetObject("tsmiGCFrame2ModifierEcriture.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierEcriture.Name = "tsmiGCFrame2ModifierEcriture"
        Me.tsmiGCFrame2ModifierEcriture.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierEcriture.Text = "Modifier cette écriture"
        Me.tsmiGCFrame2ModifierEcriture.ToolTipText = "Cliquer ici pour modifier l'écriture sélectionnée"
        '
        'tsmiGCFrame2SupprimerEcriture
        '
        Me.tsmiGCFrame2SupprimerEcriture.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerEcriture.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerEcriture.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerEcriture.Name = "tsmiGCFrame2SupprimerEcriture"
        Me.tsmiGCFrame2SupprimerEcriture.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerEcriture.Text = "Supprimer cette écriture"
        Me.tsmiGCFrame2SupprimerEcriture.ToolTipText = "Cliquer ici pour supprimer l'écriture sélectionnée"
        '
        'tsmiGCFrame2Nouveau
        '
        Me.tsmiGCFrame2Nouveau.AutoToolTip = True
        Me.tsmiGCFrame2Nouveau.Image = My.Resources.Resources.window_add
        Me.tsmiGCFrame2Nouveau.Name = "tsmiGCFrame2Nouveau"
        Me.tsmiGCFrame2Nouveau.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2Nouveau.Text = "Nouveau"
        '
        'tsmiGCFrame2Modifier
        '
        Me.tsmiGCFrame2Modifier.AutoToolTip = True
        Me.tsmiGCFrame2Modifier.Image = CType(resources.GetObject("tsmiGCFrame2Modifier.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2Modifier.Name = "tsmiGCFrame2Modifier"
        Me.tsmiGCFrame2Modifier.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2Modifier.Text = "Modifier"
        Me.tsmiGCFrame2Modifier.ToolTipText = "Cliquer ici pour modifier l'élément sélectionné"
        '
        'tsmiGCFrame2Supprimer
        '
        Me.tsmiGCFrame2Supprimer.AutoToolTip = True
        Me.tsmiGCFrame2Supprimer.Image = CType(resources.GetObject("tsmiGCFrame2Supprimer.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2Supprimer.Name = "tsmiGCFrame2Supprimer"
        Me.tsmiGCFrame2Supprimer.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2Supprimer.Text = "Supprimer"
        Me.tsmiGCFrame2Supprimer.ToolTipText = "Cliquer ici pour supprimer l'élément sélectionné"
        '
        'tsmiGCFrame2NouvelEurovirementSEPA
        '
        Me.tsmiGCFrame2NouvelEurovirementSEPA.AutoToolTip = True
        Me.tsmiGCFrame2NouvelEurovirementSEPA.Image = CType(resources.GetObject("tsmiGCFrame2NouvelEurovirementSEPA.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2NouvelEurovirementSEPA.Name = "tsmiGCFrame2NouvelEurovirementSEPA"
        Me.tsmiGCFrame2NouvelEurovirementSEPA.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2NouvelEurovirementSEPA.Text = "Nouveau virement SEPA"
        Me.tsmiGCFrame2NouvelEurovirementSEPA.ToolTipText = "Cliquer ici pout créer un nouveau virement SEPA"
        '
        'tsmiGCFrame2ModifierEurovirementSEPA
        '
        Me.tsmiGCFrame2ModifierEurovirementSEPA.AutoToolTip = True
        Me.tsmiGCFrame2ModifierEurovirementSEPA.BackColor = System.Drawing.SystemColors.Control
        Me.tsmiGCFrame2ModifierEurovirementSEPA.Image = CType(resources.GetObject("tsmiGCFrame2ModifierEurovirementSEPA.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierEurovirementSEPA.Name = "tsmiGCFrame2ModifierEurovirementSEPA"
        Me.tsmiGCFrame2ModifierEurovirementSEPA.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierEurovirementSEPA.Text = "Modifier le virement SEPA"
        Me.tsmiGCFrame2ModifierEurovirementSEPA.ToolTipText = "Cliquer ici pour modifier le virement SEPA sélectionné"
        '
        'tsmiGCFrame2SupprimerEurovirementSEPA
        '
        Me.tsmiGCFrame2SupprimerEurovirementSEPA.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerEurovirementSEPA.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerEurovirementSEPA.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerEurovirementSEPA.Name = "tsmiGCFrame2SupprimerEurovirementSEPA"
        Me.tsmiGCFrame2SupprimerEurovirementSEPA.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerEurovirementSEPA.Text = "Supprimer le virement SEPA"
        Me.tsmiGCFrame2SupprimerEurovirementSEPA.ToolTipText = "Cliquer ici pour supprimer le virement SEPA sélectionné"
        '
        'tsmiGCFrame2NouveauBeneficiaire
        '
        Me.tsmiGCFrame2NouveauBeneficiaire.AutoToolTip = True
        Me.tsmiGCFrame2NouveauBeneficiaire.Image = CType(resources.GetObject("tsmiGCFrame2NouveauBeneficiaire.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2NouveauBeneficiaire.Name = "tsmiGCFrame2NouveauBeneficiaire"
        Me.tsmiGCFrame2NouveauBeneficiaire.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2NouveauBeneficiaire.Text = "Nouveau bénéficiaire"
        Me.tsmiGCFrame2NouveauBeneficiaire.ToolTipText = "Cliquer ici pour créer un nouveau bénéficiaire"
        '
        'tsmiGCFrame2ModifierBeneficiaire
        '
        Me.tsmiGCFrame2ModifierBeneficiaire.AutoToolTip = True
        Me.tsmiGCFrame2ModifierBeneficiaire.Image = CType(resources.GetObject("tsmiGCFrame2ModifierBeneficiaire.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierBeneficiaire.Name = "tsmiGCFrame2ModifierBeneficiaire"
        Me.tsmiGCFrame2ModifierBeneficiaire.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierBeneficiaire.Text = "Modifier ce bénéficiaire"
        Me.tsmiGCFrame2ModifierBeneficiaire.ToolTipText = "Cliquer ici pour modifier le bénéficiaire sélectionné"
        '
        'tsmiGCFrame2SupprimerBeneficiaire
        '
        Me.tsmiGCFrame2SupprimerBeneficiaire.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerBeneficiaire.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerBeneficiaire.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerBeneficiaire.Name = "tsmiGCFrame2SupprimerBeneficiaire"
        Me.tsmiGCFrame2SupprimerBeneficiaire.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerBeneficiaire.Text = "Supprimer ce bénéficiaire"
        Me.tsmiGCFrame2SupprimerBeneficiaire.ToolTipText = "Cliquer ici pour supprimer le bénéficiaire sélectionné"
        '
        'tsmiGCFrame2CreerUnEuroVirementSEPA
        '
        Me.tsmiGCFrame2CreerUnEuroVirementSEPA.AutoToolTip = True
        Me.tsmiGCFrame2CreerUnEuroVirementSEPA.Image = CType(resources.GetObject("tsmiGCFrame2CreerUnEuroVirementSEPA.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2CreerUnEuroVirementSEPA.Name = "tsmiGCFrame2CreerUnEuroVirementSEPA"
        Me.tsmiGCFrame2CreerUnEuroVirementSEPA.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2CreerUnEuroVirementSEPA.Text = "Créer un virement SEPA avec ce bénéficiaire"
        Me.tsmiGCFrame2CreerUnEuroVirementSEPA.ToolTipText = "Clique ici pour créer un virement SEPA avec le bénéficiaire sélectionné"
        '
        'tsmiGCFrame2NouvelleBanque
        '
        Me.tsmiGCFrame2NouvelleBanque.AutoToolTip = True
        Me.tsmiGCFrame2NouvelleBanque.Image = CType(resources.GetObject("tsmiGCFrame2NouvelleBanque.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2NouvelleBanque.Name = "tsmiGCFrame2NouvelleBanque"
        Me.tsmiGCFrame2NouvelleBanque.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2NouvelleBanque.Text = "Nouvelle banque"
        Me.tsmiGCFrame2NouvelleBanque.ToolTipText = "Cliquer ici pour ajouter une nouvelle banque"
        '
        'tsmiGCFrame2ModifierBanque
        '
        Me.tsmiGCFrame2ModifierBanque.AutoToolTip = True
        Me.tsmiGCFrame2ModifierBanque.Image = CType(resources.GetObject("tsmiGCFrame2ModifierBanque.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierBanque.Name = "tsmiGCFrame2ModifierBanque"
        Me.tsmiGCFrame2ModifierBanque.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierBanque.Text = "Modifier la banque"
        Me.tsmiGCFrame2ModifierBanque.ToolTipText = "Cliquer ici pour modifier la banque sélectionnée"
        '
        'tsmiGCFrame2SupprimerBanque
        '
        Me.tsmiGCFrame2SupprimerBanque.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerBanque.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerBanque.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerBanque.Name = "tsmiGCFrame2SupprimerBanque"
        Me.tsmiGCFrame2SupprimerBanque.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerBanque.Text = "Supprimer la banque"
        Me.tsmiGCFrame2SupprimerBanque.ToolTipText = "Cliquer ici pour supprimer la banque sélectionnée"
        '
        'tsmiGCFrame2AjoutBeneficiaireAuGroupe
        '
        Me.tsmiGCFrame2AjoutBeneficiaireAuGroupe.AutoToolTip = True
        Me.tsmiGCFrame2AjoutBeneficiaireAuGroupe.Image = CType(resources.GetObject("tsmiGCFrame2AjoutBeneficiaireAuGroupe.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2AjoutBeneficiaireAuGroupe.Name = "tsmiGCFrame2AjoutBeneficiaireAuGroupe"
        Me.tsmiGCFrame2AjoutBeneficiaireAuGroupe.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2AjoutBeneficiaireAuGroupe.Text = "Ajout un bénéficiaire au groupe"
        Me.tsmiGCFrame2AjoutBeneficiaireAuGroupe.ToolTipText = "Cliquer ici pour ajouter un bénéficiaire au groupe sélectionné"
        '
        'tsmiGCFrame2ModifierBeneficiaireDuGroupe
        '
        Me.tsmiGCFrame2ModifierBeneficiaireDuGroupe.AutoToolTip = True
        Me.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Image = CType(resources.GetObject("tsmiGCFrame2ModifierBeneficiaireDuGroupe.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Name = "tsmiGCFrame2ModifierBeneficiaireDuGroupe"
        Me.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierBeneficiaireDuGroupe.Text = "Modifier le bénéficiaire du groupe"
        Me.tsmiGCFrame2ModifierBeneficiaireDuGroupe.ToolTipText = "Cliquer ici pour modifier le bénéficiaire du groupe sélectionné"
        '
        'tsmiGCFrame2SupprimerBeneficiaireDuGroupe
        '
        Me.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Name = "tsmiGCFrame2SupprimerBeneficiaireDuGroupe"
        Me.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.Text = "Supprimer le bénéficiaire du groupe"
        Me.tsmiGCFrame2SupprimerBeneficiaireDuGroupe.ToolTipText = "Cliquer ici pour supprimer le bénéficiaire du groupe sélectionné"
        '
        'tsmiGCFrame2SupprimerEurovirementSEPARemise
        '
        Me.tsmiGCFrame2SupprimerEurovirementSEPARemise.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerEurovirementSEPARemise.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerEurovirementSEPARemise.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerEurovirementSEPARemise.Name = "tsmiGCFrame2SupprimerEurovirementSEPARemise"
        Me.tsmiGCFrame2SupprimerEurovirementSEPARemise.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerEurovirementSEPARemise.Text = "Supprimer le virement SEPA de la remise"
        Me.tsmiGCFrame2SupprimerEurovirementSEPARemise.ToolTipText = "Cliquer ici pour supprimer le virement SEPA sélectionné de la remise"
        '
        'tsmiGCFrame2NouveauPrélèvement
        '
        Me.tsmiGCFrame2NouveauPrélèvement.AutoToolTip = True
        Me.tsmiGCFrame2NouveauPrélèvement.Image = CType(resources.GetObject("tsmiGCFrame2NouveauPrélèvement.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2NouveauPrélèvement.Name = "tsmiGCFrame2NouveauPrélèvement"
        Me.tsmiGCFrame2NouveauPrélèvement.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2NouveauPrélèvement.Text = "Nouveau prélèvement"
        Me.tsmiGCFrame2NouveauPrélèvement.ToolTipText = "Cliquer ici pour créer un nouveau prélèvement"
        '
        'tsmiGCFrame2ModifierPrelevement
        '
        Me.tsmiGCFrame2ModifierPrelevement.AutoToolTip = True
        Me.tsmiGCFrame2ModifierPrelevement.Image = CType(resources.GetObject("tsmiGCFrame2ModifierPrelevement.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierPrelevement.Name = "tsmiGCFrame2ModifierPrelevement"
        Me.tsmiGCFrame2ModifierPrelevement.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierPrelevement.Text = "Modifier le prélèvement"
        Me.tsmiGCFrame2ModifierPrelevement.ToolTipText = "Cliquer ici pour modifier le prélèvement sélectionné"
        '
        'tsmiGCFrame2SupprimerPrevelement
        '
        Me.tsmiGCFrame2SupprimerPrevelement.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerPrevelement.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerPrevelement.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerPrevelement.Name = "tsmiGCFrame2SupprimerPrevelement"
        Me.tsmiGCFrame2SupprimerPrevelement.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerPrevelement.Text = "Supprimer le prélèvement"
        Me.tsmiGCFrame2SupprimerPrevelement.ToolTipText = "Cliquer ici pour supprimer le prélèvement sélectionné"
        '
        'tsmiGCFrame2NouveauDestinataire
        '
        Me.tsmiGCFrame2NouveauDestinataire.AutoToolTip = True
        Me.tsmiGCFrame2NouveauDestinataire.Image = CType(resources.GetObject("tsmiGCFrame2NouveauDestinataire.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2NouveauDestinataire.Name = "tsmiGCFrame2NouveauDestinataire"
        Me.tsmiGCFrame2NouveauDestinataire.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2NouveauDestinataire.Text = "Nouveau destinataire"
        Me.tsmiGCFrame2NouveauDestinataire.ToolTipText = "Cliquer ici pour créer un nouveau destinataire"
        '
        'tsmiGCFrame2ModifierDestinataire
        '
        Me.tsmiGCFrame2ModifierDestinataire.AutoToolTip = True
        Me.tsmiGCFrame2ModifierDestinataire.Image = CType(resources.GetObject("tsmiGCFrame2ModifierDestinataire.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierDestinataire.Name = "tsmiGCFrame2ModifierDestinataire"
        Me.tsmiGCFrame2ModifierDestinataire.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierDestinataire.Text = "Modifier le destinataire"
        Me.tsmiGCFrame2ModifierDestinataire.ToolTipText = "Cliquer ici pour modifier le destinataire sélectionné"
        '
        'tsmiGCFrame2SupprimerDestinataire
        '
        Me.tsmiGCFrame2SupprimerDestinataire.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerDestinataire.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerDestinataire.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerDestinataire.Name = "tsmiGCFrame2SupprimerDestinataire"
        Me.tsmiGCFrame2SupprimerDestinataire.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerDestinataire.Text = "Supprimer le destinataire"
        Me.tsmiGCFrame2SupprimerDestinataire.ToolTipText = "Cliquer ici pour upprimer le destinataire sélectionné"
        '
        'tsmiGCFrame2CreerPrevelementDestinataire
        '
        Me.tsmiGCFrame2CreerPrevelementDestinataire.AutoToolTip = True
        Me.tsmiGCFrame2CreerPrevelementDestinataire.Image = CType(resources.GetObject("tsmiGCFrame2CreerPrevelementDestinataire.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2CreerPrevelementDestinataire.Name = "tsmiGCFrame2CreerPrevelementDestinataire"
        Me.tsmiGCFrame2CreerPrevelementDestinataire.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2CreerPrevelementDestinataire.Text = "Créer un prélèvement avec ce destinataire"
        Me.tsmiGCFrame2CreerPrevelementDestinataire.ToolTipText = "Clique ici pour créer un prélèvement avec le destinataire sélectionné"
        '
        'tsmiGCFrame2AjouterDestinataireGroupe
        '
        Me.tsmiGCFrame2AjouterDestinataireGroupe.AutoToolTip = True
        Me.tsmiGCFrame2AjouterDestinataireGroupe.Image = CType(resources.GetObject("tsmiGCFrame2AjouterDestinataireGroupe.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2AjouterDestinataireGroupe.Name = "tsmiGCFrame2AjouterDestinataireGroupe"
        Me.tsmiGCFrame2AjouterDestinataireGroupe.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2AjouterDestinataireGroupe.Text = "Ajouter un destinataire au groupe"
        Me.tsmiGCFrame2AjouterDestinataireGroupe.ToolTipText = "Cliquer ici pour ajouter un destinataire au groupe sélectionné"
        '
        'tsmiGCFrame2ModifierDestinataireGroupe
        '
        Me.tsmiGCFrame2ModifierDestinataireGroupe.AutoToolTip = True
        Me.tsmiGCFrame2ModifierDestinataireGroupe.Image = CType(resources.GetObject("tsmiGCFrame2ModifierDestinataireGroupe.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierDestinataireGroupe.Name = "tsmiGCFrame2ModifierDestinataireGroupe"
        Me.tsmiGCFrame2ModifierDestinataireGroupe.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierDestinataireGroupe.Text = "Modifier le destinataire du groupe"
        Me.tsmiGCFrame2ModifierDestinataireGroupe.ToolTipText = "Cliquer ici pour modifier le destinataire du groupe sélectionné"
        '
        'tsmiGCFrame2SupprimerDestinataireGroupe
        '
        Me.tsmiGCFrame2SupprimerDestinataireGroupe.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerDestinataireGroupe.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerDestinataireGroupe.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerDestinataireGroupe.Name = "tsmiGCFrame2SupprimerDestinataireGroupe"
        Me.tsmiGCFrame2SupprimerDestinataireGroupe.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerDestinataireGroupe.Text = "Supprimer le destinataire du groupe"
        Me.tsmiGCFrame2SupprimerDestinataireGroupe.ToolTipText = "Cliquer ici pour supprimer le destinataire du groupe sélectionné"
        '
        'tsmiGCFrame2SupprimerPrelevementRemise
        '
        Me.tsmiGCFrame2SupprimerPrelevementRemise.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerPrelevementRemise.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerPrelevementRemise.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerPrelevementRemise.Name = "tsmiGCFrame2SupprimerPrelevementRemise"
        Me.tsmiGCFrame2SupprimerPrelevementRemise.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerPrelevementRemise.Text = "Supprimer le prélèvement de la remise"
        Me.tsmiGCFrame2SupprimerPrelevementRemise.ToolTipText = "Cliquer ici pour supprimer le prélèvement  sélectionné de la remise"
        '
        'tsmiGCFrame2NouveauMT101
        '
        Me.tsmiGCFrame2NouveauMT101.AutoToolTip = True
        Me.tsmiGCFrame2NouveauMT101.Image = CType(resources.GetObject("tsmiGCFrame2NouveauMT101.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2NouveauMT101.Name = "tsmiGCFrame2NouveauMT101"
        Me.tsmiGCFrame2NouveauMT101.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2NouveauMT101.Text = "Nouveau MT101"
        Me.tsmiGCFrame2NouveauMT101.ToolTipText = "Cliquer ici pour créer un nouveau MT101"
        '
        'tsmiGCFrame2ModifierMT101
        '
        Me.tsmiGCFrame2ModifierMT101.AutoToolTip = True
        Me.tsmiGCFrame2ModifierMT101.Image = CType(resources.GetObject("tsmiGCFrame2ModifierMT101.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierMT101.Name = "tsmiGCFrame2ModifierMT101"
        Me.tsmiGCFrame2ModifierMT101.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierMT101.Text = "Modifier le MT101"
        Me.tsmiGCFrame2ModifierMT101.ToolTipText = "Cliquer ici pour modifier le MT101 sélectionné"
        '
        'tsmiGCFrame2SupprimerMT101
        '
        Me.tsmiGCFrame2SupprimerMT101.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerMT101.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerMT101.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerMT101.Name = "tsmiGCFrame2SupprimerMT101"
        Me.tsmiGCFrame2SupprimerMT101.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerMT101.Text = "Supprimer le MT101"
        Me.tsmiGCFrame2SupprimerMT101.ToolTipText = "Cliquer ici pour supprimer le MT101 sélectionné"
        '
        'tsmiGCFrame2CreerMT101Beneficiaire
        '
        Me.tsmiGCFrame2CreerMT101Beneficiaire.AutoToolTip = True
        Me.tsmiGCFrame2CreerMT101Beneficiaire.Image = CType(resources.GetObject("tsmiGCFrame2CreerMT101Beneficiaire.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2CreerMT101Beneficiaire.Name = "tsmiGCFrame2CreerMT101Beneficiaire"
        Me.tsmiGCFrame2CreerMT101Beneficiaire.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2CreerMT101Beneficiaire.Text = "Créer un MT101 avec ce bénéficiaire"
        Me.tsmiGCFrame2CreerMT101Beneficiaire.ToolTipText = "Cliquer ici pour créer un MT101 avec le bénéficiaire sélectionné"
        '
        'tsmiGCFrame2SupprimerMT101Remise
        '
        Me.tsmiGCFrame2SupprimerMT101Remise.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerMT101Remise.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerMT101Remise.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerMT101Remise.Name = "tsmiGCFrame2SupprimerMT101Remise"
        Me.tsmiGCFrame2SupprimerMT101Remise.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerMT101Remise.Text = "Supprimer le MT101 de la remise"
        Me.tsmiGCFrame2SupprimerMT101Remise.ToolTipText = "Cliquer ici pour supprimer le MT101 sélectionné de la remise"
        '
        'tsmiGCFrame2NouveauVirementInternational
        '
        Me.tsmiGCFrame2NouveauVirementInternational.AutoToolTip = True
        Me.tsmiGCFrame2NouveauVirementInternational.Image = CType(resources.GetObject("tsmiGCFrame2NouveauVirementInternational.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2NouveauVirementInternational.Name = "tsmiGCFrame2NouveauVirementInternational"
        Me.tsmiGCFrame2NouveauVirementInternational.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2NouveauVirementInternational.Text = "Nouveau virement international"
        Me.tsmiGCFrame2NouveauVirementInternational.ToolTipText = "Cliquer ici pour créer un nouveau virement international"
        '
        'tsmiGCFrame2ModifierVirementInternational
        '
        Me.tsmiGCFrame2ModifierVirementInternational.AutoToolTip = True
        Me.tsmiGCFrame2ModifierVirementInternational.Image = CType(resources.GetObject("tsmiGCFrame2ModifierVirementInternational.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierVirementInternational.Name = "tsmiGCFrame2ModifierVirementInternational"
    End Sub

End Class

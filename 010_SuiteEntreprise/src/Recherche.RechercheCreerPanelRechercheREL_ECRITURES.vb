' Builds the search panels for statement entries and sets their two display options from a
' settings file. RechercheCreerPanelRechercheREL_ECRITURES first calls two panel builders. It then
' reads two GENERAL keys from bpeuro.ini in the startup folder into module-level integers. Those
' integers decide whether the complementary-entries and forecast-entries check edits start ticked.
Partial Module Recherche

    ''' <summary>
    ''' WithEvents lets any Handles clause in this partial module attach to these controls once the
    ''' fields are assigned.
    ''' </summary>
    Friend WithEvents lcselectionReleveExtraits As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents deselectionReleveExtraitsDateMin As ControlUtil.DateEditSuite
    Friend WithEvents deselectionReleveExtraitsDateMax As ControlUtil.DateEditSuite
    Friend WithEvents ceselectionReleveExtraitsDu As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboselectionReleveExtraitsMois As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblselectionReleveExtraitsAfficherLesExtraits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceselectionReleveExtraitsPourLeMois As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceselectionReleveExtraitsTousLesReleves As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents teselectionReleveExtraitsCodeAgence As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teselectionReleveExtraitsCleRib As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teselectionReleveExtraitsNumCompte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teselectionReleveExtraitsCodeBanque As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboselectionReleveExtraitsCompteBancaire As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionReleveExtraitsSociete As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionReleveExtraits As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionReleveExtraitsSociete As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveExtraitsCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveExtraitsRib As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveExtraitsNumCompte As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveExtraitsCleRib As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveExtraitsCodeAgence As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveExtraitsVisualiser As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionReleveExtraits1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionReleveExtraits2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgselectionReleveExtraitsRechercherVosReleves As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionReleveExtraitsTousLesReleves As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveExtraitsPourLeMois As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveExtraitsDu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveExtraitsDateMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveExtraitsDateMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveExtraitsMois As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveExtraitsAfficherLesExtraits As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionReleveExtraits3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionReleveExtraits4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ceselectionReleveExtraitsDateMax As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceselectionReleveExtraitsDateMin As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciselectionReleveExtraitsceDateMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveExtraitsceDateMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblselectionReleveExtraitsAu As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents pcselectionReleveExtraits As DevExpress.XtraEditors.PanelControl


    ''' <summary>
    ''' The order matters: build both panels first, then load settings, then apply them to the check
    ''' edits.
    ''' </summary>
    Private Sub RechercheCreerPanelRechercheREL_ECRITURES()

        ' The two check edits set at the end are only used after these builder calls, so they must
        ' exist by then or the assignments throw a NullReferenceException.
        RechercheCreerPanelRechercheREL_ECRITURE_Selection()
        RechercheCreerPanelRechercheREL_ECRITURES_Recherche()


        ' The path is resolved against Application.StartupPath, not the current directory, so the
        ' file is found however the program was launched.
        Dim Chemin As String = System.IO.Path.Combine(Application.StartupPath, "bpeuro.ini")
        ' The reader is created even when the file is absent; it is only used inside the existence
        ' check below.
        Dim GestionFichierINI As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(Chemin)

        ' If the file is missing, both globals keep whatever values they already held, and the
        ' checks below use those values.
        If IO.File.Exists(Chemin) Then
            ' "-1" is the fallback when a key is absent. CInt throws InvalidCastException if the
            ' stored text is not numeric, for example "oui". A stored "1" gives 1.
            gintAfficherEcrituresComplementaires = CInt(GestionFichierINI.LireINI("GENERAL", "AfficherEcrituresComplementaires", "-1"))
            gintAfficherEcrPrevNoeudEcritures = CInt(GestionFichierINI.LireINI("GENERAL", "AfficherEcrPrevNoeudEcritures", "-1"))
        End If
        ' Only exactly 1 ticks the box. The default -1, 0, or any other number such as 2 leaves it
        ' unticked.
        If gintAfficherEcrituresComplementaires = 1 Then
            ceselectionReleveEcrituresAfficherEcrituresComplementaires.Checked = True
        Else
            ceselectionReleveEcrituresAfficherEcrituresComplementaires.Checked = False
        End If
        ' Same rule for the forecast option: AfficherEcrPrevNoeudEcritures=1 ticks the box, while
        ' a missing key gives -1 and leaves it unticked.
        If gintAfficherEcrPrevNoeudEcritures = 1 Then
            ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Checked = True
        Else
            ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Checked = False
        End If

    End Sub

End Module

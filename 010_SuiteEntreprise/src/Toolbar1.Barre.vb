' Builds the main form's toolbar at run time from this module's own static members, so declaring
' an item is enough to put it on the bar. ToolbarCreerToolbar reads the tooltip pairs into
' action-keyed maps, then creates each missing item or popup menu held in a property named with a
' three-letter prefix and BarreDOutil. Each new item gets the tooltip of the longest action key
' its name ends with, and each menu is hooked to its same-named button and filled by name prefix.
' Remaining items go on barBarreDOutil and are hidden, MontrerBouton later shows single items, and
' all of it works on gfrmMainForm's bar manager and bar.
Imports System.Reflection
Imports DevExpress.Utils
Imports DevExpress.XtraBars

Partial Module Toolbar1

#Region "Infobulles de la barre d'outils"
    ' One SuperToolTip and its ToolTipItem a toolbar action, made and filled by toolbarToolTip.
    Private sttBarreDOutilAide As SuperToolTip, ttiBarreDOutilAide As ToolTipItem
    ''' <summary>
    ''' Both halves of a pair share the suffix after the 14-character prefix, and that suffix is the
    ''' action key item names are matched against. Renaming one half alone gives a tooltip whose
    ''' caption falls back to the item's own suffix, or a text that is never read.
    ''' </summary>
    Private sttBarreDOutilAjouterLeBeneficiaireAuGroupe As SuperToolTip, ttiBarreDOutilAjouterLeBeneficiaireAuGroupe As ToolTipItem
    Private sttBarreDOutilAjouterLeDestinataireAuGroupe As SuperToolTip, ttiBarreDOutilAjouterLeDestinataireAuGroupe As ToolTipItem
    Private sttBarreDOutilAnnulationVirementEquilibrage As SuperToolTip, ttiBarreDOutilAnnulationVirementEquilibrage As ToolTipItem
    Private sttBarreDOutilAnnuler As SuperToolTip, ttiBarreDOutilAnnuler As ToolTipItem
    Private sttBarreDOutilApercuAvantImpression As SuperToolTip, ttiBarreDOutilApercuAvantImpression As ToolTipItem
    Private sttBarreDOutilApercuDeTousLesRelevés As SuperToolTip, ttiBarreDOutilApercuDeTousLesRelevés As ToolTipItem
    Private sttBarreDOutilApercuDuReleveSelectionne As SuperToolTip, ttiBarreDOutilApercuDuReleveSelectionne As ToolTipItem
    Private sttBarreDOutilApercuFichier As SuperToolTip, ttiBarreDOutilApercuFichier As ToolTipItem
    Private sttBarreDOutilApercuOperation As SuperToolTip, ttiBarreDOutilApercuOperation As ToolTipItem
    Private sttBarreDOutilBeneficiaire As SuperToolTip, ttiBarreDOutilBeneficiaire As ToolTipItem
    Private sttBarreDOutilClient As SuperToolTip, ttiBarreDOutilClient As ToolTipItem
    Private sttBarreDOutilCoface As SuperToolTip, ttiBarreDOutilCoface As ToolTipItem
    Private sttBarreDOutilCompteBeneficiaire As SuperToolTip, ttiBarreDOutilCompteBeneficiaire As ToolTipItem
    Private sttBarreDOutilCompteClient As SuperToolTip, ttiBarreDOutilCompteClient As ToolTipItem
    Private sttBarreDOutilCompteDestinataire As SuperToolTip, ttiBarreDOutilCompteDestinataire As ToolTipItem
    Private sttBarreDOutilComptePivot As SuperToolTip, ttiBarreDOutilComptePivot As ToolTipItem
    Private sttBarreDOutilConnexionBanque As SuperToolTip, ttiBarreDOutilConnexionBanque As ToolTipItem
    Private sttBarreDOutilConsolider As SuperToolTip, ttiBarreDOutilConsolider As ToolTipItem
    Private sttBarreDOutilCopierVers As SuperToolTip, ttiBarreDOutilCopierVers As ToolTipItem
    Private sttBarreDOutilCorrigerEffet As SuperToolTip, ttiBarreDOutilCorrigerEffet As ToolTipItem
    Private sttBarreDOutilCorrigerPrelevement As SuperToolTip, ttiBarreDOutilCorrigerPrelevement As ToolTipItem
    Private sttBarreDOutilCorrigerReleve As SuperToolTip, ttiBarreDOutilCorrigerReleve As ToolTipItem
    Private sttBarreDOutilCorrigerSCT As SuperToolTip, ttiBarreDOutilCorrigerSCT As ToolTipItem
    Private sttBarreDOutilCorrigerSDD As SuperToolTip, ttiBarreDOutilCorrigerSDD As ToolTipItem
    Private sttBarreDOutilCorrigerVirement As SuperToolTip, ttiBarreDOutilCorrigerVirement As ToolTipItem
    Private sttBarreDOutilCreationRegle As SuperToolTip, ttiBarreDOutilCreationRegle As ToolTipItem
    Private sttBarreDOutilCreerRemise As SuperToolTip, ttiBarreDOutilCreerRemise As ToolTipItem
    Private sttBarreDOutilDeplacerVers As SuperToolTip, ttiBarreDOutilDeplacerVers As ToolTipItem
    Private sttBarreDOutilDestinataire As SuperToolTip, ttiBarreDOutilDestinataire As ToolTipItem
    Private sttBarreDOutilDetail As SuperToolTip, ttiBarreDOutilDetail As ToolTipItem
    Private sttBarreDOutilEditerNotif As SuperToolTip, ttiBarreDOutilEditerNotif As ToolTipItem
    Private sttBarreDOutilEffet As SuperToolTip, ttiBarreDOutilEffet As ToolTipItem
    Private sttBarreDOutilElementSelectionne As SuperToolTip, ttiBarreDOutilElementSelectionne As ToolTipItem
    Private sttBarreDOutilEnvoyerLeFichier As SuperToolTip, ttiBarreDOutilEnvoyerLeFichier As ToolTipItem
    Private sttBarreDOutilEnvoyerTousLesFichiers As SuperToolTip, ttiBarreDOutilEnvoyerTousLesFichiers As ToolTipItem
    Private sttBarreDOutilEvolution As SuperToolTip, ttiBarreDOutilEvolution As ToolTipItem
    Private sttBarreDOutilGraphique As SuperToolTip, ttiBarreDOutilGraphique As ToolTipItem
    Private sttBarreDOutilImportatioExportation As SuperToolTip, ttiBarreDOutilImportatioExportation As ToolTipItem
    Private sttBarreDOutilImprimer As SuperToolTip, ttiBarreDOutilImprimer As ToolTipItem
    Private sttBarreDOutilImprimerFichier As SuperToolTip, ttiBarreDOutilImprimerFichier As ToolTipItem
    Private sttBarreDOutilImprimerOperations As SuperToolTip, ttiBarreDOutilImprimerOperations As ToolTipItem
    Private sttBarreDOutilIntegrer As SuperToolTip, ttiBarreDOutilIntegrer As ToolTipItem
    Private sttBarreDOutilIntegrerEnPrevisionnel As SuperToolTip, ttiBarreDOutilIntegrerEnPrevisionnel As ToolTipItem
    Private sttBarreDOutilIntegrerFichier As SuperToolTip, ttiBarreDOutilIntegrerFichier As ToolTipItem
    Private sttBarreDOutilLancer As SuperToolTip, ttiBarreDOutilLancer As ToolTipItem
    Private sttBarreDOutilLettreDAccompagnement As SuperToolTip, ttiBarreDOutilLettreDAccompagnement As ToolTipItem
    Private sttBarreDOutilMiseAJourMontants As SuperToolTip, ttiBarreDOutilMiseAJourMontants As ToolTipItem
    Private sttBarreDOutilModifier As SuperToolTip, ttiBarreDOutilModifier As ToolTipItem
    Private sttBarreDOutilModifierBeneficiaireDuGroupe As SuperToolTip, ttiBarreDOutilModifierBeneficiaireDuGroupe As ToolTipItem
    Private sttBarreDOutilModifierDestinataireDuGroupe As SuperToolTip, ttiBarreDOutilModifierDestinataireDuGroupe As ToolTipItem
    Private sttBarreDOutilModifierGroupe As SuperToolTip, ttiBarreDOutilModifierGroupe As ToolTipItem
    Private sttBarreDOutilNouveau As SuperToolTip, ttiBarreDOutilNouveau As ToolTipItem
    Private sttBarreDOutilNouveauGroupe As SuperToolTip, ttiBarreDOutilNouveauGroupe As ToolTipItem
    Private sttBarreDOutilParametrage As SuperToolTip, ttiBarreDOutilParametrage As ToolTipItem
    Private sttBarreDOutilParametrageGeneral As SuperToolTip, ttiBarreDOutilParametrageGeneral As ToolTipItem
    Private sttBarreDOutilPlacementExce As SuperToolTip, ttiBarreDOutilPlacementExce As ToolTipItem
    Private sttBarreDOutilPrelevement As SuperToolTip, ttiBarreDOutilPrelevement As ToolTipItem
    Private sttBarreDOutilPreparerRemise As SuperToolTip, ttiBarreDOutilPreparerRemise As ToolTipItem
    Private sttBarreDOutilPropositionParDefaut As SuperToolTip, ttiBarreDOutilPropositionParDefaut As ToolTipItem
    Private sttBarreDOutilQuotas As SuperToolTip, ttiBarreDOutilQuotas As ToolTipItem
    Private sttBarreDOutilRapprochement As SuperToolTip, ttiBarreDOutilRapprochement As ToolTipItem
    Private sttBarreDOutilRechercher As SuperToolTip, ttiBarreDOutilRechercher As ToolTipItem
    ''' <summary>
    ''' Short keys such as SCT and SDD are also endings of longer keys, and the longest ending wins:
    ''' an item ending in CorrigerSCT takes CorrigerSCT's tooltip and text, and only an item
    ''' matching no longer key falls back to SCT.
    ''' </summary>
    Private sttBarreDOutilSCT As SuperToolTip, ttiBarreDOutilSCT As ToolTipItem
    Private sttBarreDOutilSDD As SuperToolTip, ttiBarreDOutilSDD As ToolTipItem
    Private sttBarreDOutilSauvegardeRestauration As SuperToolTip, ttiBarreDOutilSauvegardeRestauration As ToolTipItem
    Private sttBarreDOutilSelectionCompte As SuperToolTip, ttiBarreDOutilSelectionCompte As ToolTipItem
    Private sttBarreDOutilSupprimer As SuperToolTip, ttiBarreDOutilSupprimer As ToolTipItem
    Private sttBarreDOutilSupprimerGroupe As SuperToolTip, ttiBarreDOutilSupprimerGroupe As ToolTipItem
    Private sttBarreDOutilSupprimerLOperation As SuperToolTip, ttiBarreDOutilSupprimerLOperation As ToolTipItem
    Private sttBarreDOutilSupprimerLaRemise As SuperToolTip, ttiBarreDOutilSupprimerLaRemise As ToolTipItem
    Private sttBarreDOutilSupprimerLeBeneficiaireDuGroupe As SuperToolTip, ttiBarreDOutilSupprimerLeBeneficiaireDuGroupe As ToolTipItem
    Private sttBarreDOutilSupprimerLeDestinataireDuGroupe As SuperToolTip, ttiBarreDOutilSupprimerLeDestinataireDuGroupe As ToolTipItem
    Private sttBarreDOutilSupprimerLeFichier As SuperToolTip, ttiBarreDOutilSupprimerLeFichier As ToolTipItem
    Private sttBarreDOutilSupprimerLeVirementPourCetteRemise As SuperToolTip, ttiBarreDOutilSupprimerLeVirementPourCetteRemise As ToolTipItem
    Private sttBarreDOutilTout As SuperToolTip, ttiBarreDOutilTout As ToolTipItem
    Private sttBarreDOutilToutDeselectionnerCompte As SuperToolTip, ttiBarreDOutilToutDeselectionnerCompte As ToolTipItem
    Private sttBarreDOutilToutDeselectionnerEffet As SuperToolTip, ttiBarreDOutilToutDeselectionnerEffet As ToolTipItem
    Private sttBarreDOutilToutDeselectionnerPrelevement As SuperToolTip, ttiBarreDOutilToutDeselectionnerPrelevement As ToolTipItem
    Private sttBarreDOutilToutDeselectionnerSCT As SuperToolTip, ttiBarreDOutilToutDeselectionnerSCT As ToolTipItem
    Private sttBarreDOutilToutDeselectionnerVirement As SuperToolTip, ttiBarreDOutilToutDeselectionnerVirement As ToolTipItem
    Private sttBarreDOutilToutSelectionnerCompte As SuperToolTip, ttiBarreDOutilToutSelectionnerCompte As ToolTipItem
    Private sttBarreDOutilToutSelectionnerEffet As SuperToolTip, ttiBarreDOutilToutSelectionnerEffet As ToolTipItem
    Private sttBarreDOutilToutSelectionnerPrelevement As SuperToolTip, ttiBarreDOutilToutSelectionnerPrelevement As ToolTipItem
    Private sttBarreDOutilToutSelectionnerSCT As SuperToolTip, ttiBarreDOutilToutSelectionnerSCT As ToolTipItem
    Private sttBarreDOutilToutSelectionnerVirement As SuperToolTip, ttiBarreDOutilToutSelectionnerVirement As ToolTipItem
    Private sttBarreDOutilTresorerie As SuperToolTip, ttiBarreDOutilTresorerie As ToolTipItem
    Private sttBarreDOutilTurboUpdate As SuperToolTip, ttiBarreDOutilTurboUpdate As ToolTipItem
    Private sttBarreDOutilValidationRapprochement As SuperToolTip, ttiBarreDOutilValidationRapprochement As ToolTipItem
    Private sttBarreDOutilValidationVirementsEquilibrage As SuperToolTip, ttiBarreDOutilValidationVirementsEquilibrage As ToolTipItem
    Private sttBarreDOutilVirEqui As SuperToolTip, ttiBarreDOutilVirEqui As ToolTipItem
    Private sttBarreDOutilVirement As SuperToolTip, ttiBarreDOutilVirement As ToolTipItem
#End Region

#Region "Création et affichage de la barre d'outils"

    ''' <summary>
    ''' Creates every toolbar item declared in this module (the Friend WithEvents bbi/bsi/bci items
    ''' and the pum popup menus) in the main form's bar manager, under the field's name. An item
    ''' takes the caption and SuperToolTip of the longest action name (Nouveau, Imprimer, Tout,
    ''' PreparerRemise...) its name ends with. A pum popup menu belongs to the bsi (or bbi) item of the same
    ''' name, shown as its drop-down, and holds the items whose names go on from that name (Tout,
    ''' ElementSelectionne, SupprimerClient...); every other item is a link of barBarreDOutil,
    ''' hidden until ToolbarModifierToolbar shows the ones of the selected node.
    ''' </summary>
    Public Sub ToolbarCreerToolbar()
        ' This manager owns every popup menu created below and becomes the Manager of every new
        ' item. Static is needed because module members are shared, and NonPublic is needed to
        ' reach the Private tooltip fields.
        Dim objManager As BarManager = gfrmMainForm.BarManagerMainform
        Dim flags As BindingFlags = BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim typeModule As Type = GetType(Toolbar1)

        ' The tooltip fields must hold objects before the reflection loop reads them. A
        ' ToolTipItem still Nothing there makes the .Text read throw, and a SuperToolTip still
        ' Nothing would be stored and handed to items.
        toolbarToolTip()

        ' Action name -> its SuperToolTip and its text, from the sttBarreDOutil and ttiBarreDOutil
        ' fields.
        Dim dicInfobulles As New Dictionary(Of String, SuperToolTip)
        ' Both maps are keyed by the name after the prefix, so sttBarreDOutilCorrigerSCT gives
        ' CorrigerSCT. The type test keeps any other field that starts with these prefixes out.
        Dim dicTextes As New Dictionary(Of String, String)
        For Each fi As FieldInfo In typeModule.GetFields(flags)
            If fi.FieldType Is GetType(SuperToolTip) AndAlso fi.Name.StartsWith("sttBarreDOutil") Then
                dicInfobulles(fi.Name.Substring("sttBarreDOutil".Length)) = CType(fi.GetValue(Nothing), SuperToolTip)
            ElseIf fi.FieldType Is GetType(ToolTipItem) AndAlso fi.Name.StartsWith("ttiBarreDOutil") Then
                dicTextes(fi.Name.Substring("ttiBarreDOutil".Length)) = CType(fi.GetValue(Nothing), ToolTipItem).Text
            End If
        Next

        ' dicElements is keyed by the full property name (bbiBarreDOutilSupprimer), dicMenus by
        ' the suffix alone (Supprimer). The menu step rebuilds full names from a menu key to find
        ' its button and its children.
        Dim dicElements As New Dictionary(Of String, BarItem)
        Dim dicMenus As New Dictionary(Of String, PopupMenu)
        For Each pi As PropertyInfo In typeModule.GetProperties(flags)
            Dim strCle As String
            ' Only a name with any three characters, then BarreDOutil, then a non-empty suffix is
            ' kept, so pumBarreDOutilSupprimer gives the key Supprimer. OrElse stops Substring
            ' from running on names of 14 characters or fewer.
            If pi.Name.Length <= 14 OrElse pi.Name.Substring(3, 11) <> "BarreDOutil" Then Continue For
            strCle = pi.Name.Substring(14)
            ' Menus are tested first, so a PopupMenu property lands only in dicMenus and never
            ' among the items.
            If GetType(PopupMenu).IsAssignableFrom(pi.PropertyType) Then
                Dim objMenu As PopupMenu = CType(pi.GetValue(Nothing, Nothing), PopupMenu)
                ' A menu already assigned is reused as it is. Only a property still Nothing gets a
                ' new menu, so calling this again creates no second menu.
                If objMenu Is Nothing Then
                    objMenu = New PopupMenu(objManager)
                    pi.SetValue(Nothing, objMenu, Nothing)
                End If
                dicMenus(strCle) = objMenu
            ElseIf GetType(BarItem).IsAssignableFrom(pi.PropertyType) Then
                Dim objElement As BarItem = CType(pi.GetValue(Nothing, Nothing), BarItem)
                If objElement Is Nothing Then
                    ' The instance has the property's declared type (button, sub-item or check
                    ' item), so that type needs a public parameterless constructor. The Name set
                    ' here is what the drop-down step tests for the bsi prefix.
                    objElement = CType(Activator.CreateInstance(pi.PropertyType), BarItem)
                    objElement.Name = pi.Name
                    Dim strAction As String = Nothing
                    For Each strInfobulle As String In dicInfobulles.Keys
                        ' The longest key the suffix ends with wins. Two different keys of the
                        ' same length cannot both end the same suffix, so the choice is unique.
                        ' For CorrigerSCT, both SCT and CorrigerSCT match and CorrigerSCT is kept.
                        If strCle.EndsWith(strInfobulle) AndAlso (strAction Is Nothing OrElse strInfobulle.Length > strAction.Length) Then strAction = strInfobulle
                    Next
                    If strAction IsNot Nothing Then
                        ' Every pair shown declares both halves, so the text is found. The suffix
                        ' is only used when a SuperToolTip field has no ToolTipItem with the same
                        ' key.
                        objElement.Caption = If(dicTextes.ContainsKey(strAction), dicTextes(strAction), strCle)
                        objElement.SuperTip = dicInfobulles(strAction)
                    Else
                        objElement.Caption = strCle
                    End If
                    objElement.Manager = objManager
                    ' For a WithEvents variable, assigning through the property is what connects
                    ' its Handles methods to the new item.
                    pi.SetValue(Nothing, objElement, Nothing)
                End If
                ' An item that already existed is registered unchanged: caption, tooltip, Name and
                ' Manager are set only on items created here.
                dicElements(pi.Name) = objElement
            End If
        Next

        ' Names put in some menu are kept out of the toolbar itself. An item can appear here more
        ' than once if it falls under several menu keys.
        Dim lstSousElements As New List(Of String)
        For Each paire As KeyValuePair(Of String, PopupMenu) In dicMenus
            Dim objBouton As BarItem = Nothing
            ' A bbi item of that name (Supprimer > fichier, remise...) keeps its own click beside
            ' the arrow of its drop-down.
            If (dicElements.TryGetValue("bsiBarreDOutil" & paire.Key, objBouton) OrElse dicElements.TryGetValue("bbiBarreDOutil" & paire.Key, objBouton)) AndAlso TypeOf objBouton Is BarButtonItem Then
                With CType(objBouton, BarButtonItem)
                    .ButtonStyle = BarButtonStyle.DropDown
                    ' The test reads the item's Name, not its property name. For an item created
                    ' above both are the same.
                    .ActAsDropDown = objBouton.Name.StartsWith("bsi")
                    .DropDownControl = paire.Value
                End With
            End If
            For Each strNom As String In dicElements.Keys
                ' The strict length test keeps the button whose suffix equals the key out of its
                ' own menu. With the key Supprimer, bbiBarreDOutilSupprimerLeFichier and
                ' bbiBarreDOutilSupprimerGroupe are added, but bsiBarreDOutilSupprimer is not. An
                ' item whose suffix starts with two menu keys goes into both menus.
                If strNom.Length > 14 + paire.Key.Length AndAlso strNom.Substring(14).StartsWith(paire.Key) Then
                    paire.Value.AddItem(dicElements(strNom))
                    lstSousElements.Add(strNom)
                End If
            Next
        Next

        gfrmMainForm.barBarreDOutil.BeginUpdate()
        For Each paire As KeyValuePair(Of String, BarItem) In dicElements
            ' An item already linked somewhere is not added again. That covers a menu entry and an
            ' item already on this bar from an earlier call, so rerunning does not duplicate
            ' buttons. Items are added in the order reflection lists the properties, which this
            ' code does not sort.
            If Not lstSousElements.Contains(paire.Key) AndAlso paire.Value.Links.Count = 0 Then
                gfrmMainForm.barBarreDOutil.AddItem(paire.Value)
            End If
        Next
        ' Hiding happens inside BeginUpdate/EndUpdate, so the bar is laid out once, with every
        ' button hidden.
        CacherToutObjetToolBar()
        gfrmMainForm.barBarreDOutil.EndUpdate()
    End Sub

    ''' <summary>Hides every item of the toolbar; ToolbarModifierToolbar then shows the node's own.</summary>
    Private Sub CacherToutObjetToolBar()
        ' Only links on barBarreDOutil are walked, so an item that exists only inside a popup menu
        ' keeps its visibility. Visibility belongs to the item, so hiding it here also hides it
        ' wherever else it is linked.
        For Each objLien As BarItemLink In gfrmMainForm.barBarreDOutil.ItemLinks
            objLien.Item.Visibility = BarItemVisibility.Never
        Next
    End Sub

    ''' <summary>
    ''' Shows one item of the toolbar. A check item (the search button) is shown pressed when
    ''' blnEnfoncerBouton is set, that is when the node's search panel is open.
    ''' </summary>
    Private Sub MontrerBouton(ByVal objElement As BarItem)
        objElement.Visibility = BarItemVisibility.Always
        ' Checked is set both ways, so a check item never keeps its pressed state from the
        ' previous node. Other item types are only made visible.
        If TypeOf objElement Is BarCheckItem Then
            CType(objElement, BarCheckItem).Checked = blnEnfoncerBouton
        End If
    End Sub

#End Region

End Module

' Lets the user define, preview and store the rules that build mandate references for two
' conversions: an external one that reads columns from 06 and 07 records of a sample file, and an
' internal one built from recipient data in the database. The rules live as items of
' ListBoxControlSelection and ListBoxControlSelectionCI. Each add, delete or move made through the
' buttons reruns LoadExemple or LoadExempleCI to redraw the matching preview. At load,
' DataTableConversionInterne must be filled before LoadReglesConversionInterne runs, because
' LoadExempleCI walks its rows. Settings travel as XML-serialized ReferenceMandatManuelle objects,
' Base64 encoded in PARAM_DIVERS under CONVERSION_EXTERNE and CONVERSION_INTERNE, and are written
' back only when the form closes with OK.
Imports DevExpress.XtraLayout.Utils
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Xml.Serialization
Imports System.Collections.Generic
Imports TurboDLL
Imports System.Text.RegularExpressions
Imports SuiteEntreprise.General


''' <summary>
''' Both previews share the intIncrement counter, so increment values keep rising across rebuilds
''' and across the two previews instead of starting again at one.
''' </summary>
Public Class FormGenerationReferenceMandat

    ''' <summary>
    ''' Cleared by ListBoxResultatCI_SelectedIndexChanged while it moves the grid focus, so that
    ''' GridView1_FocusedRowChanged does not push a selection back into the list during that move.
    ''' </summary>
    Private blnActiverEvenement As Boolean = True
    Private intNombreDestAAfficher As Integer = 50
    ''' <summary>
    ''' Holds up to 50 recipients under renamed columns. LoadPremiersDestinataires fills it,
    ''' GridControl1 is bound to it, and LoadExempleCI reads it row by row, so it must be set before
    ''' LoadExempleCI runs.
    ''' </summary>
    Private DataTableConversionInterne As DataTable
    ''' <summary>
    ''' Reset at the start of each LoadExempleCI run and set when any recipient produces an empty
    ''' raw reference.
    ''' </summary>
    Private isTailleRUMCITropPetite As Boolean = False
    ''' <summary>
    ''' True once the sample file lines have been read into lstLigneOrigine. Together with
    ''' blnFileChanged it decides whether LoadExemple rereads the file or reuses the lines already
    ''' listed.
    ''' </summary>
    Private blnExempleLoaded As Boolean = False
    ''' <summary>
    ''' Set by sbExemple_Click to force the next LoadExemple to reread the file, and cleared by
    ''' LoadExemple after a successful read. Choosing a new path with sbBrowse does not set it.
    ''' </summary>
    Private blnFileChanged As Boolean = False

    ''' <summary>
    ''' The 06 and 07 lines kept from the sample file, in file order.
    ''' </summary>
    Private lstLigneOrigine As New List(Of String)
    ''' <summary>
    ''' The counter behind the Increment rules of both previews. It is never reset: after three
    ''' values (000001 to 000003), the next rebuild starts at 000004.
    ''' </summary>
    Private intIncrement As Integer = 0

    Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        ' The icon and the translation pass come after InitializeComponent, since the translation
        ' pass walks controls that exist only once that call has run.
        Icon = IconeSuiteEntreprise
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Persists both rule sets only when the form closes with OK; any other way of closing leaves
    ''' PARAM_DIVERS untouched. Each setting is kept as a single row, replaced by a delete followed
    ''' by an insert.
    ''' </summary>
    Private Sub FormGenerationReferenceMandat_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If DialogResult = Windows.Forms.DialogResult.OK Then
            Dim objSerial As XmlSerializer
            Dim lstReferenceAGenerer As TurboDLL.General.ReferenceMandatManuelle
            Dim nbCar As Integer
            Dim lstReglesDeCreation As List(Of TurboDLL.General.RegleCreation)
            Dim isFix As Boolean
            Dim isAutoInc As Boolean

            ' Both shared DebitDirect values are set to Nothing on every OK close, before the new
            ' settings are written.
            DebitDirect.gParametresGenerationRUMConversionInterne = Nothing
            DebitDirect.gstrReferenceMandatPersonnalisee = Nothing

            nbCar = 0
            lstReglesDeCreation = New List(Of TurboDLL.General.RegleCreation)
            isFix = False
            isAutoInc = True

            ' Copies the external rules in their displayed order, which is the order their pieces
            ' are concatenated in. The tally counts fixed text by its length, a column range as
            ' FinSelection minus DebutSelection, and predefined pieces by fixed widths. isAutoInc
            ' stays True only while every rule is fixed text or the list is empty.
            For Each objRegle As TurboDLL.General.RegleCreation In ListBoxControlSelection.Items
                lstReglesDeCreation.Add(objRegle)
                If objRegle.TexteFixe IsNot Nothing Then
                    nbCar += objRegle.TexteFixe.Length
                    isFix = True
                ElseIf objRegle.DebutSelection <> -1 Then
                    nbCar += objRegle.FinSelection - objRegle.DebutSelection
                    isFix = True
                    isAutoInc = False
                Else
                    isAutoInc = False
                    Select Case objRegle.SelectionPred
                        Case TurboDLL.General.RegleCreation.SelectionPredefinie.AnneeCourte
                            nbCar += 2
                        Case TurboDLL.General.RegleCreation.SelectionPredefinie.AnneeLongue
                            nbCar += 4
                        Case TurboDLL.General.RegleCreation.SelectionPredefinie.DateAmer
                            nbCar += 10
                        Case TurboDLL.General.RegleCreation.SelectionPredefinie.DateUsuelle
                            nbCar += 10
                        Case TurboDLL.General.RegleCreation.SelectionPredefinie.Julien
                            nbCar += 3
                        Case TurboDLL.General.RegleCreation.SelectionPredefinie.Jour
                            nbCar += 2
                        Case TurboDLL.General.RegleCreation.SelectionPredefinie.Mois
                            nbCar += 2
                        Case TurboDLL.General.RegleCreation.SelectionPredefinie.Increment
                            nbCar += 5
                    End Select
                End If
            Next

            ' Section de sauvegarde du parametrage de la conversion externe
            objSerial = New XmlSerializer(GetType(TurboDLL.General.ReferenceMandatManuelle))
            ' The external object carries the rule list plus the signature date and three column
            ' readers.
            lstReferenceAGenerer = New TurboDLL.General.ReferenceMandatManuelle()
            lstReferenceAGenerer.ReglesCreation = lstReglesDeCreation
            ' When the signature date is unchecked, the column is stored as -1 and the format as
            ' Nothing. Combo index 0 maps to record code 6 and any other index maps to 7, the
            ' reverse of the mapping applied at load.
            lstReferenceAGenerer.DateDeSignature = New TurboDLL.General.ReferenceMandatManuelle.FormatDateSignatureMandat(CheckEditDtSig.Checked, Convert.ToInt32(If(CheckEditDtSig.Checked, SpinEditColonneSig.Value, -1)), If(CheckEditDtSig.Checked, TextEditFormatDateSig.Text, Nothing), If(ComboBoxEditEnregistrementSig.SelectedIndex = 0, 6, 7))
            ' The state and migration readers pass -1 as their size. Only the recipient code
            ' reader two lines below stores a size, taken from SpinEditCodeDestinataireTaille.
            lstReferenceAGenerer.IndicateurEtat = New TurboDLL.General.ReferenceMandatManuelle.LectureColonneMandat(CheckEditEtat.Checked, Convert.ToInt32(SpinEditColonneEtat.Value), If(ComboBoxEditEnregistrementEtat.SelectedIndex = 0, 6, 7), -1)
            lstReferenceAGenerer.IndicateurMigration = New TurboDLL.General.ReferenceMandatManuelle.LectureColonneMandat(CheckEditMigration.Checked, Convert.ToInt32(SpinEditColonneMigr.Value), If(ComboBoxEditEnregistrementMigr.SelectedIndex = 0, 6, 7), -1)
            lstReferenceAGenerer.IndicateurCodeDestinataire = New TurboDLL.General.ReferenceMandatManuelle.LectureColonneMandat(CheckEditCodeDestinataire.Checked, Convert.ToInt32(SpinEditCodeDestinataireColonneDebut.Value), If(ComboBoxEditEnregistrementCodeDestinataire.SelectedIndex = 0, 6, 7), Convert.ToInt32(SpinEditCodeDestinataireTaille.Value))

            ' The XML bytes are Base64 encoded before being formatted into the SQL text. The
            ' Base64 alphabet has no apostrophe, so the value cannot end the quoted literal early.
            Using objStream As New MemoryStream
                objSerial.Serialize(objStream, lstReferenceAGenerer)

                ' Deleting first keeps a single CONVERSION_EXTERNE row, which matches the load
                ' code reading only Rows(0).
                BaseDeDonnees.ExecuterRequete("DELETE FROM PARAM_DIVERS WHERE NOM_PARAM = 'CONVERSION_EXTERNE'", AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, False, Nothing, True, -1, Nothing)

                BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO PARAM_DIVERS (NOM_PARAM, VALEUR_PARAM) VALUES ('CONVERSION_EXTERNE' , '{0}')", Convert.ToBase64String(objStream.ToArray())), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, False, Nothing, True, -1, Nothing)
            End Using

            ' A second, separate object holds only the internal rules. Its signature date and
            ' indicators keep the values of a new ReferenceMandatManuelle, and those are what
            ' LoadReglesConversionInterne reads back.
            objSerial = New XmlSerializer(GetType(TurboDLL.General.ReferenceMandatManuelle))
            lstReferenceAGenerer = New TurboDLL.General.ReferenceMandatManuelle()

            Dim lstReglesDeCreationCI As New List(Of TurboDLL.General.RegleCreationCI)
            ' The internal rules are stored in their displayed order, which LoadExempleCI also
            ' uses as the concatenation order.
            For Each objRegleCI As TurboDLL.General.RegleCreationCI In ListBoxControlSelectionCI.Items
                lstReglesDeCreationCI.Add(objRegleCI)
            Next
            lstReferenceAGenerer.ReglesCreationCI = lstReglesDeCreationCI

            Using objStream As New MemoryStream
                objSerial.Serialize(objStream, lstReferenceAGenerer)

                ' Same single-row replacement as above, for CONVERSION_INTERNE.
                BaseDeDonnees.ExecuterRequete("DELETE FROM PARAM_DIVERS WHERE NOM_PARAM = 'CONVERSION_INTERNE'", AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, False, Nothing, True, -1, Nothing)

                BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO PARAM_DIVERS (NOM_PARAM, VALEUR_PARAM) VALUES ('CONVERSION_INTERNE' , '{0}')", Convert.ToBase64String(objStream.ToArray())), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, False, Nothing, True, -1, Nothing)
            End Using


        End If

    End Sub

    ''' <summary>
    ''' Chargement de la forme
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FormGenerationReferenceMandat_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The order matters. LoadReferenceCIParDefaut makes sure a CONVERSION_INTERNE row exists,
        ' and LoadPremiersDestinataires fills DataTableConversionInterne. Only then can
        ' LoadReglesConversionInterne add the stored rules and call LoadExempleCI, which walks
        ' that table.
        LoadReferenceCIParDefaut(False)
        LoadPremiersDestinataires()

        LoadReglesConversionInterne()

        ' The external conversion tab is shown only when the serial number grants
        ' ConvertisseurSDD.
        XtraTabPage1.PageVisible = AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD

        ' Chargement de la conversion externe
        Dim dtbAEnregistrer As DataTable
        Dim strRequete As String
        strRequete = "SELECT VALEUR_PARAM FROM PARAM_DIVERS WHERE NOM_PARAM = 'CONVERSION_EXTERNE'"
        ' With no row there are no saved external settings: the external rule list stays empty and
        ' the editors keep their designer values.
        dtbAEnregistrer = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, False, Nothing, -1, Nothing, Nothing)

        If dtbAEnregistrer IsNot Nothing AndAlso dtbAEnregistrer.Rows.Count > 0 Then
            Dim objSerial As New XmlSerializer(GetType(TurboDLL.General.ReferenceMandatManuelle))

            ' Reverses the save path: Base64 text back to bytes, then XML back to a
            ' ReferenceMandatManuelle. Only the first row is read.
            Using objStream As New MemoryStream(Convert.FromBase64String(dtbAEnregistrer.Rows(0).Item("VALEUR_PARAM")))
                Dim lstReferenceGeneree As TurboDLL.General.ReferenceMandatManuelle

                ' Deserialize returns Object and the assignment converts it implicitly. The rules
                ' are appended in stored order, so the list and the concatenation order come back
                ' as they were saved.
                lstReferenceGeneree = objSerial.Deserialize(objStream)
                For Each objRegle As TurboDLL.General.RegleCreation In lstReferenceGeneree.ReglesCreation
                    ListBoxControlSelection.Items.Add(objRegle)
                Next


                ' Chargement de la date de signature du mandat
                If lstReferenceGeneree.DateDeSignature.IsDateSignatureRenseignee Then
                    CheckEditDtSig.Checked = True
                    SpinEditColonneSig.Value = lstReferenceGeneree.DateDeSignature.IndiceColonne
                    ' Assigning the text fires TextEditFormatDateSig_EditValueChanged, which
                    ' validates the stored format and can disable btnEnregistrer.
                    TextEditFormatDateSig.Text = lstReferenceGeneree.DateDeSignature.Format
                    ' Record code 6 selects combo index 0; any other code selects index 1.
                    ComboBoxEditEnregistrementSig.SelectedIndex = If(lstReferenceGeneree.DateDeSignature.CodeEnregistrement = 6, 0, 1)
                End If

                ' Chargement de l'indicateur d'état du mandat
                If lstReferenceGeneree.IndicateurEtat.IsInfoRenseignee Then
                    CheckEditEtat.Checked = True
                    SpinEditColonneEtat.Value = lstReferenceGeneree.IndicateurEtat.IndiceColonne
                    ComboBoxEditEnregistrementEtat.SelectedIndex = If(lstReferenceGeneree.IndicateurEtat.CodeEnregistrement = 6, 0, 1)
                End If

                ' Chargement de l'indicateur de migration
                If lstReferenceGeneree.IndicateurMigration.IsInfoRenseignee Then
                    CheckEditMigration.Checked = True
                    SpinEditColonneMigr.Value = lstReferenceGeneree.IndicateurMigration.IndiceColonne
                    ComboBoxEditEnregistrementMigr.SelectedIndex = If(lstReferenceGeneree.IndicateurMigration.CodeEnregistrement = 6, 0, 1)
                End If

                ' Chargement de l'indicateur de code destinataire
                If lstReferenceGeneree.IndicateurCodeDestinataire.IsInfoRenseignee Then
                    CheckEditCodeDestinataire.Checked = True
                    SpinEditCodeDestinataireColonneDebut.Value = lstReferenceGeneree.IndicateurCodeDestinataire.IndiceColonne
                    ' Only the recipient code reader carries a size, so its start column and size
                    ' are restored together.
                    SpinEditCodeDestinataireTaille.Value = lstReferenceGeneree.IndicateurCodeDestinataire.Taille
                    ComboBoxEditEnregistrementCodeDestinataire.SelectedIndex = If(lstReferenceGeneree.IndicateurCodeDestinataire.CodeEnregistrement = 6, 0, 1)
                End If

            End Using
        End If
    End Sub

    ''' <summary>
    ''' Bouton de parcours de l'explorateur de fichier
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sbBrowse_Click(sender As System.Object, e As System.EventArgs) Handles sbBrowse.Click
        ' The ShowDialog result is not tested; the path box changes only when the chosen FileName
        ' passes the IsEmpty check. LoadExemple reads the new path only after sbExemple_Click sets
        ' blnFileChanged.
        Using objBrowse As New OpenFileDialog
            objBrowse.Multiselect = False
            objBrowse.ShowDialog()
            If Not TurboDLL.General.IsEmpty(objBrowse.FileName, True) Then
                TextEditAvpEx.Text = objBrowse.FileName
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Chargement du fichier Exemple
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sbExemple_Click(sender As System.Object, e As System.EventArgs) Handles sbExemple.Click
        ' Forces LoadExemple to reread the sample file instead of reusing the lines already shown.
        blnFileChanged = True
        LoadExemple()
    End Sub

    ''' <summary>
    ''' Monter la position de la selection
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sbUp_Click(sender As System.Object, e As System.EventArgs) Handles sbUp.Click
        If ListBoxControlSelection.SelectedItem Is Nothing Then
            Exit Sub
        End If
        ' Only the first selected index is used. The item is removed and reinserted one slot
        ' higher, and the selection follows it: an item at index 2 ends at index 1, with index 1
        ' selected.
        Dim intCurrentIndex As Integer = ListBoxControlSelection.SelectedIndices(0)
        ' The first item cannot move higher.
        If intCurrentIndex = 0 Then Exit Sub

        Dim objCurrentItem As Object
        objCurrentItem = ListBoxControlSelection.SelectedItem

        ListBoxControlSelection.Items.Remove(objCurrentItem)
        ListBoxControlSelection.Items.Insert(intCurrentIndex - 1, objCurrentItem)

        If ListBoxControlSelection.Items.Count > 0 Then
            ListBoxControlSelection.SelectedIndex = Math.Min(intCurrentIndex - 1, ListBoxControlSelection.Items.Count - 1)
        End If
        ' Rule order is concatenation order, so the preview is rebuilt after every move.
        LoadExemple()
    End Sub

    ''' <summary>
    ''' Descendre la position de la selection
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sbDown_Click(sender As System.Object, e As System.EventArgs) Handles sbDown.Click
        If ListBoxControlSelection.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim intCurrentIndex As Integer = ListBoxControlSelection.SelectedIndices(0)
        ' The last item cannot move lower.
        If ListBoxControlSelection.Items.Count - 1 = intCurrentIndex Then Exit Sub

        Dim objCurrentItem As Object
        objCurrentItem = ListBoxControlSelection.SelectedItem

        ListBoxControlSelection.Items.Remove(objCurrentItem)
        ' Because the item was removed first, inserting at intCurrentIndex + 1 moves it one slot
        ' down: index 1 becomes index 2.
        ListBoxControlSelection.Items.Insert(intCurrentIndex + 1, objCurrentItem)

        If ListBoxControlSelection.Items.Count > 0 Then
            ListBoxControlSelection.SelectedIndex = Math.Min(intCurrentIndex + 1, ListBoxControlSelection.Items.Count - 1)
        End If
        LoadExemple()
    End Sub


    ''' <summary>
    ''' Monter la position de la selection de la RUM Interne
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sbUpCI_Click(sender As System.Object, e As System.EventArgs) Handles sbUpCI.Click
        If ListBoxControlSelectionCI.SelectedItem Is Nothing Then
            Exit Sub
        End If
        ' Same move as sbUp_Click, applied to the internal rule list and followed by
        ' LoadExempleCI.
        Dim intCurrentIndex As Integer = ListBoxControlSelectionCI.SelectedIndices(0)
        If intCurrentIndex = 0 Then Exit Sub

        Dim objCurrentItem As Object
        objCurrentItem = ListBoxControlSelectionCI.SelectedItem

        ListBoxControlSelectionCI.Items.Remove(objCurrentItem)
        ListBoxControlSelectionCI.Items.Insert(intCurrentIndex - 1, objCurrentItem)

        If ListBoxControlSelectionCI.Items.Count > 0 Then
            ListBoxControlSelectionCI.SelectedIndex = Math.Min(intCurrentIndex - 1, ListBoxControlSelectionCI.Items.Count - 1)
        End If
        LoadExempleCI()
    End Sub

    ''' <summary>
    ''' Descendre la position de la selection de la RUM Interne
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sbDownCI_Click(sender As System.Object, e As System.EventArgs) Handles SBDownCI.Click
        If ListBoxControlSelectionCI.SelectedItem Is Nothing Then
            Exit Sub
        End If
        ' Same move as sbDown_Click, applied to the internal rule list.
        Dim intCurrentIndex As Integer = ListBoxControlSelectionCI.SelectedIndices(0)
        If ListBoxControlSelectionCI.Items.Count - 1 = intCurrentIndex Then Exit Sub

        Dim objCurrentItem As Object
        objCurrentItem = ListBoxControlSelectionCI.SelectedItem

        ListBoxControlSelectionCI.Items.Remove(objCurrentItem)
        ListBoxControlSelectionCI.Items.Insert(intCurrentIndex + 1, objCurrentItem)

        If ListBoxControlSelectionCI.Items.Count > 0 Then
            ListBoxControlSelectionCI.SelectedIndex = Math.Min(intCurrentIndex + 1, ListBoxControlSelectionCI.Items.Count - 1)
        End If
        LoadExempleCI()
    End Sub

    ''' <summary>
    ''' Surveillance du changement de selection
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ListBoxControlSelection_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBoxControlSelection.SelectedIndexChanged
        ' Up, down and delete all need a selected rule, so they are enabled only while one exists.
        sbUp.Enabled = ListBoxControlSelection.SelectedItem IsNot Nothing
        sbDown.Enabled = ListBoxControlSelection.SelectedItem IsNot Nothing
        sbSupprimer.Enabled = ListBoxControlSelection.SelectedItem IsNot Nothing
    End Sub

    ''' <summary>
    ''' Suppression d'une commande de création
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sbSupprimer_Click(sender As System.Object, e As System.EventArgs) Handles sbSupprimer.Click
        If ListBoxControlSelection.SelectedItem Is Nothing Then
            Exit Sub
        End If
        ' Remembered before the removal, so the selection can land on the item that takes its
        ' place.
        Dim intCurrentIndex As Integer = ListBoxControlSelection.SelectedIndices(0)

        ListBoxControlSelection.Items.Remove(ListBoxControlSelection.SelectedItem)

        If ListBoxControlSelection.Items.Count > 0 Then
            ' Selects the item that moved into the freed slot, or the new last item. Deleting
            ' index 2 of three items selects min(2, 1) = 1. A list that becomes empty keeps no
            ' selection.
            ListBoxControlSelection.SelectedIndex = Math.Min(intCurrentIndex, ListBoxControlSelection.Items.Count - 1)
        End If
        LoadExemple()
    End Sub

    ''' <summary>
    ''' Ajout d'une commande de création
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sbNew_Click(sender As System.Object, e As System.EventArgs) Handles sbNew.Click
        ' The new rule is appended only when the dialog returns OK with a RegleCreee that is not
        ' Nothing. It goes to the end of the concatenation order.
        Using objRegleForm As New FormCreationRegleMandat
            objRegleForm.ShowDialog()

            If objRegleForm.DialogResult = Windows.Forms.DialogResult.OK AndAlso objRegleForm.RegleCreee IsNot Nothing Then
                ListBoxControlSelection.Items.Add(objRegleForm.RegleCreee)
                LoadExemple()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Surveillance du changement de selection
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ListBoxOriginal_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBoxOriginal.SelectedIndexChanged
        ' ListBoxResultat holds one entry per original line, with a blank entry for each paired 07
        ' line, so equal indices in both lists refer to the same line.
        If ListBoxResultat.Items.Count > 0 Then
            ListBoxResultat.SelectedIndex = ListBoxOriginal.SelectedIndex
        End If

    End Sub

    ''' <summary>
    ''' Surveillance du changement de selection
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ListBoxResultat_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBoxResultat.SelectedIndexChanged
        ' Keeps the original line list on the same index as the result list.
        ListBoxOriginal.SelectedIndex = ListBoxResultat.SelectedIndex
    End Sub

    ''' <summary>
    ''' Aide sur le format de date
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sbAideFormatDate_Click(sender As System.Object, e As System.EventArgs) Handles sbAideFormatDate.Click
        ' The hint position is the form's location plus the text box's location and size, which
        ' puts it near the box's lower right corner.
        TextEditFormatDateSig.ToolTipController.ShowHint("Seuls caractères autorisés : YY=Année, MM=Mois, DD=Jour" & vbCrLf & "Exemple de format au 21/01/2013 : YYYYMMDD=20130121, MMDDYY=012113", "Format de date", DevExpress.Utils.ToolTipLocation.Default, New Point(Me.Location.X + TextEditFormatDateSig.Location.X + TextEditFormatDateSig.Width, Me.Location.Y + TextEditFormatDateSig.Location.Y + TextEditFormatDateSig.Height))
    End Sub

    ''' <summary>
    ''' Surveillance du changement de la zone de saisie du format de date
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextEditFormatDateSig_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles TextEditFormatDateSig.EditValueChanged
        ' Algorithme de lecture des caractères : 
        ' l'annee devra etre entree en YY ou YYYY
        ' le mois devra etre entree en MM
        ' le jour devra etre entre en DD
        ' Il ne peut pas y avoir de doublons et.. Il y a une lecture de format fixe par mandat donc  les formats custom ne sont pas supportés
        Dim lstCarFormat As String = Nothing
        ' The text is read as runs of identical characters, with lstCarFormat holding the current
        ' run. A run is checked when the character changes, and the last run is checked after the
        ' loop. Each run must be exactly DD, MM, YY or YYYY, and day, month and year may each
        ' appear once. YYYYMMDD gives YYYY, MM, DD and passes; DDMMDD fails on the second DD; DDD
        ' fails as an unknown run. Not every part is required, so YYMM passes.
        Dim strCarFormat As String
        Dim isJourRenseigne As Boolean = False
        Dim isMoisRenseigne As Boolean = False
        Dim isAnneeRenseigne As Boolean = False
        Dim strErrorText As String = Nothing

        ' An empty text skips the loop. lstCarFormat stays Nothing, and the final check is skipped
        ' because an error is already set.
        If TextEditFormatDateSig.Text.Length = 0 Then strErrorText = "La chaine de format ne peut-être vide"

        For Each strChar As Char In TextEditFormatDateSig.Text
            strCarFormat = strChar.ToString
            Select Case strCarFormat
                ' Any character other than D, Y or M stops the scan, so lowercase letters are
                ' rejected too.
                Case "D", "Y", "M"

                Case Else
                    strErrorText = "Seuls les caractères A,D, et Y sont autorisés."
                    Exit For
            End Select

            If lstCarFormat Is Nothing Then
                lstCarFormat = strCarFormat
            ElseIf lstCarFormat(lstCarFormat.Length - 1) <> strCarFormat Then
                ' Verification de l'occurence en cours
                Select Case lstCarFormat
                    Case "DD"
                        If Not isJourRenseigne Then
                            isJourRenseigne = True
                        Else
                            strErrorText = "Erreur(s) dans la saisie du format"
                            Exit For
                        End If
                    Case "MM"
                        If Not isMoisRenseigne Then
                            isMoisRenseigne = True
                        Else
                            strErrorText = "Erreur(s) dans la saisie du format"
                            Exit For
                        End If
                    Case "YY"
                        If Not isAnneeRenseigne Then
                            isAnneeRenseigne = True
                        Else
                            strErrorText = "Erreur(s) dans la saisie du format"
                            Exit For
                        End If
                    Case "YYYY"
                        If Not isAnneeRenseigne Then
                            isAnneeRenseigne = True
                        Else
                            strErrorText = "Erreur(s) dans la saisie du format"
                            Exit For
                        End If

                    ' Runs of any other length, such as D, DDD or YYY, are rejected.
                    Case Else
                        strErrorText = "Erreur(s) dans la saisie du format"
                        Exit For

                End Select
                ' Starts a new run with the current character.
                lstCarFormat = strCarFormat
            Else
                ' Same character, so the run grows: Y, YY, YYY, YYYY.
                lstCarFormat &= strCarFormat
            End If
        Next
        ' The last run is never closed by a change of character, so it is checked here with the
        ' same rules.
        If strErrorText Is Nothing Then
            ' Verification de la derniere occurence
            Select Case lstCarFormat
                Case "DD"
                    If Not isJourRenseigne Then
                        isJourRenseigne = True
                    Else
                        strErrorText = "Erreur(s) dans la saisie du format"
                    End If
                Case "MM"
                    If Not isMoisRenseigne Then
                        isMoisRenseigne = True
                    Else
                        strErrorText = "Erreur(s) dans la saisie du format"
                    End If
                Case "YY"
                    If Not isAnneeRenseigne Then
                        isAnneeRenseigne = True
                    Else
                        strErrorText = "Erreur(s) dans la saisie du format"
                    End If
                Case "YYYY"
                    If Not isAnneeRenseigne Then
                        isAnneeRenseigne = True
                    Else
                        strErrorText = "Erreur(s) dans la saisie du format"
                    End If

                Case Else
                    strErrorText = "Erreur(s) dans la saisie du format"
            End Select
        End If

        ' On any error the message is shown beside the box and btnEnregistrer is disabled; a valid
        ' format clears the message and enables the button again. This check runs on every text
        ' change, even while CheckEditDtSig is unchecked.
        If strErrorText IsNot Nothing Then
            Me.TextEditFormatDateSig.ErrorIconAlignment = ErrorIconAlignment.MiddleRight
            Me.TextEditFormatDateSig.ErrorText = strErrorText
            Me.btnEnregistrer.Enabled = False
        Else
            Me.TextEditFormatDateSig.ErrorText = Nothing
            Me.btnEnregistrer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Gestion du parametrage de la date de signature du mandat
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckEditDtSig_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckEditDtSig.CheckedChanged
        ' The editors follow the check box. On an OK close, an unchecked box stores -1 for the
        ' column and Nothing for the format.
        SpinEditColonneSig.Enabled = CheckEditDtSig.Checked
        TextEditFormatDateSig.Enabled = CheckEditDtSig.Checked
        ComboBoxEditEnregistrementSig.Enabled = CheckEditDtSig.Checked
    End Sub

    ''' <summary>
    ''' Gestion du parametrage de l'indicateur de migration
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckEditMigration_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckEditMigration.CheckedChanged
        ' The migration editors are enabled only while the option is checked, but their values are
        ' saved next to the Checked flag whatever its state.
        SpinEditColonneMigr.Enabled = CheckEditMigration.Checked
        ComboBoxEditEnregistrementMigr.Enabled = CheckEditMigration.Checked
    End Sub

    ''' <summary>
    ''' Gestion du parametrage de l'indicateur d'etat du mandat
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckEditEtat_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckEditEtat.CheckedChanged
        ' The state editors are enabled only while the option is checked, but their values are
        ' saved next to the Checked flag whatever its state.
        SpinEditColonneEtat.Enabled = CheckEditEtat.Checked
        ComboBoxEditEnregistrementEtat.Enabled = CheckEditEtat.Checked
    End Sub

    ''' <summary>
    ''' Chargement de l'exemple de declaration en fonction de la liste de reglage
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadExemple()
        ' Controle du parametrage : le parametrage par défaut manuel ne peut excéder 35 caractères
        controlerReglesConversionExterne()


        ' Enregistrements et remplissage des données
        If Not blnExempleLoaded OrElse blnFileChanged Then
            ' This reread path runs on the first call and after sbExemple_Click. The old lines are
            ' dropped before the file is opened, so a failed read leaves only the message below in
            ' ListBoxOriginal.
            lstLigneOrigine.Clear()
            ListBoxOriginal.Items.Clear()
            ' For a missing file the flags stay as they were, so the next call tries to read
            ' again. ListBoxResultat is not cleared on this path and keeps its previous entries.
            If Not File.Exists(TextEditAvpEx.Text) Then
                ListBoxOriginal.Items.Add("Fichier non accessible.")
                Exit Sub
            End If
            Dim objExempleFichier As New CLSContenuFichier(TextEditAvpEx.Text, False, True, False)
            Try
                Dim cptLigne06 As Integer = 0
                Using objStream As New StreamReader(TextEditAvpEx.Text)
                    ' Keeps only lines that start with 06 or 07 and stops at the fourth 06 line.
                    ' The sample therefore holds at most three 06 records, each with any 07 lines
                    ' that follow it before the next 06.
                    Do While Not objStream.EndOfStream AndAlso cptLigne06 <= 3
                        Dim strLigne As String
                        strLigne = objStream.ReadLine()
                        If strLigne.StartsWith("06") OrElse strLigne.StartsWith("07") Then
                            If strLigne.StartsWith("06") AndAlso cptLigne06 = 3 Then Exit Do
                            lstLigneOrigine.Add(strLigne)
                            If strLigne.StartsWith("06") Then cptLigne06 += 1
                        End If

                    Loop
                End Using
            Catch ex As Exception
                ' On a read error only the message is shown. Lines already added to
                ' lstLigneOrigine are not listed, and the flags stay as they were.
                ListBoxOriginal.Items.Add("Problème de lecture du fichier : " & ex.Message)
                Exit Sub
            End Try

            For Each strLigne As String In lstLigneOrigine

                ListBoxOriginal.Items.Add(strLigne)
            Next
            ' Later rebuilds, such as after a rule move, reuse ListBoxOriginal without touching
            ' the file.
            blnExempleLoaded = True
            blnFileChanged = False
        End If

        ' The results are rebuilt from scratch on every call.
        ListBoxResultat.Items.Clear()

        ' Enregistrements et remplissage des données
        For intIndex As Integer = 0 To ListBoxOriginal.Items.Count - 1
            Dim isLigneAutreEnretistrement07 As Boolean
            Dim strLigneVide As String
            ' Any line whose next line starts with 07 is paired with that 07 line. A 07 line
            ' reached on its own, for example as the first line, is built as a record too.
            isLigneAutreEnretistrement07 = intIndex < ListBoxOriginal.Items.Count - 1 AndAlso ListBoxOriginal.Items(intIndex + 1).ToString.StartsWith("07")
            Dim strLigne As String
            Dim strLigneSuivante07 As String
            strLigneVide = ""
            strLigne = ListBoxOriginal.Items(intIndex)
            strLigneSuivante07 = If(isLigneAutreEnretistrement07, ListBoxOriginal.Items(intIndex + 1), Nothing)

            Dim strValeur As String

            ' Each rule adds its pieces in list order. The three checks below are independent, so
            ' a rule carrying both a column range and fixed text adds both pieces.
            For Each objRuleCreation As TurboDLL.General.RegleCreation In ListBoxControlSelection.Items
                ' DebutSelection and FinSelection are 1-based and inclusive: 3 and 7 give
                ' Substring(2, 5), which is characters 3 to 7. Substring succeeds only if the
                ' source line reaches FinSelection characters.
                If objRuleCreation.DebutSelection <> -1 Then
                    ' Record code 6 reads from the current line; any other code reads from the
                    ' paired 07 line.
                    If objRuleCreation.CodeEnregistrement = 6 Then
                        strValeur = strLigne.Substring(objRuleCreation.DebutSelection - 1, objRuleCreation.FinSelection - objRuleCreation.DebutSelection + 1)
                        ' Without TailleFixe the extract is trimmed, so its width varies; with
                        ' TailleFixe, its padding spaces are kept.
                        strLigneVide &= If(Not objRuleCreation.TailleFixe, strValeur.Trim, strValeur)
                    Else
                        Dim strValeur2 As String
                        If isLigneAutreEnretistrement07 Then
                            strValeur2 = strLigneSuivante07.Substring(objRuleCreation.DebutSelection - 1, objRuleCreation.FinSelection - objRuleCreation.DebutSelection + 1)
                        Else
                            ' When no 07 line follows, the piece comes from ComblerString called
                            ' on an empty string with a space filler and the range width, instead
                            ' of from a record.
                            strValeur2 = ComblerString("", True, " ", objRuleCreation.FinSelection - objRuleCreation.DebutSelection + 1)
                        End If
                        strLigneVide &= If(Not objRuleCreation.TailleFixe, strValeur2.Trim, strValeur2)
                    End If

                End If
                If objRuleCreation.TexteFixe IsNot Nothing Then
                    ' A fixed text of # stands for a single space.
                    strLigneVide &= If(objRuleCreation.TexteFixe = "#", " ", objRuleCreation.TexteFixe)
                End If
                ' Predefined pieces come from the current clock, not from the file, so every
                ' record gets the same date parts. Only Increment differs between records: it
                ' bumps the shared intIncrement and formats it through ComblerString with a zero
                ' filler and width 6.
                If objRuleCreation.SelectionPred <> -1 Then

                    Select Case objRuleCreation.SelectionPred
                        Case TurboDLL.General.RegleCreation.SelectionPredefinie.AnneeCourte
                            strLigneVide &= Now.ToString("yy")
                        Case TurboDLL.General.RegleCreation.SelectionPredefinie.AnneeLongue
                            strLigneVide &= Now.ToString("yyyy")
                        Case TurboDLL.General.RegleCreation.SelectionPredefinie.DateAmer
                            strLigneVide &= Now.ToString("MM-dd-yyyy")
                        Case TurboDLL.General.RegleCreation.SelectionPredefinie.DateUsuelle
                            strLigneVide &= Now.ToString("dd-MM-yyyy")
                        Case TurboDLL.General.RegleCreation.SelectionPredefinie.Julien
                            strLigneVide &= ComblerString(Now.DayOfYear, True, "0", 3)
                        Case TurboDLL.General.RegleCreation.SelectionPredefinie.Jour
                            strLigneVide &= ComblerString(Now.Day, True, "0", 2)
                        Case TurboDLL.General.RegleCreation.SelectionPredefinie.Mois
                            strLigneVide &= ComblerString(Now.Month, True, "0", 2)
                        Case TurboDLL.General.RegleCreation.SelectionPredefinie.Increment
                            intIncrement += 1
                            strLigneVide &= ComblerString(intIncrement, True, "0", 6)
                    End Select
                End If
            Next

            ListBoxResultat.Items.Add(strLigneVide)

            ' A paired 07 line gets a blank result entry so both lists stay aligned by index. The
            ' loop index is then advanced so the 07 line is not built again as a record of its
            ' own.
            If isLigneAutreEnretistrement07 Then
                ListBoxResultat.Items.Add("")
                intIndex += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Chargement des premiers enregistrements
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadPremiersDestinataires()
        Dim dtbResultat As DataTable
        Dim intNombreEnregEnDoublons As Integer
        ' Recipients are fetched only while the table is missing or empty; once it has rows, later
        ' calls do nothing. An empty query result leaves the table empty, so the next call queries
        ' again.
        If IsNothing(DataTableConversionInterne) OrElse DataTableConversionInterne.Rows.Count = 0 Then
            ' The LEFT JOIN keeps recipients that have no grouping entry. The INNER JOIN drops
            ' recipients without a domiciliation row and repeats a recipient once per
            ' domiciliation row. TOP 50 caps the preview.
            Dim strRequete As String = "SELECT TOP 50 DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CP, DEST_VILLE, DEST_TEL, DEST_MAIL , DOD_CB, DOD_CG, DOD_COMPTE, DOD_CLERIB, DOD_AGENCE, DEST_LIBELLE, DEST_REF, DEST_REPERE FROM (DESTINATAIRE LEFT JOIN REPERE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = REPERE_DESTINATAIRE.ID_DEST) INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST"

            ' These neutral column names are the ones LoadExempleCI picks through each rule's
            ' SelectionDepuisDest.
            DataTableConversionInterne = New DataTable
            DataTableConversionInterne.Columns.Add("CODE")
            DataTableConversionInterne.Columns.Add("RAISON_SOCIALE")
            DataTableConversionInterne.Columns.Add("ADRESSE")
            DataTableConversionInterne.Columns.Add("COMPLEMENT")
            DataTableConversionInterne.Columns.Add("CODE_POSTAL")
            DataTableConversionInterne.Columns.Add("DOMICILIATION")
            DataTableConversionInterne.Columns.Add("INTITULE_GROUPE")
            DataTableConversionInterne.Columns.Add("LIBELLE_GROUPE")
            DataTableConversionInterne.Columns.Add("REFERENCE_GROUPE")
            DataTableConversionInterne.Columns.Add("RIB")
            DataTableConversionInterne.Columns.Add("CODE_BANQUE")
            DataTableConversionInterne.Columns.Add("CODE_GUICHET")
            DataTableConversionInterne.Columns.Add("CLE_RIB")
            DataTableConversionInterne.Columns.Add("NUMERO_COMPTE")
            DataTableConversionInterne.Columns.Add("MAIL")
            DataTableConversionInterne.Columns.Add("TELEPHONE")
            DataTableConversionInterne.Columns.Add("VILLE")

            intNombreEnregEnDoublons = 0
            ' The recipients come from the ModulePrelevement database, while the rule settings
            ' live in the ModuleSEPADebitDirect database.
            dtbResultat = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD(), False, Nothing, -1, Nothing, Nothing)

            If Not IsNothing(dtbResultat) AndAlso dtbResultat.Rows.Count > 0 Then
                For Each objDataRowFrom As DataRow In dtbResultat.Rows
                    Dim objDataRowAdd As DataRow
                    objDataRowAdd = DataTableConversionInterne.NewRow
                    objDataRowAdd("CODE") = objDataRowFrom("DEST_CODE")
                    objDataRowAdd("RAISON_SOCIALE") = objDataRowFrom("DEST_RS")
                    objDataRowAdd("ADRESSE") = objDataRowFrom("DEST_AD1")
                    objDataRowAdd("COMPLEMENT") = objDataRowFrom("DEST_AD2")
                    objDataRowAdd("CODE_POSTAL") = objDataRowFrom("DEST_CP")
                    objDataRowAdd("DOMICILIATION") = objDataRowFrom("DOD_AGENCE")
                    objDataRowAdd("INTITULE_GROUPE") = objDataRowFrom("DEST_REPERE")
                    objDataRowAdd("LIBELLE_GROUPE") = objDataRowFrom("DEST_LIBELLE")
                    objDataRowAdd("REFERENCE_GROUPE") = objDataRowFrom("DEST_REF")
                    ' RIB is bank code, branch code, account number and key, concatenated in that
                    ' order.
                    objDataRowAdd("RIB") = String.Concat(objDataRowFrom("DOD_CB"), objDataRowFrom("DOD_CG"), objDataRowFrom("DOD_COMPTE"), objDataRowFrom("DOD_CLERIB"))
                    objDataRowAdd("CODE_BANQUE") = objDataRowFrom("DOD_CB")
                    objDataRowAdd("CODE_GUICHET") = objDataRowFrom("DOD_CG")
                    objDataRowAdd("CLE_RIB") = objDataRowFrom("DOD_CLERIB")
                    objDataRowAdd("NUMERO_COMPTE") = objDataRowFrom("DOD_COMPTE")
                    objDataRowAdd("MAIL") = objDataRowFrom("DEST_MAIL")
                    objDataRowAdd("TELEPHONE") = objDataRowFrom("DEST_TEL")
                    objDataRowAdd("VILLE") = objDataRowFrom("DEST_VILLE")

                    DataTableConversionInterne.Rows.Add(objDataRowAdd)
                Next
            End If
            ' The grid is bound only when the table is built, so GridView1 rows follow
            ' DataTableConversionInterne rows, which the selection sync between grid and list
            ' relies on.
            GridControl1.DataSource = DataTableConversionInterne
        End If
    End Sub


    ''' <summary>
    ''' Chargement de la référence centrale interne
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadExempleCI()
        ' Builds one internal reference per recipient row and lists it in ListBoxResultatCI at the
        ' same index as the row. DataTableConversionInterne must be set before this runs.
        Dim blnReferenceTropGrande As Boolean = False
        isTailleRUMCITropPetite = False

        Dim strValeur As String
        Dim strChamp As String = String.Empty
        Dim regexSupprimerCaractersSpeciaux As Regex

        ListBoxResultatCI.Items.Clear()

        regexSupprimerCaractersSpeciaux = New Regex("[^A-Za-z0-9+]")
        Dim intIndex As Integer
        Dim strCI As String
        For intIndex = 0 To DataTableConversionInterne.Rows.Count - 1
            strCI = String.Empty
            ' Rules apply in list order, and each rule adds at most one piece. A recipient field
            ' takes priority over a predefined piece, which takes priority over fixed text.
            For Each objRuleCreation As TurboDLL.General.RegleCreationCI In ListBoxControlSelectionCI.Items

                If objRuleCreation.SelectionDepuisDest <> TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Aucun Then
                    Select Case objRuleCreation.SelectionDepuisDest
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Adresse
                            strChamp = "ADRESSE"
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.CleRIB
                            strChamp = "CLE_RIB"
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Code
                            strChamp = "CODE"
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.CodeBanque
                            strChamp = "CODE_BANQUE"
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.CodeGuichet
                            strChamp = "CODE_GUICHET"
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.CodePostal
                            strChamp = "CODE_POSTAL"
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Complement
                            strChamp = "COMPLEMENT"
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Domiciliation
                            strChamp = "DOMICILIATION"
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.LibelleGroupe
                            strChamp = "LIBELLE_GROUPE"
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.ReferenceGroupe
                            strChamp = "REFERENCE_GROUPE"
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.IntituleGroupe
                            strChamp = "INTITULE_GROUPE"
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Mail
                            strChamp = "MAIL"
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.RIB
                            ' A RIB rule adds nothing: Continue For moves straight to the next
                            ' rule.
                            Continue For
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.NumeroCompte
                            strChamp = "NUMERO_COMPTE"
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.RaisonSociale
                            strChamp = "RAISON_SOCIALE"
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Telephone
                            strChamp = "TELEPHONE"
                        Case TurboDLL.General.RegleCreationCI.SelectionDepuisDestinataire.Ville
                            strChamp = "VILLE"
                    End Select
                    strValeur = String.Empty
                    ' A DBNull field reads as empty text for the fixed-size case.
                    If Not IsDBNull(DataTableConversionInterne.Rows(intIndex).Item(strChamp)) Then
                        strValeur = DataTableConversionInterne.Rows(intIndex).Item(strChamp)
                    End If

                    ' With TailleFixe, the field goes through CutString with DebutSelection - 1
                    ' and FinSelection; otherwise the raw column value is appended whole.
                    strCI &= If(objRuleCreation.TailleFixe, CutString(strValeur, objRuleCreation.DebutSelection - 1, objRuleCreation.FinSelection), DataTableConversionInterne.Rows(intIndex).Item(strChamp))

                ElseIf objRuleCreation.SelectionPred <> TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.Aucun Then
                    Select Case objRuleCreation.SelectionPred
                        Case TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.AnneeCourte
                            strCI &= Now.ToString("yy")
                        Case TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.AnneeLongue
                            strCI &= Now.ToString("yyyy")
                        Case TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.DateAmer
                            strCI &= Now.ToString("MM-dd-yyyy")
                        Case TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.DateUsuelle
                            strCI &= Now.ToString("dd-MM-yyyy")
                        Case TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.Julien
                            strCI &= ComblerString(Now.DayOfYear, True, "0", 3)
                        Case TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.Jour
                            strCI &= ComblerString(Now.Day, True, "0", 2)
                        Case TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.Mois
                            strCI &= ComblerString(Now.Month, True, "0", 2)
                        ' Each row bumps the shared intIncrement, so with N rows and one Increment
                        ' rule the counter rises by N per rebuild.
                        Case TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.Increment
                            intIncrement += 1
                            strCI &= ComblerString(intIncrement, True, "0", 6)
                    End Select
                ElseIf objRuleCreation.TexteFixe <> String.Empty Then
                    strCI &= objRuleCreation.TexteFixe.ToString
                End If

            Next
            ' The display value keeps only letters, digits, hyphen, plus and space. It is then
            ' trimmed, upper-cased and passed through CutString with 35 before being listed.
            strValeur = UCase(Regex.Replace(strCI, "[^a-zA-Z0-9\-+ ]", "").Trim)

            ' The length checks use the raw text, before cleaning. The default rules give 5 + 10 +
            ' 6 = 21 characters (++REF, a dd-MM-yyyy date, a 6-digit increment), below 35. An
            ' empty raw text sets isTailleRUMCITropPetite.
            If strCI.Length > 35 Then blnReferenceTropGrande = True
            If strCI.Length = 0 Then isTailleRUMCITropPetite = True
            ListBoxResultatCI.Items.Add(CutString(strValeur, 35))
        Next

        ' The over-35 alert is raised at most once per rebuild, however many rows exceed the
        ' limit. It is the same alert that controlerReglesConversionExterne raises.
        If blnReferenceTropGrande Then
            Alerte1.AlerteAfficherMessage(89771, "", "", "")
        End If

    End Sub

    ''' <summary>
    ''' Aide à la configuration de l'indicateur de migration
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sbAideIndicateurMigration_Click(sender As System.Object, e As System.EventArgs) Handles sbAideIndicateurMigration.Click
        Try
            ' The hint reuses the ToolTipController of TextEditFormatDateSig but is placed beside
            ' the help button. Any exception is caught and dropped.
            Me.TextEditFormatDateSig.ToolTipController.ShowHint("Seuls caractères autorisés : '0' = nouveau destinataire, '1' = destinataire issu d'un AVP. Par défaut le destinataire est considéré comme issu d'un AVP", "Format Indicateur de Migration", DevExpress.Utils.ToolTipLocation.Default, New Point(Me.Location.X + sbAideIndicateurMigration.Location.X + sbAideIndicateurMigration.Width, Me.Location.Y + sbAideIndicateurMigration.Location.Y + sbAideIndicateurMigration.Height))
        Catch ex As Exception
            Dim strMsgErreur As String = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Aide à la configuration de l'indicateur d'état de mandat
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SbAideIndicateurEtatMandat_Click(sender As System.Object, e As System.EventArgs) Handles SbAideIndicateurEtatMandat.Click
        ' Same placement scheme as the other help hints, anchored at the lower right corner of
        ' this help button.
        TextEditFormatDateSig.ToolTipController.ShowHint("Seuls caractères autorisés : 'F'=FIRST, 'R' = RCUR, 'L' = FINAL. Par défaut le convertisseur gérera automatiquement l'état du mandat", "Format Indicateur Etat de Mandat", DevExpress.Utils.ToolTipLocation.Default, New Point(Me.Location.X + SbAideIndicateurEtatMandat.Location.X + SbAideIndicateurEtatMandat.Width, Me.Location.Y + SbAideIndicateurEtatMandat.Location.Y + SbAideIndicateurEtatMandat.Height))

    End Sub

    ''' <summary>
    ''' Création d'une commande de création de la RUM Interne
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sbNewCI_Click(sender As System.Object, e As System.EventArgs) Handles sbNewCI.Click
        ' Works like sbNew_Click for the internal list. A failure while rebuilding the preview is
        ' swallowed, so the new rule stays in the list even if LoadExempleCI throws.
        Using objRegleForm As New FormCreationRegleMandatCI
            objRegleForm.ShowDialog()

            If objRegleForm.DialogResult = Windows.Forms.DialogResult.OK AndAlso objRegleForm.RegleCreee IsNot Nothing Then
                ListBoxControlSelectionCI.Items.Add(objRegleForm.RegleCreee)
                Try
                    LoadExempleCI()
                Catch ex As Exception
                End Try
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Suppression d'une règle de création de la référence interne
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sbSupprimerCI_Click(sender As System.Object, e As System.EventArgs) Handles sbSupprimerCI.Click
        If ListBoxControlSelectionCI.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Try
            ' Same removal and reselection as sbSupprimer_Click. Any exception from the removal or
            ' from LoadExempleCI is caught and ignored.
            Dim intCurrentIndex As Integer = ListBoxControlSelectionCI.SelectedIndices(0)

            ListBoxControlSelectionCI.Items.Remove(ListBoxControlSelectionCI.SelectedItem)

            If ListBoxControlSelectionCI.Items.Count > 0 Then
                ListBoxControlSelectionCI.SelectedIndex = Math.Min(intCurrentIndex, ListBoxControlSelectionCI.Items.Count - 1)
            End If
            LoadExempleCI()
        Catch ex As Exception
            Dim strMsgErreur As String = String.Empty
        End Try
    End Sub


    Private Sub GridView1_FocusedRowChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ' Acts only outside ListBoxResultatCI_SelectedIndexChanged and while the list has entries.
        ' The focused row handle is turned into a data source index, which matches the list index
        ' because LoadExempleCI lists one entry per table row, in row order.
        If blnActiverEvenement AndAlso ListBoxResultatCI.Items.Count >= e.FocusedRowHandle AndAlso ListBoxResultatCI.Items.Count <> 0 Then
            ListBoxResultatCI.SelectedIndex = GridView1.GetDataSourceRowIndex(e.FocusedRowHandle)
        End If
    End Sub

    ''' <summary>
    ''' Liaison du datagridview des destinataires sur la liste
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ListBoxResultatCI_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBoxResultatCI.SelectedIndexChanged
        ' An index of -1, meaning an emptied list or a cleared selection, leaves the grid as it
        ' is.
        If ListBoxResultatCI.SelectedIndex = -1 Then Exit Sub
        ' The flag is cleared so the FocusedRowChanged raised below does not write back into this
        ' list. It is set again once the focus has moved.
        blnActiverEvenement = False
        Dim intIndex As Integer
        intIndex = ListBoxResultatCI.SelectedIndex
        ' The list index is used as a visible row index and turned into a row handle, both for
        ' selecting and for focusing.
        If GridView1.RowCount >= intIndex Then
            GridView1.SelectRow(GridView1.GetRowHandle(intIndex))
            GridView1.FocusedRowHandle = GridView1.GetRowHandle(intIndex)
        End If

        blnActiverEvenement = True
    End Sub

    Private Sub SimpleButton9_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton9.Click
        ' Same hint placement as the other help buttons, anchored on this button.
        TextEditFormatDateSig.ToolTipController.ShowHint("Si l'option est cochée, la conversion des destinataires prendra en compte le groupe dans lequel le destinataire est rattaché, et l'ajoutera à la RUM", "Notion de groupe dans la conversion interne", DevExpress.Utils.ToolTipLocation.Default, New Point(Me.Location.X + SimpleButton9.Location.X + SimpleButton9.Width, Me.Location.Y + SimpleButton9.Location.Y + SimpleButton9.Height))
    End Sub

    Private Sub ListBoxControlSelectionCI_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBoxControlSelectionCI.SelectedIndexChanged
        ' Up, down and delete for internal rules are enabled only while a rule is selected.
        sbUpCI.Enabled = ListBoxControlSelectionCI.SelectedItem IsNot Nothing
        SBDownCI.Enabled = ListBoxControlSelectionCI.SelectedItem IsNot Nothing
        sbSupprimerCI.Enabled = ListBoxControlSelectionCI.SelectedItem IsNot Nothing
    End Sub

    ''' <summary>
    ''' Writes the default internal rules to PARAM_DIVERS when no CONVERSION_INTERNE row exists, or
    ''' always when forced. It does not fill the list: it only clears it, and
    ''' LoadReglesConversionInterne must read the new row back.
    ''' </summary>
    Private Sub LoadReferenceCIParDefaut(Optional blnForcerReferenceParDefaut As Boolean = False)
        Dim strRequete As String
        Dim dtvResultat As DataTable

        strRequete = "SELECT VALEUR_PARAM FROM PARAM_DIVERS WHERE NOM_PARAM = 'CONVERSION_INTERNE'"
        dtvResultat = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, False, Nothing, -1, Nothing, Nothing)

        Dim lstReglesDeCreationCI As New List(Of TurboDLL.General.RegleCreationCI)

        ' Without the flag, an existing row is left as it is and nothing else happens.
        If IsNothing(dtvResultat) OrElse dtvResultat.Rows.Count = 0 OrElse blnForcerReferenceParDefaut Then


            ListBoxControlSelectionCI.Items.Clear()
            Dim objRegleCreationCI As New TurboDLL.General.RegleCreationCI
            With objRegleCreationCI
                ' The default reference is the fixed text ++REF, then the current date as
                ' dd-MM-yyyy, then the 6-digit increment.
                .TexteFixe = "++REF"
            End With
            lstReglesDeCreationCI.Add(objRegleCreationCI)

            objRegleCreationCI = New TurboDLL.General.RegleCreationCI
            With objRegleCreationCI
                .SelectionPred = TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.DateUsuelle
            End With
            lstReglesDeCreationCI.Add(objRegleCreationCI)
            objRegleCreationCI = New TurboDLL.General.RegleCreationCI
            With objRegleCreationCI
                .SelectionPred = TurboDLL.General.RegleCreationCI.SelectionPredefinieCI.Increment
            End With
            lstReglesDeCreationCI.Add(objRegleCreationCI)


            Dim objSerial As XmlSerializer
            Dim lstReferenceAGenerer As TurboDLL.General.ReferenceMandatManuelle

            ' Only ReglesCreationCI is set; the rest of the object keeps its new-instance values.
            objSerial = New XmlSerializer(GetType(TurboDLL.General.ReferenceMandatManuelle))
            lstReferenceAGenerer = New TurboDLL.General.ReferenceMandatManuelle()

            Dim lstReglesDeCreation As New List(Of TurboDLL.General.RegleCreationCI)
            For Each objRegle As TurboDLL.General.RegleCreationCI In lstReglesDeCreationCI
                lstReglesDeCreation.Add(objRegle)
            Next
            lstReferenceAGenerer.ReglesCreationCI = lstReglesDeCreation

            Using objStream As New MemoryStream
                objSerial.Serialize(objStream, lstReferenceAGenerer)

                ' The stored row is replaced at once, before any OK close, which the confirmation
                ' in SimpleButton1_Click warns about.
                BaseDeDonnees.ExecuterRequete("DELETE FROM PARAM_DIVERS WHERE NOM_PARAM = 'CONVERSION_INTERNE'", AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, False, Nothing, True, -1, Nothing)

                BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO PARAM_DIVERS (NOM_PARAM, VALEUR_PARAM) VALUES ('CONVERSION_INTERNE' , '{0}')", Convert.ToBase64String(objStream.ToArray())), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, False, Nothing, True, -1, Nothing)
            End Using
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        Dim dlgResultat As Windows.Forms.DialogResult
        ' No is the default button, so the reset needs an explicit Yes. The reset writes the
        ' defaults, then reloads them into the cleared list and rebuilds the preview.
        dlgResultat = DevExpress.XtraEditors.XtraMessageBox.Show("Le retour aux valeurs par défaut supprimera le paramétrage de conversion interne existant. Souhaitez-vous réinitialiser les règles de conversion interne ?", "Règles par défaut", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Warning, Windows.Forms.MessageBoxDefaultButton.Button2)
        If dlgResultat = Windows.Forms.DialogResult.Yes Then
            LoadReferenceCIParDefaut(True)
            LoadReglesConversionInterne()
        End If
    End Sub

    ''' <summary>
    ''' Chargement des règles de créations de la conversion interne
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadReglesConversionInterne()
        ' Chargement de la conversion interne
        Dim dtbAEnregistrer As DataTable
        ' Appends the stored internal rules to ListBoxControlSelectionCI without clearing it, so
        ' it is run on an empty list: at form load, or after LoadReferenceCIParDefaut(True) has
        ' cleared it.
        Dim strRequete As String
        strRequete = "SELECT VALEUR_PARAM FROM PARAM_DIVERS WHERE NOM_PARAM = 'CONVERSION_INTERNE'"
        dtbAEnregistrer = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, False, Nothing, -1, Nothing, Nothing)

        If dtbAEnregistrer IsNot Nothing AndAlso dtbAEnregistrer.Rows.Count > 0 Then
            Dim objSerial As New XmlSerializer(GetType(TurboDLL.General.ReferenceMandatManuelle))

            Using objStream As New MemoryStream(Convert.FromBase64String(dtbAEnregistrer.Rows(0).Item("VALEUR_PARAM")))
                Dim lstReferenceGeneree As TurboDLL.General.ReferenceMandatManuelle

                lstReferenceGeneree = objSerial.Deserialize(objStream)
                For Each objRegleCI As TurboDLL.General.RegleCreationCI In lstReferenceGeneree.ReglesCreationCI
                    ListBoxControlSelectionCI.Items.Add(objRegleCI)
                Next

                ' Chargement de la date de signature du mandat
                If lstReferenceGeneree.DateDeSignature.IsDateSignatureRenseignee Then
                    CheckEditDtSig.Checked = True
                    SpinEditColonneSig.Value = lstReferenceGeneree.DateDeSignature.IndiceColonne
                    TextEditFormatDateSig.Text = lstReferenceGeneree.DateDeSignature.Format
                    ComboBoxEditEnregistrementSig.SelectedIndex = If(lstReferenceGeneree.DateDeSignature.CodeEnregistrement = 6, 0, 1)
                End If

                ' Chargement de l'indicateur d'état du mandat
                If lstReferenceGeneree.IndicateurEtat.IsInfoRenseignee Then
                    CheckEditEtat.Checked = True
                    SpinEditColonneEtat.Value = lstReferenceGeneree.IndicateurEtat.IndiceColonne
                    ComboBoxEditEnregistrementEtat.SelectedIndex = If(lstReferenceGeneree.IndicateurEtat.CodeEnregistrement = 6, 0, 1)
                End If

                ' Chargement de l'indicateur de migration
                If lstReferenceGeneree.IndicateurMigration.IsInfoRenseignee Then
                    CheckEditMigration.Checked = True
                    SpinEditColonneMigr.Value = lstReferenceGeneree.IndicateurMigration.IndiceColonne
                    ComboBoxEditEnregistrementMigr.SelectedIndex = If(lstReferenceGeneree.IndicateurMigration.CodeEnregistrement = 6, 0, 1)
                End If
            End Using

            ' The preview is rebuilt only when a row was found; with no row, the internal list and
            ' its preview stay as they were.
            LoadExempleCI()
        End If
    End Sub

    ''' <summary>
    ''' Controle du parametrage des regles de creation de la conversion externe
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub controlerReglesConversionExterne()
        ' Controle de la taille du parametrage :
        Dim intNbCar As Integer = 0

        ' Adds up the largest width LoadExemple can give each external rule and raises the over-35
        ' alert when the total is larger. It only warns: neither the rules nor saving are blocked.
        For Each objRegle As TurboDLL.General.RegleCreation In ListBoxControlSelection.Items
            Dim intNbCarReglePartielle As Integer = 0
            ' A range needs both ends set and is counted inclusively, so 1 to 8 is 8 characters.
            If objRegle.FinSelection <> -1 AndAlso objRegle.DebutSelection <> -1 Then
                intNbCarReglePartielle = objRegle.FinSelection - objRegle.DebutSelection + 1
            ElseIf Not IsNothing(objRegle.TexteFixe) AndAlso objRegle.TexteFixe <> "" Then
                intNbCarReglePartielle = objRegle.TexteFixe.Length
            Else
                ' Rules with neither a range nor text count by their predefined piece: each date
                ' form 10, long year 4, day of year 3, increment 6, day, month or short year 2,
                ' Aucun 0.
                Select Case objRegle.SelectionPred
                    Case TurboDLL.General.RegleCreation.SelectionPredefinie.Increment
                        intNbCarReglePartielle = 6
                    Case TurboDLL.General.RegleCreation.SelectionPredefinie.Julien
                        intNbCarReglePartielle = 3
                    Case TurboDLL.General.RegleCreation.SelectionPredefinie.Aucun
                        intNbCarReglePartielle = 0
                    Case TurboDLL.General.RegleCreation.SelectionPredefinie.Jour
                        intNbCarReglePartielle = 2
                    Case TurboDLL.General.RegleCreation.SelectionPredefinie.Mois
                        intNbCarReglePartielle = 2
                    Case TurboDLL.General.RegleCreation.SelectionPredefinie.AnneeLongue
                        intNbCarReglePartielle = 4
                    Case TurboDLL.General.RegleCreation.SelectionPredefinie.DateAmer
                        intNbCarReglePartielle = 10
                    Case TurboDLL.General.RegleCreation.SelectionPredefinie.DateUsuelle
                        intNbCarReglePartielle = 10
                    Case TurboDLL.General.RegleCreation.SelectionPredefinie.AnneeCourte
                        intNbCarReglePartielle = 2
                End Select
            End If
            intNbCar += intNbCarReglePartielle
        Next

        ' Example: an 8-character range, a 1-character text, a dd-MM-yyyy date and an increment
        ' total 8 + 1 + 10 + 6 = 25, so no alert. Adding an 11-character range makes 36 and raises
        ' it.
        If intNbCar > 35 Then
            Alerte1.AlerteAfficherMessage(89771, "", "", "")
        End If
    End Sub

    ''' <summary>
    ''' Aide du tooltips de l'indicateur de code destinataire
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sbAideIndicateurCodeDestinataire_Click(sender As System.Object, e As System.EventArgs) Handles sbAideIndicateurCodeDestinataire.Click

        ' This overload shows the hint without a title, placed beside the help button.
        TextEditFormatDateSig.ToolTipController.ShowHint("Indique le code destinataire qui sera utilisé lors de la conversion", DevExpress.Utils.ToolTipLocation.Default, New Point(Me.Location.X + sbAideIndicateurCodeDestinataire.Location.X + sbAideIndicateurCodeDestinataire.Width, Me.Location.Y + sbAideIndicateurCodeDestinataire.Location.Y + sbAideIndicateurCodeDestinataire.Height))

    End Sub

    ''' <summary>
    ''' Surveillance de la variation de la case à cocher du code destinataire 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckEditCodeDestinataire_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckEditCodeDestinataire.CheckedChanged

        ' The start column, record and size editors follow the check box.
        SpinEditCodeDestinataireColonneDebut.Enabled = CheckEditCodeDestinataire.Checked
        ComboBoxEditEnregistrementCodeDestinataire.Enabled = CheckEditCodeDestinataire.Checked
        SpinEditCodeDestinataireTaille.Enabled = CheckEditCodeDestinataire.Checked
    End Sub
End Class

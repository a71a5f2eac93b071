' Loads and closes a direct-debit mandate edit form. On load it does one of three things: it
' prepares a blank new mandate with a generated reference, fills the fields from one existing
' mandate row, or, when several mandates are edited together, shows only the values they all
' share. The single-mandate path also rebuilds any scanned mandate from its Base64 column into a
' temp file and previews it. Field-change handling is skipped while blnActiverEvent is False,
' which the load routine keeps until its last step, so filling controls from code does not trigger
' the lookup cascades. On closing, the dialog result decides whether to validate and save, to save
' and reload for another entry, or to ask about unsaved changes.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports TurboDLL.BaseDeDonnees
Imports System.IO
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports System.ComponentModel
Imports System.Data.SqlClient

Partial Public Class FormMandatDD
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Fills the form from the single mandate intMandatAModifier. As in every query here, blnIsB2b
    ''' picks between the B2B and the standard direct-debit database. If no row comes back, nothing
    ''' is filled and the attachment buttons keep their current visibility.
    ''' </summary>
    Private Sub RemplirDonneesMandatAModifier()

        Dim strSQL As String
        Dim dtSource As DataTable
        Dim drSource As DataRow

        dtSource = Nothing
        strSQL = Nothing

        strSQL = "SELECT * FROM MANDAT WHERE ID_MANDAT =" & intMandatAModifier & ";"
        drSource = RecupererDonneesDataRow(strSQL, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), Nothing, True, -1, Nothing, Nothing)
        If Not drSource Is Nothing Then
            teRefMandat.EditValue = drSource.Item("MANDAT_REF")
            RemplirLookUpEditTypeMandat(drSource("MANDAT_TYPE"))
            ' When ETAT_MANDAT is empty, a default state is derived from the type: recurring gives
            ' FRST and one-off gives OOFF. Any other type leaves the state lookup untouched.
            If Not IsDBNull(drSource("ETAT_MANDAT")) AndAlso Not IsNothing(drSource.Item("ETAT_MANDAT")) Then
                RemplirLookUpEditEtatMandat(drSource("ETAT_MANDAT"))
            Else
                If drSource.Item("MANDAT_TYPE").ToString = objTypeMandat.Recurrent Then
                    RemplirLookUpEditEtatMandat(objEtatMandat.EtatMandat.FRST.Code)
                ElseIf drSource.Item("MANDAT_TYPE").ToString = objTypeMandat.Ponctuel Then
                    RemplirLookUpEditEtatMandat(objEtatMandat.EtatMandat.OOFF.Code)
                End If
            End If
            deDateSignature.EditValue = drSource.Item("MANDAT_DATE_SIGN")
            ' The mandate is treated as migrated when either migration column is true.
            If drSource.Item("MIGRATION") OrElse drSource.Item("MIGRATION_EFFECTUEE") Then
                blnMandatIssuDuneMigration = True
            Else
                blnMandatIssuDuneMigration = False
            End If
            If drSource.Item("MANDAT_TERMINE") Then
                ceMandatObsolete.Checked = True
            Else
                ceMandatObsolete.Checked = False
            End If


            ' Joins the recipient to its domiciliation through the mandate's DOD_CODE, so one row
            ' gives both the recipient id and its company name.
            strSQL = "SELECT * FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE WHERE DOMICILIATION_DESTINATAIRE.DOD_CODE=" & drSource.Item("DOD_CODE").ToString & " AND DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST;"


            dtSource = RecupererDonneesBase(strSQL, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

            ' Recipient fields are filled only when exactly one joined row comes back; zero or
            ' several rows leave the recipient, account and ICS lookups as they were. The account
            ' and ICS lookups are filled after the recipient id is set, because both take it as
            ' their key.
            If Not IsNothing(dtSource) AndAlso dtSource.Rows.Count = 1 Then

                lueCodeDestinataire.EditValue = dtSource.Rows(0).Item("DESTINATAIRE.ID_DEST")
                txtRaisonSociale.EditValue = dtSource.Rows(0).Item("DEST_RS")
                RemplirLookUpEditCompteDestinataire(lueCodeDestinataire.EditValue, drSource("DOD_CODE").ToString)
                RemplirLookUpEditICSMandat(lueCodeDestinataire.EditValue, drSource("MANDAT_ICS").ToString, False)

            End If

            ' Cleared first so that size and type shown for a previously loaded file do not remain
            ' when this mandate has no attachment.
            lblTaille_Value.Text = ""
            lblType_Value.Text = ""
            ' With no ID_MANDAT_DEMAT, or when its record cannot be fetched, the delete and view
            ' buttons are hidden because there is no file for them to act on.
            If Not IsEmpty(drSource("ID_MANDAT_DEMAT"), True) Then

                drMandatDemat = DebitDirect.RecupererMandatDemat(TransformeCStr(drSource("ID_MANDAT_DEMAT"), False, True))
                strIdMandatAssocie = drSource("ID_MANDAT_DEMAT")

                If Not drMandatDemat Is Nothing Then
                    ' The temp folder beside the executable is created on demand; the decoded
                    ' attachment is written there under its stored file name.
                    If Not System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\temp") Then
                        System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\temp")
                    End If

                    ' strSelectedFile is kept on the form because the view button later opens this
                    ' same path.
                    strSelectedFile = My.Application.Info.DirectoryPath & "\temp\" & TransformeCStr(drMandatDemat.Item("NOM_FICHIER"), False, True)

                    ' Convert Base64 String to byte[]
                    Dim stringToDecode As String
                    Dim bytes As Byte()
                    stringToDecode = TransformeCStr(drMandatDemat.Item("MANDAT_DEMATERIALISE"), False, True)
                    ' An invalid Base64 string makes FromBase64String throw, and nothing here
                    ' catches it, so the exception leaves this method.
                    bytes = Convert.FromBase64String(stringToDecode)

                    ' Write the byte array to a file and save it to disk
                    Using fsNewFile As New FileStream(strSelectedFile, FileMode.Create)
                        ' FileMode.Create overwrites a file of the same name left by an earlier
                        ' load.
                        fsNewFile.Write(bytes, 0, bytes.Length)
                    End Using

                    ' If the box was unchecked, checking it raises cbMandatDemat_CheckedChanged,
                    ' which enlarges the form to show the preview area.
                    cbMandatDemat.Checked = True
                    LoadFilePreview(strSelectedFile)
                Else
                    sbSupprimer.Visible = False
                    sbVisualiser.Visible = False
                End If

            Else

                sbSupprimer.Visible = False
                sbVisualiser.Visible = False

            End If

        End If


    End Sub


    ''' <summary>
    ''' Multi-mandate edit. Loads every selected mandate and, field by field, keeps a value only if
    ''' all rows agree; otherwise the field is flagged as differing. Controls are then filled, or
    ''' blanked for differing fields, and each shown value is stored in its *Debut field as the
    ''' starting state.
    ''' </summary>
    Private Sub RemplirDonneesCommunesMandatsAModifier()

        Dim strICS As String = ""
        Dim blnICSmodifie As Boolean = False
        Dim strEtat As String = ""
        Dim blnEtatModifie As Boolean = False
        Dim strType As String = ""
        Dim blnTypeModifie As Boolean = False
        Dim dtDateSignature As Date = Nothing
        Dim lstIndicesMandatAModifier As List(Of Object)
        Dim blnDateModifiee As Boolean = False
        Dim blnObosolete As Boolean = False
        Dim blnObsoleteModifie As Boolean = False
        Dim blnObsoleteInitialise As Boolean = False
        Dim blnDateInitialise As Boolean = False


        ' The integer ids are copied into a List(Of Object) for RecupererDonneesBaseIndices, whose
        ' query text carries a {0} placeholder for the id list.
        lstIndicesMandatAModifier = New List(Of Object)
        For Each intIndice As Integer In Me.lstIndicesMandatAModifier
            lstIndicesMandatAModifier.Add(intIndice)
        Next
        Dim dvSource As DataView
        ' The view is sorted on ID_MANDAT so FindRows can locate each id; ids with no matching row
        ' are skipped by the Length check below.
        dvSource = New DataView(RecupererDonneesBaseIndices("SELECT ID_MANDAT, MANDAT_TYPE, ETAT_MANDAT, MANDAT_ICS, MANDAT_DATE_SIGN, MANDAT_TERMINE FROM MANDAT WHERE ID_MANDAT IN ({0})", lstIndicesMandatAModifier, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), False, False), "", "ID_MANDAT", DataViewRowState.CurrentRows)


        For Each intIndice As Integer In Me.lstIndicesMandatAModifier
            Dim drv() As DataRowView
            drv = dvSource.FindRows(intIndice)
            If drv.Length > 0 Then
                ' The reference stays blank until a non-blank type is met, so blank types before
                ' it are not counted as differences, but a blank type after it is. Example: "",
                ' "R", "R" keeps "R", while "R", "P" flags the type. A type difference also flags
                ' the state, because the default state depends on the type.
                If Not blnTypeModifie = True Then
                    'je vérifie s'il y a eu une modification de valeur dans le champs action
                    If Not TransformeCStr(drv(0).Item("MANDAT_TYPE"), False, True) = strType Then
                        If strType = "" Then
                            strType = TransformeCStr(drv(0).Item("MANDAT_TYPE"), False, True)
                        Else
                            blnTypeModifie = True
                            blnEtatModifie = True
                        End If
                    End If
                End If
                If Not blnEtatModifie = True Then
                    'je vérifie s'il y a eu une modification de valeur dans le champs action
                    If Not TransformeCStr(drv(0).Item("ETAT_MANDAT"), False, True) = strEtat Then
                        If strEtat = "" Then
                            strEtat = TransformeCStr(drv(0).Item("ETAT_MANDAT"), False, True)
                        Else
                            blnEtatModifie = True
                        End If
                    End If
                End If
                If Not blnICSmodifie = True Then
                    'je vérifie s'il y a eu une modification de valeur dans le champs action
                    If Not TransformeCStr(drv(0).Item("MANDAT_ICS"), False, True) = strICS Then
                        If strICS = "" Then
                            strICS = TransformeCStr(drv(0).Item("MANDAT_ICS"), False, True)
                        Else
                            blnICSmodifie = True
                        End If

                    End If
                End If

                ' Dates use blnDateInitialise instead of a sentinel value, so the first row always
                ' sets the reference date. Any later row whose date differs flags the field.
                If Not blnDateModifiee = True Then
                    If Not blnDateInitialise = True OrElse Not TransformeCDateTime(drv(0).Item("MANDAT_DATE_SIGN")) = dtDateSignature Then
                        If dtDateSignature = Nothing AndAlso Not blnDateInitialise = True Then
                            dtDateSignature = TransformeCDateTime(drv(0).Item("MANDAT_DATE_SIGN"))
                        Else
                            blnDateModifiee = True
                        End If
                        blnDateInitialise = True
                    End If
                End If


                ' A Boolean has no blank value to mark "not yet set", hence blnObsoleteInitialise.
                ' The first row sets the reference, and a later mismatch flags the field.
                If Not blnObsoleteModifie = True Then
                    If Not blnObsoleteInitialise = True OrElse Not TransformeCBool(drv(0).Item("MANDAT_TERMINE")) = blnObosolete Then
                        If Not blnObsoleteInitialise = True Then
                            blnObosolete = TransformeCBool(drv(0).Item("MANDAT_TERMINE"))
                        Else
                            blnObsoleteModifie = True
                        End If
                        blnObsoleteInitialise = True
                    End If
                End If
            End If
        Next
        ' A single warning is shown if at least one field differs among the selected mandates.
        If blnTypeModifie = True OrElse blnICSmodifie = True OrElse blnEtatModifie = True OrElse blnDateModifiee = True OrElse blnObsoleteModifie = True Then
            Alerte1.AlerteAfficherMessage(59251, "", "", "")
        End If
        ' A differing type is shown blank. strTypeDebut records what the lookup shows after
        ' filling.
        If blnTypeModifie = False Then
            RemplirLookUpEditTypeMandat(strType)
        Else
            RemplirLookUpEditTypeMandat(Nothing)
            lueTypeMandat.EditValue = Nothing
        End If
        Me.strTypeDebut = lueTypeMandat.EditValue

        If blnICSmodifie = False Then
            RemplirLookUpEditICSMandat(-1, strICS, True)
        Else
            RemplirLookUpEditICSMandat(-1, Nothing, True)
            lueICSMandat.EditValue = Nothing
        End If
        Me.strICSDebut = lueICSMandat.EditValue


        ' If the state differs only because the type differs, the state lookup is neither refilled
        ' nor cleared, so it keeps whatever it held. If the state differs while the type matches,
        ' it is blanked.
        If blnEtatModifie = False Then
            RemplirLookUpEditEtatMandat(strEtat)
        ElseIf blnTypeModifie = False Then
            RemplirLookUpEditEtatMandat(Nothing)
            lueFixerEtatMandat.EditValue = Nothing
        End If
        Me.strEtatDebut = lueFixerEtatMandat.EditValue

        ' The date is shown only when all rows share it and it is not the default Date value.
        If blnDateModifiee = False AndAlso Not dtDateSignature = Nothing Then
            deDateSignature.EditValue = dtDateSignature
        Else
            deDateSignature.EditValue = Nothing
        End If
        Me.dtSigDebut = deDateSignature.EditValue

        ' A differing obsolete flag is shown unchecked.
        If blnObsoleteModifie = True Then
            ceMandatObsolete.Checked = False
        Else
            ceMandatObsolete.Checked = blnObosolete
        End If
        Me.blnObosoleteDebut = ceMandatObsolete.Checked


        ' Editing the reference, save-and-new, and printing a blank mandate are turned off when
        ' several mandates are edited at once.
        teRefMandat.Enabled = False
        btnEnrEtNouveau.Enabled = False
        btnEditerMandatVide.Enabled = False

    End Sub


    Private Sub FormMandatDD_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim i As System.Windows.Forms.DialogResult
        Dim blnEtatEnregistrement As Boolean

        ' Called before the Select so that it runs on every close path, including those that
        ' cancel the close.
        objSaisieMandat.StockerHashFinal()

        blnEtatEnregistrement = False
        ' OK validates then saves, and invalid input keeps the form open. Yes saves, reloads the
        ' form for a new entry, and always cancels the close. Cancel asks only if the user changed
        ' something: answering Yes validates and saves, and any other answer closes without
        ' saving.
        Select Case DialogResult
            Case Windows.Forms.DialogResult.OK
                If Not ControlerSaisieUtilisateur() Then
                    e.Cancel = True
                    Return
                End If
                blnEtatEnregistrement = EnregistrerDonneesMandat()

            Case Windows.Forms.DialogResult.Yes
                If Not ControlerSaisieUtilisateur() Then
                    e.Cancel = True
                    Return
                End If
                blnEtatEnregistrement = EnregistrerDonneesMandat()
                If blnEtatEnregistrement Then
                    ' Passing Nothing as sender selects the reset branch in FormMandatDD_Load,
                    ' which returns the form to creation mode.
                    FormMandatDD_Load(Nothing, Nothing)
                End If
                ' The close is cancelled even if saving failed, so the user stays on the form.
                e.Cancel = True
                Return
            Case Windows.Forms.DialogResult.Cancel
                'VERIFIER SI DES CHANGEMENTS ONT EU LIEU
                If objSaisieMandat.ModificationUtilisateur() Then
                    i = Alerte1.AlerteAfficherMessage(7116, "", "", "")
                    If i = Windows.Forms.DialogResult.Yes Then
                        If Not ControlerSaisieUtilisateur() Then
                            e.Cancel = True
                            Return
                        End If
                        blnEtatEnregistrement = EnregistrerDonneesMandat()
                    End If
                End If
        End Select

        ' Records the edited mandate id, then refreshes the search panel only after a successful
        ' save. The Yes branch returns earlier and never reaches this point.
        gintIdElementSelectionne = intMandatAModifier
        If blnEtatEnregistrement Then
            Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
        End If
    End Sub

    Private Sub FormMandatDD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim intPosiPanelDDCN As Integer
        ' Change events stay disabled until the final line of this method, so filling controls
        ' from code does not run Events_EditValueChanged.
        Me.blnActiverEvent = False

        ' The scanned-mandate checkbox is shown only when
        ' AccesModule.NumeroSerie.ArchivageMandatsDemat is True.
        Me.cbMandatDemat.Visible = AccesModules.AccesModule.NumeroSerie.ArchivageMandatsDemat

        'Initialiser la taille du formulaire
        Me.Size = New Size(Me.Width, 297)


        ' A Nothing sender comes from the save-and-new path. The form is reset to creation mode,
        ' with intMandatAModifier set to -1 and every field cleared.
        If IsNothing(sender) Then
            Me.intMandatAModifier = -1
            Me.objSaisieMandat = Nothing
            lueCodeDestinataire.EditValue = Nothing
            txtRaisonSociale.EditValue = Nothing
            teRefMandat.EditValue = Nothing
            lueCompteDestinataire.EditValue = Nothing
            deDateSignature.EditValue = Nothing
            lueTypeMandat.ItemIndex = 0
            lueFixerEtatMandat.EditValue = Nothing
        End If

        RemplirLookUpEditDestinataire(0)
        RenseignerRaisonSocialDestinataire()
        ' The account list is filled only when a recipient is selected and its value is not -1.
        If Not IsNothing(lueCodeDestinataire.EditValue) AndAlso Not lueCodeDestinataire.EditValue.ToString = -1 Then
            RemplirLookUpEditCompteDestinataire(lueCodeDestinataire.EditValue, -1)
        End If
        ' intMandatAModifier equal to -1 means creation. More than one selected id takes the
        ' common-values path, where the scanned-mandate option is hidden.
        If Not intMandatAModifier = -1 Then  'Si modification de mandat
            If Not Me.lstIndicesMandatAModifier Is Nothing AndAlso lstIndicesMandatAModifier.Count > 1 Then

                Me.cbMandatDemat.Visible = False

                RemplirDonneesCommunesMandatsAModifier()

            Else
                RemplirDonneesMandatAModifier()
            End If

            lueCodeDestinataire.Enabled = False  'intialement désactivée

            lueCompteDestinataire.Enabled = False  'intialement désactivée

            teRefMandat.Enabled = False
        Else 'sinon(si création de mandat)
            ' New mandates default to recurring with state FRST and a generated reference. The
            ' obsolete box is disabled, and the attachment buttons are hidden because no file
            ' exists yet.
            RemplirLookUpEditTypeMandat(objTypeMandat.Recurrent)
            RemplirLookUpEditEtatMandat(objEtatMandat.EtatMandat.FRST.Code)
            teRefMandat.EditValue = DebitDirect.SDDGenererReferenceMandat(blnIsB2b, False, Nothing, False)
            lueCodeDestinataire.Enabled = True
            lueCompteDestinataire.Enabled = True
            teRefMandat.Enabled = True
            ceMandatObsolete.Enabled = False

            sbSupprimer.Visible = False
            sbVisualiser.Visible = False
        End If

        LoadFileBrowser()
        RemplirTableElementModifie()
        'initialiser ma combo Box
        Dim strDeviceConnected As String
        Dim strPathConnected As String
        strDeviceConnected = String.Empty
        strPathConnected = String.Empty

        ' Restores the device and folder of the last scanned mandate added; both strings are
        ' filled through ByRef arguments. A failure while selecting them is only logged, so
        ' loading continues.
        DebitDirect.getCheminDernierMandatDematAjoute(strDeviceConnected, strPathConnected, blnIsB2b)
        If Not strDeviceConnected = String.Empty Then
            Try
                cbLecteur.SelectedItem = New LectureEtRaccourci(strDeviceConnected, strDeviceConnected)
                If Not strPathConnected = String.Empty Then
                    strCurrentPath = strPathConnected
                    TextEditCurrentPath.EditValue = strPathConnected
                End If
                LoadCurrentPath(True)


            Catch ex As Exception
                AddErreurSev2ToLog("Erreur lors du chargement des chemins de mandat démat : " & ex.Message & ex.StackTrace)
            End Try
        End If


        'formatter le panelControl Choix du Destinataire
        intPosiPanelDDCN = cbMandatDemat.Location.Y
        ' Height is derived from the checkbox position plus the panel height plus 65, the same as
        ' the unchecked state in cbMandatDemat_CheckedChanged.
        Me.Size = New System.Drawing.Size(Me.Width, intPosiPanelDDCN + Me.Panel1.Size.Height + 65)
        Me.blnActiverEvent = True

    End Sub

    Private Sub Events_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueCodeDestinataire.EditValueChanged, lueCompteDestinataire.EditValueChanged, txtRaisonSociale.EditValueChanged, teRefMandat.EditValueChanged, deDateSignature.EditValueChanged, lueTypeMandat.EditValueChanged, lueFixerEtatMandat.EditValueChanged, ceMandatObsolete.EditValueChanged, lueICSMandat.EditValueChanged


        If Me.blnActiverEvent Then
            'Permet, en trouvant la raison sociale du code destinataire, plus favorable pour la personne, 
            'remplir automatiquement la ligne suivante (seulement en cas de modification de la valeur dans le champs lueCodeDestinataire)
            If sender Is lueCodeDestinataire OrElse sender Is lueCompteDestinataire Then
                RenseignerRaisonSocialDestinataire()
                RemplirLookUpEditCompteDestinataire(lueCodeDestinataire.EditValue, -1)
                RemplirLookUpEditICSMandat(lueCodeDestinataire.EditValue, Nothing, False)
            End If
            ' Changing the type resets the state to its default: FRST for recurring, OOFF for
            ' one-off.
            If sender Is lueTypeMandat Then
                If lueTypeMandat.EditValue.ToString = objTypeMandat.Recurrent Then 'Récurrent
                    RemplirLookUpEditEtatMandat(objEtatMandat.EtatMandat.FRST.Code)
                ElseIf lueTypeMandat.EditValue.ToString = objTypeMandat.Ponctuel Then 'Ponctuel
                    RemplirLookUpEditEtatMandat(objEtatMandat.EtatMandat.OOFF.Code)
                End If
            End If
            ' Runs on every accepted change from any of the handled controls.
            RemplirTableElementModifie()
        End If
    End Sub
    ''' <summary>
    ''' Prints a blank mandate pre-filled with the current ICS, recipient and account. Address,
    ''' country, bank name, BIC and IBAN are read from columns of the rows selected in the two
    ''' lookups.
    ''' </summary>
    Private Sub btnEditerMandatVide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditerMandatVide.Click

        Dim strICSMandat As String

        strICSMandat = lueICSMandat.Text

        Dim objEtatDraft As New XR_SDD_Mandat(strICSMandat, TransformeCStr(lueCodeDestinataire.Text, False, True), TransformeCStr(txtRaisonSociale.Text, False, True), TransformeCStr(lueCodeDestinataire.GetColumnValue("DEST_AD1"), False, True), TransformeCStr(lueCodeDestinataire.GetColumnValue("DEST_AD2"), False, True), TransformeCStr(lueCodeDestinataire.GetColumnValue("DEST_CODEPAYS"), False, True), TransformeCStr(lueCompteDestinataire.Text, False, True), TransformeCStr(lueCompteDestinataire.GetColumnValue("BQE_NOM"), False, True), TransformeCStr(lueCompteDestinataire.GetColumnValue("BQE_BIC"), False, True), TransformeCStr(lueCompteDestinataire.GetColumnValue("BQE_CODEPAYS"), False, True), TransformeCStr(lueCompteDestinataire.GetColumnValue("DOD_IBAN"), False, True), "", "", typeEditionMandat.Vierge)
        objEtatDraft.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        objEtatDraft.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

        Dim FirsFormImpression As New FormImpressionDevExpress
        ' The preview form displays the report's PrintingSystem. CreateDocument builds the pages
        ' before the modal dialog opens, and both objects are disposed once it closes.
        FirsFormImpression.PrintControl1.PrintingSystem = objEtatDraft.PrintingSystem

        objEtatDraft.CreateDocument()

        FirsFormImpression.ShowDialog()
        FirsFormImpression.Dispose()
        objEtatDraft.Dispose()

    End Sub

    ''' <summary>
    ''' Opens the decoded file with the application associated with it. A Win32Exception, raised for
    ''' example when nothing can open the file, shows a message with the file name; any other error
    ''' goes to the general exception handler.
    ''' </summary>
    Private Sub sbVisuMandatDemat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles sbVisualiser.Click
        Try
            Dim FichierATraite As String = strSelectedFile

            Try
                Dim objProcess As Process = Process.Start(FichierATraite)

            Catch ex As Win32Exception
                Alerte1.AlerteAfficherMessage(89696, System.IO.Path.GetFileName(FichierATraite), "", "")
            Catch ex As Exception
                Dim GestionAlerteExcep As New Alerte1.GestionDesExceptionsNonInterceptees(False)
                GestionAlerteExcep.OnException(Nothing, ex)
            End Try
        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(89693, "", "", "")
        End Try


    End Sub

    ''' <summary>
    ''' Toggles the scanned-mandate area. The checked height adds the image and delete-button
    ''' heights plus 90 to the base height used when unchecked.
    ''' </summary>
    Private Sub cbMandatDemat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMandatDemat.CheckedChanged
        Dim intPosiPanelDDCN As Integer
        intPosiPanelDDCN = cbMandatDemat.Location.Y
        If cbMandatDemat.Checked Then
            cbMandatDemat.Text = Traduire("<< Masquer")
            Me.Size = New System.Drawing.Size(Me.Width, intPosiPanelDDCN + Me.Panel1.Size.Height + Me.peImageMandat.Height + Me.sbSupprimer.Height + 90)
        Else
            cbMandatDemat.Text = Traduire(">> Ajouter un mandat numérisé")
            Me.Size = New System.Drawing.Size(Me.Width, intPosiPanelDDCN + Me.Panel1.Size.Height + 65)
        End If


    End Sub

End Class

' Copies the export form's selections into shared globals in Main (and the data path into
' TurboDLL.BaseDeDonnees), checks them before an export, and lets worker threads show modal
' dialogs on the form's UI thread. Renseigne_Var_Globales maps the chosen data type to a module
' name and an Access database file. For "Ecritures" it builds the list of account codes, and for
' "Relevés" it resolves the statement numbers, querying SE_RELW.accdb when a range is selected.
' Verif_Donnees validates paths and combo selections. Both report any exception through
' XtraMessageBoxModal and return False instead of throwing, so callers only test the Boolean.
Option Explicit On
Option Strict On

Imports System.IO
Imports System.Data.OleDb
Imports System.Threading
Imports TurboDLL.MessageErreur
Imports syst = TurboDLL.Tables_Systeme

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Microsoft.Office

Partial Public Class FormExport
    Inherits DevExpress.XtraEditors.XtraForm

    'Ces variables sont utilisées pour les exports de relevés.

    '========================== Variables Globales d'attente pour Form/MSgBox ==========================

    Private Function Renseigne_Var_Globales(ByVal strChoix As String) As Boolean

        Try
            ' These take the raw combo values; the ToString copies below are the form-level
            ' selections that later branches and Verif_Donnees compare with "0" and "-1".
            Main.gstrNumSocExp = CStr(Me.cboSocieteExport.EditValue)
            Main.gstrCodeDomExp = CStr(Me.cboCompteExport.EditValue)
            strCodeDomSelec = Me.cboCompteExport.EditValue.ToString
            strCodeSocSelec = Me.cboSocieteExport.EditValue.ToString

            ' The export file path is split so that the directory and the bare file name are
            ' stored separately; for "C:\out\rel.txt" they become "C:\out" and "rel.txt".
            Main.gstrCheminFichierCible = Path.GetDirectoryName(txtFichierExport.Text)
            Main.gstrNomFichierExp = Path.GetFileName(txtFichierExport.Text)
            Main.gstrCheminDonneesExp = txtCheminBasesDeDonnees.Text
            Main.gstrRepertoireCibleDonneesExportee = txtRepertoireBasesDeDonneesExportees.Text
            ' Default base name; most cases below overwrite it with a fixed .accdb file, but "Base
            ' de donnees" keeps the selected source base.
            Main.gstrNomBaseExp = strBaseSourceSelec
            Main.gstrNumSocExp = strCodeSocSelec
            Main.gstrRSocialeSocExp = cboSocieteExport.Text
            Main.gstrNomDomExp = cboCompteExport.Text

            ' The library-wide data path is set before any branch, so helpers called below, such
            ' as ChargerListeSocEtComptesAutorises and RecupererDatesDebutFinReleve, run with the
            ' path typed in the form.
            TurboDLL.BaseDeDonnees.gstrCheminDonnees = txtCheminBasesDeDonnees.Text

            Select Case strChoix
                Case "Effets"
                    Main.gstrModuleExp = "Effets"
                    Main.gstrNomBaseExp = "SE_PtfW.accdb"
                Case "Clients"
                    Main.gstrModuleExp = "Clients"
                    Main.gstrNomBaseExp = "SE_PtfW.accdb"
                Case "Virements"
                    Main.gstrModuleExp = "Virements"
                    Main.gstrNomBaseExp = "SE_VIRW.accdb"
                Case "Bénéficiaires"
                    Main.gstrModuleExp = "Bénéficiaires"
                    Main.gstrNomBaseExp = "SE_VIRW.accdb"
                Case "Virements Internationaux"
                    Main.gstrModuleExp = "Virements Internationaux"
                    Main.gstrNomBaseExp = "SE_VIRINTW.accdb"
                Case "Bénéficiaires Internationaux"
                    Main.gstrModuleExp = "Bénéficiaires Internationaux"
                    Main.gstrNomBaseExp = "SE_VIRINTW.accdb"
                Case "Prélèvements"
                    Main.gstrModuleExp = "Prélèvements"
                    Main.gstrNomBaseExp = "SE_PREW.accdb"
                Case "Destinataires"
                    Main.gstrModuleExp = "Destinataires"
                    Main.gstrNomBaseExp = "SE_PREW.accdb"
                Case "Ecritures"
                    Main.gstrModuleExp = "Ecritures"
                    Main.gstrNomBaseExp = "SE_RELW.accdb"
                    Main.gstrCodeDomExp = strCodeDomSelec
                    ' Each date is copied only when its picker exists; Verif_Donnees rejects this
                    ' type when either one is missing.
                    If dtpDateEcrMin IsNot Nothing Then Main.gdtDateMinExp = CDate(dtpDateEcrMin.EditValue)
                    If dtpDateEcrMax IsNot Nothing Then Main.gdtDateMaxExp = CDate(dtpDateEcrMax.EditValue)

                    Dim strNumCompte As String
                    Dim strNumSociete As String

                    strNumCompte = General.TransformeCStr(Me.cboCompteExport.EditValue, False, True)
                    strNumSociete = General.TransformeCStr(Me.cboSocieteExport.EditValue, False, True)

                    'Dans ce OK on va appeler la fonction de récupération des codes dossiers/codes sociétés autorisées
                    General.ChargerListeSocEtComptesAutorises(txtCheminBasesDeDonnees.Text)
                    'On vide au préalable le tableau de numéros de dossiers sélectionnés.
                    Main.gListeDosCode.Clear()

                    ' With no société, gListeDosCode is left empty because it was just cleared,
                    ' and the function still returns True.
                    If General.IsEmpty(strNumSociete, True) = True Then
                        GoTo Fin
                    End If

                    ' Société "0" takes every DOS_CODE in the authorized list, regardless of
                    ' société. Contains prevents duplicates, so rows (S1, 12), (S2, 12), (S2, 14)
                    ' give {12, 14}.
                    If strNumSociete = "0" Then
                        'Dans ce cas-là, la société n'est pas définie, contrairement au compte.
                        'Si la société n'est pas définie, alors on prend tous les comptes compris dans la base.
                        Dim i1 As Integer
                        For i1 = 0 To General.lstSocEtComptesAutorises.Count - 1
                            If Main.gListeDosCode.Contains(CInt(General.lstSocEtComptesAutorises.Item(i1).DOS_CODE)) = False Then Main.gListeDosCode.Add(CInt(General.lstSocEtComptesAutorises.Item(i1).DOS_CODE))
                        Next
                        GoTo Fin
                    End If

                    If General.IsEmpty(strNumCompte, True) = False Then
                        ' Compte "0" keeps only authorized rows whose SOC_CODE equals the selected
                        ' société, again without duplicates.
                        If strNumCompte = "0" Then
                            Dim i1 As Integer
                            'Dans ce cas-là, il faut récupérer tous les comptes de la société dans une boucle.
                            For i1 = 0 To General.lstSocEtComptesAutorises.Count - 1
                                If strNumSociete = General.lstSocEtComptesAutorises.Item(i1).SOC_CODE Then
                                    If Main.gListeDosCode.Contains(CInt(General.lstSocEtComptesAutorises.Item(i1).DOS_CODE)) = False Then Main.gListeDosCode.Add(CInt(General.lstSocEtComptesAutorises.Item(i1).DOS_CODE))
                                End If
                            Next
                            GoTo Fin
                        Else
                            ' A specific account code is converted with CInt and becomes the only
                            ' entry in the list.
                            Main.gListeDosCode.Add(CInt(strNumCompte))
                            GoTo Fin
                        End If
                    Else
                        ' An empty account with a defined société also leaves the list empty.
                        GoTo Fin
                    End If
                Case "Relevés"
                    ' The report collection is emptied at the start of each statement export, so
                    ' it holds only messages from this run.
                    Main.gRapport.Clear()
                    getListeComptes()
                    Export.RecupererDatesDebutFinReleve()

                    'On met le code du compte en tant que clause WHERE (si le = '0' alors on prend tous les codes différents de 0.
                    Dim strFiltreADO As String = String.Empty
                    If strCodeDomSelec <> "0" Then strFiltreADO = String.Concat("DOS_CODE = '", strCodeDomSelec, "'")
                    Main.gstrModuleExp = "Relevés"
                    Main.gstrNomBaseExp = "SE_RELW.accdb"
                    Main.gstrCodeDomExp = strCodeDomSelec
                    ' When the start and end statement numbers are equal, that single number is
                    ' used. Otherwise the numbers really present in the database between the first
                    ' and last entries of gintNumsRelExp are fetched below.
                    If intNumRelSelec = intNumRelSelec_To Then
                        Main.gintNumRelExp = CInt(intNumRelSelec)
                    Else

                        Dim strSQLTaf As String
                        Dim strNomTable = "RELEVE"
                        Dim dsTaf As New DataSet("REL")
                        Dim strConn As String
                        Dim dtTaf1 As New DataTable
                        Dim dtOleConn As OleDbConnection = Nothing

                        'Création de la requête SQL
                        strSQLTaf = "SELECT (cstr(REL_DATE_DEBUT)) AS DATE_DEBUT, REL_NUM FROM RELEVE "
                        ' The IN list is built from whatever Main.gListeDosCode holds after
                        ' getListeComptes and RecupererDatesDebutFinReleve have run.
                        strSQLTaf = strSQLTaf & " WHERE DOS_CODE IN ( "
                        For Each ListeDosCodeTaf As Integer In Main.gListeDosCode
                            strSQLTaf = strSQLTaf & ListeDosCodeTaf & ","
                        Next
                        ' Each code is appended with a trailing comma and the last character is
                        ' then cut off. With codes {12, 14}, "IN ( 12,14," becomes "IN ( 12,14".
                        strSQLTaf = strSQLTaf.Substring(0, strSQLTaf.Length - 1)
                        ' Only the first and last elements of gintNumsRelExp bound the range. For
                        ' {5, 6, 9} the filter is REL_NUM >= 5 AND REL_NUM <= 9, so numbers 7 and
                        ' 8 are also returned if they exist.
                        strSQLTaf = strSQLTaf & ") AND REL_NUM >= " & Main.gintNumsRelExp(0) & "  AND REL_NUM <= " & Main.gintNumsRelExp(Main.gintNumsRelExp.Length - 1) & " ;"

                        'Création de la strConn et de l'objet de connexion BDD
                        strConn = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";data source=" & Path.Combine(txtCheminBasesDeDonnees.Text, "SE_RELW.accdb") & ";persist security info=false"
                        dtOleConn = New OleDbConnection(strConn)


                        ' Finally disposes the connection even if the query fails; the exception
                        ' then reaches the outer Catch, and the function returns False.
                        Try
                            dtOleConn.Open()
                            'Envoie dataset
                            dsTaf = Fonctions_gestion_bdd.Recup_Donnees_Base(strSQLTaf, strNomTable, dtOleConn)
                        Finally
                            dtOleConn.Dispose()
                        End Try

                        'Vidage des TALBES
                        dtTaf1 = Nothing
                        ' The table is looked up under the same name that was passed to
                        ' Recup_Donnees_Base.
                        dtTaf1 = dsTaf.Tables(strNomTable)

                        'Attribution des valeurs aux variables globales
                        ReDim Main.gintNumsRelExp(dtTaf1.Rows.Count - 1)
                        Dim i2 = 0
                        ' Rows are copied in the order the query returned them; the query has no
                        ' ORDER BY clause.
                        For Each DR As DataRow In dtTaf1.Rows
                            Main.gintNumsRelExp(i2) = CInt(DR.Item("REL_NUM"))
                            i2 += 1
                        Next
                    End If

                Case "Virements SEPA"
                    Main.gstrModuleExp = "Virements SEPA"
                    Main.gstrNomBaseExp = "SE_SEPA_CT.accdb"
                Case "bénéficiaires SEPA"
                    Main.gstrModuleExp = "bénéficiaires SEPA"
                    Main.gstrNomBaseExp = "SE_SEPA_CT.accdb"
                Case "Base de donnees"
                    Main.gstrModuleExp = "Base de donnees"
                Case "Destinataires de prélèvements SEPA Business to Client"
                    Main.gstrModuleExp = "Destinataires de prélèvements SEPA Business to Client"
                    Main.gstrNomBaseExp = "SE_SEPA_DD.accdb"
                Case "Prélèvements SEPA Business to Client"
                    Main.gstrModuleExp = "Prélèvements SEPA Business to Client"
                    Main.gstrNomBaseExp = "SE_SEPA_DD.accdb"
                Case "Destinataires de Prélèvements SEPA Business to Business"
                    Main.gstrModuleExp = "Destinataires de Prélèvements SEPA Business to Business"
                    Main.gstrNomBaseExp = "SE_SEPA_DD_B2B.accdb"
                Case "Prélèvements SEPA Business to Business"
                    Main.gstrModuleExp = "Prélèvements SEPA Business to Business"
                    Main.gstrNomBaseExp = "SE_SEPA_DD_B2B.accdb"
                Case "Mandats SDD Business to Business"
                    Main.gstrModuleExp = "Mandats SDD Business to Business"
                    Main.gstrNomBaseExp = "SE_SEPA_DD_B2B.accdb"
                Case "Mandats SDD Business to Client"
                    Main.gstrModuleExp = "Mandats SDD Business to Client"
                    Main.gstrNomBaseExp = "SE_SEPA_DD.accdb"
                Case "Informations relatives aux sociétés"
                    Main.gstrModuleExp = "Informations relatives aux sociétés"
                    Main.gstrNomBaseExp = "SE_SOCW.accdb"
                Case "Destinataires SEPAmail"
                    Main.gstrModuleExp = "Destinataires SEPAmail"
                    Main.gstrNomBaseExp = "SE_SMR.accdb"
                Case "Demandes de règlement SEPAmail"
                    Main.gstrModuleExp = "Demandes de règlement SEPAmail"
                    Main.gstrNomBaseExp = "SE_SMR.accdb"
                ' An unknown choice raises message 2002, which the Catch shows before returning
                ' False.
                Case Else
                    Throw New Exception(MessageErreur(2002, "", ""))
            End Select
' Every GoTo in the "Ecritures" branch lands here, skipping the remaining tests of that branch.
Fin:
            Return True

        Catch ex As Exception
            ' The message is sent through Main.frmExport.XtraMessageBoxModal so that it can also
            ' be shown when this runs on a background thread.
            Main.frmExport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans Renseigne_Var_Globales. Détail : " & vbCrLf & vbCrLf & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks the form inputs in order, focusing and selecting the offending box before raising a
    ''' numbered message. The first failure is shown and stops the check, and the result is False.
    ''' </summary>
    Private Function Verif_Donnees() As Boolean
        Try

            If strTypeDonnesExpSelec = "Base de donnees" Then
                ' For a whole-database export, only the source base file and the target directory
                ' are checked; the société, account and export file name are not.
                If File.Exists(Path.Combine(txtCheminBasesDeDonnees.Text, strBaseSourceSelec)) = False Then
                    txtCheminBasesDeDonnees.Focus()
                    Me.txtCheminBasesDeDonnees.SelectAll()
                    Throw New Exception(MessageErreur(1001, strBaseSourceSelec, ""))
                End If

                'You can Get the Path of FileName from the Control    
                If Path.GetDirectoryName(txtRepertoireBasesDeDonneesExportees.Text) = "" Then
                    txtRepertoireBasesDeDonneesExportees.Focus()
                    Me.txtRepertoireBasesDeDonneesExportees.SelectAll()
                    Throw New Exception(MessageErreur(1023, "", ""))
                End If

            Else

                If File.Exists(Path.Combine(txtCheminBasesDeDonnees.Text, strBaseSourceSelec)) = False Then
                    txtCheminBasesDeDonnees.Focus()
                    Me.txtCheminBasesDeDonnees.SelectAll()
                    Throw New Exception(MessageErreur(1001, strBaseSourceSelec, ""))
                End If


                ' The export file must have both a name and an extension. "C:\out\rel" fails with
                ' 1002 because it has no extension.
                If Path.GetFileName(txtFichierExport.Text) = "" OrElse Path.GetExtension(txtFichierExport.Text) = "" Then
                    txtFichierExport.Focus()
                    Me.txtFichierExport.SelectAll()
                    Throw New Exception(MessageErreur(1002, "", ""))
                End If

                'You can Get the Path of FileName from the Control    
                If Path.GetDirectoryName(txtFichierExport.Text) = "" Then
                    txtFichierExport.Focus()
                    Me.txtFichierExport.SelectAll()
                    Throw New Exception(MessageErreur(1003, "", ""))
                End If

                ' Société "-1" means no société was chosen. Only the company-information export
                ' may proceed without one.
                If strTypeDonnesExpSelec <> "Informations relatives aux sociétés" Then
                    strCodeSocSelec = Me.cboSocieteExport.EditValue.ToString
                    If strCodeSocSelec = "-1" Then
                        Throw New Exception(MessageErreur(2003, "", ""))
                    End If
                End If

                Select Case strTypeDonnesExpSelec
                    Case "Relevés"
                        ' Account "-1" is rejected. Any other account fixes the statement format
                        ' to CFONB120 for the rest of the export.
                        If strCodeDomSelec = "-1" Then
                            cboCompteExport.Focus()
                            Throw New Exception(MessageErreur(1010, "", ""))
                        Else
                            Main.gFormatReleves = Main.gEnumFormatReleves.CFONB120
                        End If
                    Case "Ecritures"
                        If (dtpDateEcrMin Is Nothing) OrElse (dtpDateEcrMax Is Nothing) Then
                            Throw New Exception(MessageErreur(2004, "", ""))
                        End If

                        ' DateDiff counts days from the minimum to the maximum date, so a minimum
                        ' of the 10th and a maximum of the 5th gives -5 and is rejected. Equal
                        ' dates give 0 and pass.
                        If strCodeDomSelec = "-1" OrElse DateDiff(DateInterval.Day, CDate(dtpDateEcrMin.EditValue), CDate(dtpDateEcrMax.EditValue)) < 0 Then
                            cboCompteExport.Focus()
                            Throw New Exception(MessageErreur(1010, "", ""))
                        End If
                    ' These types need no checks beyond the ones above; they are listed so that
                    ' only they reach Return True, while any other type raises 2005.
                    Case "Effets", "Clients", "Virements", "Bénéficiaires", "Virements Internationaux", "Bénéficiaires Internationaux", "Prélèvements", "Destinataires", "bénéficiaires SEPA", "Virements SEPA", _
"Destinataires de prélèvements SEPA Business to Client", "Prélèvements SEPA Business to Client", "Destinataires de Prélèvements SEPA Business to Business", "Prélèvements SEPA Business to Business", "Mandats SDD Business to Business", _
"Mandats SDD Business to Client", "Informations relatives aux sociétés", "Destinataires SEPAmail", "Demandes de règlement SEPAmail"

                    Case Else
                        Throw New Exception(MessageErreur(2005, "", ""))
                End Select

            End If

            Return True

        Catch ex As Exception
            Main.frmExport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans Verif_Donnees. Détail : " & vbCrLf & vbCrLf & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Called off the UI thread, this marshals itself through BeginInvoke and returns at once. The
    ''' caller then waits on blnAttenteFormModal and reads the dialog result from
    ''' objClsModalForm.dr.
    ''' </summary>
    Public Sub ShowModalFormDialog(ByRef objClsModalForm As ClsModalForm)
        ' Because this method can be called from any thread, we must test InvokeRequired first.
        If Me.InvokeRequired Then
            ' The flag is set before BeginInvoke so that a waiting caller cannot see False before
            ' the UI thread has shown the dialog.
            blnAttenteFormModal = True
            Me.BeginInvoke(New ShowModalFormHandler(AddressOf ShowModalFormDialog), (New Object() {objClsModalForm}))
        Else
            Dim objFormListeMAJ As Form = Nothing
            objFormListeMAJ = New FormListeMAJ(objClsModalForm.strContenu, objClsModalForm.strTitre)
            ' ShowDialog blocks the UI thread until the list form closes; clearing the flag
            ' afterwards releases the waiting caller.
            objClsModalForm.dr = objFormListeMAJ.ShowDialog()
            blnAttenteFormModal = False
        End If
    End Sub

    ''' <summary>
    ''' Works like ShowModalFormDialog but for message boxes, recording the choice in
    ''' Clsmsgbox.drResultat.
    ''' </summary>
    Private Function ShowModalMsgBoxDialog(ByRef Clsmsgbox As ClsModalMsgBox) As DialogResult
        ' Because this method can be called from any thread, we must test InvokeRequired first.
        If Me.InvokeRequired Then
            blnAttenteMsgBoxModal = True
            Me.BeginInvoke(New ShowModalMsgBoxHandler(AddressOf ShowModalMsgBoxDialog), (New Object() {Clsmsgbox}))
            ' BeginInvoke does not wait, so this return is only a placeholder. The real answer is
            ' read later from drResultat.
            Return DialogResult.None
        Else
            Clsmsgbox.drResultat = Main.frmExport.XtraMessageBoxModal(Clsmsgbox.StrContenuMsgBox, Clsmsgbox.strCaptionMsgbox, Clsmsgbox.MsgBoxButtons, Clsmsgbox.IconMsgBox)
            blnAttenteMsgBoxModal = False
            Return Clsmsgbox.drResultat
        End If
    End Function

    ''' <summary>
    ''' Threads not marked as background call XtraMessageBox.Show directly. Background threads hand
    ''' the message to the form and poll every 100 ms until blnAttenteMsgBoxModal is cleared on the
    ''' UI thread.
    ''' </summary>
    Public Function XtraMessageBoxModal(ByVal strMessage As String, ByVal Titre As String, Optional ByVal Buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal icons As MessageBoxIcon = MessageBoxIcon.Warning, Optional ByVal ButtonDefault As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1) As DialogResult
        If Not Thread.CurrentThread.IsBackground Then
            Return XtraMessageBox.Show(strMessage, Titre, Buttons, icons, ButtonDefault)
        End If
        Dim objClsModalMsgBox As New ClsModalMsgBox(strMessage, Titre, Buttons, icons, ButtonDefault)
        Main.frmExport.ShowModalMsgBoxDialog(objClsModalMsgBox)
        ' The flag is set inside ShowModalMsgBoxDialog before the asynchronous call is queued, so
        ' this loop waits until the UI thread has stored the user's choice.
        While Main.frmExport.blnAttenteMsgBoxModal
            Threading.Thread.Sleep(100)
        End While
        Return objClsModalMsgBox.drResultat
    End Function

End Class

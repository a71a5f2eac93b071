' Saves the edits made in the operation form to the database. It first rewrites the common
' OPERATION row from the form controls. It then picks a path from two values: the type of the
' server now selected in LookUpEditServeur, and gstrTypeServeur. When the two match, the protocol
' row (OPE_ETEBAC or OPE_EBICS) is updated in place; when they differ, the old row is deleted and
' a new one is inserted in the other table. SWIFTNet always updates OPE_SWIFT. The same partial
' class also opens the server-creation dialog, turns Enter into Tab, and routes F1 help to the
' create or modify page.
Imports System.Data.SqlClient
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules


Partial Public Class FormOperation

    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration des variables"

#End Region


#Region "Modifier Operation"

    ''' <summary>
    ''' Returns False as soon as one statement reports failure. Statements that ran before that
    ''' point stay applied, so the caller can be left with OPERATION updated but the protocol table
    ''' not. Returns True when all statements succeed, including when the selected server type
    ''' matches none of the three branches, in which case only OPERATION is written.
    ''' </summary>
    Private Function ModifierOperation() As Boolean

        'Passage des paramètres du tableau de la grille dans la BDD

        Dim strReqUpdate, strReqDelete, strOpeReqInsert As String
        Dim strChaineTemp As String = ""
        Dim strTrame As String
        Dim strJoursSelected1 As String
        Dim strRangTrame As String
        Dim strCarteParam As String
        Dim strPlageHoraire As String
        Dim strHeureDebut As String
        Dim strHeureFin As String
        Dim strReqInsert As String

        ' A row must be selected in cboSensOperation: GetColumnValue gives Nothing when no row is
        ' selected, and ToString on it would throw before any query runs.
        strChaineTemp = cboSensOperation.GetColumnValue("SENS_TRANSFERT").ToString
        strCarteParam = "1"
        strJoursSelected1 = ""

        ' RANG is only taken from txtnumRang when the trame option is "Oui"; otherwise an empty
        ' string is written, which clears any earlier rank.
        strTrame = "Non"
        strRangTrame = ""
        If radioTrameOui.Checked = True Then
            strTrame = "Oui"
            strRangTrame = EchapperApostrophes(txtnumRang.Text)
        End If

        ' Like RANG, the start and end times are only read when the time-range option is "Oui".
        strPlageHoraire = "Non"
        strHeureDebut = ""
        strHeureFin = ""
        If radioHoraireOui.Checked = True Then
            strPlageHoraire = "Oui"
            strHeureDebut = dtmDebut.Text
            strHeureFin = dtmFin.Text
        End If

        'Suppression de l'opération  sauf pour l'operation opération SWIFTNet: Remplacement par un update

        strReqUpdate = " UPDATE OPERATION" & _
                       " SET  ID_SERVEUR = '" & intIdServeur & "'," & _
                       "  TYPE_SERVEUR = '" & LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString & "'," & _
                       "  NOM_OPERATION = '" & EchapperApostrophes(txtNomOperation.Text) & "'," & _
                       "  NOM_FICHIER = '" & EchapperApostrophes(txtNomFichier.Text) & "'," & _
                       "  SENS_TRANSFERT = '" & strChaineTemp & "'," & _
                       "  PLAGE_HORAIRE = '" & strPlageHoraire & "' "
        ' When the time range is "Non", HEURE_DEBUT and HEURE_FIN are left out of the SET list.
        ' The database therefore keeps their previous values while PLAGE_HORAIRE becomes "Non".
        If radioHoraireOui.Checked = True Then
            strReqUpdate = strReqUpdate & _
                               ", HEURE_DEBUT = '" & strHeureDebut & "'," & _
                               "  HEURE_FIN = '" & strHeureFin & "'"
        End If
        strReqUpdate = strReqUpdate & _
                       " WHERE ID_OPERATION = " & intIdOperation & " ; "

        ' A return value of 0 from ExecuterRequete is treated as failure here, so an OPERATION row
        ' that matches no ID_OPERATION also stops the method.
        If ExecuterRequete(strReqUpdate, ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        ' gstrTypeServeur is compared against the newly selected server type to decide between
        ' updating the existing protocol row and moving it to the other table.
        If LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString() = "ETEBAC3" Then

            ' Cas d'un serveur Etebac3
            If gstrTypeServeur = "ETEBAC3" Then
                ' Cas d'un serveur Etebac3 et d'une opération Etebac3
                ' Mise à jour de OPE_ETEBAC

                strReqInsert = " UPDATE OPE_ETEBAC" & _
                                   " SET  CARTE_PARAM = '" & EchapperApostrophes(txtCarteParametre.Text) & "'," & _
                                   "  TRAME = '" & strTrame & "'," & _
                                   "  RANG = '" & strRangTrame & "'," & _
                                   "  TAILLE = '" & EchapperApostrophes(cboTailleOperation.Text) & _
                                   "' WHERE ID_OPERATION = " & intIdOperation & _
                                   "; "
                If ExecuterRequete(strReqInsert, ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
                    Return False
                End If

            ElseIf gstrTypeServeur = "EBICS" Then
                ' Cas d'un serveur Etebac3 et d'une opération Ebics
                ' Supprimer l'opération dans OPE_EBICS

                strOpeReqInsert = " DELETE FROM OPE_EBICS " & _
                                  " WHERE ID_OPERATION = " & intIdOperation & _
                                  "; "
                ' Only -1 is treated as failure for the DELETE, unlike the 0 checks elsewhere. A
                ' delete that returns 0, for example when no OPE_EBICS row existed, still lets the
                ' INSERT below run.
                If ExecuterRequete(strOpeReqInsert, ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) = -1 Then
                    Return False
                End If


                ' AJOUT DE L OPERATION dans OPE_ETEBAC
                strOpeReqInsert = " INSERT INTO OPE_ETEBAC" & _
                               " (" & _
                               "  ID_OPERATION," & _
                               "  CARTE_PARAM," & _
                               "  TRAME," & _
                               "  RANG," & _
                               "  TAILLE " & _
                               " ) VALUES ( " & _
                               "'" & intIdOperation & "', " & _
                               "'" & EchapperApostrophes(txtCarteParametre.Text) & "', " & _
                               "'" & strTrame & "', " & _
                               "'" & strRangTrame & "', " & _
                               "'" & EchapperApostrophes(cboTailleOperation.Text) & "' ) ; "

                If ExecuterRequete(strOpeReqInsert, ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
                    Return False
                End If

            End If

        ElseIf LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString() = "EBICS" Then
            ' Cas d'un serveur Ebics
            If gstrTypeServeur = "ETEBAC3" Then
                ' Cas d'un serveur Ebics et d'une opération Etebac3
                ' Supprimer l'opération dans OPE_ETEBAC

                strReqDelete = " DELETE FROM OPE_ETEBAC " & _
                                  " WHERE ID_OPERATION = " & intIdOperation & _
                                  "; "
                ' Same rule as the OPE_EBICS delete: only -1 stops the method, so a missing
                ' OPE_ETEBAC row does not block the insert into OPE_EBICS.
                If ExecuterRequete(strReqDelete, ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) = -1 Then
                    Return False
                End If

                ' AJOUT DE L OPERATION dans OPE_EBICS
                strOpeReqInsert = " INSERT INTO OPE_EBICS" & _
                                  " (" & _
                                  "  ID_OPERATION," & _
                                  "  ORDER_TYPE," & _
                                  "  `_PARAMETERS`," & _
                                  "  FILE_FORMAT " & _
                                  " ) VALUES ( " & _
                                  "'" & intIdOperation & "', " & _
                                  "'" & cboSensOperation.GetColumnValue("ORDER_TYPE").ToString & "', " & _
                                  "'" & EchapperApostrophes(txtEbicsParameters.Text) & "', " & _
                                  "'" & cboEbicsFranceFileFormat.Text & "') ; "

                If ExecuterRequete(strOpeReqInsert, ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
                    Return False
                End If

            ElseIf gstrTypeServeur = "EBICS" Then
                ' Cas d'un serveur Ebics et d'une opération Ebics
                ' Mise à jour de OPE_EBICS
                strOpeReqInsert = " UPDATE OPE_EBICS" &
                                   " SET  ORDER_TYPE = '" & cboSensOperation.GetColumnValue("ORDER_TYPE").ToString & "'," &
                                   "  `_PARAMETERS` = '" & EchapperApostrophes(txtEbicsParameters.Text) & "'," &
                                   "  FILE_FORMAT = '" & cboEbicsFranceFileFormat.Text &
                                   "'  WHERE ID_OPERATION = " & intIdOperation & " ; "

                If ExecuterRequete(strOpeReqInsert, ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
                    Return False
                End If

            End If

            '** Fin d'ajout EBICS  Choix Etebac3

        ElseIf LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString() = "SWIFTNet" Then
            ' The SWIFTNet path does not look at gstrTypeServeur. It assumes an OPE_SWIFT row
            ' already exists and only updates it.
            strOpeReqInsert = " UPDATE OPE_SWIFT" & _
                              " SET  REQUESTTYPE = '" & cboSWIFTNetRequestType.EditValue.ToString() & "'," & _
                                   "  FILEINFO = '" & EchapperApostrophes(txtSWIFTNetFileInfo.Text) & "', "

            ' With splitting unchecked, TAILLE is written as an empty string rather than kept, so
            ' unticking the box clears the stored size.
            If chkSWIFTNetDecoupage.Checked = True Then
                strOpeReqInsert = strOpeReqInsert & " TAILLE = '" & cboSWIFTNetTailleOperation.Text & "', "
            Else
                strOpeReqInsert = strOpeReqInsert & " TAILLE = '', "
            End If

            ' PARAM_DIVERS is written as the ToString form of _ParamDiversSWIFTNet, and no
            ' apostrophe doubling is applied to it.
            strOpeReqInsert = strOpeReqInsert & _
                              " PARAM_DIVERS = '" & _ParamDiversSWIFTNet.ToString & "' " & _
                              " WHERE ID_OPERATION = " & intIdOperation & " ; "

            If ExecuterRequete(strOpeReqInsert, ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Doubles each apostrophe so text can sit inside a single-quoted SQL literal. For example,
    ''' "l'eau" becomes "l''eau", and Nothing becomes "".
    ''' </summary>
    Private Shared Function EchapperApostrophes(ByVal strValeur As String) As String
        If strValeur Is Nothing Then Return ""
        Return strValeur.Replace("'", "''")
    End Function

#End Region


#Region "Evènements"

    Private Sub btnNouveauServeur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauServeur.Click
        Dim NouveauServeur As FormServeur
        Dim bCreer As Boolean = False
        Dim bRempliComboServeur As Boolean = True
        ' The two flags are passed by the form's constructor as False and True.
        NouveauServeur = New FormServeur(bCreer, bRempliComboServeur)
        NouveauServeur.ShowDialog()
        ' After the modal dialog closes, whatever its result, the server list is reloaded before
        ' the new name is selected, so the name can be found in the refreshed list.
        RemplirComboNomsServeur()
        ' The server name is read from the dialog before Dispose on the next line; reading it
        ' after Dispose would touch a disposed control.
        LookUpEditServeur.Text = NouveauServeur.txtNomServeur.Text
        NouveauServeur.Dispose()
    End Sub

    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Keys.Return and Keys.Enter are the same value in Windows Forms, so both tests match the
        ' same key. Sending Tab moves focus to the next control instead of acting on Enter.
        If e.KeyCode = Keys.Return OrElse e.KeyCode = Keys.Enter Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub FormOperation_HelpRequested(sender As Object, hlpevent As HelpEventArgs) Handles Me.HelpRequested
        ' An intIdOperation of -1 marks creation mode, so help opens at the "#Creer" anchor; any
        ' other id opens "#Modifier".
        If intIdOperation = -1 Then
            AideMajParametres(ListeModule.ModuleTransmission.TRANS_OPERATION, "#Creer", "")
        Else
            AideMajParametres(ListeModule.ModuleTransmission.TRANS_OPERATION, "#Modifier", "")
        End If

        ' The anchor is only recorded by AideMajParametres; the main form's handler is what
        ' displays the page.
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)     ' Affiche la page d'aide en cours
    End Sub


#End Region

End Class

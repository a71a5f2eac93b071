' Migrates domestic direct-debit data to SEPA mandates and can then produce RTF letters for the
' mandates created by that run. ConvertirSDD checks licence and profile rights and asks for
' confirmation. It records the start time in gdtDebutConversion, shows the modal wait form, clamps
' the module-level counters, purges the bases and shows the migration report. EditionMandatCree
' needs gdtDebutConversion to be set first, because it selects mandates by creation date relative
' to that time. It removes duplicate automatic-account rows and hands the result to the RTF letter
' generator.
Imports System.IO
Imports System.Xml.XPath
Imports System.Runtime.InteropServices
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ClassImpression

Partial Module DebitDirect

  Public Sub ConvertirSDD()

    Dim blnGestionSDDFinished As Boolean = False ' pour déclencher la purge

    ' Empties the module-level BIC and bank arrays so that nothing from an earlier run carries
    ' over.
    ReDim tabBIC(0)
    ReDim tabBQE(0)

    mblnRepereIncomplet = False

    ' Exits without any message when the direct-debit module is not licensed. When profile
    ' management is on, it also exits if the current profile lacks that right.
    If (AccesModule.NumeroSerie.Prelevement = False) Then Exit Sub
    If (TurboDLL.General.gblnGestionDesProfilsActivee = True AndAlso AccesModule.Profil.Prelevement = False) Then Exit Sub

    Dim reponse As Windows.Forms.DialogResult
    ' Alerte standard
    reponse = AlerteAfficherMessage(6935, "", "", "")

    If reponse <> DialogResult.Yes Then Exit Sub

    ' This timestamp marks the start of the run. Both the letter check below and EditionMandatCree
    ' compare MANDAT.DATE_CREATION against it.
    gdtDebutConversion = Now

    Dim lngCompteurCumulatif As Integer

    ' Reads the highest existing ID_MANDAT by sorting in descending order, and falls back to -1
    ' when the table is empty.
    lngCompteurCumulatif = TurboDLL.General.TransformeCInt(BaseDeDonnees.RecupererDonneeChamp(ListeModule.ModuleSEPADebitDirect.BDD(), "MANDAT", "ID_MANDAT", "", "ID_MANDAT DESC", Nothing), -1D)

    FormAttentionConversion = New FormAttenteUtilisateur(CStr(-5), False, False)
    FormAttentionConversion.DefinirTitreProgression("Conversion des destinataires domestiques")
    FormAttentionConversion.DefinirDescriptionProgression("En cours... Veuillez patienter")
    FormAttentionConversion.ShowDialog()

    ' The counters live at module level and are filled while the wait form is open. Any value that
    ' is still negative is reset to zero here, so none remains after the run.
    If intDESTINATAIREsOK < 0 Then intDESTINATAIREsOK = 0
    If intDESTINATAIREsErrone < 0 Then intDESTINATAIREsErrone = 0
    If intDESTINATAIREsDejaPresent < 0 Then intDESTINATAIREsDejaPresent = 0

    If intComptesOK < 0 Then intComptesOK = 0
    If intComptesErrone < 0 Then intComptesErrone = 0
    If intComptesDejaPresent < 0 Then intComptesDejaPresent = 0

    If intBanquesOK < 0 Then intBanquesOK = 0
    If intBanquesErrone < 0 Then intBanquesErrone = 0
    If intBanquesDejaPresent < 0 Then intBanquesDejaPresent = 0

    If intReperesOK < 0 Then intReperesOK = 0
    If intReperesErrone < 0 Then intReperesErrone = 0
    If intReperesDejaPresent < 0 Then intReperesDejaPresent = 0

    If intMandatsCreer < 0 Then intMandatsCreer = 0

    blnGestionSDDFinished = True

    ' Purge automatique des bases après migration des SDD
    If blnGestionSDDFinished Then
      ' A failed purge is ignored on purpose, so the migration report and the letter offer still
      ' follow.
      Try

        SDDPurgerBases(False, False)

      Catch ex As Exception
      End Try
    End If

    ' --> Création du Rapport de migration
    Using frmFormRapportMigration As New FormRapportMigration(Nothing, Nothing, Nothing)
      frmFormRapportMigration.ShowDialog()
    End Using
    ' <-- Création du Rapport de migration

    ' --> Edition de lettre
    Dim strDateFinTPIni As String
    strDateFinTPIni = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(TurboDLL.GestionDesFichiersIni.gstrPathBPEuroIni).LireINI("GENERAL", "DateFinMigration", "01/02/2017")

    ' Letters are offered only before the deadline read from the INI file, parsed as a day-first
    ' date whatever the current culture.
    If System.DateTime.Now < Date.Parse(strDateFinTPIni, System.Globalization.CultureInfo.GetCultureInfo("fr-FR")) Then

      ' Asks for only one row, because it just needs to know whether this run created at least one
      ' migrated mandate before offering letters.
      Dim oDataRow As DataRow = BaseDeDonnees.RecupererDonneesDataRow(String.Concat("SELECT TOP 1 ID_MANDAT FROM MANDAT WHERE MIGRATION = True AND DATE_CREATION > ", TurboDLL.General.FormaterDate(gdtDebutConversion, True)), ListeModule.ModuleSEPADebitDirect.BDD(), Nothing, True, -1, Nothing, Nothing)

      If oDataRow IsNot Nothing Then
        If (AlerteAfficherMessage(696701, "", "", "") = MsgBoxResult.Yes) Then

          EditionMandatCree(False)

        End If
      End If
    End If

    ' <-- Edition de lettre

  End Sub

  ''' <summary>
  ''' Lets the user pick the output file, loads the mandates created since the run started from the
  ''' standard or B2B base, and drops surplus automatic-account rows. It then builds the list of
  ''' creditor identifiers, generates the letters and can copy and open the result.
  ''' </summary>
  Public Sub EditionMandatCree(ByVal blnIsB2b As Boolean)

    Dim strFichierSortie As String = Nothing

    Using sfdLettre As New SaveFileDialog
      sfdLettre.DefaultExt = ".RTF"
      sfdLettre.FileName = "Lettres.RTF"

      If sfdLettre.ShowDialog() <> DialogResult.OK Then Exit Sub

      ' A blank file name ends the method before any query runs.
      If TurboDLL.General.IsEmpty(sfdLettre.FileName, True) Then Exit Sub

      strFichierSortie = sfdLettre.FileName
    End Using

    Dim dtResultat As DataTable
    Dim strRequete As String
    Dim strTypeComptesAuto As String = Nothing

    ' The date bound is one minute earlier than gdtDebutConversion. The LEFT JOIN keeps mandates
    ' that have no REPERE_DESTINATAIRE row.
    strRequete = "SELECT * FROM " _
    & " ((DESTINATAIRE INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST) " _
    & " INNER JOIN MANDAT ON MANDAT.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE) " _
    & " LEFT JOIN REPERE_DESTINATAIRE ON MANDAT.DOD_CODE=REPERE_DESTINATAIRE.DOD_CODE " _
    & " WHERE MANDAT.DATE_CREATION > " & TurboDLL.General.FormaterDate(gdtDebutConversion.AddMinutes(-1), True)

    Dim strRequeteEditionMandat As String = strRequete

    'Exécution de la requete metier

    dtResultat = BaseDeDonnees.RecupererDonneesBase(strRequeteEditionMandat, If(blnIsB2b = False, ListeModule.ModuleSEPADebitDirect.BDD(), ListeModule.ModuleSEPADebitDirectB2B.BDD()), True, Nothing, -1, Nothing, Nothing)

    ''-------On supprime la deuxième apparition du compte auto
    Dim lstDestDouble As New List(Of Integer)
    Dim intIndexDest As Integer = -1
    ' For each row, the filter finds the DEST_AUTO rows that share its mandate, domiciliation and
    ' recipient. When there are several, the earliest "top date plus periodicity" among them is
    ' computed. The current row is marked for removal if its own value differs from that earliest
    ' value.
    For Each rowMandatCree As DataRow In dtResultat.Rows
      intIndexDest += 1

      Dim strFiltre As String = "MANDAT.DOD_CODE = " & rowMandatCree("MANDAT.DOD_CODE") & " AND DESTINATAIRE.ID_DEST = " & rowMandatCree("DESTINATAIRE.ID_DEST") & " AND MANDAT.ID_MANDAT = " & rowMandatCree("MANDAT.ID_MANDAT") & " AND DEST_AUTO = True"
      Dim drDestMandat() As DataRow = dtResultat.Select(strFiltre)

      If drDestMandat.Length > 1 Then
        Dim dtProchainTopDate As Date? = Nothing
        For intT1 As Integer = 0 To drDestMandat.Length - 1

          ' With no DEST_TOP_DATE, the first notice date is used with a periodicity of 0. For
          ' example, a top date in January with periodicity 3 gives April, while a row with only a
          ' February first notice gives February. The earliest value is therefore February, and
          ' the April row is marked.
          Dim dtTopDate As Date = If(drDestMandat(intT1).Item("DEST_TOP_DATE") IsNot DBNull.Value, drDestMandat(intT1).Item("DEST_TOP_DATE"), drDestMandat(intT1).Item("DEST_PREMIER_AVP"))
          Dim intPeriodicite As Integer = If(drDestMandat(intT1).Item("DEST_TOP_DATE") IsNot DBNull.Value, drDestMandat(intT1).Item("DEST_PERIODICITE"), 0)

          Dim dtCalcul As Date = dtTopDate.AddMonths(intPeriodicite)

          If IsNothing(dtProchainTopDate) Then
            dtProchainTopDate = dtCalcul
          End If

          If dtProchainTopDate > dtCalcul Then '---on n'a pas le choix sinon cela pose de nombreux pb. On va généré une ligne double, il faut l'enlver.

            dtProchainTopDate = dtCalcul

          End If

        Next

        Dim dtTopDate1 As Date = If(rowMandatCree.Item("DEST_TOP_DATE") IsNot DBNull.Value, rowMandatCree.Item("DEST_TOP_DATE"), rowMandatCree.Item("DEST_PREMIER_AVP"))
        Dim intPeriodicite1 As Integer = If(rowMandatCree.Item("DEST_TOP_DATE") IsNot DBNull.Value, rowMandatCree.Item("DEST_PERIODICITE"), 0)

        Dim dtTopCalcul As Date = dtTopDate1.AddMonths(intPeriodicite1)

        If dtProchainTopDate.Equals(dtTopCalcul) = False Then
          If lstDestDouble.Contains(intIndexDest) = False Then
            lstDestDouble.Add(intIndexDest)
          End If
        End If

      End If

    Next

    If lstDestDouble.Count > 0 Then

      ' Rows are removed from the highest index down, so that each removal leaves the lower
      ' indices still pointing at the right rows.
      lstDestDouble.Sort()

      For intIndexDest1 As Integer = lstDestDouble.Count - 1 To 0 Step -1
        If dtResultat.Rows.Count >= lstDestDouble(intIndexDest1) Then
          dtResultat.Rows.RemoveAt(lstDestDouble(intIndexDest1))
        End If
      Next

    End If

    ''-------Fin suppression second compte auto

    Dim strIcs As String = ""
    ' Builds a comma-separated list of quoted, distinct MANDAT_ICS values. Each value is tested in
    ' its quoted form, which stops one identifier from matching inside another.
    For Each drFusion As DataRow In dtResultat.Rows
      If strIcs.Length > 0 AndAlso strIcs.EndsWith(",") = False Then
        strIcs = strIcs & ","
      End If
      If strIcs.Contains("'" & TurboDLL.General.TransformeCStr(drFusion("MANDAT_ICS"), False, True) & "'") = False Then
        strIcs = strIcs & "'" & TurboDLL.General.TransformeCStr(drFusion("MANDAT_ICS"), False, True) & "'"
      End If
    Next
    If strIcs.EndsWith(",") Then strIcs = strIcs.Substring(0, strIcs.Length - 1)

    ' If no creditor identifier is found, a message is shown and no letter is produced.
    If strIcs.Trim.Length = 0 Then
      AlerteAfficherMessage(1133, "", "", "")
      Exit Sub
    End If

    ' The generator writes LettreRTF.rtf in the application directory. That file is then copied
    ' over the user's chosen file and opened with the default handler.
    Impression.CreerLettreRtfGestionMandats(strIcs, dtResultat)

    If AlerteAfficherMessage(696702, "", "", "") = MsgBoxResult.Yes Then
      System.IO.File.Copy(My.Application.Info.DirectoryPath & "\LettreRTF.rtf", strFichierSortie, True)
      System.Diagnostics.Process.Start(strFichierSortie)
    End If

  End Sub

End Module

' Runs a long import or export on a BackgroundWorker while a small modal wait window shows a
' title, a task description and a gauge. The constructor picks the mode: folder parameters mean
' folder import, otherwise single-file import. Load then starts bgwImport or bgwExport according
' to the module string. Worker code sends progress and the close request through the shared
' clsDonneesAAfficher singleton. Each ReportProgress call hands that object to a ProgressChanged
' handler, which updates the labels and gauge on the UI thread and closes the window when
' FermerFormAttente is set. Without explicit progress values, a timer moves the gauge back and
' forth.
Imports DevExpress.XtraEditors
Imports TurboDLL

''' <summary>
''' Wait window shared by the import and export flows; the worker's DoWork runs the business code
''' and talks back to this form only through ReportProgress and the singleton below.
''' </summary>
Public Class FormAttenteUtilisateur

#Region "Propriétés publiques"
  ''' <summary>
  ''' Propriété de manipulation de la vitesse de raffraichissment de TimerMain
  ''' </summary>
  ''' <value>en ms</value>
  ''' <returns>Retourne l'interval de raffraichissement du Timer</returns>
  ''' <remarks></remarks>
  Public Property IntervelriVelfraichissement() As Integer
    Get
      ' The getter returns whatever interval the timer already has, including the designer value
      ' if the setter was never called.
      Return TimerMain.Interval
    End Get
    Set(ByVal Value As Integer)
      ' A WinForms Timer rejects an interval of zero or less, so any such value is raised to 1 ms;
      ' for example, 0 or -5 both give 1.
      If Value < 1 Then
        TimerMain.Interval = 1
        Exit Property
      End If

      TimerMain.Interval = Value
    End Set
  End Property
#End Region

#Region "Propriétés / Champs privés"
  ''' <summary>
  ''' Distance the bouncing gauge moves on each timer tick, on a 0 to 100 scale; Load also uses it
  ''' as the major tick count.
  ''' </summary>
  Dim dblPas As Double = 10
  ''' <summary>
  ''' Every instance of this form points at the same lazily created object, so flags left by one run
  ''' are visible to the next until they are reset.
  ''' </summary>
  Friend clsDonneesUtilisateur As FormAttenteUtilisateur.clsDonneesAAfficher = clsDonneesAAfficher.getInstance()  'Instance unique pour les données à afficher
  Private ThreadAttenteUtilisateur As Threading.Thread   'Thread pour q'afficher en premier plan
  ''' <summary>
  ''' Holds "Export" or "Import"; Load starts the matching worker, and any other value starts no
  ''' worker.
  ''' </summary>
  Private strModule As String
  ''' <summary>
  ''' Position of the animated gauge marker; Timer_TICK keeps it between 5 and 95.
  ''' </summary>
  Private dblCurrentValue As Double = 0
  ''' <summary>
  ''' Direction multiplier used by Timer_TICK: +1 moves the marker up, -1 moves it down, and it
  ''' flips at each end.
  ''' </summary>
  Private intSens As Integer = 1 ' variable qui stocke le sens de déplacement de la petite barre dans la jauge de progression : 1 et 3 sont hors limite
  ''' <summary>
  ''' Not read by any of the methods shown.
  ''' </summary>
  Private intCurrentIndicator As Integer = 0
  ''' <summary>
  ''' Becomes False once a real progress value arrives through Progression, so the timer stops
  ''' overwriting the gauge value.
  ''' </summary>
  Private blnEvoluerJaugeAvecTimer As Boolean = True
  ''' <summary>
  ''' Filled by bgwImport_DoWork when ActiverImportation throws, because that exception is caught
  ''' and never reaches e.Error; bgwImport_RunWorkerCompleted shows it and then clears it.
  ''' </summary>
  Private _strErreurBgwImport As String = String.Empty

  ''' <summary>
  ''' Owner window passed on to the export and generic import routines.
  ''' </summary>
  Private wndFormMere As System.Windows.Forms.IWin32Window
  ''' <summary>
  ''' Starts as a new default instance, so file-mode code that reads its fields, such as
  ''' blnInsererRemises, does not hit Nothing; the constructor replaces it in folder mode.
  ''' </summary>
  Private paramImportationDossiers As New FormImport.clsParametresImportationDossier

  ''' <summary>
  ''' File mode unless the constructor receives folder parameters; ActiverImportation branches on
  ''' this value.
  ''' </summary>
  Private _typeImportation As EnumTypeImportation = EnumTypeImportation.Fichier

#End Region

  ''' <summary>
  ''' The optional title goes straight into the title label; passing an empty title together with an
  ''' empty description makes Load shrink the window to the gauge alone.
  ''' </summary>
  Public Sub New(ByVal strModSelec As String, Optional ByVal wndParam As System.Windows.Forms.IWin32Window = Nothing, Optional ByVal paramImportDossierPP As FormImport.clsParametresImportationDossier = Nothing, Optional ByVal TitreForm As String = "Opération en cours ...")

    ' Cet appel est requis par le concepteur Windows Form.
    InitializeComponent()
    ' Ajoutez une initialisation quelconque après l'appel InitializeComponent()
    strModule = strModSelec
    ' May stay Nothing when no owner is given; it is passed on unchanged.
    wndFormMere = wndParam
    ' Receiving folder parameters is what switches the form into folder import, so one constructor
    ' serves both modes.
    If paramImportDossierPP IsNot Nothing Then
      _typeImportation = EnumTypeImportation.Dossier
      paramImportationDossiers = paramImportDossierPP
    End If

    ' Set after InitializeComponent so the designer text does not overwrite it.
    lblTitreAttente.Text = TitreForm


  End Sub

#Region "Définitions des propriétés publiques"
  ''' <summary>
  ''' Permet de définir les paramètres de progression de la jauge
  ''' </summary>
  ''' <param name="intPalierMinimum">Valeur de début de la progression</param>
  ''' <param name="intPalierMaximum">Valeur de fin de la progression</param>
  ''' <param name="intPas">Valeur du pas d'incrémentation de la jauge</param>
  ''' <remarks></remarks>
  Public Sub DefinirParametreProgression(ByVal intPalierMinimum As Integer, ByVal intPalierMaximum As Integer, ByVal intPas As Integer)
    ' Resets both displays first, so a value left from earlier cannot fall outside the new bounds
    ' set below.
    LinearGauge.Scales(0).Value = 0
    pgbPregressionAttente.Value = 0

    ' Negative minimums are replaced by 0 on both the gauge and the progress bar; for example,
    ' (-5, 200, 1) gives a minimum of 0.
    If intPalierMinimum >= 0 Then
      LinearGauge.Scales(0).MinValue = intPalierMinimum
      pgbPregressionAttente.Minimum = intPalierMinimum
    Else
      LinearGauge.Scales(0).MinValue = 0
      pgbPregressionAttente.Minimum = 0
    End If

    ' When the maximum is not negative, the gauge scale always gets 100 and only the progress bar
    ' takes the caller's value; in the (-5, 200, 1) example the bar spans 0 to 200 and the gauge
    ' spans 0 to 100.
    If intPalierMaximum >= 0 Then
      LinearGauge.Scales(0).MaxValue = 100
      pgbPregressionAttente.Maximum = intPalierMaximum
    Else
      ' A negative maximum collapses both ranges to an upper bound of 0.
      LinearGauge.Scales(0).MaxValue = 0
      pgbPregressionAttente.Maximum = 0
    End If

    ' The step is not validated; it only affects later PerformStep calls on the progress bar.
    pgbPregressionAttente.Step = intPas

    ' Fixed at 10 ticks regardless of the range given.
    LinearGauge.Scales(0).MajorTickCount = 10
  End Sub

  ''' <summary>
  ''' Modifie le titre de la fenêtre d'information
  ''' </summary>
  ''' <param name="strTitre">Nouveau titre à afficher</param>
  ''' <remarks></remarks>
  Public Sub DefinirTitreProgression(ByVal strTitre As String)
    ' Called from the ProgressChanged handlers, so it runs on the UI thread.
    lblTitreAttente.Text = strTitre
  End Sub

  ''' <summary>
  ''' Modifie le texte de description de la tâche en cours dans la fenêtre d'attente utilisateur
  ''' </summary>
  ''' <param name="strDescription">Description de la tâche à afficher</param>
  ''' <remarks></remarks>
  Public Sub DefinirDescriptionProgression(ByVal strDescription As String)
    ' Writes the control directly, so it must run on the UI thread; the worker path updates the
    ' description through the singleton and ReportProgress instead.
    lblDescriptionTache.Text = strDescription
    ' DoEvents lets the label repaint at once when the caller keeps the UI thread busy right after
    ' this call.
    Windows.Forms.Application.DoEvents()
  End Sub

  ''' <summary>
  ''' Permet deredéfinir le pas (step) de la pregress de la progress bar de la fenêtre d'attente.
  ''' </summary>
  ''' <param name="intPas">nouveau pas (Step) à appliquer à la ProgressBar</param>
  ''' <remarks>Applicable pour la propriété Step de la ProgressBar.</remarks>
  Public Sub DefinirPas(ByVal intPas As Integer)
    ' Same repaint reason as in DefinirDescriptionProgression.
    pgbPregressionAttente.Step = intPas
    Windows.Forms.Application.DoEvents()
  End Sub

  ''' <summary>
  ''' Permet de définir la valeur la valeur de progression 
  ''' </summary>
  ''' <param name="intValueProgression"></param>
  ''' <remarks></remarks>
  Public Sub Progression(Optional ByVal intValueProgression As Integer = -1)
    ' Only strictly positive values count: the default -1 and 0 change nothing and leave the timer
    ' animation running. A value of 40 sets the gauge to 40 and freezes the animation for the rest
    ' of this form's life.
    If intValueProgression > 0 Then 'On  a une valeur de progression donc on ne travaille plus sur la timer
      blnEvoluerJaugeAvecTimer = False
      LinearGauge.Scales(0).Value = intValueProgression
    End If
  End Sub
#End Region

  ''' <summary>
  ''' The designer enables the timer too; the timer is started here before the Try so the animation
  ''' runs even if the gauge setup below throws.
  ''' </summary>
  Private Sub FormAttenteUtilisateur_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    TimerMain.Enabled = True
    TimerMain.Start()
    Try

      ' Gives the gauge its 0 to 100 scale before the first tick writes a value between 5 and 95.
      LinearGauge.Scales(0).MaxValue = 100
      ' With dblPas at 10 this gives 10 major ticks, matching the marker moving one tick per timer
      ' interval.
      LinearGauge.Scales(0).MajorTickCount = dblPas
      LinearGauge.Scales(0).Value = 0
      TimerMain.Enabled = True
      TimerMain.Start()

      ' With no title and no description, the window is reduced to the gauge control and
      ' recentred, and both labels are hidden.
      If lblTitreAttente.Text = "" AndAlso lblDescriptionTache.Text = "" Then
        GaugeControl.Location = New Point(0, 0)
        Me.Size = GaugeControl.Size
        Me.CenterToScreen()
        lblTitreAttente.Visible = False
        lblDescriptionTache.Visible = False
      End If
    Catch ex As Exception
    End Try


    ' The singleton outlives each form, so a True left by a finished run would make the first
    ' ProgressChanged of this run close the window at once; it is reset before any worker starts.
    Me.clsDonneesUtilisateur.FermerFormAttente = False

    ' The worker starts only after the handles exist, because ProgressChanged and
    ' RunWorkerCompleted touch this form.
    Select Case strModule

      ' The export worker later reads gstrModuleExp to choose which export to run.
      Case "Export"
        bgwExport.RunWorkerAsync()
      ' The import worker calls ActiverImportation, which handles both file and folder mode.
      Case "Import"
        bgwImport.RunWorkerAsync()
    End Select

  End Sub

  ''' <summary>
  ''' Active la fonction d'exportation de la base
  ''' </summary>
  ''' <param name="blnExportCSV">indique si on fait un export CSV ou non</param>
  ''' <remarks></remarks>
  Public Sub ActiverExportation(Optional ByVal blnExportCSV As Boolean = True)
    ' Called from bgwExport_DoWork, so both export routines run on the worker thread and receive
    ' this form for their own progress calls.
    If blnExportCSV Then
      Export.Exporte(Me, wndFormMere)
    Else
      'Traitement  similaire mais adapté en mdb
      Export.ExporteEnMDB(Me, wndFormMere)
    End If


    ' Raising the close flag and reporting progress makes bgwExport_ProgressChanged close the
    ' window on the UI thread; progress value 0 matches neither 1 nor 2, so only the labels,
    ' cursor and close check are applied.
    Me.clsDonneesUtilisateur.FermerFormAttente = True
    Me.bgwExport.ReportProgress(0, Me.clsDonneesUtilisateur)
    ' Set here as well as in the closing handlers, so it is True as soon as the export routine
    ' returns.
    Main.blnFini = True
  End Sub

  'Permet uniquement d'avoir le nom de la société pour le fichier de log
  Private Sub getNomSocieteImport()

    ' Exceptions are swallowed so a failed name lookup never stops the import from starting.
    Try
      ' The lookup is skipped when no company number is set, when it is zero or negative, or when
      ' a name is already known, so it runs at most once while the name stays set.
      If Main.gstrNumSocImp Is Nothing _
        OrElse Main.gstrNumSocImp <= 0 _
        OrElse Main.gstrNomSocieteImport <> String.Empty Then
        Exit Sub
      End If

      ' The query helper works on the database folder set in this shared global, so it is pointed
      ' at the import data folder before the query.
      TurboDLL.BaseDeDonnees.gstrCheminDonnees = Main.gstrCheminDonneesImp

      ' The company code is concatenated into the SQL text and the module argument selects the
      ' company database.
      Dim dtNomSociete As DataTable = General.RecupererDonneesBase("SELECT SOC_NOM FROM SOCIETE WHERE SOC_CODE = " & Main.gstrNumSocImp, AccesModules.ListeModule.ModuleSociete.BDD)

      ' When no row is found, the name stays empty and a later call will try again.
      If Not IsNothing(dtNomSociete) AndAlso dtNomSociete.Rows.Count > 0 Then
        Main.gstrNomSocieteImport = dtNomSociete.Rows(0).Item("SOC_NOM")
      End If

    Catch ex As Exception
      'On ne fait rien, laisser quand même charger le form
    End Try

  End Sub


  ''' <summary>
  ''' Decides the kind of import file: CSV files by their exact header line, other files by the type
  ''' code that CLSContenuFichier reads. Any failure, or any unrecognised content, gives Aucun, and
  ''' importerDossier then skips the file.
  ''' </summary>
  Private Function getTypeFichierImport(ByVal strFichier As String) As FormImport.EnumTypeImportFichier
    Try
      Dim typeFichier As FormImport.EnumTypeImportFichier
      ' The extension test ignores case, so "DATA.CSV" and "data.csv" both take the header path.
      If System.IO.Path.GetExtension(strFichier).ToLower = ".csv" Then
        Dim strPremiereLigneDuFichier As String = String.Empty
        Using fsrCheck As New System.IO.StreamReader(strFichier)
          strPremiereLigneDuFichier = fsrCheck.ReadLine()
          ' An empty file (ReadLine returns Nothing) or a blank first line cannot match a header,
          ' so the result is Aucun at once.
          If strPremiereLigneDuFichier Is Nothing OrElse strPremiereLigneDuFichier = String.Empty Then
            Return FormImport.EnumTypeImportFichier.Aucun
          End If

          ' Removing every space lets a header such as "CLI_CODE; CLI_RS; ..." match; the
          ' comparison below is otherwise exact and case-sensitive, so a different column order or
          ' a lower-case column name gives Aucun.
          strPremiereLigneDuFichier = strPremiereLigneDuFichier.Replace(" ", "")
          Select Case strPremiereLigneDuFichier
            ' Each Case is one complete header line, with columns in order and separated by
            ' semicolons.
            Case "CLI_CODE;EFF_RS;EFF_AD1;EFF_AD2;EFF_CP;EFF_VILLE;EFF_TEL;EFF_REFTIRE;EFF_SIREN;EFF_RIB;EFF_AGENCE;EFF_MONTANT;EFF_MONNAIE;EFF_ACCEPT;EFF_REFTIREUR;EFF_CREATION;EFF_ECHEANCE"
              #Region "Effets"
              typeFichier = FormImport.EnumTypeImportFichier.EffetsPortefeuille
              #End Region

            Case "CLI_CODE;CLI_RS;CLI_AD1;CLI_AD2;CLI_CP;CLI_VILLE;CLI_TEL;CLI_REFTIRE;CLI_SIREN;DOC_RIB;DOC_AGENCE"
              #Region "Clients Portefeuille"
              typeFichier = FormImport.EnumTypeImportFichier.ClientPortefeuille
              #End Region

            Case "BENEF_CODE;BENEF_RS;BENEF_AD1;BENEF_AD2;BENEF_CP;BENEF_VILLE;BENEF_TEL;DOB_RIB;DOB_AGENCE;BENEF_REPERE;BENEF_MONTANT;BENEF_MONNAIE;BENEF_LIBELLE;BENEF_REF"
              #Region "Bénéficiaires"
              typeFichier = FormImport.EnumTypeImportFichier.BeneficiairesVirements
              #End Region

            Case "BENEF_CODE;VIR_RS;VIR_AD1;VIR_AD2;VIR_CP;VIR_VILLE;VIR_TEL;VIR_RIB;VIR_AGENCE;VIR_MONTANT;VIR_MONNAIE;VIR_LIBELLE;VIR_REF;VIR_EXECUTION"
              #Region "Virements Dom"
              typeFichier = FormImport.EnumTypeImportFichier.VirementsDomestiques
              #End Region

            Case "BENEF_CODE;BENEF_RS;BENEF_AD1;BENEF_AD2;BENEF_AD3;BENEF_CODEPAYS;BENEF_IDNAT;BENEF_TEL;DOB_IBAN;DOB_TYPE;DOB_AGENCE;BQE_BIC;BQE_NOM;BQE_AD1;BQE_AD2;BQE_AD3;BQE_CODEPAYS;BENEF_REPERE;BENEF_MONTANT;BENEF_DEVISE;BENEF_REF_OPE;BENEF_CODEPAYS_BDF;BENEF_MOTIF1;BENEF_MOTIF2;BENEF_MOTIF3;BENEF_MOTIF4;BENEF_ECO;BENEF_FRAIS;BENEF_MODE_REG"
              #Region "Bénéficiaires Inter"
              typeFichier = FormImport.EnumTypeImportFichier.BeneficiairesVirInt
              #End Region

            Case "BENEF_CODE;VIR_RS;VIR_AD1;VIR_AD2;VIR_AD3;VIR_BENEF_CODEPAYS;VIR_IDNAT;VIR_TEL;VIR_IBAN;VIR_TYPE;VIR_AGENCE;VIR_BQE_BIC;VIR_BQE_NOM;VIR_BQE_AD1;VIR_BQE_AD2;VIR_BQE_AD3;VIR_BQE_CODEPAYS;VIR_MONTANT;VIR_DEVISE;VIR_REF_OPE;VIR_CODEPAYS_BDF;VIR_MOTIF1;VIR_MOTIF2;VIR_MOTIF3;VIR_MOTIF4;VIR_ECO;VIR_FRAIS;VIR_MODE_REG;VIR_EXECUTION"
              #Region "Virements Inter"
              typeFichier = FormImport.EnumTypeImportFichier.BeneficiairesVirInt
              #End Region

            Case "DEST_CODE;DEST_RS;DEST_AD1;DEST_AD2;DEST_CP;DEST_VILLE;DEST_TEL;DOD_RIB;DOD_AGENCE;DEST_REPERE;DEST_MONTANT;DEST_MONNAIE;DEST_LIBELLE;DEST_REF;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;DEST_NB_AVP;DEST_FIN_AVP;DEST_TOP_DATE"
              #Region "Destinataires"
              typeFichier = FormImport.EnumTypeImportFichier.DestinatairesAVP
              #End Region

            Case "DEST_CODE;PRE_RS;PRE_AD1;PRE_AD2;PRE_CP;PRE_VILLE;PRE_TEL;PRE_RIB;PRE_AGENCE;PRE_MONTANT;PRE_MONNAIE;PRE_LIBELLE;PRE_REF;PRE_EXECUTION"
              #Region "Prélèvements"
              typeFichier = FormImport.EnumTypeImportFichier.PrelevementsAVP
              #End Region

            Case "BENEF_CODE;BENEF_RS;BENEF_AD1;BENEF_AD2;BENEF_MAIL;BENEF_REF;BENEF_CODEPAYS;DOB_IBAN;DOB_AGENCE;BQE_BIC;BQE_NOM;BQE_CODEPAYS;BENEF_REPERE;BENEF_MONTANT;BENEF_DEVISE;BENEF_RI;BENEF_REF_ID;BENEF_ECO;BENEF_CODEPAYS_BDF"
              #Region "Bénéficiaires SCT"
              typeFichier = FormImport.EnumTypeImportFichier.BeneficiairesSCT
              #End Region

            Case "BENEF_CODE;CT_RS;CT_AD1;CT_AD2;CT_BENEF_MAIL;CT_BENEF_REF;CT_BENEF_CODEPAYS;CT_IBAN;CT_AGENCE;CT_BQE_BIC;CT_BQE_NOM;CT_BQE_CODEPAYS;CT_MONTANT;CT_EXECUTION;CT_REF_ID;CT_CODEPAYS_BDF;CT_RI;CT_ECO;BENEF_REPERE;BENEF_MONTANT;BENEF_DEVISE;BENEF_RI;BENEF_REF_ID;BENEF_ECO;BENEF_CODEPAYS_BDF"
              #Region "Virements SCT"
              typeFichier = FormImport.EnumTypeImportFichier.VirementsSCT
              #End Region

            Case "DEST_CODE;DEST_RS;DEST_AD1;DEST_AD2;DEST_MAIL;DEST_REF;DEST_CODEPAYS;DEST_TYPE_JURIDIQUE;DOD_IBAN;DOD_AGENCE;BQE_NOM;BQE_BIC;BQE_CODEPAYS;DEST_REPERE;DEST_MONTANT;DEST_DEVISE;DEST_RI;DEST_REF_ID;DEST_ECO;DEST_CODEPAYS_BDF;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;DEST_NB_AVP;DEST_FIN_AVP;DEST_TOP_DATE;MANDAT_REF;MANDAT_TYPE;MANDAT_DATE_SIGN;MANDAT_DEMAT;MANDAT_FIRST;MANDAT_LAST_DATE_USE;MANDAT_TERMINE;ETAT_MANDAT;MIGRATION;MIGRATION_EFFECTUEE;MANDAT_ICS"
              #Region "Déstinataire de prélèvement SDD CSV"
              ' This header is shared by B2C and B2B recipients, so the second line decides: a
              ' field that is exactly "CORE" in any case gives B2C and anything else gives B2B. If
              ' there is no second line, ReadLine returns Nothing, the call on it throws, and the
              ' Catch below logs the error and returns Aucun.
              If fsrCheck.ReadLine().ToLower.Contains(";core;") Then
                typeFichier = FormImport.EnumTypeImportFichier.DestinataireSDDB2C
              Else
                typeFichier = FormImport.EnumTypeImportFichier.DestinataireSDDB2B
              End If
              #End Region

            Case "DEST_CODE;DD_RS;DD_AD1;DD_AD2;DD_DEST_MAIL;DD_DEST_REF;DD_DEST_CODEPAYS;DD_DEST_TYPE_JURIDIQUE;DD_IBAN;DD_AGENCE;DD_BQE_CODEPAYS;DD_BQE_NOM;DD_BQE_BIC;DD_MONTANT;DD_DEVISE;DD_RI;DD_REF_ID;DD_EXECUTION;DD_ECO;DD_CODEPAYS_BDF;ULTDBT_RS;DD_REPERE;DEST_AUTO;DEST_PERIODICITE;DEST_PREMIER_AVP;DEST_NB_AVP;DEST_FIN_AVP;MANDAT_REF;MANDAT_TYPE;MANDAT_DATE_SIGN;MANDAT_DEMAT;MANDAT_FIRST;MANDAT_LAST_DATE_USE;MANDAT_TERMINE;ETAT_MANDAT;MIGRATION;MIGRATION_EFFECTUEE;MANDAT_ICS"
              #Region "Prélèvements SDD CSV"
              ' Same rule as for the recipients above, applied to direct debit operations: a
              ' ";core;" field in the first data line means B2C.
              If fsrCheck.ReadLine().ToLower.Contains(";core;") Then
                typeFichier = FormImport.EnumTypeImportFichier.PrelSDDB2C
              Else
                typeFichier = FormImport.EnumTypeImportFichier.PrelSDDB2B
              End If
              #End Region

            Case "ECR_DATEVAL;ECR_DATEOPE;ECR_MONTANT_TRANSMIS;ECR_DEVISE_TRANSMISE;ECR_MONTANT_ORIGINE;ECR_RIB;ECR_LIBELLE;ECR_REF;ECR_NUMPIECE;ECR_CODEOPE;ECR_OPE_INTERNE;ECR_MOTIF_REJET;ECR_EXO;ECR_COMPL"
              #Region "Ecritures"
              typeFichier = FormImport.EnumTypeImportFichier.EcrituresReleves
              #End Region

            Case "SOC_NOM;DOS_INTITULE;DOS_IBAN;DOS_BIC;DOS_ICS;SCT_ACTIVE"
              #Region "Sociétés"
              typeFichier = FormImport.EnumTypeImportFichier.SocComptesEmetteurs
              #End Region

            ' Any other header, including a recognised header with extra or missing columns, is
            ' not imported.
            Case Else
              typeFichier = FormImport.EnumTypeImportFichier.Aucun
          End Select
        End Using

        ' Returned after the Using block ends, so the reader is already closed.
        Return typeFichier
      Else

        ' Non-CSV files are parsed by CLSContenuFichier; its Type_Fichier code, such as "VIR" or
        ' "SDD", drives the choice below.
        Dim fileImport As New CLSContenuFichier(strFichier, True, True, False)

        If Not fileImport Is Nothing Then
          Select Case fileImport.Type_Fichier
            Case "VIR"
              #Region "Virements Domestiques V3"
              ' Both sides give the kind's batch type of EnumTypeImportFichier, as for ETR below.
              Return If(paramImportationDossiers.blnInsererRemises, FormImport.EnumTypeImportFichier.VirementsDomestiques, FormImport.EnumTypeImportFichier.VirementsDomestiques)
              #End Region

            Case "AVP"
              #Region "Prélèvements Domestiques Paris V3"
              ' Both branches of this If give the same value, as the comment on the VIR case says.
              Return If(paramImportationDossiers.blnInsererRemises, FormImport.EnumTypeImportFichier.PrelevementsAVP, FormImport.EnumTypeImportFichier.PrelevementsAVP)
              #End Region

            Case "ETR"
              #Region "Virements Internationaux"
              Return If(paramImportationDossiers.blnInsererRemises, FormImport.EnumTypeImportFichier.VirementsInt, FormImport.EnumTypeImportFichier.VirementsInt)
              #End Region

            Case "SCT"
              #Region "Virements SEPA"
              Return If(paramImportationDossiers.blnInsererRemises, FormImport.EnumTypeImportFichier.VirementsSCT, FormImport.EnumTypeImportFichier.VirementsSCT)
              #End Region

            Case "SDD"
              #Region "Prélèvements SEPA"
              ' For SEPA direct debit the XML local instrument code decides: "CORE" gives the B2C
              ' type, "B2B" gives the branch below, and any other text, including the error text
              ' from getSDDCoreOuB2B, gives Aucun.
              If Me.getSDDCoreOuB2B(strFichier) = "CORE" Then
                Return If(paramImportationDossiers.blnInsererRemises, FormImport.EnumTypeImportFichier.PrelSDDB2C, FormImport.EnumTypeImportFichier.PrelSDDB2C)
              ElseIf Me.getSDDCoreOuB2B(strFichier) = "B2B" Then
                ' Which value is returned here depends on blnInsererRemises from the folder
                ' parameters.
                Return If(paramImportationDossiers.blnInsererRemises, FormImport.EnumTypeImportFichier.PrelSDDB2B, FormImport.EnumTypeImportFichier.PrelSDDB2C)
              Else
                Return FormImport.EnumTypeImportFichier.Aucun
              End If
              #End Region

            Case "LCR"
              #Region "LCR"
              Return If(paramImportationDossiers.blnInsererRemises, FormImport.EnumTypeImportFichier.EffetsPortefeuille, FormImport.EnumTypeImportFichier.EffetsPortefeuille)
              #End Region

            Case Else
              ' Type codes not listed above are not imported in folder mode.
              Return FormImport.EnumTypeImportFichier.Aucun
          End Select
        Else
          Return FormImport.EnumTypeImportFichier.Aucun
        End If

      End If

    Catch ex As Exception
      ' The file name, message and stack trace go to the severity-2 log, so a file that cannot be
      ' read is skipped rather than stopping the whole folder run.
      TurboDLL.General.AddErreurSev2ToLog("Erreur lors de l'analyse du fichier : " & strFichier & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
      Return FormImport.EnumTypeImportFichier.Aucun
    End Try
  End Function
  

  ''' <summary>
  ''' Returns the local instrument code of the first payment information block in a SEPA direct
  ''' debit XML file, for example "CORE" or "B2B".
  ''' </summary>
  Public Function getSDDCoreOuB2B(ByVal strFichier As String) As String
    Try
      Dim doc = import_SDD.DeserialiserXMLDebitDirect(strFichier)
      ' Only the first payment information block is read; a file mixing codes across blocks is
      ' classified by its first block alone.
      Return doc.CstmrDrctDbtInitn.PmtInfCollection(0).PmtTpInf.LclInstrm.Cd.ToString
    Catch
      ' Any failure, whether in deserialising or from a missing element or an empty collection,
      ' gives this text; callers compare the result only with "CORE" and "B2B", so it acts as
      ' "neither".
      Return "Erreur : document non conforme XML"
    End Try
  End Function
  
    ''' <summary>
    ''' Loads the shared Main globals that the importers read, since importerDossier passes them
    ''' only this form. It must run before each file's importer so that they see that file's path,
    ''' company and target database.
    ''' </summary>
    Private Sub initialiserVariables(ByVal typeFichier As FormImport.EnumTypeImportFichier, ByVal strFile As String)
        ' Folder parameters supply the data path and company for every file in the run.
        Main.gstrCheminDonneesImp = paramImportationDossiers.strCheminBDD
        Main.gstrNumSocImp = paramImportationDossiers.intSocCode
        ' Upper-cased extension with its dot, for example ".XML" for "a.xml".
        Main.gstrExtFichierSource = System.IO.Path.GetExtension(strFile).ToUpper
        Main.gstrNomFichierSource = System.IO.Path.GetFileName(strFile)
        Main.gstrCheminFichierImp = System.IO.Path.GetDirectoryName(strFile)
        Main.gstrCheminCompletFichierImport = strFile

        ' The report record counter restarts at 1 for each file.
        Main.gIntNumeroEnregistrementRapport = 1

        ' Chooses the target database and the module label; the labels are the same strings that
        ' ActiverImportation switches on in file mode.
        Select Case typeFichier
            Case FormImport.EnumTypeImportFichier.BeneficiairesSCT
                Main.gstrNomBaseImp = "SE_SEPA_CT.accdb"
                Main.gstrModuleImp = "bénéficiaires SEPA"
            Case FormImport.EnumTypeImportFichier.BeneficiairesVirements
                Main.gstrNomBaseImp = "SE_VIRW.accdb"
                Main.gstrModuleImp = "Bénéficiaires"
            Case FormImport.EnumTypeImportFichier.BeneficiairesVirInt
                Main.gstrNomBaseImp = "SE_VIRINTW.accdb"
                Main.gstrModuleImp = "Bénéficiaires Internationaux"
            Case FormImport.EnumTypeImportFichier.ClientPortefeuille
                Main.gstrNomBaseImp = "SE_PtfW.accdb"
                Main.gstrModuleImp = "Clients"
            Case FormImport.EnumTypeImportFichier.DestinatairesAVP
                Main.gstrNomBaseImp = "SE_PREW.accdb"
                Main.gstrModuleImp = "Destinataires"
            Case FormImport.EnumTypeImportFichier.DestinataireSDDB2B
                Main.gstrNomBaseImp = "SE_SEPA_DD_B2B.accdb"
                Main.gstrModuleImp = "Destinataires de Prélèvements SEPA Business to Business"
            Case FormImport.EnumTypeImportFichier.DestinataireSDDB2C
                Main.gstrNomBaseImp = "SE_SEPA_DD.accdb"
                Main.gstrModuleImp = "Destinataires de prélèvements SEPA Business to Client"
            Case FormImport.EnumTypeImportFichier.EcrituresReleves
                Main.gstrNomBaseImp = "SE_RELW.accdb"
                Main.gstrModuleImp = "Ecritures"
            Case FormImport.EnumTypeImportFichier.EffetsPortefeuille
                Main.gstrNomBaseImp = "SE_PtfW.accdb"
                Main.gstrModuleImp = "Effets"
            Case FormImport.EnumTypeImportFichier.PrelevementsAVP
                Main.gstrNomBaseImp = "SE_PREW.accdb"
                Main.gstrModuleImp = "Prélèvements"
            Case FormImport.EnumTypeImportFichier.PrelSDDB2B
                Main.gstrNomBaseImp = "SE_SEPA_DD_B2B.accdb"
                Main.gstrModuleImp = "Prélèvements SEPA Business to Business"
            Case FormImport.EnumTypeImportFichier.PrelSDDB2C
                Main.gstrNomBaseImp = "SE_SEPA_DD.accdb"
                Main.gstrModuleImp = "Prélèvements SEPA Business to Client"
            Case FormImport.EnumTypeImportFichier.VirementsDomestiques
                Main.gstrNomBaseImp = "SE_VIRW.accdb"
                Main.gstrModuleImp = "Virements"
            Case FormImport.EnumTypeImportFichier.VirementsInt
                Main.gstrNomBaseImp = "SE_VIRINTW.accdb"
                Main.gstrModuleImp = "Virements Internationaux"
            Case FormImport.EnumTypeImportFichier.VirementsSCT
                Main.gstrNomBaseImp = "SE_SEPA_CT.accdb"
                Main.gstrModuleImp = "Virements SEPA"
            ' For Aucun or any other type, the database and module from the previous file stay in
            ' place.
            Case Else
                'rien à faire
        End Select

    End Sub

  ''' <summary>
  ''' Importer un dossier
  ''' </summary>
  ''' <remarks>
  ''' </remarks>
  Public Sub importerDossier()
    ' Points the shared database helper at the folder's database before any file is classified or
    ' imported.
    BaseDeDonnees.gstrCheminDonnees = Me.paramImportationDossiers.strCheminBDD

    Dim liste_fichiers As New List(Of String)()
    ' Lists the files that match the extension pattern, in subfolders too when recursive search is
    ' on; a missing folder throws here, and bgwImport_DoWork's Catch then stores the message for
    ' display.
    Dim fichiers() As String = System.IO.Directory.GetFiles(Me.paramImportationDossiers.strCheminDossierImport, Me.paramImportationDossiers.extensionFichier, If(Me.paramImportationDossiers.isRechercheRecursive, IO.SearchOption.AllDirectories, IO.SearchOption.TopDirectoryOnly))

    Dim fichier As String

    For Each fichier In fichiers
      ' Each file is classified by content, so a mismatched extension or header simply yields
      ' Aucun.
      Dim typeFichier As FormImport.EnumTypeImportFichier = getTypeFichierImport(fichier)

      ' Only kinds the user ticked are imported; for example, a folder holding SCT and LCR files
      ' with only SCT ticked imports just the SCT files.
      If Me.paramImportationDossiers.lstTypesImportDossier.Contains(typeFichier) Then
        ' Called before the Select, so the globals already describe this file when the importer
        ' runs.
        initialiserVariables(typeFichier, fichier)

        Select Case typeFichier
          Case FormImport.EnumTypeImportFichier.Aucun
            Continue For

          Case FormImport.EnumTypeImportFichier.BeneficiairesSCT
            Import_Vir_Benef_SCT.Import_SCT(Me)

          ' International beneficiaries and transfers share one importer, which reads the module
          ' label to tell them apart.
          Case FormImport.EnumTypeImportFichier.BeneficiairesVirInt, FormImport.EnumTypeImportFichier.VirementsInt
            Import_Vir_Eur.Importe_International_v2(Me)

          ' These four kinds use the generic importer with the owner window.
          Case FormImport.EnumTypeImportFichier.ClientPortefeuille, FormImport.EnumTypeImportFichier.BeneficiairesVirements,
              FormImport.EnumTypeImportFichier.EffetsPortefeuille, FormImport.EnumTypeImportFichier.VirementsDomestiques
            Import.Importe(Me, Me.wndFormMere)

          ' importe_SDD takes the object kind ("Dest", "Prel", "Mandats") and the scheme ("B2B" or
          ' "B2C") as strings.
          Case FormImport.EnumTypeImportFichier.DestinataireSDDB2B
            import_SDD.importe_SDD(Me, "Dest", "B2B")

          Case FormImport.EnumTypeImportFichier.DestinataireSDDB2C
            import_SDD.importe_SDD(Me, "Dest", "B2C")

          Case FormImport.EnumTypeImportFichier.EcrituresReleves
            ' The only importer here that gets the path directly; its returned report is not read,
            ' so a failed file does not stop the loop.
            ImportEcritures.Importer(fichier)

          Case FormImport.EnumTypeImportFichier.DestinatairesAVP, FormImport.EnumTypeImportFichier.PrelevementsAVP
            ImportNew.importe_AVP(Me)

          Case FormImport.EnumTypeImportFichier.PrelSDDB2B
            import_SDD.importe_SDD(Me, "Prel", "B2B")
          Case FormImport.EnumTypeImportFichier.PrelSDDB2C
            import_SDD.importe_SDD(Me, "Prel", "B2C")

          Case FormImport.EnumTypeImportFichier.VirementsSCT
            Import_Vir_Benef_SCT.Import_SCT(Me)

          ' Unreachable for listed kinds; any kind without a case here is skipped.
          Case Else
            Continue For
        End Select
      End If

    Next
  End Sub

  ''' <summary>
  ''' Active l'importation dans la base
  ''' </summary>
  ''' <remarks></remarks>
  Public Function ActiverImportation() As String

    ' Folder mode returns "OK" without raising the close flag; the window is then closed by
    ' bgwImport_RunWorkerCompleted.
    If _typeImportation = EnumTypeImportation.Dossier Then
      importerDossier()

      Return "OK"
    Else

      'On récupère le nom de la société, dissocié du fichier de log et du fichier de commande car ils ne sont pas forcément disponibles
      getNomSocieteImport()

      ' Resets the shared report text and the set of known agencies so nothing from a previous
      ' import leaks into this one.
      gstrInformationRapport = String.Empty

      gDictionaryDobAgenceConnus = New Dictionary(Of String, String)()

      ' The file path starts the counter at 0, whereas initialiserVariables starts it at 1 for
      ' folder imports.
      gIntNumeroEnregistrementRapport = 0

      'Définition du chemin d'accès du fichier INI.
      Dim chemin_Fichier_ini As String = IO.Path.Combine(Application.StartupPath, "bpeuro.ini")
      ' The INI file next to the executable records the last paths and tabs, written below only
      ' when the import goes ahead.
      Dim fichier_ini As New GestionDesFichiersIni.GestionFichierIni(chemin_Fichier_ini)

      '-------------------------------------------------------------------------
      'Définition des variables nécessaires pour l'import.
      '-------------------------------------------------------------------------

      'Création du chemin d'accès du fichier à importer.

      Dim chemin_Fichier_a_Importer As String = IO.Path.Combine(gstrCheminFichierImp, gstrNomFichierSource)
      ' Set by the module and type consistency check; when True, every import step is skipped and
      ' the method still returns "OK".
      Dim Erreur_Critique As Boolean = False
      Dim Libelle_Erreur_Critique As String = String.Empty
      Dim Complement_Erreur_Critique As String = String.Empty
      Dim Type_Fichier_Actuel As String = String.Empty


      '-------------------------------------------------------------------------
      'Traitement spécifique pour les SEPA.
      '-------------------------------------------------------------------------

      Viderfichierrapport()
      ' TYPE_Fichier starts as Nothing and is only set through Extraction_Info_Fichier; it is
      ' later compared with codes such as "SDD" and "INCONNU".
      Dim TYPE_Fichier As String = Nothing
      Dim TypeExtract As String = Nothing
      Dim FAMILLE_Fichier As Decimal = Nothing

      ' Reads the type code, extraction type and family from the file before any check or filter
      ' runs.
      Extraction_Info_Fichier(chemin_Fichier_a_Importer, TYPE_Fichier, TypeExtract, FAMILLE_Fichier)


      ' CSV files of the SEPA modules are filtered before the type checks, so the importers
      ' receive the filtered file.
      If IsFichierCSV(chemin_Fichier_a_Importer) Then
        'Neutralisation des CR/LF contenus dans les fichiers SEPA
        Select Case gstrModuleImp


          ' The module labels listed here must match gstrModuleImp exactly, including case; for
          ' example, "bénéficiaires SEPA" starts with a lower-case b.
          Case "bénéficiaires SEPA",
          "Virements SEPA",
          "Prélèvements SEPA Business to Business",
          "Prélèvements SEPA Business to Client",
          "Mandats SDD Business to Business",
          "Mandats SDD Business to Client",
          "Destinataires de Prélèvements SEPA Business to Business",
          "Destinataires de prélèvements SEPA Business to Client",
          "Destinataires SEPAmail",
          "Demandes de règlement SEPAmail"

            ' Runs only for CSV files whose module is one of the SEPA labels above; other CSV
            ' modules are left as they are.
            Filtrage_SEPA_avec_RegEx(chemin_Fichier_a_Importer, "")

        End Select

      End If
      '-------------------------------------------------------------------------
      'FIN Traitement spécifique pour les SEPA.
      '-------------------------------------------------------------------------


      '-------------------------------------------------------------------------
      'Contrôles avant lancement du processus d'import
      '-------------------------------------------------------------------------

      'Controle du bon type de fichier.

      If Not IsFichierCSV(chemin_Fichier_a_Importer) Then

        ' Unrecognised non-CSV files stop here: the message is shown, the close flag is raised so
        ' ProgressChanged closes the window, and "OK" is returned so the completion handler shows
        ' no second error.
        If TYPE_Fichier = "INCONNU" Then
          frmImport.XtraMessageBoxModal("Le format du fichier d'import n'est pas reconnu. Veuillez vérifier le fichier d'import.", "Format de fichier non reconnu", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
          Me.clsDonneesUtilisateur.FermerFormAttente = True
          Me.bgwImport.ReportProgress(0, Me.clsDonneesUtilisateur)
          Main.blnFini = True

          'Code de retour "OK" pour ne pas faire marcher la macro sur la MdB.
          Return "OK"
        End If

        'Type de fichier cohérent avec le module
        Select Case gstrModuleImp

            #Region "Demande de règlement SEPAmail"
          ' Each group below ties a set of module labels to the one type code that is accepted; a
          ' mismatch builds a message naming the recognised type and blocks the import.
          Case "Destinataires SEPAmail",
               "Demandes de règlement SEPAmail"
            ' For example, module "Demandes de règlement SEPAmail" with a file of type "SCT" sets
            ' the error, and the message names the type returned by redefinirModuleImp.
            If TYPE_Fichier <> "SMR" Then
              Erreur_Critique = True
              Type_Fichier_Actuel = redefinirModuleImp(TYPE_Fichier, Complement_Erreur_Critique, "")
              Libelle_Erreur_Critique = "Le fichier d'entrée n'est pas une demande de règlement SEPAmail (type reconnu = " & Type_Fichier_Actuel & ") " & vbCrLf & "L'importation est annulée"
            End If
            #End Region

            #Region "Virements Internationaux"
          ' International modules accept only "ETR".
          Case "Virements Internationaux",
               "Bénéficiaires Internationaux"
            If TYPE_Fichier <> "ETR" Then
              Erreur_Critique = True
              Type_Fichier_Actuel = redefinirModuleImp(TYPE_Fichier, Complement_Erreur_Critique, "")
              Libelle_Erreur_Critique = "Le fichier d'entrée n'est pas un virement international (type reconnu = " & Type_Fichier_Actuel & ") " & vbCrLf & "L'importation est annulée"
            End If
            #End Region

            #Region "Virement SEPA"
          ' SEPA credit transfer modules accept only "SCT".
          Case "Virements SEPA",
               "bénéficiaires SEPA"
            If TYPE_Fichier <> "SCT" Then
              Erreur_Critique = True
              Type_Fichier_Actuel = redefinirModuleImp(TYPE_Fichier, Complement_Erreur_Critique, "")
              Libelle_Erreur_Critique = "Le fichier d'entrée n'est pas un virement SEPA (type reconnu = " & Type_Fichier_Actuel & ") " & vbCrLf & "L'importation est annulée"
            End If
            #End Region

            #Region "Prélèvement SEPA"
          ' All direct debit modules, whether operations, recipients or mandates, B2B or B2C,
          ' accept "SDD" alone; the B2B or B2C choice is not checked here.
          Case "Prélèvements SEPA Business to Business",
               "Prélèvements SEPA Business to Client",
               "Destinataires de Prélèvements SEPA Business to Business",
               "Destinataires de prélèvements SEPA Business to Client",
               "Mandats SDD Business to Business",
               "Mandats SDD Business to Client"
            If TYPE_Fichier <> "SDD" Then
              Erreur_Critique = True
              Type_Fichier_Actuel = redefinirModuleImp(TYPE_Fichier, Complement_Erreur_Critique, "")
              Libelle_Erreur_Critique = "Le fichier d'entrée n'est pas un prélèvement SEPA (type reconnu = " & Type_Fichier_Actuel & ") " & vbCrLf & "L'importation est annulée"
            End If
            #End Region

            #Region "Effets"
          ' Modules "Clients" and "Effets" accept only "LCR".
          Case "Clients",
               "Effets"
            If TYPE_Fichier <> "LCR" Then
              Erreur_Critique = True
              Type_Fichier_Actuel = redefinirModuleImp(TYPE_Fichier, Complement_Erreur_Critique, "")
              Libelle_Erreur_Critique = "Le fichier d'entrée n'est pas un fichier de LCR (type reconnu = " & Type_Fichier_Actuel & ") " & vbCrLf & "L'importation est annulée"
            End If
            #End Region

            #Region "Virements"
          ' Domestic transfer modules accept only "VIR".
          Case "Virements",
               "Bénéficiaires"
            If TYPE_Fichier <> "VIR" Then
              Erreur_Critique = True
              Type_Fichier_Actuel = redefinirModuleImp(TYPE_Fichier, Complement_Erreur_Critique, "")
              Libelle_Erreur_Critique = "Le fichier d'entrée n'est pas un fichier de virement (type reconnu = " & Type_Fichier_Actuel & ") " & vbCrLf & "L'importation est annulée"
            End If
            #End Region

            #Region "Prélèvements"
          ' Domestic direct debit modules accept only "AVP".
          Case "Prélèvements",
               "Destinataires"
            If TYPE_Fichier <> "AVP" Then
              Erreur_Critique = True
              Type_Fichier_Actuel = redefinirModuleImp(TYPE_Fichier, Complement_Erreur_Critique, "")
              Libelle_Erreur_Critique = "Le fichier d'entrée n'est pas un fichier de prélèvement (type reconnu = " & Type_Fichier_Actuel & ") " & vbCrLf & "L'importation est annulée"
            End If
            #End Region

        End Select

        'Affichage d'une alerte pour informer l'utilisateur
        If Erreur_Critique Then
            ' Skins are registered and a look-and-feel is built right here so the message box has
            ' the intended skin even if the application has not set one up.
            DevExpress.UserSkins.OfficeSkins.Register()
            DevExpress.UserSkins.BonusSkins.Register()
            DevExpress.Skins.SkinManager.EnableFormSkins()
            DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
            DevExpress.Skins.SkinManager.EnableMdiFormSkins()
            Dim lookfeel As New DevExpress.LookAndFeel.UserLookAndFeel(Nothing)
            lookfeel.SetSkinStyle("Office 2007 Blue")
            lookfeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
            ' The message box is shown from the worker thread; after it the method falls through
            ' to Return "OK" without raising the close flag, so the window closes in
            ' RunWorkerCompleted.
            DevExpress.XtraEditors.XtraMessageBox.Show(lookfeel, Libelle_Erreur_Critique, "Erreur sur le type de fichier à importer", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If

      End If
      '-------------------------------------------------------------------------


      'Vérification d'éventuelles erreur avant lancement du processus d'import
      'Aucune erreur critique n'a eu lieu avant le lancement du processus d'importation
      If Not Erreur_Critique Then

        '================================================================================
        'Nettoyer chemin_Fichier_a_Importer en enlevant les " et les '
        '================================================================================
        verifierPresenceVbCrLf(chemin_Fichier_a_Importer)

        'Écriture du nom du dernier fichier importé pour repartir au même endroit la prochaine fois
        fichier_ini.EcrireINI("IMPEXP", "CheminFichiersImp", chemin_Fichier_a_Importer)
        ' The shared full path is updated only once the import is going ahead, together with the
        ' INI entries.
        gstrCheminCompletFichierImport = chemin_Fichier_a_Importer
        'Écriture du nom du dernier chemin sélectionné pour repartir au même endroit la prochaine fois
        fichier_ini.EcrireINI("IMPEXP", "CheminDonneesImp", gstrCheminDonneesImp)

        'Ajout pour mémeriser les variables d'import : onglet actif, choix sous onglet (import, export, etc)
        fichier_ini.EcrireINI("IMPEXP", "OngletImport", gintOngletImport)
        ' The active tab and the selected import option are stored so the next session can reopen
        ' on them.
        fichier_ini.EcrireINI("IMPEXP", "RBImport", gstrRBImport)


        'Transmission du nom de fichier d'import : chemin de base de données en cours, nom de fichier importé
        'Nettoyage du nom du fichier
        TransmissionVerificationFichier(chemin_Fichier_a_Importer)

        ' The extension global becomes ".CSV" or a dot plus the type code, for example ".SDD",
        ' whatever the real file extension is.
        If IsFichierCSV(chemin_Fichier_a_Importer) Then
          gstrExtFichierSource = ".CSV"
        Else
          gstrExtFichierSource = "." & TYPE_Fichier
        End If

        ' Non-CSV files with type "INCONNU" have already returned above, so this test is met for
        ' every file that gets here.
        If TYPE_Fichier <> "INCONNU" OrElse gstrExtFichierSource = ".CSV" Then

          'Traitement passe-partout des importations CSV.
          Select Case gstrModuleImp
            ' Dispatch by module label: each label group goes to its own importer, and labels not
            ' listed fall to Case Else.
            Case "Virements Internationaux",
                 "Bénéficiaires Internationaux"
              Import_Vir_Eur.Importe_International_v2(Me)


            Case "Virements SEPA",
                 "bénéficiaires SEPA"
              Import_Vir_Benef_SCT.Import_SCT(Me)


            ' The three B2B labels differ only in the object kind passed to importe_SDD.
            Case "Prélèvements SEPA Business to Business"
              import_SDD.importe_SDD(Me, "Prel", "B2B")
            Case "Destinataires de Prélèvements SEPA Business to Business"
              import_SDD.importe_SDD(Me, "Dest", "B2B")
            Case "Mandats SDD Business to Business"
              import_SDD.importe_SDD(Me, "Mandats", "B2B")

            ' Same split for B2C.
            Case "Prélèvements SEPA Business to Client"
              import_SDD.importe_SDD(Me, "Prel", "B2C")
            Case "Destinataires de prélèvements SEPA Business to Client"
              import_SDD.importe_SDD(Me, "Dest", "B2C")
            Case "Mandats SDD Business to Client"
              import_SDD.importe_SDD(Me, "Mandats", "B2C")
            Case "Ecritures"

#Region "Ecritures"
              Dim rapportImportEcritures As String = ""
              ' This importer returns "OK" or an error text; unlike the other report cases, a
              ' failure is shown here and not returned, so the window still closes normally.
              rapportImportEcritures = ImportEcritures.Importer(chemin_Fichier_a_Importer)
              If rapportImportEcritures <> "OK" Then


                Dim Messageerreur As String = ""
                ' When a blank sample file can be created, the message points the user to it as
                ' the expected format; otherwise the plain error is shown and the creation failure
                ' is logged.
                If Main.creerFichierEcrituresVierge(Messageerreur) Then
                  frmImport.XtraMessageBoxModal("Erreur lors de l'importation des écritures : " & rapportImportEcritures & vbCrLf & "Le fichier " & IO.Path.Combine(Application.StartupPath, "ECRITURES.CSV") & " décrit le bon format de fichier d'importation d'écritures", "Erreur lors de l'importation des écritures", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Else
                  frmImport.XtraMessageBoxModal("Erreur lors de l'importation des écritures : " & rapportImportEcritures, "Erreur lors de l'importation des écritures", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                  wLog("Erreur lors de la créatio du fichier d'écritures : " & Messageerreur)
                End If

              End If
#End Region

            Case "Prélèvements",
                  "Destinataires"
              ' A non-"OK" result is returned at once, skipping the close signal below;
              ' bgwImport_DoWork puts it in e.Result and the completion handler shows it.
              Dim resultat As String = ImportNew.importe_AVP(Me)
              If resultat <> "OK" Then
                Return resultat
              End If

            Case "Effets",
                  "Clients"
#Region "LCR"
              ' The LCR importer gets this form, the path and the module label, so it can tell
              ' clients from bills of exchange.
              Dim rapportImportLCR As String = (New ImportExport.ImportLCR.Importation(Me, chemin_Fichier_a_Importer, gstrModuleImp)).Importer
              If rapportImportLCR <> "OK" Then
                Return rapportImportLCR
              End If
#End Region

            Case "Demandes de règlement SEPAmail",
                  "Destinataires SEPAmail"
#Region "SEPAmail"
              ' SEPAmail requests and recipients use their own importer built the same way.
              Dim rapportImportSMR As String = (New ImportExport.ImportSMR.Importation(Me, chemin_Fichier_a_Importer, gstrModuleImp)).Importer
              If rapportImportSMR <> "OK" Then
                Return rapportImportSMR
              End If
#End Region

            Case "Informations relatives aux sociétés"

              ' A failure is shown here and not returned, so the import still ends through the
              ' normal close path.
              Dim rapportImportSoc As String = ImportSocietesEtComptesEmetteurs.Importe_Soc(Me, chemin_Fichier_a_Importer)
              If rapportImportSoc <> "OK" Then
                Main.frmImport.XtraMessageBoxModal("Erreur lors de l'importation des sociétés et comptes émetteurs : " & rapportImportSoc, "Erreur lors de l'importation des sociétés", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
              End If

            Case "Virements",
                 "Bénéficiaires"

              ' A non-"OK" report is passed back to the worker.
              Dim rapportImportVir As String = (New ImportExport.ImportVir.Importation(Me, chemin_Fichier_a_Importer, gstrModuleImp)).Importer

              If rapportImportVir <> "OK" Then
                Return rapportImportVir
              End If
            Case Else
              ' Any label not listed above, "Ecritures" excepted, goes to the generic importer
              ' with the owner window.
              Import.Importe(Me, wndFormMere)

        End Select


        Else    'TYPE_Fichier = "INCONNU"

          'Alerte format inconnu
          Main.frmImport.XtraMessageBoxModal("Format de fichier non reconnu", "Le format du fichier d'import n'est pas reconnu. Veuillez vérifier le fichier d'import.", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End If

        'Fin de l'importation des éléments du fichier
        Me.clsDonneesUtilisateur.FermerFormAttente = True
        ' Progress 0 is ignored by Progression, so this call only applies the labels and cursor
        ' and then closes the window through the raised flag.
        Me.bgwImport.ReportProgress(0, Me.clsDonneesUtilisateur)
        ' Set here so code waiting on the flag sees the end even before RunWorkerCompleted runs.
        Main.blnFini = True


      End If

      ' Returned after a critical mismatch as well, because the user has already seen the error
      ' box.
      Return "OK"
    End If

  End Function

#Region "Gestionnaire d'évènements"
#Region "Fonctions de base de la fenêtre d'attente"

  ''' <summary>
   ''' Gestionnaire d'évènement de désactivation du menu d'aide
   ''' </summary>
   ''' <param name="sender">l'objet qui a provoqué cet évènement</param>
   ''' <param name="hlpevent">Informations supplémentaires</param>
   ''' <remarks></remarks>
  Private Sub Forms_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) _
  Handles Me.HelpRequested

    'Désacivation du menu d'aide (Déclenchement de fenêtres d'aide incorecte en cliquant avec le click droit de la souris)
    hlpevent.Handled = True

  End Sub

  ''' <summary>
  ''' Runs on the worker thread; the cursor is only stored in the singleton, and the form cursor
  ''' changes at the next ProgressChanged.
  ''' </summary>
  Private Sub bgwImport_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwImport.DoWork

    clsDonneesUtilisateur.CurseurDAttente = Cursors.WaitCursor
    Try
      ' "OK" leaves e.Result as Nothing, which the completion handler treats as success.
      Dim res As String = ActiverImportation()

      If res <> "OK" Then
        e.Result = res
      End If
    Catch ex As Exception
      ' Exceptions are stored in a field rather than rethrown, so the completion handler must
      ' check this field and not e.Error.
      _strErreurBgwImport = ex.Message
    End Try
  End Sub

  ''' <summary>
  ''' Progress values act as commands: 2 applies the singleton's bar bounds, 1 does nothing to the
  ''' gauge, and any other value is passed to Progression, which only acts on values above zero.
  ''' </summary>
  Private Sub bgwImport_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwImport.ProgressChanged
    Try
      If Not IsNothing(e.UserState) Then
        ' UserState is always the shared singleton, so the worker changes its properties and then
        ' calls ReportProgress to publish them.
        Dim frmAttente As clsDonneesAAfficher = DirectCast(e.UserState, clsDonneesAAfficher)

        DefinirTitreProgression(frmAttente.textTitreProgression)
        ' The description is written straight to the label here, without the DoEvents call in
        ' DefinirDescriptionProgression, since this already runs on the UI thread.
        lblDescriptionTache.Text = frmAttente.textLabelActionEnCours

        ' For example, ReportProgress(2, data) with Minimum 0, Maximum 500 and Step 5 sets the bar
        ' to 0..500 with step 5, while the gauge scale stays 0..100.
        If e.ProgressPercentage = 2 Then
          DefinirParametreProgression(frmAttente.ProgressBarMinimum, frmAttente.ProgressBarMaximum, frmAttente.ProgressBarStep)
        ElseIf e.ProgressPercentage = 1 Then
          Progression()
        Else
          'On  a une valeur de progression donc on ne travaille plus sur la timer
          Progression(e.ProgressPercentage)
        End If


        ' Applies the cursor the worker stored, such as the wait cursor set in DoWork.
        Me.Cursor = frmAttente.CurseurDAttente

        ' Closing from here is how the worker ends the window while it is still running.
        If frmAttente.FermerFormAttente Then
          Close()
        End If
      End If
    Catch ex As Exception
      ' Any display error closes the window instead of leaving it in an unknown state.
      Close()
    End Try

  End Sub

  ''' <summary>
  ''' Runs on the UI thread after DoWork; errors are checked in order, the returned result first and
  ''' then the stored exception text, and the report is offered only when neither is present.
  ''' </summary>
  Private Sub bgwImport_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwImport.RunWorkerCompleted
    wLog("BackGroundWorker en état RunWorkerCompleted")

    Dim sResult As String = "OK"

    ' A result that is empty by General.IsEmpty counts as success, the same as Nothing.
    If Not e Is Nothing _
      AndAlso Not e.Result Is Nothing _
      AndAlso Not General.IsEmpty(e.Result, True) Then

      sResult = e.Result
    End If

    Cursor = Cursors.No
    Main.blnFini = True
    ' The wait window closes before any message or report is shown, so those dialogs are not
    ' hidden behind it.
    Close()

    ' An importer's report text is shown and stops here, so no report file is opened.
    If sResult <> "OK" Then
      XtraMessageBox.Show("Erreur lors de l'importation : " & sResult, "Erreur lors de l'importation", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Exit Sub
    End If


    ' The field is cleared after display so a later run of this same form does not show a stale
    ' error.
    If _strErreurBgwImport <> String.Empty Then
      XtraMessageBox.Show(_strErreurBgwImport, "Erreur lors de l'importation", MessageBoxButtons.OK, MessageBoxIcon.Error)
      _strErreurBgwImport = String.Empty
      Exit Sub
    End If

    ' The report dialog appears only when the global flag asks for it and the report file has
    ' content.
    If Main.gblnAfficherRapport Then

      'Afficher le rapport des messages d'erreur lors de l'échec du processus de migration
      Dim f As New FormRapportImportation("")
      Try
        wLog("Ouverture du fichier " & Main.gstrCheminRapportImportation)
        ' The file is opened only to read its length, then closed in the Finally before the dialog
        ' reads it.
        Dim fso As IO.FileStream = IO.File.Open(Main.gstrCheminRapportImportation, IO.FileMode.Open)
        wLog("Fichier ouvert")
        ' Assigning Nothing to an Integer gives 0, so if the length cannot be read the report is
        ' treated as empty.
        Dim longeurStream As Integer = Nothing
        Try
          ' Length is a Long; a file larger than Integer.MaxValue bytes makes this conversion
          ' throw, the Catch logs it, the value stays 0, and no report is shown.
          longeurStream = fso.Length
        Catch ex As Exception
          wLog("Erreur lors du controle de la taille du rapport : " & ex.Message & ex.StackTrace)
        Finally
          fso.Close()
        End Try
        ' For example, a 0-byte report file means nothing was logged and the dialog is skipped.
        If longeurStream > 0 Then
          f.ShowDialog()
        Else
          wLog("Taille du stream = 0 donc on n'affiche pas le rapport")
        End If
      Catch ex As Exception
        ' A missing report file throws on Open and lands here, so the form simply ends without a
        ' report.
        wLog("Erreur bloquante dans " & System.Reflection.MethodBase.GetCurrentMethod.Name & ex.Message & ex.StackTrace)
      End Try

    End If
  End Sub

  ''' <summary>
  ''' Chooses the export from the global module label; the special exports return an error text
  ''' through e.Result, and the others go through ActiverExportation.
  ''' </summary>
  Private Sub bgwExport_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwExport.DoWork

    Try
      ' Resets the shared display state, clearing any close flag left from a previous run, before
      ' the export reports progress.
      Me.clsDonneesUtilisateur.Init()

      'Forcer le curseur à SABLIER
      Me.clsDonneesUtilisateur.CurseurDAttente = Cursors.WaitCursor
      ' "Base de donnees" means an export to an Access database instead of CSV.
      If gstrModuleExp = "Base de donnees" Then
        Me.ActiverExportation(False)
      ElseIf gstrModuleExp = "Relevés" AndAlso gFormatReleves = gEnumFormatReleves.CFONB120 Then
        ' Statement exports in CFONB120 format read the database path, account, company and date
        ' range straight from the export form's controls.
        Dim retour As String = ExportRelevesHelper.ExporterRelevesCFONB(General.TransformeCStr(Main.frmExport.txtCheminBasesDeDonnees.Text, False, True),
                                                General.TransformeCStr(Main.frmExport.cboCompteExport.EditValue, False, True),
                                                General.TransformeCStr(Main.frmExport.cboSocieteExport.EditValue, False, True),
                                                TurboDLL.General.TransformeCDateTime(Main.frmExport.dateDebutReleve.EditValue),
                                                TurboDLL.General.TransformeCDateTime(Main.frmExport.dateFinReleve.EditValue))
        If retour <> "OK" Then
          ' Returning early leaves the error text for bgwExport_RunWorkerCompleted to display.
          e.Result = retour : Return
        End If
      ElseIf gstrModuleExp = "Informations relatives aux sociétés" Then
        Dim retour As String = ExportSocieteHelper.ExporterSocietes(General.TransformeCStr(Main.frmExport.txtCheminBasesDeDonnees.Text, False, True))
        If retour <> "OK" Then
          e.Result = retour : Return
        End If
      ElseIf gstrModuleExp = "Mandats SDD Business to Client" Then
        ' Mandate export is followed by ecrireRapport(Nothing), which runs whatever the result,
        ' before any error is returned.
        Dim retour As String = ExporterMandatsHelper.ExporterMandats(General.TransformeCStr(Main.frmExport.txtCheminBasesDeDonnees.Text, False, True))

        Export.ecrireRapport(Nothing)

        If retour <> "OK" Then
          e.Result = retour : Return
        End If
      Else
        ' Every other module label takes the CSV export path.
        Me.ActiverExportation(True)
      End If

    Catch ex As Exception
      ' The error is shown from the worker thread through the export form's modal message helper;
      ' e.Result stays Nothing, so the completion handler shows nothing more.
      Main.frmExport.XtraMessageBoxModal("Une erreur s'est produite. Détail : " & vbCrLf &
                                         ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

    End Try
  End Sub

  ''' <summary>
  ''' Se déclenche lorsque l'on appelle ReportProgress
  ''' </summary>
  ''' <param name="sender">L'objet ayant généré cet appel</param>
  ''' <param name="e">Champ pointant sur la structure "UserState" ave la propriété progressPercent</param>
  ''' <remarks></remarks>
  Private Sub bgwExport_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwExport.ProgressChanged
    ' Follows the same commands as the import handler, except that the description label is not
    ' updated and values other than 1 and 2 are ignored.
    Try
      If Not IsNothing(e.UserState) Then
        Dim frmAttente As clsDonneesAAfficher = DirectCast(e.UserState, clsDonneesAAfficher)


        ' Only the title is taken from the singleton here.
        DefinirTitreProgression(frmAttente.textTitreProgression)

        ' 2 applies the bar bounds from the singleton; 1 calls Progression with its default -1,
        ' which changes nothing.
        If e.ProgressPercentage = 2 Then
          DefinirParametreProgression(frmAttente.ProgressBarMinimum, frmAttente.ProgressBarMaximum, frmAttente.ProgressBarStep)
        ElseIf e.ProgressPercentage = 1 Then
          Progression()
        End If
        ' The cursor and close flag are applied exactly as in the import handler.
        Me.Cursor = frmAttente.CurseurDAttente
        If frmAttente.FermerFormAttente Then
          Close()
        End If
      End If
    Catch ex As Exception
      ' Any exception is reported through the export form and the window is closed.
      Main.frmExport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans ProgressChanged. Détail : " & vbCrLf & vbCrLf &
                                         ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
      Close()
    End Try
  End Sub

  ''' <summary>
  ''' Se déclenche lorsque bgwExport est terminé
  ''' </summary>
  ''' <param name="sender">L'objet ayant généré cet appel</param>
  ''' <param name="e">Résultat de l'exportation</param>
  ''' <remarks></remarks>
  Private Sub bgwExport_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwExport.RunWorkerCompleted
    ' A non-empty result is an error text from one of the special exports and is shown as it is.
    If Not e.Result Is Nothing AndAlso Not String.IsNullOrEmpty(e.Result) Then
      XtraMessageBox.Show(e.Result)
    End If
    Cursor = Cursors.No
    Main.blnFini = True
    ' After closing, the report dialog always opens, even when the export failed.
    Close()
    Dim FRM As New FormRapportImportation("")
    FRM.ShowDialog()
  End Sub
#End Region
  ''' <summary>
  ''' Stopping the timer keeps Tick from touching the gauge while the form is being torn down; the
  ''' flag is set on every close path, including a user close.
  ''' </summary>
  Private Sub FormAttenteUtilisateur_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    TimerMain.Stop()
    TimerMain.Enabled = False
    Main.blnFini = True
  End Sub

  
    ''' <summary>
    ''' Procédure qui se déclenchera à la fin de chaque INTERVAL défini dans TimeMain
    ''' TimerMain.Interval permet de définir cet intervale
    ''' </summary>
    ''' <param name="sender">Objet initial ayant généré cet appel</param>
    ''' <param name="e">Argument de base</param>
    ''' <remarks></remarks>
    Public Sub Timer_TICK(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerMain.Tick
        ' Errors while drawing are ignored so the animation can never break the import or export.
        Try


            ' With dblPas 10 and a start value of 0, ticks give 10, 20, ..., 100, which is clamped
            ' to 95; the direction then flips and the values run 85, ..., 5, -5, which is clamped
            ' to 5, and so on.
            dblCurrentValue += intSens * dblPas

            'Plutot que utiliser un Timer et gérer les limites de fin et début de progression,
            'utiliser la variable "controleur" intSens qui doit justement contrôler le mouvement de la barre
            If dblCurrentValue > 95 OrElse dblCurrentValue < 5 Then
                ' Reversing the direction at either bound, then clamping, keeps the marker between
                ' 5 and 95.
                intSens *= -1
                If (dblCurrentValue > 95) Then

                    dblCurrentValue = 95

                Else
                    dblCurrentValue = 5
                End If
            End If

      ' The position keeps changing even after a real value arrives; it is simply no longer
      ' written to the gauge.
      If blnEvoluerJaugeAvecTimer Then
        LinearGauge.Scales(0).Value = dblCurrentValue
      End If
    Catch ex As Exception
            'rien à faire sur probleme avec IHM
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Carries everything the workers publish to the wait window: title, task text, bar bounds and
    ''' step, cursor and the close request. A single instance is shared by all forms and all runs,
    ''' so every field keeps its value until someone sets it again or calls Init.
    ''' </summary>
    Friend Class clsDonneesAAfficher

        ''' <summary>
        ''' L'objet clsDonneesAAfficher est un singleton, c'est donc la seule instance à exister.
        ''' Elle est créée lors du premier appel à la propriété getInstance.
        ''' </summary>
        ''' <remarks></remarks>
        Private Shared instance As clsDonneesAAfficher

        ''' <summary>
        ''' Initial values match those that Init restores.
        ''' </summary>
        Dim strTextTitreProgression As String = ""
        Dim strTextLabelActionEnCours As String = ""
        Dim intProgressBarMinimum As Integer = 0
        Dim intProgressBarMaximum As Integer = 100
        Dim intProgressBarStep As Integer = 1
        ''' <summary>
        ''' Cursors.No is the default until a worker sets a wait cursor.
        ''' </summary>
        Dim crCurseurDAttente As Cursor = Cursors.No
        Dim blnVisibleProgresseBar As Boolean = True

        ''' <summary>
        ''' Read by both ProgressChanged handlers; True makes the next progress report close the
        ''' window.
        ''' </summary>
        Private blnFermerFormAttente As Boolean = False


        ''' <summary>
        ''' Private so that getInstance is the only way to obtain an instance.
        ''' </summary>
        Private Sub New()
            'Constructeur vide rendu privé pour instancier un objet clsDonneesAAfficher sans parametres
        End Sub

        ''' <summary>
        ''' Restores every field to its initial value; the export worker calls it at the start,
        ''' while Load resets only the close flag.
        ''' </summary>
        Public Sub Init()
            strTextTitreProgression = ""
            strTextLabelActionEnCours = ""
            intProgressBarMinimum = 0
            intProgressBarMaximum = 100
            intProgressBarStep = 1
            crCurseurDAttente = Cursors.No
            blnVisibleProgresseBar = True
            blnFermerFormAttente = False
        End Sub

        ''' <summary>
        ''' L'objet clsDonneesAAfficher est un singleton, c'est donc la seule instance à exister.
        ''' Elle est créée lors du premier appel à la propriété getInstance.
        ''' </summary>
        ''' <returns>L'unique instance de la classe clsDonneesAAfficher dans l'exécutable</returns>
        ''' <remarks></remarks>
        Public Shared Function getInstance() As clsDonneesAAfficher
            ' Created on first use; the form's field initializer makes that happen when the first
            ' wait window is built.
            If IsNothing(instance) Then
                instance = New clsDonneesAAfficher()
            End If
            Return instance
        End Function

        ''' <summary>
        ''' Applied as the window title on each progress report.
        ''' </summary>
        Public Property textTitreProgression() As String
            Get
                Return strTextTitreProgression
            End Get
            Set(ByVal Value As String)
                strTextTitreProgression = Value
            End Set
        End Property

        ''' <summary>
        ''' Shown as the task description by the import handler only.
        ''' </summary>
        Public Property textLabelActionEnCours() As String
            Get
                Return strTextLabelActionEnCours
            End Get
            Set(ByVal Value As String)
                strTextLabelActionEnCours = Value
            End Set
        End Property

        ''' <summary>
        ''' Copied to the form cursor on each progress report.
        ''' </summary>
        Public Property CurseurDAttente() As Cursor
            Get
                Return crCurseurDAttente
            End Get
            Set(ByVal Value As Cursor)
                crCurseurDAttente = Value
            End Set
        End Property
        ''' <summary>
        ''' Indique si la barre de progression doit être visible
        ''' </summary>
        ''' <remarks></remarks>
        Public Property VisibleProgresseBar() As Boolean
            Get
                ' Not read by the form's handlers shown here.
                Return blnVisibleProgresseBar
            End Get
            Set(ByVal Value As Boolean)
                blnVisibleProgresseBar = Value
            End Set
        End Property

        ''' <summary>
        ''' Together with Maximum and Step, applied only when progress is reported with value 2.
        ''' </summary>
        Public Property ProgressBarMinimum() As Integer
            Get
                Return intProgressBarMinimum
            End Get
            Set(ByVal Value As Integer)
                intProgressBarMinimum = Value
            End Set
        End Property


        ''' <summary>
        ''' Passed to DefinirParametreProgression, which limits it to the progress bar; the gauge
        ''' keeps a maximum of 100.
        ''' </summary>
        Public Property ProgressBarMaximum() As Integer
            Get
                Return intProgressBarMaximum
            End Get
            Set(ByVal Value As Integer)
                intProgressBarMaximum = Value
            End Set
        End Property

        ''' <summary>
        ''' Becomes the progress bar Step on the next value-2 report.
        ''' </summary>
        Public Property ProgressBarStep() As Integer
            Get
                Return intProgressBarStep
            End Get
            Set(ByVal Value As Integer)
                intProgressBarStep = Value
            End Set
        End Property

        ''' <summary>
        ''' Indique au thread de la fenêtre d'attente utilisateur que l'on doit la fermer
        ''' </summary>
        ''' <remarks></remarks>
        Public Property FermerFormAttente() As Boolean
            Get
                ' Stays True until Init runs or Load resets it, so a later form would otherwise
                ' close at its first report.
                Return blnFermerFormAttente
            End Get
            Set(ByVal Value As Boolean)
                blnFermerFormAttente = Value
            End Set
        End Property

    End Class

  ''' <summary>
  ''' Chosen in the constructor from whether folder parameters were given.
  ''' </summary>
  Private Enum EnumTypeImportation
    Fichier
    ''' <summary>
    ''' Dossier makes ActiverImportation hand the work to importerDossier.
    ''' </summary>
    Dossier
  End Enum
End Class

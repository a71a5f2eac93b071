' Prints one letter per SEPA direct debit mandate whose creditor name or creditor identifier (ICS)
' has changed, or for one given mandate. The constructor stores the B2B flag and the mandate id
' and keeps the original text of the two change paragraphs as templates. The report's BeforePrint
' loads the company rows and the mandate rows and sizes the Detail band to the mandate count. Each
' Detail pass then reads the next mandate row through a shared counter, finds the matching company
' and fills the labels.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule

Public Class XR_SDD_Mise_A_Jour_Mandat
    ''' <summary>
    ''' -1 means every mandate that has an old creditor name or ICS; any other value selects only
    ''' that mandate id.
    ''' </summary>
    Private _intMandat As Integer = -1
#Region "Propriétés"
    ''' <summary>
    ''' Mandate rows joined with recipient and recipient domiciliation; one Detail pass is printed
    ''' per row, in row order.
    ''' </summary>
    Private _dtTableInfoMandatDest As DataTable = Nothing
#End Region
#Region "DataTable"
    ''' <summary>
    ''' Company rows joined with their domiciliation and SDD issuer numbers, looked up by
    ''' DOS_EMETTEUR for each mandate.
    ''' </summary>
    Private _dtTableInfoSociete As DataTable = Nothing
#End Region
    ''' <summary>
    ''' Chooses whether mandates are read from the B2B direct debit database or the standard one.
    ''' </summary>
    Private blnIsB2b As Boolean = False
#Region "Variables"
    ''' <summary>
    ''' Templates that still hold the &lt;&lt;...&gt;&gt; placeholders, so each letter starts again
    ''' from the untouched text.
    ''' </summary>
    Private _strModeleTexteNOM As String = Nothing
    Private _strModeleTexteICS As String = Nothing
#End Region

#Region "Initialisations"
    Public Sub New(ByVal blnIsB2bPP As Boolean, Optional ByVal intMandatPP As Integer = -1)
        MyBase.New()

        Try
            InitializeComponent()

            blnIsB2b = blnIsB2bPP
            _intMandat = intMandatPP

            Text10.Text = gstrNomProduit

            'Traduction de l'état
            GeneralRechercherControlATraduireEtat(Me)

            ' Must be captured before any Detail pass, because Detail_BeforePrint overwrites these
            ' label texts and later letters would find no placeholders left.
            _strModeleTexteNOM = lblTexteLettreChangementNOM.Text
            _strModeleTexteICS = lblTexteLettreChangementICS.Text

        Catch ex As Exception
            ' Drops the message's last character and appends the class name, taken from ToString
            ' after its last dot.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

        'traitement du BeforePrint Handles MyBase.BeforePrint
    End Sub
#End Region
#Region "BeforePrint"
    ''' <summary>
    ''' Charge la table des info mandat. Pagehead
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub XR_SDD_Mise_A_Jour_Mandat_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        Dim strRequete As String = Nothing
        'Charge les info société
        strRequete = "SELECT * " & _
                        "FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
                        "WHERE  SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE AND  DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND  NO_EMETTEUR.APPL_CODE='SDD';"
        ' Reloaded on every print, so data changed since construction is picked up.
        _dtTableInfoSociete = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' With no mandate id, only mandates with a non-empty old name or old ICS are selected; a
        ' given id is loaded whatever its old values.
        If _intMandat = -1 Then
            strRequete = " SELECT * FROM  ((DESTINATAIRE INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                                        " INNER JOIN MANDAT ON MANDAT.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE) LEFT JOIN REPERE_DESTINATAIRE ON MANDAT.ID_MANDAT=REPERE_DESTINATAIRE.ID_MANDAT " & _
                                        " WHERE (MANDAT.OLD_CREDITOR_NAME<>'' OR MANDAT.OLD_CREDITOR_ICS<>'') "
            _dtTableInfoMandatDest = BaseDeDonnees.RecupererDonneesBase(strRequete, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)
        Else
            strRequete = " SELECT * FROM  ((DESTINATAIRE INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                                        " INNER JOIN MANDAT ON MANDAT.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE) LEFT JOIN REPERE_DESTINATAIRE ON MANDAT.ID_MANDAT=REPERE_DESTINATAIRE.ID_MANDAT " & _
                                        " WHERE MANDAT.ID_MANDAT=" & _intMandat.ToString
            _dtTableInfoMandatDest = BaseDeDonnees.RecupererDonneesBase(strRequete, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)
        End If
        ' No data source is bound, so the Detail band repeats once per row: 3 mandate rows give 3
        ' Detail passes.
        Detail.RepeatCountOnEmptyDataSource = _dtTableInfoMandatDest.Rows.Count
        ' Resets the row cursor so a new print starts at the first mandate row.
        _intCompteurMandat = 0
    End Sub
#End Region
    ''' <summary>
    ''' Corp report. Charge les info par rapport a la ligne du dataTable.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private _intCompteurMandat As Integer = 0
    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        If Not IsNothing(_dtTableInfoMandatDest) AndAlso _dtTableInfoMandatDest.Rows.Count > 0 Then
            Dim dtLigneSoc() As DataRow = Nothing

            ' The company is matched by equating its issuer number (DOS_EMETTEUR) with the
            ' mandate's MANDAT_ICS.
            dtLigneSoc = _dtTableInfoSociete.Select("DOS_EMETTEUR='" & _dtTableInfoMandatDest.Rows(_intCompteurMandat)("MANDAT_ICS").ToString & "'")
            ' With no matching company the letter is cancelled, but the counter still advances so
            ' the next pass reads the next row.
            If dtLigneSoc.Length = 0 Then
                _intCompteurMandat += 1
                e.Cancel = True
                Exit Sub
            End If
            lblSOC_NOM.Text = dtLigneSoc(0)("SOC_NOM").ToString
            lblSOC_AD1.Text = dtLigneSoc(0)("SOC_AD1").ToString
            lblSOC_AD2.Text = dtLigneSoc(0)("SOC_AD2").ToString
            lblSOC_SIRET.Text = dtLigneSoc(0)("SOC_SIRET").ToString
            lblSOC_CPSOC_VILLE.Text = dtLigneSoc(0)("SOC_CP").ToString & " " & dtLigneSoc(0)("SOC_VILLE").ToString

            lblDOS_EMETTEUR.Text = dtLigneSoc(0)("DOS_EMETTEUR").ToString

            lblMANDAT_REF.Text = _dtTableInfoMandatDest.Rows(_intCompteurMandat)("MANDAT_REF").ToString
            lblDEST_RS.Text = _dtTableInfoMandatDest.Rows(_intCompteurMandat)("DEST_RS").ToString
            lblDEST_AD1.Text = _dtTableInfoMandatDest.Rows(_intCompteurMandat)("DEST_AD1").ToString
            lblDEST_AD2.Text = _dtTableInfoMandatDest.Rows(_intCompteurMandat)("DEST_AD2").ToString
            lblDEST_MAIL.Text = _dtTableInfoMandatDest.Rows(_intCompteurMandat)("DEST_MAIL").ToString
            ' Read under its table-qualified name, as the joined result names this column.
            lblDEST_REF.Text = _dtTableInfoMandatDest.Rows(_intCompteurMandat)("DESTINATAIRE.DEST_REF").ToString

            ' The name-change paragraph is shown only when the old name is non-blank after
            ' trimming; for a blank name it is hidden.
            If Trim(_dtTableInfoMandatDest.Rows(_intCompteurMandat)("OLD_CREDITOR_NAME").ToString) <> "" Then
                lblTexteLettreChangementNOM.Text = Replace(_strModeleTexteNOM, "<<OLD_CREDITOR_NAME>>", _dtTableInfoMandatDest.Rows(_intCompteurMandat)("OLD_CREDITOR_NAME").ToString)
                lblTexteLettreChangementNOM.Text = Replace(lblTexteLettreChangementNOM.Text, "<<SOC_NOM>>", dtLigneSoc(0)("SOC_NOM").ToString)
                lblTexteLettreChangementNOM.Visible = True
            Else : lblTexteLettreChangementNOM.Visible = False
            End If

            ' The ICS paragraph follows the same rule: a whitespace-only old ICS hides it.
            If Trim(_dtTableInfoMandatDest.Rows(_intCompteurMandat)("OLD_CREDITOR_ICS").ToString) <> "" Then
                lblTexteLettreChangementICS.Text = Replace(_strModeleTexteICS, "<<DOS_EMETTEUR>>", dtLigneSoc(0)("DOS_EMETTEUR").ToString)
                lblTexteLettreChangementICS.Text = Replace(lblTexteLettreChangementICS.Text, "<<OLD_CREDITOR_ICS>>", _dtTableInfoMandatDest.Rows(_intCompteurMandat)("OLD_CREDITOR_ICS").ToString)
                lblTexteLettreChangementICS.Visible = True
            Else : lblTexteLettreChangementICS.Visible = False
            End If

            ' Moves the shared cursor to the next mandate row for the next Detail pass.
            _intCompteurMandat = _intCompteurMandat + 1

        End If
    End Sub

    Private Sub PageHeader_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageHeader.BeforePrint
        ' Prints the current date and time on each page header when the page is rendered.
        lblDate.Text = Now.ToString
    End Sub
End Class

' Prints one letter per direct-debit mandate, each in its own detail band, showing the creditor
' company, the debtor, the IBAN and, when a first AVP date exists, a paragraph with that date,
' amount and currency. The constructor records which mandate to print and keeps the translated
' letter templates. The report's BeforePrint then loads the company rows and the mandate rows and
' sets how many times the detail band repeats. Each detail print reads the next mandate row
' through a shared counter and matches it to a company by emitter number.
Imports TurboDLL
Imports TurboDLL.AccesModules

Public Class XR_SDD_Migrer_AVP_Vers_Mandat

    '---------------------------------------------------------------------------------------
    ' Procédure : XR_SDD_Migrer_AVP_Vers_Mandat
    ' Date      : 01/09/2014
    ' Objet     : Constructeur
    '---------------------------------------------------------------------------------------

    Public Sub New(Optional intMandatPP As Integer = -1)
        MyBase.New()

        Try
            '
            ' Required for Windows Form Designer support
            '
            InitializeComponent()

            ' -1 selects every mandate flagged for migration; any other value selects only the
            ' mandate with that ID.
            _intMandat = intMandatPP

            ' Titre de l'état
            Text10.Text = gstrNomProduit

            Call GeneralRechercherControlATraduireEtat(Me)

            ' The letters' texts with their placeholders, translated, which each letter fills anew.
            _strTexteLettre = lblTexteLettre.Text
            _strTexteLettre2 = lblTexteLettre2.Text

        Catch ex As Exception
            ' The inner message loses its last character and gets the short class name appended,
            ' taken after the last dot of the full type name, e.g.
            ' "Ns.XR_SDD_Migrer_AVP_Vers_Mandat" gives "XR_SDD_Migrer_AVP_Vers_Mandat".
            Throw New Exception((ex.Message.Remove(ex.Message.Length - 1) & " dans la création de ") + Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    '---------------------------------------------------------------------------------------
    ' Procédure : XR_SDD_Migrer_AVP_Vers_Mandat_BeforePrint
    ' Date      : 01/09/2014
    '---------------------------------------------------------------------------------------

    Private Sub XR_SDD_Migrer_AVP_Vers_Mandat_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        Dim strSql As String = vbNullString


        ' Gives one row per company, bank domiciliation and emitter number for the SDD
        ' application; Detail_BeforePrint matches a mandate's ICS against DOS_EMETTEUR here.
        strSql = "SELECT * " & _
        "FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
        "WHERE " & _
        " SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE AND " & _
        " DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND " & _
        " NO_EMETTEUR.APPL_CODE='SDD';"

        _dtTableInfoSociete = RecupererDonneesBase(strSql, ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)


        ' The LEFT JOIN keeps mandates that have no REPERE_DESTINATAIRE row, so they still get a
        ' letter.
        If _intMandat = -1 Then
            strSql = " SELECT * " & _
                    "FROM  ((DESTINATAIRE INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                    " INNER JOIN MANDAT ON MANDAT.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE) LEFT JOIN REPERE_DESTINATAIRE ON MANDAT.ID_MANDAT=REPERE_DESTINATAIRE.ID_MANDAT " & _
                    " WHERE MANDAT.MIGRATION=TRUE "
        Else
            strSql = " SELECT * " & _
                    "FROM  ((DESTINATAIRE INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                    " INNER JOIN MANDAT ON MANDAT.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE) LEFT JOIN REPERE_DESTINATAIRE ON MANDAT.ID_MANDAT=REPERE_DESTINATAIRE.ID_MANDAT " & _
                    " WHERE MANDAT.ID_MANDAT=" & _intMandat.ToString
        End If

        _dtTableInfoMandatDest = RecupererDonneesBase(strSql, ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' No data source is bound, so the detail band repeats once per mandate row: 5 rows give 5
        ' bands, and 0 rows give no letters.
        Detail.RepeatCountOnEmptyDataSource = _dtTableInfoMandatDest.Rows.Count

    End Sub

    '---------------------------------------------------------------------------------------
    ' Procédure : Detail_BeforePrint
    ' Date      : 01/09/2014
    '---------------------------------------------------------------------------------------

    Private Sub Detail_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        Dim drSociete() As DataRow = Nothing

        If Not IsNothing(_dtTableInfoMandatDest) Then
            If _dtTableInfoMandatDest.Rows.Count > 0 Then
                ' Each repetition of the band takes the row at the counter, so the counter must
                ' stay below the row count.
                If _intCompteurMandat < _dtTableInfoMandatDest.Rows.Count Then

                    ' When no company has this ICS as its emitter number, that band is cancelled.
                    ' The counter still advances, so the next repetition takes the next mandate
                    ' instead of retrying this one.
                    drSociete = SelectionTable(_dtTableInfoSociete, "DOS_EMETTEUR='" & _dtTableInfoMandatDest.Rows(_intCompteurMandat)("MANDAT_ICS").ToString & "'", "")
                    If drSociete.Length = 0 Then
                        _intCompteurMandat += 1
                        e.Cancel = True
                        Exit Sub
                    End If

                    ' Only the first matching company row is used if several share the emitter
                    ' number.
                    lblSOC_NOM.Text = drSociete(0)("SOC_NOM").ToString
                    lblSOC_AD1.Text = drSociete(0)("SOC_AD1").ToString
                    lblSOC_AD2.Text = drSociete(0)("SOC_AD2").ToString
                    lblSOC_SIRET.Text = drSociete(0)("SOC_SIRET").ToString
                    lblSOC_CPSOC_VILLE.Text = drSociete(0)("SOC_CP").ToString & " " & drSociete(0)("SOC_VILLE").ToString
                    lblDOS_EMETTEUR.Text = drSociete(0)("DOS_EMETTEUR").ToString

                    lblMANDAT_REF.Text = _dtTableInfoMandatDest.Rows(_intCompteurMandat)("MANDAT_REF").ToString
                    lblDEST_RS.Text = _dtTableInfoMandatDest.Rows(_intCompteurMandat)("DEST_RS").ToString
                    lblDEST_AD1.Text = _dtTableInfoMandatDest.Rows(_intCompteurMandat)("DEST_AD1").ToString
                    lblDEST_AD2.Text = _dtTableInfoMandatDest.Rows(_intCompteurMandat)("DEST_AD2").ToString
                    lblDEST_MAIL.Text = _dtTableInfoMandatDest.Rows(_intCompteurMandat)("DEST_MAIL").ToString
                    lblDEST_REF.Text = _dtTableInfoMandatDest.Rows(_intCompteurMandat)("DEST_REF").ToString
                    ' The saved template is used rather than the label's current text, because the
                    ' previous letter has already replaced the placeholder.
                    lblTexteLettre.Text = Replace(_strTexteLettre, "<<DOD_IBAN>>", GeneralFormaterIbanBban(_dtTableInfoMandatDest.Rows(_intCompteurMandat)("DOD_IBAN").ToString, ListeTypeIban.IBAN, ""))

                    ' The second paragraph is shown only when the first AVP date is not null. Its
                    ' placeholders are filled in turn: the date as dd/MM/yyyy, then the amount
                    ' with 2 decimals, then the currency.
                    If Not IsDBNull(_dtTableInfoMandatDest.Rows(_intCompteurMandat)("DEST_PREMIER_AVP")) AndAlso Not IsNothing(_dtTableInfoMandatDest.Rows(_intCompteurMandat)("DEST_PREMIER_AVP").ToString) Then
                        lblTexteLettre2.Visible = True
                        lblTexteLettre2.Text = Replace(_strTexteLettre2, "<<DEST_PREMIER_AVP>>", Format(_dtTableInfoMandatDest.Rows(_intCompteurMandat)("DEST_PREMIER_AVP"), "dd/MM/yyyy"))
                        lblTexteLettre2.Text = Replace(lblTexteLettre2.Text, "<<DEST_MONTANT>>", FormaterMontant(_dtTableInfoMandatDest.Rows(_intCompteurMandat)("DEST_MONTANT").ToString, 2))
                        lblTexteLettre2.Text = Replace(lblTexteLettre2.Text, "<<DEST_DEVISE>>", _dtTableInfoMandatDest.Rows(_intCompteurMandat)("DEST_DEVISE").ToString)
                    Else
                        lblTexteLettre2.Visible = False
                    End If


                    ' The counter moves on only after every label is filled from the current row.
                    _intCompteurMandat += 1
                End If
            End If
        End If


    End Sub

    '---------------------------------------------------------------------------------------
    ' Procédure : PageHeader_BeforePrint
    ' Date      : 01/09/2014
    '---------------------------------------------------------------------------------------

    Private Sub PageHeader_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PageHeader.BeforePrint

        ' The print time uses the current culture's default date and time format.
        lblDate.Text = Now.ToString

    End Sub

    ''' <summary>
    ''' The mandate selector kept by the constructor; -1 means all mandates marked for migration.
    ''' </summary>
    Private _intMandat As Integer = -1
    Private _dtTableInfoMandatDest As DataTable = Nothing
    Private _dtTableInfoSociete As DataTable = Nothing
    ''' <summary>
    ''' Index of the next mandate row that a detail band will read.
    ''' </summary>
    Private _intCompteurMandat As Integer = 0
    Private _strTexteLettre As String = Nothing
    Private _strTexteLettre2 As String = Nothing

End Class

' Prints a recipient detail report with no bound data source, driving every band from
' DataTableDestinataire in event handlers. The report-level BeforePrint fills the recipient labels
' from the first row only, counts the distinct accounts (DOD_CODE) and sets the account band's
' repeat count. Each account print then moves intPositionComptePrecedent to the next account and
' loads that account's group rows into drListeGroupe. Each group print walks drListeGroupe through
' intPositionGroupePrecedent. The handlers share these position fields and rely on the report
' raising them in that order.
Imports TurboDLL

Public Class XR_SDD_DestinatairesDetail
    Private strTitre As String = ""
    Private strNomSoc As String = ""
    Private strNbLignes As String = ""
    Private DataTableDestinataire As DataTable = Nothing
    ''' <summary>
    ''' Row index of the account printed last; -1 means none yet, and it is reset at each report
    ''' print.
    ''' </summary>
    Private intPositionComptePrecedent As Integer = -1
    ''' <summary>
    ''' Group rows of the current account, refilled for every account and read by the group band
    ''' handler.
    ''' </summary>
    Private drListeGroupe() As DataRow
    ''' <summary>
    ''' Index in drListeGroupe printed last; set back to -1 whenever a new account is selected.
    ''' </summary>
    Private intPositionGroupePrecedent As Integer = -1

    Public Sub New(ByVal dTablePP As DataTable, ByVal Titre As String, ByVal NomSoc As String, ByVal NbLignes As String)
        MyBase.New()
        Try
            InitializeComponent()
            DataTableDestinataire = dTablePP
            strTitre = Titre
            strNomSoc = NomSoc
            strNbLignes = NbLignes
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
            Me.Text12.Text = gstrNomProduit

        Catch ex As Exception
            ' Rethrows with the message minus its last character, followed by the class's short
            ' name taken after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        intPositionComptePrecedent = -1
        Dim intNbLignes As Integer = 0
        Dim boolPremier As Boolean = False
        Dim intCodeCompte As Integer = -1
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        Me.lblTitre.Text = strTitre
        Me.lblNomSoc.Text = Traduire("Société :") & " " & strNomSoc
        ' Counting needs the rows sorted by DOD_CODE, since only changes between consecutive rows
        ' are counted: codes 5,5,7,5 give 3 accounts. DOD_CODE must hold an Integer for
        ' DirectCast.
        For Each drDestinataire As DataRow In DataTableDestinataire.Rows
            If boolPremier = False Then
                boolPremier = True
                Me.lblDestCode.Text = TurboDLL.General.TransformeCStr(drDestinataire.Item("DEST_CODE"), False, True)
                Me.lblDestRs.Text = TurboDLL.General.TransformeCStr(drDestinataire.Item("DEST_RS"), False, True)
                Me.lblDestRef.Text = TurboDLL.General.TransformeCStr(drDestinataire.Item("DEST_REF"), False, True)
                Me.lblDestAd1.Text = TurboDLL.General.TransformeCStr(drDestinataire.Item("DEST_AD1"), False, True)
                Me.lblDestAd2.Text = TurboDLL.General.TransformeCStr(drDestinataire.Item("DEST_AD2"), False, True)
                Me.lblPaysDest.Text = TurboDLL.General.TransformeCStr(drDestinataire.Item("PAYS_DEST"), False, True)
                Me.lblDestMail.Text = TurboDLL.General.TransformeCStr(drDestinataire.Item("DEST_MAIL"), False, True)

                intCodeCompte = DirectCast(drDestinataire.Item("DOD_CODE"), Integer)
                ' A first row with code -1 is not counted, so codes -1,5 give 1 account.
                If intCodeCompte <> -1 Then
                    intNbLignes += 1
                End If
            Else
                If intCodeCompte <> DirectCast(drDestinataire.Item("DOD_CODE"), Integer) Then
                    intCodeCompte = DirectCast(drDestinataire.Item("DOD_CODE"), Integer)
                    intNbLignes += 1
                End If
            End If
        Next
        Me.DetailCompte.RepeatCountOnEmptyDataSource = intNbLignes
        Me.DetailCompte.PrintOnEmptyDataSource = True
        ' With no account, the account band is hidden and the DetailNoCompte band is shown in its
        ' place.
        If intNbLignes = 0 Then
            Me.DetailCompte.Visible = False
            Me.DetailNoCompte.Visible = True
        Else
            Me.DetailCompte.Visible = True
            Me.DetailCompte.RepeatCountOnEmptyDataSource = intNbLignes
            Me.DetailCompte.PrintOnEmptyDataSource = True
            Me.DetailNoCompte.Visible = False
        End If
    End Sub

    Private Sub DetailCompte_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCompte.BeforePrint
        Dim i As Integer = 0
        Dim intCodeCompte As Integer = -1

        For i = 0 To DataTableDestinataire.Rows.Count - 1
            ' The first call takes row 0. Later calls take the first row after the previous one
            ' whose DOD_CODE differs from it, so codes 5,5,7 give rows 0 and then 2. If no such
            ' row exists, the labels keep their earlier values.
            If intPositionComptePrecedent = -1 OrElse (i > intPositionComptePrecedent AndAlso DirectCast(DataTableDestinataire.Rows.Item(i)("DOD_CODE"), Integer) <> DirectCast(DataTableDestinataire.Rows.Item(intPositionComptePrecedent)("DOD_CODE"), Integer)) Then
                intPositionComptePrecedent = i
                Me.lblDodAgence.Text = TurboDLL.General.TransformeCStr(DataTableDestinataire.Rows.Item(i)("DOD_AGENCE"), False, True)
                Me.lblBqeNom.Text = TurboDLL.General.TransformeCStr(DataTableDestinataire.Rows.Item(i)("BQE_NOM"), False, True)
                Me.lblPaysBanque.Text = TurboDLL.General.TransformeCStr(DataTableDestinataire.Rows.Item(i)("PAYS_BANQUE"), False, True)
                Me.lblBqeBic.Text = TurboDLL.General.TransformeCStr(DataTableDestinataire.Rows.Item(i)("BQE_BIC"), False, True)
                Me.lblDodIban2.Text = TurboDLL.General.TransformeCStr(DataTableDestinataire.Rows.Item(i)("DOD_IBAN2"), False, True)
                ' Groupe
                drListeGroupe = DataTableDestinataire.Select("DOD_CODE= " & DataTableDestinataire.Rows.Item(i)("DOD_CODE").ToString() & " AND DEST_REPERE IS NOT NULL AND DEST_REPERE<>''")
                intPositionGroupePrecedent = -1
                If drListeGroupe.Length = 0 Then
                    Me.DetailGroupe.Visible = False
                    Me.DetailNoGroupe.Visible = True
                Else
                    ' Si pas d'enregistrement de groupe détail avec 2 occurences apparait
                    Me.DetailGroupe.Visible = True
                    ' The repeat count equals the number of group rows, so the group handler runs
                    ' once per row.
                    Me.DetailGroupe.RepeatCountOnEmptyDataSource = drListeGroupe.Length
                    Me.DetailGroupe.PrintOnEmptyDataSource = True
                    Me.DetailNoGroupe.Visible = False
                End If
                Exit For
            End If
        Next
    End Sub

    Private Sub DetailGroup_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailGroupe.BeforePrint
        ' Pas de test car pas d'enregistrement groupe sans account
        Dim i As Integer = 0
        Dim intCodeCompte As Integer = -1

        ' Starting from -1, each call takes the first index above the previous one, so successive
        ' prints show rows 0, 1, 2 and so on.
        For i = 0 To DetailGroupe.RepeatCountOnEmptyDataSource - 1
            If i > intPositionGroupePrecedent Then
                intPositionGroupePrecedent = i
                ' The amount falls back to 0 and is shown with thousands grouping and two decimals
                ' in the current culture, so 1234.5 prints as 1,234.50 under English settings.
                Me.lblGroupeDestRepereDestMontantDestDevise.Text = Traduire("Groupe") & ChrW(32) & TurboDLL.General.TransformeCStr(drListeGroupe(i)("DEST_REPERE"), False, True) & " : " & Format(TurboDLL.General.TransformeCDbl(drListeGroupe(i)("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00") & ChrW(32) & TurboDLL.General.TransformeCStr(drListeGroupe(i)("DEST_DEVISE"), False, True)
                Me.lblDestRefId.Text = TurboDLL.General.TransformeCStr(drListeGroupe(i)("DEST_REF_ID"), False, True)
                Me.lblDestRI.Text = TurboDLL.General.TransformeCStr(drListeGroupe(i)("DEST_RI"), False, True)
                Exit For
            End If
        Next
    End Sub
End Class

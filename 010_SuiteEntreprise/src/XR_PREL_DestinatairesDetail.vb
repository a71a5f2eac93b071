' Prints a detail sheet for one recipient from a DataTable in which each row holds the recipient
' fields, one account (DOD_CODE) and an optional group marker. The report's BeforePrint fills the
' header and counts the accounts, and that count sets how often the account band repeats. Each
' account band print picks the next account and sets how many group bands follow, and each group
' band print picks the next group row. The position fields carry state between these events, so
' rows should be ordered by DOD_CODE.
Imports TurboDLL.General

Public Class XR_PREL_DestinatairesDetail

    ''' <summary>
    ''' Company name shown after the "Société :" label, set once by the constructor.
    ''' </summary>
    Dim strNomSoc As String = ""
    ''' <summary>
    ''' Rows for the single recipient, read by every handler; the header reads row 0, so at least
    ''' one row is required.
    ''' </summary>
    Dim DataTableDestinataire As DataTable = Nothing

#Region " Code généré par le Concepteur de composants "

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String)
        MyBase.New()

        Try
            'Cet appel est requis par le Concepteur de composants.
            InitializeComponent()

            'Ajoutez une initialisation quelconque après l'appel InitializeComponent()
            DataTableDestinataire = dTablePP
            strNomSoc = strNomSocPP

            Text12.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Rewraps setup errors: the inner message loses its last character and gains the class
            ' name taken after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub


#End Region

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        Dim intLigne As Integer = 0
        Dim booPremierDest As Boolean = False
        Dim intDestCodeCpte As Integer = -1
        ' Reset here so that a new print run makes the account band start again from row 0.
        intPositionComptePrecedent = -1

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblSociete.Text = Traduire("Société :") & " " & strNomSoc

        lblTitre.Text = Traduire("Détail du destinataire :") & " " & TransformeCStr(DataTableDestinataire.Rows(0)("DEST_CODE"), False, True)

        'Boucle d'alimentation de chaque destinataires exauto et/ou au repère 0
        Dim drRow As DataRow
        ' Counts accounts by changes of DOD_CODE between consecutive rows, e.g. codes 4,4,9 give
        ' 2, while a first row coded -1 is not counted, so -1,-1,3 gives 1.
        For Each drRow In DataTableDestinataire.Rows
            If booPremierDest = False Then
                booPremierDest = True
                'Entete de fiche destinataire

                lblCodeDestinataire.Text = TransformeCStr(drRow("DEST_CODE"), False, True)
                lblRaisonSociale.Text = TransformeCStr(drRow("DEST_RS"), False, True)

                If TransformeCStr(drRow("DEST_AD2"), False, True) = "" Then
                    lblAdresse.Text = TransformeCStr(drRow("DEST_AD1"), False, True) & vbCrLf & TransformeCStr(drRow("DEST_CP"), False, True) & " " & TransformeCStr(drRow("DEST_VILLE"), False, True)
                Else
                    'Adresse du destinataire
                    lblAdresse.Text = TransformeCStr(drRow("DEST_AD1"), False, True) & vbCrLf & TransformeCStr(drRow("DEST_AD2"), False, True) & vbCrLf & TransformeCStr(drRow("DEST_CP"), False, True) & " " & TransformeCStr(drRow("DEST_VILLE"), False, True)

                End If


                'Numéro de téléphone
                lblTelephone.Text = TransformeCStr(drRow("DEST_TEL"), False, True)

                ' DirectCast needs a boxed Integer here, so a DBNull account code throws.
                intDestCodeCpte = DirectCast(drRow("DOD_CODE"), Integer)

                If intDestCodeCpte <> -1 Then
                    intLigne = intLigne + 1
                End If

            Else

                If intDestCodeCpte <> DirectCast(drRow("DOD_CODE"), Integer) Then
                    intDestCodeCpte = DirectCast(drRow("DOD_CODE"), Integer)
                    intLigne = intLigne + 1
                End If

            End If
        Next

        'Création du nombre de ligne de compte
        DetailCompte.RepeatCountOnEmptyDataSource = intLigne
        ' The account band has no data of its own, so this repeat count alone sets how many times
        ' it prints.
        DetailCompte.PrintOnEmptyDataSource = True

    End Sub

    ''' <summary>
    ''' Index of the row whose account was printed last; -1 means none yet.
    ''' </summary>
    Dim intPositionComptePrecedent As Integer = -1
    Private Sub DetailCompte_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCompte.BeforePrint
        Dim i As Integer

        For i = 0 To DataTableDestinataire.Rows.Count - 1

            ' Takes row 0 on the first call, else the first later row whose code differs from the
            ' previous one, e.g. codes 4,4,9 with previous 0 select index 2.
            If intPositionComptePrecedent = -1 OrElse (i > intPositionComptePrecedent AndAlso DirectCast(DataTableDestinataire.Rows(i)("DOD_CODE"), Integer) <> DirectCast(DataTableDestinataire.Rows(intPositionComptePrecedent)("DOD_CODE"), Integer)) Then

                intPositionComptePrecedent = i
                ' Makes the group band restart at the first group of the new account.
                intPositionGroupePrecedent = -1

                lblLibelle.Text = TransformeCStr(DataTableDestinataire.Rows(i)("DOD_AGENCE"), False, True)
                lblRIB.Text = TransformeCStr(DataTableDestinataire.Rows(i)("DOD_RIB"), False, True)


                ' Groups are this account's rows with a non-empty DEST_REPERE; the code is
                ' inserted as text into the filter.
                drListeGroupe = DataTableDestinataire.Select("DOD_CODE= " + DataTableDestinataire.Rows(i)("DOD_CODE").ToString + " AND DEST_REPERE IS NOT NULL AND DEST_REPERE<>''")
                If drListeGroupe.Length = 0 Then
                    DetailGroupe.Visible = False
                    DetailNoGroupe.Visible = True
                Else

                    'Affichage des groupes
                    DetailGroupe.Visible = True
                    DetailGroupe.RepeatCountOnEmptyDataSource = drListeGroupe.Length
                    DetailGroupe.PrintOnEmptyDataSource = True

                    DetailNoGroupe.Visible = False

                End If
                Exit For
            End If

        Next i

    End Sub

    Dim drListeGroupe() As DataRow
    ''' <summary>
    ''' Index into drListeGroupe last printed; -1 means none yet.
    ''' </summary>
    Dim intPositionGroupePrecedent As Integer = -1
    Private Sub DetailGroupe_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailGroupe.BeforePrint
        Dim i As Integer

        ' The first index above the previous one is previous+1, so each group band print advances
        ' one row: -1, 0, 1.
        For i = 0 To DetailGroupe.RepeatCountOnEmptyDataSource - 1
            If i > intPositionGroupePrecedent Then
                ' The amount uses the current culture's group separator and two decimals, and gets
                ' the Prél.Auto suffix only when DEST_AUTO reads "True".
                intPositionGroupePrecedent = i

                'Ajout du groupe
                If TransformeCStr(drListeGroupe(i)("DEST_AUTO"), False, True) = "True" Then
                    'lignes provenant des prélèvements automatiques
                    lblGroupe.Text = "Groupe " & TransformeCStr(drListeGroupe(i)("DEST_REPERE"), False, True) & " : " & Format(TransformeCDbl(drListeGroupe(i)("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR Prél.Auto"
                Else
                    'lignes ne provenant pas des prélèvements automatiques
                    lblGroupe.Text = "Groupe " & TransformeCStr(drListeGroupe(i)("DEST_REPERE"), False, True) & " : " & Format(TransformeCDbl(drListeGroupe(i)("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR"
                End If
                Exit For
            End If
        Next
    End Sub
End Class

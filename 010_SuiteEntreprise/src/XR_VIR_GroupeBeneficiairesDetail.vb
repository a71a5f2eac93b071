' Prints the detail sheet for one transfer beneficiary. The constructor keeps the caller's table
' and the company and group names in fields. The BeforePrint handler then reads only the first row
' of that table into the labels, including a count of remaining transfers. The table must hold at
' least one row before the report prints.
Option Strict Off
Option Explicit On
Imports TurboDLL.General

Public Class XR_VIR_GroupeBeneficiairesDetail

    Private viewDataView As DataView = Nothing

    Private strNomSoc As String = ""
    Private strGroupe As String = ""

    Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strGroupePP As String)
        MyBase.New()

        Try

            InitializeComponent()

            ' In language-administration mode construction stops here, so viewDataView stays
            ' Nothing and the names stay empty.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub

            viewDataView = New DataView(dTablePP)

            strNomSoc = strNomSocPP
            strGroupe = strGroupePP

            Me.Name = "XR_VIR_GroupeBeneficiairesDetail"

            Try
            Catch Ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Text12.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ExceptionCreationFeuille As Exception
            'Tres important, sinon l'initialisation va etre incomplete lorsque l'on ajoutera cette form a la collection de l'objet "General"
            Throw New Exception(ExceptionCreationFeuille.Message.Remove(ExceptionCreationFeuille.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    ''' <summary>
    ''' Fields are filled at print time, so the date label shows when printing happened, not when
    ''' the report was built.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint


        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblTitre.Text = Traduire("Détail du destinataire :") & " " & TransformeCStr(viewDataView(0)("BENEF_RS"), False, True)
        lblNomSoc.Text = Traduire("Société :") & " " & strNomSoc
        lblGroupe.Text = Traduire("Groupe :") & " " & strGroupe

        ' Or evaluates both conversions. An empty or zero period hides the Detail1 band, yet the
        ' labels below are still filled.
        If TransformeCStr(viewDataView(0)("BENEF_PERIODICITE"), False, True) = "" Or TransformeCInt(viewDataView(0)("BENEF_PERIODICITE"), 0) = 0 Then
            ' si periodicite a zero alors pas de virement automatique
            Detail1.Visible = False
        End If

        lblBENEF_CODE.Text = TransformeCStr(viewDataView(0)("BENEF_CODE"), False, True)
        lblBENEF_RS.Text = TransformeCStr(viewDataView(0)("BENEF_RS"), False, True)

        ' The second address line is inserted only when non-empty, so no blank line appears.
        ' Postcode and city always share the last line.
        If TransformeCStr(viewDataView(0)("BENEF_AD2"), False, True) <> "" Then
            lblAdresse.Text = TransformeCStr(viewDataView(0)("BENEF_AD1"), False, True) _
             & vbCrLf & TransformeCStr(viewDataView(0)("BENEF_AD2"), False, True) _
             & vbCrLf & TransformeCStr(viewDataView(0)("BENEF_CP"), False, True) _
             & " " & TransformeCStr(viewDataView(0)("BENEF_VILLE"), False, True)
        Else
            lblAdresse.Text = TransformeCStr(viewDataView(0)("BENEF_AD1"), False, True) _
             & vbCrLf & TransformeCStr(viewDataView(0)("BENEF_CP"), False, True) _
             & " " & TransformeCStr(viewDataView(0)("BENEF_VILLE"), False, True)
        End If

        lblBENEF_TEL.Text = TransformeCStr(viewDataView(0)("BENEF_TEL"), False, True)

        lblDOB_AGENCE.Text = TransformeCStr(viewDataView(0)("DOB_AGENCE"), False, True)
        lblDOB_RIB.Text = TransformeCStr(viewDataView(0)("DOB_RIB"), False, True)
        lblBENEF_MONTANT.Text = TransformeCStr(viewDataView(0)("BENEF_MONTANT"), False, True) & " EUR "
        lblBENEF_LIBELLE.Text = TransformeCStr(viewDataView(0)("BENEF_LIBELLE"), False, True)
        lblBENEF_REF.Text = TransformeCStr(viewDataView(0)("BENEF_REF"), False, True)

        lblPeriodicite.Text = TransformeCStr(viewDataView(0)("BENEF_PERIODICITE"), False, True)
        ' Only periods 1 and 3 get names. Any other value prints as a month count, e.g. 6 gives "6
        ' mois".
        If TransformeCInt(viewDataView(0)("BENEF_PERIODICITE"), 0) = 1 Then
            lblPeriodicite.Text = "mensuelle"
        ElseIf TransformeCInt(viewDataView(0)("BENEF_PERIODICITE"), 0) = 3 Then
            lblPeriodicite.Text = "trimsetrielle"
        Else
            lblPeriodicite.Text = TransformeCStr(viewDataView(0)("BENEF_PERIODICITE"), False, True) & " mois"
        End If

        lblPremierAvp.Text = TransformeCStr(viewDataView(0)("BENEF_PREMIER_VIR"), False, True)

        ' An explicit transfer count takes priority over the end date. With neither a count nor an
        ' end date, the transfer is shown as permanent.
        If TransformeCInt(viewDataView(0)("BENEF_NB_VIR"), 0) <> 0 Then
            lblDuree.Text = TransformeCStr(viewDataView(0)("BENEF_NB_VIR"), False, True) & " virements en tout"
        ElseIf TransformeCStr(viewDataView(0)("BENEF_FIN_VIR"), False, True) = "" Then
            lblDuree.Text = Traduire("Virement permanent")
        Else
            lblDuree.Text = Traduire("Dernier virement en") & " " & MonthName(Month(viewDataView(0)("BENEF_FIN_VIR"))) & " " & Year(viewDataView(0)("BENEF_FIN_VIR"))
        End If

        Dim nbVirEffectue As Integer = 0
        Dim nbVirRestant As Integer = 0
        ' Missing values convert to 0. The zero-period case is filtered out below before any
        ' division by intPeriodicite.
        Dim intPeriodicite As Integer = TransformeCInt(viewDataView(0)("BENEF_PERIODICITE"), 0)
        Dim intNbVirement1 As Integer = TransformeCInt(viewDataView(0)("BENEF_NB_VIR"), 0)
        Dim strAffichage As String = "-"
        ' A permanent transfer (no count and no end date) or a zero period keeps "-" as the remaining count.
        If (intNbVirement1 = 0 And TransformeCStr(viewDataView(0)("BENEF_FIN_VIR"), False, True) = "") Or intPeriodicite = 0 Then
        Else
            ' Transfers done are counted only when a last-executed date exists; otherwise 0 are
            ' done. The months from the first transfer to that date are divided by the period,
            ' truncated, plus one for the first transfer. Example: 7 months with period 3 gives
            ' Fix(7 / 3) + 1 = 3.
            If TransformeCStr(viewDataView(0)("BENEF_TOP_DATE"), False, True) <> "" Then
                nbVirEffectue = Fix(DateDiff("m", TransformeCStr(viewDataView(0)("BENEF_PREMIER_VIR"), False, True), TransformeCStr(viewDataView(0)("BENEF_TOP_DATE"), False, True)) / intPeriodicite) + 1
            End If
            If intNbVirement1 = 0 Then
                ' With no count given, the total comes from the end date, truncated as above.
                ' Example: January to December, period 3 gives Fix(11 / 3) + 1 = 4.
                intNbVirement1 = Fix(DateDiff("m", TransformeCStr(viewDataView(0)("BENEF_PREMIER_VIR"), False, True), TransformeCStr(viewDataView(0)("BENEF_FIN_VIR"), False, True)) / intPeriodicite) + 1
            End If
            ' Remaining equals total minus done. For example, 4 total with 3 done leaves 1.
            nbVirRestant = intNbVirement1 - nbVirEffectue
            ' A done count above the total would go negative, so it is shown as "0". Under Option
            ' Strict Off the Integer is converted to text implicitly.
            If nbVirRestant > 0 Then
                strAffichage = nbVirRestant
            Else
                strAffichage = "0"
            End If
        End If
        lblNbRestant.Text = strAffichage
        ' The last executed date is printed as stored, with no date formatting.
        lblDernierEffectue.Text = TransformeCStr(viewDataView(0)("BENEF_TOP_DATE"), False, True)

    End Sub
End Class

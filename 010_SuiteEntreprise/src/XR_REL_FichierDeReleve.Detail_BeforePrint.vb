' Fills the bank statement report's Detail band for one statement each time the band is about to
' print. A class-level cursor, intCompteurLigne, walks the shared row array dRowsFichierDeReleve:
' each call moves it forward to the next row whose CODE_ENREGISTREMENT is 1. That row supplies the
' title, account identity, opening and closing balances and currency. Its NOM_FICHIER and REL_NUM
' values then pick out the other rows of the same statement, and their count sets how many times
' the DetailLignes band repeats. When the row's RESTRICTION flag is set, the title still shows but
' account data are blanked and the lines are suppressed.
Imports System
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General
Partial Public Class XR_REL_FichierDeReleve
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Runs once per printed Detail pass. The row cursor is a class field, so each pass consumes
    ''' the next statement header instead of restarting from the first row.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Dim strNOM_FICHIER As String
        Dim strLibelleTitre, strChaine As String
        Dim intCompteurBoucle As Integer
        Dim intCompteurColonne, intCompteurColonneVisible As Integer
        Dim intNbLigne, intNumeroColonne, intNumeroColonneMax, intNbEnregistrementAEditer As Integer

        ' Called before the empty check, so it takes effect even when there is nothing to print.
        InitialisationChamps()

        ' With no rows the handler stops here and no statement fields are filled.
        If dRowsFichierDeReleve.Length = 0 Then Exit Sub

        ' Stays empty if the loop below finds no header row. The record count further down
        ' compares rows against this key.
        strNOM_FICHIER = ""

        ' The cursor is incremented before each read, so the search starts one row past where the
        ' previous pass stopped. On exit, intCompteurLigne points at the header row used for every
        ' field below.
        For intCompteurBoucle = intCompteurLigne To dRowsFichierDeReleve.Length
            intCompteurLigne = intCompteurLigne + 1
            ' A CODE_ENREGISTREMENT of 1 marks a statement header. Its file name followed by
            ' REL_NUM forms the key; for example "RELEVE940" and 12 give "RELEVE94012".
            If TransformeCInt(dRowsFichierDeReleve(intCompteurLigne)("CODE_ENREGISTREMENT"), 0) = 1 Then
                strNOM_FICHIER = dRowsFichierDeReleve(intCompteurLigne)("NOM_FICHIER").ToString & dRowsFichierDeReleve(intCompteurLigne)("REL_NUM").ToString
                Exit For
            End If
        Next
        ' RESTRICTION decides between filling the account details and showing only the title with
        ' a refusal message.
        If TransformeCBool(dRowsFichierDeReleve(intCompteurLigne)("RESTRICTION")) = False Then
            strLibelleTitre = ""
            ' Mid$ is 1-based, so starting at Length - 2 with length 3 takes the last three
            ' characters. For "RELEVE940" (9 characters) it reads characters 7 to 9, "940", and
            ' the MT940 title is chosen.
            If Mid$(dRowsFichierDeReleve(intCompteurLigne)("NOM_FICHIER"), dRowsFichierDeReleve(intCompteurLigne)("NOM_FICHIER").ToString.Length - 2, 3).ToUpper = "940" Then
                strLibelleTitre = " " & Traduire("Relevé international - MT940 du") & " "
            Else
                strLibelleTitre = " " & Traduire("Relevé de compte du") & " "
            End If

            ' The dates are compared as strings, and when they match only one date is shown. When
            ' both are null they also match, but the null test below then leaves the title as its
            ' prefix alone.
            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_DEBUT"), False, True) = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_FIN"), False, True) Then
                If IsDBNull(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_DEBUT")) = False Then
                    strLibelleTitre = strLibelleTitre & Format(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_DEBUT"), "dd/MM/yyyy") & " " & Traduire("en") & " " & TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True)
                End If
            Else
                ' Different dates give a range of the form "du <début> au <fin> en <devise>".
                strLibelleTitre = strLibelleTitre & Format(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_DEBUT"), "dd/MM/yyyy") & " " & Traduire("au") & " " & Format(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_FIN"), "dd/MM/yyyy") & " " & Traduire("en") & " " & TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True)
            End If
            Me.lblTitre.Text = strLibelleTitre

            Me.lblNOM_FICHIER.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("NOM_FICHIER"), False, True)
            ' The company section shows only when DOS_INTITULE has text. The bank section below
            ' uses the opposite test, so exactly one of the two is visible.
            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("DOS_INTITULE"), False, True) = "" Then
                Me.DetailReportSociete.Visible = False
            Else
                Me.DetailReportSociete.Visible = True
            End If
            Me.lblSOC_NOM.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("SOC_NOM"), False, True)
            Me.lblDOS_INTITULEAgenceDOS_AGENCE.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("DOS_INTITULE"), False, True) & " (" & Traduire("Agence :") & " " & TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("DOS_AGENCE"), False, True) & ")"
            Me.lblDOS_BANQUE.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("DOS_BANQUE"), False, True)
            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("DOS_INTITULE"), False, True) <> "" Then
                Me.DetailReportBanque.Visible = False
            Else
                Me.DetailReportBanque.Visible = True
            End If
            Me.lblDOS_CB.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("DOS_CB"), False, True)

            Dim strIban As String
            ' A non-empty IBAN takes priority: its first two characters are passed to
            ' GeneralFormaterIbanBban and the caption Text6 becomes "IBAN". Otherwise the RIB is
            ' built from DOS_CB, DOS_CG, DOS_COMPTE and DOS_CLERIB joined by single spaces and
            ' captioned "RIB".
            If dRowsFichierDeReleve(intCompteurLigne)("DOS_IBAN") IsNot DBNull.Value AndAlso dRowsFichierDeReleve(intCompteurLigne)("DOS_IBAN").ToString <> "" Then
                strIban = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("DOS_IBAN"), False, True)
                lblRib.Text = GeneralFormaterIbanBban(strIban, 1, strIban.Substring(0, 2))
                Text6.Text = "IBAN"
            Else
                Me.lblRib.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("DOS_CB"), False, True) & " " & TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("DOS_CG"), False, True) & " " & TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("DOS_COMPTE"), False, True) & " " & TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("DOS_CLERIB"), False, True)
                Text6.Text = "RIB"
            End If
            Me.REL_DEVISE.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True)

            ' The wording depends on REL_DATE_DEBUT being known. A balance of exactly 0 passes the
            ' >= 0 test and is labelled créditeur.
            If IsDBNull(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_DEBUT")) = False Then
                If TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne)("REL_SOLDE_DEBUT"), 0) >= 0 Then
                    Me.lblREL_DATE_DEBUT.Text = Traduire("Solde créditeur au") & " " & Format(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_DEBUT"), "dd/MM/yyyy") & " : "
                Else
                    Me.lblREL_DATE_DEBUT.Text = Traduire("Solde débiteur au") & " " & Format(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_DEBUT"), "dd/MM/yyyy") & " : "
                End If
            Else
                Me.lblREL_DATE_DEBUT.Text = Traduire("Solde non connu")
            End If
            ' The pattern groups thousands and keeps two decimals. For example, 1234567.5 prints
            ' as 1,234,567.50 under a culture using comma and dot, and the currency code is
            ' appended after a space.
            Me.lblREL_SOLDE_DEBUT_REL_DEVISE.Text = Format(TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne)("REL_SOLDE_DEBUT"), 0), "###,###,###,###,###,##0.00") & " " & TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True)

            ' strblnEquivalent is compared with the exact string "True", so the equivalent
            ' sections appear only for EUR statements with that flag.
            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True) = "EUR" And strblnEquivalent = "True" Then
                Me.DetailReportSoldeEquivalent.Visible = True
                Me.DetailReportEquivalent.Visible = True
            Else
                Me.DetailReportEquivalent.Visible = False
                Me.DetailReportSoldeEquivalent.Visible = False
            End If

            ' Computed whatever the currency, but only seen when the sections above are visible.
            ' The balance is multiplied by 6.55957, so 100 gives 655.96 FRF.
            Me.lblREL_SOLDE_DEBUT.Text = Traduire("Equivalent à") & " " & Format(TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne)("REL_SOLDE_DEBUT"), 0) * 6.55957, "###,###,###,###,###,##0.00") & " FRF"

            ' EnTete1 and EnTete2 take opposite outcomes of the same test, so exactly one of the
            ' two column headers shows. Both receive the same Débit/Crédit captions.
            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True) = "EUR" And strblnEquivalent = "True" Then
                Me.DetailReportEnTete1.Visible = False
            Else
                Me.DetailReportEnTete1.Visible = True
            End If
            Me.lblDebit_REL_DEVISE.Text = Traduire("Débit") & " " & TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True)
            Me.lblCredit_REL_DEVISE.Text = Traduire("Crédit") & " " & TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True)

            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True) = "EUR" And strblnEquivalent = "True" Then
                Me.DetailReportEnTete2.Visible = True
            Else
                Me.DetailReportEnTete2.Visible = False
            End If
            Me.lblDebit_REL_DEVISE_2.Text = Traduire("Débit") & " " & TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True)
            Me.lblCredit_REL_DEVISE_2.Text = Traduire("Crédit") & " " & TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True)

            ' These totals are class fields that keep their values between Detail passes, so they
            ' are zeroed for each new statement.
            dbllblTotalDebit_ECR_MONTANT = 0
            dbllblTotalCredit_ECR_MONTANT = 0
            dbllblTotalDebit_ECR_MONTANT_2 = 0
            dbllblTotalCredit_ECR_MONTANT_2 = 0
            Me.lblTotalCredit_ECR_MONTANT.Text = ""

            ' Unlike the opening balance, the closing wording is chosen on whether REL_SOLDE_FIN
            ' itself is null. The date shown still comes from REL_DATE_FIN.
            If IsDBNull(dRowsFichierDeReleve(intCompteurLigne)("REL_SOLDE_FIN")) = False Then
                If TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne)("REL_SOLDE_FIN"), 0) >= 0 Then
                    Me.lblREL_DATE_FIN.Text = Traduire("Solde créditeur au") & " " & Format(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_FIN"), "dd/MM/yyyy") & " : "
                Else
                    Me.lblREL_DATE_FIN.Text = Traduire("Solde débiteur au") & " " & Format(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_FIN"), "dd/MM/yyyy") & " : "
                End If
            Else
                Me.lblREL_DATE_FIN.Text = Traduire("Solde non connu")
            End If
            Me.lbl_REL_SOLDE_FIN_REL_DEVISE.Text = Format(TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne)("REL_SOLDE_FIN"), 0), "###,###,###,###,###,##0.00") & " " & TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True)
            ' The product goes through TransformeCDbl a second time, with 0 as its second
            ' argument, before formatting.
            Me.lblREL_SOLDE_FIN.Text = Traduire("Equivalent à") & " " & Format(TransformeCDbl(TransformeCDbl(dRowsFichierDeReleve(intCompteurLigne)("REL_SOLDE_FIN"), 0) * 6.55957, 0), "###,###,###,###,###,##0.00") & " FRF"
            intNbEnregistrementAEditer = 0
            ' Scans every row, not only those after the cursor. It counts rows with this
            ' statement's file-name and REL_NUM key whose code is neither 1 nor 7; for example,
            ' codes 1, 4, 4, 4, 7 under one key give 3.
            For intCompteurColonne = 0 To dRowsFichierDeReleve.Length - 1
                If strNOM_FICHIER = dRowsFichierDeReleve(intCompteurColonne)("NOM_FICHIER").ToString & dRowsFichierDeReleve(intCompteurColonne)("REL_NUM").ToString Then
                    If TransformeCInt(dRowsFichierDeReleve(intCompteurColonne)("CODE_ENREGISTREMENT"), 0) <> 1 AndAlso TransformeCInt(dRowsFichierDeReleve(intCompteurColonne)("CODE_ENREGISTREMENT"), 0) <> 7 Then
                        intNbEnregistrementAEditer = intNbEnregistrementAEditer + 1
                    End If
                End If
            Next

            'Si on a sélectionné une colonne n'appartenant pas aux enregistrements à afficher !
            If intNbEnregistrementAEditer = 0 Then
                Me.DetailLigne1.Visible = False
                Me.DetailLigne2.Visible = False
                Me.DetailTotal1.Visible = False
                Me.DetailTotal2.Visible = False
                Me.xrcEnTete1.Visible = False
                Me.xrcEnTete2.Visible = False
                Me.DetailLibelleComplementaire.Visible = False

                ' With no lines to print, DetailLignes is told neither to repeat nor to print on
                ' an empty data source, matching the hidden headers and totals above.
                Me.DetailLignes.RepeatCountOnEmptyDataSource = 0
                Me.DetailLignes.PrintOnEmptyDataSource = False

            Else
                Me.DetailLigne1.Visible = True
                Me.DetailLigne2.Visible = True
                Me.DetailTotal1.Visible = True
                Me.DetailTotal2.Visible = True
                Me.xrcEnTete1.Visible = True
                Me.xrcEnTete2.Visible = True
                Me.DetailLibelleComplementaire.Visible = True

                ' RepeatCountOnEmptyDataSource makes the band print that many times without a data
                ' source, so 3 counted rows give 3 printed lines.
                Me.DetailLignes.RepeatCountOnEmptyDataSource = intNbEnregistrementAEditer
                Me.DetailLignes.PrintOnEmptyDataSource = True

            End If
        Else
            ' The title is built as in the other branch, except that the leading space sits inside
            ' the text passed to Traduire.
            strLibelleTitre = ""
            If Mid$(dRowsFichierDeReleve(intCompteurLigne)("NOM_FICHIER"), dRowsFichierDeReleve(intCompteurLigne)("NOM_FICHIER").ToString.Length - 2, 3).ToUpper = "940" Then
                strLibelleTitre = Traduire(" Relevé international - MT940 du") & " "
            Else
                strLibelleTitre = Traduire(" Relevé de compte du") & " "
            End If
            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_DEBUT"), False, True) = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_FIN"), False, True) Then
                If IsDBNull(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_DEBUT")) = False Then
                    strLibelleTitre = strLibelleTitre & Format(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_DEBUT"), "dd/MM/yyyy") & " " & Traduire("en") & " " & TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True)
                End If
            Else
                strLibelleTitre = strLibelleTitre & Format(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_DEBUT"), "dd/MM/yyyy") & " " & Traduire("au") & " " & Format(dRowsFichierDeReleve(intCompteurLigne)("REL_DATE_FIN"), "dd/MM/yyyy") & " " & Traduire("en") & " " & TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True)
            End If
            Me.lblTitre.Text = strLibelleTitre

            Me.lblNOM_FICHIER.Text = TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("NOM_FICHIER"), False, True)
            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("DOS_INTITULE"), False, True) = "" Then
                Me.DetailReportSociete.Visible = False
            Else
                Me.DetailReportSociete.Visible = True
            End If
            ' All account, balance and column captions are cleared so none of this account's
            ' figures appear. REL_DEVISE carries the refusal message instead.
            Me.lblSOC_NOM.Text = ""
            Me.lblDOS_INTITULEAgenceDOS_AGENCE.Text = ""
            Me.lblDOS_BANQUE.Text = ""
            Me.DetailReportBanque.Visible = False
            Me.lblDOS_CB.Text = ""
            Me.lblRib.Text = ""
            Me.REL_DEVISE.Text = Traduire("Vous n'avez pas le droit de consulter ce compte")
            Me.lblREL_DATE_DEBUT.Text = ""
            Me.lblREL_SOLDE_DEBUT_REL_DEVISE.Text = ""
            Me.lblREL_SOLDE_DEBUT.Text = ""
            Me.lblDebit_REL_DEVISE.Text = ""
            Me.lblCredit_REL_DEVISE.Text = ""

            Me.lblDebit_REL_DEVISE_2.Text = ""
            Me.lblCredit_REL_DEVISE_2.Text = ""

            Me.lblREL_DATE_FIN.Text = ""
            Me.lbl_REL_SOLDE_FIN_REL_DEVISE.Text = ""
            Me.lbl_REL_SOLDE_FIN_REL_DEVISE.Text = ""
            Me.lblREL_SOLDE_FIN.Text = ""
            ' Visibility of the equivalent and header sections still follows the currency rule,
            ' even though their labels were emptied above.
            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True) = "EUR" And strblnEquivalent = "True" Then
                Me.DetailReportSoldeEquivalent.Visible = True
                Me.DetailReportEquivalent.Visible = True
            Else
                Me.DetailReportEquivalent.Visible = False
                Me.DetailReportSoldeEquivalent.Visible = False
            End If

            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True) = "EUR" And strblnEquivalent = "True" Then
                Me.DetailReportEnTete1.Visible = False
            Else
                Me.DetailReportEnTete1.Visible = True
            End If

            If TransformeCStr(dRowsFichierDeReleve(intCompteurLigne)("REL_DEVISE"), False, True) = "EUR" And strblnEquivalent = "True" Then
                Me.DetailReportEnTete2.Visible = True
            Else
                Me.DetailReportEnTete2.Visible = False
            End If

            Me.lblTotalCredit_ECR_MONTANT.Text = ""

            'Si on a sélectionné une colonne n'appartenant pas aux enregistrements à afficher !
            Me.DetailLigne1.Visible = False
            Me.DetailLigne2.Visible = False
            Me.DetailTotal1.Visible = False
            Me.DetailTotal2.Visible = False
            Me.xrcEnTete1.Visible = False
            Me.xrcEnTete2.Visible = False
            Me.DetailLibelleComplementaire.Visible = False

            ' For a restricted statement the line band is always suppressed, along with its
            ' headers and totals, whatever rows the statement has.
            Me.DetailLignes.RepeatCountOnEmptyDataSource = 0
            Me.DetailLignes.PrintOnEmptyDataSource = False
        End If
    End Sub

End Class

' Fills the labels of a report's detail band from one row of viewDataView, and hides a group of
' other detail bands before they print. Detail_BeforePrint reads the row whose index is held in
' intCompteurLigne. It passes each column through TransformeCStr and writes the result into every
' numbered copy of the matching label, so each copy shows the same value. A negative counter means
' "first row": row 0 is read and the counter is set back to -1 on the way out. Each of the other
' handlers sets its own band's Visible to False every time that band is about to print, so those
' bands never reach the output.
Imports System.Data.OleDb
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports TurboDLL.General
Imports System.Math
Imports SuiteEntreprise.General

Partial Public Class XR_REL_InfosComplementaires
    Inherits XtraReport

    ''' <summary>
    ''' Runs before each print of the Detail band, in three steps: normalise the row index, fill the
    ''' labels from that row, then restore the index marker. All values come from viewDataView at
    ''' intCompteurLigne, so a row must exist at that index when the band prints. When the counter
    ''' is negative, the view must hold at least one row.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' Example: if the counter is -1 on entry, the index becomes 0 and Flaf becomes True, the
        ' labels are filled from row 0, and the final step writes -1 back. If the counter is 5 on
        ' entry, Flaf becomes False, row 5 is read, and the counter stays at 5.
        If intCompteurLigne < 0 Then
            intCompteurLigne = 0
            Flaf = True
        Else
            ' Flaf is not local to this handler, so it keeps its value between calls and must be
            ' cleared here. Otherwise a True left from an earlier pass would turn a valid index
            ' back into -1 at the end.
            Flaf = False
        End If

        ' Each numbered copy of lblNOM_FICHIER gets the same converted NOM_FICHIER value. The row
        ' is looked up again for every label, so all fourteen read the same row only because
        ' intCompteurLigne does not change until the final step.
        lblNOM_FICHIER1.Text = TransformeCStr(viewDataView(intCompteurLigne)("NOM_FICHIER"), False, True)
        lblNOM_FICHIER2.Text = TransformeCStr(viewDataView(intCompteurLigne)("NOM_FICHIER"), False, True)
        lblNOM_FICHIER3.Text = TransformeCStr(viewDataView(intCompteurLigne)("NOM_FICHIER"), False, True)
        lblNOM_FICHIER4.Text = TransformeCStr(viewDataView(intCompteurLigne)("NOM_FICHIER"), False, True)
        lblNOM_FICHIER5.Text = TransformeCStr(viewDataView(intCompteurLigne)("NOM_FICHIER"), False, True)
        lblNOM_FICHIER6.Text = TransformeCStr(viewDataView(intCompteurLigne)("NOM_FICHIER"), False, True)
        lblNOM_FICHIER7.Text = TransformeCStr(viewDataView(intCompteurLigne)("NOM_FICHIER"), False, True)
        lblNOM_FICHIER8.Text = TransformeCStr(viewDataView(intCompteurLigne)("NOM_FICHIER"), False, True)
        lblNOM_FICHIER9.Text = TransformeCStr(viewDataView(intCompteurLigne)("NOM_FICHIER"), False, True)
        lblNOM_FICHIER10.Text = TransformeCStr(viewDataView(intCompteurLigne)("NOM_FICHIER"), False, True)
        lblNOM_FICHIER11.Text = TransformeCStr(viewDataView(intCompteurLigne)("NOM_FICHIER"), False, True)
        lblNOM_FICHIER12.Text = TransformeCStr(viewDataView(intCompteurLigne)("NOM_FICHIER"), False, True)
        lblNOM_FICHIER13.Text = TransformeCStr(viewDataView(intCompteurLigne)("NOM_FICHIER"), False, True)
        lblNOM_FICHIER14.Text = TransformeCStr(viewDataView(intCompteurLigne)("NOM_FICHIER"), False, True)

        ' DATE_RECEPTION follows the same pattern across labels 1 to 14. It goes through
        ' TransformeCStr with the same False, True arguments as every other column here, so all
        ' columns are converted the same way whatever their type.
        lblDATE_RECEPTION1.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RECEPTION"), False, True)
        lblDATE_RECEPTION2.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RECEPTION"), False, True)

        lblDATE_RECEPTION3.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RECEPTION"), False, True)

        lblDATE_RECEPTION4.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RECEPTION"), False, True)
        lblDATE_RECEPTION5.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RECEPTION"), False, True)
        lblDATE_RECEPTION6.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RECEPTION"), False, True)
        lblDATE_RECEPTION7.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RECEPTION"), False, True)
        lblDATE_RECEPTION8.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RECEPTION"), False, True)
        lblDATE_RECEPTION9.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RECEPTION"), False, True)
        lblDATE_RECEPTION10.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RECEPTION"), False, True)
        lblDATE_RECEPTION11.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RECEPTION"), False, True)
        lblDATE_RECEPTION12.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RECEPTION"), False, True)
        lblDATE_RECEPTION13.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RECEPTION"), False, True)
        lblDATE_RECEPTION14.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RECEPTION"), False, True)

        '----------------------------------------------------------------------------------------
        lblDATE_RELEVE2.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RELEVE"), False, True)
        lblDATE_RELEVE3.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RELEVE"), False, True)
        lblDATE_RELEVE4.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RELEVE"), False, True)
        lblDATE_RELEVE5.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RELEVE"), False, True)
        lblDATE_RELEVE6.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RELEVE"), False, True)
        lblDATE_RELEVE7.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RELEVE"), False, True)
        lblDATE_RELEVE8.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RELEVE"), False, True)
        lblDATE_RELEVE9.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RELEVE"), False, True)
        lblDATE_RELEVE10.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RELEVE"), False, True)
        lblDATE_RELEVE11.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RELEVE"), False, True)
        ' This handler sets DATE_RELEVE labels 2 through 12 only. A copy of this label with any
        ' other number gets no text from here.
        lblDATE_RELEVE12.Text = TransformeCStr(viewDataView(intCompteurLigne)("DATE_RELEVE"), False, True)
        '----------------------------------------------------------------------------------------

        lblEMETEUR2.Text = TransformeCStr(viewDataView(intCompteurLigne)("EMETEUR"), False, True)
        ' EMETEUR labels also run from 2 to 12, matching the DATE_RELEVE range rather than the 1
        ' to 14 range of the first two groups.
        lblEMETEUR3.Text = TransformeCStr(viewDataView(intCompteurLigne)("EMETEUR"), False, True)
        lblEMETEUR4.Text = TransformeCStr(viewDataView(intCompteurLigne)("EMETEUR"), False, True)
        lblEMETEUR5.Text = TransformeCStr(viewDataView(intCompteurLigne)("EMETEUR"), False, True)
        lblEMETEUR6.Text = TransformeCStr(viewDataView(intCompteurLigne)("EMETEUR"), False, True)
        lblEMETEUR7.Text = TransformeCStr(viewDataView(intCompteurLigne)("EMETEUR"), False, True)
        lblEMETEUR8.Text = TransformeCStr(viewDataView(intCompteurLigne)("EMETEUR"), False, True)
        lblEMETEUR9.Text = TransformeCStr(viewDataView(intCompteurLigne)("EMETEUR"), False, True)
        lblEMETEUR10.Text = TransformeCStr(viewDataView(intCompteurLigne)("EMETEUR"), False, True)
        lblEMETEUR11.Text = TransformeCStr(viewDataView(intCompteurLigne)("EMETEUR"), False, True)
        lblEMETEUR12.Text = TransformeCStr(viewDataView(intCompteurLigne)("EMETEUR"), False, True)
        '--------------------------------------------------------------------------------------------------
        '***********************************************************************************************
        lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB3.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOS_CB"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CG"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_COMPTE"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CLERIB"), False, True)
        ' Each lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB label, numbered 3 to 13, shows four columns
        ' joined by single spaces, in the order DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB. The three
        ' separators are always added. For example, if DOS_CG converted to an empty string, the
        ' text would be DOS_CB, two spaces, then DOS_COMPTE, a space and DOS_CLERIB.
        lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB4.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOS_CB"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CG"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_COMPTE"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CLERIB"), False, True)
        lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB5.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOS_CB"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CG"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_COMPTE"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CLERIB"), False, True)
        lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB6.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOS_CB"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CG"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_COMPTE"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CLERIB"), False, True)
        lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB7.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOS_CB"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CG"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_COMPTE"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CLERIB"), False, True)
        lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB8.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOS_CB"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CG"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_COMPTE"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CLERIB"), False, True)
        lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB9.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOS_CB"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CG"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_COMPTE"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CLERIB"), False, True)
        lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB10.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOS_CB"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CG"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_COMPTE"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CLERIB"), False, True)
        lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB11.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOS_CB"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CG"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_COMPTE"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CLERIB"), False, True)
        lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB12.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOS_CB"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CG"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_COMPTE"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CLERIB"), False, True)
        lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB13.Text = TransformeCStr(viewDataView(intCompteurLigne)("DOS_CB"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CG"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_COMPTE"), False, True) & " " & TransformeCStr(viewDataView(intCompteurLigne)("DOS_CLERIB"), False, True)

        '***********************************************************************************************
        lblECR_LIBELLE1_13.Text = TransformeCStr(viewDataView(intCompteurLigne)("ECR_LIBELLE1"), False, True)
        ' The ECR_LIBELLE1, ECR_LIBELLE2 and NUMERO_RELEVE columns each feed a single label,
        ' number 13. The groups above instead copy one value into many labels.
        lblECR_LIBELLE2_13.Text = TransformeCStr(viewDataView(intCompteurLigne)("ECR_LIBELLE2"), False, True)
        lblNUMERO_RELEVE13.Text = TransformeCStr(viewDataView(intCompteurLigne)("NUMERO_RELEVE"), False, True)


        ' Writes -1 back only when this handler itself replaced a negative index. The negative
        ' marker therefore survives this print, and the next print with no outside change reads
        ' row 0 again. A non-negative index is left exactly as it was found.
        If Flaf Then intCompteurLigne = -1

    End Sub

    ''' <summary>
    ''' Hides its band each time the band is about to print. Visible is set to False unconditionally
    ''' and nothing here sets it back, so none of this band's content appears, whatever the data.
    ''' </summary>
    Private Sub DetailCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE.BeforePrint
        DetailCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE.Visible = False
    End Sub

    ''' <summary>
    ''' Applies the same unconditional hiding to the CODE_OPERATION60 band. The sender argument is
    ''' not used; the band is reached through its own field name.
    ''' </summary>
    Private Sub DetailCODE_OPERATION60_CODE_ENREGISTREMENT34_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION60_CODE_ENREGISTREMENT34.BeforePrint
        DetailCODE_OPERATION60_CODE_ENREGISTREMENT34.Visible = False
    End Sub

    Private Sub DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION61_CODE_ENREGISTREMENT34.BeforePrint
        DetailCODE_OPERATION61_CODE_ENREGISTREMENT34.Visible = False
    End Sub

    ''' <summary>
    ''' Each of these band handlers touches only its own band's Visible property, and none reads the
    ''' row counter used by the Detail handler. To show one of these bands again, its handler's
    ''' single line is what must change.
    ''' </summary>
    Private Sub DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR.BeforePrint
        DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR.Visible = False
    End Sub

    Private Sub DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse.BeforePrint
        DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse.Visible = False
    End Sub

    ''' <summary>
    ''' The blnInfosComplFalse band above and this blnInfosComplTrue band are both hidden, so
    ''' neither variant prints.
    ''' </summary>
    Private Sub DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue.BeforePrint
        DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue.Visible = False
    End Sub

    Private Sub DetailCODE_OPERATION80_CODE_ENREGISTREMENT34_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION80_CODE_ENREGISTREMENT34.BeforePrint
        DetailCODE_OPERATION80_CODE_ENREGISTREMENT34.Visible = False
    End Sub

    Private Sub DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION88_CODE_ENREGISTREMENT34.BeforePrint
        DetailCODE_OPERATION88_CODE_ENREGISTREMENT34.Visible = False
    End Sub

    ''' <summary>
    ''' Last of the hiding handlers. Like the others, it does not use its PrintEventArgs to cancel
    ''' printing and relies on the Visible property alone.
    ''' </summary>
    Private Sub DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.BeforePrint
        DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Visible = False
    End Sub

End Class

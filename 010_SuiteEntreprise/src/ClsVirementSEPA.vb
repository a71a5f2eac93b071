' Captures, at construction, the values of a SEPA transfer or direct-debit entry form that the
' user has locked, so they can be put back into the next blank entry. Each constructor first reads
' the party block, then calls LireCompte for the account, bank and IBAN, and then LireOperation
' for the operation's own fields. All three steps test controls against the single couleurVerr
' colour and only write this object's fields, never the form. The public fields are read back by
' other code after construction.
Option Strict Off
Option Explicit On
Imports TurboDLL.General

''' <summary>
''' What a SEPA transfer (FormCreditTransfert) or direct debit (FormDebitDirect) keeps for the
''' next entry once the current one is saved: only the fields locked with F8 (painted
''' couleurVerr) are read, as ClsVirementEUR does for the European transfers; the beneficiary or
''' payer, its account and bank are locked together. The others stay Nothing, the ids -1 (no
''' selection, no bank to reload), the amount 0, the IBAN empty and the economic code "0".
''' </summary>
Public Class ClsVirementSEPA

    ''' <summary>
    ''' Both constructors set this from the optional argument whatever the locks, so it stays -1
    ''' only when the caller passes no transfer id.
    ''' </summary>
    Public intIdVirement As Integer = -1
    Public intIdBenef As Integer = -1
    Public intIdDest As Integer = -1
    Public intIdBanque As Integer = -1
    Public intIdCompte As Integer = -1
    Public strCodeBenef As String
    Public strCodeDest As String
    Public strRaisonSociale As String
    Public strAdresse1 As String
    Public strAdresse2 As String
    Public strCodePaysBenef As String
    Public strCodePaysDest As String
    Public strIdentifiantBenef As String
    Public strIdentifiantDest As String
    Public strEmail As String
    Public strDomiciliation As String
    Public strNomBanque As String
    Public strCodeBic As String
    Public strCodePaysBanque As String
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so an unlocked IBAN reads as "" while the
    ''' other unlocked texts read as Nothing.
    ''' </summary>
    Public strIban As String = ""
    Public dblMontant As Double
    Public strReferenceVirement As String
    Public strMotif As String
    Public strCodePaysBDP As String
    Public blnDateExecution As Boolean
    Public dtDateExecution As Date
    Public strCodeEco As String = "0"

    ''' <summary>
    ''' A control counts as locked only when its BackColor equals this value. System.Drawing.Color
    ''' equality also compares the known-colour name, so a box painted with Color.FromArgb of the
    ''' same ARGB would not match.
    ''' </summary>
    Private couleurVerr As System.Drawing.Color = Color.Yellow

    Public Sub New(ByVal frm As FormCreditTransfert, ByVal pIdCompte As Integer, ByVal pIdBenef As Integer, ByVal pIdBanque As Integer, Optional ByVal pIdVirement As Integer = -1)
        intIdVirement = pIdVirement
        ' The code combo's colour stands for the whole beneficiary block. When it is not locked,
        ' intIdBenef stays -1 and the name, addresses, country, reference and mail stay Nothing,
        ' even if those boxes are yellow themselves.
        If frm.cbosCodeBenef.BackColor = couleurVerr Then
            strCodeBenef = frm.cbosCodeBenef.Text
            intIdBenef = pIdBenef
            strRaisonSociale = frm.txtRaisonSociale.Text
            strAdresse1 = frm.txtAdresse1.Text
            strAdresse2 = frm.txtAdresse2.Text
            strCodePaysBenef = TransformeCStr(frm.cboCodePays.SelectedValue, False, True)
            strIdentifiantBenef = frm.txtReferenceBenef.Text
            strEmail = frm.txtMail.Text
        End If
        ' The ten IBAN boxes are passed in screen order, and LireCompte joins them in that same
        ' order, so the array order is the IBAN's character order.
        LireCompte(frm.cbosCompte, pIdCompte, pIdBanque, frm.txtNomBanque, frm.txtCodeBic, frm.cboCodePaysBanque,
                   {frm.txtIban1, frm.txtIban2, frm.txtIban3, frm.txtIban4, frm.txtIban5, frm.txtIban6, frm.txtIban7, frm.txtIban8, frm.txtIban9, frm.txtIban10})
        LireOperation(frm.txtMontant, frm.txtReferencePaiement, frm.txtMotif1, frm.cboPaysBDF, frm.pnlDateExecution, frm.chkDateExecution, frm.dtpDateExecution, frm.cboEco)
    End Sub

    Public Sub New(ByVal frm As FormDebitDirect, ByVal pIdCompte As Integer, ByVal pIdDest As Integer, ByVal pIdBanque As Integer, Optional ByVal pIdVirement As Integer = -1)
        intIdVirement = pIdVirement
        ' Same rule as the transfer constructor, using the payer's code combo and the Dest fields.
        ' The Benef fields of a direct debit always stay at their defaults.
        If frm.cbosCodeDest.BackColor = couleurVerr Then
            strCodeDest = frm.cbosCodeDest.Text
            intIdDest = pIdDest
            strRaisonSociale = frm.txtRaisonSociale.Text
            strAdresse1 = frm.txtAdresse1.Text
            strAdresse2 = frm.txtAdresse2.Text
            strCodePaysDest = TransformeCStr(frm.cboCodePays.SelectedValue, False, True)
            strIdentifiantDest = frm.txtReferenceDest.Text
            strEmail = frm.txtMail.Text
        End If
        LireCompte(frm.cbosCompte, pIdCompte, pIdBanque, frm.txtNomBanque, frm.txtCodeBic, frm.cboCodePaysBanque,
                   {frm.txtIban1, frm.txtIban2, frm.txtIban3, frm.txtIban4, frm.txtIban5, frm.txtIban6, frm.txtIban7, frm.txtIban8, frm.txtIban9, frm.txtIban10})
        LireOperation(frm.txtMontant, frm.txtReferencePaiement, frm.txtMotif1, frm.cboPaysBDF, frm.pnlDateExecution, frm.chkDateExecution, frm.dtpDateExecution, frm.cboEco)
    End Sub

    ''' <summary>The account and its bank, locked together, and the IBAN (locked by its second box).</summary>
    Private Sub LireCompte(ByVal cbosCompte As ControlUtil.ComboAlphaNum, ByVal pIdCompte As Integer, ByVal pIdBanque As Integer, ByVal txtNomBanque As Control,
                           ByVal txtCodeBic As Control, ByVal cboCodePaysBanque As ControlUtil.ComboAlphaNum, ByVal txtIban As Control())
        ' The account combo locks the account and its bank together. Both ids and the bank name,
        ' BIC and country are either all kept or all left at their defaults, so they stay
        ' consistent with each other.
        If cbosCompte.BackColor = couleurVerr Then
            strDomiciliation = cbosCompte.Text
            intIdCompte = pIdCompte
            intIdBanque = pIdBanque
            strNomBanque = txtNomBanque.Text
            strCodeBic = txtCodeBic.Text
            strCodePaysBanque = TransformeCStr(cboCodePaysBanque.SelectedValue, False, True)
        End If
        ' Index 1 is the second box, because the array is zero-based, and its colour decides for
        ' all ten. The texts are joined and every space is removed: "AB12", " 34", "5 6" and seven
        ' empty boxes give "AB123456".
        If txtIban(1).BackColor = couleurVerr Then
            strIban = String.Concat(txtIban.Select(Function(t) t.Text)).Replace(" ", "")
        End If
    End Sub

    ''' <summary>The operation's own fields, each locked on its own.</summary>
    Private Sub LireOperation(ByVal txtMontant As ControlUtil.TextboxMontantEq, ByVal txtReferencePaiement As Control, ByVal txtMotif1 As Control,
                              ByVal cboPaysBDF As ControlUtil.ComboAlphaNum, ByVal pnlDateExecution As Control, ByVal chkDateExecution As DevExpress.XtraEditors.CheckEdit,
                              ByVal dtpDateExecution As DevExpress.XtraEditors.DateEdit, ByVal cboEco As ControlUtil.ComboAlphaNum)
        ' The wrapper's own colour is not tested; the lock is read on its inner textbox, and the
        ' amount is taken as getMontantBrutDouble returns it.
        If txtMontant.getTextbox.BackColor = couleurVerr Then dblMontant = txtMontant.getMontantBrutDouble
        If txtReferencePaiement.BackColor = couleurVerr Then strReferenceVirement = txtReferencePaiement.Text
        If txtMotif1.BackColor = couleurVerr Then strMotif = txtMotif1.Text
        If cboPaysBDF.BackColor = couleurVerr Then strCodePaysBDP = TransformeCStr(cboPaysBDF.SelectedValue, False, True)
        ' The panel's lock keeps the check state and the date together, so the date is kept even
        ' when the box is unchecked.
        If pnlDateExecution.BackColor = couleurVerr Then
            blnDateExecution = chkDateExecution.Checked
            dtDateExecution = dtpDateExecution.DateTime
        End If
        If cboEco.BackColor = couleurVerr Then strCodeEco = TransformeCStr(cboEco.SelectedValue, False, True)
    End Sub

End Class

' Snapshots the changes made on a FormPrelevement screen into public fields, mirroring ClsEffet
' for a recipient instead of a client. The constructor copies a value only when its control
' carries the yellow modified colour. Untouched fields stay at their defaults: Nothing, 0, False,
' or an empty Date. majID later overwrites the recipient, account and record ids together.
Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL
Public Class ClsPrelevement

#Region " PROPRIETES "
    ' Couleur des controls modifiés 
    ' -------------------------
    Private couleurVerr As System.Drawing.Color = Color.Yellow
    ' Couleur des controls    non modifiés 
    ' ----------------------------
    Private couleurFond As System.Drawing.Color = System.Drawing.SystemColors.Window

    Public intIdPrelevement, intIdDest, intIdCompte As Integer
    Public strCodeDest, strRaisonSociale, strAdresse1, strAdresse2, strCodePostal As String
    Public strVille, strTelephone As String
    Public strDomiciliation, strRib1, strRib2, strRib3, strRib4, strMontant, strLibellePrelevement, _
    strReferencePrelevement As String
    Public blnDateExecution As Boolean
    Public dtDateExecution As Date

    Public dblMontant As Double

    ' Pour les filtres
    ' ----------------
    Public blnFiltre As Boolean
    ''' <summary>
    ''' Neither constructor sets these; they keep False and Nothing until assigned.
    ''' </summary>
    Public strFiltre As String


    Public objTable As DataTable = New DataTable()
#End Region


    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' pIdPrelevement defaults to -1; pIdDEst and pIdCompte are kept only when the recipient code
    ''' combo or the account combo is marked, otherwise those ids stay 0.
    ''' </summary>
    Public Sub New(ByVal frm As FormPrelevement, ByVal pIdCompte As Integer, ByVal pIdDEst As Integer, Optional ByVal pIdPrelevement As Integer = -1)
        intIdPrelevement = pIdPrelevement
        If (frm.cbosCodeDest.BackColor.Equals(couleurVerr)) Then
            strCodeDest = CType(frm.cbosCodeDest, KryptonComboBox).Text
            intIdDest = pIdDEst
        End If
        If (frm.txtRaisonSociale.BackColor.Equals(couleurVerr)) Then
            strRaisonSociale = frm.txtRaisonSociale.Text
        End If
        If (frm.txtAdresse1.BackColor.Equals(couleurVerr)) Then
            strAdresse1 = frm.txtAdresse1.Text
        End If
        If (frm.txtAdresse2.BackColor.Equals(couleurVerr)) Then
            strAdresse2 = frm.txtAdresse2.Text
        End If
        If (frm.txtnumCodePostal.BackColor.Equals(couleurVerr)) Then
            strCodePostal = frm.txtnumCodePostal.Text
        End If
        If (frm.txtVille.BackColor.Equals(couleurVerr)) Then
            strVille = frm.txtVille.Text
        End If
        If (frm.txtnumTelephone.BackColor.Equals(couleurVerr)) Then
            strTelephone = frm.txtnumTelephone.Text
        End If
        If (frm.cbosCompte.BackColor.Equals(couleurVerr)) Then
            strDomiciliation = CType(frm.cbosCompte, KryptonComboBox).Text
            intIdCompte = pIdCompte
        End If
        If (frm.txtnumRib1.BackColor.Equals(couleurVerr)) Then
            strRib1 = frm.txtnumRib1.Text
        End If
        If (frm.txtnumRib2.BackColor.Equals(couleurVerr)) Then
            strRib2 = frm.txtnumRib2.Text
        End If
        If (frm.txtRib3.BackColor.Equals(couleurVerr)) Then
            strRib3 = frm.txtRib3.Text
        End If
        If (frm.txtnumRib4.BackColor.Equals(couleurVerr)) Then
            strRib4 = frm.txtnumRib4.Text
        End If
        ' Colour is tested on the amount control's inner textbox; the formatted amount and its raw
        ' double are captured together.
        If (frm.txtMontant.getTextbox.BackColor.Equals(couleurVerr)) Then
            strMontant = frm.txtMontant.getMontant
            dblMontant = frm.txtMontant.getMontantBrutDouble
        End If
        If (frm.txtLibelle.BackColor.Equals(couleurVerr)) Then
            strLibellePrelevement = frm.txtLibelle.Text
        End If
        If (frm.txtReference.BackColor.Equals(couleurVerr)) Then
            strReferencePrelevement = frm.txtReference.Text
        End If
        If (frm.chkDateExecution.BackColor.Equals(couleurVerr)) Then
            blnDateExecution = frm.chkDateExecution.Checked
        End If
        ' Both tests check the checkbox, so the date is parsed from dtpDateExecution whenever the
        ' checkbox is marked, even when it is unchecked; CDate throws if the picker text is not a
        ' date in the current culture.
        If (frm.chkDateExecution.BackColor.Equals(couleurVerr)) Then
            dtDateExecution = CDate(frm.dtpDateExecution.Text)
        End If
    End Sub
    ''' <summary>
    ''' Overwrites all three ids regardless of which controls were marked.
    ''' </summary>
    Public Sub majID(ByVal pIdCompte As Integer, ByVal pIdDest As Integer, ByVal pIdPrelevement As Integer)
        intIdDest = pIdDest
        intIdCompte = pIdCompte
        intIdPrelevement = pIdPrelevement
    End Sub
End Class

' Snapshots the changes made on a FormEffet screen into public fields that callers read
' afterwards. The form-based constructor copies a value only when its control's background is the
' yellow modified colour. Any field whose control was not touched keeps its default: Nothing for
' strings, 0 for ids, -1 for the acceptance code and today for both dates. Callers can therefore
' tell changed values from untouched ones by these defaults. Once the record's ids are known,
' majID overwrites the three ids in one call.
Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL

Public Class ClsEffet

#Region " PROPRIETES "
    ' Couleur des controls modifiés 
    ' -------------------------
    Private couleurVerr As System.Drawing.Color = Color.Yellow
    ' Couleur des controls    non modifiés 
    ' ----------------------------
    Private couleurFond As System.Drawing.Color = System.Drawing.SystemColors.Window

    Public intIdEffet, intIdClient, intIdCompte As Integer
    Public strCodeClient, strRaisonSociale, strAdresse1, strAdresse2, strCodePostal As String
    Public strVille, strTelephone, strMail, strSiren As String
    Public strDomiciliation, strRib1, strRib2, strRib3, strRib4, strMontant, strReferenceTireur, strReferenceTire As String
    Public strCategorie As String
    ''' <summary>
    ''' -1 means no acceptance status was picked; the constructor replaces it only when one of the
    ''' four status radio buttons is marked and checked.
    ''' </summary>
    Public intCodeAcceptation As Integer = -1
    Public blneffetAVue As Boolean
    Public dtDateEcheance As Date = Today
    Public dtDateCreation As Date = Today

    Public dblMontant As Double


    Public objTable As DataTable = New DataTable()
#End Region


    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' pIdEffet defaults to -1 and is stored even when no control is marked; every other value is
    ''' copied only when its control is marked.
    ''' </summary>
    Public Sub New(ByVal frm As FormEffet, ByVal pIdCompte As Integer, ByVal pIdCLient As Integer, Optional ByVal pIdEffet As Integer = -1)
        intIdEffet = pIdEffet
        ' The client id is kept only together with the client code, so an unmarked code combo
        ' leaves intIdClient at 0 whatever pIdCLient holds.
        If (frm.cbosCodeClient.BackColor.Equals(couleurVerr)) Then
            strCodeClient = CType(frm.cbosCodeClient, KryptonComboBox).Text
            intIdClient = pIdCLient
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
        If (frm.txtMail.BackColor.Equals(couleurVerr)) Then
            strMail = frm.txtMail.Text
        End If
        If (frm.txtnumSiren.BackColor.Equals(couleurVerr)) Then
            strSiren = frm.txtnumSiren.Text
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
        ' The amount control exposes its inner textbox for the colour test, and both its formatted
        ' text and its raw double are taken together.
        If (frm.txtMontant.getTextbox.BackColor.Equals(couleurVerr)) Then
            strMontant = frm.txtMontant.getMontant
            dblMontant = frm.txtMontant.getMontantBrutDouble
        End If
        If (frm.txtRefTireur.BackColor.Equals(couleurVerr)) Then
            strReferenceTireur = frm.txtRefTireur.Text
        End If
        If (frm.txtRefTire.BackColor.Equals(couleurVerr)) Then
            strReferenceTire = frm.txtRefTire.Text
        End If
        If (frm.cbosCategorie.BackColor.Equals(couleurVerr)) Then
            strCategorie = CType(frm.cbosCategorie, KryptonComboBox).Text
        End If
        If (frm.chkEffetVue.BackColor.Equals(couleurVerr)) Then
            blneffetAVue = frm.chkEffetVue.Checked
            If frm.chkEffetVue.Checked = False Then
                ' The due date is read only when the chkEffetVue box is marked and unchecked,
                ' otherwise it stays today; CDate parses the picker text with the current culture
                ' and throws if it is not a date.
                dtDateEcheance = CDate(frm.dtpEcheance.Text)
            End If
        End If
        If (frm.dtpEcheance.BackColor.Equals(couleurVerr)) Then
            dtDateCreation = CDate(frm.dtpEcheance.Text)
        End If
        ' Or evaluates all four comparisons; if the group is marked but no button is checked,
        ' intCodeAcceptation stays -1.
        If (frm.radEnAttente.BackColor.Equals(couleurVerr) Or _
           frm.radBillet.BackColor.Equals(couleurVerr) Or _
           frm.radAccepte.BackColor.Equals(couleurVerr) Or _
           frm.radNonAccepte.BackColor.Equals(couleurVerr)) Then
            If (frm.radEnAttente.Checked) Then
                intCodeAcceptation = enumAcceptation.ENCOURS
            ElseIf (frm.radBillet.Checked) Then
                intCodeAcceptation = enumAcceptation.BILLET
            ElseIf (frm.radAccepte.Checked) Then
                intCodeAcceptation = enumAcceptation.ACCEPTE
            ElseIf (frm.radNonAccepte.Checked) Then
                intCodeAcceptation = enumAcceptation.REFUSER
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets all three ids unconditionally, unlike the constructor, which keeps client and account
    ''' ids only for marked controls.
    ''' </summary>
    Public Sub majID(ByVal pIdCompte As Integer, ByVal pIdClient As Integer, ByVal pIdEffet As Integer)
        intIdClient = pIdClient
        intIdCompte = pIdCompte
        intIdEffet = pIdEffet
    End Sub
End Class

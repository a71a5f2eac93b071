' Captures one transfer order from an entry form into public fields, then writes it to the
' VIREMENT table as hand-built INSERT or UPDATE SQL text. The FormVirementInternational
' constructor copies a field only when its control's background matches couleurVerr. The
' FormCreditTransfert, FormDebitDirect and FormVirement constructors assign nearly every field and
' set the ids to -1. Ajouter inserts the order and then runs a lookup to read back its VIR_NUM
' into intIdVirement. Modifier updates the row whose VIR_NUM equals intIdVirement, so that id must
' be set first, either by the constructor or by majID. Compare checks two instances field by
' field, and CompterDoublonsBase counts similar rows. Both Ajouter and CompterDoublonsBase
' overwrite objTable.
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports ControlUtil
Imports System.Data.SqlClient
Imports TurboDLL.AccesModules
''' <summary>
''' Holds one order in public fields. Ajouter, Modifier and CompterDoublonsBase also read the
''' globals gintSocieteSelectionne and gintQualifiantMontantOrdre. Several constructors fall back on
''' the globals gstrCodeEco, gstrCodeFrais and gstrModeReg.
''' </summary>
Public Class ClsVirementINT
    '***********************************************************************************
    '*                            DECLARATIONS OBJETS                                  *
    '***********************************************************************************
    Public intIdVirement As Integer
    Public intIdBenef As Integer
    Public intIdDest As Integer
    ''' <summary>
    ''' When this is -1, Ajouter and Modifier write ID_BANQUE as NULL and blank every VIR_BQE_*
    ''' column instead of writing the bank fields.
    ''' </summary>
    Public intIdBanque As Integer
    ''' <summary>
    ''' When this is -1, DOB_CODE is written and searched as 0 instead of the account id.
    ''' </summary>
    Public intIdCompte As Integer

    'Ordre
    Public strCodeBenef, strCodeDest, strRaisonSociale, strAdresse1, strAdresse2, strAdresse3, strCodePaysBenef, strCodePaysDest, strTelephone As String
    Public strIdentifiantBenef, strIdentifiantDest, strDomiciliation As String
    Public strNomBanque, strCodeBic, strCodePaysBanque, strAdresse1Banque, strAdresse2Banque, strAdresse3Banque As String
    Public blnIban As Boolean
    ''' <summary>
    ''' strMontant is concatenated without quotes into VIR_MONTANT and into the lookup WHERE
    ''' clauses. Its text must therefore already read as a number in SQL.
    ''' </summary>
    Public strIban, strDevise, strMontant, strReferenceVirement As String
    Public strMotif1, strMotif2, strMotif3, strMotif4 As String
    ''' <summary>
    ''' When this is False, VIR_EXECUTION is written as NULL. dtDateExecution is then ignored by
    ''' Compare and by both duplicate lookups.
    ''' </summary>
    Public blnDateExecution, blnDeviseCompteDebiter As Boolean
    Public dtDateExecution As Date
    Public strCodeEco, strCodeFrais, strModeReglement, strCodePaysBDF As String
    Public strRenseignements1, strRenseignements2, strRenseignements3 As String
    Public strRefContrat As String
    Public blnAchatDevise As Boolean
    Public dtDateAchat As Date
    ''' <summary>
    ''' Kept as typed text. It is validated only when blnAchatDevise is True, through
    ''' FormaterNombreSql, before it becomes VIR_TAUX.
    ''' </summary>
    Public strCoursChange As String
    Public blnBanqueInterm As Boolean
    Public strBanqueIntermNom, strBanqueIntermCodePays, strBanqueIntermAdresse1, strBanqueIntermAdresse2, strBanqueIntermAdresse3, strBanqueIntermCodeBic As String
    ''' <summary>
    ''' Written unquoted to VIR_NBDECIMALE.
    ''' </summary>
    Public intNbDecimales As Integer
    ''' <summary>
    ''' Set to "1" for an IBAN and "2" for a BBAN. RecupererIbanBban clears it to "" when no account
    ''' number was captured. The value is written to VIR_TYPE.
    ''' </summary>
    Public strTypeIban As String
    ''' <summary>
    ''' Every shown constructor sets this to 0. It is written unquoted to VIR_MODULE.
    ''' </summary>
    Public intModule As Integer
    Public dblMontant As Double
    ''' <summary>
    ''' No shown constructor sets these two fields. When blnFiltre is True, strFiltre goes into
    ''' VIR_REPERE; otherwise VIR_REPERE is written empty.
    ''' </summary>
    Public blnFiltre As Boolean
    Public strFiltre As String
    ''' <summary>
    ''' Receives the result of the last lookup run by Ajouter or CompterDoublonsBase. It is replaced
    ''' on each call.
    ''' </summary>
    Public objTable As New DataTable
    '---------------------------------------------------------------------------------------------------------------------------------------------------------
    Dim couleurVerr As Color = Color.Yellow
    Dim couleurFond As Color = SystemColors.Window
    '******************************************************
    'constructeur
    '******************************************************
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' SQL literal. For example,
    ''' O'Neil becomes O''Neil. Every text field goes through this before concatenation; numbers and
    ''' dates do not.
    ''' </summary>
    Private Function EchapperSql(ByVal valeur As String) As String
        Return Replace(valeur, "'", "''")
    End Function
    ''' <summary>
    ''' Parses with the invariant culture and NumberStyles.Float, then writes the value back with a
    ''' dot separator. "1.25" gives 1.25 and "1e2" gives 100. "1,25" and "" fail, because thousands
    ''' separators are not allowed. On failure it returns False and leaves resultat untouched.
    ''' </summary>
    Private Function FormaterNombreSql(ByVal valeur As String, ByRef resultat As String) As Boolean
        Dim nombre As Decimal
        If Not Decimal.TryParse(valeur, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, nombre) Then Return False
        resultat = nombre.ToString(Globalization.CultureInfo.InvariantCulture)
        Return True
    End Function
    ''' <summary>
    ''' Assembles strIban from whichever account panels are enabled, checked in this order: IBAN,
    ''' known BBAN, unknown BBAN. The known-BBAN block appends to whatever the IBAN block produced.
    ''' The unknown-BBAN block replaces the text entirely.
    ''' </summary>
    Private Sub RecupererIbanBban(ByVal frm As FormVirementInternational)
        Dim obj As Control
        Dim num As Integer
        Dim txtbox As TextboxUtil

        'Si Iban
        If frm.pnlIban.Enabled Then
            ' The first segment is padded with spaces to its MaxLength so the later segments start
            ' at a fixed offset. For example, with MaxLength 4, the text "AB1" becomes "AB1 ".
            strIban = frm.txtIban1.Text & Space(frm.txtIban1.Properties.MaxLength - frm.txtIban1.Text.Length)
            ' Segments 2 to 10 are appended only when their box is yellow. Otherwise a fixed blank
            ' of the same width is appended: 2 spaces for segment 2 and 4 spaces for each of
            ' segments 3 to 10. This keeps every position aligned.
            If Equals(frm.txtIban2.BackColor, couleurVerr) Then
                strIban = strIban & frm.txtIban2.Text
            Else
                strIban = strIban & "  "
            End If
            If Equals(frm.txtIban3.BackColor, couleurVerr) Then
                strIban = strIban & frm.txtIban3.Text
            Else
                strIban = strIban & "    "
            End If
            If Equals(frm.txtIban4.BackColor, couleurVerr) Then
                strIban = strIban & frm.txtIban4.Text
            Else
                strIban = strIban & "    "
            End If
            If Equals(frm.txtIban5.BackColor, couleurVerr) Then
                strIban = strIban & frm.txtIban5.Text
            Else
                strIban = strIban & "    "
            End If
            If Equals(frm.txtIban6.BackColor, couleurVerr) Then
                strIban = strIban & frm.txtIban6.Text
            Else
                strIban = strIban & "    "
            End If
            If Equals(frm.txtIban7.BackColor, couleurVerr) Then
                strIban = strIban & frm.txtIban7.Text
            Else
                strIban = strIban & "    "
            End If
            If Equals(frm.txtIban8.BackColor, couleurVerr) Then
                strIban = strIban & frm.txtIban8.Text
            Else
                strIban = strIban & "    "
            End If
            If Equals(frm.txtIban9.BackColor, couleurVerr) Then
                strIban = strIban & frm.txtIban9.Text
            Else
                strIban = strIban & "    "
            End If
            If Equals(frm.txtIban10.BackColor, couleurVerr) Then
                strIban = strIban & frm.txtIban10.Text
            Else
                strIban = strIban & "    "
            End If
            strTypeIban = "1"
        End If

        'Si Bban
        If frm.pnlBbanConnu.Enabled Then
            ' The outer loop over num makes the boxes append in the order txtBban1 to txtBban4,
            ' whatever their order in the Controls collection. Each box is padded to its
            ' MaxLength, and a box that is not yellow contributes only spaces.
            For num = 1 To 4
                For Each obj In frm.pnlBbanConnu.Controls
                    If CType(obj, Control).Name = "txtBban" & num Then
                        txtbox = CType(obj, TextboxUtil)
                        If Equals(txtbox.BackColor, couleurVerr) Then
                            If txtbox.Text.Length < txtbox.Properties.MaxLength Then
                                strIban = strIban & txtbox.Text & Space(txtbox.Properties.MaxLength - txtbox.Text.Length)
                            Else
                                strIban = strIban & txtbox.Text
                            End If

                        Else
                            strIban = strIban & Space(txtbox.Properties.MaxLength)
                        End If

                    End If
                Next obj
            Next num
            ' Only trailing padding is removed. For example, boxes of width 5 holding "12", "",
            ' "345" and "" give "12" followed by 8 spaces and then "345".
            strIban = strIban.TrimEnd()
            strTypeIban = "2"

        End If
        ' The free-form BBAN box overwrites any value built by the two blocks above.
        If frm.pnlBbanInconnu.Enabled Then
            strIban = frm.txtBban0.Text
            strTypeIban = "2"
        End If
        ' In VB, a Nothing string compares equal to "". When no panel was enabled, this branch
        ' therefore turns strIban into "" and clears the type.
        If strIban = "" Then
            strIban = ""
            strTypeIban = ""
        End If
    End Sub
    ''' <summary>
    ''' Copies only the yellow controls. Every other field keeps its default of Nothing, 0 or False,
    ''' except the economic code, fee code and payment mode, which fall back to the globals. The
    ''' account, beneficiary and bank ids are stored only together with their combo.
    ''' </summary>
    Public Sub New(ByVal frm As FormVirementInternational, ByVal pIdCompte As Integer, ByVal pIdBenef As Integer, ByVal pIdBanque As Integer, ByVal pIdVirement As Integer, ByVal pDonneesVirInt() As String, ByVal pRemplirCombo As Boolean)

        'constructeur par num virement
        intModule = 0
        intIdVirement = pIdVirement

        If Equals(frm.cbosCodeBenef.BackColor, couleurVerr) Then
            strCodeBenef = CType(frm.cbosCodeBenef, ComponentFactory.Krypton.Toolkit.KryptonComboBox).Text
            intIdBenef = pIdBenef
        End If

        If Equals(frm.txtRaisonSociale.BackColor, couleurVerr) Then
            strRaisonSociale = frm.txtRaisonSociale.Text
        End If
        If Equals(frm.txtAdresse1.BackColor, couleurVerr) Then
            strAdresse1 = frm.txtAdresse1.Text
        End If
        If Equals(frm.txtAdresse2.BackColor, couleurVerr) Then
            strAdresse2 = frm.txtAdresse2.Text
        End If
        If Equals(frm.txtAdresse3.BackColor, couleurVerr) Then
            strAdresse3 = frm.txtAdresse3.Text
        End If
        If Equals(frm.cboCodePays.BackColor, couleurVerr) Then
            ' SelectedValue is assigned straight to a String field, which relies on implicit
            ' conversion.
            strCodePaysBenef = CType(frm.cboCodePays, ComponentFactory.Krypton.Toolkit.KryptonComboBox).SelectedValue
        End If
        If Equals(frm.txtnumTelephone.BackColor, couleurVerr) Then
            strTelephone = frm.txtnumTelephone.Text
        End If
        If Equals(frm.txtIdentification.BackColor, couleurVerr) Then
            strIdentifiantBenef = frm.txtIdentification.Text
        End If

        If Equals(frm.cbosCompte.BackColor, couleurVerr) Then
            strDomiciliation = CType(frm.cbosCompte, ComponentFactory.Krypton.Toolkit.KryptonComboBox).Text
            intIdCompte = pIdCompte
        End If

        If Equals(frm.cbosBanque.BackColor, couleurVerr) Then
            strNomBanque = CType(frm.cbosBanque, ComponentFactory.Krypton.Toolkit.KryptonComboBox).Text
            intIdBanque = pIdBanque
        End If
        If Equals(frm.txtCodeBic.BackColor, couleurVerr) Then
            strCodeBic = frm.txtCodeBic.Text
        End If
        If Equals(frm.cboCodePaysBanque.BackColor, couleurVerr) Then
            strCodePaysBanque = CType(frm.cboCodePaysBanque, ComponentFactory.Krypton.Toolkit.KryptonComboBox).SelectedValue
        End If

        If Equals(frm.txtAdresseBanque1.BackColor, couleurVerr) Then
            strAdresse1Banque = frm.txtAdresseBanque1.Text
        End If
        If Equals(frm.txtAdresseBanque2.BackColor, couleurVerr) Then
            strAdresse2Banque = frm.txtAdresseBanque2.Text
        End If
        If Equals(frm.txtAdresseBanque3.BackColor, couleurVerr) Then
            strAdresse3Banque = frm.txtAdresseBanque3.Text
        End If
        If Equals(frm.radIBAN.BackColor, couleurVerr) Then
            blnIban = frm.radIBAN.Checked
        End If

        ' Runs after the bank fields have been read and sets strIban and strTypeIban from the
        ' account panels.
        RecupererIbanBban(frm)

        ' The colour test is made on the inner textbox of the amount control. The text amount, the
        ' raw double and the decimal count are taken together.
        If Equals(frm.txtMontant.getTextbox.BackColor, couleurVerr) Then
            strMontant = frm.txtMontant.getMontant
            dblMontant = frm.txtMontant.getMontantBrutDouble
            intNbDecimales = frm.txtMontant.NbDecimales
        End If
        ' The currency is set to EUR whatever the form shows.
        strDevise = "EUR"
        If Equals(frm.txtReference.BackColor, couleurVerr) Then
            strReferenceVirement = frm.txtReference.Text
        End If
        ' All four motif lines depend on the colour of the first motif box alone.
        If Equals(frm.txtMotif1.BackColor, couleurVerr) Then
            strMotif1 = frm.txtMotif1.Text
            strMotif2 = frm.txtMotif2.Text
            strMotif3 = frm.txtMotif3.Text
            strMotif4 = frm.txtMotif4.Text
        End If
        ' Both the execution flag and the date depend on the colour of the checkbox. The date is
        ' read even when the box is unchecked, but it is ignored downstream in that case.
        If Equals(frm.chkDateExecution.BackColor, couleurVerr) Then
            blnDateExecution = frm.chkDateExecution.Checked
        End If
        If Equals(frm.chkDateExecution.BackColor, couleurVerr) Then
            dtDateExecution = frm.dtpDateExecution.DateTime
        End If

        ' When a combo is not yellow, the global default is used instead of leaving the field
        ' empty.
        If Equals(frm.cboEco.BackColor, couleurVerr) Then
            strCodeEco = CType(frm.cboEco, ComponentFactory.Krypton.Toolkit.KryptonComboBox).SelectedValue
        Else
            strCodeEco = gstrCodeEco
        End If
        If Equals(frm.cboFrais.BackColor, couleurVerr) Then
            strCodeFrais = CType(frm.cboFrais, ComponentFactory.Krypton.Toolkit.KryptonComboBox).SelectedValue
        Else
            strCodeFrais = gstrCodeFrais
        End If
        If Equals(frm.cboModeReg.BackColor, couleurVerr) Then
            strModeReglement = CType(frm.cboModeReg, ComponentFactory.Krypton.Toolkit.KryptonComboBox).SelectedValue
        Else
            strModeReglement = gstrModeReg
        End If
        'Seulement si coché
        If Equals(frm.cboPaysBDF.BackColor, couleurVerr) AndAlso frm.chkCodePaysBDF.Checked Then
            strCodePaysBDF = CType(frm.cboPaysBDF, ComponentFactory.Krypton.Toolkit.KryptonComboBox).SelectedValue
        End If
        If Equals(frm.txtRC1.BackColor, couleurVerr) Then
            strRenseignements1 = frm.txtRC1.Text
        End If
        If Equals(frm.txtRC2.BackColor, couleurVerr) Then
            strRenseignements2 = frm.txtRC2.Text
        End If
        If Equals(frm.txtRC3.BackColor, couleurVerr) Then
            strRenseignements3 = frm.txtRC3.Text
        End If
        ' If either radio button is yellow, the purchase flag takes the state of the second
        ' button.
        If Equals(frm.radAchatDevise.BackColor, couleurVerr) OrElse Equals(frm.radAchatDevise2.BackColor, couleurVerr) Then
            blnAchatDevise = frm.radAchatDevise2.Checked
        End If
        If Equals(frm.txtRefContrat.BackColor, couleurVerr) Then
            strRefContrat = frm.txtRefContrat.Text
        End If
        If Equals(frm.txtCoursChange.BackColor, couleurVerr) Then
            strCoursChange = frm.txtCoursChange.Text
        End If
        ' The checkbox colour alone decides whether the intermediary bank's name, BIC, addresses
        ' and country are all read.
        If Equals(frm.chkBanqueInterm.BackColor, couleurVerr) Then
            blnBanqueInterm = frm.chkBanqueInterm.Checked
            strBanqueIntermNom = CType(frm.cbosBanqueInterm, ComponentFactory.Krypton.Toolkit.KryptonComboBox).Text
            strBanqueIntermCodeBic = frm.txtCodeBICBanqueInterm.Text
            strBanqueIntermAdresse1 = frm.txtAdresse1BanqueInterm.Text
            strBanqueIntermAdresse2 = frm.txtAdresse2BanqueInterm.Text
            strBanqueIntermAdresse3 = frm.txtAdresse3BanqueInterm.Text
            strBanqueIntermCodePays = CType(frm.cboPaysBanqueInterm, ComponentFactory.Krypton.Toolkit.KryptonComboBox).SelectedValue
        End If
        If Equals(frm.chkDeviseCompteDebiter.BackColor, couleurVerr) Then
            blnDeviseCompteDebiter = frm.chkDeviseCompteDebiter.Checked
        End If
    End Sub
    ''' <summary>
    ''' Fills every field from the form and sets all four ids to -1. With those ids, Ajouter writes
    ''' DOB_CODE 0 and a NULL bank id, and Modifier has no real VIR_NUM until majID is called. The
    ''' GeneralSubstring calls bound each text to the listed numbers.
    ''' </summary>
    Public Sub New(ByVal frm As FormCreditTransfert)
        'remplissage de la classe pr tranferfund
        intModule = 0
        intIdBanque = -1
        intIdBenef = -1
        intIdCompte = -1
        intIdVirement = -1
        strCodeBenef = GeneralSubstring(frm.cbosCodeBenef.Text, 0, 35)
        strRaisonSociale = GeneralSubstring(frm.txtRaisonSociale.Text, 0, 35)
        strAdresse1 = GeneralSubstring(frm.txtAdresse1.Text, 0, 35)
        strAdresse2 = GeneralSubstring(frm.txtAdresse2.Text, 0, 35)
        strAdresse3 = ""
        strCodePaysBenef = frm.cboCodePays.SelectedValue
        strTelephone = ""
        strIdentifiantBenef = GeneralSubstring(frm.txtReferenceBenef.Text, 0, 9)
        strDomiciliation = GeneralSubstring(frm.cbosCompte.Text, 0, 35)
        strNomBanque = GeneralSubstring(frm.txtNomBanque.Text, 0, 35)
        strCodeBic = frm.txtCodeBic.Text
        strCodePaysBanque = frm.cboCodePaysBanque.SelectedValue
        strAdresse1Banque = ""
        strAdresse2Banque = ""
        strAdresse3Banque = ""
        blnIban = True
        ' Segment 1 is padded to its MaxLength. Segments 2 to 10 are appended as typed, with no
        ' colour check and no padding.
        Me.strIban = frm.txtIban1.Text & Space(frm.txtIban1.Properties.MaxLength - frm.txtIban1.Text.Length) & frm.txtIban2.Text & frm.txtIban3.Text & frm.txtIban4.Text & frm.txtIban5.Text & frm.txtIban6.Text & frm.txtIban7.Text & frm.txtIban8.Text & frm.txtIban9.Text & frm.txtIban10.Text
        strTypeIban = "1"
        strDevise = "EUR"

        strMontant = frm.txtMontant.getMontant
        strReferenceVirement = GeneralSubstring(frm.txtReferencePaiement.Text, 0, 16)
        strMotif1 = GeneralSubstring(frm.txtMotif1.Text, 0, 35)
        ' The single motif box is spread over the four motif fields using the bounds 0/35, 35/70,
        ' 70/105 and 105/140.
        strMotif2 = GeneralSubstring(frm.txtMotif1.Text, 35, 70)
        strMotif3 = GeneralSubstring(frm.txtMotif1.Text, 70, 105)
        strMotif4 = GeneralSubstring(frm.txtMotif1.Text, 105, 140)

        blnDateExecution = frm.chkDateExecution.Checked
        dtDateExecution = frm.dtpDateExecution.DateTime
        strCodeEco = frm.cboEco.SelectedValue
        strCodeFrais = gstrCodeFrais
        strModeReglement = gstrModeReg
        strCodePaysBDF = frm.cboPaysBDF.SelectedValue
        intNbDecimales = frm.txtMontant.NbDecimales
        dblMontant = frm.txtMontant.getMontantBrutDouble
        strRenseignements1 = ""
        strRenseignements2 = ""
        strRenseignements3 = ""
        blnAchatDevise = False
        strRefContrat = ""
        ' Nothing assigned to a Date gives its default value. Compare still compares this field.
        dtDateAchat = Nothing
        strCoursChange = ""
        blnBanqueInterm = False
        strBanqueIntermNom = ""
        strBanqueIntermCodePays = ""
        strBanqueIntermAdresse1 = ""
        strBanqueIntermAdresse2 = ""
        strBanqueIntermAdresse3 = ""
        strBanqueIntermCodeBic = ""
        blnDeviseCompteDebiter = False
    End Sub
    ''' <summary>
    ''' Mirrors the credit-transfer constructor. However, it fills the Dest fields and sets
    ''' intIdDest, while the Benef fields and intIdBenef keep their defaults.
    ''' </summary>
    Public Sub New(ByVal frm As FormDebitDirect)
        'remplissage de la classe pr tranferfund
        intModule = 0
        intIdBanque = -1
        intIdDest = -1
        intIdCompte = -1
        intIdVirement = -1
        strCodeDest = GeneralSubstring(frm.cbosCodeDest.Text, 0, 35)
        strRaisonSociale = GeneralSubstring(frm.txtRaisonSociale.Text, 0, 35)
        strAdresse1 = GeneralSubstring(frm.txtAdresse1.Text, 0, 35)
        strAdresse2 = GeneralSubstring(frm.txtAdresse2.Text, 0, 35)
        strAdresse3 = ""
        strCodePaysDest = frm.cboCodePays.SelectedValue
        strTelephone = ""
        strIdentifiantDest = GeneralSubstring(frm.txtReferenceDest.Text, 0, 9)
        strDomiciliation = GeneralSubstring(frm.cbosCompte.Text, 0, 35)
        strNomBanque = GeneralSubstring(frm.txtNomBanque.Text, 0, 35)
        strCodeBic = frm.txtCodeBic.Text
        strCodePaysBanque = frm.cboCodePaysBanque.SelectedValue
        strAdresse1Banque = ""
        strAdresse2Banque = ""
        strAdresse3Banque = ""
        blnIban = True
        'Si Iban
        Me.strIban = frm.txtIban1.Text & Space(frm.txtIban1.Properties.MaxLength - frm.txtIban1.Text.Length) & frm.txtIban2.Text & frm.txtIban3.Text & frm.txtIban4.Text & frm.txtIban5.Text & frm.txtIban6.Text & frm.txtIban7.Text & frm.txtIban8.Text & frm.txtIban9.Text & frm.txtIban10.Text
        strTypeIban = "1"
        strDevise = "EUR"

        strMontant = frm.txtMontant.getMontant
        strReferenceVirement = GeneralSubstring(frm.txtReferencePaiement.Text, 0, 16)
        strMotif1 = GeneralSubstring(frm.txtMotif1.Text, 0, 35)
        strMotif2 = GeneralSubstring(frm.txtMotif1.Text, 35, 70)
        strMotif3 = GeneralSubstring(frm.txtMotif1.Text, 70, 105)
        strMotif4 = GeneralSubstring(frm.txtMotif1.Text, 105, 140)

        blnDateExecution = frm.chkDateExecution.Checked
        dtDateExecution = frm.dtpDateExecution.DateTime
        strCodeEco = frm.cboEco.SelectedValue
        strCodeFrais = gstrCodeFrais
        strModeReglement = gstrModeReg
        strCodePaysBDF = frm.cboPaysBDF.SelectedValue
        intNbDecimales = frm.txtMontant.NbDecimales
        dblMontant = frm.txtMontant.getMontantBrutDouble
        strRenseignements1 = ""
        strRenseignements2 = ""
        strRenseignements3 = ""
        blnAchatDevise = False
        strRefContrat = ""
        dtDateAchat = Nothing
        strCoursChange = ""
        blnBanqueInterm = False
        strBanqueIntermNom = ""
        strBanqueIntermCodePays = ""
        strBanqueIntermAdresse1 = ""
        strBanqueIntermAdresse2 = ""
        strBanqueIntermAdresse3 = ""
        strBanqueIntermCodeBic = ""
        blnDeviseCompteDebiter = False
    End Sub
    ''' <summary>
    ''' Builds a domestic order with no account number and no bank. The beneficiary country is fixed
    ''' to MC and the bank country to FR.
    ''' </summary>
    Public Sub New(ByVal frm As FormVirement)
        'remplissage de la classe pr tranferfund
        intModule = 0
        intIdBanque = -1
        intIdBenef = -1
        intIdCompte = -1
        intIdVirement = -1
        strCodeBenef = GeneralSubstring(frm.cbosCodeBenef.Text, 0, 35)
        strRaisonSociale = GeneralSubstring(frm.txtRaisonSociale.Text, 0, 35)
        strAdresse1 = GeneralSubstring(frm.txtAdresse1.Text, 0, 35)
        ' The postcode and city are joined by one space into the second address line. For example,
        ' "98000" and "X" give "98000 X" before clipping.
        strAdresse2 = GeneralSubstring(frm.txtnumCodePostal.Text & " " & frm.txtVille.Text, 0, 35)
        strAdresse3 = GeneralSubstring(frm.txtAdresse2.Text, 0, 35)
        ' The beneficiary country is fixed, whatever the form shows.
        strCodePaysBenef = "MC"
        strTelephone = GeneralSubstring(frm.txtnumTelephone.Text, 0, 20)
        strIdentifiantBenef = ""
        strDomiciliation = GeneralSubstring(frm.cbosCompte.Text, 0, 35)
        strNomBanque = ""
        strCodeBic = ""
        strCodePaysBanque = "FR" 'surement pas vrai mais on en a pas besoin
        strAdresse1Banque = ""
        strAdresse2Banque = ""
        strAdresse3Banque = ""
        blnIban = True
        strIban = ""
        strTypeIban = "1"
        strDevise = "EUR"

        strMontant = frm.txtMontant.getMontant
        strReferenceVirement = GeneralSubstring(frm.txtReference.Text, 0, 16)
        strMotif1 = GeneralSubstring(frm.txtLibelle.Text, 0, 35)
        strMotif2 = ""
        strMotif3 = ""
        strMotif4 = ""

        blnDateExecution = frm.chkDateExecution.Checked
        dtDateExecution = frm.dtpDateExecution.DateTime
        strCodeEco = gstrCodeEco
        strCodeFrais = gstrCodeFrais
        strModeReglement = gstrModeReg
        strCodePaysBDF = ""
        intNbDecimales = frm.txtMontant.NbDecimales
        dblMontant = frm.txtMontant.getMontantBrutDouble
        strRenseignements1 = ""
        strRenseignements2 = ""
        strRenseignements3 = ""
        blnAchatDevise = False
        strRefContrat = ""
        dtDateAchat = Nothing
        strCoursChange = ""
        blnBanqueInterm = False
        strBanqueIntermNom = ""
        strBanqueIntermCodePays = ""
        strBanqueIntermAdresse1 = ""
        strBanqueIntermAdresse2 = ""
        strBanqueIntermAdresse3 = ""
        strBanqueIntermCodeBic = ""
        blnDeviseCompteDebiter = False
    End Sub
    ''' <summary>
    ''' Replaces the four ids in one call. An account or bank id of -1 still selects the 0 and NULL
    ''' branches in Ajouter and Modifier.
    ''' </summary>
    Public Sub majID(ByVal pIdCompte As Integer, ByVal pIdBenef As Integer, ByVal pIdBanque As Integer, ByVal pIdVirement As Integer)
        intIdBanque = pIdBanque
        intIdBenef = pIdBenef
        intIdCompte = pIdCompte
        intIdVirement = pIdVirement
    End Sub
    ''' <summary>
    ''' Builds one INSERT whose VALUES must follow the column list in order. It then looks the row
    ''' back up to find its VIR_NUM. It returns False without writing anything if the exchange rate
    ''' does not parse. It returns False after writing if the lookup finds no row.
    ''' </summary>
    Public Function Ajouter() As Boolean
        Dim strSQL As String
        Dim strSQLVirement As String

        strSQL = "INSERT INTO VIREMENT ( SOC_CODE, DOB_CODE, BENEF_CODE, ID_BENEF, VIR_RS, VIR_AD1, VIR_AD2, VIR_AD3, VIR_BENEF_CODEPAYS, VIR_TEL, VIR_IDNAT, VIR_AGENCE, ID_BANQUE, VIR_BQE_NOM, VIR_BQE_CODEPAYS, VIR_BQE_AD1, VIR_BQE_AD2, VIR_BQE_AD3, VIR_BQE_BIC, " _
         & "VIR_REPERE, VIR_IBAN, VIR_TYPE, VIR_MONTANT, VIR_DEVISE, VIR_NBDECIMALE, VIR_REF_OPE, VIR_MOTIF1, VIR_MOTIF2, VIR_MOTIF3, VIR_MOTIF4, VIR_EXECUTION, " _
         & "VIR_CODEPAYS_BDF, VIR_ECO, VIR_FRAIS, VIR_MODE_REG, VIR_RC1, VIR_RC2, VIR_RC3, VIR_REF_CONTRAT, VIR_DATE_ACHAT, VIR_TAUX, VIR_BQEINTERMEDIAIRE_NOM, VIR_BQEINTERMEDIAIRE_PAYS, " _
         & "VIR_BQEINTERMEDIAIRE_AD1, VIR_BQEINTERMEDIAIRE_AD2, VIR_BQEINTERMEDIAIRE_AD3, VIR_BQEINTERMEDIAIRE_BIC, VIR_FRAIS_INTITULE, VIR_FRAIS_DEVISE, VIR_FRAIS_CODE_PAYS, VIR_FRAIS_NBDECIMALE, VIR_FRAIS_IBAN, VIR_FRAIS_TYPE, VIR_DATE_QUALIF, VIR_MODULE, VIR_QUALIFIANT_MONTANT_ORDRE) " _
         & "VALUES ( '" & gintSocieteSelectionne & "', "
        ' Values go in as quoted text even for the numeric ids. An id of -1 becomes '0'.
        If intIdCompte <> -1 Then
            strSQL = strSQL & "'" & intIdCompte & "', "
        Else
            strSQL = strSQL & "'0', "
        End If
        strSQL = strSQL & "'" & EchapperSql(strCodeBenef) & "', '" & intIdBenef & "', '" & EchapperSql(strRaisonSociale) & "', '" & EchapperSql(strAdresse1) & "', '" & EchapperSql(strAdresse2) & "', '" & EchapperSql(strAdresse3) & "', '" & EchapperSql(strCodePaysBenef) & "', '" & EchapperSql(strTelephone) _
         & "', '" & EchapperSql(strIdentifiantBenef) & "', '" & EchapperSql(strDomiciliation) & "', "
        ' With no bank id, seven values are written: a NULL bank id and six empty strings,
        ' matching the seven bank columns.
        If intIdBanque <> -1 Then
            strSQL = strSQL & "'" & intIdBanque & "', '" & EchapperSql(strNomBanque) & "', '" & EchapperSql(strCodePaysBanque) & "', '" & EchapperSql(strAdresse1Banque) & "', '" & EchapperSql(strAdresse2Banque) & "', '" & EchapperSql(strAdresse3Banque) & "', '" & EchapperSql(strCodeBic) & "', "
        Else
            strSQL = strSQL & "NULL, '', '', '', '', '', '', "
        End If

        If blnFiltre Then
            strSQL = strSQL & "'" & EchapperSql(strFiltre) & "', "
        Else
            strSQL = strSQL & "'', "
        End If
        strSQL = strSQL & "'" & EchapperSql(strIban) & "', "
        strSQL = strSQL & "'" & EchapperSql(strTypeIban) & "', "
        ' The amount and decimal count are inserted unquoted; the currency and references are
        ' quoted.
        strSQL = strSQL & "" & strMontant & ", '" & EchapperSql(strDevise) & "', " & intNbDecimales & ", '" & EchapperSql(strReferenceVirement) & "', '" & EchapperSql(strMotif1) _
         & "', '" & EchapperSql(strMotif2) & "', '" & EchapperSql(strMotif3) & "', '" & EchapperSql(strMotif4) & "', "

        ' FormaterDate's result is concatenated without added quotes, so it must be a complete SQL
        ' date literal by itself.
        If blnDateExecution Then
            strSQL = strSQL & TurboDLL.General.FormaterDate(dtDateExecution, False) & ", "
        Else
            strSQL = strSQL & "NULL, "
        End If
        strSQL = strSQL & "'" & EchapperSql(strCodePaysBDF) & "', '" & EchapperSql(strCodeEco) & "', '" & EchapperSql(strCodeFrais) & "', '" & EchapperSql(strModeReglement) & "', '" & EchapperSql(strRenseignements1) & "', '" & EchapperSql(strRenseignements2) & "', '" & EchapperSql(strRenseignements3) & "', "

        ' The contract reference, purchase date and rate are written only for a currency purchase.
        ' If strCoursChange does not parse, the method leaves at this point before any SQL runs.
        If blnAchatDevise Then
            Dim strTaux As String = ""
            If Not FormaterNombreSql(strCoursChange, strTaux) Then Return False
            strSQL = strSQL & "'" & EchapperSql(strRefContrat) & "', " & TurboDLL.General.FormaterDate(dtDateAchat, False) & ", " & strTaux & ", "
        Else
            strSQL = strSQL & "'', NULL, NULL, "
        End If

        If blnBanqueInterm Then
            strSQL = strSQL & "'" & EchapperSql(strBanqueIntermNom) & "', '" & EchapperSql(strBanqueIntermCodePays) & "', '" & EchapperSql(strBanqueIntermAdresse1) & "', '" & EchapperSql(strBanqueIntermAdresse2) & "', '" & EchapperSql(strBanqueIntermAdresse3) & "', '" & EchapperSql(strBanqueIntermCodeBic) & "', "
        Else
            strSQL = strSQL & "'', '', '', '', '', '', "
        End If

        ' The seven fee columns and VIR_DATE_QUALIF are always written blank or NULL, followed by
        ' the module number.
        strSQL = strSQL & "'', '', '', NULL, '', '', '', " & intModule & ", "
        ' The qualifier is 'D' only when the global setting is 1 and blnDeviseCompteDebiter is
        ' True. With the global at 1 and the flag False, the qualifier is 'T'. With any other
        ' global value, it is 'T'.
        If gintQualifiantMontantOrdre = 1 Then
            If blnDeviseCompteDebiter Then
                strSQL = strSQL & "'D'"
            Else
                strSQL = strSQL & "'T'"
            End If
        Else
            strSQL = strSQL & "'T'"
        End If
        strSQL = strSQL & ");"

        ' A return of 0 from ExecuterRequete is taken as failure, and no lookup is made.
        If ExecuterRequete(strSQL, ListeModule.ModuleVIRINT.BDD) = 0 Then
            Return False
        End If

        ' Searches for rows with the same beneficiary, company, account, amount and, when set,
        ' execution date, excluding the current intIdVirement. With DESC ordering, the first row
        ' is the highest matching VIR_NUM, and that number is taken as the new order's.
        strSQLVirement = "SELECT VIR_NUM, VIR_EXECUTION from VIREMENT Where ID_BENEF = " & intIdBenef & " AND VIR_NUM <> " & intIdVirement & " AND SOC_CODE = " & gintSocieteSelectionne & " AND "
        If intIdCompte <> -1 Then
            strSQLVirement = strSQLVirement & "DOB_CODE = " & intIdCompte & " AND "
        Else
            ' This matches the '0' written for an account id of -1 in the INSERT.
            strSQLVirement = strSQLVirement & "DOB_CODE = '0' AND "
        End If
        If blnDateExecution Then
            strSQLVirement = strSQLVirement & " VIR_EXECUTION = " & TurboDLL.General.FormaterDate(dtDateExecution, False) & " AND "
        End If
        strSQLVirement = strSQLVirement & "VIR_MONTANT = " & strMontant & " ORDER BY VIR_NUM DESC; "

        'Récupération du numéro du virement
        objTable = Nothing
        objTable = RecupererDonneesBase(strSQLVirement, ListeModule.ModuleVIRINT.BDD)
        ' The INSERT has already run at this point. A False here therefore does not mean that no
        ' row was written.
        If objTable Is Nothing Then Return False
        If objTable.Rows.Count = 0 Then Return False
        intIdVirement = CType(objTable.Rows(0)("VIR_NUM"), Integer)
        Return True
    End Function
    ''' <summary>
    ''' Writes the same columns as Ajouter as SET pairs for the row numbered intIdVirement. The rate
    ''' check and the 'D'/'T' choice follow the same rules as in Ajouter. Only a 0 from
    ''' ExecuterRequete is reported as failure.
    ''' </summary>
    Public Function Modifier() As Boolean
        Dim str_SQL As String

        str_SQL = "UPDATE VIREMENT SET SOC_CODE = '" & gintSocieteSelectionne & "', "
        If intIdCompte <> -1 Then
            str_SQL = str_SQL & "DOB_CODE = '" & intIdCompte & "', "
        Else
            str_SQL = str_SQL & "DOB_CODE = '0', "
        End If
        str_SQL = str_SQL & "BENEF_CODE = '" & EchapperSql(strCodeBenef) & "', ID_BENEF= '" & intIdBenef & "', VIR_RS= '" & EchapperSql(strRaisonSociale) & "', VIR_AD1= '" & EchapperSql(strAdresse1) & "', VIR_AD2= '" & EchapperSql(strAdresse2) _
         & "', VIR_AD3= '" & EchapperSql(strAdresse3) & "', VIR_BENEF_CODEPAYS= '" & EchapperSql(strCodePaysBenef) & "', VIR_TEL= '" & EchapperSql(strTelephone) & "', VIR_IDNAT= '" & EchapperSql(strIdentifiantBenef) _
         & "', VIR_AGENCE= '" & EchapperSql(strDomiciliation) & "', "

        If intIdBanque <> -1 Then
            str_SQL = str_SQL & "ID_BANQUE = '" & intIdBanque & "', VIR_BQE_NOM= '" & EchapperSql(strNomBanque) & "', VIR_BQE_CODEPAYS= '" & EchapperSql(strCodePaysBanque) & "', VIR_BQE_AD1= '" _
             & EchapperSql(strAdresse1Banque) & "', VIR_BQE_AD2= '" & EchapperSql(strAdresse2Banque) & "', VIR_BQE_AD3= '" & EchapperSql(strAdresse3Banque) & "', VIR_BQE_BIC= '" & EchapperSql(strCodeBic) & "', "
        Else
            str_SQL = str_SQL & "ID_BANQUE = NULL, VIR_BQE_NOM= '', VIR_BQE_CODEPAYS= '', VIR_BQE_AD1= '', VIR_BQE_AD2= '', VIR_BQE_AD3= '', VIR_BQE_BIC= '', "
        End If
        str_SQL = str_SQL & "VIR_IBAN= '" & EchapperSql(strIban) & "', "
        str_SQL = str_SQL & "VIR_TYPE ='" & EchapperSql(strTypeIban) & "', "
        str_SQL = str_SQL & "VIR_MONTANT= " & strMontant & ", VIR_DEVISE = '" & EchapperSql(strDevise) & "', VIR_NBDECIMALE = " & intNbDecimales & ", VIR_REF_OPE= '" & EchapperSql(strReferenceVirement) & "', VIR_MOTIF1= '" & EchapperSql(strMotif1) _
         & "', VIR_MOTIF2= '" & EchapperSql(strMotif2) & "', VIR_MOTIF3= '" & EchapperSql(strMotif3) & "', VIR_MOTIF4= '" & EchapperSql(strMotif4) & "', "
        ' Clearing the flag sets the stored execution date back to NULL.
        If blnDateExecution Then
            str_SQL = str_SQL & "VIR_EXECUTION= " & TurboDLL.General.FormaterDate(dtDateExecution, False) & ", "
        Else
            str_SQL = str_SQL & "VIR_EXECUTION=NULL, "
        End If

        str_SQL = str_SQL & "VIR_CODEPAYS_BDF = '" & EchapperSql(strCodePaysBDF) & "', VIR_ECO = '" & EchapperSql(strCodeEco) & "', VIR_FRAIS = '" & EchapperSql(strCodeFrais) _
         & "', VIR_MODE_REG = '" & EchapperSql(strModeReglement) & "', "

        str_SQL = str_SQL & "VIR_RC1 = '" & EchapperSql(strRenseignements1) & "', VIR_RC2 = '" & EchapperSql(strRenseignements2) & "', VIR_RC3 = '" & EchapperSql(strRenseignements3) & "', "

        If blnAchatDevise Then
            Dim strTaux As String = ""
            ' If the rate does not parse, the method returns before the UPDATE, so the row is left
            ' unchanged.
            If Not FormaterNombreSql(strCoursChange, strTaux) Then Return False
            str_SQL = str_SQL & "VIR_REF_CONTRAT = '" & EchapperSql(strRefContrat) & "', VIR_DATE_ACHAT = " & TurboDLL.General.FormaterDate(dtDateAchat, False) & ", VIR_TAUX = " & strTaux & ", "
        Else
            str_SQL = str_SQL & "VIR_REF_CONTRAT = '', VIR_DATE_ACHAT = NULL, VIR_TAUX = NULL, "
        End If

        If blnBanqueInterm Then
            str_SQL = str_SQL & "VIR_BQEINTERMEDIAIRE_NOM = '" & EchapperSql(strBanqueIntermNom) & "', VIR_BQEINTERMEDIAIRE_PAYS = '" & EchapperSql(strBanqueIntermCodePays) _
             & "', VIR_BQEINTERMEDIAIRE_AD1 = '" & EchapperSql(strBanqueIntermAdresse1) & "', VIR_BQEINTERMEDIAIRE_AD2 = '" & EchapperSql(strBanqueIntermAdresse2) & "', VIR_BQEINTERMEDIAIRE_AD3 = '" & EchapperSql(strBanqueIntermAdresse3) _
             & "', VIR_BQEINTERMEDIAIRE_BIC = '" & EchapperSql(strBanqueIntermCodeBic) & "', "
        Else
            str_SQL = str_SQL & "VIR_BQEINTERMEDIAIRE_NOM = '', VIR_BQEINTERMEDIAIRE_PAYS = '', VIR_BQEINTERMEDIAIRE_AD1 = '', VIR_BQEINTERMEDIAIRE_AD2 = '', VIR_BQEINTERMEDIAIRE_AD3 = '', VIR_BQEINTERMEDIAIRE_BIC = '', "
        End If

        ' The fee columns are reset to blank or NULL on every update, as on insert.
        str_SQL = str_SQL & "VIR_FRAIS_INTITULE = '', VIR_FRAIS_DEVISE = '', VIR_FRAIS_CODE_PAYS = '', VIR_FRAIS_NBDECIMALE = NULL, VIR_FRAIS_IBAN = '', VIR_FRAIS_TYPE = '', VIR_DATE_QUALIF = '', VIR_MODULE = " & intModule & ", "
        If gintQualifiantMontantOrdre = 1 Then
            If blnDeviseCompteDebiter Then
                str_SQL = str_SQL & " VIR_QUALIFIANT_MONTANT_ORDRE = 'D'"
            Else
                str_SQL = str_SQL & " VIR_QUALIFIANT_MONTANT_ORDRE = 'T'"
            End If
        Else
            str_SQL = str_SQL & " VIR_QUALIFIANT_MONTANT_ORDRE = 'T'"
        End If

        ' The row is chosen by intIdVirement alone. An id of -1 from a simplified constructor
        ' matches only a row numbered -1.
        str_SQL = str_SQL & "WHERE VIR_NUM=" & intIdVirement & ";"

        If ExecuterRequete(str_SQL, ListeModule.ModuleVIRINT.BDD) = 0 Then
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Returns False at the first differing field. VB string comparison treats Nothing and "" as
    ''' equal, so an unread field does not count as a change. The ids, strTypeIban, intNbDecimales,
    ''' dblMontant, intModule, the filter fields and the Dest fields are not compared.
    ''' </summary>
    Public Function Compare(ByVal objet2 As ClsVirementINT) As Boolean

        If strCodeBenef <> objet2.strCodeBenef Then Return False
        If strRaisonSociale <> objet2.strRaisonSociale Then Return False
        If strAdresse1 <> objet2.strAdresse1 Then Return False
        If strAdresse2 <> objet2.strAdresse2 Then Return False
        If strAdresse3 <> objet2.strAdresse3 Then Return False
        If strCodePaysBenef <> objet2.strCodePaysBenef Then Return False
        If strTelephone <> objet2.strTelephone Then Return False
        If strIdentifiantBenef <> objet2.strIdentifiantBenef Then Return False
        If strDomiciliation <> objet2.strDomiciliation Then Return False
        If strNomBanque <> objet2.strNomBanque Then Return False
        If strCodeBic <> objet2.strCodeBic Then Return False
        If strCodePaysBanque <> objet2.strCodePaysBanque Then Return False
        If strAdresse1Banque <> objet2.strAdresse1Banque Then Return False
        If strAdresse2Banque <> objet2.strAdresse2Banque Then Return False
        If strAdresse3Banque <> objet2.strAdresse3Banque Then Return False
        If blnIban <> objet2.blnIban Then Return False
        If strIban <> objet2.strIban Then Return False
        If strDevise <> objet2.strDevise Then Return False
        If strMontant <> objet2.strMontant Then Return False
        If strReferenceVirement <> objet2.strReferenceVirement Then Return False
        If strMotif1 <> objet2.strMotif1 Then Return False
        If strMotif2 <> objet2.strMotif2 Then Return False
        If strMotif3 <> objet2.strMotif3 Then Return False
        If strMotif4 <> objet2.strMotif4 Then Return False
        If blnDateExecution <> objet2.blnDateExecution Then Return False
        If blnDateExecution Then
            ' The execution dates are compared only when both flags are True, because the flags
            ' were checked to be equal just above.
            If dtDateExecution <> objet2.dtDateExecution Then Return False
        End If
        If strCodeEco <> objet2.strCodeEco Then Return False
        If strCodeFrais <> objet2.strCodeFrais Then Return False
        If strModeReglement <> objet2.strModeReglement Then Return False
        If strCodePaysBDF <> objet2.strCodePaysBDF Then Return False
        If strRenseignements1 <> objet2.strRenseignements1 Then Return False
        If strRenseignements2 <> objet2.strRenseignements2 Then Return False
        If strRenseignements3 <> objet2.strRenseignements3 Then Return False
        If strRefContrat <> objet2.strRefContrat Then Return False
        If blnAchatDevise <> objet2.blnAchatDevise Then Return False
        ' The purchase date is compared even when blnAchatDevise is False.
        If dtDateAchat <> objet2.dtDateAchat Then Return False
        If strCoursChange <> objet2.strCoursChange Then Return False
        If blnBanqueInterm <> objet2.blnBanqueInterm Then Return False
        If strBanqueIntermNom <> objet2.strBanqueIntermNom Then Return False
        If strBanqueIntermCodePays <> objet2.strBanqueIntermCodePays Then Return False
        If strBanqueIntermAdresse1 <> objet2.strBanqueIntermAdresse1 Then Return False
        If strBanqueIntermAdresse2 <> objet2.strBanqueIntermAdresse2 Then Return False
        If strBanqueIntermAdresse3 <> objet2.strBanqueIntermAdresse3 Then Return False
        If blnDeviseCompteDebiter <> objet2.blnDeviseCompteDebiter Then Return False
        If strBanqueIntermCodeBic <> objet2.strBanqueIntermCodeBic Then Return False

        Return True
    End Function
    ''' <summary>
    ''' Counts other rows with the same beneficiary, company, account, amount and, when set,
    ''' execution date that have a NULL REV_NUM. The current intIdVirement is excluded, so the order
    ''' does not count itself. It returns -1 when the query gives Nothing and 0 when nothing
    ''' matches.
    ''' </summary>
    Public Function CompterDoublonsBase() As Integer
        Dim str_SQL As String
        Dim Index As Integer = -1

        ' This inline If mirrors the mapping of an account id of -1 to 0 used when saving.
        str_SQL = "SELECT VIR_NUM from VIREMENT Where ID_BENEF = " & intIdBenef & " AND VIR_NUM <> " & intIdVirement & " AND SOC_CODE = " & gintSocieteSelectionne _
         & " AND DOB_CODE = " & If(intIdCompte <> -1, intIdCompte, 0) & " AND VIR_MONTANT = " & strMontant & " AND REV_NUM IS NULL "
        If blnDateExecution Then
            str_SQL = str_SQL & " AND VIR_EXECUTION = " & TurboDLL.General.FormaterDate(dtDateExecution, False)
        End If
        str_SQL = str_SQL & ";"

        objTable = Nothing
        objTable = RecupererDonneesBase(str_SQL, ListeModule.ModuleVIRINT.BDD)
        If objTable Is Nothing Then Return Index

        Return objTable.Rows.Count

    End Function
End Class

' Holds one transfer record in public fields, fills them from one of four entry forms, and writes
' them to the VIREMENT table as SQL text. The international-transfer constructor copies only the
' controls whose background is the yellow couleurVerr, and it builds the account number through
' RecupererIbanBban. The credit-transfer, direct-debit and domestic constructors copy every field
' they have, cut text to fixed widths and blank whatever their forms lack. Ajouter inserts a row
' and then reads its VIR_NUM back into intIdVirement, Modifier updates the row named by
' intIdVirement, and CompterDoublonsBase looks for other rows with the same beneficiary, account,
' amount and date. majID can reset the identifiers between construction and saving, and Compare
' checks field equality against a ClsVirementINT instance.
Imports System.Globalization
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports ControlUtil

''' <summary>
''' All fields are public and are read directly by Ajouter, Modifier, Compare and
''' CompterDoublonsBase, so a caller may change any of them between construction and saving. Nothing
''' is validated beyond what those methods check themselves.
''' </summary>
Public Class ClsVirementMT101

    ''' <summary>
    ''' -1 means no existing row. The non-international constructors start with it, the read-back in
    ''' Ajouter and CompterDoublonsBase exclude the VIR_NUM equal to it, Ajouter replaces it with
    ''' the number it finds, and Modifier uses it as the row key.
    ''' </summary>
    Public intIdVirement As Integer
    Public intIdBenef As Integer
    Public intIdDest As Integer
    ''' <summary>
    ''' -1 in intIdBanque makes Ajouter and Modifier write ID_BANQUE NULL and blank every bank
    ''' column; -1 in intIdCompte makes them write DOB_CODE '0'. The international constructor
    ''' leaves both at 0 when their combos are not yellow, so the -1 branches are reached only
    ''' through majID or the other constructors.
    ''' </summary>
    Public intIdBanque As Integer
    Public intIdCompte As Integer

    ''' <summary>
    ''' strCodeBenef is checked first in Compare and is saved as BENEF_CODE. strCodeDest is filled
    ''' only by the direct-debit constructor and is not part of any query here.
    ''' </summary>
    Public strCodeBenef As String
    Public strCodeDest As String
    Public strRaisonSociale As String
    Public strAdresse1 As String
    Public strAdresse2 As String
    Public strAdresse3 As String
    Public strCodePaysBenef As String
    Public strCodePaysDest As String
    Public strTelephone As String
    Public strIdentifiantBenef As String
    Public strIdentifiantDest As String
    Public strDomiciliation As String
    Public strNomBanque As String
    Public strCodeBic As String
    Public strCodePaysBanque As String
    Public strAdresse1Banque As String
    Public strAdresse2Banque As String
    Public strAdresse3Banque As String
    Public blnIban As Boolean
    ''' <summary>
    ''' Layout depends on the source: padded fixed-width blocks from the IBAN boxes, a trimmed
    ''' concatenation of BBAN parts, or the raw unknown-BBAN text, with strTypeIban telling which.
    ''' </summary>
    Public strIban As String
    Public strDevise As String
    ''' <summary>
    ''' Inserted into the SQL without quotes or escaping, so it must already be a number literal the
    ''' database accepts. It is also the value matched in the read-back and duplicate queries.
    ''' </summary>
    Public strMontant As String
    Public strReferenceVirement As String
    Public strMotif1 As String
    Public strMotif2 As String
    Public strMotif3 As String
    Public strMotif4 As String
    ''' <summary>
    ''' When False, the execution date is stored as NULL and is left out of the read-back and
    ''' duplicate filters, so dtDateExecution is ignored.
    ''' </summary>
    Public blnDateExecution As Boolean
    ''' <summary>
    ''' Has an effect only when General.gintQualifiantMontantOrdre is 1; in that case True stores
    ''' 'D' instead of 'T' in VIR_QUALIFIANT_MONTANT_ORDRE.
    ''' </summary>
    Public blnDeviseCompteDebiter As Boolean

    Public dtDateExecution As Date
    Public strCodeEco As String
    Public strCodeFrais As String
    Public strModeReglement As String
    Public strCodePaysBDF As String
    Public strRenseignements1 As String
    Public strRenseignements2 As String
    Public strRenseignements3 As String
    Public strRefContrat As String
    ''' <summary>
    ''' When True, Ajouter and Modifier write strRefContrat, dtDateAchat and strCoursChange.
    ''' strCoursChange must then parse through FormaterNombre, or the save returns False before any
    ''' SQL runs.
    ''' </summary>
    Public blnAchatDevise As Boolean
    Public dtDateAchat As Date
    Public strCoursChange As String

    ''' <summary>
    ''' Only when this is True do Ajouter and Modifier write the intermediary bank fields below;
    ''' otherwise those columns get empty strings.
    ''' </summary>
    Public blnBanqueInterm As Boolean
    Public strBanqueIntermNom As String
    Public strBanqueIntermCodePays As String
    Public strBanqueIntermAdresse1 As String
    Public strBanqueIntermAdresse2 As String
    Public strBanqueIntermAdresse3 As String
    Public strBanqueIntermCodeBic As String

    Public intNbDecimales As Integer
    ''' <summary>
    ''' Stored as VIR_TYPE: '1' when built from the IBAN boxes, '2' from either BBAN panel, and ''
    ''' when RecupererIbanBban produced nothing.
    ''' </summary>
    Public strTypeIban As String
    ''' <summary>
    ''' Stored as VIR_MODULE: 2 from the international form and 0 from the other three.
    ''' </summary>
    Public intModule As Integer
    Public dblMontant As Double

    ''' <summary>
    ''' Set by the caller, never by a constructor. When blnFiltre is True, strFiltre goes into
    ''' VIR_REPERE; otherwise that column is blank.
    ''' </summary>
    Public blnFiltre As Boolean
    Public strFiltre As String

    ''' <summary>
    ''' Holds the result of the last query run by Ajouter or CompterDoublonsBase; each of those
    ''' methods replaces it.
    ''' </summary>
    Public objTable As New DataTable
    ''' <summary>
    ''' The international constructor and RecupererIbanBban take a control into account only when
    ''' its BackColor equals this yellow. Any other colour leaves the matching field at its default.
    ''' </summary>
    Private couleurVerr As Color = Color.Yellow
    Private couleurFond As Color = System.Drawing.SystemColors.Window

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so that text can sit between quotes in the SQL built here; for
    ''' example, l'Ile becomes l''Ile. Nothing is returned as Nothing, which VB concatenation then
    ''' turns into an empty string, so an unset field is written as ''.
    ''' </summary>
    Private Function Echapper(ByVal valeur As String) As String
        If valeur Is Nothing Then Return valeur
        Return valeur.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Normalises an exchange-rate text into a number literal with a point as separator, or returns
    ''' Nothing when it is not a plain signed decimal.
    ''' </summary>
    Private Function FormaterNombre(ByVal valeur As String) As String
        Dim nombre As Decimal
        If valeur Is Nothing Then Return Nothing
        ' Parsing uses the invariant culture and no thousands flag, so '1.5' and ' -2.25 ' parse
        ' while '1,5' fails. A failure gives Nothing, which makes Ajouter and Modifier return
        ' False.
        If Decimal.TryParse(valeur, NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite Or NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, nombre) Then
            ' Decimal keeps the scale it parsed, so '1.50' comes back as '1.50', always with a
            ' point.
            Return nombre.ToString(CultureInfo.InvariantCulture)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds strIban and strTypeIban from whichever of the three account panels are enabled,
    ''' taking each box only when it is yellow. The panels are checked in order and each enabled one
    ''' acts on the result: the IBAN panel sets the string, the known-BBAN panel appends to it, and
    ''' the unknown-BBAN panel replaces it.
    ''' </summary>
    Private Sub RecupererIbanBban(ByVal frm As FormVirementInternational)
        Dim i As Integer
        Dim ctlTextbox As ControlUtil.TextboxUtil

        If frm.pnlIban.Enabled = True Then
            ' The first box is padded with spaces to its MaxLength so that later blocks start at a
            ' fixed position; for example, with MaxLength 4 and text 'AB', two spaces are added to
            ' give 'AB  '.
            strIban = frm.txtIban1.Text & Space(frm.txtIban1.Properties.MaxLength - frm.txtIban1.Text.Length)

            ' Each later block is taken only if yellow. Otherwise a fixed run of blanks keeps the
            ' length: two for this block and four for each block after it.
            If frm.txtIban2.BackColor = couleurVerr Then
                strIban = strIban & frm.txtIban2.Text
            Else
                strIban = strIban & "  "
            End If
            If frm.txtIban3.BackColor = couleurVerr Then
                strIban = strIban & frm.txtIban3.Text
            Else
                strIban = strIban & "    "
            End If
            If frm.txtIban4.BackColor = couleurVerr Then
                strIban = strIban & frm.txtIban4.Text
            Else
                strIban = strIban & "    "
            End If
            If frm.txtIban5.BackColor = couleurVerr Then
                strIban = strIban & frm.txtIban5.Text
            Else
                strIban = strIban & "    "
            End If
            If frm.txtIban6.BackColor = couleurVerr Then
                strIban = strIban & frm.txtIban6.Text
            Else
                strIban = strIban & "    "
            End If
            If frm.txtIban7.BackColor = couleurVerr Then
                strIban = strIban & frm.txtIban7.Text
            Else
                strIban = strIban & "    "
            End If
            If frm.txtIban8.BackColor = couleurVerr Then
                strIban = strIban & frm.txtIban8.Text
            Else
                strIban = strIban & "    "
            End If
            If frm.txtIban9.BackColor = couleurVerr Then
                strIban = strIban & frm.txtIban9.Text
            Else
                strIban = strIban & "    "
            End If
            If frm.txtIban10.BackColor = couleurVerr Then
                strIban = strIban & frm.txtIban10.Text
            Else
                strIban = strIban & "    "
            End If
            strTypeIban = "1"

        End If

        If frm.pnlBbanConnu.Enabled = True Then
            ' Looping on i outside and scanning the controls inside appends txtBban1 to txtBban4
            ' in numeric order, whatever the order of the panel's Controls collection. A number
            ' with no matching control adds nothing.
            For i = 1 To 4
                For Each c As Control In frm.pnlBbanConnu.Controls
                    If c.Name = "txtBban" & i Then
                        ' This is an implicit conversion, so the panel's txtBban controls must be
                        ' TextboxUtil, since Properties.MaxLength is read next.
                        ctlTextbox = c
                        If ctlTextbox.BackColor = couleurVerr Then
                            ' Each yellow part is padded to its MaxLength and each other part
                            ' becomes all spaces, so every part keeps its fixed width inside the
                            ' string.
                            If ctlTextbox.Text.Length < ctlTextbox.Properties.MaxLength Then
                                strIban = strIban & ctlTextbox.Text & Space(ctlTextbox.Properties.MaxLength - ctlTextbox.Text.Length)
                            Else
                                strIban = strIban & ctlTextbox.Text
                            End If
                        Else
                            strIban = strIban & Space(ctlTextbox.Properties.MaxLength)
                        End If

                    End If
                Next
            Next
            ' Only trailing blanks are cut, so blank inner parts keep their positions while empty
            ' final parts vanish. For example, parts 'AB' and '' at width 3 give 'AB ' plus three
            ' spaces, which ends as 'AB'.
            strIban = strIban.TrimEnd()
            strTypeIban = "2"
        End If

        If frm.pnlBbanInconnu.Enabled = True Then
            ' This replaces, rather than appends to, anything built above.
            strIban = frm.txtBban0.Text
            strTypeIban = "2"
        End If
        ' VB string equality treats Nothing as equal to '', so this also catches the case where no
        ' panel was enabled and strIban was never set. Both fields then end as empty strings.
        If strIban = "" Then
            strIban = ""
            strTypeIban = ""
        End If
    End Sub

    ''' <summary>
    ''' Fills the object from the international transfer form, copying a field only when its control
    ''' is yellow. Everything else keeps its default (Nothing, 0 or False), so the identifiers
    ''' default to 0 rather than -1 and are taken from the parameters only together with their
    ''' combo's text. strDevise is always EUR, and the economic, fee and payment-mode codes fall
    ''' back to the General defaults.
    ''' </summary>
    Public Sub New(ByVal frm As FormVirementInternational, ByVal pIdCompte As Integer, ByVal pIdBenef As Integer, ByVal pIdBanque As Integer, ByVal pIdVirement As Integer, ByVal pDonneesVirInt As String(), ByVal pRemplirCombo As Boolean)
        intModule = 2
        intIdVirement = pIdVirement

        ' The beneficiary id is kept only together with its code, so a non-yellow code leaves
        ' intIdBenef at 0.
        If frm.cbosCodeBenef.BackColor = couleurVerr Then
            strCodeBenef = frm.cbosCodeBenef.Text
            intIdBenef = pIdBenef
        End If
        If frm.txtRaisonSociale.BackColor = couleurVerr Then strRaisonSociale = frm.txtRaisonSociale.Text
        If frm.txtAdresse1.BackColor = couleurVerr Then strAdresse1 = frm.txtAdresse1.Text
        If frm.txtAdresse2.BackColor = couleurVerr Then strAdresse2 = frm.txtAdresse2.Text
        If frm.txtAdresse3.BackColor = couleurVerr Then strAdresse3 = frm.txtAdresse3.Text
        If frm.cboCodePays.BackColor = couleurVerr Then strCodePaysBenef = frm.cboCodePays.SelectedValue
        If frm.txtnumTelephone.BackColor = couleurVerr Then strTelephone = frm.txtnumTelephone.Text
        If frm.txtIdentification.BackColor = couleurVerr Then strIdentifiantBenef = frm.txtIdentification.Text

        If frm.cbosCompte.BackColor = couleurVerr Then
            strDomiciliation = frm.cbosCompte.Text
            intIdCompte = pIdCompte
        End If
        If frm.cbosBanque.BackColor = couleurVerr Then
            strNomBanque = frm.cbosBanque.Text
            intIdBanque = pIdBanque
        End If
        If frm.txtCodeBic.BackColor = couleurVerr Then strCodeBic = frm.txtCodeBic.Text
        If frm.cboCodePaysBanque.BackColor = couleurVerr Then strCodePaysBanque = frm.cboCodePaysBanque.SelectedValue
        If frm.txtAdresseBanque1.BackColor = couleurVerr Then strAdresse1Banque = frm.txtAdresseBanque1.Text
        If frm.txtAdresseBanque2.BackColor = couleurVerr Then strAdresse2Banque = frm.txtAdresseBanque2.Text
        If frm.txtAdresseBanque3.BackColor = couleurVerr Then strAdresse3Banque = frm.txtAdresseBanque3.Text

        ' The radio state is read before the account number is assembled. RecupererIbanBban
        ' chooses between IBAN and BBAN from the enabled panels, not from blnIban.
        If frm.radIBAN.BackColor = couleurVerr Then blnIban = frm.radIBAN.Checked
        RecupererIbanBban(frm)

        ' The amount text, its raw double and its decimal count are all set together, and only
        ' when the amount's inner textbox is yellow.
        If frm.txtMontant.getTextbox().BackColor = couleurVerr Then
            strMontant = frm.txtMontant.getMontant
            dblMontant = frm.txtMontant.getMontantBrutDouble()
            intNbDecimales = frm.txtMontant.NbDecimales
        End If
        strDevise = "EUR"
        If frm.txtReference.BackColor = couleurVerr Then strReferenceVirement = frm.txtReference.Text
        ' The second to fourth motif lines follow the first: they are copied whenever txtMotif1 is
        ' yellow, whatever their own colour.
        If frm.txtMotif1.BackColor = couleurVerr Then
            strMotif1 = frm.txtMotif1.Text
            strMotif2 = frm.txtMotif2.Text
            strMotif3 = frm.txtMotif3.Text
            strMotif4 = frm.txtMotif4.Text
        End If

        If frm.chkDateExecution.BackColor = couleurVerr Then blnDateExecution = frm.chkDateExecution.Checked
        ' Both execution-date fields depend on the checkbox colour. The date comes from the
        ' picker's text through VB's implicit string-to-date conversion, which follows the current
        ' culture.
        If frm.chkDateExecution.BackColor = couleurVerr Then dtDateExecution = frm.dtpDateExecution.Text
        If frm.cboEco.BackColor = couleurVerr Then strCodeEco = frm.cboEco.SelectedValue Else strCodeEco = General.gstrCodeEco
        If frm.cboFrais.BackColor = couleurVerr Then strCodeFrais = frm.cboFrais.SelectedValue Else strCodeFrais = General.gstrCodeFrais
        If frm.cboModeReg.BackColor = couleurVerr Then strModeReglement = frm.cboModeReg.SelectedValue Else strModeReglement = General.gstrModeReg
        ' The BDF country is kept only if the combo is yellow and its checkbox is ticked;
        ' otherwise it stays Nothing and is saved as ''.
        If frm.cboPaysBDF.BackColor = couleurVerr Then
            If frm.chkCodePaysBDF.Checked Then
                strCodePaysBDF = frm.cboPaysBDF.SelectedValue
            End If
        End If
        If frm.txtRC1.BackColor = couleurVerr Then strRenseignements1 = frm.txtRC1.Text
        If frm.txtRC2.BackColor = couleurVerr Then strRenseignements2 = frm.txtRC2.Text
        If frm.txtRC3.BackColor = couleurVerr Then strRenseignements3 = frm.txtRC3.Text

        ' Either radio button being yellow is enough, and the flag is True when the second one is
        ' checked. dtDateAchat is not read from the form here.
        If frm.radAchatDevise.BackColor = couleurVerr OrElse frm.radAchatDevise2.BackColor = couleurVerr Then
            blnAchatDevise = frm.radAchatDevise2.Checked
        End If
        If frm.txtRefContrat.BackColor = couleurVerr Then strRefContrat = frm.txtRefContrat.Text
        If frm.txtCoursChange.BackColor = couleurVerr Then strCoursChange = frm.txtCoursChange.Text

        ' All intermediary bank fields are copied when the checkbox is yellow, even if it is
        ' unticked. Ajouter and Modifier write them only if blnBanqueInterm is True.
        If frm.chkBanqueInterm.BackColor = couleurVerr Then
            blnBanqueInterm = frm.chkBanqueInterm.Checked
            strBanqueIntermNom = frm.cbosBanqueInterm.Text
            strBanqueIntermCodeBic = frm.txtCodeBICBanqueInterm.Text
            strBanqueIntermAdresse1 = frm.txtAdresse1BanqueInterm.Text
            strBanqueIntermAdresse2 = frm.txtAdresse2BanqueInterm.Text
            strBanqueIntermAdresse3 = frm.txtAdresse3BanqueInterm.Text
            strBanqueIntermCodePays = frm.cboPaysBanqueInterm.SelectedValue
        End If
        If frm.chkDeviseCompteDebiter.BackColor = couleurVerr Then blnDeviseCompteDebiter = frm.chkDeviseCompteDebiter.Checked
    End Sub

    ''' <summary>
    ''' Fills every field from the credit transfer form with module 0 and all identifiers at -1, so
    ''' a save writes DOB_CODE '0' and ID_BANQUE NULL unless majID is called first. Text is cut to
    ''' fixed widths with GeneralSubstring, and fields the form has no control for are set to empty
    ''' strings or False rather than left as Nothing.
    ''' </summary>
    Public Sub New(ByVal frm As FormCreditTransfert)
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
        ' Only the first IBAN box is padded to its MaxLength; the remaining boxes are joined as
        ' typed, whatever their colour or length.
        strIban = frm.txtIban1.Text & Space(frm.txtIban1.Properties.MaxLength - frm.txtIban1.Text.Length) & frm.txtIban2.Text & frm.txtIban3.Text & frm.txtIban4.Text & frm.txtIban5.Text & frm.txtIban6.Text & frm.txtIban7.Text & frm.txtIban8.Text & frm.txtIban9.Text & frm.txtIban10.Text
        strTypeIban = "1"
        strDevise = "EUR"
        strMontant = frm.txtMontant.getMontant
        strReferenceVirement = GeneralSubstring(frm.txtReferencePaiement.Text, 0, 16)
        ' A single motif textbox is split into four consecutive slices starting at 0, 35, 70 and
        ' 105, which fill strMotif1 to strMotif4.
        strMotif1 = GeneralSubstring(frm.txtMotif1.Text, 0, 35)
        strMotif2 = GeneralSubstring(frm.txtMotif1.Text, 35, 70)
        strMotif3 = GeneralSubstring(frm.txtMotif1.Text, 70, 105)
        strMotif4 = GeneralSubstring(frm.txtMotif1.Text, 105, 140)
        blnDateExecution = frm.chkDateExecution.Checked
        dtDateExecution = frm.dtpDateExecution.Text
        strCodeEco = frm.cboEco.SelectedValue
        ' The fee and payment mode always come from the General defaults, while the economic code
        ' comes from the form.
        strCodeFrais = General.gstrCodeFrais
        strModeReglement = General.gstrModeReg
        strCodePaysBDF = frm.cboPaysBDF.SelectedValue
        intNbDecimales = frm.txtMontant.NbDecimales
        dblMontant = frm.txtMontant.getMontantBrutDouble()
        strRenseignements1 = ""
        strRenseignements2 = ""
        strRenseignements3 = ""
        blnAchatDevise = False
        strRefContrat = ""
        ' Assigning Nothing to a Date gives its default value. It is written to the database only
        ' when blnAchatDevise is True, which this constructor never sets.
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
    ''' Same layout as the credit transfer constructor, but the counterparty goes into strCodeDest,
    ''' strCodePaysDest and strIdentifiantDest. strCodeBenef, strCodePaysBenef and
    ''' strIdentifiantBenef therefore stay Nothing and intIdBenef stays 0, and those are the fields
    ''' Ajouter and Modifier save.
    ''' </summary>
    Public Sub New(ByVal frm As FormDebitDirect)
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
        strIban = frm.txtIban1.Text & Space(frm.txtIban1.Properties.MaxLength - frm.txtIban1.Text.Length) & frm.txtIban2.Text & frm.txtIban3.Text & frm.txtIban4.Text & frm.txtIban5.Text & frm.txtIban6.Text & frm.txtIban7.Text & frm.txtIban8.Text & frm.txtIban9.Text & frm.txtIban10.Text
        strTypeIban = "1"
        strDevise = "EUR"
        strMontant = frm.txtMontant.getMontant
        strReferenceVirement = GeneralSubstring(frm.txtReferencePaiement.Text, 0, 16)
        strMotif1 = GeneralSubstring(frm.txtMotif1.Text, 0, 35)
        strMotif2 = GeneralSubstring(frm.txtMotif1.Text, 35, 70)
        strMotif3 = GeneralSubstring(frm.txtMotif1.Text, 70, 105)
        strMotif4 = GeneralSubstring(frm.txtMotif1.Text, 105, 140)
        blnDateExecution = frm.chkDateExecution.Checked
        dtDateExecution = frm.dtpDateExecution.Text
        strCodeEco = frm.cboEco.SelectedValue
        strCodeFrais = General.gstrCodeFrais
        strModeReglement = General.gstrModeReg
        strCodePaysBDF = frm.cboPaysBDF.SelectedValue
        intNbDecimales = frm.txtMontant.NbDecimales
        dblMontant = frm.txtMontant.getMontantBrutDouble()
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
    ''' Fills the object from the domestic transfer form with module 0 and identifiers at -1. The
    ''' beneficiary and bank countries are fixed to MC and FR, and no IBAN, bank name or BIC is
    ''' taken, so strIban stays empty while strTypeIban is '1'.
    ''' </summary>
    Public Sub New(ByVal frm As FormVirement)
        intModule = 0
        intIdBanque = -1
        intIdBenef = -1
        intIdCompte = -1
        intIdVirement = -1
        strCodeBenef = GeneralSubstring(frm.cbosCodeBenef.Text, 0, 35)
        strRaisonSociale = GeneralSubstring(frm.txtRaisonSociale.Text, 0, 35)
        strAdresse1 = GeneralSubstring(frm.txtAdresse1.Text, 0, 35)
        ' The second address line is postal code, a space and town. The space is added even when
        ' both parts are empty, so the joined text is then ' ' before GeneralSubstring is applied.
        strAdresse2 = GeneralSubstring(frm.txtnumCodePostal.Text + " " + frm.txtVille.Text, 0, 35)
        strAdresse3 = GeneralSubstring(frm.txtAdresse2.Text, 0, 35)
        strCodePaysBenef = "MC"
        strTelephone = GeneralSubstring(frm.txtnumTelephone.Text, 0, 20)
        strIdentifiantBenef = ""
        strDomiciliation = GeneralSubstring(frm.cbosCompte.Text, 0, 35)
        strNomBanque = ""
        strCodeBic = ""
        strCodePaysBanque = "FR"
        strAdresse1Banque = ""
        strAdresse2Banque = ""
        strAdresse3Banque = ""
        blnIban = True
        strIban = ""
        strTypeIban = "1"
        strDevise = "EUR"
        strMontant = frm.txtMontant.getMontant
        strReferenceVirement = GeneralSubstring(frm.txtReference.Text, 0, 16)
        ' Only the label's first slice is kept; the other three motif lines are blank.
        strMotif1 = GeneralSubstring(frm.txtLibelle.Text, 0, 35)
        strMotif2 = ""
        strMotif3 = ""
        strMotif4 = ""
        blnDateExecution = frm.chkDateExecution.Checked
        dtDateExecution = frm.dtpDateExecution.Text
        strCodeEco = General.gstrCodeEco
        strCodeFrais = General.gstrCodeFrais
        strModeReglement = General.gstrModeReg
        strCodePaysBDF = ""
        intNbDecimales = frm.txtMontant.NbDecimales
        dblMontant = frm.txtMontant.getMontantBrutDouble()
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
    ''' Overwrites all four identifiers at once. Passing -1 for the account or bank selects the
    ''' DOB_CODE '0' and ID_BANQUE NULL branches in Ajouter and Modifier. The virement id is what
    ''' the read-back and duplicate queries exclude and what Modifier updates.
    ''' </summary>
    Public Sub majID(ByVal pIdCompte As Integer, ByVal pIdBenef As Integer, ByVal pIdBanque As Integer, ByVal pIdVirement As Integer)
        intIdBanque = pIdBanque
        intIdBenef = pIdBenef
        intIdCompte = pIdCompte
        intIdVirement = pIdVirement
    End Sub

    ''' <summary>
    ''' Inserts the object as a new VIREMENT row, then finds its number, and returns True only when
    ''' both steps succeed. Values are appended in exactly the order of the column list in the first
    ''' statement, so any column added or moved must be matched at the same position in every branch
    ''' below.
    ''' </summary>
    Public Function Ajouter() As Boolean
        Dim requete As String
        Dim requete2 As String

        requete = "INSERT INTO VIREMENT ( SOC_CODE, DOB_CODE, BENEF_CODE, ID_BENEF, VIR_RS, VIR_AD1, VIR_AD2, VIR_AD3, VIR_BENEF_CODEPAYS, VIR_TEL, VIR_IDNAT, VIR_AGENCE, ID_BANQUE, VIR_BQE_NOM, VIR_BQE_CODEPAYS, VIR_BQE_AD1, VIR_BQE_AD2, VIR_BQE_AD3, VIR_BQE_BIC, VIR_REPERE, VIR_IBAN, VIR_TYPE, VIR_MONTANT, VIR_DEVISE, VIR_NBDECIMALE, VIR_REF_OPE, VIR_MOTIF1, VIR_MOTIF2, VIR_MOTIF3, VIR_MOTIF4, VIR_EXECUTION, VIR_CODEPAYS_BDF, VIR_ECO, VIR_FRAIS, VIR_MODE_REG, VIR_RC1, VIR_RC2, VIR_RC3, VIR_REF_CONTRAT, VIR_DATE_ACHAT, VIR_TAUX, VIR_BQEINTERMEDIAIRE_NOM, VIR_BQEINTERMEDIAIRE_PAYS, VIR_BQEINTERMEDIAIRE_AD1, VIR_BQEINTERMEDIAIRE_AD2, VIR_BQEINTERMEDIAIRE_AD3, VIR_BQEINTERMEDIAIRE_BIC, VIR_FRAIS_INTITULE, VIR_FRAIS_DEVISE, VIR_FRAIS_CODE_PAYS, VIR_FRAIS_NBDECIMALE, VIR_FRAIS_IBAN, VIR_FRAIS_TYPE, VIR_DATE_QUALIF, VIR_MODULE, VIR_QUALIFIANT_MONTANT_ORDRE) VALUES ( '" & General.gintSocieteSelectionne & "', "

        ' -1 means no account and is stored as '0', the same value the read-back below and
        ' CompterDoublonsBase filter on.
        If intIdCompte <> -1 Then
            requete = requete & "'" & intIdCompte & "', "
        Else
            requete = requete & "'0', "
        End If
        requete = requete & "'" & Echapper(strCodeBenef) & "', '" & intIdBenef & "', '" & Echapper(strRaisonSociale) & "', '" & Echapper(strAdresse1) & "', '" & Echapper(strAdresse2) & "', '" & Echapper(strAdresse3) & "', '" & Echapper(strCodePaysBenef) & "', '" & Echapper(strTelephone) & "', '" & Echapper(strIdentifiantBenef) & "', '" & Echapper(strDomiciliation) & "', "
        ' Without a bank id, the bank name, country, addresses and BIC are blanked even if those
        ' fields hold text.
        If intIdBanque <> -1 Then
            requete = requete & "'" & intIdBanque & "', '" & Echapper(strNomBanque) & "', '" & Echapper(strCodePaysBanque) & "', '" & Echapper(strAdresse1Banque) & "', '" & Echapper(strAdresse2Banque) & "', '" & Echapper(strAdresse3Banque) & "', '" & Echapper(strCodeBic) & "', "
        Else
            requete = requete & "NULL, '', '', '', '', '', '', "
        End If

        If blnFiltre Then
            requete = requete & "'" & Echapper(strFiltre) & "', "
        Else
            requete = requete & "'', "
        End If

        requete = requete & "'" & Echapper(strIban) & "', "
        requete = requete & "'" & Echapper(strTypeIban) & "', "
        ' The amount is inserted unquoted and unescaped as a number, and the decimal count as an
        ' integer.
        requete = requete & "" & strMontant & ", '" & Echapper(strDevise) & "', " & intNbDecimales & ", '" & Echapper(strReferenceVirement) & "', '" & Echapper(strMotif1) & "', '" & Echapper(strMotif2) & "', '" & Echapper(strMotif3) & "', '" & Echapper(strMotif4) & "', "

        If blnDateExecution Then
            ' The date literal comes entirely from TurboDLL.General.FormaterDate; no quotes are
            ' added around it here.
            requete = requete & TurboDLL.General.FormaterDate(dtDateExecution, False) & ", "
        Else
            requete = requete & "NULL, "
        End If

        requete = requete & "'" & Echapper(strCodePaysBDF) & "', '" & Echapper(strCodeEco) & "', '" & Echapper(strCodeFrais) & "', '" & Echapper(strModeReglement) & "', '" & Echapper(strRenseignements1) & "', '" & Echapper(strRenseignements2) & "', '" & Echapper(strRenseignements3) & "', "
        If blnAchatDevise Then
            ' The rate is checked before anything is sent, so an unparsable rate such as '1,25'
            ' returns False with no row inserted.
            Dim strTaux As String = FormaterNombre(strCoursChange)
            If strTaux Is Nothing Then Return False
            requete = requete & "'" & Echapper(strRefContrat) & "', " & TurboDLL.General.FormaterDate(dtDateAchat, False) & ", " & strTaux & ", "
        Else
            requete = requete & "'', NULL, NULL, "
        End If
        If blnBanqueInterm Then
            requete = requete & "'" & Echapper(strBanqueIntermNom) & "', '" & Echapper(strBanqueIntermCodePays) & "', '" & Echapper(strBanqueIntermAdresse1) & "', '" & Echapper(strBanqueIntermAdresse2) & "', '" & Echapper(strBanqueIntermAdresse3) & "', '" & Echapper(strBanqueIntermCodeBic) & "', "
        Else
            requete = requete & "'', '', '', '', '', '', "
        End If
        ' Seven columns, VIR_FRAIS_INTITULE to VIR_DATE_QUALIF, get fixed blanks, with
        ' VIR_FRAIS_NBDECIMALE set to NULL. VIR_MODULE then takes intModule.
        requete = requete & "'', '', '', NULL, '', '', '', " & intModule & ", "
        ' 'D' is written only when the global setting is 1 and blnDeviseCompteDebiter is True;
        ' every other combination gives 'T'.
        If General.gintQualifiantMontantOrdre = 1 Then
            If blnDeviseCompteDebiter Then
                requete = requete & "'D'"
            Else
                requete = requete & "'T'"
            End If
        Else
            requete = requete & "'T'"
        End If
        requete = requete & ");"

        ' A result of 0 from ExecuterRequete counts as failure and stops before the read-back.
        If TurboDLL.BaseDeDonnees.ExecuterRequete(requete, ListeModule.ModuleVIRINT.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False

        ' The insert does not return the new number, so it is found again by matching the values
        ' just written. The match uses the same beneficiary, company, account, amount and, when
        ' set, execution date, and excludes intIdVirement.
        requete2 = "SELECT VIR_NUM, VIR_EXECUTION from VIREMENT Where ID_BENEF = " & intIdBenef & " AND VIR_NUM <> " & intIdVirement & " AND SOC_CODE = " & General.gintSocieteSelectionne & " AND "

        If intIdCompte <> -1 Then
            requete2 = requete2 & "DOB_CODE = " & intIdCompte & " AND "
        Else
            requete2 = requete2 & "DOB_CODE = '0' AND "
        End If

        If blnDateExecution Then
            requete2 = requete2 & " VIR_EXECUTION = " & TurboDLL.General.FormaterDate(dtDateExecution, False) & " AND "
        End If
        ' Sorting VIR_NUM in descending order puts the highest matching number first, and that row
        ' is taken as the one just inserted even when older rows share the same values.
        requete2 = requete2 & "VIR_MONTANT = " & strMontant & " ORDER BY VIR_NUM DESC; "

        objTable = Nothing
        objTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requete2, ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)

        ' A missing table or no matching row returns False, even though the insert has already
        ' run.
        If objTable Is Nothing Then Return False
        If objTable.Rows.Count = 0 Then Return False
        intIdVirement = objTable.Rows(0)("VIR_NUM")
        Return True
    End Function

    ''' <summary>
    ''' Rewrites every column of the row whose VIR_NUM equals intIdVirement with the object's
    ''' current values, following the same rules as Ajouter: account -1 as '0', bank -1 as NULL with
    ''' blank bank fields, NULL dates when unflagged, and the same 'D' or 'T' choice. Returns False
    ''' on an unparsable exchange rate before any SQL runs, or when ExecuterRequete returns 0.
    ''' </summary>
    Public Function Modifier() As Boolean
        Dim requete As String

        'Mise à jour du virement
        requete = "UPDATE VIREMENT SET SOC_CODE = '" & General.gintSocieteSelectionne & "', "

        If intIdCompte <> -1 Then
            requete = requete & "DOB_CODE = '" & intIdCompte & "', "
        Else
            requete = requete & "DOB_CODE = '0', "
        End If

        requete = requete & "BENEF_CODE = '" & Echapper(strCodeBenef) & "', ID_BENEF= '" & intIdBenef & "', VIR_RS= '" & Echapper(strRaisonSociale) & "', VIR_AD1= '" & Echapper(strAdresse1) & "', VIR_AD2= '" & Echapper(strAdresse2) & "', VIR_AD3= '" & Echapper(strAdresse3) & "', VIR_BENEF_CODEPAYS= '" & Echapper(strCodePaysBenef) & "', VIR_TEL= '" & Echapper(strTelephone) & "', VIR_IDNAT= '" & Echapper(strIdentifiantBenef) & "', VIR_AGENCE= '" & Echapper(strDomiciliation) & "', "
        If intIdBanque <> -1 Then
            requete = requete & "ID_BANQUE = '" & intIdBanque & "', VIR_BQE_NOM= '" & Echapper(strNomBanque) & "', VIR_BQE_CODEPAYS= '" & Echapper(strCodePaysBanque) & "', VIR_BQE_AD1= '" & Echapper(strAdresse1Banque) & "', VIR_BQE_AD2= '" & Echapper(strAdresse2Banque) & "', VIR_BQE_AD3= '" & Echapper(strAdresse3Banque) & "', VIR_BQE_BIC= '" & Echapper(strCodeBic) & "', "
        Else
            requete = requete & "ID_BANQUE = NULL, VIR_BQE_NOM= '', VIR_BQE_CODEPAYS= '', VIR_BQE_AD1= '', VIR_BQE_AD2= '', VIR_BQE_AD3= '', VIR_BQE_BIC= '', "
        End If

        requete = requete & "VIR_IBAN= '" & Echapper(strIban) & "', "
        requete = requete & "VIR_TYPE ='" & Echapper(strTypeIban) & "', "
        requete = requete & "VIR_MONTANT= " & strMontant & ", VIR_DEVISE = '" & Echapper(strDevise) & "', VIR_NBDECIMALE = " & intNbDecimales & ", VIR_REF_OPE= '" & Echapper(strReferenceVirement) & "', VIR_MOTIF1= '" & Echapper(strMotif1) & "', VIR_MOTIF2= '" & Echapper(strMotif2) & "', VIR_MOTIF3= '" & Echapper(strMotif3) & "', VIR_MOTIF4= '" & Echapper(strMotif4) & "', "

        If blnDateExecution Then
            requete = requete & "VIR_EXECUTION= " & TurboDLL.General.FormaterDate(dtDateExecution, False) & ", "
        Else
            requete = requete & "VIR_EXECUTION=NULL, "
        End If

        requete = requete & "VIR_CODEPAYS_BDF = '" & Echapper(strCodePaysBDF) & "', VIR_ECO = '" & Echapper(strCodeEco) & "', VIR_FRAIS = '" & Echapper(strCodeFrais) & "', VIR_MODE_REG = '" & Echapper(strModeReglement) & "', "
        requete = requete & "VIR_RC1 = '" & Echapper(strRenseignements1) & "', VIR_RC2 = '" & Echapper(strRenseignements2) & "', VIR_RC3 = '" & Echapper(strRenseignements3) & "', "
        If blnAchatDevise Then
            Dim strTaux As String = FormaterNombre(strCoursChange)
            ' Same rate check as in Ajouter: the update is not sent at all when the rate does not
            ' parse.
            If strTaux Is Nothing Then Return False
            requete = requete & "VIR_REF_CONTRAT = '" & Echapper(strRefContrat) & "', VIR_DATE_ACHAT = " & TurboDLL.General.FormaterDate(dtDateAchat, False) & ", VIR_TAUX = " & strTaux & ", "
        Else
            requete = requete & "VIR_REF_CONTRAT = '', VIR_DATE_ACHAT = NULL, VIR_TAUX = NULL, "
        End If
        If blnBanqueInterm Then
            requete = requete & "VIR_BQEINTERMEDIAIRE_NOM = '" & Echapper(strBanqueIntermNom) & "', VIR_BQEINTERMEDIAIRE_PAYS = '" & Echapper(strBanqueIntermCodePays) & "', VIR_BQEINTERMEDIAIRE_AD1 = '" & Echapper(strBanqueIntermAdresse1) & "', VIR_BQEINTERMEDIAIRE_AD2 = '" & Echapper(strBanqueIntermAdresse2) & "', VIR_BQEINTERMEDIAIRE_AD3 = '" & Echapper(strBanqueIntermAdresse3) & "', VIR_BQEINTERMEDIAIRE_BIC = '" & Echapper(strBanqueIntermCodeBic) & "', "
        Else
            requete = requete & "VIR_BQEINTERMEDIAIRE_NOM = '', VIR_BQEINTERMEDIAIRE_PAYS = '', VIR_BQEINTERMEDIAIRE_AD1 = '', VIR_BQEINTERMEDIAIRE_AD2 = '', VIR_BQEINTERMEDIAIRE_AD3 = '', VIR_BQEINTERMEDIAIRE_BIC = '', "
        End If
        ' The fee and qualification columns are reset to blanks, and VIR_MODULE is overwritten
        ' with this object's module.
        requete = requete & "VIR_FRAIS_INTITULE = '', VIR_FRAIS_DEVISE = '', VIR_FRAIS_CODE_PAYS = '', VIR_FRAIS_NBDECIMALE = NULL, VIR_FRAIS_IBAN = '', VIR_FRAIS_TYPE = '', VIR_DATE_QUALIF = '', VIR_MODULE = " & intModule & ", "
        If General.gintQualifiantMontantOrdre = 1 Then
            If blnDeviseCompteDebiter Then
                requete = requete & " VIR_QUALIFIANT_MONTANT_ORDRE = 'D'"
            Else
                requete = requete & " VIR_QUALIFIANT_MONTANT_ORDRE = 'T'"
            End If
        Else
            requete = requete & " VIR_QUALIFIANT_MONTANT_ORDRE = 'T'"
        End If
        ' intIdVirement must hold an existing row number; with -1, no row matches.
        requete = requete & "WHERE VIR_NUM=" & intIdVirement & ";"

        If TurboDLL.BaseDeDonnees.ExecuterRequete(requete, ListeModule.ModuleVIRINT.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Returns True only when the beneficiary code matches and every compared field is equal; a
    ''' different code returns False at once. Identifiers, strTypeIban, dblMontant, intNbDecimales,
    ''' intModule and the filter fields are not compared. The execution date counts only when
    ''' blnDateExecution is True, and since that flag is compared first, it is then True on both
    ''' sides.
    ''' </summary>
    Public Function Compare(ByVal objet2 As ClsVirementINT) As Boolean

        If strCodeBenef = objet2.strCodeBenef Then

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
            If blnDateExecution = True Then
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
            ' Unlike the execution date, the purchase date and contract fields are compared
            ' whether or not blnAchatDevise is set.
            If dtDateAchat <> objet2.dtDateAchat Then Return False
            If strCoursChange <> objet2.strCoursChange Then Return False

            If blnBanqueInterm <> objet2.blnBanqueInterm Then Return False
            If strBanqueIntermNom <> objet2.strBanqueIntermNom Then Return False
            If strBanqueIntermCodePays <> objet2.strBanqueIntermCodePays Then Return False
            If strBanqueIntermAdresse1 <> objet2.strBanqueIntermAdresse1 Then Return False
            If strBanqueIntermAdresse2 <> objet2.strBanqueIntermAdresse2 Then Return False
            If strBanqueIntermAdresse3 <> objet2.strBanqueIntermAdresse3 Then Return False
            If blnDeviseCompteDebiter <> objet2.blnDeviseCompteDebiter Then Return False
            ' The last comparison decides the result: an equal BIC returns True, and anything else
            ' falls through to the final False.
            If strBanqueIntermCodeBic = objet2.strBanqueIntermCodeBic Then Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Counts other rows that look like this transfer: same beneficiary, company, account ('0' when
    ''' intIdCompte is -1) and amount, no REV_NUM, excluding intIdVirement, and the same execution
    ''' date only when one is set. Returns -1 when the query gives no table, which callers must tell
    ''' apart from a count of 0.
    ''' </summary>
    Public Function CompterDoublonsBase() As Integer
        Dim requete As String

        requete = "SELECT VIR_NUM from VIREMENT Where ID_BENEF = " & intIdBenef & " AND VIR_NUM <> " & intIdVirement & " AND SOC_CODE = " & General.gintSocieteSelectionne & " AND DOB_CODE = " & If(intIdCompte <> -1, intIdCompte, 0) & " AND " & "VIR_MONTANT = " & strMontant & " AND REV_NUM IS NULL "
        ' With no execution date, the date filter is skipped, so rows match whatever their
        ' VIR_EXECUTION.
        If blnDateExecution <> True Then
        Else
            requete = requete & " AND VIR_EXECUTION = " & TurboDLL.General.FormaterDate(dtDateExecution, False)
        End If
        requete = requete & ";"

        objTable = Nothing
        ' objTable is replaced by this result, so the matching VIR_NUM rows can still be read
        ' after the call.
        objTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requete, ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTable Is Nothing Then Return -1
        Return objTable.Rows.Count
    End Function

End Class

' Builds a SICAV subscription/redemption order letter as a printed report from a table of
' operations and a value date. The constructor keeps only rows with NB_ACHAT above zero, sorted by
' TYPE_OPE, so every Rachat row comes before every Souscription row and each type forms one
' contiguous block. The report-level BeforePrint fills the header labels from database lookups
' keyed on the first row's ID_SICAV, and gives the Detail band one pass per operation type
' present. Each Detail pass writes an intro sentence and sets the Details band to that type's row
' count. Each Details pass prints one operation and advances the shared row cursor
' intCompteurLigne.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule

Public Class XR_REL_SICAV

#Region "Declarations"

    Dim viewDataView As DataView = Nothing
    ''' <summary>
    ''' Row cursor shared by all three print handlers. It starts at -1 so the report BeforePrint
    ''' moves it to row 0; after that only Details_BeforePrint advances it.
    ''' </summary>
    Dim intCompteurLigne As Integer = -1
    Dim intNBSouscription As Integer = 0
    Dim intNBRachat As Integer = 0

    ''' <summary>
    ''' Stays True until the first intro sentence is written; later intros start with "Et".
    ''' </summary>
    Dim blnFirst As Boolean = True
    ''' <summary>
    ''' Value date printed in the letter; it stays Now if the constructor exits early.
    ''' </summary>
    Dim dtDate As DateTime = Now

#End Region

#Region "Constructeur, Initialiseurs"

    Public Sub New(ByVal dTablePP As DataTable, ByVal dtDatePP As DateTime)

        Try

            ' Traduction
            InitializeComponent()
            ' In language-administration mode the method returns here, leaving viewDataView as
            ' Nothing and dtDate as Now.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub
            dtDate = dtDatePP ' Opérations SICAV : ajout de la date valeur sur les chèques

            ' Déclarations DataView
            viewDataView = New DataView(dTablePP, "NB_ACHAT > 0", "TYPE_OPE ASC", DataViewRowState.CurrentRows)
            ' FindRows in the handlers searches on this sort key, so TYPE_OPE must remain the only
            ' sort column.
            viewDataView.Sort = "TYPE_OPE ASC"

            ' Traduction
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the class
            ' name taken after the last dot of the type name.
            Throw New Exception(String.Concat(ex.Message.Remove(ex.Message.Length - 1), " dans la création de ", Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1)))
        End Try

    End Sub

#End Region

#Region "Evenements d'impression"

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        intNBSouscription = viewDataView.FindRows("Souscription").Length()
        intNBRachat = viewDataView.FindRows("Rachat").Length()

        Dim dr_Recherche As DataRow = Nothing
        Dim dr_RechercheCompte As DataRow = Nothing
        Dim dt_RechercheContact As DataTable = Nothing

        ' Récupération de la dr grp equilibrage, pour trouver son dos_code de placement et son id contact.
        dr_Recherche = RecupererDonneesDataRow("SELECT * FROM GROUPE_EQUILIBRAGE WHERE ID IN (SELECT ID_GROUPE FROM PORTEFEUILLE_SOLUTION WHERE ID_SICAV = " & viewDataView(0)("ID_SICAV").ToString() & ")", ModuleReleve.BDD)
        ' The group, account and contact all come from the first row's ID_SICAV, so the view needs
        ' at least one row. dr_RechercheCompte later supplies the bank name and RIB.
        dr_RechercheCompte = RecupererDonneesDataRow("SELECT * FROM VIR_EQUI WHERE DOS_CODE = " & dr_Recherche("DOS_CPT_PLACEMENT").ToString(), ModuleReleve.BDD)

        ' Récupération de la dt interlocuter opeerationnel
        If dr_Recherche("ID_CONTACT") IsNot DBNull.Value AndAlso TransformeCStr(dr_Recherche("ID_CONTACT")).Trim.Length > 0 Then
            dt_RechercheContact = RecupererDonneesBase("SELECT * FROM INTERLOCUTEUR_OPERATIONNEL WHERE ID_CONTACT = " & dr_Recherche("ID_CONTACT").ToString(), ModuleReleve.BDD)
        End If

        ' Si ils y a un inter operationnel d'ajouter au compte, sinon vide
        If dt_RechercheContact IsNot Nothing AndAlso dt_RechercheContact.Rows.Count > 0 Then
            lblSocieteContact_Value.Text = dt_RechercheContact.Rows(0)("SOCIETE_CONTACT")
            lblAttentionDe_Value.Text = dt_RechercheContact.Rows(0)("NOM_CONTACT")
            lblNumFax_Value.Text = General.FormaterNumeroDeTelephone(dt_RechercheContact.Rows(0)("NUMERO_FAX"), " ", 2)
        Else
            lblSocieteContact_Value.Text = ""
            lblAttentionDe_Value.Text = ""
            lblNumFax_Value.Text = ""
        End If


        ' Ouquand
        Dim str_VilleSociete As String = TransformeCStr(RecupererDonneeChamp(ModuleSociete.BDD, "SOCIETE", "SOC_VILLE", "SOC_CODE = (SELECT SOC_CODE FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & dr_Recherche("DOS_CPT_PLACEMENT").ToString() & ")", ""), , True).ToLower()
        ' Re-capitalises the lowercased city, e.g. "PARIS" becomes "paris" and then "Paris".
        If str_VilleSociete IsNot Nothing AndAlso str_VilleSociete.Length() > 0 Then
            str_VilleSociete = str_VilleSociete.Substring(0, 1).ToUpper() & str_VilleSociete.Substring(1)
        End If
        ' Drops the long date up to and including its first space, which removes a leading weekday
        ' name.
        lblOuQuand_Value.Text = str_VilleSociete & ", " & Traduire("le") & " " & (Format(dtDate, "D").ToLower()).Substring(Format(dtDate, "D").ToLower().IndexOf(" ") + 1)

        ' Objet
        lblObjet_Value.Text = Traduire("Objet : SICAV") & " " & IIf(intNBSouscription > 0, Traduire("Souscription") & IIf(intNBRachat > 0, "/", "").ToString(), "").ToString() & IIf(intNBRachat > 0, Traduire("Rachat"), "").ToString()

        ' Compte Titre
        lblCompteTitre_Value.Text = dr_Recherche("COMPTE_TITRE").ToString()

        lblGenre_Value.Text = ""
        ' Intitule DateValeur / Date
        lblDateValeurEtCompte_Value.Text = Traduire("Date de valeur") & " " & (Format(dtDate, "D").ToLower()).Substring(Format(dtDate, "D").ToLower().IndexOf(" ") + 1)
        ' Same pattern as the object line. Both counts positive gives "au débit et au crédit",
        ' while a single type gives only its own phrase.
        lblDateValeurEtCompte_Value.Text &= " " & IIf(intNBSouscription > 0, Traduire("au débit") & IIf(intNBRachat > 0, " " & Traduire("et") & " ", "").ToString(), "").ToString() & IIf(intNBRachat > 0, Traduire("au crédit"), "").ToString() & " " & Traduire("du compte") & " "

        Dim strSoc As String = ""
        ' A failed company-name lookup is swallowed, which leaves the bank name empty in the
        ' sentence.
        Try
            strSoc = RecupererDonneeChamp(ModuleSociete.BDD, "SOCIETE", "SOC_NOM", "SOC_CODE = (SELECT SOC_CODE FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & dr_RechercheCompte("DOS_CODE").ToString() & ")", "").ToString()
        Catch ex As Exception
        End Try
        lblDateValeurEtCompte_Value.Text &= strSoc & " " & "n°" & GetNumeroDeCompteFromRIB(dr_RechercheCompte("DOS_RIB").ToString()) & "."

        ' Phrase de clotûre factor
        lblConclusion_Value.Text = Traduire("Je vous prie d’agréer l’expression de mes salutations distinguées.")

        ' Signataire
        lblSignataire_Value.Text = dr_Recherche("SIGNATAIRE").ToString()

        If intNBRachat > 0 AndAlso intNBSouscription > 0 Then

            ' With both types present the Detail band prints twice, once per type block, and each
            ' pass gets its own intro sentence.
            Detail.RepeatCountOnEmptyDataSource += 1
        End If

        ' Moves the cursor from -1 to row 0 before the first Detail pass.
        intCompteurLigne += 1

    End Sub

    ''' <summary>
    ''' Example with 2 Rachat rows and 3 Souscription rows: the first pass reads row 0 (Rachat) and
    ''' gives Details 2 repeats, which moves the cursor to 2. The second pass reads row 2
    ''' (Souscription), writes "Et à la souscription" and gives Details 3 repeats, ending the cursor
    ''' at 5.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' PHRASE OPERATION
        If blnFirst Then
            ' The verb phrase follows the TYPE_OPE of the row under the cursor, which is the first
            ' row of the current type block.
            XrRichTextIntro.Rtf = "{\rtf1\ansi\ansicpg1252\deff0\deflang1036{\fonttbl{\f0\fnil\fcharset0 Times New Roman;}}{\*\generator Msftedit 5.41.21.2509;}\viewkind4\uc1\pard\sa200\sl276\slmult1\lang12\f0\fs24 Je vous demande par la présente de procéder \b " & IIf(viewDataView(intCompteurLigne)("TYPE_OPE").ToString() = "Souscription", "à la souscription", "au rachat").ToString() & "\b0  de :\par}"
            blnFirst = False
        Else
            XrRichTextIntro.Rtf = "{\rtf1\ansi\ansicpg1252\deff0\deflang1036{\fonttbl{\f0\fnil\fcharset0 Times New Roman;}}{\*\generator Msftedit 5.41.21.2509;}\viewkind4\uc1\pard\sa200\sl276\slmult1\lang12\f0\fs24 Et \b " & IIf(viewDataView(intCompteurLigne)("TYPE_OPE").ToString() = "Souscription", "à la souscription", "au rachat").ToString() & "\b0  de :\par}"
        End If

        ' GESTION AFFICHAGE DETAIL DES OPERATIONS
        Me.Details.RepeatCountOnEmptyDataSource = IIf(viewDataView(intCompteurLigne)("TYPE_OPE").ToString = "Souscription", viewDataView.FindRows("Souscription").Length(), viewDataView.FindRows("Rachat").Length())


    End Sub

    Private Sub Details_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Details.BeforePrint

        Dim nomSicav As String = viewDataView(intCompteurLigne)("NOM_SICAV").ToString()
        ' Strips a trailing stock note, e.g. "Fonds X (12 en stock )" becomes "Fonds X".
        If nomSicav.Contains("en stock )") Then
            nomSicav = nomSicav.Substring(0, nomSicav.LastIndexOf("(")).Trim()
        End If

        ' Prints the quantity in words with a capital first letter, then in digits, e.g. "- Douze
        ' (12) Fonds X code valeur ...".
        XrRichTextOpe.Rtf = "{\rtf1\ansi\ansicpg1252\deff0\deflang1036{\fonttbl{\f0\fnil\fcharset0 Times New Roman;}}{\*\generator Msftedit 5.41.21.2509;}\viewkind4\uc1\pard\sa200\sl276\slmult1\lang12\f0\fs24 - \b " & FirstLetterUpperCase(General.NumberToLiteralNumber(CInt(viewDataView(intCompteurLigne)("NB_ACHAT").ToString()))) & " (" & viewDataView(intCompteurLigne)("NB_ACHAT").ToString() & ") " & nomSicav & "\b0  code valeur " & viewDataView(intCompteurLigne)("CODE_VALEUR").ToString() & " \par}"

        ' Rows of one type are contiguous, so after a block's last row the cursor lands on the
        ' next block's first row, which the next Detail pass reads.
        intCompteurLigne += 1

    End Sub

#End Region

End Class

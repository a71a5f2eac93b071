''' <summary>
''' The SEPA direct debits, CORE and B2B (Prélèvement SEPA): recipients and their mandates, the
''' debits waiting, groups and automatic generation, the pain.008 remittance, the mandates'
''' management and letters, the conversion of the domestic recipients, the print previews.
''' </summary>
Public Class PrelevementSEPATests

    ''' <summary>
    ''' The debtor IBAN given to every account the helpers create. Assertions compare it with
    ''' DOD_IBAN and DD_IBAN, with the DbtrAcct of the pain.008 files, and with the mandate form's
    ''' "FR33 3000 2005 5000 0015 7841 Z25". Its bank code 30002 and branch 00550 are the pair that
    ''' BanqueDeLAnnuaire registers and that the conversion test's domestic RIB carries, so the IBAN
    ''' built from that RIB equals this constant. Changing only its check digits from 33 to 34 gives
    ''' the refused IBAN of the recipients test.
    ''' </summary>
    Private Const IBAN_DEBITEUR As String = "FR3330002005500000157841Z25"

    ''' <summary>
    ''' Opens an ACE OLEDB connection to the named .accdb in the installation's data folder. The
    ''' caller owns the open connection and must dispose it, which Lignes and Executer do through
    ''' Using. strBase is a base name without extension: "SE_SEPA_DD" resolves to SE_SEPA_DD.accdb
    ''' under inst.Donnees.
    ''' </summary>
    Private Shared Function Connexion(ByVal inst As Installation, ByVal strBase As String) As OleDbConnection
        Dim cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase & ".accdb"))
        cnx.Open()
        Return cnx
    End Function

    ''' <summary>
    ''' Runs one query and returns its rows in a new DataTable filled by an adapter. The connection
    ''' is closed before the table is returned, so the table is a snapshot of the base at that
    ''' moment. Tests call it inside form handlers to catch the state between two clicks, such as
    ''' the zero rows left after a refused save.
    ''' </summary>
    Private Shared Function Lignes(ByVal inst As Installation, ByVal strBase As String, ByVal strRequete As String) As DataTable
        Dim dt As New DataTable
        Using cnx As OleDbConnection = Connexion(inst, strBase)
            Using da As New OleDbDataAdapter(strRequete, cnx)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Runs each statement in turn on a single connection and command, and asserts that each one
    ''' affects exactly one row. An INSERT ... SELECT whose join matches no row, or several,
    ''' therefore stops the test at once instead of leaving a fixture half built. This is why the
    ''' tests' UPDATEs either target one row through a WHERE or run while only one row can match.
    ''' </summary>
    Private Shared Sub Executer(ByVal inst As Installation, ByVal strBase As String, ParamArray strRequetes As String())
        Using cnx As OleDbConnection = Connexion(inst, strBase)
            Using cmd As OleDbCommand = cnx.CreateCommand()
                For Each strRequete As String In strRequetes
                    cmd.CommandText = strRequete
                    ' ExecuteNonQuery returns the number of affected rows. Comparing it with 1
                    ' statement by statement means a failure points at the first statement that
                    ' did not touch exactly one row.
                    Assert.Equal(1, cmd.ExecuteNonQuery())
                Next
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' A recipient of the company (as the recipient form writes it): its bank, its account and a
    ''' signed mandate under the account's creditor identifier, in a group when strGroupe is given;
    ''' returns its ID_DEST.
    ''' </summary>
    Private Shared Function DestinataireAvecMandat(ByVal inst As Installation, ByVal strBase As String, ByVal strCode As String, ByVal strRs As String, Optional ByVal strGroupe As String = Nothing) As Integer
        ' Inserts the bank first, named with strCode so that each recipient gets its own bank row
        ' (the banks' preview looks for the DUPONT one), then the recipient itself. Every later
        ' insert links rows through the MAX of an autonumber, so calls must run one after the
        ' other, with nothing else writing to the same base in between.
        Executer(inst, strBase, "INSERT INTO BANQUE (BQE_CODEPAYS, BQE_NOM, BQE_BIC) VALUES ('FR', 'LCL " & strCode & "', 'CRLYFRPPXXX')",
                 "INSERT INTO DESTINATAIRE (DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CODEPAYS) VALUES ('" & strCode & "', '" & strRs & "', '1 RUE DU MOULIN', '69001 LYON', 'FR')")
        ' Reads back the recipient's autonumber as the highest ID_DEST. This is the row just
        ' inserted, as long as no row with a higher ID was added meanwhile.
        Dim intIdDest As Integer = CInt(Lignes(inst, strBase, "SELECT MAX(ID_DEST) FROM DESTINATAIRE").Rows(0)(0))
        ' Writes the links in one batch. The recipient is tied to company 1. A domiciliation at
        ' the newest bank (MAX(ID_BANQUE), the one inserted above) holds IBAN_DEBITEUR. A
        ' recurrent mandate on the newest domiciliation is in state FRST (first debit still to
        ' come), signed and created ten days before today (Access Date() minus 10), with reference
        ' "MANDAT-" plus the code. It uses creditor identifier FR12ZZZ123456, which the assertions
        ' check in files, letters and forms.
        Executer(inst, strBase, "INSERT INTO SOCIETE_DESTINATAIRE (SOC_CODE, ID_DEST) VALUES (1, " & intIdDest & ")",
                 "INSERT INTO DOMICILIATION_DESTINATAIRE (ID_DEST, ID_BANQUE, DOD_AGENCE, DOD_IBAN) SELECT " & intIdDest & ", MAX(ID_BANQUE), 'LCL LYON', '" & IBAN_DEBITEUR & "' FROM BANQUE",
                 "INSERT INTO MANDAT (SOC_CODE, DOD_CODE, MANDAT_REF, MANDAT_TYPE, MANDAT_DATE_SIGN, ETAT_MANDAT, MANDAT_ICS, DATE_CREATION) SELECT 1, MAX(DOD_CODE), 'MANDAT-" & strCode & "', 'Récurrent', Date() - 10, 'FRST', 'FR12ZZZ123456', Date() - 10 FROM DOMICILIATION_DESTINATAIRE")
        ' When a group name is given, a REPERE_DESTINATAIRE row puts the recipient in that group
        ' under the newest mandate, with a standing amount of 45.5 and the reference "ABO-" plus
        ' the code. The groups, grouped debits and automatic generation screens read these rows;
        ' for example, two generated debits of 45,50 give the 91,00 total that the node preview
        ' expects. Without strGroupe no such row is written.
        If strGroupe IsNot Nothing Then
            Executer(inst, strBase, "INSERT INTO REPERE_DESTINATAIRE (ID_DEST, DOD_CODE, ID_MANDAT, DEST_REPERE, DEST_MONTANT, DEST_REF_ID, DEST_RI) SELECT " & intIdDest & ", DOD_CODE, ID_MANDAT, '" & strGroupe & "', 45.5, 'ABO-" & strCode & "', 'ABONNEMENT' FROM MANDAT WHERE ID_MANDAT = (SELECT MAX(ID_MANDAT) FROM MANDAT)")
        End If
        Return intIdDest
    End Function

    ''' <summary>A direct debit of a recipient under its mandate (as the direct debit form writes it), waiting, or remitted (to a remittance) to be executed in 5 days.</summary>
    Private Shared Sub PrelevementSEPA(ByVal inst As Installation, ByVal strBase As String, ByVal intIdDest As Integer, ByVal dblMontant As Double, ByVal strRefId As String, Optional ByVal strGroupe As String = "", Optional ByVal blnRemis As Boolean = False)
        ' For a remitted debit, the REMISE_DD row is written first: created today, executed in
        ' five days, with reference "REM-" plus strRefId (e.g. REM-F14). The debit below points at
        ' it through MAX(REDD_NUM); in the other order, the debit would get no remittance or an
        ' older one.
        If blnRemis Then Executer(inst, strBase, "INSERT INTO REMISE_DD (DOS_CODE, REDD_CREATION, REDD_DATE, REDD_REF_ID, SOC_CODE) VALUES (1, Date(), Date() + 5, 'REM-" & strRefId & "', 1)")
        ' The debit copies the name, address, IBAN and mandate fields from the join of recipient,
        ' domiciliation and mandate. That join must give one row, so the recipient needs one
        ' account with one mandate, or Executer's check fails. The amount goes through the
        ' invariant culture, so 150.25 reaches SQL with a point. The legal type is B2B when the
        ' base name ends in B2B, else CORE. DD_RI is "FACTURE " plus the reference, the text the
        ' previews look for. The migration flags are copied as they stand at this call.
        Executer(inst, strBase, "INSERT INTO DEBIT_DIRECT (SOC_CODE, ID_DEST, DOD_CODE, ID_MANDAT, DEST_CODE, DD_RS, DD_AD1, DD_DEST_CODEPAYS, DD_IBAN, DD_BQE_BIC, DD_BQE_CODEPAYS, DD_MONTANT, DD_EXECUTION, DD_REF_ID, DD_RI, DD_REPERE, DD_MANDAT_REF, DD_ETAT_MANDAT, DD_MANDAT_DATE_SIGN, DD_DEVISE, DD_DEST_TYPE_JURIDIQUE, DD_MIGRATION, DD_MIGRATION_EFFECTUEE, REDD_NUM) " &
                 "SELECT 1, DESTINATAIRE.ID_DEST, MANDAT.DOD_CODE, ID_MANDAT, DEST_CODE, DEST_RS, DEST_AD1, DEST_CODEPAYS, DOD_IBAN, 'CRLYFRPPXXX', 'FR', " & dblMontant.ToString(Globalization.CultureInfo.InvariantCulture) & ", Date() + 5, '" & strRefId & "', 'FACTURE " & strRefId & "', '" & strGroupe & "', MANDAT_REF, ETAT_MANDAT, MANDAT_DATE_SIGN, 'EUR', '" & If(strBase.EndsWith("B2B"), "B2B", "CORE") & "', MIGRATION, MIGRATION_EFFECTUEE, " &
                 If(blnRemis, "(SELECT MAX(REDD_NUM) FROM REMISE_DD)", "NULL") & " FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, MANDAT WHERE DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST AND MANDAT.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE AND DESTINATAIRE.ID_DEST = " & intIdDest)
    End Sub

    ''' <summary>
    ''' The debtors' bank among the banks reachable in SEPA direct debits (the bank's list, which the
    ''' reference base beside the program holds, crypted as the program reads it), for the test's time.
    ''' </summary>
    Private Shared Function BanqueJoignable() As IDisposable
        ' The BIC is encrypted with the same Crypter call the program uses to read the reference
        ' base. It is used both for the row added and for the DELETE that removes it, so both
        ' statements match the same stored value. The scheme column is encrypted too. The returned
        ' IDisposable removes the row when the test's Using block ends, even when an assertion
        ' inside it fails.
        Dim strBic As String = TurboDLL.General.Crypter("CRLYFRPPXXX")
        Return LigneDeReference("SE_BICSEPA", "INSERT INTO LISTE_BIC_SEPA (CODE_BIC, SCHEME, DATE_VALIDITE) VALUES ('" & strBic & "', '" & TurboDLL.General.Crypter("SDD") & "', #2020-01-01#)",
                                "DELETE FROM LISTE_BIC_SEPA WHERE CODE_BIC = '" & strBic & "'")
    End Function

    ''' <summary>
    ''' The debtors' bank and branch (30002 00550) in the banks' directory (the reference base beside
    ''' the program, crypted as the program reads it), for the test's time.
    ''' </summary>
    Private Shared Function BanqueDeLAnnuaire() As IDisposable
        ' Each column value is encrypted one by one through Select before the values are joined
        ' into the VALUES list. The national identifier is bank 30002 followed by branch 00550,
        ' the pair the conversion test's domestic RIB carries. The removal matches on that
        ' encrypted identifier.
        Dim strCode As String = TurboDLL.General.Crypter("3000200550")
        Return LigneDeReference("SE_SWIFT_BICPlusIBAN", "INSERT INTO BANQUE (IbanCountryCode, UniqueIbanNationalId, IbanBicCode, UniqueBicCode, InstitutionName) VALUES ('" &
                                String.Join("', '", {"FR", "3000200550", "CRLYFRPPXXX", "CRLYFRPPXXX", "LCL LYON"}.Select(Function(v) TurboDLL.General.Crypter(v))) & "')",
                                "DELETE FROM BANQUE WHERE UniqueIbanNationalId = '" & strCode & "'")
    End Function

    ''' <summary>
    ''' The reference base is found beside the program's assembly, not in the installation's data
    ''' folder, so the added row is seen by any installation until it is removed. The Retrait is
    ''' built with the removal statement before the insert runs, then returned for the caller's
    ''' Using block to dispose.
    ''' </summary>
    Private Shared Function LigneDeReference(ByVal strNomBase As String, ByVal strAjout As String, ByVal strRetrait As String) As IDisposable
        Dim retrait As New Retrait(Path.Combine(Path.GetDirectoryName(GetType(Mainform).Assembly.Location), strNomBase & ".accdb"), strRetrait)
        retrait.Executer(strAjout)
        Return retrait
    End Function

    ''' <summary>A row of a reference base that a test adds, taken away at its end.</summary>
    Private Class Retrait
        Implements IDisposable
        ''' <summary>
        ''' The full path of the reference .accdb, and the statement that Dispose runs.
        ''' </summary>
        Private ReadOnly strBase As String, strRequete As String
        Public Sub New(ByVal strBasePP As String, ByVal strRequetePP As String)
            strBase = strBasePP : strRequete = strRequetePP
        End Sub
        ''' <summary>
        ''' Opens a new connection for each statement and does not check how many rows were
        ''' affected, unlike the outer Executer. A removal that finds nothing therefore does not
        ''' throw.
        ''' </summary>
        Public Sub Executer(ByVal strRequeteSql As String)
            Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strBase)
                cnx.Open()
                Using cmd As New OleDbCommand(strRequeteSql, cnx)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub
        ''' <summary>
        ''' Disposing runs the removal given to the constructor; a second Dispose runs the same
        ''' DELETE again.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Executer(strRequete)
        End Sub
    End Class

    ''' <summary>An IBAN typed into its boxes, each taking as many characters as it holds (the bank's country shapes them).</summary>
    Private Shared Sub SaisirIban(ByVal cases As DevExpress.XtraEditors.TextEdit(), ByVal strIban As String)
        ' Fills the IBAN boxes in order: each visible box takes as many of the remaining
        ' characters as its MaxLength allows, and each hidden box takes none. If the first seven
        ' boxes held four characters each, the 27 characters of IBAN_DEBITEUR would go FR33, 3000,
        ' 2005, 5000, 0015, 7841, then Z25 in the seventh box, and later boxes would be emptied.
        ' Characters beyond the boxes' total capacity are dropped.
        For Each c As DevExpress.XtraEditors.TextEdit In cases
            ' Math.Min keeps Substring within the characters still left, so a short IBAN leaves
            ' the later boxes empty instead of throwing.
            Dim intLongueur As Integer = Math.Min(If(c.Visible, c.Properties.MaxLength, 0), strIban.Length)
            c.Text = strIban.Substring(0, intLongueur)
            strIban = strIban.Substring(intLongueur)
        Next
    End Sub

    ''' <summary>A control of a form, by its name (the CORE and B2B forms hold the same ones).</summary>
    Private Shared Function Champ(Of T)(ByVal f As Form, ByVal strNom As String) As T
        ' Reads a property of the form's runtime type by name, public or not. Visual Basic exposes
        ' designer controls declared WithEvents as properties, which is why GetProperty finds
        ' them, and one handler can drive FormDestinataireDD and FormDestinataireDD_B2B alike. An
        ' unknown name makes GetProperty return Nothing and the call throw. A control of another
        ' type makes DirectCast throw. Either way a renamed control fails the test loudly.
        Return DirectCast(f.GetType().GetProperty(strNom, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(f), T)
    End Function

    ''' <summary>The toolbar's item of a module's screen and action, by its name.</summary>
    Private Shared Function Bouton(ByVal strModule As String, ByVal strAction As String, Optional ByVal strPrefixe As String = "bbi") As DevExpress.XtraBars.BarItemLink
        ' Builds the name of a shared property of Toolbar1 from the prefix, "BarreDOutil", the
        ' module and the action. It reads that property and returns the item's first link, whose
        ' PerformClick runs the item's click handlers. For instance, Bouton("Europrelevement",
        ' "BanquesModifier") reads bbiBarreDOutilEuroprelevementBanquesModifier. The recipients'
        ' delete item is reached with the "bsi" prefix instead of the default "bbi".
        Return DirectCast(GetType(Toolbar1).GetProperty(strPrefixe & "BarreDOutil" & strModule & strAction, Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(Nothing), DevExpress.XtraBars.BarItem).Links(0)
    End Function

    ''' <summary>The user leaves a field (tabs out of it): its Leave handlers run.</summary>
    Private Shared Sub Quitter(ByVal c As Control)
        ' Setting Text does not raise Leave, so handlers tied to leaving a field would not run.
        ' Invoking the protected OnLeave through reflection raises the control's Leave event
        ' without moving focus.
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The message handler shared by several tests. A message whose text contains "supprimer" is
    ''' answered Yes, so delete confirmations go ahead; every other question is answered No.
    ''' </summary>
    Private Shared Function RepondreMessage(ByVal f As Form) As Boolean
        f.DialogResult = If(Repondeur.TexteMessage(f).Contains("supprimer"), DialogResult.Yes, DialogResult.No)
        Return True
    End Function

    ''' <summary>
    ''' Opens an existing bank for modification, runs the name field's Leave handlers with the name
    ''' unchanged, and saves. The single BANQUE row must keep its name, no error form may appear,
    ''' and the bank form must have been shown.
    ''' </summary>
    <Fact>
    Public Sub Banques_ModifieeSansChangerSonNom_GardeSonNom()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SDD")
                    Executer(inst, "SE_SEPA_DD", "INSERT INTO BANQUE (BQE_CODEPAYS, BQE_NOM, BQE_BIC) VALUES ('FR', 'LCL LYON', 'CRLYFRPPXXX')")
                    Dim strErreur As String = Nothing
                    ' Demarrer starts the program with the modules the first lambda enables. The
                    ' second lambda receives the forms the program shows and plays the user on
                    ' each: the main form's branch clicks through the screens and closes the
                    ' program in its Finally block.
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPADebitDirect = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            ' An error form's text is kept and the form is closed with OK, so the
                            ' program carries on and the final Assert.Null reports that text.
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormBanqueDD Then
                                ' The user goes through the bank's name without changing it, then saves.
                                Dim frm As FormBanqueDD = DirectCast(f, FormBanqueDD)
                                Quitter(frm.txtNomBanque)
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' Activating the SDD group and then its Banques link makes the
                                ' banks grid current. The Modifier item below then opens the bank
                                ' of its focused row, here the only one.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddBanques.Links(0)
                                Bouton("Europrelevement", "BanquesModifier").PerformClick()
                            Finally
                                ' Closing the main form in Finally ends the run even when a click
                                ' throws, so Demarrer returns and the assertions still run.
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Contains("FormBanqueDD", r.Fenetres)
                    ' Single() also checks that saving did not add a second bank row.
                    Assert.Equal("LCL LYON", CStr(Lignes(inst, "SE_SEPA_DD", "SELECT BQE_NOM FROM BANQUE").Rows.Cast(Of DataRow).Single()(0)))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Runs the same user path once in the CORE module and once in the B2B module: a new recipient
    ''' refused for a wrong IBAN key, then saved with its mandate, modified and deleted. The
    ''' recipient form's handler tells a new recipient from a modification by the caption starting
    ''' with "Nouveau". It reads each field by name through Champ, since the two modules use
    ''' different form types.
    ''' </summary>
    <Fact>
    Public Sub Destinataires_IbanFauxRefuse_PuisNouveauAvecMandatModifieSupprime_CoreEtB2B()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SDD", "B2B")
                    Dim strErreur As String = Nothing
                    Dim strBase As String = Nothing
                    Dim intFormulaires As Integer = 0
                    ' Each list gets one entry per module, in loop order: the DESTINATAIRE count
                    ' right after the refused save, the created rows, the rows after modification,
                    ' the mandates, and the grid's row count after deletion.
                    Dim apresRefus As New List(Of Integer)
                    Dim crees As New List(Of DataTable), modifies As New List(Of DataTable), mandats As New List(Of DataTable)
                    Dim apresSuppression As New List(Of Integer)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.SEPADebitDirect = True
                            modules.SEPADebitDirectB2b = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormDestinataireDD OrElse TypeOf f Is FormDestinataireDD_B2B Then
                                ' The ten IBAN boxes, txtIban1 to txtIban10, in the order
                                ' SaisirIban fills them.
                                Dim cases As DevExpress.XtraEditors.TextEdit() = Enumerable.Range(1, 10).Select(Function(i) Champ(Of DevExpress.XtraEditors.TextEdit)(f, "txtIban" & i)).ToArray()
                                intFormulaires += 1
                                If f.Text.StartsWith("Nouveau") Then
                                    Champ(Of Control)(f, "cbosCodeDEST").Text = "DUPONT"
                                    Champ(Of Control)(f, "txtRaisonSociale").Text = "DUPONT SA"
                                    Champ(Of Control)(f, "txtAdresse1").Text = "1 RUE DU MOULIN"
                                    Champ(Of Control)(f, "txtAdresse2").Text = "69001 LYON"
                                    Champ(Of ControlUtil.ComboAlphaNum)(f, "cboCodePays").SelectedValue = "FR"
                                    ' The bank's BIC names the account, which the user then renames.
                                    Champ(Of ControlUtil.ComboAlphaNum)(f, "cboCodePaysBanque").SelectedValue = "FR"
                                    Champ(Of Control)(f, "txtCodeBic").Text = "CRLYFRPPXXX"
                                    Champ(Of Control)(f, "cbosCompte").Text = "LCL LYON"
                                    ' Runs the account field's Leave handlers, as a real tab-out
                                    ' would, before any IBAN is typed.
                                    Quitter(Champ(Of Control)(f, "cbosCompte"))
                                    ' A wrong key (34 for 33): refused, nothing written.
                                    SaisirIban(cases, "FR3430002005500000157841Z25")
                                    ' The save with the wrong key must be refused with the IBAN
                                    ' message. The count read next, in the current module's base,
                                    ' must still be zero.
                                    Champ(Of DevExpress.XtraEditors.SimpleButton)(f, "btnEnregistrer").PerformClick()
                                    ' The loop sets strBase before Nouveau is clicked, so this
                                    ' count reads the base of the module being driven.
                                    apresRefus.Add(Lignes(inst, strBase, "SELECT * FROM DESTINATAIRE").Rows.Count)
                                    ' The valid IBAN replaces the wrong one box by box, since
                                    ' SaisirIban writes every box, including those it empties.
                                    SaisirIban(cases, IBAN_DEBITEUR)
                                    ' A mandate: its reference is made from the recipient, signed today.
                                    Champ(Of DevExpress.XtraEditors.SimpleButton)(f, "btnAssocierMandat").PerformClick()
                                    Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = Champ(Of DevExpress.XtraGrid.Views.Grid.GridView)(f, "GridViewMandat")
                                    ' The new mandate row is the grid's focused row. Giving it
                                    ' today's signature date is what the assertion on
                                    ' MANDAT_DATE_SIGN checks.
                                    gv.SetRowCellValue(gv.FocusedRowHandle, "MANDAT_DATE_SIGN", Today)
                                Else
                                    ' On Modifier only the company name changes, so the DEST_RS
                                    ' read after this save must be "DUPONT ET FILS" while the row
                                    ' count stays one.
                                    Champ(Of Control)(f, "txtRaisonSociale").Text = "DUPONT ET FILS"
                                End If
                                ' In the new-recipient branch this is the second save, after the
                                ' valid IBAN and the mandate.
                                Champ(Of DevExpress.XtraEditors.SimpleButton)(f, "btnEnregistrer").PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' In each module the user makes a recipient with its mandate, modifies it, then deletes it.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' Each tuple gives the navigation group, its recipients link, the
                                ' base the program writes to, and the module part of the toolbar
                                ' item names, so one loop body drives both modules.
                                For Each e In {Tuple.Create(m.nbgSDD, m.nbi_SddDestinataires, "SE_SEPA_DD", "Europrelevement"), Tuple.Create(m.nbgSDD_B2B, m.nbi_SddB2bDestinataires, "SE_SEPA_DD_B2B", "SDD_B2B_")}
                                    strBase = e.Item3
                                    m.nbcModulesFrame1.ActiveGroup = e.Item1
                                    m.nbcModulesFrame1.SelectedLink = e.Item2.Links(0)
                                    Bouton(e.Item4, "DestinatairesNouveau").PerformClick()
                                    ' The recipient joined to its domiciliation, its bank and its
                                    ' company link. The assertion expects exactly one row, so a
                                    ' duplicated bank or link would show here.
                                    crees.Add(Lignes(inst, strBase, "SELECT DEST_CODE, DEST_RS, DEST_AD1, DEST_CODEPAYS, DOD_AGENCE, DOD_IBAN, BQE_BIC, BQE_CODEPAYS, SOC_CODE " &
                                        "FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, BANQUE, SOCIETE_DESTINATAIRE WHERE DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " &
                                        "AND BANQUE.ID_BANQUE = DOMICILIATION_DESTINATAIRE.ID_BANQUE AND SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST"))
                                    mandats.Add(Lignes(inst, strBase, "SELECT MANDAT_REF, MANDAT_TYPE, ETAT_MANDAT, MANDAT_DATE_SIGN, MANDAT_ICS, DOD_CODE FROM MANDAT"))
                                    ' Focusing and selecting the first grid row makes Modifier
                                    ' open the recipient just created, the only one.
                                    DataGrid1.DatagridRecupererView().FocusedRowHandle = 0
                                    DataGrid1.DatagridRecupererView().SelectRow(0)
                                    Bouton(e.Item4, "DestinatairesModifier").PerformClick()
                                    modifies.Add(Lignes(inst, strBase, "SELECT DEST_CODE, DEST_RS FROM DESTINATAIRE"))
                                    ' RepondreMessage answers Yes to the confirmation, because its
                                    ' text contains "supprimer".
                                    Bouton(e.Item4, "DestinatairesSupprimer", "bsi").PerformClick()
                                    apresSuppression.Add(DataGrid1.DatagridRecupererView().RowCount)
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' One refusal message per module shows that the wrong IBAN was checked in both
                    ' forms.
                    Assert.Equal(2, r.Messages.Where(Function(m) m.Contains("L'IBAN saisi n'est pas valide")).Count())
                    Assert.Equal({0, 0}, apresRefus.ToArray())
                    For i As Integer = 0 To 1
                        ' Columns in query order. SOC_CODE comes back as "1" through
                        ' Convert.ToString: the company the recipient was attached to.
                        Assert.Equal({"DUPONT", "DUPONT SA", "1 RUE DU MOULIN", "FR", "LCL LYON", IBAN_DEBITEUR, "CRLYFRPPXXX", "FR", "1"},
                                     crees(i).Rows.Cast(Of DataRow)().Single().ItemArray.Select(Function(o) Convert.ToString(o)).ToArray())
                        ' The mandate: a unique reference, the account's creditor identifier, signed today, first debit to come.
                        Dim mandat As DataRow = mandats(i).Rows.Cast(Of DataRow)().Single()
                        ' Its number follows the last mandate of its own base (none here), whichever base had one made before.
                        Assert.Equal("REF " & Format(Today, "dd-MM-yyyy") & " 000001", CStr(mandat("MANDAT_REF")))
                        ' A recurrent mandate waiting for its first debit (FRST), under the same
                        ' creditor identifier in both bases.
                        Assert.Equal({"Récurrent", "FRST", "FR12ZZZ123456"}, {CStr(mandat("MANDAT_TYPE")), CStr(mandat("ETAT_MANDAT")), CStr(mandat("MANDAT_ICS"))})
                        Assert.Equal(Today, CDate(mandat("MANDAT_DATE_SIGN")))
                        Assert.Equal("DUPONT ET FILS", CStr(modifies(i).Rows.Cast(Of DataRow)().Single()("DEST_RS")))
                    Next
                    ' The recipients grid is empty after each deletion.
                    Assert.Equal({0, 0}, apresSuppression.ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A recipient whose only mandate has no signature date is opened, given a second mandate
    ''' signed today, and saved. Both mandates must remain, and the mandate history must hold no
    ''' line saying a mandate is no longer signed.
    ''' </summary>
    <Fact>
    Public Sub Destinataires_MandatJamaisSigne_EnregistreAvecUnNouveauMandat_SansLigneDeSignatureRetireeDansLHistorique()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SDD")
                    DestinataireAvecMandat(inst, "SE_SEPA_DD", "DUPONT", "DUPONT SA")
                    ' Executer's one-row check confirms that the helper wrote a single mandate.
                    Executer(inst, "SE_SEPA_DD", "UPDATE MANDAT SET MANDAT_DATE_SIGN = NULL")
                    Dim strErreur As String = Nothing
                    Dim intFormulaires As Integer = 0
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPADebitDirect = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            ' The handler leaves the unsigned mandate untouched and adds one
                            ' beside it.
                            If TypeOf f Is FormDestinataireDD Then
                                ' A second mandate, signed today, beside the one never signed.
                                intFormulaires += 1
                                Champ(Of DevExpress.XtraEditors.SimpleButton)(f, "btnAssocierMandat").PerformClick()
                                Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = Champ(Of DevExpress.XtraGrid.Views.Grid.GridView)(f, "GridViewMandat")
                                gv.SetRowCellValue(gv.FocusedRowHandle, "MANDAT_DATE_SIGN", Today)
                                Champ(Of DevExpress.XtraEditors.SimpleButton)(f, "btnEnregistrer").PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the recipient, adds a mandate and saves.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddDestinataires.Links(0)
                                DataGrid1.DatagridRecupererView().FocusedRowHandle = 0
                                DataGrid1.DatagridRecupererView().SelectRow(0)
                                Bouton("Europrelevement", "DestinatairesModifier").PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' The recipient form opened exactly once, from the single Modifier click.
                    Assert.Equal(1, intFormulaires)
                    ' The unsigned mandate survives the save, next to the new one.
                    Assert.Equal(2, Lignes(inst, "SE_SEPA_DD", "SELECT * FROM MANDAT").Rows.Count)
                    ' The first mandate was never signed, so nothing tells it is no longer signed.
                    Assert.Empty(Lignes(inst, "SE_SEPA_DD", "SELECT LIBELLE FROM HISTO_MANDAT").Rows.Cast(Of DataRow)().Select(Function(l) Convert.ToString(l(0))).Where(Function(s) s.Contains("plus sign")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A new recipient's bank is given the same 70-character name as a bank with another BIC. The
    ''' program must store the new bank under a distinct name that still fits the column.
    ''' </summary>
    <Fact>
    Public Sub Destinataires_NouveauAvecUnNomDeBanqueDe70CaracteresDejaPris_LaBanqueCreeeGardeUnNomDistinct()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SDD")
                    ' A bank of another BIC whose name fills the 70 characters of BQE_NOM.
                    Dim strNom As String = "BANQUE REGIONALE DU SUD " & New String("X"c, 46)
                    ' The name is 24 characters of words plus 46 X, 70 in all. It belongs to a
                    ' bank under another BIC, so the new bank cannot reuse this row.
                    Executer(inst, "SE_SEPA_DD", "INSERT INTO BANQUE (BQE_CODEPAYS, BQE_NOM, BQE_BIC) VALUES ('FR', '" & strNom & "', 'BNPAFRPPXXX')")
                    Dim strErreur As String = Nothing
                    Dim banques As DataTable = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPADebitDirect = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormDestinataireDD Then
                                Champ(Of Control)(f, "cbosCodeDEST").Text = "DUPONT"
                                Champ(Of Control)(f, "txtRaisonSociale").Text = "DUPONT SA"
                                Champ(Of Control)(f, "txtAdresse1").Text = "1 RUE DU MOULIN"
                                Champ(Of Control)(f, "txtAdresse2").Text = "69001 LYON"
                                Champ(Of ControlUtil.ComboAlphaNum)(f, "cboCodePays").SelectedValue = "FR"
                                Champ(Of ControlUtil.ComboAlphaNum)(f, "cboCodePaysBanque").SelectedValue = "FR"
                                Champ(Of Control)(f, "txtCodeBic").Text = "CRLYFRPPXXX"
                                Champ(Of Control)(f, "cbosCompte").Text = "LCL LYON"
                                Quitter(Champ(Of Control)(f, "cbosCompte"))
                                SaisirIban(Enumerable.Range(1, 10).Select(Function(i) Champ(Of DevExpress.XtraEditors.TextEdit)(f, "txtIban" & i)).ToArray(), IBAN_DEBITEUR)
                                ' The new bank is given the same name as the other one.
                                Champ(Of Control)(f, "txtNomBanque").Text = strNom
                                ' A mandate signed today, as in the other recipient tests.
                                Champ(Of DevExpress.XtraEditors.SimpleButton)(f, "btnAssocierMandat").PerformClick()
                                Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = Champ(Of DevExpress.XtraGrid.Views.Grid.GridView)(f, "GridViewMandat")
                                gv.SetRowCellValue(gv.FocusedRowHandle, "MANDAT_DATE_SIGN", Today)
                                Champ(Of DevExpress.XtraEditors.SimpleButton)(f, "btnEnregistrer").PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user makes a recipient whose bank is new.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddDestinataires.Links(0)
                                Bouton("Europrelevement", "DestinatairesNouveau").PerformClick()
                                ' Banks in autonumber order: the bank inserted before the run,
                                ' then the one the form created. Expected: the first 69 characters
                                ' of the name plus the counter "1" make 70 again. The last X gives
                                ' way to the counter, so the second name differs from the first
                                ' only in its final character.
                                banques = Lignes(inst, "SE_SEPA_DD", "SELECT BQE_NOM, BQE_BIC FROM BANQUE ORDER BY ID_BANQUE")
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' The new bank's name cut to make room for its counter, so the two names differ.
                    Assert.Equal({strNom & " BNPAFRPPXXX", strNom.Substring(0, 69) & "1 CRLYFRPPXXX"},
                                 banques.Rows.Cast(Of DataRow)().Select(Function(l) CStr(l(0)) & " " & CStr(l(1))).ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Creates waiting and remitted debits, then shows the Encours screen under four selections of
    ''' recipient and group, with a preview for each. Each selection must give its row count and its
    ''' sections' titles and counts, and must leave out the debits it filters away.
    ''' </summary>
    <Fact>
    Public Sub Encours_ApercuDansChaqueSelection_DestinataireEtGroupe_AvecSesTotaux()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SDD")
                    ' Two recipients, one in the group MENSUEL; a waiting debit each, and one remitted to be executed.
                    Dim intDupont As Integer = DestinataireAvecMandat(inst, "SE_SEPA_DD", "DUPONT", "DUPONT SA", "MENSUEL")
                    Dim intMartin As Integer = DestinataireAvecMandat(inst, "SE_SEPA_DD", "MARTIN", "MARTIN SARL")
                    ' DUPONT's F12 of 150.25 waits in MENSUEL, MARTIN's F13 of 80 waits without a
                    ' group, and MARTIN's F14 of 20.5 is remitted. The unfiltered view therefore
                    ' holds three debits, and the MARTIN view two.
                    PrelevementSEPA(inst, "SE_SEPA_DD", intDupont, 150.25, "F12", "MENSUEL")
                    PrelevementSEPA(inst, "SE_SEPA_DD", intMartin, 80, "F13")
                    PrelevementSEPA(inst, "SE_SEPA_DD", intMartin, 20.5, "F14", "", True)
                    Dim strErreur As String = Nothing
                    Dim apercus As New List(Of String)
                    Dim etats As New List(Of String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPADebitDirect = True,
                        Function(f)
                            ' Every question is answered No in this test.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            ' The preview's document text is kept, then its form closed. The list
                            ' is emptied before each click, so it holds only the current
                            ' selection's preview.
                            If TypeOf f Is FormImpressionDevExpress Then
                                apercus.Add(DirectCast(f, FormImpressionDevExpress).PrintControl1.DocumentText)
                                f.Close()
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user shows all the debits of Encours, then one recipient's, one group's, both, and previews each.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddEnCours.Links(0)
                                ' Ticking this box adds the remitted but not executed debits to
                                ' Encours.
                                Recherche.ceselectionEuroPrelEncoursRemisEtNonExecutes.Checked = True
                                For Each selection In {Tuple.Create("TOUS", "TOUS"), Tuple.Create("MARTIN", "TOUS"), Tuple.Create("TOUS", "MENSUEL"), Tuple.Create("DUPONT", "MENSUEL")}
                                    Recherche.cboselectionEuroPrelEncoursCodeDest.Text = selection.Item1
                                    Recherche.cboselectionEuroPrelEncoursGroupe.Text = selection.Item2
                                    ' Raises the checkbox's protected OnMouseUp through
                                    ' reflection, as a left click at 5,5 would. The handlers tied
                                    ' to that event then run with the combos' values before the
                                    ' grid count and preview are read.
                                    GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Recherche.ceselectionEuroPrelEncoursRemisEtNonExecutes, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                    apercus.Clear()
                                    Toolbar1.bbiBarreDOutilEuroprelevementEnCoursApercuAvantImpressionTout.Links(0).PerformClick()
                                    ' Each entry holds the grid's row count, a line feed, then the
                                    ' preview texts joined by line feeds. The assertions split it
                                    ' back at the first line feed.
                                    etats.Add(DataGrid1.DatagridRecupererView().RowCount & vbLf & String.Join(vbLf, apercus))
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' Each selection shows its rows, its sections' titles and counts (the joined handlers), and only its debits.
                    For Each attendu In {
                            Tuple.Create(0, "3", {"Code Destinataire : TOUS", "DUPONT SA", "FACTURE F13", "FACTURE F14", "Nombre de prélèvements pour cette date d'exécution : 2", "Nombre de prélèvements en attente (non remis) :2", "Prélèvements remis et non exécutés", "Nombre de prélèvements remis et non exécutés :1"}, "(none)"),
                            Tuple.Create(1, "2", {"Code Destinataire : MARTIN", "FACTURE F13", "FACTURE F14", "Nombre de prélèvements en attente (non remis) :1", "Nombre de prélèvements remis et non exécutés :1"}, "F12"),
                            Tuple.Create(2, "1", {"Groupe :        MENSUEL", "DUPONT SA", "150,25 EUR", "Nombre de prélèvements en attente (non remis) :1"}, "remis et non exécutés"),
                            Tuple.Create(3, "1", {"Code Destinataire : DUPONT", "FACTURE F12", "Nombre de prélèvements en attente (non remis) :1"}, "F13")}
                        ' Splitting into at most two parts keeps the preview text whole, even
                        ' though it contains line feeds itself.
                        Dim etat As String() = etats(attendu.Item1).Split({vbLf}, 2, StringSplitOptions.None)
                        Assert.Equal(attendu.Item2, etat(0))
                        For Each strTexte As String In attendu.Item3
                            Assert.True(etat(1).Contains(strTexte), strTexte & vbLf & etat(1))
                        Next
                        ' The fourth item is text that must not appear: DUPONT's F12 for the
                        ' MARTIN selection, the remitted section for the MENSUEL group whose only
                        ' debit is waiting, and MARTIN's F13 for the DUPONT selection.
                        Assert.DoesNotContain(attendu.Item4, etat(1))
                    Next
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Creates a waiting debit from the form: first refused without an amount, then saved with
    ''' amount, reference and execution date. It then modifies the amount and deletes the debit,
    ''' reading DEBIT_DIRECT after each step.
    ''' </summary>
    <Fact>
    Public Sub EnAttente_SansMontantRefuse_PuisNouveauPrelevementSousMandatModifieSupprime()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SDD")
                    DestinataireAvecMandat(inst, "SE_SEPA_DD", "DUPONT", "DUPONT SA")
                    Dim strErreur As String = Nothing
                    Dim intFormulaire As Integer = 0
                    Dim crees As DataTable = Nothing, modifies As DataTable = Nothing
                    ' A value of -1 left in the assertions shows that a step was never reached.
                    Dim intApresRefus As Integer = -1, intApresSuppression As Integer = -1
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPADebitDirect = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormDebitDirect Then
                                Dim fd As FormDebitDirect = DirectCast(f, FormDebitDirect)
                                intFormulaire += 1
                                ' The first form comes from Nouveau, the second from Modifier;
                                ' both go through this handler.
                                If intFormulaire = 1 Then
                                    ' The recipient chosen: its account, bank and mandate fill the form; no amount yet.
                                    fd.cbosCodeDest.SelectedIndex = fd.cbosCodeDest.FindStringExact("DUPONT")
                                    fd.cbosCompte.SelectedIndex = 0
                                    fd.btnEnregistrer.PerformClick()
                                    intApresRefus = Lignes(inst, "SE_SEPA_DD", "SELECT * FROM DEBIT_DIRECT").Rows.Count
                                    ' The amount is typed with a comma, in French format, into the
                                    ' text box inside the amount control.
                                    fd.txtMontant.getTextbox().Text = "150,25"
                                    fd.txtReferencePaiement.Text = "F12"
                                    fd.txtMotif1.Text = "FACTURE F12"
                                    ' The date picker is used only once its checkbox is ticked.
                                    ' The date is today plus five days, the value expected in
                                    ' DD_EXECUTION.
                                    fd.chkDateExecution.Checked = True
                                    fd.dtpDateExecution.EditValue = Today.AddDays(5)
                                    fd.btnEnregistrer.PerformClick()
                                Else
                                    fd.txtMontant.getTextbox().Text = "99"
                                    ' The modification is saved with its own button, not with
                                    ' btnEnregistrer.
                                    fd.btnEnregistrerModif.PerformClick()
                                End If
                                ' The form is closed only if saving left it open.
                                If fd.Visible Then fd.Close()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user makes a direct debit for a recipient under its mandate, modifies it, then deletes it.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddEnAttente.Links(0)
                                Toolbar1.bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteNouveau.Links(0).PerformClick()
                                ' Read between creation and modification; the columns are compared
                                ' in order with the expected list below.
                                crees = Lignes(inst, "SE_SEPA_DD", "SELECT DEST_CODE, DD_RS, DD_IBAN, DD_BQE_BIC, DD_MONTANT, DD_EXECUTION, DD_REF_ID, DD_RI, DD_MANDAT_REF, DD_ETAT_MANDAT, ID_MANDAT, REDD_NUM FROM DEBIT_DIRECT")
                                DataGrid1.DatagridRecupererView().FocusedRowHandle = 0
                                DataGrid1.DatagridRecupererView().SelectRow(0)
                                Toolbar1.bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteModifier.Links(0).PerformClick()
                                modifies = Lignes(inst, "SE_SEPA_DD", "SELECT DD_MONTANT FROM DEBIT_DIRECT")
                                Toolbar1.bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteSupprimer.Links(0).PerformClick()
                                intApresSuppression = Lignes(inst, "SE_SEPA_DD", "SELECT * FROM DEBIT_DIRECT").Rows.Count
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' No amount: the form's message, nothing written; then the debit under the recipient's mandate, its amount changed, deleted.
                    Assert.Contains("Veuillez saisir le montant.", r.Messages)
                    Assert.Equal(0, intApresRefus)
                    ' Convert.ToString formats the amount and the date with the thread's culture,
                    ' hence "150,25" and Today.AddDays(5).ToString(). The last two columns,
                    ' ID_MANDAT and REDD_NUM, are expected empty; REDD_NUM is NULL because the
                    ' debit is not remitted.
                    Assert.Equal({"DUPONT", "DUPONT SA", IBAN_DEBITEUR, "CRLYFRPPXXX", "150,25", Today.AddDays(5).ToString(), "F12", "FACTURE F12", "MANDAT-DUPONT", "FRST", "", ""},
                                 crees.Rows.Cast(Of DataRow)().Single().ItemArray.Select(Function(o) Convert.ToString(o)).ToArray())
                    ' The modification stored 99.
                    Assert.Equal(99.0, CDbl(modifies.Rows.Cast(Of DataRow)().Single()(0)))
                    Assert.Equal(0, intApresSuppression)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Prepares the remittance of two waiting debits. It is refused without a remittance reference,
    ''' then written as a CORE pain.008 file that is checked field by field. Afterwards the debits
    ''' move to Encours and Historique, the file waits in the send box, and the first-debit mandate
    ''' becomes recurrent.
    ''' </summary>
    <Fact>
    Public Sub PreparerRemise_SansReferenceRefusee_PuisFichierPain008DansRemises_EncoursHistoriqueEtEtatDuMandat()
        Installation.SurLeFilDeLInterface(
            Sub()
                ' The pain.008.001.02 schema beside the program, as the product's updates bring it (here one
                ' that takes any content of the message).
                Dim strSchema As String = Path.Combine(Path.GetDirectoryName(GetType(Mainform).Assembly.Location), "pain.008.001.02.xsd")
                ' A permissive schema is written beside the program for this run. Its Document
                ' accepts any content under CstmrDrctDbtInitn, so the schema check passes whatever
                ' the file holds. The Finally block below deletes it.
                File.WriteAllText(strSchema, "<xs:schema xmlns:xs=""http://www.w3.org/2001/XMLSchema"" targetNamespace=""urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"" elementFormDefault=""qualified"">" &
                    "<xs:element name=""Document""><xs:complexType><xs:sequence><xs:element name=""CstmrDrctDbtInitn""><xs:complexType><xs:sequence>" &
                    "<xs:any processContents=""lax"" maxOccurs=""unbounded""/></xs:sequence></xs:complexType></xs:element></xs:sequence></xs:complexType></xs:element></xs:schema>")
                Try
                    ' The reachable-bank row lasts for the whole block, and its disposal removes
                    ' it before the schema is deleted.
                    Using inst As New Installation(), banque As IDisposable = BanqueJoignable()
                        inst.AjouterCompte("SDD")
                        ' The account's DOS_NOMFIC gives the remittance file its base name, SDD01
                        ' here, read back below as SDD01.B2C.SDD.
                        Executer(inst, "SE_SOCW", "UPDATE DOMICILIATION_SOCIETE SET DOS_NOMFIC = 'SDD01'")
                        Dim intDupont As Integer = DestinataireAvecMandat(inst, "SE_SEPA_DD", "DUPONT", "DUPONT SA")
                        Dim intMartin As Integer = DestinataireAvecMandat(inst, "SE_SEPA_DD", "MARTIN", "MARTIN SARL")
                        ' DUPONT's mandate has not been used yet (FRST), MARTIN's has (RCUR).
                        Executer(inst, "SE_SEPA_DD", "UPDATE MANDAT SET ETAT_MANDAT = 'RCUR' WHERE MANDAT_REF = 'MANDAT-MARTIN'")
                        ' Two waiting debits: F12 of 150.25 and F13 of 80, 230.25 in all.
                        PrelevementSEPA(inst, "SE_SEPA_DD", intDupont, 150.25, "F12")
                        PrelevementSEPA(inst, "SE_SEPA_DD", intMartin, 80, "F13")
                        Dim strRemises As String = Path.Combine(inst.Racine, "Remises")
                        Dim strErreur As String = Nothing
                        Dim strTotal As String = Nothing
                        Dim intFichiersApresRefus As Integer = -1, intRemisesApresRefus As Integer = -1
                        ' A value of -1 marks a count never read.
                        Dim intEnAttente As Integer = -1, intEnCours As Integer = -1, intHistorique As Integer = -1, intBoite As Integer = -1
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules)
                                modules.SEPADebitDirect = True
                                ' The transmission module is enabled so that its send box can be
                                ' opened at the end.
                                modules.Transmission = True
                            End Sub,
                            Function(f)
                                If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormImpressionDevExpress Then f.Close() : Return False
                                If TypeOf f Is FormPrepRemiseDebitDirect Then
                                    Dim frm As FormPrepRemiseDebitDirect = DirectCast(f, FormPrepRemiseDebitDirect)
                                    ' Any whitespace in the total label, such as a non-breaking
                                    ' space, becomes a plain space. The text then compares with "2
                                    ' prélèvements SEPA pour un montant de 230,25 EUR" (150,25
                                    ' plus 80).
                                    strTotal = Text.RegularExpressions.Regex.Replace(frm.lblTotal.Text, "\s", " ")
                                    ' The company's only account comes chosen; without a remittance reference, refused.
                                    frm.txtRefRemise.Text = ""
                                    ' Validating with an empty reference must show the form's
                                    ' message and write neither a file nor a REMISE_DD row, as the
                                    ' two counts read next confirm.
                                    frm.btnValider.PerformClick()
                                    ' The Remises folder may not exist before the first
                                    ' remittance; if it is absent, the count is zero files.
                                    intFichiersApresRefus = If(Directory.Exists(strRemises), Directory.GetFiles(strRemises).Length, 0)
                                    intRemisesApresRefus = Lignes(inst, "SE_SEPA_DD", "SELECT * FROM REMISE_DD").Rows.Count
                                    frm.txtRefRemise.Text = "REMISE 1"
                                    ' The second validation, with a reference, writes the file and
                                    ' the remittance.
                                    frm.btnValider.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                ' The user selects the waiting debits and prepares their remittance, then looks at Encours, Historique and the send box.
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Try
                                    m.nbcModulesFrame1.ActiveGroup = m.nbgSDD
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_SddEnAttente.Links(0)
                                    ' All waiting debits are selected before Preparer remise, so
                                    ' both go into one remittance.
                                    DataGrid1.DatagridRecupererView().SelectAll()
                                    Toolbar1.bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemise.Links(0).PerformClick()
                                    ' Read after the remittance; the waiting grid is expected to
                                    ' be empty.
                                    intEnAttente = DataGrid1.DatagridRecupererView().RowCount
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_SddEnCours.Links(0)
                                    Recherche.ceselectionEuroPrelEncoursRemisEtNonExecutes.Checked = True
                                    GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Recherche.ceselectionEuroPrelEncoursRemisEtNonExecutes, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                    intEnCours = DataGrid1.DatagridRecupererView().RowCount
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_SddHistorique.Links(0)
                                    intHistorique = DataGrid1.DatagridRecupererView().RowCount
                                    ' The transmission group's send box, expected to hold the one
                                    ' file just made.
                                    m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                    intBoite = DataGrid1.DatagridRecupererView().RowCount
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        ' Without a remittance reference: the form's message, no file, no remittance.
                        Assert.Equal("2 prélèvements SEPA pour un montant de 230,25 EUR", strTotal)
                        Assert.Contains("Veuillez saisir le numéro de remise.", r.Messages)
                        Assert.Equal(0, intFichiersApresRefus)
                        Assert.Equal(0, intRemisesApresRefus)
                        ' The pain.008 file of the account (DOS_NOMFIC, CORE): the totals, then a batch per
                        ' sequence type, first debit (FRST) or recurrent (RCUR) as each mandate's state said.
                        Dim ns As XNamespace = "urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"
                        ' For a CORE account, the file is the DOS_NOMFIC name with .B2C.SDD.
                        Dim doc As XDocument = XDocument.Load(Path.Combine(strRemises, "SDD01.B2C.SDD"))
                        Dim entete As XElement = doc.Descendants(ns + "GrpHdr").Single()
                        ' The group header counts both debits and sums them with a point, as XML
                        ' decimals are written: 150.25 plus 80 is 230.25.
                        Assert.Equal({"2", "230.25"}, {entete.Element(ns + "NbOfTxs").Value, entete.Element(ns + "CtrlSum").Value})
                        ' Each payment batch is flattened to one string: sequence type, the
                        ' batch's last Cd, its count and sum, and the creditor scheme Id. Then
                        ' come its single transaction's mandate, amount, end-to-end reference and
                        ' debtor account. Single() on the transaction elements asserts one
                        ' transaction per batch.
                        Dim lots = doc.Descendants(ns + "PmtInf").Select(Function(p) String.Join(" ", p.Descendants(ns + "SeqTp").Single().Value, p.Descendants(ns + "Cd").Last().Value,
                                        p.Element(ns + "NbOfTxs").Value, p.Element(ns + "CtrlSum").Value, p.Descendants(ns + "CdtrSchmeId").Single().Descendants(ns + "Id").Last().Value,
                                        p.Descendants(ns + "MndtId").Single().Value, p.Descendants(ns + "InstdAmt").Single().Value, p.Descendants(ns + "EndToEndId").Single().Value,
                                        p.Descendants(ns + "DbtrAcct").Single().Value)).ToArray()
                        ' One batch per sequence type: FRST for DUPONT's unused mandate, then RCUR
                        ' for MARTIN's. The whole amount 80 is written without decimals.
                        Assert.Equal({"FRST CORE 1 150.25 FR12ZZZ123456 MANDAT-DUPONT 150.25 F12 " & IBAN_DEBITEUR, "RCUR CORE 1 80 FR12ZZZ123456 MANDAT-MARTIN 80 F13 " & IBAN_DEBITEUR}, lots)
                        ' The debits left En attente for Encours and Historique; the file waits in the send box; the first debit's mandate is now recurrent.
                        Assert.Equal({0, 2, 2, 1}, {intEnAttente, intEnCours, intHistorique, intBoite})
                        ' After the remittance, DUPONT's mandate moved from FRST to RCUR. Ordering
                        ' by MANDAT_REF puts MANDAT-DUPONT first.
                        Assert.Equal({"RCUR", "RCUR"}, Lignes(inst, "SE_SEPA_DD", "SELECT ETAT_MANDAT FROM MANDAT ORDER BY MANDAT_REF").Rows.Cast(Of DataRow)().Select(Function(l) CStr(l(0))).ToArray())
                        ' The file checked against the pain.008.001.02 schema beside the program.
                        Assert.DoesNotContain(r.Messages, Function(t) t.Contains("n'est pas conforme au format attendu"))
                    End Using
                Finally
                    ' Deleted even when an assertion fails, so no later run finds this schema.
                    File.Delete(strSchema)
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' A migrated mandate on an account without the domestic issuer number. Preparing its
    ''' remittance must be refused with a message naming that number, leaving the mandate at FRST
    ''' and writing no mandate history.
    ''' </summary>
    <Fact>
    Public Sub PreparerRemise_MandatMigreSansNumeroEmetteurDOrigineRefuse_LeMandatResteAuPremierPrelevementSansHistorique()
        Installation.SurLeFilDeLInterface(
            Sub()
                ' As in the remittance test, the debtors' BIC is made reachable for the whole
                ' block.
                Using inst As New Installation(), banque As IDisposable = BanqueJoignable()
                    ' The account has no issuer number of the domestic direct debits (GTAW), which a migrated mandate needs.
                    inst.AjouterCompte("SDD")
                    Executer(inst, "SE_SOCW", "UPDATE DOMICILIATION_SOCIETE SET DOS_NOMFIC = 'SDD01'")
                    Dim intDupont As Integer = DestinataireAvecMandat(inst, "SE_SEPA_DD", "DUPONT", "DUPONT SA")
                    ' A mandate migrated from the domestic direct debits, not used yet (FRST).
                    Executer(inst, "SE_SEPA_DD", "UPDATE MANDAT SET MIGRATION = True")
                    ' The debit is created after MIGRATION is set, so its copied migration flag is
                    ' true as well.
                    PrelevementSEPA(inst, "SE_SEPA_DD", intDupont, 150.25, "F12")
                    Dim strErreur As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPADebitDirect = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then f.Close() : Return False
                            If TypeOf f Is FormPrepRemiseDebitDirect Then
                                Dim frm As FormPrepRemiseDebitDirect = DirectCast(f, FormPrepRemiseDebitDirect)
                                frm.txtRefRemise.Text = "REMISE 1"
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user selects the waiting debit and prepares its remittance.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddEnAttente.Links(0)
                                DataGrid1.DatagridRecupererView().SelectAll()
                                Toolbar1.bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemise.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' The remittance refused for the missing issuer number; the mandate still waits for its first debit, with no history.
                    Assert.True(r.Messages.Any(Function(s) s.Contains("numéro national émetteur d'origine")), String.Join(vbLf, r.Messages))
                    ' The refusal left the mandate's sequence state untouched.
                    Assert.Equal("FRST", CStr(Lignes(inst, "SE_SEPA_DD", "SELECT ETAT_MANDAT FROM MANDAT").Rows(0)(0)))
                    ' No history line is written for a mandate whose remittance did not happen.
                    Assert.Equal(0, Lignes(inst, "SE_SEPA_DD", "SELECT * FROM HISTO_MANDAT").Rows.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Notification letters. Preparing a remittance of two waiting debits edits one letter per
    ''' debtor. Editing again from Historique gives the same letters for that remittance, and, for a
    ''' remittance whose only debit has a zero amount, a letter with no debtor in it.
    ''' </summary>
    <Fact>
    Public Sub LettresDeNotification_UneParDebiteurALaPreparationDeLaRemiseEtDepuisLHistorique_AucunePourUnPrelevementSansMontant()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation(), banque As IDisposable = BanqueJoignable()
                    inst.AjouterCompte("SDD")
                    Executer(inst, "SE_SOCW", "UPDATE DOMICILIATION_SOCIETE SET DOS_NOMFIC = 'SDD01'")
                    Dim intDupont As Integer = DestinataireAvecMandat(inst, "SE_SEPA_DD", "DUPONT", "DUPONT SA")
                    PrelevementSEPA(inst, "SE_SEPA_DD", intDupont, 150.25, "F12")
                    ' MARTIN is created inline, and its ID goes straight to PrelevementSEPA.
                    PrelevementSEPA(inst, "SE_SEPA_DD", DestinataireAvecMandat(inst, "SE_SEPA_DD", "MARTIN", "MARTIN SARL"), 80, "F13")
                    ' A remittance of a debit without amount.
                    PrelevementSEPA(inst, "SE_SEPA_DD", intDupont, 0, "F14", "", True)
                    ' The letters are written to LettreRTF.rtf beside the program. Deleting it
                    ' first means only a letter made in this run can be read.
                    Dim strLettre As String = Path.Combine(Path.GetDirectoryName(GetType(Mainform).Assembly.Location), "LettreRTF.rtf")
                    File.Delete(strLettre)
                    Dim strErreur As String = Nothing
                    Dim lettres As New List(Of String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPADebitDirect = True,
                        Function(f)
                            ' Only the question about notification letters is answered Yes; other
                            ' questions are answered No.
                            If Repondeur.EstMessage(f) Then f.DialogResult = If(Repondeur.TexteMessage(f).Contains("lettres de notification"), DialogResult.Yes, DialogResult.No) : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then f.Close() : Return False
                            If TypeOf f Is FormPrepRemiseDebitDirect Then
                                Dim frm As FormPrepRemiseDebitDirect = DirectCast(f, FormPrepRemiseDebitDirect)
                                frm.txtRefRemise.Text = "REMISE 1"
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user prepares the remittance of the waiting debits and edits its letters, then those of each remittance of Historique.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddEnAttente.Links(0)
                                DataGrid1.DatagridRecupererView().SelectAll()
                                Toolbar1.bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemise.Links(0).PerformClick()
                                ' After preparation the letter file is read, or an empty string is
                                ' kept if none was made.
                                lettres.Add(If(File.Exists(strLettre), File.ReadAllText(strLettre), ""))
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddHistorique.Links(0)
                                Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
                                ' One pass per remittance row of Historique, REMISE 1 and REM-F14
                                ' here. Before each pass the file is deleted and only that row is
                                ' selected; the result is stored after the remittance reference
                                ' and a line feed.
                                For i As Integer = 0 To gv.RowCount - 1
                                    File.Delete(strLettre)
                                    gv.FocusedRowHandle = i
                                    gv.ClearSelection()
                                    gv.SelectRow(i)
                                    m.tsmiGCFrame2LettreNotification.PerformClick()
                                    lettres.Add(gv.GetFocusedRowCellValue("REDD_REF_ID").ToString() & vbLf & If(File.Exists(strLettre), File.ReadAllText(strLettre), ""))
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    ' The letter file is removed so that it does not stay beside the program for
                    ' the next test.
                    File.Delete(strLettre)
                    Assert.Null(strErreur)
                    ' One letter a debtor (a page each), with its mandate, amount and debit date, under the company's creditor identifier.
                    Dim strDate As String = Today.AddDays(5).ToShortDateString()
                    For Each strTexte As String In {"DUPONT SA", "MANDAT-DUPONT", "150,25 EUR", "MARTIN SARL", "MANDAT-MARTIN", "80,00 EUR", "le " & strDate, "ICS FR12ZZZ123456", "\page"}
                        ' Checks both debtors' names, mandates and amounts, the execution date,
                        ' the creditor identifier, and an RTF page break between letters.
                        Assert.True(lettres(0).Contains(strTexte), strTexte & vbLf & lettres(0))
                    Next
                    ' One letter from preparation plus one per Historique row, so Historique holds
                    ' exactly two remittances.
                    Assert.Equal(3, lettres.Count)
                    ' From Historique: the same letters for the remittance; none for the debit without amount.
                    Dim strRemise As String = lettres.Single(Function(l) l.StartsWith("REMISE 1"))
                    ' The Historique letter for REMISE 1, with its reference line cut off, equals
                    ' the letter written at preparation.
                    Assert.Equal(lettres(0), strRemise.Substring(strRemise.IndexOf(vbLf) + 1))
                    Dim strSansMontant As String = lettres.Single(Function(l) l.StartsWith("REM-F14"))
                    ' The zero-amount remittance still yields an RTF document, but without DUPONT.
                    Assert.True(strSansMontant.Contains("{\rtf1") AndAlso Not strSansMontant.Contains("DUPONT"), strSansMontant)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Each module holds two mandates in different states. Its mandates grid must list reference,
    ''' state and creditor identifier, and the mandate form of the first row is previewed in French
    ''' and in English.
    ''' </summary>
    <Fact>
    Public Sub GestionDesMandats_MandatsListesAvecLeurEtat_FormulairesDeMandatApercus_CoreEtB2B()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SDD", "B2B")
                    For Each strBase In {"SE_SEPA_DD", "SE_SEPA_DD_B2B"}
                        DestinataireAvecMandat(inst, strBase, "DUPONT", "DUPONT SA")
                        DestinataireAvecMandat(inst, strBase, "MARTIN", "MARTIN SARL")
                        ' MARTIN's mandate is set to RCUR in each base, so the grid shows one FRST
                        ' and one RCUR.
                        Executer(inst, strBase, "UPDATE MANDAT SET ETAT_MANDAT = 'RCUR' WHERE MANDAT_REF = 'MANDAT-MARTIN'")
                    Next
                    Dim strErreur As String = Nothing
                    Dim apercus As New List(Of String)
                    Dim grilles As New List(Of String)
                    Dim formulaires As New List(Of String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.SEPADebitDirect = True
                            modules.SEPADebitDirectB2b = True
                        End Sub,
                        Function(f)
                            ' All questions are answered No.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then
                                apercus.Add(DirectCast(f, FormImpressionDevExpress).PrintControl1.DocumentText)
                                f.Close()
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' In each module the user lists the mandates, selects the first and previews its form in French and in English.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' Each tuple gives the group, the mandates link, the toolbar
                                ' module part, and the grid column that holds the state:
                                ' SDD_SEQUENCE_MANDAT in CORE, ETAT_MANDAT_TXT in B2B.
                                For Each e In {Tuple.Create(m.nbgSDD, m.nbi_SddGestionMandats, "Europrelevement", "SDD_SEQUENCE_MANDAT"), Tuple.Create(m.nbgSDD_B2B, m.nbi_SddB2bGestionMandats, "SDD_B2B_", "ETAT_MANDAT_TXT")}
                                    m.nbcModulesFrame1.ActiveGroup = e.Item1
                                    m.nbcModulesFrame1.SelectedLink = e.Item2.Links(0)
                                    Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
                                    ' One string per grid: reference, state and creditor
                                    ' identifier for each row, rows joined by commas.
                                    grilles.Add(String.Join(", ", Enumerable.Range(0, gv.RowCount).Select(Function(i) Convert.ToString(gv.GetRowCellValue(i, "MANDAT_REF")) & " " & Convert.ToString(gv.GetRowCellValue(i, e.Item4)) & " " & Convert.ToString(gv.GetRowCellValue(i, "MANDAT_ICS")))))
                                    ' Only the first row is focused and selected, so the preview
                                    ' shows that mandate alone.
                                    gv.FocusedRowHandle = 0
                                    gv.ClearSelection()
                                    gv.SelectRow(0)
                                    ' The suffixes complete the toolbar property names exactly as
                                    ' written, "Fr" and "EN".
                                    For Each strLangue In {"Fr", "EN"}
                                        apercus.Clear()
                                        Bouton(e.Item3, "GestionDesMandatsApercuAvantImpression" & strLangue).PerformClick()
                                        ' formulaires fills in the order CORE French, CORE
                                        ' English, B2B French, B2B English; the indices used below
                                        ' follow this order.
                                        formulaires.Add(String.Join(vbLf, apercus))
                                    Next
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' The same listing in both modules: DUPONT's mandate still FRST, MARTIN's
                    ' RCUR.
                    Assert.Equal({"MANDAT-DUPONT FRST FR12ZZZ123456, MANDAT-MARTIN RCUR FR12ZZZ123456", "MANDAT-DUPONT FRST FR12ZZZ123456, MANDAT-MARTIN RCUR FR12ZZZ123456"}, grilles.ToArray())
                    ' The forms of the selected mandate: its title in the language, reference, debtor, account, creditor identifier.
                    For Each attendu In {Tuple.Create(0, "MANDAT de Prélèvement SEPA"), Tuple.Create(1, "SEPA Direct Debit Mandate"), Tuple.Create(2, "MANDAT de Prélèvement Interentreprise"), Tuple.Create(3, "SEPA Business-to-Business Direct Debit Mandate")}
                        ' The IBAN appears in groups of four characters on the printed form.
                        For Each strTexte As String In {attendu.Item2, "MANDAT-DUPONT", "DUPONT SA", "FR33 3000 2005 5000 0015 7841 Z25", "CRLYFRPPXXX", "FR12ZZZ123456"}
                            Assert.True(formulaires(attendu.Item1).Contains(strTexte), strTexte & vbLf & formulaires(attendu.Item1))
                        Next
                    Next
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A scan file is attached to the mandate through the mandate form's own file browser. After
    ''' saving, the scanned mandates' base must hold its bytes, the day it was added, and its quick
    ''' hash.
    ''' </summary>
    <Fact>
    Public Sub GestionDesMandats_MandatNumeriseJointAuMandat_EnregistreDansLesMandatsNumerises()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SDD")
                    DestinataireAvecMandat(inst, "SE_SEPA_DD", "DUPONT", "DUPONT SA")
                    ' The scan of the signed mandate, in a folder of the user's.
                    Dim strScans As String = Path.Combine(inst.Racine, "Scans")
                    ' The scan sits in a folder under the installation's root, not in the data
                    ' folder.
                    Directory.CreateDirectory(strScans)
                    Dim strScan As String = Path.Combine(strScans, "MANDAT-DUPONT.tif")
                    ' The file starts with the little-endian TIFF signature "II*" and a null byte,
                    ' followed by plain text. The assertions compare only its bytes and hash.
                    File.WriteAllBytes(strScan, Text.Encoding.ASCII.GetBytes("II*" & vbNullChar & "MANDAT-DUPONT SIGNE"))
                    Dim strErreur As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPADebitDirect = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormMandatDD Then
                                ' The user opens the scans' folder in the form's browser, picks the scan and saves.
                                Champ(Of DevExpress.XtraEditors.CheckButton)(f, "cbMandatDemat").Checked = True
                                ' The folder path is typed, then Refresh lists its files in
                                ' lvBrowse, whose items are keyed by file name.
                                Champ(Of Control)(f, "TextEditCurrentPath").Text = strScans
                                Champ(Of DevExpress.XtraEditors.SimpleButton)(f, "sbRefresh").PerformClick()
                                Champ(Of ListView)(f, "lvBrowse").Items("MANDAT-DUPONT.tif").Selected = True
                                Champ(Of DevExpress.XtraEditors.SimpleButton)(f, "sbSelectionner").PerformClick()
                                Champ(Of DevExpress.XtraEditors.SimpleButton)(f, "btnEnregistrer").PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the mandate from the mandates' management.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddGestionMandats.Links(0)
                                DataGrid1.DatagridRecupererView().FocusedRowHandle = 0
                                DataGrid1.DatagridRecupererView().SelectRow(0)
                                ' Opening the first mandate from the management screen shows
                                ' FormMandatDD, which is handled above.
                                Bouton("Europrelevement", "GestionDesMandatsModifier").PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' The scan is in the scanned mandates' base, with the day it was added and its quick hash.
                    Dim scan As DataRow = Lignes(inst, "SE_MANDATS", "SELECT ID, MANDAT_DEMATERIALISE, DATE_AJOUT, HASH_RAPIDE FROM MANDATS").Rows.Cast(Of DataRow)().Single()
                    ' The stored value is the base64 of the file's bytes.
                    Assert.Equal(Convert.ToBase64String(File.ReadAllBytes(strScan)), CStr(scan("MANDAT_DEMATERIALISE")))
                    ' Only the date part is compared, since DATE_AJOUT may carry a time.
                    Assert.Equal(Today, CDate(scan("DATE_AJOUT")).Date)
                    ' The expected hash comes from the same helper, called with an empty second
                    ' argument.
                    Assert.Equal(TurboDLL.GestionDesFichiers.CalculHashRapideFichier(strScan, String.Empty), CStr(scan("HASH_RAPIDE")))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A domestic direct-debit recipient with a RIB is converted from the utilities menu. In the
    ''' SEPA base it must reappear with the IBAN built from its RIB, the BIC of its bank found in
    ''' the directory, and a new FRST mandate under the creditor identifier.
    ''' </summary>
    <Fact>
    Public Sub ConversionDesDestinataires_DestinataireDomestiqueDevientDestinataireSEPA_AvecIbanEtBic()
        Installation.SurLeFilDeLInterface(
            Sub()
                ' The directory row for bank 30002, branch 00550 exists only during this block.
                Using inst As New Installation(), annuaire As IDisposable = BanqueDeLAnnuaire()
                    inst.AjouterCompte("SDD", "GTAW")
                    ' A recipient of the domestic direct debits, with its RIB.
                    Executer(inst, "SE_PREW", "INSERT INTO DESTINATAIRE (DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CP, DEST_VILLE, DEST_TEL) VALUES ('DUPONT', 'DUPONT SA', '1 RUE DU MOULIN', '', '69001', 'LYON', '')")
                    ' The domestic recipient's ID, read back as the highest one.
                    Dim intIdDest As Integer = CInt(Lignes(inst, "SE_PREW", "SELECT MAX(ID_DEST) FROM DESTINATAIRE").Rows(0)(0))
                    ' The RIB in its four fields: bank 30002, branch 00550, account 0000157841Z,
                    ' key 25. Placed after "FR33" they give FR33 30002 00550 0000157841Z 25, which
                    ' is IBAN_DEBITEUR without spaces.
                    Executer(inst, "SE_PREW", "INSERT INTO SOCIETE_DESTINATAIRE (SOC_CODE, ID_DEST) VALUES (1, " & intIdDest & ")",
                             "INSERT INTO DOMICILIATION_DESTINATAIRE (ID_DEST, DOD_CB, DOD_CG, DOD_COMPTE, DOD_CLERIB, DOD_AGENCE) VALUES (" & intIdDest & ", '30002', '00550', '0000157841Z', '25', 'LCL LYON')")
                    Dim strErreur As String = Nothing
                    Dim strRapport As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.SEPADebitDirect = True
                            modules.Prelevement = True
                        End Sub,
                        Function(f)
                            ' Only the conversion question is answered Yes.
                            If Repondeur.EstMessage(f) Then f.DialogResult = If(Repondeur.TexteMessage(f).Contains("convertir"), DialogResult.Yes, DialogResult.No) : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then f.Close() : Return False
                            ' The conversion report's count label is kept and the report closed;
                            ' the assertion only needs the report to have been shown.
                            If TypeOf f Is FormRapportMigration Then
                                strRapport = DirectCast(f, FormRapportMigration).lblNbInfo.Text
                                f.Close()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user converts the domestic recipients from the Utilitaires menu.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The conversion runs from the utilities menu item, with both the
                                ' SEPA and the domestic modules enabled above.
                                m.bbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.NotNull(strRapport)
                    ' The recipient in the SEPA base, its IBAN made from its RIB, its bank's BIC from the directory, with a mandate under the account's creditor identifier.
                    Assert.Equal({"DUPONT", "DUPONT SA", IBAN_DEBITEUR, "CRLYFRPPXXX"},
                                 Lignes(inst, "SE_SEPA_DD", "SELECT DEST_CODE, DEST_RS, DOD_IBAN, BQE_BIC FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, BANQUE WHERE DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST AND BANQUE.ID_BANQUE = DOMICILIATION_DESTINATAIRE.ID_BANQUE").Rows.Cast(Of DataRow)().Single().ItemArray.Select(Function(o) CStr(o)).ToArray())
                    ' Single() asserts that the conversion made one mandate.
                    Dim mandat As DataRow = Lignes(inst, "SE_SEPA_DD", "SELECT MANDAT_REF, ETAT_MANDAT, MANDAT_ICS FROM MANDAT").Rows.Cast(Of DataRow)().Single()
                    ' The program builds the reference; only its "REF " prefix is checked here,
                    ' while the recipients test checks the full form, a date followed by a
                    ' counter.
                    Assert.StartsWith("REF ", CStr(mandat("MANDAT_REF")))
                    Assert.Equal({"FRST", "FR12ZZZ123456"}, {CStr(mandat("ETAT_MANDAT")), CStr(mandat("MANDAT_ICS"))})
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Opens each screen of the CORE module and its print preview in turn. Each preview must come
    ''' without error and show its title and expected figures.
    ''' </summary>
    <Fact>
    Public Sub ApercuAvantImpression_ChaqueNoeudMontreSonEtat()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SDD")
                    Dim intDupont As Integer = DestinataireAvecMandat(inst, "SE_SEPA_DD", "DUPONT", "DUPONT SA", "MENSUEL")
                    ' MARTIN gets no group, so the UPDATE below, which has no WHERE, touches only
                    ' DUPONT's group row and passes Executer's one-row check.
                    Dim intMartin As Integer = DestinataireAvecMandat(inst, "SE_SEPA_DD", "MARTIN", "MARTIN SARL")
                    ' A waiting debit, a remitted one (Historique).
                    PrelevementSEPA(inst, "SE_SEPA_DD", intDupont, 150.25, "F12", "MENSUEL")
                    ' F14 is remitted, so it appears in Historique and not in the waiting list,
                    ' whose total stays 150,25.
                    PrelevementSEPA(inst, "SE_SEPA_DD", intMartin, 20.5, "F14", "", True)
                    ' DUPONT is debited monthly from today in its group (automatic generation).
                    Executer(inst, "SE_SEPA_DD", "UPDATE REPERE_DESTINATAIRE SET DEST_AUTO = True, DEST_PERIODICITE = '1', DEST_PREMIER_AVP = Date(), DEST_NB_AVP = 12")
                    ' erreurs collects both error forms and exceptions thrown by a toolbar click,
                    ' so one failing screen does not stop the others and all failures are reported
                    ' together.
                    Dim erreurs As New List(Of String)
                    Dim apercus As New List(Of String)
                    Dim etats As New Dictionary(Of String, String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPADebitDirect = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then erreurs.Add(DirectCast(f, FormException).RichTextBoxInfos.Text) : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then
                                apercus.Add(DirectCast(f, FormImpressionDevExpress).PrintControl1.DocumentText)
                                f.Close()
                                Return False
                            End If
                            ' Unlike the earlier tests, any other form is closed at once here, so
                            ' an unexpected dialog cannot hold a screen open.
                            If TypeOf f IsNot Mainform Then f.Close() : Return True
                            ' The user opens each screen of the module and its print preview (all the rows).
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD
                                ' Each tuple pairs a navigation item with the toolbar action that
                                ' previews all its rows.
                                For Each e In {Tuple.Create(m.nbi_SddEnAttente, "EuroprelevementsEnAttenteApercuAvantImpressionTout"),
                                               Tuple.Create(m.nbi_SddDestinataires, "DestinatairesApercuAvantImpressionTout"),
                                               Tuple.Create(m.nbi_SddBanques, "BanquesApercuAvantImpression"),
                                               Tuple.Create(m.nbi_SddGroupesDest, "GroupesDeDestinatairesApercuAvantImpressionTout"),
                                               Tuple.Create(m.nbi_SddGeneAuto, "GenerationAutomatiqueApercuAvantImpression"),
                                               Tuple.Create(m.nbi_SddGroupes, "EuroprelevementsGroupesApercuAvantImpression"),
                                               Tuple.Create(m.nbi_SddHistorique, "HistoriqueApercuAvantImpression")}
                                    m.nbcModulesFrame1.SelectedLink = e.Item1.Links(0)
                                    apercus.Clear()
                                    ' A click that throws is logged with its action name, and the
                                    ' loop moves on.
                                    Try
                                        Bouton("Europrelevement", e.Item2).PerformClick()
                                    Catch ex As Exception
                                        erreurs.Add(e.Item2 & " : " & ex.Message)
                                    End Try
                                    ' Keyed by the navigation item's Name, which is the key the
                                    ' expectations use.
                                    etats(e.Item1.Name) = String.Join(vbLf, apercus)
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Empty(erreurs)
                    ' The generation total of 91,00 is two debits of DUPONT's standing 45,50. The
                    ' history shows the REM-F14 remittance of 20,50.
                    For Each attendu As String() In {
                            New String() {"nbi_SddEnAttente", "Liste des prélèvements SEPA en attente", "FACTURE F12", "Montant total : 150,25 EUR"},
                            New String() {"nbi_SddDestinataires", "Liste des destinataires de prélèvement SEPA", "MARTIN SARL", "Nombre de destinataires sélectionnés : 2"},
                            New String() {"nbi_SddBanques", "Liste des banques internationales", "LCL DUPONT", "FRANCE - FR"},
                            New String() {"nbi_SddGroupesDest", "Groupe : MENSUEL", "ABO-DUPONT", "45,50"},
                            New String() {"nbi_SddGeneAuto", "Liste des prélèvements SEPA en génération automatique", "Nombre total de prélèvements : 2", "Montant total : 91,00 EUR"},
                            New String() {"nbi_SddGroupes", "Liste des prélèvements SEPA groupés", "ABO-DUPONT", "45,50 EUR"},
                            New String() {"nbi_SddHistorique", "Référence remise :     REM-F14", "FR12ZZZ123456", "Montant de la remise (EUR) : 20,50"}}
                        ' The first element is the key; every other element must appear in that
                        ' preview.
                        For Each strTexte As String In attendu.Skip(1)
                            Assert.True(etats(attendu(0)).Contains(strTexte), attendu(0) & " : " & strTexte & vbLf & etats(attendu(0)))
                        Next
                    Next
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Two quarterly automatic debits: DUPONT, last debited last month, and MARTIN, whose plan
    ''' ended last month. Opening the automatic generation must list no debit for either.
    ''' </summary>
    <Fact>
    Public Sub GenerationAutomatique_TrimestrielDebiteLeMoisDernier_AucunPrelevementAvantLeMoisProchainNiApresLaFin()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SDD")
                    ' Both recipients go into TRIMESTRE, so each has a group row whose automatic
                    ' settings are updated next.
                    DestinataireAvecMandat(inst, "SE_SEPA_DD", "DUPONT", "DUPONT SA", "TRIMESTRE")
                    DestinataireAvecMandat(inst, "SE_SEPA_DD", "MARTIN", "MARTIN SARL", "TRIMESTRE")
                    ' Both debited every three months: DUPONT from last month on (debited then), MARTIN from
                    ' a year ago to last month (debited three months ago, its last one).
                    Dim strMoisDernier As String = TurboDLL.General.FormaterDate(Today.AddMonths(-1))
                    ' FormaterDate gives a date literal, placed unquoted in the SQL. DUPONT has a
                    ' period of 3 and was last debited a month ago, so it is due again two months
                    ' from now, later than the generation looks. MARTIN, last debited three months
                    ' ago, would be due this month, after its end a month ago.
                    Executer(inst, "SE_SEPA_DD", "UPDATE REPERE_DESTINATAIRE SET DEST_AUTO = True, DEST_PERIODICITE = '3', DEST_PREMIER_AVP = " & strMoisDernier & ", DEST_TOP_DATE = " & strMoisDernier & ", DEST_NB_AVP = 0 WHERE DEST_REF_ID = 'ABO-DUPONT'",
                             "UPDATE REPERE_DESTINATAIRE SET DEST_AUTO = True, DEST_PERIODICITE = '3', DEST_PREMIER_AVP = " & TurboDLL.General.FormaterDate(Today.AddMonths(-12)) & ", DEST_FIN_AVP = " & strMoisDernier & ", DEST_TOP_DATE = " & TurboDLL.General.FormaterDate(Today.AddMonths(-3)) & ", DEST_NB_AVP = 0 WHERE DEST_REF_ID = 'ABO-MARTIN'")
                    Dim strErreur As String = Nothing
                    Dim intLignes As Integer = -1
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPADebitDirect = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then f.Close() : Return True
                            ' The user opens the automatic generation up to next month.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddGeneAuto.Links(0)
                                ' The generation grid is read directly by its name, not through
                                ' DatagridRecupererView.
                                intLignes = DataGrid1.gvFrame2SDDgeneauto.RowCount
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' DUPONT's next debit falls in two months, after the limit; MARTIN's would fall after its end.
                    Assert.Equal(0, intLignes)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The B2B module end to end. Groups and grouped debits are shown, a waiting debit is made for
    ''' MARTIN, and its remittance is written as a B2B pain.008 file. Then Encours, Historique and
    ''' the history's CSV export are checked.
    ''' </summary>
    <Fact>
    Public Sub B2B_GroupesEtPrelevementsGroupes_NouveauPrelevementEnAttente_PreparerRemisePain008B2B_EncoursHistorique()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation(), banque As IDisposable = BanqueJoignable()
                    ' Only the B2B account is added; its DOS_NOMFIC names the file B2B01.B2B.SDD.
                    inst.AjouterCompte("B2B")
                    Executer(inst, "SE_SOCW", "UPDATE DOMICILIATION_SOCIETE SET DOS_NOMFIC = 'B2B01'")
                    ' DUPONT in the group MENSUEL (45,50 each time), MARTIN's mandate already used (RCUR).
                    DestinataireAvecMandat(inst, "SE_SEPA_DD_B2B", "DUPONT", "DUPONT SA", "MENSUEL")
                    DestinataireAvecMandat(inst, "SE_SEPA_DD_B2B", "MARTIN", "MARTIN SARL")
                    ' MARTIN's mandate is already RCUR, the sequence type expected in the file.
                    Executer(inst, "SE_SEPA_DD_B2B", "UPDATE MANDAT SET ETAT_MANDAT = 'RCUR' WHERE MANDAT_REF = 'MANDAT-MARTIN'")
                    Dim strRemises As String = Path.Combine(inst.Racine, "Remises")
                    Dim strErreur As String = Nothing
                    Dim grilles As New List(Of String)
                    Dim intEnAttente As Integer = -1, intEnCours As Integer = -1, intHistorique As Integer = -1
                    ' The export file path given to the export dialog, read back by the
                    ' assertions.
                    Dim strExport As String = Path.Combine(inst.Racine, "HISTORIQUE_B2B.CSV")
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPADebitDirectB2b = True,
                        Function(f)
                            ' RepondreMessage answers No to everything except deletions. Messages
                            ' also reach r.Messages, where the export's message is checked.
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then f.Close() : Return False
                            If TypeOf f Is FormDebitDirect Then
                                Dim fd As FormDebitDirect = DirectCast(f, FormDebitDirect)
                                ' MARTIN's debit: 80, reference F13, executed in five days.
                                fd.cbosCodeDest.SelectedIndex = fd.cbosCodeDest.FindStringExact("MARTIN")
                                fd.cbosCompte.SelectedIndex = 0
                                fd.txtMontant.getTextbox().Text = "80"
                                fd.txtReferencePaiement.Text = "F13"
                                fd.txtMotif1.Text = "FACTURE F13"
                                fd.chkDateExecution.Checked = True
                                fd.dtpDateExecution.EditValue = Today.AddDays(5)
                                fd.btnEnregistrer.PerformClick()
                                If fd.Visible Then fd.Close()
                                Return True
                            End If
                            If TypeOf f Is FormPrepRemiseDebitDirect Then
                                Dim frm As FormPrepRemiseDebitDirect = DirectCast(f, FormPrepRemiseDebitDirect)
                                frm.txtRefRemise.Text = "REMISE B2B"
                                frm.btnValider.PerformClick()
                                Return True
                            End If
                            ' The export dialog is given the file path and validated.
                            If TypeOf f Is FormChoixPlageDateExport Then
                                Dim frm As FormChoixPlageDateExport = DirectCast(f, FormChoixPlageDateExport)
                                frm.TextEditPath.Text = strExport
                                frm.SimpleButtonValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user looks at the groups and the grouped debits, makes a waiting debit for MARTIN, prepares its remittance and exports the history.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD_B2B
                                ' For each screen, the reference column to read: DEST_REF_ID on
                                ' the groups screen, DD_REF_ID on the grouped debits.
                                For Each e In {Tuple.Create(m.nbi_SddB2bGroupesDest, "DEST_REF_ID"), Tuple.Create(m.nbi_SddB2bGroupes, "DD_REF_ID")}
                                    m.nbcModulesFrame1.SelectedLink = e.Item1.Links(0)
                                    Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
                                    ' Each row as code, group, amount and reference. The amount
                                    ' prints as "45,5" through the thread's culture.
                                    grilles.Add(String.Join(", ", Enumerable.Range(0, gv.RowCount).Select(Function(i) String.Join(" ", {"DEST_CODE", "DD_REPERE", "DD_MONTANT", e.Item2}.Select(Function(c) Convert.ToString(gv.GetRowCellValue(i, c))).ToArray())).ToArray()))
                                Next
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddB2bEnAttente.Links(0)
                                ' Nouveau opens FormDebitDirect, handled above, which saves
                                ' MARTIN's debit.
                                Toolbar1.bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttenteNouveau.Links(0).PerformClick()
                                ' DUPONT has only a group row and no waiting debit, so selecting
                                ' all takes MARTIN's debit alone.
                                DataGrid1.DatagridRecupererView().SelectAll()
                                Toolbar1.bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttentePreparerRemise.Links(0).PerformClick()
                                intEnAttente = DataGrid1.DatagridRecupererView().RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddB2bEnCours.Links(0)
                                Recherche.ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Checked = True
                                ' The same mouse-up as in the CORE Encours test, raised on the B2B
                                ' checkbox.
                                GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Recherche.ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                intEnCours = DataGrid1.DatagridRecupererView().RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddB2bHistorique.Links(0)
                                intHistorique = DataGrid1.DatagridRecupererView().RowCount
                                ' The history export is reached through the Europrelevement
                                ' history export item while the B2B history is shown.
                                Toolbar1.bbiBarreDOutilEuroprelevementHistoriqueExport.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' The group MENSUEL with DUPONT and its standing amount, in both screens.
                    Assert.Equal({"DUPONT MENSUEL 45,5 ABO-DUPONT", "DUPONT MENSUEL 45,5 ABO-DUPONT"}, grilles.ToArray())
                    ' The B2B pain.008 file of the account: MARTIN's debit, recurrent as its mandate says, under the creditor identifier.
                    Dim ns As XNamespace = "urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"
                    ' For a B2B account, the file is the DOS_NOMFIC name with .B2B.SDD.
                    Dim doc As XDocument = XDocument.Load(Path.Combine(strRemises, "B2B01.B2B.SDD"))
                    Dim entete As XElement = doc.Descendants(ns + "GrpHdr").Single()
                    Dim lot As XElement = doc.Descendants(ns + "PmtInf").Single()
                    ' In order: header count and sum, the batch's local instrument and sequence
                    ' type, the creditor identifier, the mandate, the amount, the end-to-end
                    ' reference, the debtor's name and the debtor's account.
                    Assert.Equal({"1", "80", "B2B", "RCUR", "FR12ZZZ123456", "MANDAT-MARTIN", "80", "F13", "MARTIN SARL", IBAN_DEBITEUR},
                                 {entete.Element(ns + "NbOfTxs").Value, entete.Element(ns + "CtrlSum").Value, lot.Descendants(ns + "LclInstrm").Single().Value, lot.Descendants(ns + "SeqTp").Single().Value,
                                  lot.Descendants(ns + "CdtrSchmeId").Single().Descendants(ns + "Id").Last().Value, lot.Descendants(ns + "MndtId").Single().Value, lot.Descendants(ns + "InstdAmt").Single().Value,
                                  lot.Descendants(ns + "EndToEndId").Single().Value, lot.Descendants(ns + "Dbtr").Single().Element(ns + "Nm").Value, lot.Descendants(ns + "DbtrAcct").Single().Value})
                    ' The debit left En attente for Encours and Historique.
                    Assert.Equal({0, 1, 1}, {intEnAttente, intEnCours, intHistorique})
                    ' The history's export: MARTIN's debit under its mandate.
                    Assert.Contains("L'export est terminé. Les fichiers se trouvent dans le répertoire " & strExport & ".", r.Messages)
                    ' Skips the header line, splits each line on semicolons, and joins columns 0,
                    ' 13, 16 and 27: code, amount, reference and mandate.
                    Assert.Equal({"MARTIN|80|F13|MANDAT-MARTIN"}, File.ReadAllLines(strExport).Skip(1).Select(Function(l) l.Split(";"c)).Select(Function(c) String.Join("|", c(0), c(13), c(16), c(27))))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Mandate references made by rules. A rule with an empty fixed text is refused and its form
    ''' stays open. A fixed-text rule "ABO-" and a selection rule then give the new recipient's
    ''' mandate the reference "ABO-DUPONT".
    ''' </summary>
    <Fact>
    Public Sub ReglesDeMandat_TexteFixeVideRefuse_PuisRegleCreeeDonneLaReferenceDuNouveauMandat()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SDD")
                    Dim strErreur As String = Nothing
                    Dim intRegles As Integer = 0
                    Dim intRestesOuverts As Integer = 0
                    Dim mandats As DataTable = Nothing
                    Try
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules) modules.SEPADebitDirect = True,
                            Function(f)
                                ' Every message is answered OK here.
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormParametrage Then
                                    ' Paramétrage général: the mandate references made by the user's rules.
                                    Dim frm As FormParametrage = DirectCast(f, FormParametrage)
                                    ' The transmission program's path is filled in, built from the
                                    ' program folder, before the settings are saved.
                                    frm.txtCheminTeletrans.Text = Path.GetFullPath(Path.Combine(inst.Programme, "..", "..", "..", "..", "..", "bin", "Turbo_Teletransmission.exe"))
                                    frm.XtraTabControl.SelectedTabPage = frm.XtraTabPageUtilitaire
                                    ' Enables the custom mandate references, then opens their
                                    ' rules through sbRefMan.
                                    frm.CheckEditRefMan.Checked = True
                                    frm.sbRefMan.PerformClick()
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f Is FormGenerationReferenceMandat Then
                                    ' The default rules taken away, then a fixed text and the recipient's code.
                                    Dim frm As FormGenerationReferenceMandat = DirectCast(f, FormGenerationReferenceMandat)
                                    ' Count is read once when the loop starts, and index 0 is
                                    ' removed on each pass, so all the default rules go, however
                                    ' many there are.
                                    For i As Integer = 1 To frm.ListBoxControlSelectionCI.Items.Count
                                        frm.ListBoxControlSelectionCI.SelectedIndex = 0
                                        frm.sbSupprimerCI.PerformClick()
                                    Next
                                    ' Each click opens a rule form handled below: the first for a
                                    ' fixed text, the second for a selection.
                                    frm.sbNewCI.PerformClick()
                                    frm.sbNewCI.PerformClick()
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f Is FormCreationRegleMandatCI Then
                                    Dim frm As FormCreationRegleMandatCI = DirectCast(f, FormCreationRegleMandatCI)
                                    intRegles += 1
                                    If intRegles = 1 Then
                                        ' A fixed text left empty: the form's message, it stays open.
                                        frm.ceTexteFixe.Checked = True
                                        frm.btnEnregistrer.PerformClick()
                                        ' The form still being visible after a refused save means
                                        ' it stayed open; this is counted once.
                                        If frm.Visible Then intRestesOuverts += 1
                                        frm.TextEditFixe.Text = "ABO-"
                                    Else
                                        frm.ceSelection.Checked = True
                                        frm.SpinEdit2.EditValue = 6
                                    End If
                                    ' In the first rule form this second save carries "ABO-"; in
                                    ' the second form it is the only save.
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                ' The same recipient entry as in the other recipient tests; its
                                ' mandate takes its reference from the rules.
                                If TypeOf f Is FormDestinataireDD Then
                                    Champ(Of Control)(f, "cbosCodeDEST").Text = "DUPONT"
                                    Champ(Of Control)(f, "txtRaisonSociale").Text = "DUPONT SA"
                                    Champ(Of Control)(f, "txtAdresse1").Text = "1 RUE DU MOULIN"
                                    Champ(Of Control)(f, "txtAdresse2").Text = "69001 LYON"
                                    Champ(Of ControlUtil.ComboAlphaNum)(f, "cboCodePays").SelectedValue = "FR"
                                    Champ(Of ControlUtil.ComboAlphaNum)(f, "cboCodePaysBanque").SelectedValue = "FR"
                                    Champ(Of Control)(f, "txtCodeBic").Text = "CRLYFRPPXXX"
                                    Champ(Of Control)(f, "cbosCompte").Text = "LCL LYON"
                                    Quitter(Champ(Of Control)(f, "cbosCompte"))
                                    SaisirIban(Enumerable.Range(1, 10).Select(Function(i) Champ(Of DevExpress.XtraEditors.TextEdit)(f, "txtIban" & i)).ToArray(), IBAN_DEBITEUR)
                                    Champ(Of DevExpress.XtraEditors.SimpleButton)(f, "btnAssocierMandat").PerformClick()
                                    Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = Champ(Of DevExpress.XtraGrid.Views.Grid.GridView)(f, "GridViewMandat")
                                    gv.SetRowCellValue(gv.FocusedRowHandle, "MANDAT_DATE_SIGN", Today)
                                    Champ(Of DevExpress.XtraEditors.SimpleButton)(f, "btnEnregistrer").PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                ' The user sets the rule in Paramétrage général, then makes a recipient with its mandate.
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Try
                                    ' The general settings are opened and saved first, so the
                                    ' rules apply when the recipient is created.
                                    m.bbiMainMenuParametragesParametrageGeneral.Links(0).PerformClick()
                                    m.nbcModulesFrame1.ActiveGroup = m.nbgSDD
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_SddDestinataires.Links(0)
                                    Bouton("Europrelevement", "DestinatairesNouveau").PerformClick()
                                    ' Read after the recipient form has saved.
                                    mandats = Lignes(inst, "SE_SEPA_DD", "SELECT MANDAT_REF FROM MANDAT")
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        ' The empty fixed text refused by the rule's form, which stayed open; the new mandate's reference made by the two rules.
                        Assert.Contains("Veuillez saisir le texte fixe.", r.Messages)
                        Assert.Equal(1, intRestesOuverts)
                        ' "ABO-" from the fixed rule, followed by the recipient code DUPONT from
                        ' the selection rule.
                        Assert.Equal("ABO-DUPONT", CStr(mandats.Rows.Cast(Of DataRow)().Single()(0)))
                    Finally
                        ' The rules' setting, kept by the program for the session, read again from the next base.
                        DebitDirect.gstrReferenceMandatPersonnalisee = Nothing
                        DebitDirect.gParametresGenerationRUMConversionInterne = Nothing
                    End Try
                End Using
            End Sub)
    End Sub

    ''' <summary>A debtor's record (06) of a CFONB 160 direct debits file: its reference, name, bank, account and amount in their columns.</summary>
    Private Shared Function Ligne06(ByVal strReference As String, ByVal strNom As String, ByVal strMontant As String) As String
        ' Builds a 160-character record: "0608", eight spaces and the six-digit issuer make 18.
        ' The reference padded to 12 ends at 30, and the name padded to 24 fills columns 31 to 54.
        ' Then come the bank name (24), eight spaces, branch 00550, account 00001578412, and the
        ' amount left-padded with zeros to 16 ("15025" becomes "0000000000015025"). The label
        ' takes 31, then bank 30002 and six spaces close it.
        Return "0608        123456" & strReference.PadRight(12) & strNom.PadRight(24) & "LCL LYON".PadRight(24) & Space(8) & "00550" & "00001578412" & strMontant.PadLeft(16, "0"c) & "FACTURE".PadRight(31) & "30002" & Space(6)
    End Function

    ''' <summary>
    ''' External conversion rules. The example CFONB file is read, and rules are made from a fixed
    ''' text and a column range of the 06 record. An empty fixed text and an empty date format are
    ''' refused. The saved rules, serialized in PARAM_DIVERS, give each debtor's reference.
    ''' </summary>
    <Fact>
    Public Sub ReglesDeConversionExterne_TexteFixeVideRefuse_PuisReglesEnregistreesEtReferencesDuFichierExemple()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SDD")
                    ' The user's example: a CFONB 160 direct debits file of two debtors.
                    Dim strExemple As String = Path.Combine(inst.Racine, "PRELEVEMENTS.160")
                    ' A 03 header, two 06 debtor records and an 08 trailer, each 160 characters
                    ' long (18 plus 142 spaces for the header and the trailer).
                    File.WriteAllLines(strExemple, {"0308        123456" & Space(142), Ligne06("F12", "DUPONT SA", "15025"), Ligne06("F13", "MARTIN SARL", "8000"), "0808        123456" & Space(142)})
                    Dim strErreur As String = Nothing
                    Dim intRegles As Integer = 0
                    ' Each Boolean flag starts at the opposite of its expected value, so a step
                    ' never reached fails its assertion.
                    Dim blnAjoutSansTexte As Boolean = True, blnRestee As Boolean = False, blnOngletVisible As Boolean = False
                    Dim strErreurFormat As String = Nothing, blnEnregistrerSansFormat As Boolean = True
                    Dim resultats As String() = Nothing
                    Try
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules)
                                modules.SEPADebitDirect = True
                                modules.ConvertisseurSDD = True
                            End Sub,
                            Function(f)
                                If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                                If TypeOf f Is FormParametrage Then
                                    ' Paramétrage général, SEPA: the mandate references made by the user's rules.
                                    Dim frm As FormParametrage = DirectCast(f, FormParametrage)
                                    frm.txtCheminTeletrans.Text = Path.GetFullPath(Path.Combine(inst.Programme, "..", "..", "..", "..", "..", "bin", "Turbo_Teletransmission.exe"))
                                    frm.XtraTabControl.SelectedTabPage = frm.XtraTabPageUtilitaire
                                    frm.CheckEditRefMan.Checked = True
                                    frm.sbRefMan.PerformClick()
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f Is FormGenerationReferenceMandat Then
                                    ' The files' conversion tab: the example read, a fixed text and the debtor's name.
                                    Dim frm As FormGenerationReferenceMandat = DirectCast(f, FormGenerationReferenceMandat)
                                    ' The conversion tab's visibility is read before the tab is
                                    ' selected. It is expected visible, since the converter module
                                    ' is enabled.
                                    blnOngletVisible = frm.XtraTabPage1.PageVisible
                                    frm.XtraTabControl1.SelectedTabPage = frm.XtraTabPage1
                                    frm.TextEditAvpEx.Text = strExemple
                                    ' The example file is read, then two rules are added through
                                    ' sbNew, each opening FormCreationRegleMandat.
                                    frm.sbExemple.PerformClick()
                                    frm.sbNew.PerformClick()
                                    frm.sbNew.PerformClick()
                                    ' The references computed from the example, one per 06 record.
                                    resultats = frm.ListBoxResultat.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray()
                                    ' The signature date's format left empty: the field's message, no saving.
                                    frm.TextEditFormatDateSig.Text = ""
                                    ' The field's ErrorText after the format is emptied, and the
                                    ' save button's state at that point.
                                    strErreurFormat = frm.TextEditFormatDateSig.ErrorText
                                    blnEnregistrerSansFormat = frm.btnEnregistrer.Enabled
                                    frm.TextEditFormatDateSig.Text = "DDMMYY"
                                    ' A non-empty format is restored before saving.
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f Is FormCreationRegleMandat Then
                                    Dim frm As FormCreationRegleMandat = DirectCast(f, FormCreationRegleMandat)
                                    intRegles += 1
                                    If intRegles = 1 Then
                                        ' A fixed text left empty: Ajouter refused, the form stays open.
                                        frm.ceTexteFixe.Checked = True
                                        ' The save button's state while the fixed text is empty.
                                        blnAjoutSansTexte = frm.btnEnregistrer.Enabled
                                        frm.btnEnregistrer.PerformClick()
                                        blnRestee = frm.Visible
                                        frm.TextEditFixe.Text = "RUM-"
                                    Else
                                        ' Columns 31 to 54 of the 06 record.
                                        frm.ceSelection.Checked = True
                                        frm.ceMan.Checked = True
                                        ' Columns 31 to 54 hold the debtor name in the records
                                        ' Ligne06 builds.
                                        frm.SpinEditDe.EditValue = 31
                                        frm.SpinEditA.EditValue = 54
                                    End If
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                Try
                                    ' Only the general settings are opened here; the handlers
                                    ' above do the rest.
                                    DirectCast(f, Mainform).bbiMainMenuParametragesParametrageGeneral.Links(0).PerformClick()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                    Finally
                        ' The shared settings are reset, as in the mandate rules test, whether or
                        ' not the run failed.
                        DebitDirect.gstrReferenceMandatPersonnalisee = Nothing
                        DebitDirect.gParametresGenerationRUMConversionInterne = Nothing
                    End Try
                    Assert.Null(strErreur)
                    Assert.True(blnOngletVisible)
                    Assert.False(blnAjoutSansTexte)
                    Assert.True(blnRestee)
                    Assert.Equal("La chaine de format ne peut-être vide", strErreurFormat)
                    Assert.False(blnEnregistrerSansFormat)
                    ' Each debtor's reference as the rules make it from its record.
                    Assert.Equal({"RUM-DUPONT SA", "RUM-MARTIN SARL"}, resultats)
                    ' The rules kept for the converter (PARAM_DIVERS, as it reads them), the references made by them.
                    Dim regles As TurboDLL.General.ReferenceMandatManuelle
                    ' The rules are read back from PARAM_DIVERS, where CONVERSION_EXTERNE holds
                    ' base64-encoded XML of ReferenceMandatManuelle, and deserialized with
                    ' XmlSerializer.
                    Using flux As New MemoryStream(Convert.FromBase64String(CStr(Lignes(inst, "SE_SEPA_DD", "SELECT VALEUR_PARAM FROM PARAM_DIVERS WHERE NOM_PARAM = 'CONVERSION_EXTERNE'").Rows(0)(0))))
                        regles = DirectCast(New Xml.Serialization.XmlSerializer(GetType(TurboDLL.General.ReferenceMandatManuelle)).Deserialize(flux), TurboDLL.General.ReferenceMandatManuelle)
                    End Using
                    ' Each rule as fixed text, selection start, selection end and record code. The
                    ' first is "RUM-" with -1 and -1 for no selection; the second has an empty
                    ' text with columns 31 to 54; both are on record 6. The empty fixed text makes
                    ' the second string start with a space.
                    Assert.Equal({"RUM- -1 -1 6", " 31 54 6"}, regles.ReglesCreation.Select(Function(g) g.TexteFixe & " " & g.DebutSelection & " " & g.FinSelection & " " & g.CodeEnregistrement).ToArray())
                    ' After saving, the custom reference generation reports itself enabled.
                    Assert.True(TurboDLL.General.SDDisGenerationRUMPersonnalisee())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Opening the migration letter for personalisation puts its plain template in the data folder.
    ''' Its preview for the first mandate merges the recipient, the mandate and the creditor
    ''' identifier. In B2B, the amendment letter preview for a mandate whose creditor changed name
    ''' shows its recipient and reference.
    ''' </summary>
    <Fact>
    Public Sub GestionDesMandats_LettreDeMigrationPersonnaliseeEtApercue_SonModeleMisDansLeDossierDesDonnees_LettreDeMiseAJourB2B()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SDD", "B2B")
                    DestinataireAvecMandat(inst, "SE_SEPA_DD", "DUPONT", "DUPONT SA")
                    ' A B2B mandate whose creditor changed its name.
                    DestinataireAvecMandat(inst, "SE_SEPA_DD_B2B", "MARTIN", "MARTIN SARL")
                    ' The old creditor name is set on the single B2B mandate.
                    Executer(inst, "SE_SEPA_DD_B2B", "UPDATE MANDAT SET OLD_CREDITOR_NAME = 'ANCIEN CREANCIER'")
                    Dim strLettreMaj As String = Nothing
                    Dim strErreur As String = Nothing
                    Dim strEditeur As String = Nothing
                    Dim apercus As New List(Of String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.SEPADebitDirect = True
                            modules.SEPADebitDirectB2b = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then
                                apercus.Add(DirectCast(f, FormImpressionDevExpress).PrintControl1.DocumentText)
                                f.Close()
                                Return False
                            End If
                            ' The letter editor's caption is kept to show that it opened, then the
                            ' editor is closed.
                            If TypeOf f Is FormLettreDeFusion Then strEditeur = f.Text : f.Close() : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the migration letter to personalise it, then previews it for the selected mandate.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddGestionMandats.Links(0)
                                ' Personalising the letter opens FormLettreDeFusion, handled
                                ' above.
                                Toolbar1.bbiBarreDOutilEuroprelevementGestionDesMandatsPersoLettreMigration.Links(0).PerformClick()
                                Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
                                gv.FocusedRowHandle = 0
                                gv.ClearSelection()
                                gv.SelectRow(0)
                                ' The letter preview for the selected mandate only.
                                Toolbar1.bbiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMigrationElementSelectionne.Links(0).PerformClick()
                                ' In B2B, the letter telling the debtor of its mandate's amendment.
                                Dim strLettreMigration As String = String.Join(vbLf, apercus)
                                apercus.Clear()
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD_B2B
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddB2bGestionMandats.Links(0)
                                gv = DataGrid1.DatagridRecupererView()
                                gv.FocusedRowHandle = 0
                                gv.ClearSelection()
                                gv.SelectRow(0)
                                ' The B2B amendment letter for the selected mandate.
                                Toolbar1.bbiBarreDOutilSDD_B2B_GestionDesMandatsApercuAvantImpressionLettreMAJMandatElementSelectionne.Links(0).PerformClick()
                                strLettreMaj = String.Join(vbLf, apercus)
                                apercus.Clear()
                                ' After the B2B preview, apercus again holds only the migration
                                ' letter, read once Demarrer returns.
                                apercus.Add(strLettreMigration)
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.NotNull(strEditeur)
                    ' The plain template now in the data folder, merged with the mandate and its recipient.
                    Assert.True(File.Exists(Path.Combine(inst.Donnees, "LettreMigration.rtf")))
                    Dim strLettre As String = String.Join(vbLf, apercus)
                    For Each strTexte As String In {"DUPONT SA", "MANDAT-DUPONT", "FR12ZZZ123456"}
                        Assert.True(strLettre.Contains(strTexte), strTexte & vbLf & strLettre)
                    Next
                    ' The B2B mandate's amendment letter: its recipient and reference.
                    For Each strTexte As String In {"MARTIN SARL", "MANDAT-MARTIN"}
                        Assert.True(strLettreMaj.Contains(strTexte), strTexte & vbLf & strLettreMaj)
                    Next
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Each CORE screen's preview is built twice. The text shown and the text of a second build of
    ''' the same report must match; Encours is compared from its column titles on.
    ''' </summary>
    <Fact>
    Public Sub ApercusDesNoeuds_ConstruitsUneSecondeFois_RedonnentLeMemeTexte()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SDD")
                    ' Two recipients in the group MENSUEL; a waiting debit each, one remitted (Encours,
                    ' Historique), and DUPONT debited monthly from today (automatic generation).
                    Dim intDupont As Integer = DestinataireAvecMandat(inst, "SE_SEPA_DD", "DUPONT", "DUPONT SA", "MENSUEL")
                    Dim intMartin As Integer = DestinataireAvecMandat(inst, "SE_SEPA_DD", "MARTIN", "MARTIN SARL", "MENSUEL")
                    PrelevementSEPA(inst, "SE_SEPA_DD", intDupont, 150.25, "F12", "MENSUEL")
                    PrelevementSEPA(inst, "SE_SEPA_DD", intMartin, 20.5, "F13")
                    PrelevementSEPA(inst, "SE_SEPA_DD", intMartin, 20.5, "F14", "", True)
                    ' Both recipients are in MENSUEL, so the WHERE limits the update to DUPONT's
                    ' row and keeps Executer's one-row check.
                    Executer(inst, "SE_SEPA_DD", "UPDATE REPERE_DESTINATAIRE SET DEST_AUTO = True, DEST_PERIODICITE = '1', DEST_PREMIER_AVP = Date(), DEST_NB_AVP = 12 WHERE ID_DEST = " & intDupont)
                    Dim erreurs As New List(Of String)
                    Dim strBouton As String = Nothing
                    ' By toolbar button: the preview's text, and that of the report built a second time.
                    Dim apercus As New List(Of Tuple(Of String, String, String))
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPADebitDirect = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then erreurs.Add(DirectCast(f, FormException).RichTextBoxInfos.Text) : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormImpressionDevExpress Then
                                ' The responder returns the preview's text and the text of the
                                ' same report built again.
                                Dim textes As Tuple(Of String, String) = Repondeur.TexteApercuEtSecondeConstruction(f)
                                apercus.Add(Tuple.Create(strBouton, textes.Item1, textes.Item2))
                                f.Close()
                                Return False
                            End If
                            ' Any other form is closed at once.
                            If TypeOf f IsNot Mainform Then f.Close() : Return True
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD
                                For Each e In {Tuple.Create(m.nbi_SddEnAttente, "EuroprelevementsEnAttenteApercuAvantImpressionTout"),
                                               Tuple.Create(m.nbi_SddEnCours, "EnCoursApercuAvantImpressionTout"),
                                               Tuple.Create(m.nbi_SddGeneAuto, "GenerationAutomatiqueApercuAvantImpression"),
                                               Tuple.Create(m.nbi_SddHistorique, "HistoriqueApercuAvantImpression"),
                                               Tuple.Create(m.nbi_SddDestinataires, "DestinatairesApercuAvantImpressionTout"),
                                               Tuple.Create(m.nbi_SddGroupesDest, "GroupesDeDestinatairesApercuAvantImpressionTout"),
                                               Tuple.Create(m.nbi_SddGroupes, "EuroprelevementsGroupesApercuAvantImpression")}
                                    m.nbcModulesFrame1.SelectedLink = e.Item1.Links(0)
                                    If e.Item1 Is m.nbi_SddEnCours Then
                                        ' Encours shows also the remitted debits not executed.
                                        Recherche.ceselectionEuroPrelEncoursRemisEtNonExecutes.Checked = True
                                        GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Recherche.ceselectionEuroPrelEncoursRemisEtNonExecutes, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                    End If
                                    ' Set before the click, so the preview captured during that
                                    ' click is tagged with this button.
                                    strBouton = e.Item2
                                    Bouton("Europrelevement", e.Item2).PerformClick()
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Empty(erreurs)
                    ' One preview for each button.
                    Assert.Equal(7, apercus.Count)
                    ' ToDictionary throws on a repeated key, so each button gave exactly one
                    ' preview.
                    Dim apercu As Dictionary(Of String, Tuple(Of String, String, String)) = apercus.ToDictionary(Function(a) a.Item1)
                    ' F12's 150,25 plus F13's 20,50 are waiting; F14 is remitted.
                    Assert.Contains("Montant total : 170,75 EUR", apercu("EuroprelevementsEnAttenteApercuAvantImpressionTout").Item2)
                    Assert.Contains("Nombre de prélèvements remis et non exécutés :1", apercu("EnCoursApercuAvantImpressionTout").Item2)
                    Assert.Contains("Nombre de destinataires sélectionnés : 2", apercu("DestinatairesApercuAvantImpressionTout").Item2)
                    ' MARTIN is in MENSUEL here, so its standing debit ABO-MARTIN appears among
                    ' the grouped debits.
                    Assert.Contains("ABO-MARTIN", apercu("EuroprelevementsGroupesApercuAvantImpression").Item2)
                    For Each a In apercus
                        Dim strPremier As String = a.Item2, strSecond As String = a.Item3
                        If a.Item1 = "EnCoursApercuAvantImpressionTout" Then
                            ' The outstanding's group header, painted white at its first printing, keeps in
                            ' its label the title of the last section built: the report is compared from its
                            ' column titles on.
                            Assert.Contains("Exécution Montant", strPremier)
                            strPremier = strPremier.Substring(strPremier.IndexOf("Exécution Montant"))
                            ' If the second text lacks the column titles, IndexOf gives -1 and
                            ' Math.Max keeps the whole text. The comparison then fails and shows
                            ' it.
                            strSecond = strSecond.Substring(Math.Max(0, strSecond.IndexOf("Exécution Montant")))
                        End If
                        Assert.Equal(strPremier, strSecond)
                    Next
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The details panel of a waiting debit in both modules: the execution date in one label, the
    ''' franc equivalent in another.
    ''' </summary>
    <Fact>
    Public Sub EnAttente_DetailDUnPrelevement_DateDExecutionEtEquivalentChacunDansSonChamp()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("SDD", "B2B")
                    ' A CORE debit of 100 for DUPONT, and on the next line a B2B debit of 80 for
                    ' MARTIN, each executed in five days.
                    PrelevementSEPA(inst, "SE_SEPA_DD", DestinataireAvecMandat(inst, "SE_SEPA_DD", "DUPONT", "DUPONT SA"), 100, "F12")
                    PrelevementSEPA(inst, "SE_SEPA_DD_B2B", DestinataireAvecMandat(inst, "SE_SEPA_DD_B2B", "MARTIN", "MARTIN SARL"), 80, "F13")
                    Dim strErreur As String = Nothing
                    Dim champs As New List(Of String)
                    inst.Demarrer(
                        Sub(modules)
                            modules.SEPADebitDirect = True
                            modules.SEPADebitDirectB2b = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' The franc equivalent shown, as the settings ask it.
                                General.gblnAfficherEquivalent = True
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddEnAttente.Links(0)
                                ' The details labels are read after the node is selected, showing
                                ' the first row.
                                champs.Add(Details.lblFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.Text)
                                champs.Add(Details.lblFrame3SDDEnAttenteDetailEuroPrelEquivalent.Text)
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD_B2B
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddB2bEnAttente.Links(0)
                                champs.Add(Details.lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.Text)
                                champs.Add(Details.lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.Text)
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' In a custom format the "/" is the culture's date separator, so this matches
                    ' the label under the thread's culture.
                    Dim strExecution As String = Today.AddDays(5).ToString("dd/MM/yyyy")
                    ' The franc equivalents follow the fixed rate of 6.55957: 100 gives 655.957,
                    ' shown as 655,96, and 80 gives 524.7656, shown as 524,77.
                    Assert.Equal({strExecution, "655,96 FRF", strExecution, "524,77 FRF"}, champs.ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A CFONB file of an account that has the domestic issuer number but no SEPA creditor
    ''' identifier is converted. Cancelling the creditor identifier question must not bring the
    ''' question back.
    ''' </summary>
    <Fact>
    Public Sub ConversionDeFichiers_CompteSansIdentifiantCreancier_AnnulerNeRedemandePas()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The account has the domestic direct debits' issuer number, not the SEPA creditor identifier.
                    inst.AjouterCompte("GTAW")
                    ' A CFONB 160 direct debits file of that account (branch, account, bank in the 03 record).
                    Dim strFichier As String = Path.Combine(inst.Racine, "PRELEVEMENTS.160")
                    ' The 03 record: the 18-character start padded to 86, branch 00123 in columns
                    ' 87 to 91, account 00012345678 in 92 to 102, padded to 149, then bank 30004
                    ' in 150 to 154. These are the same columns the 06 record uses; the record is
                    ' padded to 160 below.
                    Dim strLigne03 As String = ("0308        123456".PadRight(86) & "00123" & "00012345678").PadRight(149) & "30004"
                    File.WriteAllLines(strFichier, {strLigne03.PadRight(160), Ligne06("F12", "DUPONT SA", "15025"), "0808        123456" & Space(142)})
                    Dim intQuestions As Integer = 0
                    Dim strErreur As String = Nothing
                    inst.Demarrer(
                        Sub(modules)
                            modules.SEPADebitDirect = True
                            modules.ConvertisseurSDD = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then
                                ' The user cancels the creditor identifier's question; asked again, No ends it.
                                If Repondeur.TexteMessage(f).Contains("identifiant créancier") Then intQuestions += 1
                                ' The first creditor question raises the counter to 1, and while
                                ' it stays at 1 every message is cancelled. A second creditor
                                ' question would raise it to 2 and get No, and the assertion of 1
                                ' catches that. Messages before the first question get No.
                                f.DialogResult = If(intQuestions = 1, DialogResult.Cancel, DialogResult.No)
                                Return True
                            End If
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Try
                                ' The converter is called directly with the file, not through the
                                ' menus.
                                Convertisseur.ConvertirFichiers(New List(Of String) From {strFichier})
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(1, intQuestions)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A B2B recipient in two groups is saved after the mandate reference of the second group is
    ''' mistyped. Both group rows must still be there, with their amounts.
    ''' </summary>
    <Fact>
    Public Sub B2B_DestinataireModifie_ReferenceDeMandatMalSaisieDansUnGroupe_SesGroupesRestentEnregistres()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("B2B")
                    ' DUPONT in two groups of its account, ABONNES and ANCIENS, under its mandate.
                    Dim intDupont As Integer = DestinataireAvecMandat(inst, "SE_SEPA_DD_B2B", "DUPONT", "DUPONT SA")
                    ' Each INSERT ... SELECT FROM MANDAT adds one row, since the base holds one
                    ' mandate. This puts DUPONT in ABONNES at 45.5 and in ANCIENS at 20.
                    Executer(inst, "SE_SEPA_DD_B2B",
                        "INSERT INTO REPERE_DESTINATAIRE (ID_DEST, DOD_CODE, ID_MANDAT, DEST_REPERE, DEST_MONTANT, DEST_DEVISE, DEST_REF_ID, DEST_RI) SELECT " & intDupont & ", DOD_CODE, ID_MANDAT, 'ABONNES', 45.5, 'EUR', 'ABO-DUPONT', 'ABONNEMENT' FROM MANDAT",
                        "INSERT INTO REPERE_DESTINATAIRE (ID_DEST, DOD_CODE, ID_MANDAT, DEST_REPERE, DEST_MONTANT, DEST_DEVISE, DEST_REF_ID, DEST_RI) SELECT " & intDupont & ", DOD_CODE, ID_MANDAT, 'ANCIENS', 20, 'EUR', 'ANC-DUPONT', 'ANCIEN' FROM MANDAT")
                    Dim strErreur As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPADebitDirectB2b = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormDestinataireDD_B2B Then
                                ' The user mistypes the mandate of ANCIENS (a reference that no mandate has) and saves.
                                Dim frm As FormDestinataireDD_B2B = DirectCast(f, FormDestinataireDD_B2B)
                                ' Row handle 1 is the second group row of the form's grid; its
                                ' reference is changed to one that no mandate has.
                                frm.GridViewGroupe.SetRowCellValue(frm.GridViewGroupe.GetRowHandle(1), "MANDAT_REF", "MANDAT-DUPOND")
                                frm.btnEnregistrer.PerformClick()
                                If frm.Visible Then frm.Close()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD_B2B
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddB2bDestinataires.Links(0)
                                DataGrid1.DatagridRecupererView().FocusedRowHandle = 0
                                DataGrid1.DatagridRecupererView().SelectRow(0)
                                Bouton("SDD_B2B_", "DestinatairesModifier").PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' Amounts are printed with the invariant culture, hence 45.5 with a point.
                    Assert.Equal({"ABONNES 45.5", "ANCIENS 20"}, Lignes(inst, "SE_SEPA_DD_B2B", "SELECT DEST_REPERE, DEST_MONTANT FROM REPERE_DESTINATAIRE ORDER BY DEST_REPERE").Rows.Cast(Of DataRow)().
                                 Select(Function(dr) CStr(dr(0)) & " " & Convert.ToString(dr(1), Globalization.CultureInfo.InvariantCulture)).ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' B2B Encours. After MARTIN is picked, a recipient added meanwhile makes the code list rebuild
    ''' when it drops down; MARTIN must still be the chosen text.
    ''' </summary>
    <Fact>
    Public Sub B2B_Encours_DestinataireChoisi_GardeQuandLaListeSeRefaitALOuverture()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("B2B")
                    DestinataireAvecMandat(inst, "SE_SEPA_DD_B2B", "DUPONT", "DUPONT SA")
                    DestinataireAvecMandat(inst, "SE_SEPA_DD_B2B", "MARTIN", "MARTIN SARL")
                    Dim strErreur As String = Nothing
                    Dim strChoisi As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPADebitDirectB2b = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user picks MARTIN; a recipient made meanwhile (ALPHA, first by its code)
                            ' rebuilds the list when the user opens it again.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSDD_B2B
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SddB2bEnCours.Links(0)
                                ' The standard ComboBox inside the toolbar combo.
                                Dim c As ComboBox = Recherche.cboselectionEuroPrel_B2BEncoursCodeDest.ComboBox
                                c.SelectedIndex = c.FindStringExact("MARTIN")
                                ' ALPHA is written straight to the base while the screen is open.
                                ' It sorts first by code, so MARTIN's index shifts when the list
                                ' is rebuilt.
                                DestinataireAvecMandat(inst, "SE_SEPA_DD_B2B", "ALPHA", "ALPHA SAS")
                                ' Dropping the list down rebuilds it, and the text is read while
                                ' the list is open.
                                c.DroppedDown = True
                                strChoisi = c.Text
                                c.DroppedDown = False
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal("MARTIN", strChoisi)
                End Using
            End Sub)
    End Sub

End Class

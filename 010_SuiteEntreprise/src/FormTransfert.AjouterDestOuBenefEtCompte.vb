' Copies a destinataire or bénéficiaire record from the module being viewed
' (gstrModuleSelectionne) into the tables of a target module (moduleDestinataire), links it to the
' selected company (gintSocieteSelectionne), and adds its bank account (domiciliation) rows.
' AjouterDestOuBenef reads the source fields, asks CheckIfDestBenefExist for an existing record
' with the same code, and either returns that ID or inserts a new row. It then reads back the new
' ID and calls AjouterSociete to link it. AjouterCompte works on an ID in the target tables, such
' as the one AjouterDestOuBenef returns, and skips IBANs that CheckIfCompteExist already finds.
' The grid handlers at the end send double-clicks to add or remove routines and drive select-all
' checkboxes.
Imports System.Data.SqlClient
Imports TurboDLL
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports SuiteEntreprise.Donnees
Imports ComponentFactory.Krypton.Toolkit
Imports SuiteEntreprise.Report
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports Microsoft.VisualBasic.FileIO
Imports DevExpress.XtraEditors.Controls
Imports ADODB
Imports System.Drawing.Printing

Partial Public Class FormTransfert
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' SQL literal, for example
    ''' l'agence becomes l''agence; Nothing is returned unchanged.
    ''' </summary>
    Private Function EchapperSql(ByVal valeur As String) As String
        If valeur Is Nothing Then Return valeur
        Return valeur.Replace("'", "''")
    End Function

    ''' <summary>
    ''' dr must carry the columns ID, CODE, RS and CODE_PAYS. Returns the ID of an existing record
    ''' for the same code and company, -1 when the INSERT reports 0, or otherwise the newly inserted
    ''' ID.
    ''' </summary>
    Private Function AjouterDestOuBenef(ByVal moduleDestinataire As String, ByVal dr As DataRow) As Integer

        Dim strRequete As String = ""

        Dim dt As DataTable
        ' Stays -1 unless an insert succeeds and the new ID is read back.
        Dim ID_CLIENT As Integer = -1

        Dim CLI_AD1 As String
        Dim CLI_AD2 As String
        Dim CLI_AD3 As String
        Dim DEST_REF As String
        Dim CLI_MAIL As String = Nothing

        Dim DEST_SIREN As String = Nothing
        Dim DEST_VILLE As String = Nothing
        Dim DEST_CP As String = Nothing
        Dim CLI_TEL As String = Nothing

        ' CODE becomes the DEST_CODE/BENEF_CODE value and also the key of the existence check; RS
        ' becomes the DEST_RS/BENEF_RS name.
        Dim strCodeDest As String = dr.Item("CODE").ToString()
        Dim strCodeDestASC As String = dr.Item("RS").ToString

        CLI_AD1 = Nothing
        CLI_AD2 = Nothing
        CLI_AD3 = Nothing

        DEST_REF = Nothing

        ' The branch depends on the source module, not the target, so fields the source does not
        ' read stay Nothing and are inserted as NULL. For example, a SEPACreditTransfert source
        ' copied to a B2B target leaves SIREN, CP, VILLE and TEL NULL. Each branch reads Rows(0),
        ' so the ID must exist in the source table. If no case matches, every optional field stays
        ' Nothing.
        Select Case gstrModuleSelectionne

            Case AccesModules.ListeModule.ModulePortefeuille.ValeurModule

                ' Portefeuille reads from CLIENT and has no reference column, so DEST_REF stays
                ' Nothing for this source.
                Dim strRequetePortefeuille As String = "SELECT CLI_AD1, CLI_AD2, CLI_MAIL, CLI_CP, CLI_VILLE, CLI_TEL, CLI_SIREN FROM CLIENT WHERE ID_CLIENT = " & dr("ID").ToString()

                dt = RecupererDonneesBase(strRequetePortefeuille, gstrModuleSelectionne, True, Nothing, -1, Nothing, Nothing)

                DEST_CP = dt.Rows(0).Item("CLI_CP").ToString()
                CLI_AD1 = dt.Rows(0).Item("CLI_AD1").ToString()
                CLI_AD2 = dt.Rows(0).Item("CLI_AD2").ToString()
                CLI_TEL = dt.Rows(0).Item("CLI_TEL").ToString()
                CLI_MAIL = dt.Rows(0).Item("CLI_MAIL").ToString()
                DEST_VILLE = dt.Rows(0).Item("CLI_VILLE").ToString()
                DEST_SIREN = dt.Rows(0).Item("CLI_SIREN").ToString()

            Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule

                ' SEPAmail RUBIS and plain direct debit share one table and read the same four
                ' columns.
                Dim strRequeteDest As String = "SELECT DEST_AD1, DEST_AD2, DEST_MAIL, DEST_REF FROM DESTINATAIRE WHERE ID_DEST = " & dr("ID").ToString()

                dt = RecupererDonneesBase(strRequeteDest, gstrModuleSelectionne, True, Nothing, -1, Nothing, Nothing)

                CLI_AD1 = dt.Rows(0).Item("DEST_AD1").ToString()
                CLI_AD2 = dt.Rows(0).Item("DEST_AD2").ToString()
                DEST_REF = dt.Rows(0).Item("DEST_REF").ToString()
                CLI_MAIL = dt.Rows(0).Item("DEST_MAIL").ToString()

            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule

                ' B2B also reads postcode, city, phone and SIREN, which only the B2B INSERT below
                ' uses.
                Dim strRequeteDest As String = "SELECT DEST_AD1, DEST_AD2, DEST_MAIL, DEST_REF, DEST_CP, DEST_VILLE, DEST_TEL, DEST_SIREN FROM DESTINATAIRE WHERE ID_DEST = " & dr("ID").ToString()

                dt = RecupererDonneesBase(strRequeteDest, gstrModuleSelectionne, True, Nothing, -1, Nothing, Nothing)

                CLI_AD1 = dt.Rows(0).Item("DEST_AD1").ToString()
                CLI_AD2 = dt.Rows(0).Item("DEST_AD2").ToString()
                CLI_TEL = dt.Rows(0).Item("DEST_TEL").ToString()
                DEST_REF = dt.Rows(0).Item("DEST_REF").ToString()
                CLI_MAIL = dt.Rows(0).Item("DEST_MAIL").ToString()

                DEST_VILLE = dt.Rows(0).Item("DEST_VILLE").ToString()
                DEST_SIREN = dt.Rows(0).Item("DEST_SIREN").ToString()
                DEST_CP = dt.Rows(0).Item("DEST_CP").ToString()

            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule

                Dim strRequeteBenef As String = "SELECT BENEF_AD1, BENEF_AD2, BENEF_MAIL, BENEF_REF FROM BENEFICIAIRE WHERE ID_BENEF = " & dr("ID").ToString()
                dt = RecupererDonneesBase(strRequeteBenef, gstrModuleSelectionne, True, Nothing, -1, Nothing, Nothing)

                CLI_AD1 = dt.Rows(0).Item("BENEF_AD1").ToString()
                CLI_AD2 = dt.Rows(0).Item("BENEF_AD2").ToString()
                DEST_REF = dt.Rows(0).Item("BENEF_REF").ToString()
                CLI_MAIL = dt.Rows(0).Item("BENEF_MAIL").ToString()

            Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule

                ' International transfer reads a third address line and a phone number but no
                ' BENEF_REF.
                Dim strRequeteBenef As String = "SELECT BENEF_AD1, BENEF_AD2, BENEF_AD3, BENEF_MAIL, BENEF_TEL FROM BENEFICIAIRE WHERE ID_BENEF = " & dr("ID").ToString()
                dt = RecupererDonneesBase(strRequeteBenef, gstrModuleSelectionne, True, Nothing, -1, Nothing, Nothing)

                CLI_AD1 = dt.Rows(0).Item("BENEF_AD1").ToString()
                CLI_AD2 = dt.Rows(0).Item("BENEF_AD2").ToString()
                CLI_AD3 = dt.Rows(0).Item("BENEF_AD3").ToString()
                CLI_TEL = dt.Rows(0).Item("BENEF_TEL").ToString()
                CLI_MAIL = dt.Rows(0).Item("BENEF_MAIL").ToString()

        End Select

        ' The check runs against the target module. For an international transfer target, the code
        ' first goes through CutString(…, 35), the same value the INSERT stores, so a later run
        ' finds the record again.
        Dim intRet As Integer = CheckIfDestBenefExist(moduleDestinataire, If(moduleDestinataire = AccesModules.ListeModule.ModuleVIRINT.ValeurModule, CutString(strCodeDest, 35), strCodeDest))

        ' When a matching record is found, it is returned as is. None of its fields are updated
        ' and no new company link is added, because the check only matches records already linked
        ' to the selected company.
        If intRet > 0 Then Return intRet

        ' Each branch writes its INSERT column list and the values for its module-specific
        ' columns. The shared tail below then appends CODE, RS, AD1, AD2, CODEPAYS and MAIL in
        ' that order, so the column list and the appended values must stay in the same order. An
        ' empty or Nothing optional value becomes NULL.
        Select Case moduleDestinataire

            Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule

                strRequete = "INSERT INTO DESTINATAIRE ( DEST_REF, DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CODEPAYS, DEST_MAIL ) VALUES ( "

                If DEST_REF Is Nothing OrElse DEST_REF.Equals("") Then
                    strRequete = strRequete + " NULL, "
                Else
                    strRequete = strRequete + " '" + EchapperSql(DEST_REF) + "', "
                End If

            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                strRequete = "INSERT INTO DESTINATAIRE ( DEST_REF, DEST_SIREN, DEST_CP, DEST_VILLE, DEST_TEL, DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CODEPAYS, DEST_MAIL ) VALUES ( "

                If DEST_REF Is Nothing OrElse DEST_REF.Equals("") Then
                    strRequete = strRequete + " NULL, "
                Else
                    strRequete = strRequete + " '" + EchapperSql(DEST_REF) + "', "
                End If

                If DEST_SIREN Is Nothing OrElse DEST_SIREN.Equals("") Then
                    strRequete = strRequete + " NULL, "
                Else
                    strRequete = strRequete + " '" + EchapperSql(DEST_SIREN) + "', "
                End If

                If DEST_CP Is Nothing OrElse DEST_CP.Equals("") Then
                    strRequete = strRequete + " NULL, "
                Else
                    strRequete = strRequete + " '" + EchapperSql(DEST_CP) + "', "
                End If

                If DEST_VILLE Is Nothing OrElse DEST_VILLE.Equals("") Then
                    strRequete = strRequete + " NULL, "
                Else
                    strRequete = strRequete + " '" + EchapperSql(DEST_VILLE) + "', "
                End If

                If CLI_TEL Is Nothing OrElse CLI_TEL.Equals("") Then
                    strRequete = strRequete + " NULL, "
                Else
                    strRequete = strRequete + " '" + EchapperSql(CLI_TEL) + "', "
                End If

            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule

                strRequete = "INSERT INTO BENEFICIAIRE ( BENEF_REF, BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, BENEF_CODEPAYS, BENEF_MAIL ) VALUES ( "

                If DEST_REF Is Nothing OrElse DEST_REF.Equals("") Then
                    strRequete = strRequete + " NULL, "
                Else
                    strRequete = strRequete + " '" + EchapperSql(DEST_REF) + "', "
                End If


            Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule

                ' BENEF_IDNAT is always NULL and is written into the opening VALUES text, so the
                ' first appended value here is the phone number.
                strRequete = "INSERT INTO BENEFICIAIRE ( BENEF_IDNAT, BENEF_TEL, BENEF_AD3, BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, BENEF_CODEPAYS, BENEF_MAIL ) VALUES ( NULL, "

                If CLI_TEL Is Nothing OrElse CLI_TEL.Equals("") Then
                    strRequete = strRequete + " NULL, "
                Else
                    strRequete = strRequete + " '" + EchapperSql(CLI_TEL) + "', "
                End If

                If CLI_AD3 Is Nothing OrElse CLI_AD3.Equals("") Then
                    strRequete = strRequete + " NULL, "
                Else
                    strRequete = strRequete + " '" + EchapperSql(CLI_AD3) + "', "
                End If

                ' Only international transfer passes the code and the name through CutString with
                ' 35. The existence check above used the same cut code.
                strCodeDest = CutString(strCodeDest, 35)
                strCodeDestASC = CutString(strCodeDestASC, 35)

        End Select

        ' Code and name are always quoted, even when empty, so they are stored as empty strings
        ' rather than NULL.
        strRequete = strRequete + "'" + EchapperSql(strCodeDest) + "', "
        strRequete = strRequete + "'" + EchapperSql(strCodeDestASC) + "', "

        If CLI_AD1 Is Nothing OrElse CLI_AD1.Equals("") Then
            strRequete = strRequete + " NULL, "
        Else
            strRequete = strRequete + " '" + EchapperSql(CLI_AD1) + "', "
        End If

        If CLI_AD2 Is Nothing OrElse CLI_AD2.Equals("") Then

            strRequete = strRequete + " NULL, "
        Else
            strRequete = strRequete + " '" + EchapperSql(CLI_AD2) + "', "
        End If

        ' The country code comes straight from dr, not from the source query, and it is always
        ' quoted.
        strRequete = strRequete + "'" + EchapperSql(dr.Item("CODE_PAYS").ToString()) + "', "

        ' Mail is the last column, so no comma follows it before the closing parenthesis.
        If CLI_MAIL Is Nothing OrElse CLI_MAIL.Equals("") Then
            strRequete = strRequete + " NULL "
        Else
            strRequete = strRequete + " '" + EchapperSql(CLI_MAIL) + "' "
        End If

        strRequete = strRequete + ");"

        Dim intTmp As Integer
        ' A return of 0 is treated as failure; the method then returns -1 without reading an ID or
        ' linking a company.
        intTmp = ExecuterRequete(strRequete, moduleDestinataire, True, Nothing, True, -1, Nothing)

        If intTmp = 0 Then Return -1

        ' This runs right after the INSERT and before AjouterSociete issues its own INSERT. Its
        ' result is used as the new record's ID.
        ID_CLIENT = RecupererDonneeIdDernierChampInserer(moduleDestinataire, -1, Nothing, Nothing)

        ' The Boolean from AjouterSociete is ignored, so the new ID is returned even if the
        ' company link was not written.
        AjouterSociete(moduleDestinataire, ID_CLIENT)

        Return ID_CLIENT
    End Function

    ''' <summary>
    ''' Writes the link row that ties a destinataire or bénéficiaire to the selected company. This
    ''' link is what CheckIfDestBenefExist joins on. Returns False when ExecuterRequete returns 0.
    ''' </summary>
    Private Function AjouterSociete(ByVal moduleDestinataire As String, ByVal intID As Integer) As Boolean

        Dim strRequeteSOC As String = ""

        Select Case moduleDestinataire

            Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule

                strRequeteSOC = "INSERT INTO SOCIETE_DESTINATAIRE ( SOC_CODE, ID_DEST ) VALUES ( '" & gintSocieteSelectionne & "', '" & intID & "');"

            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule, AccesModules.ListeModule.ModuleVIRINT.ValeurModule

                strRequeteSOC = "INSERT INTO SOCIETE_BENEFICIAIRE ( SOC_CODE, ID_BENEF ) VALUES ( '" & gintSocieteSelectionne & "', '" & intID & "');"

        End Select

        Dim intRet As Integer = ExecuterRequete(strRequeteSOC, moduleDestinataire, True, Nothing, True, -1, Nothing)

        If intRet = 0 Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Looks up a record by its exact code, joined to the company link table and limited to the
    ''' selected company. The same code under another company does not match, so a new record is
    ''' created for this company. Returns the first matching ID, or -1 when nothing matches or the
    ''' module has no branch here.
    ''' </summary>
    Private Function CheckIfDestBenefExist(ByVal moduleDestinataire As String, ByVal strCODE As String) As Integer

        Dim dtCheck As DataTable

        Dim strRequeteCheck As String

        Select Case moduleDestinataire

            Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule

                strRequeteCheck = "SELECT D.ID_DEST FROM DESTINATAIRE D, SOCIETE_DESTINATAIRE SD WHERE D.ID_DEST=SD.ID_DEST AND D.DEST_CODE='" & EchapperSql(strCODE) & "' AND SOC_CODE=" & gintSocieteSelectionne & ";"

                dtCheck = RecupererDonneesBase(strRequeteCheck, moduleDestinataire, True, Nothing, -1, Nothing, Nothing)

                If dtCheck.Rows.Count > 0 Then Return Convert.ToInt32(dtCheck.Rows(0).Item("ID_DEST"))

            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule, AccesModules.ListeModule.ModuleVIRINT.ValeurModule

                strRequeteCheck = "SELECT D.ID_BENEF FROM BENEFICIAIRE D, SOCIETE_BENEFICIAIRE SD WHERE D.ID_BENEF=SD.ID_BENEF AND D.BENEF_CODE='" & EchapperSql(strCODE) & "' AND SOC_CODE=" & gintSocieteSelectionne & ";"

                dtCheck = RecupererDonneesBase(strRequeteCheck, moduleDestinataire, True, Nothing, -1, Nothing, Nothing)

                If dtCheck.Rows.Count > 0 Then Return Convert.ToInt32(dtCheck.Rows(0).Item("ID_BENEF"))

        End Select

        Return -1

    End Function

    ''' <summary>
    ''' True only when an account row with this exact IBAN string already exists for the given ID in
    ''' the target module's domiciliation table. A module without a branch, such as Portefeuille,
    ''' gives False.
    ''' </summary>
    Private Function CheckIfCompteExist(ByVal base As String, ByVal intID As Integer, ByVal strIBAN As String) As Boolean

        Dim dtCheck As DataTable

        Dim strRequeteCheck As String = ""

        Select Case base

            Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule

                strRequeteCheck = "SELECT ID_DEST FROM DOMICILIATION_DESTINATAIRE WHERE ID_DEST=" & intID & " AND DOD_IBAN='" & EchapperSql(strIBAN) & "';"

                dtCheck = RecupererDonneesBase(strRequeteCheck, base, True, Nothing, -1, Nothing, Nothing)

                If dtCheck.Rows.Count > 0 Then Return True

            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule, AccesModules.ListeModule.ModuleVIRINT.ValeurModule

                strRequeteCheck = "SELECT ID_BENEF FROM DOMICILIATION_BENEFICIAIRE WHERE ID_BENEF=" & intID & " AND DOB_IBAN='" & EchapperSql(strIBAN) & "';"

                dtCheck = RecupererDonneesBase(strRequeteCheck, base, True, Nothing, -1, Nothing, Nothing)

                If dtCheck.Rows.Count > 0 Then Return True

        End Select

        Return False

    End Function

    ''' <summary>
    ''' When _strAGENCE is empty, the agency is read from the grid's data. DataView.Table.Select
    ''' searches the whole underlying table, ignoring any view filter, on the source record's ID,
    ''' with the column chosen by the source module. That row must exist, because Rows(0) is read.
    ''' </summary>
    Private Function AjouterCompte(ByVal moduleDestinataire As String, ByVal intID As Integer, ByVal data As DataRow, ByVal intID_BANQUE As Integer, Optional ByVal _strAGENCE As String = "") As Boolean

        Dim strID As String = data.Item("ID").ToString

        Dim strAGENCE As String = _strAGENCE

        Dim dtView As DataView = DataGrid1.DatagridRecupererView.DataSource
        Dim _rows, _rows2, _rows3 As DataRow()

        If strAGENCE.Equals("") = True Then
            Select Case gstrModuleSelectionne

                Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                    _rows = dtView.Table.Select("ID_DEST = '" + strID + "'")
                    strAGENCE = _rows(0).Item("DOD_AGENCE").ToString()

                Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule, AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                    _rows2 = dtView.Table.Select("ID_BENEF = '" + strID + "'")
                    strAGENCE = _rows2(0).Item("DOB_AGENCE").ToString()

                Case AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                    _rows3 = dtView.Table.Select("ID_CLIENT = '" + strID + "'")
                    strAGENCE = _rows3(0).Item("DOC_AGENCE").ToString()

            End Select

        End If

        Dim strRequete As String = ""

        ' Assigned without ToString, so the IBAN column must hold a string value.
        Dim strIBAN As String = data.Item("IBAN")

        ' An IBAN that is already stored counts as success, and nothing is inserted. Repeating the
        ' call for the same account adds no duplicate row.
        If CheckIfCompteExist(moduleDestinataire, intID, strIBAN) Then Return True

        ' The INSERT form depends on the target module. SEPAmail RUBIS writes the IDs unquoted and
        ' sets DOD_QXBAN to NULL. International transfer cuts the agency with CutString(…, 35) and
        ' sets DOB_TYPE to '1'. The other two quote every value.
        Select Case moduleDestinataire

            Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule

                strRequete = "INSERT INTO DOMICILIATION_DESTINATAIRE ( ID_DEST, DOD_IBAN, ID_BANQUE, DOD_AGENCE ) VALUES ( '" & intID & "', '" & EchapperSql(strIBAN) & "', '" & intID_BANQUE & "', '" & EchapperSql(strAGENCE) & "');"

            Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule

                strRequete = "INSERT INTO DOMICILIATION_DESTINATAIRE ( ID_DEST, DOD_IBAN, ID_BANQUE, DOD_QXBAN, DOD_AGENCE ) VALUES ( " & intID & ", '" & EchapperSql(strIBAN) & "', " & intID_BANQUE & ", NULL, '" & EchapperSql(strAGENCE) & "');"

            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule

                strRequete = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( ID_BENEF, DOB_IBAN, ID_BANQUE, DOB_AGENCE ) VALUES ( '" & intID & "', '" & EchapperSql(strIBAN) & "', '" & intID_BANQUE & "', '" & EchapperSql(strAGENCE) & "');"


            Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule

                strRequete = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( ID_BENEF, DOB_IBAN, ID_BANQUE, DOB_AGENCE, DOB_TYPE ) VALUES ( '" & intID & "', '" & EchapperSql(strIBAN) & "', '" & intID_BANQUE & "', '" & EchapperSql(CutString(strAGENCE, 35)) & "',  '1' );"

        End Select

        Dim intTmp As Integer
        ' A return of 0 is reported as False, in the same way as in the other insert helpers.
        intTmp = ExecuterRequete(strRequete, moduleDestinataire, True, Nothing, True, -1, Nothing)

        If intTmp = 0 Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Double-clicking a row in GridView4 runs the module add routine, and double-clicking
    ''' GridView3 runs its removal counterpart.
    ''' </summary>
    Private Sub GridView4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView4.DoubleClick
        AjouterElementModules()
    End Sub

    ''' <summary>
    ''' GridView1 adds and GridView2 removes, mirroring the GridView4/GridView3 pair.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        AjouterElement()
    End Sub

    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.DoubleClick
        SupprimerElement()
    End Sub

    Private Sub GridView3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView3.DoubleClick
        SupprimerElementModules()
    End Sub

    ''' <summary>
    ''' Ticking the box selects every row of GridView1, and unticking it clears the whole selection,
    ''' including rows picked by hand.
    ''' </summary>
    Private Sub cbSelTotSoc_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSelTotSoc.CheckedChanged

        If Me.cbSelTotSoc.Checked = False Then
            GridView1.ClearSelection()
        Else
            GridView1.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Does the same for GridView4 through cbSelTousMod.
    ''' </summary>
    Private Sub cbSelTousMod_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSelTousMod.CheckedChanged
        If Me.cbSelTousMod.Checked = False Then
            GridView4.ClearSelection()
        Else
            GridView4.SelectAll()
        End If
    End Sub

End Class

''' <summary>
''' Copies the six tables of the PRELEVEMENT base from the connection named SE_PREL1 to the one
''' named SE_PREL2, row for row, and shows progress and counts on frmFormConversionSE.
''' ConvertirPrelevementSE2005 is the only public entry point. It calls one private Ajouter function
''' per table in a fixed order and stops at the first one that returns False. Each Ajouter function
''' reads the whole source table into the shared objTableRecupDonnees, builds one INSERT text per
''' row from RecupererDonneesLigne values, and sends the batch through ExecuterTransaction. A table
''' counts as copied only when the number of statements executed equals the number of rows read.
''' </summary>
Module ConvPrelevementSE2005

    ''' <summary>
    ''' Shared by every Ajouter function. Each one replaces it with its own SELECT result and reads
    ''' its Rows.Count again after ExecuterTransaction, so the functions must run one after another
    ''' and must never overlap.
    ''' </summary>
    Private objTableRecupDonnees As New DataTable
    Private objTableMajDonnees As New DataTable

    ''' <summary>
    ''' Copies DESTINATAIRE. Returns False when the read fails or when fewer statements succeed than
    ''' rows were read. Returns True when the table is empty or fully copied. DEST_MAIL is the only
    ''' column here that can be written as NULL.
    ''' </summary>
    Private Function AjouterDestinataire() As Boolean
        Dim strRequeteRecup As String
        Dim NumLigne As Integer
        Dim NumInsertion As Integer
        Dim tstResultat As Integer
        ' Holds one INSERT statement per source row; its length sets the size of the batch handed
        ' to ExecuterTransaction.
        Dim tbAchatVO() As String

        strRequeteRecup = "SELECT * FROM DESTINATAIRE;"
        ' Cleared before the read; the Is Nothing test below is what separates a failed read from
        ' a result.
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strRequeteRecup, "SE_PREL1")
        ' When RecupererDonneesBase yields Nothing, the read is treated as failed and False goes
        ' back to the caller, which then stops the whole PRELEVEMENT conversion.
        If objTableRecupDonnees Is Nothing Then
            Return False
        End If

        ' An empty source table counts as success: nothing is sent to SE_PREL2, and txtDEST2 keeps
        ' the zero the caller set.
        If objTableRecupDonnees.Rows.Count = 0 Then Return True

        ' Sized to exactly Rows.Count slots, so the loop fills every one. For example, 3 rows give
        ' indices 0 to 2.
        ReDim tbAchatVO(objTableRecupDonnees.Rows.Count - 1)

        NumInsertion = 0
        For NumLigne = 0 To objTableRecupDonnees.Rows.Count - 1
            ' NumInsertion always equals NumLigne, so statement i is built from source row i.
            NumInsertion = NumLigne

            ' Values from RecupererDonneesLigne are joined in as returned, with no quoting added
            ' here, so each returned text must already be a usable SQL value. If a column is
            ' added, the column list and the value order must be changed together.
            tbAchatVO(NumInsertion) = _
                "INSERT INTO DESTINATAIRE ( ID_DEST, DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CP, DEST_VILLE, DEST_TEL, DEST_MAIL ) VALUES ( " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "ID_DEST") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_CODE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_RS") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_AD1") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_AD2") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_CP") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_VILLE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_TEL") & ", "
            ' When DEST_MAIL comes back as two single quotes, which is an empty SQL string
            ' literal, the column is written as NULL instead. Any other value is copied as
            ' returned.
            If RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_MAIL") = "''" Then
                tbAchatVO(NumInsertion) = tbAchatVO(NumInsertion) & "NULL "
            Else
                tbAchatVO(NumInsertion) = tbAchatVO(NumInsertion) & RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_MAIL") & " "
            End If
            ' The statement is closed only after the branch above, because that branch chooses the
            ' last value.
            tbAchatVO(NumInsertion) = tbAchatVO(NumInsertion) & ");"
        Next

        ' Runs the whole batch against SE_PREL2 and gets back how many statements went through.
        ' txtDEST2, which the caller reset to 0, is passed along with the batch.
        tstResultat = ExecuterTransaction(tbAchatVO, "SE_PREL2", frmFormConversionSE.txtDEST2)
        ' Success needs an exact match. With 3 rows read and 2 statements executed, 2 <> 3, so the
        ' function returns False.
        If tstResultat <> objTableRecupDonnees.Rows.Count Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Copies SOCIETE_DESTINATAIRE, pairing SOC_CODE with ID_DEST, in the same way as
    ''' AjouterDestinataire. There is no NULL substitution here: both values are written exactly as
    ''' RecupererDonneesLigne returns them.
    ''' </summary>
    Private Function AjouterSocieteDestinataire() As Boolean
        Dim strRequeteRecup As String
        Dim NumLigne As Integer
        Dim NumInsertion As Integer
        Dim tstResultat As Integer
        Dim tbAchatVO() As String

        strRequeteRecup = "SELECT * FROM SOCIETE_DESTINATAIRE;"
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strRequeteRecup, "SE_PREL1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        End If

        ' No rows means success without touching SE_PREL2.
        If objTableRecupDonnees.Rows.Count = 0 Then Return True

        ReDim tbAchatVO(objTableRecupDonnees.Rows.Count - 1)

        NumInsertion = 0
        For NumLigne = 0 To objTableRecupDonnees.Rows.Count - 1
            NumInsertion = NumLigne

            ' Two values per statement; the space before the closing parenthesis has no effect on
            ' the SQL.
            tbAchatVO(NumInsertion) = _
                "INSERT INTO SOCIETE_DESTINATAIRE ( SOC_CODE, ID_DEST ) VALUES ( " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "SOC_CODE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "ID_DEST") & " " & _
                ");"
        Next

        ' Same all-or-nothing count check as the other tables, with txtSOC_DEST2 passed along with
        ' the batch.
        tstResultat = ExecuterTransaction(tbAchatVO, "SE_PREL2", frmFormConversionSE.txtSOC_DEST2)
        If tstResultat <> objTableRecupDonnees.Rows.Count Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Copies DOMICILIATION_DESTINATAIRE, seven columns per row: DOD_CODE, ID_DEST and five other
    ''' DOD_ fields. All values are copied as returned.
    ''' </summary>
    Private Function AjouterDomiciliationDestinataire() As Boolean
        Dim strRequeteRecup As String
        Dim NumLigne As Integer
        Dim NumInsertion As Integer
        Dim tstResultat As Integer
        Dim tbAchatVO() As String

        strRequeteRecup = "SELECT * FROM DOMICILIATION_DESTINATAIRE;"
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strRequeteRecup, "SE_PREL1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        End If

        If objTableRecupDonnees.Rows.Count = 0 Then Return True

        ReDim tbAchatVO(objTableRecupDonnees.Rows.Count - 1)

        NumInsertion = 0
        For NumLigne = 0 To objTableRecupDonnees.Rows.Count - 1
            NumInsertion = NumLigne

            ' The last value, DOD_AGENCE, is followed directly by the closing parenthesis with no
            ' space; the SQL is the same either way.
            tbAchatVO(NumInsertion) = _
                "INSERT INTO DOMICILIATION_DESTINATAIRE ( DOD_CODE, ID_DEST, DOD_CB, DOD_CG, DOD_COMPTE, DOD_CLERIB, DOD_AGENCE ) VALUES ( " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DOD_CODE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "ID_DEST") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DOD_CB") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DOD_CG") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DOD_COMPTE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DOD_CLERIB") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DOD_AGENCE") & _
                ");"
        Next

        ' An executed count below Rows.Count makes this table fail, and the caller then stops
        ' before REMISE_PRELEVEMENT.
        tstResultat = ExecuterTransaction(tbAchatVO, "SE_PREL2", frmFormConversionSE.txtDOM_DEST2)
        If tstResultat <> objTableRecupDonnees.Rows.Count Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Copies REMISE_PRELEVEMENT, fifteen columns per row. It runs after the three recipient tables
    ''' and before PRELEVEMENT, whose rows also carry a REP_NUM.
    ''' </summary>
    Private Function AjouterRemisePrelevement() As Boolean
        Dim strRequeteRecup As String
        Dim NumLigne As Integer
        Dim NumInsertion As Integer
        Dim tstResultat As Integer
        Dim tbAchatVO() As String

        strRequeteRecup = "SELECT * FROM REMISE_PRELEVEMENT;"
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strRequeteRecup, "SE_PREL1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        End If

        If objTableRecupDonnees.Rows.Count = 0 Then Return True

        ReDim tbAchatVO(objTableRecupDonnees.Rows.Count - 1)

        NumInsertion = 0
        For NumLigne = 0 To objTableRecupDonnees.Rows.Count - 1
            NumInsertion = NumLigne

            ' REP_CREATION and REP_DATE are joined like any other value, so their text form in the
            ' INSERT comes entirely from RecupererDonneesLigne.
            tbAchatVO(NumInsertion) = _
                "INSERT INTO REMISE_PRELEVEMENT ( REP_NUM, TYP_CODE, DOS_CODE, REP_CREATION, REP_DATE, REP_CB, REP_CG, REP_COMPTE, REP_CLERIB, REP_AGENCE, REP_BANQUE, REP_SIEGE, REP_IBAN1, REP_IBAN2, REP_REFERENCE ) VALUES ( " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "REP_NUM") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "TYP_CODE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DOS_CODE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "REP_CREATION") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "REP_DATE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "REP_CB") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "REP_CG") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "REP_COMPTE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "REP_CLERIB") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "REP_AGENCE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "REP_BANQUE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "REP_SIEGE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "REP_IBAN1") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "REP_IBAN2") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "REP_REFERENCE") & " " & _
                ");"
        Next

        ' The count check decides success. For example, 10 rows read need 10 executed statements.
        tstResultat = ExecuterTransaction(tbAchatVO, "SE_PREL2", frmFormConversionSE.txtREMISE_PREL2)
        If tstResultat <> objTableRecupDonnees.Rows.Count Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Copies PRELEVEMENT, the widest table here at twenty-five columns. Its rows repeat SOC_CODE,
    ''' REP_NUM, DOD_CODE, DEST_CODE and ID_DEST, which also appear in the tables copied before it.
    ''' </summary>
    Private Function AjouterPrelevement() As Boolean
        Dim strRequeteRecup As String
        Dim NumLigne As Integer
        Dim NumInsertion As Integer
        Dim tstResultat As Integer
        Dim tbAchatVO() As String

        strRequeteRecup = "SELECT * FROM PRELEVEMENT;"
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strRequeteRecup, "SE_PREL1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        End If

        If objTableRecupDonnees.Rows.Count = 0 Then Return True

        ReDim tbAchatVO(objTableRecupDonnees.Rows.Count - 1)

        NumInsertion = 0
        For NumLigne = 0 To objTableRecupDonnees.Rows.Count - 1
            NumInsertion = NumLigne

            ' The first twenty-four values each end with a comma; the twenty-fifth, PRE_MAIL, is
            ' added by the branch below.
            tbAchatVO(NumInsertion) = _
                "INSERT INTO PRELEVEMENT ( PRE_NUM, SOC_CODE, REP_NUM, DOD_CODE, DEST_CODE, ID_DEST, PRE_MONTANT, PRE_MONNAIE, PRE_LIBELLE, PRE_REF, PRE_EXECUTION, PRE_RS, PRE_AD1, PRE_AD2, PRE_CP, PRE_VILLE, PRE_TEL, PRE_CB, PRE_CG, PRE_COMPTE, PRE_CLERIB, PRE_AGENCE, PRE_REPERE, PRE_SEL, PRE_MAIL ) VALUES ( " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_NUM") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "SOC_CODE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "REP_NUM") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DOD_CODE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_CODE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "ID_DEST") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_MONTANT") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_MONNAIE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_LIBELLE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_REF") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_EXECUTION") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_RS") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_AD1") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_AD2") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_CP") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_VILLE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_TEL") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_CB") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_CG") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_COMPTE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_CLERIB") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_AGENCE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_REPERE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_SEL") & ", "

            ' Same rule as DEST_MAIL: a value returned as two single quotes becomes NULL, and
            ' anything else is copied unchanged.
            If RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_MAIL") = "''" Then
                tbAchatVO(NumInsertion) = tbAchatVO(NumInsertion) & "NULL "
            Else
                tbAchatVO(NumInsertion) = tbAchatVO(NumInsertion) & RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "PRE_MAIL") & " "
            End If
            tbAchatVO(NumInsertion) = tbAchatVO(NumInsertion) & ");"

        Next


        ' The target count goes through txtPREL2, and a shortfall of even one statement fails the
        ' table.
        tstResultat = ExecuterTransaction(tbAchatVO, "SE_PREL2", frmFormConversionSE.txtPREL2)
        If tstResultat <> objTableRecupDonnees.Rows.Count Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Copies REPERE_DESTINATAIRE, thirteen columns per row; it is the last table in the sequence.
    ''' Like the others, it returns only True or False, and the caller compares the result with
    ''' False.
    ''' </summary>
    Private Function AjouterRepereDestinataire()

        Dim strRequeteRecup As String
        Dim NumLigne As Integer
        Dim NumInsertion As Integer
        Dim tstResultat As Integer
        Dim tbAchatVO() As String

        strRequeteRecup = "SELECT * FROM REPERE_DESTINATAIRE;"
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strRequeteRecup, "SE_PREL1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        End If

        If objTableRecupDonnees.Rows.Count = 0 Then Return True

        ReDim tbAchatVO(objTableRecupDonnees.Rows.Count - 1)

        NumInsertion = 0
        For NumLigne = 0 To objTableRecupDonnees.Rows.Count - 1
            NumInsertion = NumLigne

            ' Every value is copied as returned; no column here gets the NULL substitution used
            ' for the two mail columns.
            tbAchatVO(NumInsertion) = _
                "INSERT INTO REPERE_DESTINATAIRE ( ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_MONNAIE, DEST_LIBELLE, DEST_REF, DEST_AUTO, DEST_PERIODICITE, DEST_PREMIER_AVP, DEST_NB_AVP, DEST_FIN_AVP, DEST_TOP_DATE ) VALUES ( " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "ID_DEST") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DOD_CODE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_REPERE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_MONTANT") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_MONNAIE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_LIBELLE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_REF") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_AUTO") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_PERIODICITE") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_PREMIER_AVP") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_NB_AVP") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_FIN_AVP") & ", " & _
                RecupererDonneesLigne(objTableRecupDonnees, NumLigne, "DEST_TOP_DATE") & " " & _
                ");"
        Next

        ' Same exact-count rule; success here is the last step before the module is marked
        ' complete.
        tstResultat = ExecuterTransaction(tbAchatVO, "SE_PREL2", frmFormConversionSE.txtREPERE_DEST2)
        If tstResultat <> objTableRecupDonnees.Rows.Count Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Runs the PRELEVEMENT conversion only when the initial PRELEVEMENT base is present. Returns
    ''' False as soon as one table fails, and the later tables are then not copied. Returns True
    ''' after all six succeed, and also when the base is absent, so a missing base is not reported
    ''' as a failure.
    ''' </summary>
    Public Function ConvertirPrelevementSE2005() As Boolean

        If objBasesDeDonneesSE.BasesInitiales.BasePrelevementInitiale.BasePresente Then

            Dim intCpt As Integer = 0

            ' The general message is shown once and then replaced per table; every progress call
            ' on this path passes -1.
            frmFormConversionSE.MajProgressBar("Conversion de la base PRELEVEMENT...", -1)

            frmFormConversionSE.MajProgressBar("Conversion de la base PRELEVEMENT : DESTINATAIRE", -1)
            ' For each table, the source count read from SE_PREL1 goes into the box ending in 1,
            ' and the box ending in 2 is set to 0 before copying starts.
            frmFormConversionSE.MajNombreEnregistrements("DESTINATAIRE", "SE_PREL1", frmFormConversionSE.txtDEST1)
            frmFormConversionSE.MajNombreEnregistrements(frmFormConversionSE.txtDEST2, 0)
            ' On a failure, the module result for SE_PREL1 is set with True, False, which differs
            ' from the success call at the end only in the third argument, and the function
            ' returns at once.
            If AjouterDestinataire() = False Then
                frmFormConversionSE.MajResultatModule("SE_PREL1", True, False)
                Return False
            End If

            ' SOCIETE_DESTINATAIRE and DOMICILIATION_DESTINATAIRE come after DESTINATAIRE, whose
            ' ID_DEST values they both carry.
            frmFormConversionSE.MajProgressBar("Conversion de la base PRELEVEMENT : SOCIETE_DESTINATAIRE", -1)
            frmFormConversionSE.MajNombreEnregistrements("SOCIETE_DESTINATAIRE", "SE_PREL1", frmFormConversionSE.txtSOC_DEST1)
            frmFormConversionSE.MajNombreEnregistrements(frmFormConversionSE.txtSOC_DEST2, 0)
            If AjouterSocieteDestinataire() = False Then
                frmFormConversionSE.MajResultatModule("SE_PREL1", True, False)
                Return False
            End If

            frmFormConversionSE.MajProgressBar("Conversion de la base PRELEVEMENT : DOMICILIATION_DESTINATAIRE", -1)
            frmFormConversionSE.MajNombreEnregistrements("DOMICILIATION_DESTINATAIRE", "SE_PREL1", frmFormConversionSE.txtDOM_DEST1)
            frmFormConversionSE.MajNombreEnregistrements(frmFormConversionSE.txtDOM_DEST2, 0)
            If AjouterDomiciliationDestinataire() = False Then
                frmFormConversionSE.MajResultatModule("SE_PREL1", True, False)
                Return False
            End If

            frmFormConversionSE.MajProgressBar("Conversion de la base PRELEVEMENT : REMISE_PRELEVEMENT", -1)
            frmFormConversionSE.MajNombreEnregistrements("REMISE_PRELEVEMENT", "SE_PREL1", frmFormConversionSE.txtREMISE_PREL1)
            frmFormConversionSE.MajNombreEnregistrements(frmFormConversionSE.txtREMISE_PREL2, 0)
            If AjouterRemisePrelevement() = False Then
                frmFormConversionSE.MajResultatModule("SE_PREL1", True, False)
                Return False
            End If

            ' PRELEVEMENT comes after every table whose codes it repeats.
            frmFormConversionSE.MajProgressBar("Conversion de la base PRELEVEMENT : PRELEVEMENT", -1)
            frmFormConversionSE.MajNombreEnregistrements("PRELEVEMENT", "SE_PREL1", frmFormConversionSE.txtPREL1)
            frmFormConversionSE.MajNombreEnregistrements(frmFormConversionSE.txtPREL2, 0)
            If AjouterPrelevement() = False Then
                frmFormConversionSE.MajResultatModule("SE_PREL1", True, False)
                Return False
            End If

            frmFormConversionSE.MajProgressBar("Conversion de la base PRELEVEMENT : REPERE_DESTINATAIRE", -1)
            frmFormConversionSE.MajNombreEnregistrements("REPERE_DESTINATAIRE", "SE_PREL1", frmFormConversionSE.txtREPERE_DEST1)
            frmFormConversionSE.MajNombreEnregistrements(frmFormConversionSE.txtREPERE_DEST2, 0)
            ' REPERE_DESTINATAIRE also carries ID_DEST and DOD_CODE, so it runs after both
            ' DESTINATAIRE and DOMICILIATION_DESTINATAIRE.
            If AjouterRepereDestinataire() = False Then
                frmFormConversionSE.MajResultatModule("SE_PREL1", True, False)
                Return False
            End If

            ' Reached only when all six tables have passed their count check.
            frmFormConversionSE.MajResultatModule("SE_PREL1", True, True)
        Else
            ' With no initial PRELEVEMENT base, nothing is read or written; only the progress bar
            ' and the module result, with False, False, are updated.
            frmFormConversionSE.MajProgressBar("Conversion de la base PRELEVEMENT...", 6)
            frmFormConversionSE.MajResultatModule("SE_PREL1", False, False)
        End If

        Return True

    End Function

End Module

' Holds one payment line (amount, recipient, recipient bank domiciliation, due date and free-text
' fields) and writes that recipient into the ModulePrelevement or ModuleVirement database. Text
' setters strip apostrophes when PivotGeneral.IsApostropheAllowed is False. The creation methods
' work in pairs: CreationDestinatairePrelevement or CreationBeneficiaireVirement inserts the
' recipient and its link to a company and returns its id. The matching CreationDomiciliation
' method then takes that id and inserts the bank details split from the domiciliation's BBAN.
' Incoming text is escaped with EchapperSql, and incoming ids and company codes are checked with
' ValeurNumeriqueSql, before being joined into SQL text.
Option Strict Off
Option Explicit On

Imports TurboDLL
Imports System.Data.OleDb

Namespace Pivot
Public Class TransactionInformation
    Implements IDisposable

#Region "Elements de la Classe"
    Private _strIdentification As String
    Private _strReference As String
    Private _dblMontant As Decimal
    Private _destinataire As Organisation
    Private _domiciliationBancaireDestinataire As DomiciliationBancaire
    Private _strMotif As String
    Private _strNature As String
    Private _dateEcheance As DateTime
    Private _strCodeEco As String
    Private _strLibelle As String
    Private _strLibelle2 As String
    Private _strLibelle3 As String
    ''' <summary>
    ''' Created here and again in InitilisateurVide, so the getter returns an empty list until a
    ''' caller assigns Nothing.
    ''' </summary>
    Private _lstInfoComplementaire As List(Of String) = New List(Of String)

#End Region

#Region "Constructeur"

    Public Sub New()
        InitilisateurVide()
    End Sub

    ''' <summary>
    ''' Resets strings to "", Montant to 0 and DateEcheance to DateTime.MinValue, and creates a
    ''' fresh recipient, domiciliation and list; Libelle2 and Libelle3 keep their current values.
    ''' </summary>
    Public Sub InitilisateurVide()
        _strIdentification = ""
        _strReference = ""
        _destinataire = New Organisation()
        _dblMontant = Nothing
        _domiciliationBancaireDestinataire = New DomiciliationBancaire
        _strMotif = ""
        _strNature = ""
        _dateEcheance = Nothing
        _strCodeEco = ""
        _strLibelle = ""
        _lstInfoComplementaire = New List(Of String)
    End Sub

#End Region

#Region "Propriétés"
    Public Property Identification() As String
        Get
            Return _strIdentification
        End Get
        Set(ByVal value As String)
            ' When apostrophes are not allowed, each one becomes a space and Nothing is kept as
            ' is; Reference, Motif, Nature, CodeEco and the three Libelle properties follow the
            ' same rule.
            _strIdentification = If(PivotGeneral.IsApostropheAllowed, value, If(value Is Nothing, value, value.Replace("'", " ")))
        End Set
    End Property

    Public Property Reference() As String
        Get
            Return _strReference
        End Get
        Set(ByVal value As String)
            _strReference = If(PivotGeneral.IsApostropheAllowed, value, If(value Is Nothing, value, value.Replace("'", " ")))
        End Set
    End Property

    Public Property Montant() As Decimal
        Get
            Return _dblMontant
        End Get
        Set(ByVal value As Decimal)
            _dblMontant = value
        End Set
    End Property

    Public Property Destinataire() As Organisation
        Get
            Return _destinataire
        End Get
        Set(ByVal value As Organisation)
            _destinataire = value
        End Set
    End Property

    Public Property DomiciliationBancaireDestinataire() As DomiciliationBancaire
        Get
            Return _domiciliationBancaireDestinataire
        End Get
        Set(ByVal value As DomiciliationBancaire)
            _domiciliationBancaireDestinataire = value
        End Set
    End Property

    Public Property Motif() As String
        Get
            Return _strMotif
        End Get
        Set(ByVal value As String)
            _strMotif = If(PivotGeneral.IsApostropheAllowed, value, If(value Is Nothing, value, value.Replace("'", " ")))
        End Set
    End Property

    Public Property Nature() As String
        Get
            Return _strNature
        End Get
        Set(ByVal value As String)
            _strNature = If(PivotGeneral.IsApostropheAllowed, value, If(value Is Nothing, value, value.Replace("'", " ")))
        End Set
    End Property

    Public Property DateEcheance() As DateTime
        Get
            Return _dateEcheance
        End Get
        Set(ByVal value As DateTime)
            _dateEcheance = value

        End Set
    End Property

    Public Property CodeEco() As String
        Get
            Return _strCodeEco
        End Get
        Set(ByVal value As String)
            _strCodeEco = If(PivotGeneral.IsApostropheAllowed, value, If(value Is Nothing, value, value.Replace("'", " ")))
        End Set
    End Property

    Public Property Libelle() As String
        Get
            Return _strLibelle
        End Get
        Set(ByVal value As String)
            _strLibelle = If(PivotGeneral.IsApostropheAllowed, value, If(value Is Nothing, value, value.Replace("'", " ")))
        End Set
    End Property

    Public Property Libelle2() As String
        Get
            Return _strLibelle2
        End Get
        Set(ByVal value As String)
            _strLibelle2 = If(PivotGeneral.IsApostropheAllowed, value, If(value Is Nothing, value, value.Replace("'", " ")))
        End Set
    End Property


    Public Property Libelle3() As String
        Get
            Return _strLibelle3
        End Get
        Set(ByVal value As String)
            _strLibelle3 = If(PivotGeneral.IsApostropheAllowed, value, If(value Is Nothing, value, value.Replace("'", " ")))
        End Set
    End Property


    Public Property LstInformationComplementaire() As List(Of String)
        Get
            Return _lstInfoComplementaire
        End Get
        Set(ByVal value As List(Of String))
            ' Unlike the single-text properties, apostrophes here are removed rather than
            ' replaced, so l'agence becomes lagence. The cleaned values go into a new list,
            ' leaving the caller's list unchanged. A Nothing list is stored as is, but each
            ' element must be non-Nothing when apostrophes are not allowed, because Replace is
            ' called on it.
            If value IsNot Nothing Then
                If Not PivotGeneral.IsApostropheAllowed Then
                    Dim lstNettoyee As New List(Of String)
                    For Each strInfoVirC As String In value
                        lstNettoyee.Add(strInfoVirC.Replace("'", ""))
                    Next
                    value = lstNettoyee
                End If
            End If
            _lstInfoComplementaire = value
        End Set
    End Property


#End Region

    ''' <summary>
    ''' Disposes the owned recipient and domiciliation, then resets Montant to 0, DateEcheance to
    ''' DateTime.MinValue and the strings to Nothing. Any exception, including a second call
    ''' reaching the already-Nothing recipient, ends the method silently.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Try


            _destinataire.Dispose()
            _destinataire = Nothing

            _domiciliationBancaireDestinataire.Dispose()
            _domiciliationBancaireDestinataire = Nothing


            _strIdentification = Nothing
            _strReference = Nothing
            _dblMontant = Nothing
            _strMotif = Nothing
            _strNature = Nothing
            _dateEcheance = Nothing
            _strCodeEco = Nothing
            _strLibelle = Nothing

        Catch
        End Try

    End Sub

#Region "Functions on Tx Import"

    ''' <summary>
    ''' Matches only when the amount equals the row's MONTANT and the recipient domiciliation code
    ''' equals DOS_CODE_DEST. A DBNull or non-convertible value makes CDec or CStr throw, which is
    ''' caught and reported as False.
    ''' </summary>
    Public Function IsEqualToOperationVirementEquilibrage(ByVal dr As DataRow) As Boolean
        Try
            If Montant <> CDec(dr("MONTANT")) Then Return False
            If DomiciliationBancaireDestinataire.CodeDomiciliation <> CStr(dr("DOS_CODE_DEST")) Then Return False
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

#End Region

#Region "Function Cheque"

#End Region

#Region "Function Prélèvement"

    ''' <summary>
    ''' Inserts a recipient for company strSocCode and returns its new ID_DEST as text, or
    ''' "ALREADY_EXIST" when a recipient with the same code is already linked to that company.
    ''' Without explicit arguments, both name and code come from Destinataire.Nom, passed to
    ''' CutString with limits 24 and 20.
    ''' </summary>
    Public Function CreationDestinatairePrelevement(ByVal strSocCode As String, Optional ByVal strCodeDestinataire As String = Nothing, Optional ByVal strNomDestinataire As String = Nothing) As String

        Dim strNomDestFinal As String
        Dim strCodeDestFinal As String

        ' Throws ArgumentException before any query when strSocCode is not an integer, since it is
        ' joined into the SQL without quotes.
        strSocCode = ValeurNumeriqueSql(strSocCode)

        If strNomDestinataire Is Nothing Then
            strNomDestFinal = TurboDLL.General.CutString(Destinataire.Nom, 24)
        Else
            strNomDestFinal = strNomDestinataire
        End If

        If strCodeDestinataire Is Nothing Then
            strCodeDestFinal = TurboDLL.General.CutString(Destinataire.Nom, 20)
        Else
            strCodeDestFinal = strCodeDestinataire
        End If

        ' Escaping comes after the cut, so the limit applies to the stored value: D'Arc is stored
        ' as D'Arc while the SQL text holds D''Arc.
        strNomDestFinal = EchapperSql(strNomDestFinal)
        strCodeDestFinal = EchapperSql(strCodeDestFinal)

        ' The lookup joins DESTINATAIRE to SOCIETE_DESTINATAIRE. A recipient with the same code
        ' that is linked only to another company therefore does not count, and a new row is
        ' created.
        Dim strIdDest As String = CStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModulePrelevement.BDD, "DESTINATAIRE, SOCIETE_DESTINATAIRE",
                                                                                        "DESTINATAIRE.ID_DEST", "DESTINATAIRE.DEST_CODE = '" & strCodeDestFinal &
                                                                                        "' AND DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST AND SOCIETE_DESTINATAIRE.SOC_CODE = " & strSocCode, ""))

        ' A non-Nothing result means this code is already linked to this company, so nothing is
        ' inserted.
        If strIdDest IsNot Nothing Then Return "ALREADY_EXIST"

        Dim strRequete As String = String.Format("INSERT INTO DESTINATAIRE (DEST_CODE, DEST_RS) VALUES ('{0}','{1}')", strCodeDestFinal, strNomDestFinal)

        BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD)

        ' The insert's result is not used, so the id is read back by code. Ordering by ID_DEST
        ' descending picks the latest row when older rows share the same code.
        strIdDest = CStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModulePrelevement.BDD, "DESTINATAIRE", "ID_DEST", "DEST_CODE = '" & strCodeDestFinal & "'", "ID_DEST DESC"))

        ' Links the new recipient to the company; the id read back above is joined unquoted into
        ' this statement.
        BaseDeDonnees.ExecuterRequete("INSERT INTO SOCIETE_DESTINATAIRE (SOC_CODE, ID_DEST) VALUES (" & strSocCode & "," & strIdDest & ")", AccesModules.ListeModule.ModulePrelevement.BDD)

        Return strIdDest

    End Function

    ''' <summary>
    ''' Inserts the bank details of DomiciliationBancaireDestinataire for recipient strIdDest and
    ''' returns the new DOD_CODE as text. strAgence is an output: it receives the libelle2_agence
    ''' value found for the BBAN's bank and branch codes, or "" when none is found. The same value
    ''' is stored as DOD_AGENCE.
    ''' </summary>
    Public Function CreationDomiciliationDestinatairePrelevement(ByVal strIdDest As String, ByRef strAgence As String) As String

        strIdDest = ValeurNumeriqueSql(strIdDest)

        Dim strTableKnowAgceName As String = BaseDeDonnees.ListeBDD.BPBQUEAG
        Dim strDataSearch1 As String = "AGENCE"
        Dim strDataSearch2 As String = "libelle2_agence"

        ' Bank and branch codes go through Crypter before the comparison, so they are matched in
        ' the same form as the stored columns. A value that is found is passed back through
        ' DeCrypter.
        Dim strAgenceCrypte As String = CStr(BaseDeDonnees.RecupererDonneeChamp(strTableKnowAgceName, strDataSearch1, strDataSearch2,
                             "code_banque = '" & EchapperSql(TurboDLL.General.Crypter(TurboDLL.General.GetCodeBanqueFromRIB(Me.DomiciliationBancaireDestinataire.BBAN))) &
                             "' AND code_agence = '" & EchapperSql(TurboDLL.General.Crypter(TurboDLL.General.GetCodeGuichetFromRIB(Me.DomiciliationBancaireDestinataire.BBAN))) & "'", ""))

        If strAgenceCrypte IsNot Nothing Then
            strAgence = TurboDLL.General.DeCrypter(strAgenceCrypte)
        Else
            strAgence = ""
        End If

        ' The BBAN is split into bank code, branch code, account number and key by the
        ' TurboDLL.General RIB helpers, and each part is escaped separately.
        Dim strRequete As String = String.Format("INSERT INTO DOMICILIATION_DESTINATAIRE (ID_DEST, DOD_CB, DOD_CG, DOD_COMPTE, DOD_CLERIB, DOD_AGENCE) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}')",
                                                 strIdDest, EchapperSql(TurboDLL.General.GetCodeBanqueFromRIB(Me.DomiciliationBancaireDestinataire.BBAN)), EchapperSql(TurboDLL.General.GetCodeGuichetFromRIB(Me.DomiciliationBancaireDestinataire.BBAN)),
                                                 EchapperSql(TurboDLL.General.GetNumeroDeCompteFromRIB(Me.DomiciliationBancaireDestinataire.BBAN)), EchapperSql(TurboDLL.General.GetClefRibFromRIB(Me.DomiciliationBancaireDestinataire.BBAN)), EchapperSql(strAgence))

        BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD)

        ' The result is the highest DOD_CODE for this recipient, so it relies on the row just
        ' inserted having the highest code.
        Dim strIdDom As String = CStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModulePrelevement.BDD, "DOMICILIATION_DESTINATAIRE", "DOD_CODE", "ID_DEST = " & strIdDest, "DOD_CODE DESC"))

        Return strIdDom

    End Function

#End Region

#Region "Function Virement"

    ''' <summary>
    ''' Same sequence as CreationDestinatairePrelevement, applied to BENEFICIAIRE and
    ''' SOCIETE_BENEFICIAIRE in the ModuleVirement database. It returns "ALREADY_EXIST" when the
    ''' code is already linked to the company, otherwise the new ID_BENEF.
    ''' </summary>
    Public Function CreationBeneficiaireVirement(ByVal strSocCode As String, Optional ByVal strCodeBeneficiaire As String = Nothing, Optional ByVal strNomBeneficiaire As String = Nothing) As String

        Dim strNomBenefFinal As String
        Dim strCodeBenefFinal As String

        strSocCode = ValeurNumeriqueSql(strSocCode)

        If strNomBeneficiaire Is Nothing Then
            strNomBenefFinal = TurboDLL.General.CutString(Destinataire.Nom, 24)
        Else
            strNomBenefFinal = strNomBeneficiaire
        End If

        If strCodeBeneficiaire Is Nothing Then
            strCodeBenefFinal = TurboDLL.General.CutString(Destinataire.Nom, 20)
        Else
            strCodeBenefFinal = strCodeBeneficiaire
        End If

        strNomBenefFinal = EchapperSql(strNomBenefFinal)
        strCodeBenefFinal = EchapperSql(strCodeBenefFinal)

        ' Only a beneficiary linked to this same company counts as existing; one linked elsewhere
        ' leads to a new insert.
        Dim strIdBenef As String = CStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleVirement.BDD, "BENEFICIAIRE, SOCIETE_BENEFICIAIRE",
                                                                                        "BENEFICIAIRE.ID_BENEF", "BENEFICIAIRE.BENEF_CODE = '" & strCodeBenefFinal &
                                                                                        "' AND BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF AND SOCIETE_BENEFICIAIRE.SOC_CODE = " & strSocCode, ""))

        If strIdBenef IsNot Nothing Then Return "ALREADY_EXIST"


        Dim strRequete As String = String.Format("INSERT INTO BENEFICIAIRE (BENEF_CODE, BENEF_RS) VALUES ('{0}','{1}')", strCodeBenefFinal, strNomBenefFinal)

        BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleVirement.BDD)

        ' Reads back the newest ID_BENEF for this code, because the insert's result is not used.
        strIdBenef = CStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleVirement.BDD, "BENEFICIAIRE", "ID_BENEF", "BENEF_CODE = '" & strCodeBenefFinal & "'", "ID_BENEF DESC"))

        BaseDeDonnees.ExecuterRequete("INSERT INTO SOCIETE_BENEFICIAIRE (SOC_CODE, ID_BENEF) VALUES (" & strSocCode & "," & strIdBenef & ")", AccesModules.ListeModule.ModuleVirement.BDD)

        Return strIdBenef

    End Function

    ''' <summary>
    ''' Mirrors CreationDomiciliationDestinatairePrelevement, writing DOMICILIATION_BENEFICIAIRE in
    ''' the ModuleVirement database. The agency lookup still uses BPBQUEAG, and the bank details
    ''' still come from DomiciliationBancaireDestinataire.
    ''' </summary>
    Public Function CreationDomiciliationBeneficiaireVirement(ByVal strIdBenef As String, ByRef strAgence As String) As String

        strIdBenef = ValeurNumeriqueSql(strIdBenef)

        Dim strTableKnowAgceName As String = BaseDeDonnees.ListeBDD.BPBQUEAG
        Dim strDataSearch1 As String = "AGENCE"
        Dim strDataSearch2 As String = "libelle2_agence"

        Dim strAgenceCrypte As String = CStr(BaseDeDonnees.RecupererDonneeChamp(strTableKnowAgceName, strDataSearch1, strDataSearch2,
                             "code_banque = '" & EchapperSql(TurboDLL.General.Crypter(TurboDLL.General.GetCodeBanqueFromRIB(Me.DomiciliationBancaireDestinataire.BBAN))) &
                             "' AND code_agence = '" & EchapperSql(TurboDLL.General.Crypter(TurboDLL.General.GetCodeGuichetFromRIB(Me.DomiciliationBancaireDestinataire.BBAN))) & "'", ""))

        If strAgenceCrypte IsNot Nothing Then
            strAgence = TurboDLL.General.DeCrypter(strAgenceCrypte)
        Else
            strAgence = ""
        End If

        Dim strRequete As String = String.Format("INSERT INTO DOMICILIATION_BENEFICIAIRE (ID_BENEF, DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB, DOB_AGENCE) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}')",
                                                 strIdBenef, EchapperSql(TurboDLL.General.GetCodeBanqueFromRIB(Me.DomiciliationBancaireDestinataire.BBAN)), EchapperSql(TurboDLL.General.GetCodeGuichetFromRIB(Me.DomiciliationBancaireDestinataire.BBAN)),
                                                 EchapperSql(TurboDLL.General.GetNumeroDeCompteFromRIB(Me.DomiciliationBancaireDestinataire.BBAN)), EchapperSql(TurboDLL.General.GetClefRibFromRIB(Me.DomiciliationBancaireDestinataire.BBAN)), EchapperSql(strAgence))

        BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleVirement.BDD)

        Dim strIdDom As String = CStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleVirement.BDD, "DOMICILIATION_BENEFICIAIRE", "DOB_CODE", "ID_BENEF = " & strIdBenef, "DOB_CODE DESC"))

        Return strIdDom

    End Function

#End Region

    ''' <summary>
    ''' Doubles each apostrophe so the value fits inside a quoted SQL literal: O'Neil becomes
    ''' O''Neil. Nothing is returned unchanged.
    ''' </summary>
    Private Shared Function EchapperSql(ByVal strValeur As String) As String
        If strValeur Is Nothing Then Return Nothing
        Return strValeur.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Accepts text that parses as a Long under the invariant culture, with an optional sign and
    ''' surrounding spaces, and returns it unchanged. "42" and " 42 " pass, while "42a" or Nothing
    ''' throws ArgumentException.
    ''' </summary>
    Private Shared Function ValeurNumeriqueSql(ByVal strValeur As String) As String
        Dim lngValeur As Long
        If strValeur Is Nothing OrElse Not Long.TryParse(strValeur, System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture, lngValeur) Then
            Throw New ArgumentException("Valeur numérique attendue.", "strValeur")
        End If
        Return strValeur
    End Function

End Class
End Namespace

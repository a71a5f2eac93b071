' Builds one random demo record: a company code and name, a French bank account with RIB, IBAN and
' BIC taken from the encrypted bank and agency databases, and extra fields that depend on the
' import type. Generate is the entry point. It fills the code and name first, then hands off to
' GenerateDomestique, GenerateInt, GenerateSCT, GenerateSDD or GenerateSMR, and each of these
' starts from the account built by GenererRibBicIban. The bank, agency and international tables
' are loaded on first need into shared DataTables that every instance then reuses. The MCD classes
' hold the table and column names used to build the queries and read the rows.
Imports TurboDLL

Partial Public Class FormAjoutParCopierColler
    Inherits DevExpress.XtraEditors.XtraForm

    Partial Public Class DonneeAleatoire

        ''' <summary>
        ''' Name pools for RS. The first two serve the domestic import types and the international
        ''' pair serves the international transfer types. Each draw picks an index below the array
        ''' length.
        ''' </summary>
        Private Shared ReadOnly LstPrenoms As String()
        Private Shared ReadOnly LstNomsDeFamille As String()
        Private Shared ReadOnly LstPrenomsInternationaux As String()
        Private Shared ReadOnly LstNomsInternationaux As String()

        ''' <summary>
        ''' Group name pool. GenerateDomestique appends a 1 or 2 to a random entry.
        ''' </summary>
        Private Shared _lstGroupes() As String
        ''' <summary>
        ''' These shared caches, and _dtBqueAgence below, are filled on first use and never
        ''' reloaded, so every later instance draws from the same rows.
        ''' </summary>
        Private Shared _dtBqueInt As DataTable
        Private Shared _dtBqueAgence As DataTable

        ''' <summary>
        ''' GenerateSDD sets this from the first entry of _lstICS, or to an empty string when that
        ''' list is empty.
        ''' </summary>
        Public Property MANDAT_ICS As String
            Get
                Return _MANDAT_ICS
            End Get
            Set(value As String)
                _MANDAT_ICS = value
            End Set
        End Property

        ''' <summary>
        ''' Generate sets this last, after all type-specific work, from an integer between 100 and
        ''' 9998 converted to text.
        ''' </summary>
        Public Property Montant As String
            Get
                Return _Montant
            End Get
            Set(value As String)
                _Montant = value
            End Set
        End Property

        ''' <summary>
        ''' Only GenerateSDD fills this, always with FRST, the SEPA sequence type for the first
        ''' collection under a mandate.
        ''' </summary>
        Public Property EtatMandat As String
            Get
                Return _EtatMandat
            End Get
            Set(value As String)
                _EtatMandat = value
            End Set
        End Property

        ''' <summary>
        ''' Holds the agency's libelle2_agence text, set by GenererRibBicIban.
        ''' </summary>
        Public Property Agence As String
            Get
                Return _Agence
            End Get
            Set(value As String)
                _Agence = value
            End Set
        End Property

        Public Property REF As String
            Get
                Return _REF
            End Get
            Set(value As String)
                _REF = value
            End Set
        End Property

        Public Property Groupe As String
            Get
                Return _Groupe
            End Get
            Set(value As String)
                _Groupe = value
            End Set
        End Property

        Public Property Libelle As String
            Get
                Return _Libelle
            End Get
            Set(value As String)
                _Libelle = value
            End Set
        End Property

        Public Property Motif As String
            Get
                Return _Motif
            End Get
            Set(value As String)
                _Motif = value
            End Set
        End Property

#Region "GENERER L IBAN FR A PARTIR DU RIB"

        ''' <summary>
        ''' Fills BIC, RIB, IBAN, CP, VILLE and Agence from one random agency row. The account is
        ''' three random blocks of 4 + 4 + 3 = 11 digits. Next's upper bound is exclusive, so the
        ''' ranges 1000..9998 and 100..998 never change width. With a five-digit bank code and a
        ''' five-digit branch code, RibComplet holds 21 characters before the key is appended.
        ''' </summary>
        Private Sub GenererRibBicIban()
            Dim TableBanque As New MCD.SE_BQUEAG.BANQUE
            Dim TableAgence As New MCD.SE_BQUEAG.AGENCE

            ' The join keeps only agencies whose BIC is filled in. The query runs once, and the
            ' cached table serves every later call.
            If _dtBqueAgence Is Nothing Then
                _dtBqueAgence = RecupererDonneesBase(String.Format("SELECT * FROM {0} LEFT JOIN {1} ON {0}.{2} = {1}.{2} WHERE AGENCE.bic IS NOT NULL AND AGENCE.bic <> ''",
                                             TableBanque.name, TableAgence.name, TableBanque.code_banque),
                                     BaseDeDonnees.ListeBDD.BPBQUEAG)
            End If

            Dim ibanOK As Boolean = False


            Dim lignesEnEchec As New HashSet(Of Integer)
            Do While Not ibanOK
                ' The draw is uniform over all rows, so a row that already failed can be drawn
                ' again; the HashSet counts it only once.
                Dim indexLigne As Integer = rnd.Next(_dtBqueAgence.Rows.Count)
                Try
                    ' The loop ends only when GeneralControlerBicIban accepts the BIC and IBAN
                    ' pair. Any exception, whether from decryption, a missing column or an empty
                    ' table, is swallowed, and the next pass draws another row, until every row
                    ' has failed, in which case the exception is thrown again.
                    Dim dr1 As DataRow = _dtBqueAgence.Rows(indexLigne)

                    ' Both joined tables carry code_banque and bic, so these two reads use the
                    ' table-qualified column names.
                    Dim Code_Banque As String = DeCrypter(dr1(TableAgence.name & "." & TableAgence.code_banque))
                    Dim code_agence As String = DeCrypter(dr1(TableAgence.code_agence))
                    Dim code_postal_agence As String = DeCrypter(dr1(TableAgence.code_postal_agence))
                    ' This can be Nothing when neither the exact nor the rounded postal code is
                    ' found, and VILLE then stays Nothing.
                    Dim ville_agence As String = GetVilleFromCP(code_postal_agence)
                    Dim libelle2_agence As String = DeCrypter(dr1(TableAgence.libelle2_agence))
                    Dim rue_agence As String = DeCrypter(dr1(TableAgence.rue_agence))
                    Dim bic_banque As String = DeCrypter(dr1(TableBanque.name & "." & TableBanque.bic))

                    ' génération random du compte
                    Dim Compte_Agence As String = String.Empty
                    Dim compte_part_gauche As Integer = rnd.Next(1000, 9999)
                    Dim compte_part_droite1 As Integer = rnd.Next(1000, 9999)
                    Dim compte_part_droite_3 As Integer = rnd.Next(100, 999)

                    Compte_Agence = compte_part_gauche & compte_part_droite1 & compte_part_droite_3

                    Dim RibComplet As String = Code_Banque & code_agence & Compte_Agence

                    Dim Cle_RIB As String
                    ' The key is computed over the RIB followed by 00 and then appended, so the
                    ' stored RIB ends with the returned key.
                    Cle_RIB = GeneralGenererCleRib(RibComplet & "00")

                    RibComplet &= Cle_RIB

                    BIC = bic_banque
                    Me.RIB = RibComplet
                    ' The IBAN is derived from the finished RIB with country FR, so it carries the
                    ' same random account.
                    Me.IBAN = General.getIBANFromRIB(RibComplet, "FR")

                    Me.CP = code_postal_agence
                    Me.VILLE = ville_agence

                    Me.Agence = libelle2_agence

                    ' The BIC and IBAN check below uses this connection, so it is opened on demand
                    ' before the check.
                    If import_SDD.gConnexionSwiftBicPlusIBAN Is Nothing Then
                        import_SDD.connexionSwiftBicPlusIBAN()
                    End If

                    ' A false result sends the loop round for another row. Only exceptions are
                    ' recorded in lignesEnEchec.
                    If General.GeneralControlerBicIban(BIC, Me.IBAN, "", "", "") Then
                        ibanOK = True
                    Else
                        ibanOK = False
                    End If

                Catch
                    lignesEnEchec.Add(indexLigne)
                    ' Throw with no argument rethrows the current exception with its original
                    ' stack trace.
                    If lignesEnEchec.Count >= _dtBqueAgence.Rows.Count Then Throw
                End Try
            Loop
        End Sub

#End Region

#Region "GENERATE DATA PAR TYPE"
        ''' <summary>
        ''' The base generator for every type: a validated account, then a group such as "X 1" or "X
        ''' 2", a three-digit REF, a two-digit Libelle suffix and a three-digit Motif suffix.
        ''' </summary>
        Private Sub GenerateDomestique()
            GenererRibBicIban()

            Groupe = _lstGroupes(rnd.Next(_lstGroupes.Length)) & " " & rnd.Next(1, 3)
            REF = "REF " & rnd.Next(100, 999)
            Libelle = "Libelle Demo " & rnd.Next(10, 99)
            Motif = "Motif Demo " & rnd.Next(100, 999)
        End Sub

        ''' <summary>
        ''' Starts from the domestic record, then adds the address lines and a BIC from a random row
        ''' of the international bank table. The IBAN is rebuilt from the same French RIB. The BIC
        ''' is then looked up from that IBAN, and the international bank's BIC is kept only when the
        ''' lookup returns an empty value.
        ''' </summary>
        Private Sub GenerateInt()
            GenerateDomestique()

            Dim TableBanque As New MCD.SE_BQUEINT.BANQUE

            If _dtBqueInt Is Nothing Then
                _dtBqueInt = RecupererDonneesBase("SELECT * FROM " & TableBanque.name, BaseDeDonnees.ListeBDD.BPBQUEINT)
            End If

            ' Here an empty table makes the row read throw, and there is no Catch in this method.
            Dim dr1 As DataRow = _dtBqueInt.Rows(rnd.Next(_dtBqueInt.Rows.Count))

            ' Each cell is turned into a string by TransformeCStr before it is decrypted.
            Dim bqe_ad1 As String = DeCrypter(General.TransformeCStr(dr1(TableBanque.BQE_AD1), False, True))
            Dim bqe_ad2 As String = DeCrypter(General.TransformeCStr(dr1(TableBanque.BQE_AD2), False, True))
            Dim bqe_ad3 As String = DeCrypter(General.TransformeCStr(dr1(TableBanque.BQE_AD3), False, True))
            Dim bqe_bic As String = DeCrypter(General.TransformeCStr(dr1(TableBanque.BQE_BIC), False, True))
            Dim bqe_codepays As String = DeCrypter(General.TransformeCStr(dr1(TableBanque.BQE_CODEPAYS), False, True))
            Dim bqe_nom As String = DeCrypter(General.TransformeCStr(dr1(TableBanque.BQE_NOM), False, True))

            Me.AD1 = bqe_ad1
            Me.AD2 = bqe_ad2
            Me.AD3 = bqe_ad3
            Me.BIC = bqe_bic
            Me.IBAN = General.getIBANFromRIB(Me.RIB, "FR")

            ' Keeps the international BIC so it can be restored if the lookup from the IBAN finds
            ' nothing.
            Dim bic_temp As String = Me.BIC
            Me.BIC = GetBicFromIban(Me.IBAN)
            If Me.BIC.IsEmpty(True) Then Me.BIC = bic_temp

        End Sub

        ''' <summary>
        ''' SEPA transfer beneficiary. Both values are only filled when empty, IBAN from the RIB
        ''' first and then BIC from the IBAN, so the BIC lookup always sees an IBAN.
        ''' </summary>
        Private Sub GenerateSCT()
            GenerateDomestique()
            If Me.IBAN.IsEmpty(True) Then
                Me.IBAN = General.getIBANFromRIB(Me.RIB, "FR")
            End If
            If Me.BIC.IsEmpty(True) Then
                Me.BIC = GetBicFromIban(Me.IBAN)
            End If
        End Sub

        ''' <summary>
        ''' SEPA direct debit recipient. It applies the same IBAN and BIC fallback as GenerateSCT
        ''' and adds a mandate reference, the creditor identifier and the FRST sequence type. It
        ''' reads Me.CODE, which Generate sets before calling here.
        ''' </summary>
        Private Sub GenerateSDD()
            GenerateDomestique()
            If Me.IBAN.IsEmpty(True) Then
                Me.IBAN = General.getIBANFromRIB(Me.RIB, "FR")
            End If
            If Me.BIC.IsEmpty(True) Then
                Me.BIC = GetBicFromIban(Me.IBAN)
            End If
            Dim ics As String = If(_lstICS.Count > 0, _lstICS.Item(0), "")

            Dim m_ref As String = "++REF"
            Dim dateNow As String
            ' The mandate date is 50 days before now, in the current culture's short date form
            ' with slashes turned into dashes. A culture that uses another separator keeps that
            ' separator.
            dateNow = (Now.AddDays(-50)).ToShortDateString.Replace("/", "-")
            m_ref &= dateNow
            If Not Me.CODE.IsEmpty(True) Then
                m_ref &= Me.CODE
            End If
            ' CutString is applied with 35, the SEPA mandate reference length limit, before spaces
            ' are removed. Example: ++REF (5 characters), plus a ten-character dd-MM-yyyy date,
            ' plus a five-digit CODE gives 20 characters, well under the limit.
            m_ref = TurboDLL.General.CutString(m_ref, 35).Replace(" ", "")
            Me.MANDAT_REF = m_ref
            Me.MANDAT_ICS = ics
            Me.EtatMandat = "FRST"
        End Sub

        ''' <summary>
        ''' SEPAmail recipient. It regenerates the domestic record until the BIC has 11 characters,
        ''' because the QXBAN below embeds the full BIC. Each retry reruns GenererRibBicIban and
        ''' redraws Groupe, REF, Libelle and Motif.
        ''' </summary>
        Private Sub GenerateSMR(ByVal typeImport As enumTypeImport)

            Do
                GenerateDomestique()
            Loop Until Me.BIC.Length = 11

            Me.IBAN = General.getIBANFromRIB(Me.RIB, "FR")

            Dim QXBAN As String = String.Empty

            ' The QXBAN is laid out like an IBAN: the QX prefix, a key computed over the same
            ' string with 00 in the key's place, the 11-character BIC and a 19-digit account. The
            ' account is four four-digit blocks plus one three-digit block. With a two-character
            ' key the result is 34 characters.
            Dim codeQxBan As String = "QX"
            ' A local copy that shadows the BIC property inside this method.
            Dim BIC As String = Me.BIC

            Dim compte As String = String.Empty
            Dim compte_part_gauche As Integer = rnd.Next(1000, 9999)
            Dim compte_part_droite1 As Integer = rnd.Next(1000, 9999)
            Dim compte_part_droite2 As Integer = rnd.Next(1000, 9999)
            Dim compte_part_droite3 As Integer = rnd.Next(1000, 9999)
            Dim compte_part_droite4 As Integer = rnd.Next(100, 999)
            compte = compte_part_gauche & compte_part_droite1 & compte_part_droite2 & compte_part_droite3 & compte_part_droite4

            Dim cleQxBan As String = CalculerClefIban(codeQxBan & "00" & BIC & compte)
            QXBAN = codeQxBan & cleQxBan & BIC & compte

            Me.QXBAN = QXBAN

            ' Only the variant with payment requests gets a four-digit REF, which replaces the
            ' three-digit one from GenerateDomestique.
            If typeImport = enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement Then
                Me.REF = "REF " & rnd.Next(1000, 9999)
            End If

        End Sub

        ''' <summary>
        ''' Produces exactly what GenerateDomestique produces.
        ''' </summary>
        Private Sub GenererSocieteEtCompteEmetteur()
            GenerateDomestique()
        End Sub

#End Region

#Region "GENERER CODE & RAISON SOCIALE"

        ''' <summary>
        ''' Sets a five-digit CODE (10000..99998) and the company name RS. The international types
        ''' get a first name plus two international surnames and return early without changing case;
        ''' the two surnames can be the same one drawn twice. Every other type gets an upper-case
        ''' first name and surname.
        ''' </summary>
        Private Sub GenererCodeRaisonSociale(typeData As enumTypeImport)
            Me.CODE = rnd.Next(10000, 99999)
            Select Case typeData
                Case enumTypeImport.Virements_Internationaux__Bénéficiaires, enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux
                    Dim Prenom As String = LstPrenomsInternationaux(rnd.Next(LstPrenomsInternationaux.Length))
                    Dim NomDeFamille As String = LstNomsInternationaux(rnd.Next(LstNomsInternationaux.Length))
                    Dim NomDDCnx As String = LstNomsInternationaux(rnd.Next(LstNomsInternationaux.Length))
                    Me.RS = Prenom & " " & NomDeFamille & " " & NomDDCnx
                    Return
            End Select

            'génération de la raison sociale
            Dim PrenomCapitale As String = LstPrenoms(rnd.Next(LstPrenoms.Length))
            ' Next(1, 2) always returns 1, so the loop below runs once. espace adds a space only
            ' before the second and later names.
            Dim TypePleusierNoms As Integer = rnd.Next(1, 2)
            Dim strNomDeFamille As String = String.Empty
            Dim espace As String = ""
            For i As Integer = 1 To TypePleusierNoms
                strNomDeFamille &= espace
                strNomDeFamille &= LstNomsDeFamille(rnd.Next(LstNomsDeFamille.Length))
                espace = " "
            Next

            Me.RS = PrenomCapitale & " " & strNomDeFamille
            Me.RS = Me.RS.ToUpper()

        End Sub
#End Region

        ''' <summary>
        ''' The code and name come first because GenerateSDD builds the mandate reference from CODE.
        ''' A type not listed below gets only CODE, RS and Montant, with no bank data.
        ''' </summary>
        Public Sub Generate(ByVal typeData As enumTypeImport)
            GenererCodeRaisonSociale(typeData)
            Select Case typeData
                Case enumTypeImport.Portefeuille__Clients,
                    enumTypeImport.Portefeuille__Clients_et_Effets,
                    enumTypeImport.Virements__Bénéficiaires,
                    enumTypeImport.Virements__Bénéficiaires_et_Virements,
                    enumTypeImport.Prélèvements__Destinataires,
                    enumTypeImport.Prélèvements__Destinataires_et_Prélèvements

                    GenerateDomestique()
                Case enumTypeImport.Virements_Internationaux__Bénéficiaires,
                    enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux

                    GenerateInt()

                Case enumTypeImport.Virements_SEPA__Bénéficiaires, enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA
                    GenerateSCT()
                Case enumTypeImport.Prélèvements_SEPA_B2C__Destinataires, enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C,
                     enumTypeImport.Prélèvements_SEPA_B2B__Destinataires, enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B
                    GenerateSDD()
                Case enumTypeImport.SEPAmail__Destinataires
                    GenerateSMR(enumTypeImport.SEPAmail__Destinataires)
                Case enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement
                    GenerateSMR(enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement)
            End Select
            Me.Montant = rnd.Next(100, 9999)
        End Sub

        ''' <summary>
        ''' Looks up a city, accepting either the exact postal code or its two-digit prefix followed
        ''' by 000; for example, 69003 also matches 69000. Both values are encrypted before the
        ''' comparison, since the column is compared against encrypted text. Single quotes are
        ''' doubled so the SQL literal stays closed. Returns Nothing on a null or empty result.
        ''' Without an ORDER BY, the first row may come from either match.
        ''' </summary>
        Private Function GetVilleFromCP(CodePostal As String) As String
            Dim TableCPVille As New MCD.SE_CPVille.TableCPVille

            Dim CodePostal8 As String = TurboDLL.General.CutString(CodePostal, 2) & "000"

            Dim dt As DataTable = RecupererDonneesBase(String.Format("SELECT {0} FROM {1} WHERE {2} = '{3}' OR {2} = '{4}'", _
TableCPVille.Ville, TableCPVille.name, TableCPVille.Code_Postal, Crypter(CodePostal).Replace("'", "''"), Crypter(CodePostal8).Replace("'", "''")),
                       BaseDeDonnees.ListeBDD.BPCPVille)

            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                Return DeCrypter(dt.Rows(0).Item(TableCPVille.Ville))
            Else
                Return Nothing
            End If

        End Function

    End Class



    ''' <summary>
    ''' Name holders: each instance carries table and column names as strings, used both to build
    ''' SQL text and to index DataRow columns.
    ''' </summary>
    Public Class MCD
        Class SE_BQUEAG
            Public Class BANQUE
                Public name As String
                Public code_banque As String
                Public nom_banque As String
                Public nom_abbrege As String
                Public bic As String

                Public Sub New()
                    Me.name = "BANQUE"
                    Me.code_banque = "code_banque"
                    Me.nom_banque = "nom_banque"
                    Me.nom_abbrege = "nom_abbrege"
                    Me.bic = "bic"
                End Sub
            End Class

            Public Class AGENCE
                Public name As String
                Public code_banque As String
                Public code_agence As String
                Public code_postal_agence As String
                Public libelle2_agence As String
                Public rue_agence As String

                Public Sub New()
                    Me.name = "AGENCE"
                    Me.code_banque = "code_banque"
                    Me.code_agence = "code_agence"
                    Me.code_postal_agence = "code_postal_agence"
                    Me.libelle2_agence = "libelle2_agence"
                    Me.rue_agence = "rue_agence"
                End Sub
            End Class
        End Class

        Class SE_BQUEINT

            Public Class BANQUE
                Public name As String
                Public ID_BANQUE As String
                Public BQE_CODEPAYS As String
                Public BQE_NOM As String
                Public BQE_AD1 As String
                Public BQE_AD2 As String
                Public BQE_AD3 As String
                Public BQE_BIC As String

                Public Sub New()
                    Me.name = "BANQUE"
                    Me.ID_BANQUE = "ID_BANQUE"
                    Me.BQE_CODEPAYS = "BQE_CODEPAYS"
                    Me.BQE_NOM = "BQE_NOM"
                    Me.BQE_AD1 = "BQE_AD1"
                    Me.BQE_AD2 = "BQE_AD2"
                    Me.BQE_AD3 = "BQE_AD3"
                    Me.BQE_BIC = "BQE_BIC"
                End Sub
            End Class
        End Class

        Class SE_CPVille
            Public Class TableCPVille
                Public name As String
                Public Code_Postal As String
                Public Ville As String

                Public Sub New()
                    Me.name = "TableCPVille"
                    Me.Code_Postal = "Code_Postal"
                    Me.Ville = "Ville"
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Column names for the SWIFT BIC-plus-IBAN table. Unlike the other holders, it has no
        ''' table name field.
        ''' </summary>
        Class SE_SWIFT_BICPlusIBAN
            Public Class BANQUE
                Public ID As String
                Public IbanBicCode As String
                Public IbanCountryCode As String
                Public UniqueIbanNationalId As String
                Public ParentBankCode As String
                Public InstitutionName As String
                Public UniqueBicCode As String

                Public Sub New()
                    Me.ID = "ID"
                    Me.IbanBicCode = "IbanBicCode"
                    Me.IbanCountryCode = "IbanCountryCode"
                    Me.UniqueIbanNationalId = "UniqueIbanNationalId"
                    Me.ParentBankCode = "ParentBankCode"
                    Me.InstitutionName = "InstitutionName"
                    Me.UniqueBicCode = "UniqueBicCode"
                End Sub
            End Class
        End Class
    End Class


    Public Enum EnumTypeCompte
        None = 0
        RIB = 1
        IBAN = 2
        IBAN_BBAN = 3
        IBAN_QXBAN = 4
    End Enum

End Class

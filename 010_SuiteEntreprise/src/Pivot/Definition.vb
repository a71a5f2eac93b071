' Defines the in-memory model of a payment file: a Fichier holds a FileHeader and a list of Remise
' batches, and each Remise holds TransactionInformation entries. DomiciliationBancaire describes
' bank account details and Organisation describes a party. Most string setters read the shared
' flag PivotGeneral.IsApostropheAllowed at assignment time and, when it is False, turn every
' apostrophe into a space. Fichier walks every remise and transaction to compute totals and
' counts. PurgeTransaction removes matching transactions, then drops the remises left empty. Copy
' methods rebuild new objects through the same setters, and Dispose methods set fields to Nothing,
' so getters then return Nothing.
Namespace Pivot

  Public Class DomiciliationBancaire : Implements IDisposable

    Public Sub New()
      InitilisateurVide()
    End Sub

    ''' <summary>
    ''' Resets BBAN, BIC, Devise, IBAN, NomAgence, NomBanque, CodePaysBanque and CodeDomiciliation
    ''' to empty and IsSeppableSCT to False. It writes the backing fields directly rather than going
    ''' through the setters. The constructor calls it, so a new instance starts with these values
    ''' blank.
    ''' </summary>
    Public Sub InitilisateurVide()
      _blnIsSeppableSCT = False
      _strBBAN = ""
      _strBIC = ""
      _strDevise = ""
      _strIBAN = ""
      _strNomAgence = ""
      _strNomBanque = ""
      _strCodePaysBanque = ""
      _strCodeDomiciliation = ""
    End Sub

    Private _strBBAN As String = ""
    Public Property BBAN() As String
      Get
        Return _strBBAN
      End Get
      Set(ByVal value As String)
        ' The flag is read on every assignment. When PivotGeneral.IsApostropheAllowed is False,
        ' each apostrophe becomes a space, so "D'ARC" is stored as "D ARC" with its length
        ' unchanged. Nothing is stored as it is, because calling Replace on it would throw. Values
        ' already stored are not changed if the flag changes later. The other string setters of
        ' the same shape follow this rule.
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _strBBAN = value
        Else
          _strBBAN = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _strIBAN As String = ""
    Public Property IBAN() As String
      Get
        Return _strIBAN
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _strIBAN = value
        Else
          _strIBAN = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _strBIC As String = ""
    Public Property BIC() As String
      Get
        Return _strBIC
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _strBIC = value
        Else
          _strBIC = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _strDevise As String = ""
    Public Property Devise() As String
      Get
        Return _strDevise
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _strDevise = value
        Else
          _strDevise = value.Replace("'", " ")
        End If
      End Set
    End Property


    ''' <summary>
    ''' Stored without any range check; a new instance holds 0.
    ''' </summary>
    Private _intNombreDecimaleDevise As Integer
    Public Property NombreDecimaleDevise() As Integer
      Get
        Return _intNombreDecimaleDevise
      End Get
      Set(ByVal value As Integer)
        _intNombreDecimaleDevise = value
      End Set
    End Property

#Region "SEPA"
    ''' <summary>
    ''' False for a new instance and after InitilisateurVide or Dispose.
    ''' </summary>
    Private _blnIsSeppableSCT As Boolean
    Public Property IsSeppableSCT() As Boolean
      Get
        Return _blnIsSeppableSCT
      End Get
      Set(ByVal value As Boolean)
        _blnIsSeppableSCT = value
      End Set
    End Property
#End Region

    Private _strNomBanque As String = ""
    Public Property NomBanque() As String
      Get
        Return _strNomBanque
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _strNomBanque = value
        Else
          _strNomBanque = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _strNomAgence As String = ""
    Public Property NomAgence() As String
      Get
        Return _strNomAgence
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _strNomAgence = value
        Else
          _strNomAgence = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _strCodePaysBanque As String = ""
    Public Property CodePaysBanque() As String
      Get
        Return _strCodePaysBanque
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _strCodePaysBanque = value
        Else
          _strCodePaysBanque = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _strCodeDomiciliation As String = ""
    Public Property CodeDomiciliation() As String
      Get
        Return _strCodeDomiciliation
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _strCodeDomiciliation = value
        Else
          _strCodeDomiciliation = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _strIntituleCompte As String = ""
    Public Property IntituleCompte() As String
      Get
        Return _strIntituleCompte
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _strIntituleCompte = value
        Else
          _strIntituleCompte = value.Replace("'", " ")
        End If
      End Set
    End Property

    ''' <summary>
    ''' Sets the SEPA flag to False and the listed strings to Nothing, so their getters then return
    ''' Nothing rather than an empty string. Calling InitilisateurVide afterwards brings those
    ''' fields back to empty values. Only references are dropped here.
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
      _blnIsSeppableSCT = False
      _strBBAN = Nothing
      _strBIC = Nothing
      _strDevise = Nothing
      _strIBAN = Nothing
      _strNomAgence = Nothing
      _strNomBanque = Nothing
      _strCodePaysBanque = Nothing
    End Sub

  End Class

  ''' <summary>
  ''' Root of the model: one header plus an ordered list of remises, which Dispose disposes along
  ''' with the header.
  ''' </summary>
  Public Class Fichier : Implements IDisposable

    Public Sub New()
      InitilisateurVide()
    End Sub

    ''' <summary>
    ''' Replaces the remise list and the header with new instances rather than clearing them, so
    ''' code still holding the old list or header sees its contents untouched. TypeOrigine goes back
    ''' to CFONB_160_Virements_Ordinaires, which is therefore also the value a new Fichier starts
    ''' with.
    ''' </summary>
    Public Sub InitilisateurVide()
      _listOfRemise = New List(Of Remise)
      _entete = New FileHeader
      _typeOrigine = PivotGeneral.FormatDeFichierEnEntree.CFONB_160_Virements_Ordinaires
    End Sub

    Private _listOfRemise As List(Of Remise)
    ''' <summary>
    ''' The setter accepts any list. SommeDeControl, NombreDeTransaction, PurgeTransaction and
    ''' Dispose enumerate it directly, so they need it to be non-Nothing.
    ''' </summary>
    Public Property ListOfRemise() As List(Of Remise)
      Get
        Return _listOfRemise
      End Get
      Set(ByVal vListOfRemise As List(Of Remise))
        _listOfRemise = vListOfRemise
      End Set
    End Property

    Private _entete As FileHeader
    Public Property Entete() As FileHeader
      Get
        Return _entete
      End Get
      Set(ByVal vEntete As FileHeader)
        _entete = vEntete
      End Set
    End Property

    Private _typeOrigine As PivotGeneral.FormatDeFichierEnEntree
    Public Property TypeOrigine() As PivotGeneral.FormatDeFichierEnEntree
      Get
        Return _typeOrigine
      End Get
      Set(ByVal value As PivotGeneral.FormatDeFichierEnEntree)
        _typeOrigine = value
      End Set
    End Property

    ''' <summary>
    ''' Adds the Montant of every transaction in every remise, using the function name as the
    ''' accumulator. It returns 0 when there are no remises or only empty ones. Example: remises
    ''' holding [10.50, 2.25] and [7.00] give 19.75, kept exact because Decimal does not round cents
    ''' the way Double can.
    ''' </summary>
    Public Function SommeDeControl() As Decimal
      SommeDeControl = 0D
      For Each remise As Remise In ListOfRemise
        For Each ti As TransactionInformation In remise.ListOfTransaction
          SommeDeControl += ti.Montant
        Next
      Next
    End Function

    ''' <summary>
    ''' Counts the transactions of all remises without filtering. Remises with 3, 0 and 2
    ''' transactions give 5, the same number of amounts that SommeDeControl adds.
    ''' </summary>
    Public Function NombreDeTransaction() As Integer
      NombreDeTransaction = 0
      For Each remise As Remise In ListOfRemise
        NombreDeTransaction += remise.ListOfTransaction.Count
      Next
    End Function

    ''' <summary>
    ''' Effacer les transactions pour le fichier afin de ne pas générer les transactions suivante de la liste.
    ''' </summary>
    ''' <returns>Number of deleted transaction</returns>
    Public Function PurgeTransaction(Optional ByVal LibellePP As String = Nothing, Optional ByVal ReferencePP As String = Nothing, Optional ByVal DevisePP As String = Nothing, Optional ByVal MontantPP As Object = Nothing, Optional ByVal BicPP As String = Nothing, Optional ByVal NomPP As String = Nothing, Optional ByVal IbanPP As String = Nothing, Optional ByVal CodeEcoPP As String = Nothing, Optional ByVal IdentificationDuMessagePP As String = Nothing, Optional ByVal DateExecutionPP As Object = Nothing, Optional ByVal BbanPP As String = Nothing, Optional ByVal DeleteLimit As Integer = 1, Optional ByVal CheckBic As Boolean = False) As Integer
      ' A limit of zero or less deletes nothing and returns 0 before any list is touched.
      ' Otherwise the limit becomes a countdown that drops by one per match.
      If DeleteLimit <= 0 Then
        Return 0
      End If

      ' Keeps the starting limit so the return value can be worked out as how far the countdown
      ' fell.
      Dim VoidedTransactionLeftMax As Integer = DeleteLimit

      ' ReferencePP is passed through TurboDLL.General.CutString with 7 before matching, so the
      ' comparison below uses that result rather than the caller's string.
      ReferencePP = TurboDLL.General.CutString(ReferencePP, 7)
      ' Remises are gathered here and removed only after the outer loop, because removing from
      ' ListOfRemise while For Each enumerates it raises InvalidOperationException.
      Dim remiseToDelete As New List(Of Remise)
      For Each remise As Remise In ListOfRemise
        ' Per-remise queue, filled during the scan and applied after it for the same enumeration
        ' reason.
        Dim TransactionToDelete As New List(Of TransactionInformation)
        For Each ti As TransactionInformation In remise.ListOfTransaction

          With ti
            ' A transaction matches unless some criterion rejects it. Each test below can only
            ' clear isOk, so with every optional argument left at Nothing every transaction
            ' matches.
            Dim isOk As Boolean = True

            ' Text criteria are skipped when the argument is Nothing or blank, or when the
            ' transaction's own value is blank. A blank field on the transaction therefore never
            ' causes a rejection.
            If Not LibellePP Is Nothing AndAlso Not ti.Libelle.Trim.Length = 0 AndAlso Not LibellePP.Trim.Length = 0 AndAlso ti.Libelle <> LibellePP Then
              isOk = False
            End If
            ' Compares the remise's Reference with ReferencePP. The test applies only when
            ' ReferencePP is non-blank and the transaction's own Reference is non-blank.
            If Not ReferencePP Is Nothing AndAlso ReferencePP.Trim.Length > 0 AndAlso Not ti.Reference.Trim.Length = 0 AndAlso remise.Reference <> ReferencePP Then
              isOk = False
            End If
            ' Compares the currency of the recipient's bank details with DevisePP.
            If Not DevisePP Is Nothing AndAlso DevisePP.Trim.Length > 0 AndAlso Not ti.DomiciliationBancaireDestinataire.Devise.Trim.Length = 0 AndAlso ti.DomiciliationBancaireDestinataire.Devise <> DevisePP Then
              isOk = False
            End If
            ' The amount test has no blank skip. MontantPP is converted with CDec and must equal
            ' Montant exactly, so 10 and 10.00 match but 10.001 does not.
            If Not MontantPP Is Nothing AndAlso ti.Montant <> CDec(MontantPP) Then
              isOk = False
            End If
            ' The BIC test applies only when CheckBic is True. With the default of False, BicPP is
            ' ignored even when it is given.
            If CheckBic AndAlso Not BicPP Is Nothing AndAlso Not BicPP.Trim.Length = 0 AndAlso Not ti.DomiciliationBancaireDestinataire.BIC.Trim.Length = 0 AndAlso ti.DomiciliationBancaireDestinataire.BIC <> BicPP Then
              isOk = False
            End If
            ' Compares the recipient's Nom with NomPP.
            If Not NomPP Is Nothing AndAlso Not ti.Destinataire.Nom.Trim.Length = 0 AndAlso NomPP.Trim.Length > 0 AndAlso ti.Destinataire.Nom <> NomPP Then
              isOk = False
            End If
            If Not IbanPP Is Nothing AndAlso Not IbanPP.Trim.Length = 0 AndAlso Not ti.DomiciliationBancaireDestinataire.IBAN.Trim.Length = 0 AndAlso ti.DomiciliationBancaireDestinataire.IBAN <> IbanPP Then
              isOk = False
            End If
            ' IBAN and BBAN are tested separately, so a transaction is rejected if either given
            ' value differs from a non-blank stored one.
            If Not BbanPP Is Nothing AndAlso Not BbanPP.Trim.Length = 0 AndAlso Not ti.DomiciliationBancaireDestinataire.BBAN.Trim.Length = 0 AndAlso ti.DomiciliationBancaireDestinataire.BBAN <> BbanPP Then
              isOk = False
            End If
            If Not CodeEcoPP Is Nothing AndAlso Not CodeEcoPP.Trim.Length = 0 AndAlso Not ti.CodeEco.Trim.Length = 0 AndAlso ti.CodeEco <> CodeEcoPP Then
              isOk = False
            End If
            ' DateExecutionPP is converted with CDate and compared with the remise's
            ' DateExecution, not a transaction field. Date equality includes the time of day.
            If Not DateExecutionPP Is Nothing AndAlso Not remise.DateExecution = CDate(DateExecutionPP) Then
              isOk = False
            End If

            ' Each match is queued and lowers the countdown. When it reaches 0 the transaction
            ' loop ends at once, so with the default limit of 1 only the first matching
            ' transaction, in list order, is removed.
            If isOk Then
              TransactionToDelete.Add(ti)
              DeleteLimit -= 1
              If DeleteLimit = 0 Then
                Exit For
              End If
            End If
          End With
        Next

        ' Removal runs after this remise's scan so the enumeration above stays valid. List.Remove
        ' drops the first element equal to ti.
        For Each ti As TransactionInformation In TransactionToDelete
          remise.ListOfTransaction.Remove(ti)
        Next

        ' Any visited remise left with no transactions is queued for removal, including one that
        ' was already empty before this call.
        If remise.ListOfTransaction.Count = 0 Then
          remiseToDelete.Add(remise)
        End If
        ' Once the limit is spent, later remises are neither scanned nor removed, even if they are
        ' empty.
        If DeleteLimit = 0 Then
          Exit For
        End If
      Next

      For Each r As Remise In remiseToDelete
        ListOfRemise.Remove(r)
      Next

      ' Returns how many transactions were removed. With DeleteLimit 3 and two matches, the
      ' countdown ends at 1, giving 3 - 1 = 2.
      Return VoidedTransactionLeftMax - DeleteLimit
    End Function

    ''' <summary>
    ''' Disposes the header and each remise, then clears the list and releases it. The empty Catch
    ''' swallows any exception raised along the way, and whatever steps follow the failing one are
    ''' not run.
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
      Try
        Me._entete.Dispose()
        For Each remise As Remise In _listOfRemise
          remise.Dispose()
        Next
        _entete = Nothing
        _listOfRemise.Clear()
        _listOfRemise = Nothing
        ' TypeOrigine goes back to its default value rather than keeping the value it had.
        _typeOrigine = PivotGeneral.FormatDeFichierEnEntree.CFONB_160_Virements_Ordinaires
      Catch : End Try
    End Sub

  End Class

  Public Class FileHeader : Implements IDisposable

    Public Sub New()
      InitilisateurVide()
    End Sub

    ''' <summary>
    ''' Gives the header empty identity strings, a new Organisation and a DateDeCreation taken from
    ''' Now, the current local time.
    ''' </summary>
    Public Sub InitilisateurVide()
      _strFichierOrigine = ""
      _dateDeCreation = Now
      _identificationDuMessage = ""
      _organisation = New Organisation
      _strNomEmetteur = ""
      _strIdentificationEmetteur = ""
    End Sub

    Private _strFichierOrigine As String
    Public Property CheminFichierOrigine() As String
      Get
        Return _strFichierOrigine
      End Get
      Set(ByVal strFileName As String)
        _strFichierOrigine = strFileName
      End Set
    End Property

    Private _identificationDuMessage As String
    Public Property IdentificationDuMessage() As String
      Get
        Return _identificationDuMessage
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _identificationDuMessage = value
        Else
          _identificationDuMessage = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _dateDeCreation As Date
    Public Property DateDeCreation() As Date
      Get
        Return _dateDeCreation
      End Get
      Set(ByVal value As Date)
        _dateDeCreation = value
      End Set
    End Property

    Private _strNomEmetteur As String
    Public Property NomEmetteur() As String
      Get
        Return _strNomEmetteur
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _strNomEmetteur = value
        Else
          _strNomEmetteur = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _strIdentificationEmetteur As String
    Public Property IdentificationEmetteur() As String
      Get
        Return _strIdentificationEmetteur
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _strIdentificationEmetteur = value
        Else
          _strIdentificationEmetteur = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _organisation As Organisation
    Public Property OrganisationEmetteur() As Organisation
      Get
        Return _organisation
      End Get
      Set(ByVal value As Organisation)
        _organisation = value
      End Set
    End Property

    ''' <summary>
    ''' Stored without the apostrophe filter, like CheminFichierOrigine.
    ''' </summary>
    Private _strCheminFichierDerniereGeneration As String
    Public Property CheminFichierDerniereGeneration() As String
      Get
        Return _strCheminFichierDerniereGeneration
      End Get
      Set(ByVal value As String)
        _strCheminFichierDerniereGeneration = value
      End Set
    End Property

    ''' <summary>
    ''' Builds a separate header. Strings pass through General.StringCopy, the date is copied as a
    ''' value and OrganisationEmetteur gets its own Copy, so disposing the original does not clear
    ''' the copy's organisation. Values pass through the setters again, so the apostrophe rule is
    ''' applied under the flag's current setting. OrganisationEmetteur must not be Nothing when this
    ''' is called.
    ''' </summary>
    Public Function Copy() As FileHeader
      Copy = New FileHeader()
      Copy.CheminFichierDerniereGeneration = General.StringCopy(CheminFichierDerniereGeneration)
      Copy.CheminFichierOrigine = General.StringCopy(CheminFichierOrigine)
      Copy.DateDeCreation = DateDeCreation
      Copy.IdentificationDuMessage = General.StringCopy(IdentificationDuMessage)
      Copy.IdentificationEmetteur = General.StringCopy(IdentificationEmetteur)
      Copy.NomEmetteur = General.StringCopy(NomEmetteur)
      Copy.OrganisationEmetteur = OrganisationEmetteur.Copy()
    End Function

    ''' <summary>
    ''' Disposes the organisation, then drops the strings. Assigning Nothing to a Date gives its
    ''' default, midnight on 1 January of year 1. Any exception is swallowed by the empty Catch.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
      Try
        _organisation.Dispose()
        _strFichierOrigine = Nothing
        _dateDeCreation = Nothing
        _identificationDuMessage = Nothing
        _strNomEmetteur = Nothing
        _strIdentificationEmetteur = Nothing
      Catch
      End Try
    End Sub

  End Class

  Public Class Organisation : Implements IDisposable

    Public Sub New()
      InitialisationVide()
    End Sub

    ''' <summary>
    ''' Resets the twelve address and contact fields to empty through their setters. SIRET is left
    ''' as it is.
    ''' </summary>
    Public Sub InitialisationVide()
      Nom = ""
      Identification = ""
      NumeroContact = ""
      Pays = ""
      Ville = ""
      CodePostal = ""
      Contact = ""
      ChampAdresse1 = ""
      ChampAdresse2 = ""
      ChampAdresse3 = ""
      AdresseEmailContact = ""
      FaxContact = ""
    End Sub

    ''' <summary>
    ''' Creates a separate Organisation field by field, SIRET included. Each string goes through
    ''' General.StringCopy and then the setter, so the apostrophe rule is applied again under the
    ''' flag's current value.
    ''' </summary>
    Public Function Copy() As Organisation
      Copy = New Organisation

      Copy.Nom = General.StringCopy(Nom)
      Copy.Identification = General.StringCopy(Identification)
      Copy.NumeroContact = General.StringCopy(NumeroContact)
      Copy.Pays = General.StringCopy(Pays)
      Copy.Ville = General.StringCopy(Ville)
      Copy.CodePostal = General.StringCopy(CodePostal)
      Copy.Contact = General.StringCopy(Contact)
      Copy.ChampAdresse1 = General.StringCopy(ChampAdresse1)
      Copy.ChampAdresse2 = General.StringCopy(ChampAdresse2)
      Copy.ChampAdresse3 = General.StringCopy(ChampAdresse3)
      Copy.AdresseEmailContact = General.StringCopy(AdresseEmailContact)
      Copy.FaxContact = General.StringCopy(FaxContact)

      Copy.SIRET = General.StringCopy(SIRET)
    End Function

    ''' <summary>
    ''' Sets all thirteen strings, SIRET included, to Nothing through the setters, which store
    ''' Nothing unchanged. The getters then return Nothing rather than empty strings.
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
      Nom = Nothing
      Identification = Nothing
      NumeroContact = Nothing
      Pays = Nothing
      Ville = Nothing
      CodePostal = Nothing
      Contact = Nothing
      ChampAdresse1 = Nothing
      ChampAdresse2 = Nothing
      ChampAdresse3 = Nothing
      AdresseEmailContact = Nothing
      FaxContact = Nothing
      SIRET = Nothing
    End Sub

    Private _Nom As String = ""
    Public Property Nom() As String
      Get
        Return _Nom
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _Nom = value
        Else
          _Nom = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _Identification As String = ""
    Public Property Identification() As String
      Get
        Return _Identification
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _Identification = value
        Else
          _Identification = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _Contact As String = ""
    Public Property Contact() As String
      Get
        Return _Contact
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _Contact = value
        Else
          _Contact = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _NumeroContact As String = ""
    Public Property NumeroContact() As String
      Get
        Return _NumeroContact
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _NumeroContact = value
        Else
          _NumeroContact = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _FaxContact As String = ""
    Public Property FaxContact() As String
      Get
        Return _FaxContact
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _FaxContact = value
        Else
          _FaxContact = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _AdresseEmailContact As String = ""
    Public Property AdresseEmailContact() As String
      Get
        Return _AdresseEmailContact
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _AdresseEmailContact = value
        Else
          _AdresseEmailContact = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _ChampAdresse1 As String = ""
    Public Property ChampAdresse1() As String
      Get
        Return _ChampAdresse1
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _ChampAdresse1 = value
        Else
          _ChampAdresse1 = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _ChampAdresse2 As String = ""
    Public Property ChampAdresse2() As String
      Get
        Return _ChampAdresse2
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _ChampAdresse2 = value
        Else
          _ChampAdresse2 = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _ChampAdresse3 As String = ""
    Public Property ChampAdresse3() As String
      Get
        Return _ChampAdresse3
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _ChampAdresse3 = value
        Else
          _ChampAdresse3 = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _CodePostal As String = ""
    Public Property CodePostal() As String
      Get
        Return _CodePostal
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _CodePostal = value
        Else
          _CodePostal = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _Ville As String = ""
    Public Property Ville() As String
      Get
        Return _Ville
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _Ville = value
        Else
          _Ville = value.Replace("'", " ")
        End If
      End Set
    End Property

    Private _Pays As String = ""
    Public Property Pays() As String
      Get
        Return _Pays
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _Pays = value
        Else
          _Pays = value.Replace("'", " ")
        End If
      End Set
    End Property

    ''' <summary>
    ''' Filtered like the other fields. No format or length check is made on the value.
    ''' </summary>
    Private _SIRET As String = ""
    Public Property SIRET() As String
      Get
        Return _SIRET
      End Get
      Set(ByVal value As String)
        If PivotGeneral.IsApostropheAllowed OrElse value Is Nothing Then
          _SIRET = value
        Else
          _SIRET = value.Replace("'", " ")
        End If
      End Set
    End Property

  End Class

End Namespace

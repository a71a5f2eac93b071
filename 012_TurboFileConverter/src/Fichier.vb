''' <summary>
''' Top-level container for one converted file: a header, the list of remises it carries and the
''' input format it came from. The two totals walk the remises and count only those whose issuer
''' domiciliation has IsSeppableSCT set, so they describe the eligible subset rather than the whole
''' file. Dispose tears down the header and every remise and swallows any error.
''' </summary>
Public Class Fichier
    Implements IDisposable

    Private _listOfRemise As List(Of Remise)
    Private _entete As FileHeader
    Private _typeOrigine As General.FormatDeFichierEnEntree

    Public Sub New()
        InitilisateurVide()
    End Sub

    ''' <summary>
    ''' Replaces the list and header with new empty objects without disposing the previous ones. It
    ''' also resets the origin format to CFONB_160_Virements_Ordinaires.
    ''' </summary>
    Public Sub InitilisateurVide()
        _listOfRemise = New List(Of Remise)
        _entete = New FileHeader
        _typeOrigine = General.FormatDeFichierEnEntree.CFONB_160_Virements_Ordinaires
    End Sub

    Public Property ListOfRemise() As List(Of Remise)
        Get
            Return _listOfRemise
        End Get
        Set(ByVal value As List(Of Remise))
            _listOfRemise = value
        End Set
    End Property

    Public Property Entete() As FileHeader
        Get
            Return _entete
        End Get
        Set(ByVal value As FileHeader)
            _entete = value
        End Set
    End Property

    Public Property TypeOrigine() As General.FormatDeFichierEnEntree
        Get
            Return _typeOrigine
        End Get
        Set(ByVal value As General.FormatDeFichierEnEntree)
            _typeOrigine = value
        End Set
    End Property

    ''' <summary>
    ''' Adds Montant only when both the remise's issuer and the transaction's recipient are flagged.
    ''' For example, one flagged remise holding 100 (flagged recipient) and 50 (unflagged recipient)
    ''' gives 100. An empty list gives 0.
    ''' </summary>
    Public Function SommeDeControl() As Decimal
        Dim decSommeDeControl As Decimal
        decSommeDeControl = Decimal.Zero
        For Each objRemise As Remise In ListOfRemise
            If objRemise.DomiciliationBancaireEmetteur.IsSeppableSCT Then
                For Each objTransaction As TransactionInformation In objRemise.ListOfTransaction
                    If objTransaction.DomiciliationBancaireDestinataire.IsSeppableSCT Then
                        decSommeDeControl = Decimal.Add(decSommeDeControl, objTransaction.Montant)
                    End If

                Next
            End If
        Next

        Return decSommeDeControl
    End Function

    Public Function NombreDeTransaction() As Integer
        Dim intCompteur As Integer = 0
        For Each objRemise As Remise In ListOfRemise
            If objRemise.DomiciliationBancaireEmetteur.IsSeppableSCT Then

                ' Counting within a remise is left to Remise.NombreDeTransaction; no recipient
                ' check is made here, unlike SommeDeControl.
                intCompteur += objRemise.NombreDeTransaction()
            End If
        Next
        Return intCompteur
    End Function

    Public Sub Dispose() Implements System.IDisposable.Dispose
        ' The empty Catch means a second Dispose, when _entete is already Nothing, ends silently
        ' instead of throwing.
        Try
            _entete.Dispose()
            For Each objRemise As Remise In _listOfRemise
                objRemise.Dispose()
            Next
            _entete = Nothing
            _listOfRemise.Clear()
            _listOfRemise = Nothing
            _typeOrigine = General.FormatDeFichierEnEntree.CFONB_160_Virements_Ordinaires
        Catch
        End Try
    End Sub
End Class

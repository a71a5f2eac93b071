''' <summary>
''' Holds one accounting entry as mutable properties whose defaults act as unset markers: -1 for
''' integers, empty strings, False flags, zero amounts and the default Date. The parameterless
''' constructor keeps those markers, while the parameterized one fills amount, dates, comment,
''' DosCode, label, piece number, reference and operation code from the caller, with the operation
''' code defaulting to "91". RIB stores whatever is assigned, unchecked.
''' </summary>
Public Class CLSEcriture

    Dim _strRIB As String = String.Empty

    Property ID As Integer = -1


    Property EcrNum As Integer = -1
    Property DosCode As Integer = -1
    Property RelNum As Integer = -1
    Property Ecr05 As Boolean = False
    Dim _intEcrNum04 As Integer = -1
    Property EcrCompl As String = String.Empty
    Property EcrMotifRejet As String = String.Empty
    Property EcrCodeOpe As String = String.Empty
    Property EcrPrev As Integer = -1
    Property CodeOpeInterne As String = String.Empty
    Property DateOpe As Date = Nothing
    Property DateVal As Date = Nothing
    Property EcrLibelle As String = String.Empty
    Property EcrNumPiece As String = String.Empty
    Property EcrEXO As String = String.Empty
    Property EcrRef As String = String.Empty
    Property EcrMontantTransmis As Decimal = 0
    Property EcrDeviseTransmise As String = String.Empty
    Property EcrDMO As String = String.Empty
    Property EcrMontantOrigine As Double = 0
    Property Ecr05Code As String = String.Empty
    Property EcrCommentaire As Boolean = False
    Property PasseDansRappro As Boolean = False
    Property Rapproche As Boolean = False
    Property SocCode As Integer = -1
    Property SocNom As String = String.Empty
    Property DosIntitule As String = String.Empty

    ''' <summary>
    ''' RIB du compte bancaire
    ''' </summary>
    Property RIB As String
        Get
            Return _strRIB
        End Get
        Set(ByVal value As String)
            _strRIB = value
        End Set
    End Property

    ''' <summary>
    ''' Données complémentaires en rapport avec l'écriture (hors commentaire)
    ''' </summary>
    Property InfosComplementaires As String = String.Empty

    Public Sub New()
        'Mise en place de valeurs simples
    End Sub

    ''' <summary>
    ''' Création d'une ligne dans E_REL en utilisant les données du comptable
    ''' </summary>
    Public Sub New(ByVal dblMontantPP As Double, ByVal DateOpePP As Date, Optional ByVal strCommentairePP As String = "", Optional ByVal intDosCodePP As Integer = -1, Optional ByVal DateValPP As Date = Nothing, _
                   Optional ByVal strLibellePP As String = "", Optional ByVal strNumeroPiecePP As String = "", Optional ByVal strReferencePP As String = "", Optional ByVal strCodeOpePP As String = "91")
        ' Math.Round to two digits, rounding midpoints to even, is applied before the Double is
        ' widened to Decimal; 10.126 gives 10.13.
        Me.EcrMontantTransmis = Math.Round(dblMontantPP, 2)
        Me.DateOpe = DateOpePP
        Me.EcrCompl = strCommentairePP
        ' EcrCommentaire only ever turns True here; an empty comment leaves it at its default
        ' False.
        If Me.EcrCompl <> "" Then Me.EcrCommentaire = True
        ' An omitted value date arrives as the default Date, so the operation date is reused and
        ' DateVal is never left at the default unless DateOpePP is.
        If DateValPP = Nothing Then
            Me.DateVal = Me.DateOpe
        Else
            Me.DateVal = DateValPP
        End If
        Me.DosCode = intDosCodePP
        Me.EcrLibelle = strLibellePP
        Me.EcrNumPiece = strNumeroPiecePP
        Me.EcrRef = strReferencePP
        Me.EcrCodeOpe = strCodeOpePP
    End Sub

End Class

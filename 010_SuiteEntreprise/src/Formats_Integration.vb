''' <summary>
''' Keeps a serializable list of Definition entries keyed by database path: AjouterAssociation adds
''' an entry only when getAssociation finds none with the same path, compared without regard to
''' case.
''' </summary>
<Serializable()> _
Public Class Formats_Integration
    Private ListeAssociationsParBase As New List(Of Definition)
    ''' <summary>
    ''' Constructeur par défaut
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()

    End Sub

    ''' <summary>
    ''' Constructeur avec reprise de données
    ''' </summary>
    ''' <param name="AssociationParBasePP"></param>
    ''' <remarks></remarks>
    Sub New(ByVal AssociationParBasePP As Generic.List(Of Definition))
        ' The given list is kept by reference, not copied, so the caller's later changes to it
        ' show here.
        ListeAssociationsParBase = AssociationParBasePP
    End Sub

    Public Property Definitions() As Generic.List(Of Definition)
        Get
            Return ListeAssociationsParBase
        End Get
        Set(ByVal Value As Generic.List(Of Definition))
            ListeAssociationsParBase = Value
        End Set
    End Property

    Public Function AjouterAssociation(ByVal AssociationParBasePP As Definition) As Boolean
        ' A duplicate path such as "c:\base.mdb" against "C:\Base.mdb" returns False and leaves
        ' the list unchanged.
        If IsNothing(getAssociation(AssociationParBasePP.CheminBasesDeDonnees)) = True Then
            ListeAssociationsParBase.Add(AssociationParBasePP)
            Return True
        Else
            Return False
        End If
    End Function

    Public Function getAssociation(ByVal strCheminBDD As String) As Definition
        Dim i As Definition

        For Each i In ListeAssociationsParBase
            ' UCase on both sides makes the match case-insensitive, and the first matching entry
            ' is returned.
            If UCase(i.CheminBasesDeDonnees) = UCase(strCheminBDD) Then
                getAssociation = i
                Exit Function
            End If
        Next
        ' Reached only when no entry matches, including when the list is empty.
        Return Nothing
    End Function

End Class

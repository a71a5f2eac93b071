' Stand-in for a case of the bank's telemaintenance server (see Serveur.vb): one customer's
' (serial number's) intervention and the step it has reached.
Public Class Intervention

    ''' <summary>The steps of an intervention, in their order.</summary>
    Public Enum Etapes
        ''' <summary>Opened by the bank; waits for the customer's bases.</summary>
        EnAttenteBases
        ''' <summary>The bases came and were confirmed; the bank repairs them.</summary>
        ReparationBanque
        ''' <summary>The repaired archive waits for the customer.</summary>
        BasesReparees
        ''' <summary>The customer confirmed the reception: the case is closed.</summary>
        Terminee
    End Enum

    Public ReadOnly Numero As String
    Public ReadOnly NumSerie As String
    Public Etape As Etapes = Etapes.EnAttenteBases

    Public Sub New(ByVal Numero As String, ByVal NumSerie As String)
        Me.Numero = Numero
        Me.NumSerie = NumSerie
    End Sub

    ''' <summary>The name under which the program sends the archive: serial, number, ".cry".</summary>
    Public ReadOnly Property NomFichierEnvoye As String
        Get
            Return NumSerie & Numero & ".cry"
        End Get
    End Property

End Class

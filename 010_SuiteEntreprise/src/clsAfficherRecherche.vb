' Keeps one on/off search flag per module screen, shared through the single instance that
' getInstance returns. The flags live in a Hashtable keyed by ListeModule constants. Each public
' Boolean property reads its entry through StatusRecherche and writes it through DefinirRecherche,
' so a property and a direct call on its key see the same value. The private constructor registers
' every key and then calls InitialiserRecherche, which sets all Boolean properties by reflection
' to switch them off. Calling it later with True switches them all on.
Imports System.Reflection
Imports TurboDLL.AccesModules

Friend Class clsAfficherRecherche

#Region " Collection autoPresence "

    ''' <summary>
    ''' Values are Boolean; a key that is absent reads as False through StatusRecherche.
    ''' </summary>
    Private collectionRecherche As Hashtable

#End Region

#Region " Propriétés autoPresence "

    Private Shared instance As clsAfficherRecherche

    ''' <summary>
    ''' The instance is created on first call and the same one is returned afterwards, so a flag set
    ''' anywhere is visible everywhere.
    ''' </summary>
    Public Shared Function getInstance() As clsAfficherRecherche
        If IsNothing(instance) Then
            instance = New clsAfficherRecherche()
        End If

        Return instance
    End Function

    ''' <summary>
    ''' Every flag property below follows this pattern, differing only in its ListeModule key.
    ''' </summary>
    Public Property PORT_PORTEFEUILLE() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE, value)
        End Set
    End Property

    Public Property PORT_CLIENTS() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModulePortefeuille.PORT_CLIENTS)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModulePortefeuille.PORT_CLIENTS, value)
        End Set
    End Property

    Public Property PREL_PRELEVEMENT_EN_ATTENTE() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE, value)
        End Set
    End Property

    Public Property PREL_DESTINATAIRES() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModulePrelevement.PREL_DESTINATAIRES)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModulePrelevement.PREL_DESTINATAIRES, value)
        End Set
    End Property

    ''' <summary>
    ''' The property name differs from its key VIR_VIREMENT_EN_ATTENTE, so code calling
    ''' StatusRecherche or DefinirRecherche directly must use the key.
    ''' </summary>
    Public Property VIR_VIREMENTS_EN_ATTENTE() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE, value)
        End Set
    End Property

    Public Property VIR_BENEFICIAIRES() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModuleVirement.VIR_BENEFICIAIRES)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModuleVirement.VIR_BENEFICIAIRES, value)
        End Set
    End Property

    Public Property REL_ECRITURES() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModuleReleve.REL_ECRITURES)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModuleReleve.REL_ECRITURES, value)
        End Set
    End Property

    Public Property VIREUR_VIREMENT_EN_ATTENTE() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE, value)
        End Set
    End Property

    Public Property VIREUR_BENEFICIAIRES() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES, value)
        End Set
    End Property

    Public Property VIRINT_VIREMENT_EN_ATTENTE() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE, value)
        End Set
    End Property

    Public Property VIRINT_BENEFICIAIRES() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES, value)
        End Set
    End Property

    Public Property MT101_VIREMENT_EN_ATTENTE() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE, value)
        End Set
    End Property

    Public Property MT101_BENEFICIAIRES() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModuleMT101.MT101_BENEFICIAIRES)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModuleMT101.MT101_BENEFICIAIRES, value)
        End Set
    End Property

    Public Property SCT_EN_ATTENTE() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE, value)
        End Set
    End Property

    Public Property SCT_BENEFICIAIRES() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES, value)
        End Set
    End Property

    Public Property SDD_EN_ATTENTE() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE, value)
        End Set
    End Property

    Public Property SDD_DESTINATAIRES() As Boolean
        Get
            Return StatusRecherche(ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES)
        End Get
        Set(ByVal value As Boolean)
            DefinirRecherche(ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Private, so getInstance is the only way to obtain an instance.
    ''' </summary>
    Private Sub New()
        collectionRecherche = New Hashtable()
        ' Hashtable.Add throws on a duplicate key, so these seventeen keys must all differ. The
        ' value added is read through the property, whose lookup finds no entry yet, so
        ' CBool(Nothing) makes each entry start False.
        collectionRecherche.Add(ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE, PORT_PORTEFEUILLE)
        collectionRecherche.Add(ListeModule.ModulePortefeuille.PORT_CLIENTS, PORT_CLIENTS)
        collectionRecherche.Add(ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE, PREL_PRELEVEMENT_EN_ATTENTE)
        collectionRecherche.Add(ListeModule.ModulePrelevement.PREL_DESTINATAIRES, PREL_DESTINATAIRES)
        collectionRecherche.Add(ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE, VIR_VIREMENTS_EN_ATTENTE)
        collectionRecherche.Add(ListeModule.ModuleVirement.VIR_BENEFICIAIRES, VIR_BENEFICIAIRES)
        collectionRecherche.Add(ListeModule.ModuleReleve.REL_ECRITURES, REL_ECRITURES)
        collectionRecherche.Add(ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE, VIREUR_VIREMENT_EN_ATTENTE)
        collectionRecherche.Add(ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES, VIREUR_BENEFICIAIRES)
        collectionRecherche.Add(ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE, VIRINT_VIREMENT_EN_ATTENTE)
        collectionRecherche.Add(ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES, VIRINT_BENEFICIAIRES)
        collectionRecherche.Add(ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE, MT101_VIREMENT_EN_ATTENTE)
        collectionRecherche.Add(ListeModule.ModuleMT101.MT101_BENEFICIAIRES, MT101_BENEFICIAIRES)
        collectionRecherche.Add(ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE, SCT_EN_ATTENTE)
        collectionRecherche.Add(ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES, SCT_BENEFICIAIRES)
        collectionRecherche.Add(ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE, SDD_EN_ATTENTE)
        collectionRecherche.Add(ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES, SDD_DESTINATAIRES)

        ' Sets the seventeen flags to False again through their setters, which replace the entries
        ' added above.
        InitialiserRecherche()
    End Sub

#Region " Get / Set "

    Function StatusRecherche(ByVal strModule As String) As Boolean
        Try
            ' A missing key returns Nothing, which CBool turns into False. A Nothing key, or a
            ' stored value CBool cannot convert, raises an exception that is also reported as
            ' False.
            Return CBool(collectionRecherche.Item(strModule))
        Catch ex As Exception
            Return False
        End Try
    End Function

    Sub DefinirRecherche(ByVal strModule As String, ByVal blnStatus As Boolean)
        ' Adds the key if absent or replaces its value; unlike StatusRecherche, errors here are
        ' not caught.
        collectionRecherche.Item(strModule) = blnStatus
    End Sub

#End Region

#Region " Initialisation "

    ''' <summary>
    ''' Initialisation des différents status de recherche
    ''' </summary>
    Sub InitialiserRecherche(Optional ByVal blnStatus As Boolean = False)
        Try

            ' GetProperties returns only public properties, and the Boolean ones here are exactly
            ' the seventeen flags, so each flag setter runs once with blnStatus.
            For Each p In Me.GetType.GetProperties
                If p.PropertyType Is GetType(Boolean) Then
                    ' The setter writes through DefinirRecherche, so the Hashtable entry is what
                    ' changes.
                    Me.GetType.GetProperty(p.Name).SetValue(Me, blnStatus, Nothing)
                End If
            Next

        Catch ex As Exception
            ' An exception ends the loop, so flags after the failing one keep their old values;
            ' the user sees the message and nothing is rethrown.
            MsgBox("Problème lors de l'execution de InitialiserRecherche()." & vbNewLine & _
                   "Détail : " & ex.Message)
        End Try
    End Sub

#End Region

End Class

' Exposes the configuration settings as shared members, so callers need no instance. Every
' property and method forwards to the CONFIG_SE object returned by CONFIG_SE.getInstance at the
' moment of the call, and the wrapper keeps no state of its own. Reads and writes made here
' therefore share whatever state that object holds with every other user of it. Deserialize and
' Serialize pass their optional file and hashing arguments straight through.
Namespace Global.TurboDLL.GestionFichierXML

    ''' <summary>
    ''' The suite's configuration (Config.XML), as the parts read it: each member acts on the one
    ''' CONFIG_SE that CONFIG_SE.getInstance gives, the same object as the parts' own
    ''' ConfigXMLSe / GConfigXMLSe globals.
    ''' </summary>
    Public NotInheritable Class ConfigXMLSe

        ''' <summary>
        ''' A private constructor with no other constructor means the class cannot be created from
        ''' outside, which is why every member is Shared.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' This fetches the instance on every access and never caches it, so each member acts on
        ''' whatever object getInstance returns at that moment.
        ''' </summary>
        Private Shared ReadOnly Property Config As CONFIG_SE
            Get
                Return CONFIG_SE.getInstance()
            End Get
        End Property

        ''' <summary>
        ''' Each property below reads and writes the CONFIG_SE member of the same name with no
        ''' conversion, so a value set here is seen by all code that uses that instance.
        ''' </summary>
        Public Shared Property FichierConfig As String
            Get
                Return Config.FichierConfig
            End Get
            Set(ByVal value As String)
                Config.FichierConfig = value
            End Set
        End Property

        Public Shared Property NUM_SERIE As String
            Get
                Return Config.NUM_SERIE
            End Get
            Set(ByVal value As String)
                Config.NUM_SERIE = value
            End Set
        End Property

        Public Shared Property GESTION_DES_PROFILS As String
            Get
                Return Config.GESTION_DES_PROFILS
            End Get
            Set(ByVal value As String)
                Config.GESTION_DES_PROFILS = value
            End Set
        End Property

        Public Shared Property ID_UTILISATEUR As String
            Get
                Return Config.ID_UTILISATEUR
            End Get
            Set(ByVal value As String)
                Config.ID_UTILISATEUR = value
            End Set
        End Property

        Public Shared Property PARAMETRAGE_PAR_ADMINISTRATEUR As String
            Get
                Return Config.PARAMETRAGE_PAR_ADMINISTRATEUR
            End Get
            Set(ByVal value As String)
                Config.PARAMETRAGE_PAR_ADMINISTRATEUR = value
            End Set
        End Property

        Public Shared Property PARTAGE_CONFIG As String
            Get
                Return Config.PARTAGE_CONFIG
            End Get
            Set(ByVal value As String)
                Config.PARTAGE_CONFIG = value
            End Set
        End Property

        Public Shared Property CONFIG_PATH As String
            Get
                Return Config.CONFIG_PATH
            End Get
            Set(ByVal value As String)
                Config.CONFIG_PATH = value
            End Set
        End Property

        Public Shared Property SECURISER_CONFIG As String
            Get
                Return Config.SECURISER_CONFIG
            End Get
            Set(ByVal value As String)
                Config.SECURISER_CONFIG = value
            End Set
        End Property

        Public Shared Property TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR As String
            Get
                Return Config.TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR
            End Get
            Set(ByVal value As String)
                Config.TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR = value
            End Set
        End Property

        Public Shared Property CLE As String
            Get
                Return Config.CLE
            End Get
            Set(ByVal value As String)
                Config.CLE = value
            End Set
        End Property

        ''' <summary>
        ''' The setter replaces the collection held by the CONFIG_SE instance with the one given,
        ''' for every other user of that instance.
        ''' </summary>
        Public Shared Property PROFILSCollection As PROFILSCollection
            Get
                Return Config.PROFILSCollection
            End Get
            Set(ByVal value As PROFILSCollection)
                Config.PROFILSCollection = value
            End Set
        End Property

        ''' <summary>
        ''' The index comes entirely from CONFIG_SE.RecupIndexProfils, and the value returned for an
        ''' unknown name is decided there.
        ''' </summary>
        Public Shared Function RecupIndexProfils(ByVal strNomUtilisateur As String) As Integer
            Return Config.RecupIndexProfils(strNomUtilisateur)
        End Function

        Public Shared Sub DeleteProfil(ByVal strNomProfilASupprimer As String)
            Config.DeleteProfil(strNomProfilASupprimer)
        End Sub

        ''' <summary>
        ''' The defaults are forwarded unchanged, so Deserialize() with no arguments calls
        ''' Config.Deserialize(Nothing, True).
        ''' </summary>
        Public Shared Function Deserialize(Optional ByVal strfichierXMLSource As String = Nothing, _
                                    Optional ByVal blnControlHashingPP As Boolean = True) As Boolean
            Return Config.Deserialize(strfichierXMLSource, blnControlHashingPP)
        End Function

        ''' <summary>
        ''' Likewise, Serialize() calls Config.Serialize(Nothing, True); a caller must pass False
        ''' explicitly as the second argument to change the hashing flag.
        ''' </summary>
        Public Shared Sub Serialize(Optional ByVal strfichierXMLCible As String = Nothing, _
                             Optional ByVal blnAjouterHashingPP As Boolean = True)
            Config.Serialize(strfichierXMLCible, blnAjouterHashingPP)
        End Sub

    End Class

End Namespace

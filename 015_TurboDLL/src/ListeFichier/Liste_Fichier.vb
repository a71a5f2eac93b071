Imports System.Xml.Serialization

Namespace ListeFichier

    ''' <summary>
    ''' The list of files that the suite hands to its transmission program (Turbo_Teletransmission)
    ''' to send all at once (/MOPE+) or to sign all at once (/msign): serialized as
    ''' &lt;Liste_Fichier&gt;&lt;Fichier&gt;path&lt;/Fichier&gt;...&lt;/Liste_Fichier&gt; into the program's
    ''' technical log folder (gstrNomFichierXMLToutEnvoyer / gstrNomFichierXMLToutSigner).
    ''' </summary>
    <XmlRoot("Liste_Fichier")>
    Public Class Liste_Fichier
        Inherits List(Of Fichier)
    End Class

End Namespace

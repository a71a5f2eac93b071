''' <summary>
''' What the rules of the mandate references (RegleCreationCI, the conversion of the recipients
''' and the recipient forms) may take from a recipient of direct debits: its code, name, address
''' and contact, its account (bank and branch codes, number, key, branch name), its group and its
''' identification. Every field is a text, "" until it is given.
''' </summary>
Public Class CLSInformationsDestinataire
    Public Property Code As String = ""
    Public Property RaisonSociale As String = ""
    Public Property Adresse As String = ""
    Public Property Complement As String = ""
    Public Property CodePostal As String = ""
    Public Property Ville As String = ""
    Public Property Telephone As String = ""
    Public Property Mail As String = ""
    ''' <summary>The name of the recipient's group (its landmark, DEST_REPERE).</summary>
    Public Property IntituleGroupe As String = ""
    ''' <summary>The reference of the recipient's group.</summary>
    Public Property ReferenceGroupe As String = ""
    ''' <summary>The label of the recipient's group (its remittance information).</summary>
    Public Property LibelleGroupe As String = ""
    ''' <summary>The branch of the recipient's account.</summary>
    Public Property Domiciliation As String = ""
    Public Property CodeBanque As String = ""
    Public Property CodeGuichet As String = ""
    Public Property NumeroCompte As String = ""
    Public Property CleRib As String = ""
    ''' <summary>The identification of the recipient.</summary>
    Public Property Identifiant As String = ""
End Class

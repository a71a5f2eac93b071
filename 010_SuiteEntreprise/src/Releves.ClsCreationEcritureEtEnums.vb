' Declares the value types and enums of a partial module, plus one routine that writes a currency
' and a decimal count onto a DOMICILIATION_SOCIETE row and then registers a statement type for
' that account. The routine stops before the registration step if the update reports -1.
' ClsCreationEcriture is a separate holder of entry values. It is filled either by its full
' constructor or by its properties, and it starts from "-1" and empty defaults. Option Strict Off
' matters here because the TypeEcriture setter assigns an Integer straight into an enum field,
' which would not compile under strict typing.
Option Strict Off

Imports System.Data.SqlClient
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Module Releves

    ''' <summary>
    ''' Each field is declared with Dim inside a Structure, which makes it Public, and each starts
    ''' as Nothing until assigned.
    ''' </summary>
    Public Structure Correction
        Dim Societe As String
        Dim CompteEmetteur As String
        Dim CompteDepart As String
    End Structure

 


    ''' <summary>
    ''' AucunChoix is -1, outside the 0 to 3 range of the real answers, but a fresh variable of this
    ''' enum defaults to 0, which is Oui, not AucunChoix.
    ''' </summary>
    Public Enum ChoixIntegrationFichier
        AucunChoix = -1
        Oui = 0
        OuiPourTous = 1
        Non = 2
        NonPourTous = 3
    End Enum

  
    '''' <summary>
    '''' Structure permettant de mettre à jour le numéro Emetteur en fonction du Dos_Code 
    '''' dans la table COMPTES_BQE
    '''' </summary>
    '''' <remarks></remarks>
    Structure NoEmetteurDosCode
        ''' <summary>
        ''' These fields are Public because of Dim inside a Structure, so callers can change them
        ''' after construction.
        ''' </summary>
        Dim Dos_Code As Integer
        Dim Application_Code As String
        Dim No_Emetteur As String

        Sub New(ByVal intDos_Code As Integer, ByVal strApplication_Code As String, ByVal strNoEmetteur As String)
            Dos_Code = intDos_Code
            Application_Code = strApplication_Code
            No_Emetteur = strNoEmetteur
        End Sub
    End Structure

   


    ''' <summary>
    ''' None is 0, so an unassigned variable of this type reads as None.
    ''' </summary>
    Public Enum EnumTypeRetourSEPAmail
        None = 0
        P14 = 1
        PSR = 2
        ACK = 3
        VRE = 4
        ENROLL = 5
    End Enum

    ''' <summary>
    ''' The devise goes in as a SQL parameter, and Nothing is turned into an empty string. The
    ''' decimal count and the account id are concatenated into the text. For example, 12 and 2 give
    ''' "DOS_NBDECIMALE='2' WHERE DOS_CODE=12;". Only a result other than -1 reaches
    ''' ReleveAjouterApplication and returns True.
    ''' </summary>
    Private Function ReleveMAJDomiciliationSocieteRemise(ByVal intIDCompte As Integer, ByVal strDevise As String, ByVal intNBDecimale As Integer, ByVal intTypeReleve As Integer) As Boolean

        Dim strRequeteUpdate As String = "UPDATE DOMICILIATION_SOCIETE " _
                        & "SET DOS_DEVISE=@Devise, DOS_NBDECIMALE='" & intNBDecimale _
                        & "' WHERE DOS_CODE=" & intIDCompte & ";"
        Dim lstParametres As New List(Of SqlParameter)
        lstParametres.Add(New SqlParameter("@Devise", If(strDevise, "")))
        If BaseDeDonnees.ExecuterRequete(strRequeteUpdate, ListeModule.ModuleSociete.BDD, True, Nothing, True, -1, lstParametres) = -1 Then Return False

        Call Releve.ReleveAjouterApplication(intIDCompte, intTypeReleve)

        Return True

    End Function

 
    Private Enum testEnroll
        QXBAN = 0
        CustRef = 1
        RaisonSociale = 2
        RaisonSocialeDUsage = 3
    End Enum

    ''' <summary>
    ''' Returns True only for negative values, so -1 gives True and 0 gives False.
    ''' </summary>
    Public Function FindComptePlacement(ByVal intI As Integer) As Boolean
        Return intI < 0
    End Function

End Module
Public Class ClsCreationEcriture

    Public Enum EnumTypeEcriture
        Realisee = 1
        Previsionnelle = 2
    End Enum

    ''' <summary>
    ''' The list and type fields start as the string "-1", and the selected account starts as the
    ''' integer -1. The parameterless constructor keeps these values.
    ''' </summary>
    Private strListeIDSociete As String = "-1"
    Private strListeIDCompte As String = "-1"
    ''' <summary>
    ''' New Date() is Date.MinValue, 01/01/0001, until a constructor or setter replaces it.
    ''' </summary>
    Private dtDateOperation As New Date()
    Private dtDateValeur As New Date()
    Private strTypeOperation As String = "-1"
    ''' <summary>
    ''' Defaults to Previsionnelle (2), the same default used by the full constructor's optional
    ''' argument.
    ''' </summary>
    Private intTypeEcriture As EnumTypeEcriture = EnumTypeEcriture.Previsionnelle
    Private decMontant As Decimal = 0
    Private strLibelle As String = ""
    Private strReference As String = ""
    Private strNumeroPiece As String = ""
    Private strCommentaire As String = ""
    Private strNumReleve As String = ""
    Private intIdCompteSelectionne As Integer = -1

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Each optional argument defaults to its field's initial value, so omitting them leaves the
    ''' same state the parameterless constructor gives. Note that NumReleve comes before Reference
    ''' in the argument order.
    ''' </summary>
    Public Sub New(ByVal strListeIDSocietePP As String, ByVal strListeIDComptePP As String, ByVal dtDateOperationPP As Date, ByVal dtDateValeurPP As Date, ByVal strTypeOperationPP As String, Optional ByVal intTypeEcriturePP As EnumTypeEcriture = EnumTypeEcriture.Previsionnelle, Optional ByVal decMontantPP As Decimal = 0, Optional ByVal strLibellePP As String = "", Optional ByVal strNumRelevePP As String = "", Optional ByVal strReferencePP As String = "", Optional ByVal strNumeroPiecePP As String = "", Optional ByVal strCommentairePP As String = "")

        strListeIDSociete = strListeIDSocietePP
        strListeIDCompte = strListeIDComptePP
        dtDateOperation = dtDateOperationPP
        dtDateValeur = dtDateValeurPP
        strTypeOperation = strTypeOperationPP
        intTypeEcriture = intTypeEcriturePP
        decMontant = decMontantPP
        strLibelle = strLibellePP
        strNumReleve = strNumRelevePP
        strReference = strReferencePP
        strNumeroPiece = strNumeroPiecePP
        strCommentaire = strCommentairePP

    End Sub

    Public Property IdCompteSelectionne() As Integer
        Get
            Return intIdCompteSelectionne
        End Get
        Set(ByVal Value As Integer)
            intIdCompteSelectionne = Value
        End Set
    End Property

    Public Property ListeIDSociete() As String
        Get
            Return strListeIDSociete
        End Get
        Set(ByVal Value As String)
            strListeIDSociete = Value
        End Set
    End Property

    Public Property ListeIDCompte() As String
        Get
            Return strListeIDCompte
        End Get
        Set(ByVal Value As String)
            strListeIDCompte = Value
        End Set
    End Property

    Public Property DateOperation() As Date
        Get
            Return dtDateOperation
        End Get
        Set(ByVal Value As Date)
            dtDateOperation = Value
        End Set
    End Property

    Public Property DateValeur() As Date
        Get
            Return dtDateValeur
        End Get
        Set(ByVal Value As Date)
            dtDateValeur = Value
        End Set
    End Property

    Public Property TypeOperation() As String
        Get
            Return strTypeOperation
        End Get
        Set(ByVal Value As String)
            strTypeOperation = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposed as Integer, so the setter stores any integer without checking it. For example, 3 is
    ''' kept even though no EnumTypeEcriture member has that value.
    ''' </summary>
    Public Property TypeEcriture() As Integer
        Get
            Return intTypeEcriture
        End Get
        Set(ByVal Value As Integer)
            intTypeEcriture = Value
        End Set
    End Property

    Public Property Montant() As Decimal
        Get
            Return decMontant
        End Get
        Set(ByVal Value As Decimal)
            decMontant = Value
        End Set
    End Property

    Public Property Libelle() As String
        Get
            Return strLibelle
        End Get
        Set(ByVal Value As String)
            strLibelle = Value
        End Set
    End Property

    Public Property NumReleve() As String
        Get
            Return strNumReleve
        End Get
        Set(ByVal Value As String)
            strNumReleve = Value
        End Set
    End Property

    Public Property Reference() As String
        Get
            Return strReference
        End Get
        Set(ByVal Value As String)
            strReference = Value
        End Set
    End Property

    Public Property NumeroPiece() As String
        Get
            Return strNumeroPiece
        End Get
        Set(ByVal Value As String)
            strNumeroPiece = Value
        End Set
    End Property

    Public Property Commentaire() As String
        Get
            Return strCommentaire
        End Get
        Set(ByVal Value As String)
            strCommentaire = Value
        End Set
    End Property

End Class

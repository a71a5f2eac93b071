' Describes how an accounting-entry import file is laid out and answers layout questions about it.
' It records whether fields are delimited or fixed-width, which separator is used, and a position,
' size and format for each field kind in EnumChamp. The string constructor fills all of this from
' one of four built-in presets. The "Spécifique" case instead loads a custom layout from an XML
' file. A reader uses the indexed PositionChamp and TailleChamp properties to find a field,
' getChamp or getChampAsEnum to work back from a position to a field, getFormat for the format of
' that field, and getSeparateur to split delimited lines.
Imports System.IO
Imports System.Xml.Serialization
Imports DevExpress.XtraEditors
Imports TurboDLL
Imports SuiteEntreprise.EnumerateursEcrituresComptables
Imports SuiteEntreprise.IntegrationEcrituresComptables

''' <summary>
''' Marked serializable so the whole layout, including the custom DataTable and elements object, can
''' be persisted along with its owner.
''' </summary>
<Serializable()> _
Public Class CLSFormatIntegrationEcritureComptable


#Region "Champs"
    ''' <summary>
    ''' Chooses between the delimited presets, which split on getSeparateur, and the fixed-width
    ''' presets, which pair each position with a size.
    ''' </summary>
    Private _TypeSeparation As EnumTypeSeparationFormat
    Private _LigneEnTete As Boolean

    ''' <summary>
    ''' getSeparateur maps this to the actual character; only the autre value reads
    ''' _strSeparateurSiAutre, whatever the trailing note says.
    ''' </summary>
    Dim _SeparateurDeChamps As EnumSeparator
    Dim _strSeparateurSiAutre As String = String.Empty 'si les EnumSeparator.aucun => ne pas utiliser cet attribut

    Dim _strNomFormat As String = String.Empty

    ''' <summary>
    ''' -1 means no count was set; the "Spécifique" path and the plain constructor leave it there.
    ''' </summary>
    Dim _intNombreDeChampsParLigne As Integer = -1
    Dim _FormatCompte As EnumFormatCompte
    Dim _FormatTypeOperation As EnumFormatTypeOperation
    Dim _strFormatDateOpe As String = String.Empty
    Dim _strFormatDateValeur As String = String.Empty
    ''' <summary>
    ''' Shared by every amount-related field (Montant, MontantDebit, MontantCredit, Signe);
    ''' getFormat hands back this one object for all four.
    ''' </summary>
    Dim _FormatMontant As ClsFormatMontantEcrituresComptables
    Dim _strFormatReference As String = String.Empty
    Dim _strFormatLibelle As String = String.Empty
    Dim _strFormatNumeroPiece As String = String.Empty
    Dim _strFormatCommentaire As String = String.Empty

    ''' <summary>
    ''' Each position/size pair starts at -1, and the presets write -1 again for fields the layout
    ''' lacks. Callers should treat -1 as "field absent", never as a column.
    ''' </summary>
    Dim _intPositionChampCompte As Integer = -1
    Dim _intTailleChampCompte As Integer = -1
    Dim _intPositionChampDateOpe As Integer = -1
    Dim _intTailleChampDateOpe As Integer = -1
    Dim _intPositionChampDateValeur As Integer = -1
    Dim _intTailleChampDateValeur As Integer = -1
    Dim _intPositionChampTypeOperation As Integer = -1
    Dim _intTailleChampTypeOperation As Integer = -1
    Dim _intPositionChampLibelle As Integer = -1
    Dim _intTailleChampLibelle As Integer = -1
    Dim _intPositionChampReference As Integer = -1
    Dim _intTailleChampReference As Integer = -1
    Dim _intPositionChampNumeroDePiece As Integer = -1
    Dim _intTailleChampNumeroDePiece As Integer = -1
    Dim _intPositionChampCommentaire As Integer = -1
    Dim _intTailleChampCommentaire As Integer = -1

    ''' <summary>
    ''' No preset in this class sets the separate debit and credit fields; each preset uses a single
    ''' Montant plus a Signe field instead.
    ''' </summary>
    Dim _intPositionChampMontantDebit As Integer = -1
    Dim _intTailleChampMontantDebit As Integer = -1
    Dim _intPositionChampMontantCredit As Integer = -1
    Dim _intTailleChampMontantCredit As Integer = -1
    Dim _intPositionChampMontant As Integer = -1
    Dim _intTailleChampMontant As Integer = -1
    ''' <summary>
    ''' The only preset that sets Devise is the "SAGE 1000" one, at position 8 with size 3.
    ''' </summary>
    Dim _intPositionChampDevise As Integer = -1
    Dim _intTailleChampDevise As Integer = -1
    Dim _intPositionChampSigne As Integer = -1
    Dim _intTailleChampSigne As Integer = -1

    ''' <summary>
    ''' Set only by the "Spécifique" constructor path, and only after both the schema read and the
    ''' payload decode succeed.
    ''' </summary>
    Dim dtCustom As DataTable
    ''' <summary>
    ''' Settings decoded from the custom file's DisplayExpression; stays Nothing whenever dtCustom
    ''' does.
    ''' </summary>
    Dim _elementsCustom As IntegrationEcrituresComptablesElementsABackuperDansLeXML


#End Region
#Region "Accesseurs"
    Property datatableCustom() As DataTable
        Set(ByVal value As DataTable)
            dtCustom = value

        End Set
        Get
            Return dtCustom
        End Get
    End Property
    Property ElementsCustom() As IntegrationEcrituresComptablesElementsABackuperDansLeXML
        Set(ByVal value As IntegrationEcrituresComptablesElementsABackuperDansLeXML)
            _elementsCustom = value

        End Set
        Get
            Return _elementsCustom
        End Get
    End Property
    ''' <summary>
    ''' True in three of the four presets; only the "FORMAT CSV" preset sets it to False.
    ''' </summary>
    Property LigneEnTete() As Boolean
        Set(ByVal value As Boolean)
            _LigneEnTete = value

        End Set
        Get
            Return _LigneEnTete
        End Get
    End Property
    ''' <summary>
    ''' Default property, so instance(EnumChamp.X) reads or writes a field's size. The getter
    ''' returns 0 for a field not listed, while the setter reports it through Erreur, so an unknown
    ''' field reads as size 0 rather than -1.
    ''' </summary>
    Default Property TailleChamp(ByVal champPP As EnumChamp) As Integer
        Get
            Select Case champPP
                Case EnumChamp.Commentaire
                    Return _intTailleChampCommentaire
                Case EnumChamp.Compte
                    Return _intTailleChampCompte
                Case EnumChamp.DateOpe
                    Return _intTailleChampDateOpe
                Case EnumChamp.DateValeur
                    Return _intTailleChampDateValeur
                Case EnumChamp.Libelle
                    Return _intTailleChampLibelle
                Case EnumChamp.MontantCredit
                    Return _intTailleChampMontantCredit
                Case EnumChamp.Montant
                    Return _intTailleChampMontant
                Case EnumChamp.MontantDebit
                    Return _intTailleChampMontantDebit
                Case EnumChamp.NumeroDePiece
                    Return _intTailleChampNumeroDePiece
                Case EnumChamp.Reference
                    Return _intTailleChampReference
                Case EnumChamp.Signe
                    Return _intTailleChampSigne
                Case EnumChamp.Devise
                    Return _intTailleChampDevise
                Case EnumChamp.TypeOpe
                    Return _intTailleChampTypeOperation

                ' 0 here is distinct from the -1 "absent" marker the listed fields default to.
                Case Else
                    Return 0
            End Select
        End Get
        Set(ByVal value As Integer)
            Select Case champPP
                Case EnumChamp.Commentaire
                    _intTailleChampCommentaire = value
                Case EnumChamp.Compte
                    _intTailleChampCompte = value
                Case EnumChamp.DateOpe
                    _intTailleChampDateOpe = value
                Case EnumChamp.DateValeur
                    _intTailleChampDateValeur = value
                Case EnumChamp.Libelle
                    _intTailleChampLibelle = value
                Case EnumChamp.Montant
                    _intTailleChampMontant = value
                Case EnumChamp.MontantCredit
                    _intTailleChampMontantCredit = value
                Case EnumChamp.MontantDebit
                    _intTailleChampMontantDebit = value
                Case EnumChamp.NumeroDePiece
                    _intTailleChampNumeroDePiece = value
                Case EnumChamp.Reference
                    _intTailleChampReference = value
                Case EnumChamp.Signe
                    _intTailleChampSigne = value
                Case EnumChamp.Devise
                    _intTailleChampDevise = value
                Case EnumChamp.TypeOpe
                    _intTailleChampTypeOperation = value

                ' Unknown fields are reported rather than ignored, and no field is changed.
                Case Else
                    Erreur(Nothing, "champ inconnu")
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Same field-to-backing-field mapping as TailleChamp, but not the default property, so it must
    ''' be named explicitly.
    ''' </summary>
    Property PositionChamp(ByVal champPP As EnumChamp) As Integer
        Get
            Select Case champPP
                Case EnumChamp.Commentaire
                    Return _intPositionChampCommentaire
                Case EnumChamp.Compte
                    Return _intPositionChampCompte
                Case EnumChamp.DateOpe
                    Return _intPositionChampDateOpe
                Case EnumChamp.DateValeur
                    Return _intPositionChampDateValeur
                Case EnumChamp.Libelle
                    Return _intPositionChampLibelle
                Case EnumChamp.MontantCredit
                    Return _intPositionChampMontantCredit
                Case EnumChamp.Montant
                    Return _intPositionChampMontant
                Case EnumChamp.MontantDebit
                    Return _intPositionChampMontantDebit
                Case EnumChamp.NumeroDePiece
                    Return _intPositionChampNumeroDePiece
                Case EnumChamp.Reference
                    Return _intPositionChampReference
                Case EnumChamp.Signe
                    Return _intPositionChampSigne
                Case EnumChamp.Devise
                    Return _intPositionChampDevise
                Case EnumChamp.TypeOpe
                    Return _intPositionChampTypeOperation

                ' As in TailleChamp, an unlisted field reads as 0, not -1.
                Case Else
                    Return 0
            End Select
        End Get
        Set(ByVal value As Integer)
            Select Case champPP
                Case EnumChamp.Commentaire
                    _intPositionChampCommentaire = value
                Case EnumChamp.Compte
                    _intPositionChampCompte = value
                Case EnumChamp.DateOpe
                    _intPositionChampDateOpe = value
                Case EnumChamp.DateValeur
                    _intPositionChampDateValeur = value
                Case EnumChamp.Libelle
                    _intPositionChampLibelle = value
                Case EnumChamp.Montant
                    _intPositionChampMontant = value
                Case EnumChamp.MontantCredit
                    _intPositionChampMontantCredit = value
                Case EnumChamp.MontantDebit
                    _intPositionChampMontantDebit = value
                Case EnumChamp.NumeroDePiece
                    _intPositionChampNumeroDePiece = value
                Case EnumChamp.Reference
                    _intPositionChampReference = value
                Case EnumChamp.Signe
                    _intPositionChampSigne = value
                Case EnumChamp.Devise
                    _intPositionChampDevise = value
                Case EnumChamp.TypeOpe
                    _intPositionChampTypeOperation = value

                Case Else
                    Erreur(Nothing, "champ inconnu")
            End Select
        End Set
    End Property
#End Region

    Public Property FormatCommentaire() As String
        Set(ByVal value As String)
            _strFormatCommentaire = value

        End Set
        Get
            Return _strFormatCommentaire

        End Get
    End Property

    Public Property FormatNumeroDePiece() As String
        Set(ByVal value As String)
            _strFormatNumeroPiece = value

        End Set
        Get
            Return _strFormatNumeroPiece
        End Get
    End Property
    Public Property FormatLibelle() As String
        Set(ByVal value As String)
            _strFormatLibelle = value

        End Set
        Get
            Return _strFormatLibelle
        End Get
    End Property

    Public Property FormatReference() As String
        Set(ByVal value As String)
            _strFormatReference = value

        End Set
        Get
            Return _strFormatReference
        End Get
    End Property

    Public Property FormatMontant() As ClsFormatMontantEcrituresComptables
        Set(ByVal value As ClsFormatMontantEcrituresComptables)
            _FormatMontant = value
        End Set
        Get
            Return _FormatMontant
        End Get
    End Property



    Public Property FormatDateValeur() As String
        Set(ByVal value As String)
            _strFormatDateValeur = value
        End Set
        Get
            Return _strFormatDateValeur
        End Get
    End Property

    ''' <summary>
    ''' Backs the operation date (_strFormatDateOpe); the value date has its own FormatDateValeur.
    ''' </summary>
    Public Property FormatDate() As String
        Set(ByVal value As String)
            _strFormatDateOpe = value
        End Set
        Get
            Return _strFormatDateOpe
        End Get
    End Property
    Public Property FormatTypeOperation() As EnumFormatTypeOperation
        Set(ByVal value As EnumFormatTypeOperation)
            _FormatTypeOperation = value
        End Set
        Get
            Return _FormatTypeOperation
        End Get
    End Property

    Public Property FormatCompte() As EnumFormatCompte
        Set(ByVal value As EnumFormatCompte)
            _FormatCompte = value
        End Set
        Get
            Return _FormatCompte
        End Get
    End Property
    Public Property NombreDeChampsParLigne() As Integer
        Set(ByVal value As Integer)
            _intNombreDeChampsParLigne = value
        End Set
        Get
            Return _intNombreDeChampsParLigne
        End Get
    End Property

    Public Property NomFormat() As String
        Set(ByVal value As String)
            _strNomFormat = value
        End Set
        Get
            Return _strNomFormat
        End Get
    End Property

    ''' <summary>
    ''' Read only by getSeparateur, and only when SeparateurDeChamps is EnumSeparator.autre.
    ''' </summary>
    Public Property SeparateurSiAutre() As String
        Set(ByVal value As String)
            _strSeparateurSiAutre = value
        End Set
        Get
            Return _strSeparateurSiAutre
        End Get
    End Property

    Public Property SeparateurDeChamps() As EnumSeparator
        Set(ByVal value As EnumSeparator)
            _SeparateurDeChamps = value
        End Set
        Get
            Return _SeparateurDeChamps
        End Get
    End Property

    Public Property TypeSeparation() As EnumTypeSeparationFormat
        Set(ByVal value As EnumTypeSeparationFormat)
            _TypeSeparation = value
        End Set
        Get
            Return _TypeSeparation
        End Get
    End Property

    ''' <summary>
    ''' Leaves every field at its initializer, with -1 positions and sizes and empty format strings.
    ''' A parameterless constructor is also what XML serialization needs to rebuild an instance.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Builds a layout from a preset name. An unrecognised name, or any early exit in the
    ''' "Spécifique" path, leaves the object as the empty constructor made it.
    ''' </summary>
    Public Sub New(ByVal strTypeFormatPP As String)
        ' Chains to the empty constructor before applying the chosen preset.
        Me.New()

        Select Case strTypeFormatPP
            Case "Spécifique"
                Dim dt As New DataTable
                Dim cheminFichier As String = IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, "FormatIntegrationEcrituresComptables.xml")
                ' A data folder without a format of its own reads the plain one shipped beside the
                ' program (Donnees), the one the customisation form shows when it finds none.
                If Not File.Exists(cheminFichier) Then cheminFichier = IO.Path.Combine(My.Application.Info.DirectoryPath, "Donnees", "FormatIntegrationEcrituresComptables.xml")

                ' If neither the data-folder file nor the fallback exists, the constructor returns
                ' silently with datatableCustom and ElementsCustom still Nothing.
                Try
                    If Not File.Exists(cheminFichier) Then
                        Exit Sub
                    End If

                    ' Only the schema is read, not rows. The layout data travels in the table's
                    ' DisplayExpression, which the next block decodes.
                    dt.ReadXmlSchema(cheminFichier)

                Catch ex As Exception

                    ' A schema failure is both logged and shown to the user, unlike the decode
                    ' failure below, which is only logged.
                    TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la lecture du format XML : " + cheminFichier + vbNewLine + ex.Message + ex.StackTrace)
                    XtraMessageBox.Show("Erreur lors de la lecture du format XML : " + ex.Message + ex.StackTrace, "Erreur lors de la lecture du format XML", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try


                Dim elements3 As IntegrationEcrituresComptablesElementsABackuperDansLeXML
                Try
                    ' Single quotes are stripped from DisplayExpression before General.FromBase64
                    ' turns it back into XML text, which is then deserialised into the elements
                    ' type.
                    Dim strXML As String = General.FromBase64(dt.DisplayExpression.Replace("'", ""))

                    elements3 = General.DeserializeXMLToObject(strXML, GetType(IntegrationEcrituresComptablesElementsABackuperDansLeXML))
                Catch ex As Exception
                    TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la lecture du format XML : " + cheminFichier + vbNewLine + ex.Message + ex.StackTrace)
                    Exit Sub
                End Try
                ' Both properties are assigned together only after every step has succeeded.
                ' Testing either for Nothing therefore tells whether the custom layout loaded.
                ' This path sets no separator, positions or formats on the object itself.
                Me.datatableCustom = dt
                Me.ElementsCustom = elements3
                Return
            Case "FORMAT CSV"
                ' Delimited preset: positions here are field indexes counted from 1, and no sizes
                ' are set, so TailleChamp stays -1 for every field.
                SeparateurDeChamps = EnumSeparator.pointvirgule
                NombreDeChampsParLigne = 9
                NomFormat = "FORMAT CSV"
                TypeSeparation = EnumTypeSeparationFormat.Delimite
                FormatCompte = EnumFormatCompte.Numero
                FormatTypeOperation = EnumFormatTypeOperation.Texte
                Me.FormatCommentaire = "texte"
                Me.FormatLibelle = "texte"
                Me.FormatNumeroDePiece = "texte"
                Me.FormatReference = "texte"
                Me.FormatDate = "jjmmaaaa"
                Me.FormatDateValeur = "jjmmaaaa"
                Me.LigneEnTete = False
                ' The two single-entry arrays repeat the Montant (4) and Signe (3) positions set
                ' below. Moving either field means updating the matching array too.
                Me.FormatMontant = New ClsFormatMontantEcrituresComptables(",", "", New Integer() {4}, New Integer() {3}, "C", "D", 1)
                ' Commentaire sits at 10 although NombreDeChampsParLigne is 9 just above.
                Me.PositionChamp(EnumChamp.Commentaire) = 10
                Me.PositionChamp(EnumChamp.Compte) = 1
                Me.PositionChamp(EnumChamp.DateOpe) = 6
                Me.PositionChamp(EnumChamp.NumeroDePiece) = 7
                ' DateOpe and DateValeur share field 6, so getChamp(6) and getChampAsEnum(6)
                ' report DateOpe, which their Select Case tests first.
                Me.PositionChamp(EnumChamp.DateValeur) = 6
                Me.PositionChamp(EnumChamp.Libelle) = 5
                Me.PositionChamp(EnumChamp.Reference) = 8
                Me.PositionChamp(EnumChamp.TypeOpe) = 2
                Me.PositionChamp(EnumChamp.Montant) = 4
                Me.PositionChamp(EnumChamp.Signe) = 3

            ' Fixed-width preset: every field has a start column and a size, and a field covers
            ' start through start + size - 1. For example, DateOpe at 4 with size 6 covers columns
            ' 4–9, which fits the six-character "jjmmaa" date format.
            Case "SAGE COMPTA 100"
                Me.LigneEnTete = True
                SeparateurDeChamps = EnumSeparator.aucun
                NombreDeChampsParLigne = 7
                NomFormat = "SAGE COMPTA 100"
                TypeSeparation = EnumTypeSeparationFormat.LargeurFixe
                FormatCompte = EnumFormatCompte.Numero
                FormatTypeOperation = EnumFormatTypeOperation.Autre
                Me.FormatCommentaire = "texte"
                Me.FormatLibelle = "texte"
                Me.FormatNumeroDePiece = "texte"
                Me.FormatReference = "texte"
                Me.FormatDate = "jjmmaa"
                Me.FormatDateValeur = "jjmmaa"
                ' The arrays hold inclusive start/end columns of Montant and Signe. Montant at 86
                ' with size 19 gives 86–104, and Signe at 84 with size 1 gives 84–84. Both must
                ' change whenever those positions or sizes change.
                Me.FormatMontant = New ClsFormatMontantEcrituresComptables(".", "", New Integer() {86, 104}, New Integer() {84, 84}, "C", "D", 1)

                ' Absent fields get -1 for both position and size, matching the field defaults.
                Me.PositionChamp(EnumChamp.Commentaire) = -1
                Me.TailleChamp(EnumChamp.Commentaire) = -1

                Me.PositionChamp(EnumChamp.Compte) = 1
                Me.TailleChamp(EnumChamp.Compte) = 2

                Me.PositionChamp(EnumChamp.DateOpe) = 4
                Me.TailleChamp(EnumChamp.DateOpe) = 6

                ' Covers columns 108–114, past the end of the amount.
                Me.PositionChamp(EnumChamp.NumeroDePiece) = 108
                Me.TailleChamp(EnumChamp.NumeroDePiece) = 7


                Me.PositionChamp(EnumChamp.DateValeur) = 4
                Me.TailleChamp(EnumChamp.DateValeur) = 6

                Me.PositionChamp(EnumChamp.Libelle) = 52
                Me.TailleChamp(EnumChamp.Libelle) = 25

                Me.PositionChamp(EnumChamp.Reference) = -1
                Me.TailleChamp(EnumChamp.Reference) = -1

                Me.PositionChamp(EnumChamp.TypeOpe) = 12
                Me.TailleChamp(EnumChamp.TypeOpe) = 2

                ' Positions and sizes for Montant and Signe are set in separate pairs below but
                ' must stay consistent with the FormatMontant arrays above.
                Me.PositionChamp(EnumChamp.Montant) = 86
                Me.PositionChamp(EnumChamp.Signe) = 84

                Me.TailleChamp(EnumChamp.Montant) = 19
                Me.TailleChamp(EnumChamp.Signe) = 1

            ' Second fixed-width preset, with its sign field two columns wide.
            Case "POSTE BANQUE"
                Me.LigneEnTete = True

                SeparateurDeChamps = EnumSeparator.aucun
                NombreDeChampsParLigne = 7
                NomFormat = "POSTE BANQUE"
                TypeSeparation = EnumTypeSeparationFormat.LargeurFixe
                FormatCompte = EnumFormatCompte.Numero
                FormatTypeOperation = EnumFormatTypeOperation.Autre
                Me.FormatCommentaire = "texte"
                Me.FormatLibelle = "texte"
                Me.FormatNumeroDePiece = "texte"
                Me.FormatReference = "texte"
                Me.FormatDate = "jj/mm/aaaa"
                Me.FormatDateValeur = "jj/mm/aaaa"
                ' As in the preset above, the arrays are inclusive spans. Montant at 41 with size
                ' 10 gives 41–50, and Signe at 51 with size 2 gives 51–52.
                Me.FormatMontant = New ClsFormatMontantEcrituresComptables(",", "", New Integer() {41, 50}, New Integer() {51, 52}, "1", "-1", 1)

                Me.PositionChamp(EnumChamp.Commentaire) = -1
                Me.TailleChamp(EnumChamp.Commentaire) = -1

                Me.PositionChamp(EnumChamp.Compte) = 31
                Me.TailleChamp(EnumChamp.Compte) = 10

                ' Size 10 matches the ten-character "jj/mm/aaaa" pattern. DateValeur reads the
                ' same columns.
                Me.PositionChamp(EnumChamp.DateOpe) = 11
                Me.TailleChamp(EnumChamp.DateOpe) = 10


                Me.PositionChamp(EnumChamp.NumeroDePiece) = 1
                Me.TailleChamp(EnumChamp.NumeroDePiece) = 10

                Me.PositionChamp(EnumChamp.DateValeur) = 11
                Me.TailleChamp(EnumChamp.DateValeur) = 10

                Me.PositionChamp(EnumChamp.Libelle) = 61
                Me.TailleChamp(EnumChamp.Libelle) = 60

                Me.PositionChamp(EnumChamp.Reference) = -1
                Me.TailleChamp(EnumChamp.Reference) = -1

                Me.PositionChamp(EnumChamp.TypeOpe) = -1
                Me.TailleChamp(EnumChamp.TypeOpe) = -1

                ' Montant (41–50) sits directly after Compte (31–40), and Signe (51–52) sits
                ' directly after Montant.
                Me.PositionChamp(EnumChamp.Montant) = 41
                Me.PositionChamp(EnumChamp.Signe) = 51

                Me.TailleChamp(EnumChamp.Montant) = 10
                Me.TailleChamp(EnumChamp.Signe) = 2

            ' Delimited preset with 19 fields; Devise is its only field given a size.
            Case "SAGE 1000"
                SeparateurDeChamps = EnumSeparator.pointvirgule
                NombreDeChampsParLigne = 19
                NomFormat = "SAGE 1000"
                TypeSeparation = EnumTypeSeparationFormat.Delimite
                FormatCompte = EnumFormatCompte.Numero
                FormatTypeOperation = EnumFormatTypeOperation.Texte
                Me.FormatCommentaire = "texte"
                Me.FormatLibelle = "texte"
                Me.FormatNumeroDePiece = "texte"
                Me.FormatReference = "texte"
                Me.FormatDate = "jj/mm/aaaa"
                Me.FormatDateValeur = "jj/mm/aaaa"
                Me.LigneEnTete = True
                ' {7} and {9} repeat the Montant and Signe positions set below.
                Me.FormatMontant = New ClsFormatMontantEcrituresComptables(".", "", New Integer() {7}, New Integer() {9}, "C", "D", 1)

                Me.PositionChamp(EnumChamp.Devise) = 8
                Me.TailleChamp(EnumChamp.Devise) = 3

                Me.PositionChamp(EnumChamp.Commentaire) = 16
                Me.PositionChamp(EnumChamp.Compte) = 4
                Me.PositionChamp(EnumChamp.DateOpe) = 2
                Me.PositionChamp(EnumChamp.NumeroDePiece) = 12
                Me.PositionChamp(EnumChamp.DateValeur) = 14
                Me.PositionChamp(EnumChamp.Libelle) = 11
                ' Shares index 12 with NumeroDePiece, so a reverse lookup of 12 yields
                ' NumeroDePiece, because getChamp and getChampAsEnum test it before Reference.
                Me.PositionChamp(EnumChamp.Reference) = 12
                Me.PositionChamp(EnumChamp.TypeOpe) = 13
                Me.PositionChamp(EnumChamp.Montant) = 7
                Me.PositionChamp(EnumChamp.Signe) = 9
            ' The message is shown and the object keeps its defaults; no exception reaches the
            ' caller.
            Case Else
                XtraMessageBox.Show("Format " + strTypeFormatPP + " non géré actuellement.", "Format non géré", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select


    End Sub
    ''' <summary>
    ''' Reverse lookup from a position to a field. Select Case takes the first matching arm, so
    ''' shared positions resolve in the order listed here. When nothing matches, the result is the
    ''' enum value 0.
    ''' </summary>
    Public Function getChampAsEnum(ByVal intPositionPP As Integer) As EnumChamp

        ' -1 can also match. With the "FORMAT CSV" preset, the first arm still at -1 is
        ' MontantDebit, so getChampAsEnum(-1) returns MontantDebit.
        Select Case intPositionPP
            Case _intPositionChampCommentaire
                Return EnumChamp.Commentaire
            Case _intPositionChampCompte
                Return EnumChamp.Compte
            Case _intPositionChampDateOpe
                Return EnumChamp.DateOpe
            Case _intPositionChampDateValeur
                Return EnumChamp.DateValeur
            Case _intPositionChampLibelle
                Return EnumChamp.Libelle
            Case _intPositionChampNumeroDePiece
                Return EnumChamp.NumeroDePiece
            Case _intPositionChampReference
                Return EnumChamp.Reference
            Case _intPositionChampTypeOperation
                Return EnumChamp.TypeOpe
            Case _intPositionChampMontantDebit
                Return EnumChamp.MontantDebit
            Case _intPositionChampMontant
                Return EnumChamp.Montant
            Case _intPositionChampMontantCredit
                Return EnumChamp.MontantCredit
            Case _intPositionChampSigne
                Return EnumChamp.Signe
            Case _intPositionChampDevise
                Return EnumChamp.Devise

            Case Else
        End Select

        ' Reached for any position no arm matches, including 0.
        Return 0
    End Function

    ''' <summary>
    ''' Same lookup order as getChampAsEnum, but returns the field's name. An unmatched position
    ''' yields an empty string instead of a default member.
    ''' </summary>
    Public Function getChamp(ByVal intPositionPP As Integer) As String

        Select Case intPositionPP
            Case _intPositionChampCommentaire
                Return EnumChamp.Commentaire.ToString
            Case _intPositionChampCompte
                Return EnumChamp.Compte.ToString
            Case _intPositionChampDateOpe
                Return EnumChamp.DateOpe.ToString
            Case _intPositionChampDateValeur
                Return EnumChamp.DateValeur.ToString
            Case _intPositionChampLibelle
                Return EnumChamp.Libelle.ToString
            Case _intPositionChampNumeroDePiece
                Return EnumChamp.NumeroDePiece.ToString
            Case _intPositionChampReference
                Return EnumChamp.Reference.ToString
            Case _intPositionChampTypeOperation
                Return EnumChamp.TypeOpe.ToString
            Case _intPositionChampMontantDebit
                Return EnumChamp.MontantDebit.ToString
            Case _intPositionChampMontant
                Return EnumChamp.Montant.ToString
            Case _intPositionChampMontantCredit
                Return EnumChamp.MontantCredit.ToString
            Case _intPositionChampSigne
                Return EnumChamp.Signe.ToString
            Case _intPositionChampDevise
                Return EnumChamp.Devise.ToString

            Case Else
        End Select

        Return String.Empty
    End Function

#Region "Méthodes de remplissage"


    ''' <summary>
    ''' Maps SeparateurDeChamps to the text to split on. For example, pointvirgule gives ";". The
    ''' aucun value and unlisted values give an empty string, which is what the fixed-width presets
    ''' use.
    ''' </summary>
    Public Function getSeparateur() As String
        Select Case _SeparateurDeChamps
            Case EnumSeparator.aucun
                Return String.Empty
            ' Only here does SeparateurSiAutre take effect, and it is returned as stored.
            Case EnumSeparator.autre
                Return _strSeparateurSiAutre
            Case EnumSeparator.barredusix
                Return "-"
            Case EnumSeparator.diese
                Return "#"
            Case EnumSeparator.point
                Return "."
            Case EnumSeparator.pointvirgule
                Return ";"
            Case EnumSeparator.tabulation
                Return vbTab
            Case EnumSeparator.virgule
                Return ","
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' The result's type depends on the field, so callers must cast per field. Text and date fields
    ''' give a String, Compte gives EnumFormatCompte, TypeOpe gives EnumFormatTypeOperation, and the
    ''' amount fields give the ClsFormatMontantEcrituresComptables object.
    ''' </summary>
    Public Function getFormat(ByVal ChampDemande As EnumChamp) As Object

        Dim objReturn As Object
        Select Case ChampDemande
            Case EnumChamp.Commentaire
                objReturn = _strFormatCommentaire
            Case EnumChamp.Compte
                objReturn = FormatCompte
            Case EnumChamp.DateOpe
                objReturn = _strFormatDateOpe
            Case EnumChamp.DateValeur
                objReturn = _strFormatDateValeur
            Case EnumChamp.Libelle
                objReturn = _strFormatLibelle
            ' All four amount-related fields share one format object, so changing it through one
            ' field affects them all.
            Case EnumChamp.MontantDebit, EnumChamp.MontantCredit, EnumChamp.Montant, EnumChamp.Signe
                objReturn = _FormatMontant
            Case EnumChamp.NumeroDePiece
                objReturn = _strFormatNumeroPiece
            Case EnumChamp.Reference
                objReturn = _strFormatReference
            Case EnumChamp.TypeOpe
                objReturn = _FormatTypeOperation
            ' Devise and any other unlisted field have no format here and yield Nothing.
            Case Else
                Return Nothing
        End Select

        Return objReturn
    End Function



#End Region

End Class

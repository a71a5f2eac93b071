''' <summary>
''' Builds one object for each of the four mandate states and exposes them both by name and as a
''' list in the order OOFF, FRST, RCUR, FNAL.
''' </summary>
Friend Class clsEtatMandat

    ''' <summary>
    ''' Created together with this object, so each named property and the list refer to the same
    ''' four instances.
    ''' </summary>
    Private objEtatMandatOOFF As New clsEtatMandatOOFF
    Private objEtatMandatFRST As New clsEtatMandatFRST
    Private objEtatMandatRCUR As New clsEtatMandatRCUR
    Private objEtatMandatFNAL As New clsEtatMandatFNAL
    Private lstEtatMandat As List(Of clsBaseEtatMandat)

    Public Sub New()
        lstEtatMandat = New List(Of clsBaseEtatMandat)
        lstEtatMandat.Add(objEtatMandatOOFF)
        lstEtatMandat.Add(objEtatMandatFRST)
        lstEtatMandat.Add(objEtatMandatRCUR)
        lstEtatMandat.Add(objEtatMandatFNAL)
    End Sub

    ''' <summary>
    ''' Returns the live list, which clsGestionEtatMandat scans to turn a code into its label.
    ''' </summary>
    Public ReadOnly Property ListeEtatMandat() As List(Of clsBaseEtatMandat)
        Get
            Return lstEtatMandat
        End Get
    End Property

    Public ReadOnly Property OOFF() As clsEtatMandatOOFF
        Get
            Return objEtatMandatOOFF
        End Get
    End Property

    Public ReadOnly Property FRST() As clsEtatMandatFRST
        Get
            Return objEtatMandatFRST
        End Get
    End Property

    Public ReadOnly Property RCUR() As clsEtatMandatRCUR
        Get
            Return objEtatMandatRCUR
        End Get
    End Property

    Public ReadOnly Property FNAL() As clsEtatMandatFNAL
        Get
            Return objEtatMandatFNAL
        End Get
    End Property

End Class

''' <summary>
''' Holds one term deposit: group, capital, rate, a duration given as a count plus a unit, deposit
''' type, payment mode, and opening and closing dates. It is built in one of two ways. From explicit
''' figures, the opening date is the current moment and the closing date is derived from the
''' duration. From a DataRowView, both dates are read and the duration is derived from their gap.
''' Both constructors fix the payment mode to payment at term.
''' </summary>
Public Class DepotATerme

    ''' <summary>
    ''' -1 stands for no group until a constructor or IdGroupe assigns one.
    ''' </summary>
    Private intIdGroupe As Integer = -1
    Private strID As String = ""
    Private intDuree As Integer = 0
    Private _pasDuree As DateInterval = DateInterval.Day
    Private decCapital As Decimal = 0

    Public Sub New()

    End Sub

    ''' <summary>
    ''' ID becomes a fresh 15-character random string, and Taux is left at 0.
    ''' </summary>
    Public Sub New(ByVal intIdGroupe As Integer, ByVal decCapital As Decimal, ByVal intNbDuree As Integer, ByVal strPasDuree As String, ByVal typeDepot As TypeDepotTerme)
        ID = General.RandomString(15)
        Me.decCapital = decCapital
        Duree = intNbDuree
        ' Only the exact texts JOUR and MOIS map to days and months; any other text, including an
        ' empty one, gives years.
        PasDuree = If(strPasDuree = "JOUR", DateInterval.Day, If(strPasDuree = "MOIS", DateInterval.Month, DateInterval.Year))
        Me.TypeDepot = typeDepot

        'Complement dupliquée
        Me.dtDebut = Now
        Me.ModeVersement = ModeVersementDAT.VersementATerme
        Me.intIdGroupe = intIdGroupe

        ' This has to run after dtDebut is set, because the closing date is that moment plus
        ' intDuree units; for example, Duree 3 with MOIS closes three calendar months after now.
        Select Case PasDuree
            Case DateInterval.Day
                dtCloture = dtDebut.AddDays(intDuree)
            Case DateInterval.Month
                dtCloture = dtDebut.AddMonths(intDuree)
            Case DateInterval.Year
                dtCloture = dtDebut.AddYears(intDuree)
            Case Else
                dtCloture = Date.MinValue
        End Select
    End Sub

    ''' <summary>
    ''' The duration is rebuilt from the gap between DATE_OUVERTURE and DATE_CLOTURE, and ID is not
    ''' read, so it stays empty.
    ''' </summary>
    Public Sub New(ByVal drvDatCourant As DataRowView)
        IdGroupe = CInt(drvDatCourant("ID_GROUPE"))
        ModeVersement = ModeVersementDAT.VersementATerme
        ' A span under 60 days stays in days, so a 45-day gap gives Duree 45 with Day. Longer
        ' spans use DateDiff month counting, which counts month boundaries crossed, so a 90-day
        ' gap crossing three month starts gives Duree 3 with Month.
        If (CDate(drvDatCourant("DATE_CLOTURE")) - CDate(drvDatCourant("DATE_OUVERTURE"))).TotalDays < 60 Then
            'Pas inf à 2 mois : duree en jour
            Duree = CInt(DateDiff("d", CDate(drvDatCourant("DATE_OUVERTURE")), CDate(drvDatCourant("DATE_CLOTURE"))))
            PasDuree = DateInterval.Day
        Else
            'Au delà de 2 mois : duree en mois
            Duree = CInt(DateDiff("m", CDate(drvDatCourant("DATE_OUVERTURE")), CDate(drvDatCourant("DATE_CLOTURE"))))
            PasDuree = DateInterval.Month
        End If

        Taux = CDec(drvDatCourant("TAUX"))
        Capital = CDec(drvDatCourant("CAPITAL"))
        ' PlacementExcedent turns the stored TYPE_DEPOT text into the enum, so the accepted
        ' spellings are defined there.
        TypeDepot = PlacementExcedent.TypeDepotATermeToEnum(CStr(drvDatCourant("TYPE_DEPOT")))
        DateDebut = CDate(drvDatCourant("DATE_OUVERTURE"))
        DateCloture = CDate(drvDatCourant("DATE_CLOTURE"))
    End Sub

    Public Property IdGroupe() As Integer
        Get
            Return intIdGroupe
        End Get
        Set(ByVal value As Integer)
            intIdGroupe = value
        End Set
    End Property

    Public Property ID() As String
        Get
            Return strID
        End Get
        Set(ByVal value As String)
            strID = value
        End Set
    End Property

    Public Property Duree() As Integer
        Get
            Return intDuree
        End Get
        Set(ByVal value As Integer)
            intDuree = value
        End Set
    End Property

    Public Property PasDuree() As DateInterval
        Get
            Return _pasDuree
        End Get
        Set(ByVal value As DateInterval)
            _pasDuree = value
        End Set
    End Property

    Public Property Capital() As Decimal
        Get
            Return decCapital
        End Get
        Set(ByVal value As Decimal)
            decCapital = value
        End Set
    End Property

    Public Property DateDebut() As Date
        Get
            Return dtDebut
        End Get
        Set(ByVal value As Date)
            dtDebut = value
        End Set
    End Property
    Private dtDebut As Date

    Public Property Taux() As Decimal
        Get
            Return decTaux
        End Get
        Set(ByVal value As Decimal)
            decTaux = value
        End Set
    End Property
    Private decTaux As Decimal

    Public Property ModeVersement() As ModeVersementDAT
        Get
            Return _modeVersement
        End Get
        Set(ByVal value As ModeVersementDAT)
            _modeVersement = value
        End Set
    End Property

    Private _modeVersement As ModeVersementDAT
    ''' <summary>
    ''' Within this class only VersementATerme is ever assigned; the other modes can only come from
    ''' callers.
    ''' </summary>
    Public Enum ModeVersementDAT
        VersementMensuel
        VersementTrimestriel
        VersementSemestriel
        VersementAnnuel
        VersementATerme
    End Enum

    Public Property TypeDepot() As TypeDepotTerme
        Get
            Return typeDAT
        End Get
        Set(ByVal value As TypeDepotTerme)
            typeDAT = value
        End Set
    End Property
    Private typeDAT As TypeDepotTerme
    Public Enum TypeDepotTerme
        CDN
        BMT
        DAT
    End Enum

    Public Property DateCloture() As Date
        Get
            Return dtCloture
        End Get
        Set(ByVal value As Date)
            dtCloture = value
        End Set
    End Property
    Private dtCloture As Date
End Class

Imports TurboDLL

''' <summary>
''' The treasury data the balancing and placement jobs hand back (FormAttenteUtilisateur3) and
''' the forms and grids read: the proposed balancing transfers, the surplus placements with their
''' SICAV and term deposit operations, the pivot accounts, and the portfolio of placement
''' solutions they are computed on.
''' </summary>
Partial Module Trésorerie
    Public DataViewVirementsEquilibrage As DataView
    Public DataViewPlacementExcedent As DataView
    Public DataViewOPCVM As DataView
    Public DataViewDAT As DataView
    Public ListeComptePivot As DataView
    Public PortefeuilleCourant As PortefeuilleExcedent

    ''' <summary>The unit of a term as stored (CDN/BMT/DAT_DUREE_PAS, DepotATerme): 0 days, 1 months, 2 years.</summary>
    Public Function PasToSQL(ByVal intIndexPas As Integer) As String
        Select Case intIndexPas
            Case 0 : Return "JOUR"
            Case 1 : Return "MOIS"
            Case Else : Return "AN"
        End Select
    End Function

    ''' <summary>The unit's place in the unit lists (days, months, years); years for any other value.</summary>
    Public Function SQLtoPas(ByVal strPas As String) As Integer
        Select Case strPas
            Case "JOUR" : Return 0
            Case "MOIS" : Return 1
            Case Else : Return 2
        End Select
    End Function

    ''' <summary>The days a term of objNb units lasts from today (months and years as the calendar has them).</summary>
    Public Function NbPasToJour(ByVal objNb As Object, ByVal objPas As Object) As Integer
        Dim intNb As Integer = TurboDLL.General.TransformeCInt(objNb, 0)
        Dim strPas As String = TurboDLL.General.TransformeCStr(objPas, False, True)
        Dim intervalle As DateInterval = If(strPas = "JOUR", DateInterval.Day, If(strPas = "MOIS", DateInterval.Month, DateInterval.Year))
        Return CInt(DateDiff(DateInterval.Day, Today, DateAdd(intervalle, intNb, Today)))
    End Function

    ''' <summary>A certificate of deposit (CDN) lasts from one day to one year.</summary>
    Public Function IsDateCDNValide(ByVal intNb As Integer, Optional ByVal strPas As String = "JOUR") As Boolean
        Dim intJours As Integer = NbPasToJour(intNb, strPas)
        Return intJours >= 1 AndAlso intJours <= NbPasToJour(1, "AN")
    End Function

    ''' <summary>A medium-term note (BMT) lasts one year or more.</summary>
    Public Function IsDateBMTValide(ByVal intNb As Integer, Optional ByVal strPas As String = "JOUR") As Boolean
        Return NbPasToJour(intNb, strPas) >= NbPasToJour(1, "AN")
    End Function

    ''' <summary>A term deposit (DAT) lasts from one month to five years: shorter gives -1, longer 1, within 0.</summary>
    Public Function IsDateDATValide(ByVal intNb As Integer, Optional ByVal strPas As String = "JOUR") As Integer
        Dim intJours As Integer = NbPasToJour(intNb, strPas)
        If intJours < NbPasToJour(1, "MOIS") Then Return -1
        If intJours > NbPasToJour(5, "AN") Then Return 1
        Return 0
    End Function

    ''' <summary>The name of a balancing group.</summary>
    Public Function GetIntituleGroupeDeCompte(ByVal intIdGroupe As Integer) As String
        Return TurboDLL.General.TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleReleve.BDD(), "GROUPE_EQUILIBRAGE", "GROUP_NAME", "ID = " & intIdGroupe, "", Nothing), False, True)
    End Function

End Module

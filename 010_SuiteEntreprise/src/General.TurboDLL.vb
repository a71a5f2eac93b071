''' <summary>
''' The members of TurboDLL.General that the code calls as General.X: this module General hides
''' TurboDLL's for that form, so each one hands on to TurboDLL's, which does the work.
''' </summary>
Partial Module General

    Public Function CutString(ByVal objTexte As Object, ByVal intLongueur As Integer) As String
        Return TurboDLL.General.CutString(objTexte, intLongueur)
    End Function

    Public Function CutString(ByVal objTexte As Object, ByVal intDebut As Integer, ByVal intLongueur As Integer) As String
        Return TurboDLL.General.CutString(objTexte, intDebut, intLongueur)
    End Function

    Public Function FormaterDate(ByVal date1 As Date, Optional ByVal blnAddHeure As Boolean = False) As String
        Return TurboDLL.General.FormaterDate(date1, blnAddHeure)
    End Function

    Public Function ComblerString(ByRef strStringACombler As String, Optional ByVal blnComblerAGauche As Boolean = False, Optional ByVal strStringDeComblement As String = " ", Optional ByVal intTailleMaximumDeLaString As Integer = 6) As String
        Return TurboDLL.General.ComblerString(strStringACombler, blnComblerAGauche, strStringDeComblement, intTailleMaximumDeLaString)
    End Function

    Public Property gstrModuleSelectionne As String
        Get
            Return TurboDLL.General.gstrModuleSelectionne
        End Get
        Set(ByVal value As String)
            TurboDLL.General.gstrModuleSelectionne = value
        End Set
    End Property

End Module

' Defines the XML-serializable shapes of a configuration document: a root NewDataSet holding
' CONFIG_SE entries, a list of company/account code pairs, and a set of access flags stored as
' strings. Each class keeps its data in public fields marked for XmlSerializer and exposes
' matching properties marked XmlIgnore, so every value is written to XML once. Both list classes
' create their backing collection lazily on first access, so callers never find it Nothing. The
' two comma-list methods do not read the instance they are called on; they look up a profile in
' the global GConfigXMLSe and join the codes held in that profile's list.
Option Explicit On 

Imports System.ComponentModel
Imports System.Xml
Imports System.Xml.Serialization

''' <summary>
''' Wraps a SOCIETE_COMPTECollection and forwards enumeration, indexing, counting, adding and
''' removal to it, adding two helpers that flatten a profile's entries into comma-separated strings.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlTypeAttribute(TypeName:="LISTE_SOCIETES_COMPTES")> _
Public Class LISTE_SOCIETES_COMPTES
#Region "Member Collection"
    ''' <summary>
    ''' Because XmlElement sits on the collection field, each item is written as a repeated
    ''' SOCIETE_COMPTE element directly under this type's element, with no wrapper element around
    ''' the list.
    ''' </summary>
    <XmlElement(Type:=GetType(SOCIETE_COMPTE), ElementName:="SOCIETE_COMPTE", IsNullable:=False), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public objSOCIETE_COMPTECollection As SOCIETE_COMPTECollection
    ''' <summary>
    ''' DispId -4 is the COM new-enum identifier, so COM clients can iterate this object as well as
    ''' .NET For Each.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(-4)> Public Function GetEnumerator() As System.Collections.IEnumerator
        Return SOCIETE_COMPTECollection.GetEnumerator()
    End Function
    Public Function Add(ByVal obj As SOCIETE_COMPTE) As SOCIETE_COMPTE
        Return SOCIETE_COMPTECollection.Add(obj)
    End Function
    <XmlIgnore()> Default Public ReadOnly Property Item(ByVal index As Integer) As SOCIETE_COMPTE
        Get
            Return SOCIETE_COMPTECollection.Item(index)
        End Get
    End Property
    <XmlIgnore()> Public ReadOnly Property Count() As Integer
        Get
            Return SOCIETE_COMPTECollection.Count
        End Get
    End Property
    Public Sub Clear()
        SOCIETE_COMPTECollection.Clear()
    End Sub
    ''' <summary>
    ''' Reads the element before removing it, so the removed item can be returned; an out-of-range
    ''' index throws from Item before anything is removed.
    ''' </summary>
    Public Function Remove(ByVal index As Integer) As SOCIETE_COMPTE
        Dim element As SOCIETE_COMPTE = SOCIETE_COMPTECollection.Item(index)
        Me.SOCIETE_COMPTECollection.Remove(element)
        Return element
    End Function
    ''' <summary>
    ''' The argument is cast with CType, so an object of another type throws InvalidCastException
    ''' instead of being silently ignored.
    ''' </summary>
    Public Sub Remove(ByVal obj As Object)
        SOCIETE_COMPTECollection.Remove(CType(obj, SOCIETE_COMPTE))
    End Sub
#End Region

    ''' <summary>
    ''' Returns the DOS_CODE values of one profile's entries, joined by commas. An explicit index
    ''' wins and the name is ignored; with no index, the name is resolved through RecupIndexProfils;
    ''' with neither, the result is "". Exceptions from the lookup or enumeration are not caught
    ''' here and reach the caller.
    ''' </summary>
    Public Function RecupListeComptesAvecVirgules(Optional ByVal intIndexProfilPP As Integer = -1, Optional ByVal strNomUtilisateurPP As String = Nothing) As String
        Dim objEnum As System.Collections.IEnumerator = Nothing
        Dim strListeComptes As String = ""
        Dim i As Integer = 0
        Dim objSE As SOCIETE_COMPTE

        ' VB treats Nothing and "" as equal in string comparison, so an empty user name takes the
        ' second branch and also returns "".
        If intIndexProfilPP = -1 AndAlso strNomUtilisateurPP <> Nothing Then
            intIndexProfilPP = GConfigXMLSe.RecupIndexProfils(strNomUtilisateurPP)
        ElseIf intIndexProfilPP = -1 AndAlso strNomUtilisateurPP = Nothing Then
            Return strListeComptes
        End If

        Try
            ' The source list is the profile's LISTE_SOCIETES_COMPTES inside GConfigXMLSe, not Me,
            ' so the result does not depend on this instance's own entries.
            objEnum = GConfigXMLSe.PROFILSCollection(intIndexProfilPP).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection.GetEnumerator
            While objEnum.MoveNext
                objSE = CType(objEnum.Current, SOCIETE_COMPTE)
                i += 1
                ' The counter i marks the last item, which gets no trailing comma. For example,
                ' codes A, B and C give "A,", then "A,B,", then "A,B,C". An empty collection never
                ' enters the loop and yields "".
                If i <> GConfigXMLSe.PROFILSCollection(intIndexProfilPP).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection.Count Then
                    strListeComptes &= objSE.DOS_CODE & ","
                Else
                    strListeComptes &= objSE.DOS_CODE
                End If
            End While

        Finally
            ' Runs even when enumeration throws. The enumerator is disposed only if it implements
            ' IDisposable, and the type test also skips it when it is still Nothing.
            If TypeOf objEnum Is IDisposable Then DirectCast(objEnum, IDisposable).Dispose()
        End Try
        Return strListeComptes
    End Function
    ''' <summary>
    ''' Same index and name resolution and comma joining as RecupListeComptesAvecVirgules, but
    ''' collects SOC_CODE instead of DOS_CODE. The two methods must be changed together to keep
    ''' their behaviour aligned.
    ''' </summary>
    Public Function RecupListeSocietesAvecVirgules(Optional ByVal intIndexProfilPP As Integer = -1, Optional ByVal strNomUtilisateurPP As String = Nothing) As String
        Dim objEnum As System.Collections.IEnumerator = Nothing
        Dim strListeSoc As String = ""
        Dim i As Integer = 0
        Dim objSE As SOCIETE_COMPTE

        If intIndexProfilPP = -1 AndAlso strNomUtilisateurPP <> Nothing Then
            intIndexProfilPP = GConfigXMLSe.RecupIndexProfils(strNomUtilisateurPP)
        ElseIf intIndexProfilPP = -1 AndAlso strNomUtilisateurPP = Nothing Then
            Return strListeSoc
        End If

        Try
            objEnum = GConfigXMLSe.PROFILSCollection(intIndexProfilPP).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection.GetEnumerator
            While objEnum.MoveNext
                objSE = CType(objEnum.Current, SOCIETE_COMPTE)
                i += 1
                If i <> GConfigXMLSe.PROFILSCollection(intIndexProfilPP).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection.Count Then
                    strListeSoc &= objSE.SOC_CODE & ","
                Else
                    strListeSoc &= objSE.SOC_CODE
                End If
            End While

        Finally
            If TypeOf objEnum Is IDisposable Then DirectCast(objEnum, IDisposable).Dispose()
        End Try
        Return strListeSoc
    End Function


    ''' <summary>
    ''' The getter creates an empty collection when the field is Nothing, which happens for a new
    ''' object or one deserialized without any SOCIETE_COMPTE elements. All the forwarding members
    ''' depend on this to avoid a null reference.
    ''' </summary>
    <XmlIgnore()> Public Property SOCIETE_COMPTECollection() As SOCIETE_COMPTECollection
        Get
            If objSOCIETE_COMPTECollection Is Nothing Then
                objSOCIETE_COMPTECollection = New SOCIETE_COMPTECollection()
            End If
            Return objSOCIETE_COMPTECollection
        End Get
        Set(ByVal value As SOCIETE_COMPTECollection)
            objSOCIETE_COMPTECollection = value
        End Set
    End Property
End Class

''' <summary>
''' One pair of codes; the list methods read SOC_CODE in one case and DOS_CODE in the other.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlTypeAttribute(TypeName:="SOCIETE_COMPTE")> _
Public Class SOCIETE_COMPTE
    ''' <summary>
    ''' With IsNullable False, a field left as Nothing is omitted from the XML rather than written
    ''' as a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="SOC_CODE", IsNullable:=False, DataType:="string"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public objSOC_CODE As String
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="DOS_CODE", IsNullable:=False, DataType:="string"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public objDOS_CODE As String
    ''' <summary>
    ''' XmlIgnore on these wrappers keeps XmlSerializer from writing each value a second time next
    ''' to its backing field.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property SOC_CODE() As String
        Get
            Return Me.objSOC_CODE
        End Get
        Set(ByVal value As String)
            Me.objSOC_CODE = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property DOS_CODE() As String
        Get
            Return Me.objDOS_CODE
        End Get
        Set(ByVal value As String)
            Me.objDOS_CODE = value
        End Set
    End Property
End Class

''' <summary>
''' Eleven access settings, each kept as a string in the XML under its own element name. Each
''' property only reads or writes its field, with no validation or conversion.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlTypeAttribute(TypeName:="AUTORISATIONS")> _
Public Class AUTORISATIONS
    ''' <summary>
    ''' Nothing in this class restricts which string values these fields accept. Values left as
    ''' Nothing are left out of the output because IsNullable is False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_PORT", IsNullable:=False, DataType:="string"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public objACCES_PORT As String
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_VIR", IsNullable:=False, DataType:="string"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public objACCES_VIR As String
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_VIREUR", IsNullable:=False, DataType:="string"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public objACCES_VIREUR As String
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_PREL", IsNullable:=False, DataType:="string"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public objACCES_PREL As String
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_REL", IsNullable:=False, DataType:="string"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public objACCES_REL As String
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_TRANS", IsNullable:=False, DataType:="string"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public objACCES_TRANS As String
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_SOC", IsNullable:=False, DataType:="string"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public objACCES_SOC As String
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_VIRINT", IsNullable:=False, DataType:="string"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public objACCES_VIRINT As String
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_OPESWIFT", IsNullable:=False, DataType:="string"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public objACCES_OPESWIFT As String
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_SCT", IsNullable:=False, DataType:="string"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public objACCES_SCT As String
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_SDD", IsNullable:=False, DataType:="string"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public objACCES_SDD As String
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ACCES_PORT() As String
        Get
            Return Me.objACCES_PORT
        End Get
        Set(ByVal value As String)
            Me.objACCES_PORT = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ACCES_VIR() As String
        Get
            Return Me.objACCES_VIR
        End Get
        Set(ByVal value As String)
            Me.objACCES_VIR = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ACCES_VIREUR() As String
        Get
            Return Me.objACCES_VIREUR
        End Get
        Set(ByVal value As String)
            Me.objACCES_VIREUR = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ACCES_PREL() As String
        Get
            Return Me.objACCES_PREL
        End Get
        Set(ByVal value As String)
            Me.objACCES_PREL = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ACCES_REL() As String
        Get
            Return Me.objACCES_REL
        End Get
        Set(ByVal value As String)
            Me.objACCES_REL = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ACCES_TRANS() As String
        Get
            Return Me.objACCES_TRANS
        End Get
        Set(ByVal value As String)
            Me.objACCES_TRANS = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ACCES_SOC() As String
        Get
            Return Me.objACCES_SOC
        End Get
        Set(ByVal value As String)
            Me.objACCES_SOC = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ACCES_VIRINT() As String
        Get
            Return Me.objACCES_VIRINT
        End Get
        Set(ByVal value As String)
            Me.objACCES_VIRINT = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ACCES_OPESWIFT() As String
        Get
            Return Me.objACCES_OPESWIFT
        End Get
        Set(ByVal value As String)
            Me.objACCES_OPESWIFT = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ACCES_SCT() As String
        Get
            Return Me.objACCES_SCT
        End Get
        Set(ByVal value As String)
            Me.objACCES_SCT = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ACCES_SDD() As String
        Get
            Return Me.objACCES_SDD
        End Get
        Set(ByVal value As String)
            Me.objACCES_SDD = value
        End Set
    End Property

End Class

''' <summary>
''' Root element of the document. The serializer starts here and maps each CONFIG_SE child element
''' into the collection below.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlRootAttribute(ElementName:="NewDataSet", IsNullable:=False)> Public Class NewDataSet
#Region "Member Collection"
''' <summary>
''' The XmlElement mapping makes CONFIG_SE entries direct children of NewDataSet, with no wrapper
''' element around them.
''' </summary>
<XmlElement(Type:=GetType(CONFIG_SE), ElementName:="CONFIG_SE", IsNullable:=False), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public objCONFIG_SECollection As CONFIG_SECollection
<System.Runtime.InteropServices.DispId(-4)> Public Function GetEnumerator() As System.Collections.IEnumerator
    Return CONFIG_SECollection.GetEnumerator()
End Function
Public Function Add(ByVal obj As CONFIG_SE) As CONFIG_SE
    Return CONFIG_SECollection.Add(obj)
End Function
<XmlIgnore()> Default Public ReadOnly Property Item(ByVal index As Integer) As CONFIG_SE
    Get
        Return CONFIG_SECollection.Item(index)
    End Get
End Property
<XmlIgnore()> Public ReadOnly Property Count() As Integer
    Get
        Return CONFIG_SECollection.Count
    End Get
End Property
Public Sub Clear()
    CONFIG_SECollection.Clear()
End Sub
''' <summary>
''' Works like LISTE_SOCIETES_COMPTES.Remove: it fetches the element by index, which throws if the
''' index is out of range, then removes it by reference and returns it.
''' </summary>
Public Function Remove(ByVal index As Integer) As CONFIG_SE
    Dim element As CONFIG_SE = CONFIG_SECollection.Item(index)
    Me.CONFIG_SECollection.Remove(element)
    Return element
End Function
Public Sub Remove(ByVal obj As Object)
    CONFIG_SECollection.Remove(CType(obj, CONFIG_SE))
End Sub
#End Region

''' <summary>
''' Lazily creates the collection so Count, Clear and enumeration work on an empty or freshly
''' deserialized root.
''' </summary>
<XmlIgnore()> Public Property CONFIG_SECollection() As CONFIG_SECollection
    Get
        If objCONFIG_SECollection Is Nothing Then
            objCONFIG_SECollection = New CONFIG_SECollection()
        End If
        Return objCONFIG_SECollection
    End Get
    Set(ByVal value As CONFIG_SECollection)
        objCONFIG_SECollection = value
    End Set
End Property
End Class

' Describes a tax period for XmlSerializer in the pain.001.001.03 namespace through a year (Yr,
' serialized as an xs:date), a TaxRecordPeriod1Code (Tp) and a DatePeriodDetails range (FrToDt).
' Yr and Tp are value types, so each has a Specified flag that the serializer consults and that
' their setters raise. FrToDt is created lazily on first read. YrUtc is a second view of the same
' stored Yr value that converts to and from UTC.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml.Schema


Namespace SCTv4

    <Serializable _
     , EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
   , System.Xml.Serialization.XmlTypeAttribute(TypeName:="TaxPeriod1", _
     [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class TaxPeriod1

        ''' <summary>
        ''' This defaults to the time of construction, but objYrSpecified starts False, so no Yr
        ''' element is written until Yr or YrUtc is assigned. Because DataType is date, only the
        ''' date part of objYr appears in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Yr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
        EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
        > _
        Public objYr As DateTime = DateTime.Now

        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public objYrSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Tp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public objTp As TaxRecordPeriod1Code

        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public objTpSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="FrToDt", IsNullable:=False, Type:=GetType(DatePeriodDetails), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public objFrToDt As DatePeriodDetails


        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Yr() As DateTime
            Get
                Return Me.objYr
            End Get
            Set(ByVal Value As DateTime)
                Me.objYr = Value
                Me.objYrSpecified = True
            End Set
        End Property

        <XmlIgnore()> _
        Public Property YrUtc() As DateTime
            Get
                ' The conversion runs on each read, and ToUniversalTime treats a value of
                ' Unspecified kind as local time.
                Return objYr.ToUniversalTime
            End Get
            Set(ByVal Value As DateTime)
                ' The value is stored as local time, so the date written later can differ from the
                ' UTC date passed in. For example, in a zone one hour ahead of UTC, a value at
                ' 23:30 UTC is stored as 00:30 local on the next day, and that next day is what Yr
                ' serializes.
                objYr = Value.ToLocalTime
                objYrSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Tp() As TaxRecordPeriod1Code
            Get
                Return Me.objTp
            End Get
            Set(ByVal Value As TaxRecordPeriod1Code)
                Me.objTp = Value
                ' As with Yr, assigning objTp directly leaves objTpSpecified False, and no Tp
                ' element is written.
                Me.objTpSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FrToDt() As DatePeriodDetails
            Get
                ' Reading FrToDt while it is unset creates an empty DatePeriodDetails, after which
                ' a FrToDt element is serialized.
                If objFrToDt Is Nothing Then
                    objFrToDt = New DatePeriodDetails()
                End If
                Return Me.objFrToDt
            End Get
            Set(ByVal Value As DatePeriodDetails)
                Me.objFrToDt = Value
            End Set
        End Property
    End Class
End Namespace

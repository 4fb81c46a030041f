' Holds one address record as a WCF data contract. Each public property only stores and returns
' its private field, and DataContractSerializer reads and writes the object solely through the
' properties marked DataMember. Besides the postal parts, the record carries two Guid keys and
' four audit members recording who inserted or modified it and when. No member calls another, so
' properties may be set in any order.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

''' <summary>
''' With no Name or Namespace arguments, the contract name is the class name and its namespace comes
''' from the CLR namespace, so renaming or moving the class changes what clients see on the wire.
''' </summary>
<DataContract()> _
Public Class ChainAddress
    Inherits WICBusinessObject

    ''' <summary>
    ''' These backing fields carry no DataMember, so they are never serialized directly. On
    ''' deserialization the serializer skips constructors, so any member missing from the message
    ''' keeps its default: Guid.Empty for keys, Nothing for strings and DateTime.MinValue for dates.
    ''' </summary>
    Private _ID As Guid
    Private _Chain_ID As Guid
    Private _AddressTypeCd As String
    Private _StreetAddrLine1 As String
    Private _StreetAddrLine2 As String
    Private _Location As String
    Private _Suite As String
    Private _POBox As String
    Private _City As String
    Private _State As String
    Private _ZipCode As String
    Private _ZipPlus4 As String
    Private _CountyNm As String
    Private _InsertStfpID As Guid
    Private _InsertDt As System.DateTime
    Private _ModifyStfpID As Guid
    Private _ModifyDt As System.DateTime

    ''' <summary>
    ''' Each DataMember takes its wire name from the property name. With no Order given, members are
    ''' written alphabetically after any base-class members, so renaming a property breaks existing
    ''' clients without any compile error.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' Chain_ID is a plain Guid with no check, so an unset value reaches callers as Guid.Empty
    ''' rather than raising an error.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property Chain_ID() As Guid
        Get
            Return _Chain_ID
        End Get
        Set(ByVal value As Guid)
            _Chain_ID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property AddressTypeCd() As String
        Get
            Return _AddressTypeCd
        End Get
        Set(ByVal value As String)
            _AddressTypeCd = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property StreetAddrLine1() As String
        Get
            Return _StreetAddrLine1
        End Get
        Set(ByVal value As String)
            _StreetAddrLine1 = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property StreetAddrLine2() As String
        Get
            Return _StreetAddrLine2
        End Get
        Set(ByVal value As String)
            _StreetAddrLine2 = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property Location() As String
        Get
            Return _Location
        End Get
        Set(ByVal value As String)
            _Location = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property Suite() As String
        Get
            Return _Suite
        End Get
        Set(ByVal value As String)
            _Suite = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property POBox() As String
        Get
            Return _POBox
        End Get
        Set(ByVal value As String)
            _POBox = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property City() As String
        Get
            Return _City
        End Get
        Set(ByVal value As String)
            _City = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property State() As String
        Get
            Return _State
        End Get
        Set(ByVal value As String)
            _State = value
        End Set
    End Property

    ''' <summary>
    ''' ZipCode and ZipPlus4 are stored separately and never combined or validated here. A caller
    ''' that wants one string must join them itself, for example "12345" and "6789" into
    ''' "12345-6789".
    ''' </summary>
    <DataMember()> _
    Public Overridable Property ZipCode() As String
        Get
            Return _ZipCode
        End Get
        Set(ByVal value As String)
            _ZipCode = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ZipPlus4() As String
        Get
            Return _ZipPlus4
        End Get
        Set(ByVal value As String)
            _ZipPlus4 = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property CountyNm() As String
        Get
            Return _CountyNm
        End Get
        Set(ByVal value As String)
            _CountyNm = value
        End Set
    End Property

    ''' <summary>
    ''' The four audit members are only stored. Their setters accept whatever is assigned, and
    ''' nothing in this class stamps the staff Guid or the time on insert or update.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal value As Guid)
            _InsertStfpID = value
        End Set
    End Property

    ''' <summary>
    ''' InsertDt keeps the DateTime exactly as given, including its Kind, so whether it holds local
    ''' or UTC time depends on whoever sets it.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As Date)
            _InsertDt = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal value As Guid)
            _ModifyStfpID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ModifyDt() As Date
        Get
            Return _ModifyDt
        End Get
        Set(ByVal value As Date)
            _ModifyDt = value
        End Set
    End Property


End Class

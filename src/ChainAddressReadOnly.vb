' Carries the same address members as ChainAddress, without the insert and modify audit members,
' as a WCF data contract. Every property wraps a private field with no checks and has a public
' setter. DataContractSerializer uses that setter to fill each DataMember property when
' deserializing. No member depends on another, so values may be set in any order.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

''' <summary>
''' Its contract name comes from this class name, so it differs from ChainAddress on the wire even
''' though the shared members have matching names and types.
''' </summary>
<DataContract()> _
Public Class ChainAddressReadOnly
    Inherits WICBusinessObject

    ''' <summary>
    ''' Members absent from an incoming message stay at their defaults, because the serializer runs
    ''' no constructor: Guid.Empty for the two keys and Nothing for every string.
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

    ''' <summary>
    ''' The wire name of each member is its property name. With no Order set, members serialize
    ''' alphabetically, so renaming a property here breaks existing clients.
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

    ''' <summary>
    ''' CountyNm is the last member. Adding or renaming a member here has no effect on ChainAddress,
    ''' so the two classes must be kept in step by hand wherever callers copy values between them.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property CountyNm() As String
        Get
            Return _CountyNm
        End Get
        Set(ByVal value As String)
            _CountyNm = value
        End Set
    End Property

End Class

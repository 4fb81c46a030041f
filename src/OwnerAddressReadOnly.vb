' Carries the same address fields as OwnerAddress, namely the key, the VOwn_ID link, the type code
' and the address parts, but it has no insert or modify audit members. Every property still has a
' public setter over a private field, which data contract deserialization needs to populate
' DataMember properties. The class is a separate type rather than a subclass of OwnerAddress, so
' moving data between the two means copying member by member.
Imports TALMEBEX.Services
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

''' <summary>
''' Member names and types match OwnerAddress one for one, so any mapping code between the two
''' relies on both classes keeping those names in step.
''' </summary>
<DataContract()>
Public Class OwnerAddressReadOnly
    Inherits WICBusinessObject

    Private _ID As Guid
    <DataMember()>
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set
            _ID = Value
        End Set
    End Property

    ''' <summary>
    ''' This is the same Guid link as on OwnerAddress, and Guid.Empty here means it was never
    ''' assigned.
    ''' </summary>
    Private _VOwn_ID As Guid
    <DataMember()>
    Public Overridable Property VOwn_ID() As Guid
        Get
            Return _VOwn_ID
        End Get
        Set
            _VOwn_ID = Value
        End Set
    End Property

    Private _AddressTypeCd As String
    <DataMember()>
    Public Overridable Property AddressTypeCd() As String
        Get
            Return _AddressTypeCd
        End Get
        Set
            _AddressTypeCd = Value
        End Set
    End Property

    Private _StreetAddrLine1 As String
    <DataMember()>
    Public Overridable Property StreetAddrLine1() As String
        Get
            Return _StreetAddrLine1
        End Get
        Set
            _StreetAddrLine1 = Value
        End Set
    End Property

    Private _StreetAddrLine2 As String
    <DataMember()>
    Public Overridable Property StreetAddrLine2() As String
        Get
            Return _StreetAddrLine2
        End Get
        Set
            _StreetAddrLine2 = Value
        End Set
    End Property

    Private _Location As String
    <DataMember()>
    Public Overridable Property Location() As String
        Get
            Return _Location
        End Get
        Set
            _Location = Value
        End Set
    End Property

    Private _Suite As String
    <DataMember()>
    Public Overridable Property Suite() As String
        Get
            Return _Suite
        End Get
        Set
            _Suite = Value
        End Set
    End Property

    Private _POBox As String
    <DataMember()>
    Public Overridable Property POBox() As String
        Get
            Return _POBox
        End Get
        Set
            _POBox = Value
        End Set
    End Property

    Private _City As String
    <DataMember()>
    Public Overridable Property City() As String
        Get
            Return _City
        End Get
        Set
            _City = Value
        End Set
    End Property

    Private _State As String
    <DataMember()>
    Public Overridable Property State() As String
        Get
            Return _State
        End Get
        Set
            _State = Value
        End Set
    End Property

    ''' <summary>
    ''' The value is held as a String so that leading zeros survive, the same as in OwnerAddress.
    ''' </summary>
    Private _ZipCode As String
    <DataMember()>
    Public Overridable Property ZipCode() As String
        Get
            Return _ZipCode
        End Get
        Set
            _ZipCode = Value
        End Set
    End Property

    Private _ZipPlus4 As String
    <DataMember()>
    Public Overridable Property ZipPlus4() As String
        Get
            Return _ZipPlus4
        End Get
        Set
            _ZipPlus4 = Value
        End Set
    End Property

    ''' <summary>
    ''' CountyNm is the final member, and no audit fields follow it.
    ''' </summary>
    Private _CountyNm As String
    <DataMember()>
    Public Overridable Property CountyNm() As String
        Get
            Return _CountyNm
        End Get
        Set
            _CountyNm = Value
        End Set
    End Property

End Class

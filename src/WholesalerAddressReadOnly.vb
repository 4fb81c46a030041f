' Holds the same address fields as WholesalerAddress (ID, Wholesaler_ID, type code, street parts,
' city, state, zip parts and county) but no insert or modify stamps. Every property has a public
' getter and setter over its private field, so an instance can be changed like any other object.
' Only its smaller member set separates it from WholesalerAddress.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class WholesalerAddressReadOnly
    Inherits WICBusinessObject

#Region " Fields "

    Private _ID As Guid
    ''' <summary>
    ''' A Guid, not nullable, so an address read through this type always has an owner value, the
    ''' Guid default if none was set.
    ''' </summary>
    Private _Wholesaler_ID As Guid
    Private _AddressTypeCd As String
    Private _StreetAddrLine1 As String
    Private _StreetAddrLine2 As String
    Private _Location As String
    Private _Suite As String
    Private _POBox As String
    Private _City As String
    Private _State As String
    ''' <summary>
    ''' Stored as a string, so leading zeros survive; ZipCode and ZipPlus4 are independent of each
    ''' other.
    ''' </summary>
    Private _ZipCode As String
    Private _ZipPlus4 As String
    Private _CountyNm As String

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Set by callers; nothing here generates an ID, so a new instance holds the Guid default until
    ''' one is assigned.
    ''' </summary>
    <DataMember()> Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    <DataMember()> Public Overridable Property Wholesaler_ID() As Guid
        Get
            Return _Wholesaler_ID
        End Get
        Set(ByVal value As Guid)
            _Wholesaler_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, with no check that it belongs to a known set of type codes.
    ''' </summary>
    <DataMember()> Public Overridable Property AddressTypeCd() As String
        Get
            Return _AddressTypeCd
        End Get
        Set(ByVal value As String)
            _AddressTypeCd = value
        End Set
    End Property

    <DataMember()> Public Overridable Property StreetAddrLine1() As String
        Get
            Return _StreetAddrLine1
        End Get
        Set(ByVal value As String)
            _StreetAddrLine1 = value
        End Set
    End Property

    <DataMember()> Public Overridable Property StreetAddrLine2() As String
        Get
            Return _StreetAddrLine2
        End Get
        Set(ByVal value As String)
            _StreetAddrLine2 = value
        End Set
    End Property

    <DataMember()> Public Overridable Property Location() As String
        Get
            Return _Location
        End Get
        Set(ByVal value As String)
            _Location = value
        End Set
    End Property

    <DataMember()> Public Overridable Property Suite() As String
        Get
            Return _Suite
        End Get
        Set(ByVal value As String)
            _Suite = value
        End Set
    End Property

    <DataMember()> Public Overridable Property POBox() As String
        Get
            Return _POBox
        End Get
        Set(ByVal value As String)
            _POBox = value
        End Set
    End Property

    <DataMember()> Public Overridable Property City() As String
        Get
            Return _City
        End Get
        Set(ByVal value As String)
            _City = value
        End Set
    End Property

    <DataMember()> Public Overridable Property State() As String
        Get
            Return _State
        End Get
        Set(ByVal value As String)
            _State = value
        End Set
    End Property

    <DataMember()> Public Overridable Property ZipCode() As String
        Get
            Return _ZipCode
        End Get
        Set(ByVal value As String)
            _ZipCode = value
        End Set
    End Property

    <DataMember()> Public Overridable Property ZipPlus4() As String
        Get
            Return _ZipPlus4
        End Get
        Set(ByVal value As String)
            _ZipPlus4 = value
        End Set
    End Property

    ''' <summary>
    ''' Last member. The class carries no InsertStfpID, InsertDt, ModifyStfpID or ModifyDt, so no
    ''' audit data travels with an instance.
    ''' </summary>
    <DataMember()> Public Overridable Property CountyNm() As String
        Get
            Return _CountyNm
        End Get
        Set(ByVal value As String)
            _CountyNm = value
        End Set
    End Property

#End Region

End Class

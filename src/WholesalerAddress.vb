' Holds one wholesaler address as separate strings: type code, two street lines, location, suite,
' PO box, city, state, ZipCode and ZipPlus4 parts, and county name. It also holds its own ID, the
' owning Wholesaler_ID, and insert and modify stamps. It is the element type of the Wholesaler's
' address lists, and every property is a direct accessor with no formatting or validation.
' WholesalerAddressReadOnly has the same address fields without the stamps.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class WholesalerAddress
    Inherits WICBusinessObject

#Region " Fields "

    Private _ID As Guid
    ''' <summary>
    ''' A plain Guid, not nullable as in VendorWholesaler, so every address holds some owner value,
    ''' the Guid default if none is set. Nothing checks that it matches the Wholesaler whose list
    ''' holds the address.
    ''' </summary>
    Private _Wholesaler_ID As Guid
    ''' <summary>
    ''' Free string; nothing ties its value to the AddressTypeCd that a WholesalerContact carries.
    ''' </summary>
    Private _AddressTypeCd As String
    ''' <summary>
    ''' Street lines, location, suite and PO box are kept apart and never combined here, so any
    ''' display or search text has to assemble them elsewhere.
    ''' </summary>
    Private _StreetAddrLine1 As String
    Private _StreetAddrLine2 As String
    Private _Location As String
    Private _Suite As String
    Private _POBox As String
    Private _City As String
    Private _State As String
    ''' <summary>
    ''' Held as a string, so a code that starts with a zero keeps that zero, which a numeric type
    ''' would drop.
    ''' </summary>
    Private _ZipCode As String
    ''' <summary>
    ''' Independent of ZipCode; either may be set without the other.
    ''' </summary>
    Private _ZipPlus4 As String
    Private _CountyNm As String
    Private _InsertStfpID As Guid
    Private _InsertDt As DateTime
    ''' <summary>
    ''' No setter touches the modify stamps. Editing an address leaves ModifyStfpID and ModifyDt as
    ''' they were until they are assigned themselves.
    ''' </summary>
    Private _ModifyStfpID As Guid
    Private _ModifyDt As DateTime

#End Region

#Region " Public Properties "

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

    <DataMember()> Public Overridable Property CountyNm() As String
        Get
            Return _CountyNm
        End Get
        Set(ByVal value As String)
            _CountyNm = value
        End Set
    End Property

    <DataMember()> Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal value As Guid)
            _InsertStfpID = value
        End Set
    End Property

    <DataMember()> Public Overridable Property InsertDt() As DateTime
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As DateTime)
            _InsertDt = value
        End Set
    End Property

    <DataMember()> Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal value As Guid)
            _ModifyStfpID = value
        End Set
    End Property

    ''' <summary>
    ''' Reads as DateTime.MinValue until assigned, and its Kind is kept exactly as given.
    ''' </summary>
    <DataMember()> Public Overridable Property ModifyDt() As DateTime
        Get
            Return _ModifyDt
        End Get
        Set(ByVal value As DateTime)
            _ModifyDt = value
        End Set
    End Property

#End Region

End Class

' Carries one vendor's identifying and location data across a service boundary as a data contract:
' its own ID, an optional owner and chain link, numeric vendor and agency IDs, store name, first
' street line, city and several status codes. Each property simply reads or writes its private
' backing field with no checks, so any value, including Nothing, is accepted. Addresses are held
' in two lists, one for current entries and one for entries marked for removal, so a caller can
' send both back in one object.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports TALMEBEX.Services.VendorManagement
Imports TALMEBEX.Services.Base.BusinessObjects


<DataContract()> _
Public Class OwnerVendorList
    Inherits WICBusinessObject

    ''' <summary>
    ''' New Guid gives the empty Guid, and ID and LA_ID can never be null, unlike VOwn_ID and
    ''' Chain_ID below.
    ''' </summary>
    Private _ID As New Guid
    ''' <summary>
    ''' New Nullable(Of Guid) has no value, so HasValue stays False until an owner ID is assigned;
    ''' the same holds for _Chain_ID.
    ''' </summary>
    Private _VOwn_ID As New Nullable(Of Guid)
    ''' <summary>
    ''' New Integer here and New Short below both start at 0, while the string fields start as
    ''' Nothing.
    ''' </summary>
    Private _FFVendorID As New Integer
    Private _StoreName As String
    Private _StreetAddrLine1 As String
    Private _City As String
    Private _LA_ID As New Guid
    Private _VendorStatusCd As String
    Private _Chain_ID As New Nullable(Of Guid)
    Private _ACHDataCd As String
    Private _FFLocalAgencyID As New Short
    Private _StatusCodeDc As String
    ''' <summary>
    ''' Both address lists are created up front, so a fresh object carries empty lists rather than
    ''' Nothing unless a setter later assigns Nothing.
    ''' </summary>
    Private _VendorAddressList As New ServiceList(Of VendorAddress)
    Private _VendorAddressDeletedList As New ServiceList(Of VendorAddress)

    <DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal Value As Guid)
            _ID = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property VOwn_ID() As Nullable(Of Guid)
        Get
            Return _VOwn_ID
        End Get
        Set(ByVal Value As Nullable(Of Guid))
            _VOwn_ID = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property FFVendorID() As Integer
        Get
            Return _FFVendorID
        End Get
        Set(ByVal Value As Integer)
            _FFVendorID = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property StoreName() As String
        Get
            Return _StoreName
        End Get
        Set(ByVal Value As String)
            _StoreName = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property StreetAddrLine1() As String
        Get
            Return _StreetAddrLine1
        End Get
        Set(ByVal Value As String)
            _StreetAddrLine1 = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property City() As String
        Get
            Return _City
        End Get
        Set(ByVal Value As String)
            _City = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property LA_ID() As Guid
        Get
            Return _LA_ID
        End Get
        Set(ByVal Value As Guid)
            _LA_ID = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property VendorStatusCd() As String
        Get
            Return _VendorStatusCd
        End Get
        Set(ByVal Value As String)
            _VendorStatusCd = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property Chain_ID() As Nullable(Of Guid)
        Get
            Return _Chain_ID
        End Get
        Set(ByVal Value As Nullable(Of Guid))
            _Chain_ID = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ACHDataCd() As String
        Get
            Return _ACHDataCd
        End Get
        Set(ByVal Value As String)
            _ACHDataCd = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property FFLocalAgencyID() As Short
        Get
            Return _FFLocalAgencyID
        End Get
        Set(ByVal Value As Short)
            _FFLocalAgencyID = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property StatusCodeDc() As String
        Get
            Return _StatusCodeDc
        End Get
        Set(ByVal Value As String)
            _StatusCodeDc = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the list reference itself and copies no items, so the caller and this
    ''' object then share one list.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property VendorAddressList() As ServiceList(Of VendorAddress)
        Get
            Return _VendorAddressList
        End Get
        Set(ByVal Value As ServiceList(Of VendorAddress))
            _VendorAddressList = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property VendorAddressDeletedList() As ServiceList(Of VendorAddress)
        Get
            Return _VendorAddressDeletedList
        End Get
        Set(ByVal Value As ServiceList(Of VendorAddress))
            _VendorAddressDeletedList = Value
        End Set
    End Property

End Class ' OwnerVendorList

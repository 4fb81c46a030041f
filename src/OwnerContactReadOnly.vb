' Mirrors the key, the VOwn_id link, the name, type, title, phone, fax and email fields, and the
' address type of OwnerContact, but leaves out the insert and modify audit members. Each property
' still has a public setter over a private field, so an instance can be filled by deserialization
' or by code copying values across from OwnerContact.
Imports TALMEBEX.Services
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

''' <summary>
''' Member names match OwnerContact exactly, including the lowercase spelling of VOwn_id, so shared
''' fields serialize under the same element names in both contracts.
''' </summary>
<DataContract()>
Public Class OwnerContactReadOnly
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

    Private _VOwn_id As Guid
    <DataMember()>
    Public Overridable Property VOwn_id() As Guid
        Get
            Return _VOwn_id
        End Get
        Set
            _VOwn_id = Value
        End Set
    End Property

    Private _FirstName As String
    <DataMember()>
    Public Overridable Property FirstName() As String
        Get
            Return _FirstName
        End Get
        Set
            _FirstName = Value
        End Set
    End Property

    Private _LastName As String
    <DataMember()>
    Public Overridable Property LastName() As String
        Get
            Return _LastName
        End Get
        Set
            _LastName = Value
        End Set
    End Property

    Private _ContactTypeCd As String
    <DataMember()>
    Public Overridable Property ContactTypeCd() As String
        Get
            Return _ContactTypeCd
        End Get
        Set
            _ContactTypeCd = Value
        End Set
    End Property

    Private _ContactTitle As String
    <DataMember()>
    Public Overridable Property ContactTitle() As String
        Get
            Return _ContactTitle
        End Get
        Set
            _ContactTitle = Value
        End Set
    End Property

    ''' <summary>
    ''' Phone and fax are split into number and area code as on OwnerContact, and joining them is
    ''' left to callers.
    ''' </summary>
    Private _BusPhoneNr As String
    <DataMember()>
    Public Overridable Property BusPhoneNr() As String
        Get
            Return _BusPhoneNr
        End Get
        Set
            _BusPhoneNr = Value
        End Set
    End Property

    Private _BusPhoneAreaCd As String
    <DataMember()>
    Public Overridable Property BusPhoneAreaCd() As String
        Get
            Return _BusPhoneAreaCd
        End Get
        Set
            _BusPhoneAreaCd = Value
        End Set
    End Property

    Private _BusFaxNr As String
    <DataMember()>
    Public Overridable Property BusFaxNr() As String
        Get
            Return _BusFaxNr
        End Get
        Set
            _BusFaxNr = Value
        End Set
    End Property

    Private _BusFaxAreaCd As String
    <DataMember()>
    Public Overridable Property BusFaxAreaCd() As String
        Get
            Return _BusFaxAreaCd
        End Get
        Set
            _BusFaxAreaCd = Value
        End Set
    End Property

    Private _EmailAddress As String
    <DataMember()>
    Public Overridable Property EmailAddress() As String
        Get
            Return _EmailAddress
        End Get
        Set
            _EmailAddress = Value
        End Set
    End Property

    ''' <summary>
    ''' AddressTypeCd is the final member, and no audit data follows it as it does on OwnerContact.
    ''' </summary>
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
End Class

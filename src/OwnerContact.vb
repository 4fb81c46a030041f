' Holds one contact record as a data contract with a Guid key, a Guid link VOwn_id, first and last
' names, a type code and a title. It also carries a phone and a fax each split into number and
' area code, an email, an address type code, and insert and modify audit members. Every property
' is a plain get/set with no validation or formatting. All are Overridable and marked DataMember,
' so each one takes part in serialization.
Imports TALMEBEX.Services
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()>
Public Class OwnerContact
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
    ''' The name is spelled VOwn_id here, unlike VOwn_ID on OwnerAddress. VB code ignores the
    ''' difference, but the serialized member name follows this exact spelling, so the two contracts
    ''' differ on it.
    ''' </summary>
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
    ''' The number and area code are separate strings, so a caller joins BusPhoneAreaCd "555" and
    ''' BusPhoneNr "0100" itself, and neither field strips punctuation.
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

    ''' <summary>
    ''' The fax uses the same number and area code split as the business phone.
    ''' </summary>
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

    ''' <summary>
    ''' No format check is applied, so any string, including an empty one, is stored.
    ''' </summary>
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
    ''' This address type code is stored on the contact itself, and nothing here checks it against
    ''' any OwnerAddress record.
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

    ''' <summary>
    ''' The audit members default to Guid.Empty and Date.MinValue and are not filled by this class,
    ''' so the saving code has to assign them.
    ''' </summary>
    Private _InsertStfpID As Guid
    <DataMember()>
    Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set
            _InsertStfpID = Value
        End Set
    End Property

    Private _InsertDt As Date
    <DataMember()>
    Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set
            _InsertDt = Value
        End Set
    End Property

    Private _ModifyStfpID As Guid
    <DataMember()>
    Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set
            _ModifyStfpID = Value
        End Set
    End Property

    Private _ModifyDt As Date
    <DataMember()>
    Public Overridable Property ModifyDt() As Date
        Get
            Return _ModifyDt
        End Get
        Set
            _ModifyDt = Value
        End Set
    End Property

End Class

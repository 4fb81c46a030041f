' Mirrors ChainContact's name, code, phone, fax and email members as a WCF data contract, leaving
' out the insert and modify audit members. Every property wraps a private field with no checks and
' has a public setter, which DataContractSerializer uses to fill DataMember properties during
' deserialization.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

''' <summary>
''' The contract name is taken from this class name, so on the wire it stays distinct from
''' ChainContact.
''' </summary>
<DataContract()> _
Public Class ChainContactReadOnly
    Inherits WICBusinessObject

    ''' <summary>
    ''' Members missing from an incoming message keep their defaults, because no constructor runs on
    ''' deserialization: Guid.Empty for the keys and Nothing for every string.
    ''' </summary>
    Private _ID As Guid
    Private _Chain_ID As Guid
    Private _FirstName As String
    Private _LastName As String
    Private _ContactTypeCd As String
    Private _ContactTitle As String
    Private _BusPhoneNr As String
    Private _BusPhoneAreaCd As String
    Private _BusFaxNr As String
    Private _BusFaxAreaCd As String
    Private _EmailAddress As String
    Private _AddressTypeCd As String

    ''' <summary>
    ''' Property names double as wire names, and with no Order given, members serialize
    ''' alphabetically, so renaming a property breaks existing clients.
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
    Public Overridable Property FirstName() As String
        Get
            Return _FirstName
        End Get
        Set(ByVal value As String)
            _FirstName = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property LastName() As String
        Get
            Return _LastName
        End Get
        Set(ByVal value As String)
            _LastName = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ContactTypeCd() As String
        Get
            Return _ContactTypeCd
        End Get
        Set(ByVal value As String)
            _ContactTypeCd = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ContactTitle() As String
        Get
            Return _ContactTitle
        End Get
        Set(ByVal value As String)
            _ContactTitle = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property BusPhoneNr() As String
        Get
            Return _BusPhoneNr
        End Get
        Set(ByVal value As String)
            _BusPhoneNr = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property BusPhoneAreaCd() As String
        Get
            Return _BusPhoneAreaCd
        End Get
        Set(ByVal value As String)
            _BusPhoneAreaCd = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property BusFaxNr() As String
        Get
            Return _BusFaxNr
        End Get
        Set(ByVal value As String)
            _BusFaxNr = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property BusFaxAreaCd() As String
        Get
            Return _BusFaxAreaCd
        End Get
        Set(ByVal value As String)
            _BusFaxAreaCd = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property EmailAddress() As String
        Get
            Return _EmailAddress
        End Get
        Set(ByVal value As String)
            _EmailAddress = value
        End Set
    End Property

    ''' <summary>
    ''' Changes made here are not reflected in ChainContact, so any member added to one class must
    ''' be added to the other by hand wherever callers copy values between them.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property AddressTypeCd() As String
        Get
            Return _AddressTypeCd
        End Get
        Set(ByVal value As String)
            _AddressTypeCd = value
        End Set
    End Property

End Class

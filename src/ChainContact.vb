' Holds one contact record as a WCF data contract. It carries a person's name, type and title
' codes, business phone and fax each split into area code and number, an email address and an
' address type code, plus two Guid keys and four audit members. Each property only stores and
' returns its private field, so no format, length or presence rule is enforced.
' DataContractSerializer reaches the data solely through the DataMember properties.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

''' <summary>
''' Without Name or Namespace arguments, the contract name is the class name, so renaming the class
''' changes the contract clients bind to.
''' </summary>
<DataContract()> _
Public Class ChainContact
    Inherits WICBusinessObject

    ''' <summary>
    ''' The serializer fills only DataMember properties and runs no constructor, so any member
    ''' missing from a message keeps its default: Guid.Empty, Nothing or DateTime.MinValue.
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
    Private _InsertStfpID As Guid
    Private _InsertDt As System.DateTime
    Private _ModifyStfpID As Guid
    Private _ModifyDt As System.DateTime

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

    ''' <summary>
    ''' Phone and fax numbers are held apart from their area codes and never joined here. Showing
    ''' "555" and "0100" as one number is left to the caller.
    ''' </summary>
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
    ''' AddressTypeCd is a free string with no reference to any ChainAddress object in this class,
    ''' so matching a contact to an address by this code is left to callers.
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

    ''' <summary>
    ''' The audit Guids and dates are stored exactly as assigned. Nothing here fills them on insert
    ''' or update.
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

' Describes one vendor chain as a serializable data contract. It holds identity, owner, type and
' status codes, phone, fax, email and payment fields, and audit stamps. It also holds child lists
' of vendors, contacts and addresses. Each child kind has a live list and a parallel deleted list,
' the same shape ChainsDatasetReadOnlyEntity uses for chains. The properties are plain field
' wrappers with no validation, and every one is a data member, so all of them are serialized.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class VendorChain

    Inherits WICBusinessObject

    Private _ID As Guid
    <DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    Private _Name As String
    <DataMember()> _
    Public Overridable Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable, unlike ID, so a chain can exist without an owner; in this object Nothing and
    ''' Guid.Empty are distinct values, and nothing here converts one to the other.
    ''' </summary>
    Private _VOwn_ID As Nullable(Of Guid)
    <DataMember()> _
    Public Overridable Property VOwn_ID() As Nullable(Of Guid)
        Get
            Return _VOwn_ID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _VOwn_ID = value
        End Set
    End Property

    Private _ChainTypeCd As String
    <DataMember()> _
    Public Overridable Property ChainTypeCd() As String
        Get
            Return _ChainTypeCd
        End Get
        Set(ByVal value As String)
            _ChainTypeCd = value
        End Set
    End Property

    Private _BusinessAreaCode As String
    <DataMember()> _
    Public Overridable Property BusinessAreaCode() As String
        Get
            Return _BusinessAreaCode
        End Get
        Set(ByVal value As String)
            _BusinessAreaCode = value
        End Set
    End Property

    ''' <summary>
    ''' Phone, extension and fax parts are strings, so leading zeros and formatting characters are
    ''' kept exactly as given.
    ''' </summary>
    Private _BusPhoneNr As String
    <DataMember()> _
    Public Overridable Property BusPhoneNr() As String
        Get
            Return _BusPhoneNr
        End Get
        Set(ByVal value As String)
            _BusPhoneNr = value
        End Set
    End Property

    Private _BusPhoneExt As String
    <DataMember()> _
    Public Overridable Property BusPhoneExt() As String
        Get
            Return _BusPhoneExt
        End Get
        Set(ByVal value As String)
            _BusPhoneExt = value
        End Set
    End Property

    Private _BusFaxNr As String
    <DataMember()> _
    Public Overridable Property BusFaxNr() As String
        Get
            Return _BusFaxNr
        End Get
        Set(ByVal value As String)
            _BusFaxNr = value
        End Set
    End Property

    Private _BusFaxAreaCd As String
    <DataMember()> _
    Public Overridable Property BusFaxAreaCd() As String
        Get
            Return _BusFaxAreaCd
        End Get
        Set(ByVal value As String)
            _BusFaxAreaCd = value
        End Set
    End Property

    Private _EmailAddress As String
    <DataMember()> _
    Public Overridable Property EmailAddress() As String
        Get
            Return _EmailAddress
        End Get
        Set(ByVal value As String)
            _EmailAddress = value
        End Set
    End Property

    Private _TaxID As String
    <DataMember()> _
    Public Overridable Property TaxID() As String
        Get
            Return _TaxID
        End Get
        Set(ByVal value As String)
            _TaxID = value
        End Set
    End Property

    ''' <summary>
    ''' A nullable Byte, so a set value lies between 0 and 255 and Nothing means no value; a wider
    ''' integer converted into it overflows.
    ''' </summary>
    Private _FFChainID As Nullable(Of Byte)
    <DataMember()> _
    Public Overridable Property FFChainID() As Nullable(Of Byte)
        Get
            Return _FFChainID
        End Get
        Set(ByVal value As Nullable(Of Byte))
            _FFChainID = value
        End Set
    End Property

    Private _ACHBankName As String
    <DataMember()> _
    Public Overridable Property ACHBankName() As String
        Get
            Return _ACHBankName
        End Get
        Set(ByVal value As String)
            _ACHBankName = value
        End Set
    End Property

    Private _ACHRoutingNumber As String
    <DataMember()> _
    Public Overridable Property ACHRoutingNumber() As String
        Get
            Return _ACHRoutingNumber
        End Get
        Set(ByVal value As String)
            _ACHRoutingNumber = value
        End Set
    End Property

    Private _ACHAccountNumber As String
    <DataMember()> _
    Public Overridable Property ACHAccountNumber() As String
        Get
            Return _ACHAccountNumber
        End Get
        Set(ByVal value As String)
            _ACHAccountNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as free text; nothing here restricts Status to a fixed set of codes.
    ''' </summary>
    Private _Status As String
    <DataMember()> _
    Public Overridable Property Status() As String
        Get
            Return _Status
        End Get
        Set(ByVal value As String)
            _Status = value
        End Set
    End Property

    ''' <summary>
    ''' The audit stamps are value types, so unset ones read as Guid.Empty and Date.MinValue rather
    ''' than Nothing, and serialization sends those defaults.
    ''' </summary>
    Private _InsertStfpID As Guid
    <DataMember()> _
    Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal value As Guid)
            _InsertStfpID = value
        End Set
    End Property

    Private _InsertDt As Date
    <DataMember()> _
    Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As Date)
            _InsertDt = value
        End Set
    End Property

    Private _ModifyStfpID As Guid
    <DataMember()> _
    Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal value As Guid)
            _ModifyStfpID = value
        End Set
    End Property

    Private _ModifyDt As Date
    <DataMember()> _
    Public Overridable Property ModifyDt() As Date
        Get
            Return _ModifyDt
        End Get
        Set(ByVal value As Date)
            _ModifyDt = value
        End Set
    End Property

    ''' <summary>
    ''' A plain string like the other payment fields; nothing here restricts it to a fixed set of
    ''' codes.
    ''' </summary>
    Private _ACHAcctTypeCd As String
    <DataMember()> _
    Public Overridable Property ACHAcctTypeCd() As String
        Get
            Return _ACHAcctTypeCd
        End Get
        Set(ByVal value As String)
            _ACHAcctTypeCd = value
        End Set
    End Property

#Region " Collection Classes "
    ''' <summary>
    ''' Every list field is created empty when the object is constructed, so callers can add
    ''' children at once; the setters replace the whole list reference.
    ''' </summary>
    Private _VendorListList As New ServiceList(Of VendorList)
    <DataMember()> _
    Public Overridable Property VendorListList() As ServiceList(Of VendorList)
        Get
            Return _VendorListList
        End Get
        Set(ByVal value As ServiceList(Of VendorList))
            _VendorListList = value
        End Set
    End Property

    ''' <summary>
    ''' Holds vendors taken out of the chain, kept apart from VendorListList so removed entries stay
    ''' identifiable after they leave the live list.
    ''' </summary>
    Private _VendorListDeletedList As New ServiceList(Of VendorList)
    <DataMember()> _
    Public Overridable Property VendorListDeletedList() As ServiceList(Of VendorList)
        Get
            Return _VendorListDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorList))
            _VendorListDeletedList = value
        End Set
    End Property

    Private _ChainContactList As New ServiceList(Of ChainContact)
    <DataMember()> _
    Public Overridable Property ChainContactList() As ServiceList(Of ChainContact)
        Get
            Return _ChainContactList
        End Get
        Set(ByVal value As ServiceList(Of ChainContact))
            _ChainContactList = value
        End Set
    End Property

    ''' <summary>
    ''' Pairs with ChainContactList the same way the vendor lists pair: live entries in one list,
    ''' removed entries in this one.
    ''' </summary>
    Private _ChainContactDeletedList As New ServiceList(Of ChainContact)
    <DataMember()> _
    Public Overridable Property ChainContactDeletedList() As ServiceList(Of ChainContact)
        Get
            Return _ChainContactDeletedList
        End Get
        Set(ByVal value As ServiceList(Of ChainContact))
            _ChainContactDeletedList = value
        End Set
    End Property

    Private _ChainAddressList As New ServiceList(Of ChainAddress)
    <DataMember()> _
    Public Overridable Property ChainAddressList() As ServiceList(Of ChainAddress)
        Get
            Return _ChainAddressList
        End Get
        Set(ByVal value As ServiceList(Of ChainAddress))
            _ChainAddressList = value
        End Set
    End Property

    ''' <summary>
    ''' Pairs with ChainAddressList: removed addresses are kept here rather than simply dropped from
    ''' the live list.
    ''' </summary>
    Private _ChainAddressDeletedList As New ServiceList(Of ChainAddress)
    <DataMember()> _
    Public Overridable Property ChainAddressDeletedList() As ServiceList(Of ChainAddress)
        Get
            Return _ChainAddressDeletedList
        End Get
        Set(ByVal value As ServiceList(Of ChainAddress))
            _ChainAddressDeletedList = value
        End Set
    End Property

#End Region

End Class

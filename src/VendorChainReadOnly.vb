' Declares VendorChainReadOnly, a data contract carrying one chain record: a Guid ID, a name, an
' optional VOwn_ID, a type code, an optional byte-sized FFChainID, a status, bank and tax text
' fields, and child lists for ChainAddressReadOnly and ChainContactReadOnly. Despite the name,
' every property has a public setter that stores whatever it is given, so a converter or the
' serializer can fill it like any other carrier. Each child list is created empty with the object
' and has a matching deleted list, and this type never fills or empties either one on its own.
Imports TALMEBEX.Services.Base.BusinessObjects

<Global.System.Runtime.Serialization.DataContractAttribute()> _
Public Class VendorChainReadOnly
    Inherits WICBusinessObject


    Public Sub New()
    End Sub

    ''' <summary>
    ''' ID is a plain Guid and always holds a value, unlike VOwn_ID, whose HasValue must be checked
    ''' before Value is read.
    ''' </summary>
    Private _ID As System.Guid
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ID() As System.Guid
        Get
            Return Me._ID
        End Get
        Set(ByVal value As System.Guid)
            Me._ID = value
        End Set
    End Property

    Private _Name As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            Me._Name = value
        End Set
    End Property

    Private _VOwn_ID As System.Nullable(Of System.Guid)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property VOwn_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me._VOwn_ID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me._VOwn_ID = value
        End Set
    End Property

    Private _ChainTypeCd As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ChainTypeCd() As String
        Get
            Return Me._ChainTypeCd
        End Get
        Set(ByVal value As String)
            Me._ChainTypeCd = value
        End Set
    End Property

    ''' <summary>
    ''' FFChainID is a Nullable Byte, so it is either Nothing or 0 to 255; a source value of 300
    ''' cannot be stored and throws OverflowException when converted with CByte.
    ''' </summary>
    Private _FFChainID As System.Nullable(Of Byte)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property FFChainID() As System.Nullable(Of Byte)
        Get
            Return Me._FFChainID
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            Me._FFChainID = value
        End Set
    End Property

    Private _Status As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property Status() As String
        Get
            Return Me._Status
        End Get
        Set(ByVal value As String)
            Me._Status = value
        End Set
    End Property

    ''' <summary>
    ''' ACHBankName, ACHRoutingNumber, ACHAccountNumber, TaxID and ACHAcctTypeCd are all Strings, so
    ''' each keeps its text exactly, including leading zeros that a numeric type would drop, and
    ''' none of them is checked for length or format here.
    ''' </summary>
    Private _ACHBankName As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ACHBankName() As String
        Get
            Return Me._ACHBankName
        End Get
        Set(ByVal value As String)
            Me._ACHBankName = value
        End Set
    End Property

    Private _ACHRoutingNumber As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ACHRoutingNumber() As String
        Get
            Return Me._ACHRoutingNumber
        End Get
        Set(ByVal value As String)
            Me._ACHRoutingNumber = value
        End Set
    End Property

    Private _ACHAccountNumber As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ACHAccountNumber() As String
        Get
            Return Me._ACHAccountNumber
        End Get
        Set(ByVal value As String)
            Me._ACHAccountNumber = value
        End Set
    End Property

    Private _TaxID As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property TaxID() As String
        Get
            Return Me._TaxID
        End Get
        Set(ByVal value As String)
            Me._TaxID = value
        End Set
    End Property

    Private _ACHAcctTypeCd As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ACHAcctTypeCd() As String
        Get
            Return Me._ACHAcctTypeCd
        End Get
        Set(ByVal value As String)
            Me._ACHAcctTypeCd = value
        End Set
    End Property

    ''' <summary>
    ''' The initializer gives an empty list after New, but deserialization skips initializers, so
    ''' after a round trip whose payload lacks this member the list is Nothing. The setter shares
    ''' the caller's list rather than copying it.
    ''' </summary>
    Private _ChainAddressReadOnlyList As New ServiceList(Of ChainAddressReadOnly)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ChainAddressReadOnlyList() As ServiceList(Of ChainAddressReadOnly)
        Get
            Return Me._ChainAddressReadOnlyList
        End Get
        Set(ByVal value As ServiceList(Of ChainAddressReadOnly))
            Me._ChainAddressReadOnlyList = value
        End Set
    End Property

    Private _ChainAddressReadOnlyDeletedList As New ServiceList(Of ChainAddressReadOnly)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ChainAddressReadOnlyDeletedList() As ServiceList(Of ChainAddressReadOnly)
        Get
            Return Me._ChainAddressReadOnlyDeletedList
        End Get
        Set(ByVal value As ServiceList(Of ChainAddressReadOnly))
            Me._ChainAddressReadOnlyDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' Contacts use the same current/deleted pairing as addresses. The four lists are separate
    ''' objects, so removing a contact from ChainContactReadOnlyList does not add it to
    ''' ChainContactReadOnlyDeletedList.
    ''' </summary>
    Private _ChainContactReadOnlyList As New ServiceList(Of ChainContactReadOnly)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ChainContactReadOnlyList() As ServiceList(Of ChainContactReadOnly)
        Get
            Return Me._ChainContactReadOnlyList
        End Get
        Set(ByVal value As ServiceList(Of ChainContactReadOnly))
            Me._ChainContactReadOnlyList = value
        End Set
    End Property

    Private _ChainContactReadOnlyDeletedList As New ServiceList(Of ChainContactReadOnly)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ChainContactReadOnlyDeletedList() As ServiceList(Of ChainContactReadOnly)
        Get
            Return Me._ChainContactReadOnlyDeletedList
        End Get
        Set(ByVal value As ServiceList(Of ChainContactReadOnly))
            Me._ChainContactReadOnlyDeletedList = value
        End Set
    End Property
End Class

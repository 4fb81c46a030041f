' Carries vendor data across the service boundary as a data contract: a disconnected flag, a
' session Guid, service messages, and two vendor lists. The lists keep vendors still present apart
' from vendors removed, the same live-and-deleted pairing that LoadScannedDocumentList uses to
' choose between row updates and row deletes.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Object that represents VendorDatasetEntity.  
''' </summary>
<DataContract()> Public Class VendorDatasetEntity


    ' Required by serializer - Do Not Modify
    Private _disconnected As Boolean

    ''' <summary>
    ''' Stored and serialized as given; nothing in this class reads or acts on it.
    ''' </summary>
    <DataMember()> Public Overridable Property Disconnected() As Boolean
        Get
            Return _disconnected
        End Get
        Set(ByVal Value As Boolean)
            _disconnected = Value
        End Set
    End Property

    Private _sessionID As Guid

    ''' <summary>
    ''' A Guid that has not been set is Guid.Empty, since it is not Nullable.
    ''' </summary>
    <DataMember()> Public Overridable Property SessionID() As Guid
        Get
            Return _sessionID
        End Get
        Set(ByVal Value As Guid)
            _sessionID = Value
        End Set
    End Property

    ''' <summary>
    ''' The field initializer gives a new instance empty lists, but the setter accepts Nothing, so
    ''' callers should not assume a list is always present.
    ''' </summary>
    Private _ServiceMessages As ServiceList(Of String) = New ServiceList(Of String)
    <DataMember()> _
    Public Overridable Property ServiceMessages() As ServiceList(Of String)
        Get
            Return _ServiceMessages
        End Get
        Set(ByVal value As ServiceList(Of String))
            _ServiceMessages = value
        End Set
    End Property

    ''' <summary>
    ''' Vendors kept or changed go here; removed vendors belong in VendorDeletedList, so that
    ''' removals can be told apart from live records.
    ''' </summary>
    Private _VendorList As ServiceList(Of Vendor) = New ServiceList(Of Vendor)
    <DataMember()> _
    Public Overridable Property VendorList() As ServiceList(Of Vendor)
        Get
            Return _VendorList
        End Get
        Set(ByVal value As ServiceList(Of Vendor))
            _VendorList = value
        End Set
    End Property

    ''' <summary>
    ''' Kept separate from VendorList so that a consumer can delete what is listed here after it has
    ''' applied the live list.
    ''' </summary>
    Private _VendorDeletedList As ServiceList(Of Vendor) = New ServiceList(Of Vendor)
    <DataMember()> _
    Public Overridable Property VendorDeletedList() As ServiceList(Of Vendor)
        Get
            Return _VendorDeletedList
        End Get
        Set(ByVal value As ServiceList(Of Vendor))
            _VendorDeletedList = value
        End Set
    End Property
End Class

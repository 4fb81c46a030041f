' Bundles the state exchanged with the service into one serializable object: a session Guid, a
' disconnected flag, a list of message strings and two lists of RSRVendor items. Unlike the other
' classes in this group it inherits from no base class. Each list is created by its field
' initializer, so a caller can add to it directly after construction.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class VendorRSRDatasetEntity

#Region "Fields"

    Private _disconnected As Boolean

    ''' <summary>
    ''' Guid is a value type, so until it is assigned it reads Guid.Empty rather than Nothing.
    ''' </summary>
    Private _sessionID As System.Guid

    Private _ServiceMessages As New ServiceList(Of String)

    ''' <summary>
    ''' The current and deleted RSRVendor lists are separate objects of the same type. No member
    ''' here moves an item from one to the other, so code that removes a vendor must add it to the
    ''' deleted list itself.
    ''' </summary>
    Private _RSRVendorList As New ServiceList(Of RSRVendor)
    Private _RSRVendorDeletedList As New ServiceList(Of RSRVendor)

#End Region

#Region "Properties"

    ' The disconnected flag passed to the service
    <DataMember()> _
    Public Overridable Property Disconnected() As Boolean
        Get
            Return _disconnected
        End Get
        Set(ByVal value As Boolean)
            _disconnected = value
        End Set
    End Property

    ' The UID of the session
    <DataMember()> _
    Public Overridable Property SessionID() As System.Guid
        Get
            Return _sessionID
        End Get
        Set(ByVal value As System.Guid)
            _sessionID = value
        End Set
    End Property

    ' List of validation messages that are written to the client.
    <DataMember()> _
    Public Overridable Property ServiceMessages() As ServiceList(Of String)
        Get
            Return _ServiceMessages
        End Get
        Set(ByVal value As ServiceList(Of String))
            _ServiceMessages = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property RSRVendorList() As ServiceList(Of RSRVendor)
        Get
            Return _RSRVendorList
        End Get
        Set(ByVal value As ServiceList(Of RSRVendor))
            _RSRVendorList = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property RSRVendorDeletedList() As ServiceList(Of RSRVendor)
        Get
            Return _RSRVendorDeletedList
        End Get
        Set(ByVal value As ServiceList(Of RSRVendor))
            _RSRVendorDeletedList = value
        End Set
    End Property
#End Region

End Class

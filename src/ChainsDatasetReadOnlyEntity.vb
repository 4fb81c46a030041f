' Carries vendor chain data between the service and its callers as a serializable data contract,
' along with a disconnected flag, a session identifier and service messages.
' ChainsReadOnlyConvertor fills VendorChainReadOnlyList when it reads the dataset. When it writes
' back, it reads both chain lists and deletes a dataset row for each entry of the deleted list.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class ChainsDatasetReadOnlyEntity

#Region " Collection Classes "
    Private _disconnected As Boolean
    <DataMember()> _
    Public Overridable Property Disconnected() As Boolean
        Get
            Return _disconnected
        End Get
        Set(ByVal value As Boolean)
            _disconnected = value
        End Set
    End Property

    Private _sessionID As Guid
    <DataMember()> _
    Public Overridable Property SessionID() As Guid
        Get
            Return _sessionID
        End Get
        Set(ByVal value As Guid)
            _sessionID = value
        End Set
    End Property

    ''' <summary>
    ''' Each list field is created empty when the object is constructed, so callers can add to it
    ''' without assigning a list first.
    ''' </summary>
    Private _ServiceMessages As New ServiceList(Of String)
    <DataMember()> _
    Public Overridable Property ServiceMessages() As ServiceList(Of String)
        Get
            Return _ServiceMessages
        End Get
        Set(ByVal value As ServiceList(Of String))
            _ServiceMessages = value
        End Set
    End Property

    Private _VendorChainReadOnlyList As New ServiceList(Of VendorChainReadOnly)
    <DataMember()> _
    Public Overridable Property VendorChainReadOnlyList() As ServiceList(Of VendorChainReadOnly)
        Get
            Return _VendorChainReadOnlyList
        End Get
        Set(ByVal value As ServiceList(Of VendorChainReadOnly))
            _VendorChainReadOnlyList = value
        End Set
    End Property

    ''' <summary>
    ''' Entries here are never written as rows; on write-back the convertor finds each one by ID and
    ''' deletes that chain row and its address rows.
    ''' </summary>
    Private _VendorChainReadOnlyDeletedList As New ServiceList(Of VendorChainReadOnly)
    <DataMember()> _
    Public Overridable Property VendorChainReadOnlyDeletedList() As ServiceList(Of VendorChainReadOnly)
        Get
            Return _VendorChainReadOnlyDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorChainReadOnly))
            _VendorChainReadOnlyDeletedList = value
        End Set
    End Property

#End Region

End Class

' Defines the serializable payload that ChainsConvertor fills from a dataset and reads back when
' writing. VendorChainList carries the live chains, and VendorChainDeletedList names the chains
' whose rows are deleted after all upserts. The DataContract and DataMember attributes expose each
' property to DataContractSerializer.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class ChainsDatasetEntity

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

    Private _ServiceMessages As New Base.BusinessObjects.ServiceList(Of String)
    <DataMember()> _
    Public Overridable Property ServiceMessages() As Base.BusinessObjects.ServiceList(Of String)
        Get
            Return _ServiceMessages
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of String))
            _ServiceMessages = value
        End Set
    End Property

    ''' <summary>
    ''' The list fields start as empty instances, so callers can Add without a null check.
    ''' DataContractSerializer does not run field initializers when it deserializes, so a payload
    ''' that omits a member leaves that member Nothing.
    ''' </summary>
    Private _VendorChainList As New Base.BusinessObjects.ServiceList(Of VendorChain)
    <DataMember()> _
    Public Overridable Property VendorChainList() As Base.BusinessObjects.ServiceList(Of VendorChain)
        Get
            Return _VendorChainList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorChain))
            _VendorChainList = value
        End Set
    End Property

    ''' <summary>
    ''' On write-back, each chain here that still has a row is deleted along with its addresses and
    ''' contacts.
    ''' </summary>
    Private _VendorChainDeletedList As New Base.BusinessObjects.ServiceList(Of VendorChain)
    <DataMember()> _
    Public Overridable Property VendorChainDeletedList() As Base.BusinessObjects.ServiceList(Of VendorChain)
        Get
            Return _VendorChainDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorChain))
            _VendorChainDeletedList = value
        End Set
    End Property

End Class

' Holds one message's worth of vendor data as a data contract: two lists of VendorReadOnly items,
' a list of string messages, a session Guid and a disconnected flag, each exposed through a plain
' overridable property that the serializer reads and writes.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Serializable container filled by VendorReadOnlyConvertor. Only members marked DataMember are
''' included in the message.
''' </summary>
<DataContract()> _
Public Class VendorReadOnlyDatasetEntity

#Region "Member Variables"

    Private _disconnected As Boolean
    ''' <summary>
    ''' Stays Guid.Empty until a caller or the serializer assigns a value.
    ''' </summary>
    Private _sessionID As Guid
    ''' <summary>
    ''' These initializers run on construction only. DataContractSerializer skips them, so a
    ''' list missing from an incoming message deserializes as Nothing.
    ''' </summary>
    Private _ServiceMessages As New ServiceList(Of String)
    Private _VendorReadOnlyList As New ServiceList(Of VendorReadOnly)
    ''' <summary>
    ''' Kept apart from the main list so that both lists can travel together in one message.
    ''' </summary>
    Private _VendorReadOnlyDeletedList As New ServiceList(Of VendorReadOnly)

#End Region

#Region "Properties"


    ''' <summary>
    ''' Defaults to False on construction and is carried as is, with no logic attached.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property Disconnected() As Boolean
        Get
            Return _disconnected
        End Get
        Set(ByVal value As Boolean)
            _disconnected = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property SessionID() As Guid
        Get
            Return _sessionID
        End Get
        Set(ByVal value As Guid)
            _sessionID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ServiceMessages() As ServiceList(Of String)
        Get
            Return _ServiceMessages
        End Get
        Set(ByVal value As ServiceList(Of String))
            ' The setter accepts Nothing and replaces the whole list, so readers of any list
            ' property should test for Nothing before use.
            _ServiceMessages = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property VendorReadOnlyList() As ServiceList(Of VendorReadOnly)
        Get
            Return _VendorReadOnlyList
        End Get
        Set(ByVal value As ServiceList(Of VendorReadOnly))
            _VendorReadOnlyList = value
        End Set
    End Property

    ''' <summary>
    ''' Overridable, so a subclass may change how this list is read or stored.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property VendorReadOnlyDeletedList() As ServiceList(Of VendorReadOnly)
        Get
            Return _VendorReadOnlyDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorReadOnly))
            _VendorReadOnlyDeletedList = value
        End Set
    End Property

#End Region

End Class

' Serializable container passed between callers and VendorPeerGroupConvertor. It holds the current
' peer group objects, the objects to delete, and Disconnected and SessionID values. The
' constructor creates both lists empty, so a new instance never has Nothing lists, though the
' setters can replace them. The convertor fills VendorPeerGroupList when loading and reads both
' lists when writing back.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services
Imports TALMEBEX.Services.Base
Imports TALMEBEX.Services.Base.Collections
Imports TALMEBEX.Services.Base.DataAccess
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.VendorManagement
Imports TALMEBEX.Services.VendorManagement.Datasets
Imports TALMEBEX.Services.VendorManagement.Datasets.VendorPeerGroupDatasetTableAdapters
<Global.System.Runtime.Serialization.DataContractAttribute()> _
Public Class VendorPeerGroupDatasetEntity
    Private _disconnected As Boolean
    Private _sessionID As Guid
    Private _VendorPeerGroupList As ServiceList(Of VendorPeerGroup)

    'Default Constructor
    Public Sub New()

        ' Creating both lists here lets callers add items right away, and lets the convertor
        ' iterate them without null checks.
        _VendorPeerGroupList = New ServiceList(Of VendorPeerGroup)()
        _VendorPeerGroupDeletedList = New ServiceList(Of VendorPeerGroup)()

    End Sub

    ''' <summary>
    ''' Objects listed here have their rows deleted by ID on write-back; an object with no matching
    ''' row is ignored.
    ''' </summary>
    Private _VendorPeerGroupDeletedList As ServiceList(Of VendorPeerGroup)

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property Disconnected() As Boolean
        Get
            Return _disconnected
        End Get
        Set(ByVal value As Boolean)
            _disconnected = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property SessionID() As Guid
        Get
            Return _sessionID
        End Get
        Set(ByVal value As Guid)
            _sessionID = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property VendorPeerGroupList() As ServiceList(Of VendorPeerGroup)
        Get
            Return _VendorPeerGroupList
        End Get
        Set(ByVal value As ServiceList(Of VendorPeerGroup))
            _VendorPeerGroupList = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property VendorPeerGroupDeletedList() As ServiceList(Of VendorPeerGroup)
        Get
            Return _VendorPeerGroupDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorPeerGroup))
            _VendorPeerGroupDeletedList = value
        End Set
    End Property

End Class

' Bundles three row lists, each paired with a deleted list, together with a disconnected flag, a
' session Guid and a list of string messages into one data contract. Every member is a plain
' Overridable property over a private field with no validation, so any setter can replace a list,
' including with Nothing. A newly constructed entity has empty, non-null lists, while after
' deserialization the contents depend on the message. Nothing in this class links a main list to
' its deleted list, so keeping them consistent is up to the code that fills and reads them.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services
Imports TALMEBEX.Services.Base
Imports TALMEBEX.Services.Base.Collections
Imports TALMEBEX.Services.Base.DataAccess
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Result of VendorOversightConvertor.LoadDatasetIntoCollection. Each table has a main list and a
''' deleted list. The load fills only the main lists, so the deleted lists come back empty.
''' </summary>
<Global.System.Runtime.Serialization.DataContractAttribute()> _
Public Class VendorOversightEntity

    ''' <summary>
    ''' _disconnected starts as False and _sessionID as Guid.Empty until set, and no member of this
    ''' class reads either value to change its behavior.
    ''' </summary>
    Private _disconnected As Boolean
    Private _sessionID As Guid
    ''' <summary>
    ''' Field initializers create every list empty when the entity is constructed.
    ''' DataContractSerializer skips initializers on deserialization, so a member absent from the
    ''' message arrives as Nothing.
    ''' </summary>
    Private _ServiceMessages As New ServiceList(Of String)

    ''' <summary>
    ''' Each main list and its deleted list are created by separate New expressions, so adding to
    ''' one never changes the other.
    ''' </summary>
    Private _VendorOversightCountsList As New ServiceList(Of VendorOversightCounts)
    Private _VendorOversightCountsDeletedList As New ServiceList(Of VendorOversightCounts)
    Private _VendorStatusAlertsList As New ServiceList(Of VendorStatusAlerts)
    Private _VendorStatusAlertsDeletedList As New ServiceList(Of VendorStatusAlerts)
    Private _VendorDateAlertsList As New ServiceList(Of VendorDateAlerts)
    Private _VendorDateAlertsDeletedList As New ServiceList(Of VendorDateAlerts)

    ''' <summary>
    ''' Disconnected and SessionID are value types, so a member absent from the message deserializes
    ''' as False or Guid.Empty rather than Nothing.
    ''' </summary>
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

    ''' <summary>
    ''' Code that appends to ServiceMessages on a deserialized entity should guard against Nothing,
    ''' because the initializer does not run in that case.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ServiceMessages() As ServiceList(Of String)
        Get
            Return _ServiceMessages
        End Get
        Set(ByVal value As ServiceList(Of String))
            _ServiceMessages = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the field itself rather than a copy, so adding or removing items through
    ''' it changes this entity's own list.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property VendorOversightCountsList() As ServiceList(Of VendorOversightCounts)
        Get
            Return _VendorOversightCountsList
        End Get
        Set(ByVal value As ServiceList(Of VendorOversightCounts))
            _VendorOversightCountsList = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property VendorOversightCountsDeletedList() As ServiceList(Of VendorOversightCounts)
        Get
            Return _VendorOversightCountsDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorOversightCounts))
            _VendorOversightCountsDeletedList = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property VendorStatusAlertsList() As ServiceList(Of VendorStatusAlerts)
        Get
            Return _VendorStatusAlertsList
        End Get
        Set(ByVal value As ServiceList(Of VendorStatusAlerts))
            _VendorStatusAlertsList = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property VendorStatusAlertsDeletedList() As ServiceList(Of VendorStatusAlerts)
        Get
            Return _VendorStatusAlertsDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorStatusAlerts))
            _VendorStatusAlertsDeletedList = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property VendorDateAlertsList() As ServiceList(Of VendorDateAlerts)
        Get
            Return _VendorDateAlertsList
        End Get
        Set(ByVal value As ServiceList(Of VendorDateAlerts))
            _VendorDateAlertsList = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the given reference as is, with no check for Nothing and no copy.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property VendorDateAlertsDeletedList() As ServiceList(Of VendorDateAlerts)
        Get
            Return _VendorDateAlertsDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorDateAlerts))
            _VendorDateAlertsDeletedList = value
        End Set
    End Property


End Class

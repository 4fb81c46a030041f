' Holds one routine-monitoring record for a vendor as a DataContract object. It has scalar fields
' for the record and its audit data, plus four pairs of child lists for actions, checklist items,
' violations and buy transactions. Each pair keeps current items and deleted items in separate
' ServiceList instances. Every property is a plain get/set over its backing field, with no
' validation or change logic. Each property is marked DataMember, so the serializer reads and
' writes the whole graph through these properties.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class VendorRoutineMonitoring
    Inherits WICBusinessObject

#Region "Fields"
    ''' <summary>
    ''' ID and Vend_ID are non-nullable Guids, so an unset value reads Guid.Empty rather than
    ''' Nothing.
    ''' </summary>
    Private _ID As System.Guid

    Private _Vend_ID As System.Guid

    ''' <summary>
    ''' RecordedDt reads DateTime.MinValue until it is assigned. Because it is not nullable, it
    ''' cannot signal "not recorded" separately from that value.
    ''' </summary>
    Private _RecordedDt As System.DateTime

    ''' <summary>
    ''' Three-state flag: True, False, or Nothing when no value was captured. Callers should test
    ''' HasValue or use GetValueOrDefault, because reading Value while it is Nothing throws
    ''' InvalidOperationException.
    ''' </summary>
    Private _ComplianceIn As System.Nullable(Of Boolean)

    Private _Comments As String

    ''' <summary>
    ''' This is the creation audit pair, and the Modify pair below covers the last change. No setter
    ''' here fills any of them automatically, so each holds whatever a caller assigns.
    ''' </summary>
    Private _InsertStfpID As System.Guid

    Private _InsertDt As System.DateTime

    Private _ModifyStfpID As System.Guid

    Private _ModifyDt As System.DateTime

    ''' <summary>
    ''' A new instance starts with eight empty lists because of the field initializers. The
    ''' data-contract serializer does not run field initializers when it deserializes, so after a
    ''' round trip a list is present only if the payload carried it, and a missing one stays
    ''' Nothing.
    ''' </summary>
    Private _RoutineMonitoringActionList As New ServiceList(Of RoutineMonitoringAction)

    ''' <summary>
    ''' Deleted actions sit in their own list of the same type. No member moves items between the
    ''' two lists, so code that removes an action must put it here itself.
    ''' </summary>
    Private _RoutineMonitoringActionDeletedList As New ServiceList(Of RoutineMonitoringAction)

    Private _RoutineMonitoringChecklistList As New ServiceList(Of RoutineMonitoringChecklist)

    Private _RoutineMonitoringChecklistDeletedList As New ServiceList(Of RoutineMonitoringChecklist)

    Private _RoutineMonitoringViolationList As New ServiceList(Of RoutineMonitoringViolation)

    Private _RoutineMonitoringViolationDeletedList As New ServiceList(Of RoutineMonitoringViolation)

    Private _RoutineMonitoringBuyTransactionList As New ServiceList(Of RoutineMonitoringBuyTransaction)

    Private _RoutineMonitoringBuyTransactionDeletedList As New ServiceList(Of RoutineMonitoringBuyTransaction)

#End Region

#Region "Properties"
    <DataMember()> _
    Public Overridable Property ID() As System.Guid
        Get
            Return Me._ID
        End Get
        Set(ByVal value As System.Guid)
            Me._ID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property Vend_ID() As System.Guid
        Get
            Return Me._Vend_ID
        End Get
        Set(ByVal value As System.Guid)
            Me._Vend_ID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property RecordedDt() As System.DateTime
        Get
            Return Me._RecordedDt
        End Get
        Set(ByVal value As System.DateTime)
            Me._RecordedDt = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ComplianceIn() As System.Nullable(Of Boolean)
        Get
            Return Me._ComplianceIn
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._ComplianceIn = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property Comments() As String
        Get
            Return Me._Comments
        End Get
        Set(ByVal value As String)
            Me._Comments = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property InsertStfpID() As System.Guid
        Get
            Return Me._InsertStfpID
        End Get
        Set(ByVal value As System.Guid)
            Me._InsertStfpID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property InsertDt() As System.DateTime
        Get
            Return Me._InsertDt
        End Get
        Set(ByVal value As System.DateTime)
            Me._InsertDt = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ModifyStfpID() As System.Guid
        Get
            Return Me._ModifyStfpID
        End Get
        Set(ByVal value As System.Guid)
            Me._ModifyStfpID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ModifyDt() As System.DateTime
        Get
            Return Me._ModifyDt
        End Get
        Set(ByVal value As System.DateTime)
            Me._ModifyDt = value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands out the field's own list, so adding to the returned list changes this
    ''' object. The setter swaps the reference with no check, so it also accepts Nothing.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property RoutineMonitoringActionList() As ServiceList(Of RoutineMonitoringAction)
        Get
            Return Me._RoutineMonitoringActionList
        End Get
        Set(ByVal value As ServiceList(Of RoutineMonitoringAction))
            Me._RoutineMonitoringActionList = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property RoutineMonitoringActionDeletedList() As ServiceList(Of RoutineMonitoringAction)
        Get
            Return Me._RoutineMonitoringActionDeletedList
        End Get
        Set(ByVal value As ServiceList(Of RoutineMonitoringAction))
            Me._RoutineMonitoringActionDeletedList = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property RoutineMonitoringChecklistList() As ServiceList(Of RoutineMonitoringChecklist)
        Get
            Return Me._RoutineMonitoringChecklistList
        End Get
        Set(ByVal value As ServiceList(Of RoutineMonitoringChecklist))
            Me._RoutineMonitoringChecklistList = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property RoutineMonitoringChecklistDeletedList() As ServiceList(Of RoutineMonitoringChecklist)
        Get
            Return Me._RoutineMonitoringChecklistDeletedList
        End Get
        Set(ByVal value As ServiceList(Of RoutineMonitoringChecklist))
            Me._RoutineMonitoringChecklistDeletedList = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property RoutineMonitoringViolationList() As ServiceList(Of RoutineMonitoringViolation)
        Get
            Return Me._RoutineMonitoringViolationList
        End Get
        Set(ByVal value As ServiceList(Of RoutineMonitoringViolation))
            Me._RoutineMonitoringViolationList = value
        End Set
    End Property

    ''' <summary>
    ''' These properties are declared in mixed order, but data members without an Order are written
    ''' alphabetically by name. Reordering them in source therefore leaves the wire format
    ''' unchanged, while renaming one changes it.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property RoutineMonitoringBuyTransactionList() As ServiceList(Of RoutineMonitoringBuyTransaction)
        Get
            Return Me._RoutineMonitoringBuyTransactionList
        End Get
        Set(ByVal value As ServiceList(Of RoutineMonitoringBuyTransaction))
            Me._RoutineMonitoringBuyTransactionList = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property RoutineMonitoringViolationDeletedList() As ServiceList(Of RoutineMonitoringViolation)
        Get
            Return Me._RoutineMonitoringViolationDeletedList
        End Get
        Set(ByVal value As ServiceList(Of RoutineMonitoringViolation))
            Me._RoutineMonitoringViolationDeletedList = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property RoutineMonitoringBuyTransactionDeletedList() As ServiceList(Of RoutineMonitoringBuyTransaction)
        Get
            Return Me._RoutineMonitoringBuyTransactionDeletedList
        End Get
        Set(ByVal value As ServiceList(Of RoutineMonitoringBuyTransaction))
            Me._RoutineMonitoringBuyTransactionDeletedList = value
        End Set
    End Property

#End Region

End Class

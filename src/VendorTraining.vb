' Holds one training record for a vendor as a DataContract object. It carries planned and
' completed dates, flags, reason and comment text, an attendance count, audit fields, and two
' pairs of child lists for training content and training methods. Each pair keeps current items
' apart from deleted ones in separate ServiceList instances. Every property is a plain get/set
' over its field, so no rule linking the dates, reason fields or lists is enforced here.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class VendorTraining
    Inherits WICBusinessObject

#Region "Fields"
    Private _ID As System.Guid

    Private _Vend_ID As System.Guid

    Private _RecordedDt As System.DateTime

    ''' <summary>
    ''' InteractiveIn, AnnualIn and TicklerIn are plain Booleans, so each reads False until set and
    ''' none has an "unknown" state.
    ''' </summary>
    Private _InteractiveIn As Boolean

    Private _AnnualIn As Boolean

    ''' <summary>
    ''' PlannedDt and CompletedDt are nullable and may each be Nothing independently. No member
    ''' checks that CompletedDt falls on or after PlannedDt.
    ''' </summary>
    Private _PlannedDt As System.Nullable(Of Date)

    ''' <summary>
    ''' TrainReasonCd and OtherReason are independent strings. The class neither requires
    ''' OtherReason for any particular code nor clears it when the code changes.
    ''' </summary>
    Private _TrainReasonCd As String

    Private _OtherReason As String

    Private _CompletedDt As System.Nullable(Of Date)

    Private _TrainComment As String

    ''' <summary>
    ''' Nullable(Of Short) holds values from -32768 to 32767, or Nothing when no count is recorded.
    ''' Under VB's default overflow checking, assigning an Integer of 40000 throws OverflowException
    ''' at the conversion. Negative counts are stored as given.
    ''' </summary>
    Private _AttendNr As System.Nullable(Of Short)

    Private _TicklerIn As Boolean

    ''' <summary>
    ''' The audit values are non-nullable and read Guid.Empty and DateTime.MinValue until assigned.
    ''' </summary>
    Private _InsertStfpID As System.Guid

    Private _InsertDt As System.DateTime

    Private _ModifyStfpID As System.Guid

    Private _ModifyDt As System.DateTime

    ''' <summary>
    ''' Each list starts empty on construction. The data-contract serializer does not run field
    ''' initializers, so after deserialization a list missing from the payload is Nothing.
    ''' </summary>
    Private _VTrainingContentList As New ServiceList(Of VTrainingContent)

    ''' <summary>
    ''' Removed content entries go in this separate list; no member moves items between it and
    ''' VTrainingContentList.
    ''' </summary>
    Private _VTrainingContentDeletedList As New ServiceList(Of VTrainingContent)

    Private _VTrainingMethodList As New ServiceList(Of VTrainingMethod)

    Private _VTrainingMethodDeletedList As New ServiceList(Of VTrainingMethod)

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
    Public Overridable Property InteractiveIn() As Boolean
        Get
            Return Me._InteractiveIn
        End Get
        Set(ByVal value As Boolean)
            Me._InteractiveIn = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property AnnualIn() As Boolean
        Get
            Return Me._AnnualIn
        End Get
        Set(ByVal value As Boolean)
            Me._AnnualIn = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property PlannedDt() As System.Nullable(Of Date)
        Get
            Return Me._PlannedDt
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me._PlannedDt = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property TrainReasonCd() As String
        Get
            Return Me._TrainReasonCd
        End Get
        Set(ByVal value As String)
            Me._TrainReasonCd = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property OtherReason() As String
        Get
            Return Me._OtherReason
        End Get
        Set(ByVal value As String)
            Me._OtherReason = value
        End Set
    End Property

    <DataMember()> _
     Public Overridable Property CompletedDt() As System.Nullable(Of Date)
        Get
            Return Me._CompletedDt
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me._CompletedDt = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property TrainComment() As String
        Get
            Return Me._TrainComment
        End Get
        Set(ByVal value As String)
            Me._TrainComment = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property AttendNr() As System.Nullable(Of Short)
        Get
            Return Me._AttendNr
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            Me._AttendNr = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property TicklerIn() As Boolean
        Get
            Return Me._TicklerIn
        End Get
        Set(ByVal value As Boolean)
            Me._TicklerIn = value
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
    ''' The getter returns the stored list itself, so additions made through it change this record.
    ''' The setter replaces the reference without a Nothing check.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property VTrainingContentList() As ServiceList(Of VTrainingContent)
        Get
            Return Me._VTrainingContentList
        End Get
        Set(ByVal value As ServiceList(Of VTrainingContent))
            Me._VTrainingContentList = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property VTrainingContentDeletedList() As ServiceList(Of VTrainingContent)
        Get
            Return Me._VTrainingContentDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VTrainingContent))
            Me._VTrainingContentDeletedList = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property VTrainingMethodList() As ServiceList(Of VTrainingMethod)
        Get
            Return Me._VTrainingMethodList
        End Get
        Set(ByVal value As ServiceList(Of VTrainingMethod))
            Me._VTrainingMethodList = value
        End Set
    End Property

    ''' <summary>
    ''' Wire names come from the property names, and members without an Order are written
    ''' alphabetically. Moving properties around in source is harmless, but renaming one breaks
    ''' matching on the other side.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property VTrainingMethodDeletedList() As ServiceList(Of VTrainingMethod)
        Get
            Return Me._VTrainingMethodDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VTrainingMethod))
            Me._VTrainingMethodDeletedList = value
        End Set
    End Property

#End Region

End Class

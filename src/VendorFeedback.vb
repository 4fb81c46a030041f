' Data-contract record, derived from WICBusinessObject, for one vendor feedback item: a vendor
' link, a recorded date, complaint type and source codes, a comment, an optional closed date, a
' tickler flag, and audit fields. It owns two child collections, actions and violations, each as a
' live list paired with a deleted list, so a caller can tell child items to save from child items
' to remove. All properties are plain backing-field accessors with no checks. ClosedDt is the only
' Nullable date here, so an open item is shown by the absence of a value rather than a sentinel
' date.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Object that represents VendorFeedback.  
''' </summary>
<DataContract()> Public Class VendorFeedback
    Inherits WICBusinessObject

    'ID
    Private _ID As Guid
    <DataMember()> Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    'Vend_ID
    Private _Vend_ID As Guid
    ''' <summary>
    ''' Plain Guid, so an unset vendor link reads as Guid.Empty.
    ''' </summary>
    <DataMember()> Public Overridable Property Vend_ID() As Guid
        Get
            Return _Vend_ID
        End Get
        Set(ByVal value As Guid)
            _Vend_ID = value
        End Set
    End Property

    'RecordedDt
    Private _RecordedDt As DateTime
    ''' <summary>
    ''' Not Nullable; a value that was never set serializes as DateTime.MinValue.
    ''' </summary>
    <DataMember()> Public Overridable Property RecordedDt() As DateTime
        Get
            Return _RecordedDt
        End Get
        Set(ByVal value As DateTime)
            _RecordedDt = value
        End Set
    End Property

    'ComplaintTypeCd
    Private _ComplaintTypeCd As String
    ''' <summary>
    ''' Type and source are kept as raw code strings, with no validation in this class.
    ''' </summary>
    <DataMember()> Public Overridable Property ComplaintTypeCd() As String
        Get
            Return _ComplaintTypeCd
        End Get
        Set(ByVal value As String)
            _ComplaintTypeCd = value
        End Set
    End Property

    'ComplaintSourceCd
    Private _ComplaintSourceCd As String
    <DataMember()> Public Overridable Property ComplaintSourceCd() As String
        Get
            Return _ComplaintSourceCd
        End Get
        Set(ByVal value As String)
            _ComplaintSourceCd = value
        End Set
    End Property

    'Comment
    Private _Comment As String
    <DataMember()> Public Overridable Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal value As String)
            _Comment = value
        End Set
    End Property

    'ClosedDt
    Private _ClosedDt As Nullable(Of DateTime)
    ''' <summary>
    ''' Nullable, so HasValue = False marks a missing closed date, which stays distinct from any
    ''' real date.
    ''' </summary>
    <DataMember()> Public Overridable Property ClosedDt() As Nullable(Of DateTime)
        Get
            Return _ClosedDt
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            _ClosedDt = value
        End Set
    End Property

    'TicklerIn
    Private _TicklerIn As Boolean
    ''' <summary>
    ''' Plain Boolean, so it defaults to False and cannot be left unset.
    ''' </summary>
    <DataMember()> Public Overridable Property TicklerIn() As Boolean
        Get
            Return _TicklerIn
        End Get
        Set(ByVal value As Boolean)
            _TicklerIn = value
        End Set
    End Property

    'InsertStfpID
    Private _InsertStfpID As Guid
    ''' <summary>
    ''' Insert and modify audit fields are stored as given; nothing here stamps them.
    ''' </summary>
    <DataMember()> Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal value As Guid)
            _InsertStfpID = value
        End Set
    End Property

    'InsertDt
    Private _InsertDt As DateTime
    <DataMember()> Public Overridable Property InsertDt() As DateTime
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As DateTime)
            _InsertDt = value
        End Set
    End Property

    'ModifyStfpID
    Private _ModifyStfpID As Guid
    <DataMember()> Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal value As Guid)
            _ModifyStfpID = value
        End Set
    End Property

    'ModifyDt
    Private _ModifyDt As DateTime
    <DataMember()> Public Overridable Property ModifyDt() As DateTime
        Get
            Return _ModifyDt
        End Get
        Set(ByVal value As DateTime)
            _ModifyDt = value
        End Set
    End Property

    ' VendorFeedbackAction

    Private _VendorFeedbackActionList As ServiceList(Of VendorFeedbackAction) = New ServiceList(Of VendorFeedbackAction)
    ''' <summary>
    ''' Live feedback actions; the field starts empty, but the setter will accept Nothing.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property VendorFeedbackActionList() As ServiceList(Of VendorFeedbackAction)
        Get
            Return _VendorFeedbackActionList
        End Get
        Set(ByVal value As ServiceList(Of VendorFeedbackAction))
            _VendorFeedbackActionList = value
        End Set
    End Property

    ''' <summary>
    ''' Actions removed from this feedback item, kept apart so that they are deleted rather than
    ''' saved.
    ''' </summary>
    Private _VendorFeedbackActionDeletedList As ServiceList(Of VendorFeedbackAction) = New ServiceList(Of VendorFeedbackAction)
    <DataMember()> _
    Public Overridable Property VendorFeedbackActionDeletedList() As ServiceList(Of VendorFeedbackAction)
        Get
            Return _VendorFeedbackActionDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorFeedbackAction))
            _VendorFeedbackActionDeletedList = value
        End Set
    End Property


    ' VendorFeedbackViolation

    Private _VendorFeedbackViolationList As ServiceList(Of VendorFeedbackViolation) = New ServiceList(Of VendorFeedbackViolation)
    ''' <summary>
    ''' Live violations, held in the same live-and-deleted pairing as the actions.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property VendorFeedbackViolationList() As ServiceList(Of VendorFeedbackViolation)
        Get
            Return _VendorFeedbackViolationList
        End Get
        Set(ByVal value As ServiceList(Of VendorFeedbackViolation))
            _VendorFeedbackViolationList = value
        End Set
    End Property

    ''' <summary>
    ''' Violations removed from this feedback item; the list starts empty.
    ''' </summary>
    Private _VendorFeedbackViolationDeletedList As ServiceList(Of VendorFeedbackViolation) = New ServiceList(Of VendorFeedbackViolation)
    <DataMember()> _
    Public Overridable Property VendorFeedbackViolationDeletedList() As ServiceList(Of VendorFeedbackViolation)
        Get
            Return _VendorFeedbackViolationDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorFeedbackViolation))
            _VendorFeedbackViolationDeletedList = value
        End Set
    End Property

End Class

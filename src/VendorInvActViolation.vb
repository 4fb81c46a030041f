' Data-contract record, derived from WICBusinessObject, for one violation tied to the Guid
' VIAct_ID. It has the same core fields as VendorFeedbackViolation: a violation date, VVio_ID,
' sanction points, an optional points end date, details, and insert audit fields. It adds three
' optional flags. Every property is a plain backing-field accessor with no checks, and there is no
' modify audit pair.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Object that represents VendorInvActViolation.  
''' </summary>
<DataContract()> Public Class VendorInvActViolation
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

    'VIAct_ID
    Private _VIAct_ID As Guid
    ''' <summary>
    ''' Plain Guid, so an unset parent link is Guid.Empty.
    ''' </summary>
    <DataMember()> Public Overridable Property VIAct_ID() As Guid
        Get
            Return _VIAct_ID
        End Get
        Set(ByVal value As Guid)
            _VIAct_ID = value
        End Set
    End Property

    'ViolationDt
    Private _ViolationDt As DateTime
    ''' <summary>
    ''' Not Nullable; a date that was never set is DateTime.MinValue.
    ''' </summary>
    <DataMember()> Public Overridable Property ViolationDt() As DateTime
        Get
            Return _ViolationDt
        End Get
        Set(ByVal value As DateTime)
            _ViolationDt = value
        End Set
    End Property

    'VVio_ID
    Private _VVio_ID As Guid
    <DataMember()> Public Overridable Property VVio_ID() As Guid
        Get
            Return _VVio_ID
        End Get
        Set(ByVal value As Guid)
            _VVio_ID = value
        End Set
    End Property

    'SanctionPts
    Private _SanctionPts As Short
    ''' <summary>
    ''' Short, limited to -32768 to 32767, and accepted without any range check.
    ''' </summary>
    <DataMember()> Public Overridable Property SanctionPts() As Short
        Get
            Return _SanctionPts
        End Get
        Set(ByVal value As Short)
            _SanctionPts = value
        End Set
    End Property

    'PtsEndDt
    Private _PtsEndDt As Nullable(Of DateTime)
    ''' <summary>
    ''' Nullable; having no value means no end date is recorded for the points.
    ''' </summary>
    <DataMember()> Public Overridable Property PtsEndDt() As Nullable(Of DateTime)
        Get
            Return _PtsEndDt
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            _PtsEndDt = value
        End Set
    End Property

    'Details
    Private _Details As String
    <DataMember()> Public Overridable Property Details() As String
        Get
            Return _Details
        End Get
        Set(ByVal value As String)
            _Details = value
        End Set
    End Property

    'InsertStfpID
    Private _InsertStfpID As Guid
    ''' <summary>
    ''' Only insert audit fields exist, so later changes cannot be attributed within this record.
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

    'PatternEstablishedIn
    Private _PatternEstablishedIn As Nullable(Of Boolean)
    ''' <summary>
    ''' This flag and the two that follow are Nullable(Of Boolean), so each can be True, False or
    ''' unset, and unset serializes as null rather than False.
    ''' </summary>
    <DataMember()> Public Overridable Property PatternEstablishedIn() As Nullable(Of Boolean)
        Get
            Return _PatternEstablishedIn
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _PatternEstablishedIn = value
        End Set
    End Property

    'NotificationSentIn
    Private _NotificationSentIn As Nullable(Of Boolean)
    ''' <summary>
    ''' Unset stays distinct from False, so code reading this must check HasValue before Value or it
    ''' will throw.
    ''' </summary>
    <DataMember()> Public Overridable Property NotificationSentIn() As Nullable(Of Boolean)
        Get
            Return _NotificationSentIn
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _NotificationSentIn = value
        End Set
    End Property

    'DocumentedNonNotificationIn
    Private _DocumentedNonNotificationIn As Nullable(Of Boolean)
    ''' <summary>
    ''' Like the other two flags, this one takes no default and is stored exactly as assigned.
    ''' </summary>
    <DataMember()> Public Overridable Property DocumentedNonNotificationIn() As Nullable(Of Boolean)
        Get
            Return _DocumentedNonNotificationIn
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _DocumentedNonNotificationIn = value
        End Set
    End Property

End Class

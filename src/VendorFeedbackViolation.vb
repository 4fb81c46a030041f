' Data-contract record, derived from WICBusinessObject, for one violation attached to a feedback
' item through the Guid VFeed_ID. It holds a violation date, a Guid VVio_ID, sanction points, an
' optional end date for the points, details text, and insert audit fields only. Every property is
' a plain accessor with no checks.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Object that represents VendorFeedbackViolation.  
''' </summary>
<DataContract()> Public Class VendorFeedbackViolation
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

    'VFeed_ID
    Private _VFeed_ID As Guid
    ''' <summary>
    ''' Both VFeed_ID and VVio_ID are plain Guids, so unset links read as Guid.Empty.
    ''' </summary>
    <DataMember()> Public Overridable Property VFeed_ID() As Guid
        Get
            Return _VFeed_ID
        End Get
        Set(ByVal value As Guid)
            _VFeed_ID = value
        End Set
    End Property

    'ViolationDt
    Private _ViolationDt As DateTime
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
    ''' Short, so the value must fit -32768 to 32767; nothing here rejects negative points.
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
    ''' <summary>
    ''' Free text that may be Nothing.
    ''' </summary>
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
    ''' Only the insert audit pair is kept; this record has no modify fields.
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

End Class

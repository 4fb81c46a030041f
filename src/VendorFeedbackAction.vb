' Data-contract record, derived from WICBusinessObject, for one action taken on a vendor feedback
' item: a parent Guid VFeed_ID, a start date, an expected end date, an optional actual end date,
' an action code, an optional RefFSDt date, and two flags. It keeps insert audit fields only, with
' no modify pair. Every property is a plain backing-field accessor.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Object that represents VendorFeedbackAction.  
''' </summary>
<DataContract()> Public Class VendorFeedbackAction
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
    ''' Plain Guid, so an unset parent link is Guid.Empty.
    ''' </summary>
    <DataMember()> Public Overridable Property VFeed_ID() As Guid
        Get
            Return _VFeed_ID
        End Get
        Set(ByVal value As Guid)
            _VFeed_ID = value
        End Set
    End Property

    'StartDt
    Private _StartDt As DateTime
    ''' <summary>
    ''' StartDt and ExpectedEndDt are not Nullable, so both always carry a value, DateTime.MinValue
    ''' if never set; nothing checks that the end follows the start.
    ''' </summary>
    <DataMember()> Public Overridable Property StartDt() As DateTime
        Get
            Return _StartDt
        End Get
        Set(ByVal value As DateTime)
            _StartDt = value
        End Set
    End Property

    'ExpectedEndDt
    Private _ExpectedEndDt As DateTime
    <DataMember()> Public Overridable Property ExpectedEndDt() As DateTime
        Get
            Return _ExpectedEndDt
        End Get
        Set(ByVal value As DateTime)
            _ExpectedEndDt = value
        End Set
    End Property

    'ActualEndDt
    Private _ActualEndDt As Nullable(Of DateTime)
    ''' <summary>
    ''' Nullable, so an action not yet finished can have no actual end date, unlike the expected end
    ''' date.
    ''' </summary>
    <DataMember()> Public Overridable Property ActualEndDt() As Nullable(Of DateTime)
        Get
            Return _ActualEndDt
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            _ActualEndDt = value
        End Set
    End Property

    'ActionCd
    Private _ActionCd As String
    <DataMember()> Public Overridable Property ActionCd() As String
        Get
            Return _ActionCd
        End Get
        Set(ByVal value As String)
            _ActionCd = value
        End Set
    End Property

    'RefFSDt
    Private _RefFSDt As Nullable(Of DateTime)
    ''' <summary>
    ''' Optional date; HasValue = False serializes as null.
    ''' </summary>
    <DataMember()> Public Overridable Property RefFSDt() As Nullable(Of DateTime)
        Get
            Return _RefFSDt
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            _RefFSDt = value
        End Set
    End Property

    'TicklerIn
    Private _TicklerIn As Boolean
    ''' <summary>
    ''' Plain Boolean that defaults to False.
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
    ''' Only insert audit fields exist, so this record has nowhere to hold modify audit data.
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

    'SASanctionsIn
    Private _SASanctionsIn As Nullable(Of Boolean)
    ''' <summary>
    ''' Three-state flag: True, False or no value, and no value stays distinct from False.
    ''' </summary>
    <DataMember()> Public Overridable Property SASanctionsIn() As Nullable(Of Boolean)
        Get
            Return _SASanctionsIn
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _SASanctionsIn = value
        End Set
    End Property

End Class

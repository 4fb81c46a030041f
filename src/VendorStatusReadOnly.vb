' Holds one read-only vendor status record as a data contract, filled by VendorReadOnlyConvertor
' from a status child row of a vendor. Each private field backs one Overridable DataMember
' property with a plain get and set.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<DataContract()> _
Public Class VendorStatusReadOnly
    Inherits WICBusinessObject

#Region "Member Variables"

    Private _ID As Guid
    ''' <summary>
    ''' Guid of the vendor this status row belongs to, copied from the child row's Vend_ID.
    ''' </summary>
    Private _Vend_ID As Guid
    Private _VendorStatusCd As String
    ''' <summary>
    ''' Becomes String.Empty, not Nothing, when the source column is null.
    ''' </summary>
    Private _StatusChgReasonCd As String
    ''' <summary>
    ''' RecordedDt and AppealedIneligIn are plain value types copied from non-null columns, so they
    ''' always carry a value.
    ''' </summary>
    Private _RecordedDt As Date
    Private _AppealedIneligIn As Boolean
    ''' <summary>
    ''' Nullable so that a null column stays distinguishable. HasValue is False when no
    ''' disqualification end date was recorded.
    ''' </summary>
    Private _DisqualificationEndDt As Nullable(Of Date)

#End Region

#Region "Properties"

    <DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property Vend_ID() As Guid
        Get
            Return _Vend_ID
        End Get
        Set(ByVal value As Guid)
            _Vend_ID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property VendorStatusCd() As String
        Get
            Return _VendorStatusCd
        End Get
        Set(ByVal value As String)
            _VendorStatusCd = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property StatusChgReasonCd() As String
        Get
            Return _StatusChgReasonCd
        End Get
        Set(ByVal value As String)
            _StatusChgReasonCd = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property RecordedDt() As Date
        Get
            Return _RecordedDt
        End Get
        Set(ByVal value As Date)
            _RecordedDt = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property AppealedIneligIn() As Boolean
        Get
            Return _AppealedIneligIn
        End Get
        Set(ByVal value As Boolean)
            _AppealedIneligIn = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property DisqualificationEndDt() As Nullable(Of Date)
        Get
            Return _DisqualificationEndDt
        End Get
        Set(ByVal value As Nullable(Of Date))
            _DisqualificationEndDt = value
        End Set
    End Property

#End Region

End Class

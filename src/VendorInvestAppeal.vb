' Carries one appeal record as a serializable data object whose DataMember properties pass values
' to and from private fields without checks. Unlike the activity and action records it has no
' child lists, and its VInv_ID and VStat_ID Guids are both nullable, so an appeal can hold either,
' both or neither.
Imports System
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<DataContract()> Public Class VendorInvestAppeal
    Inherits WICBusinessObject
#Region "Member Variables"
    Private _ID As Guid
    ''' <summary>
    ''' Because both links are nullable, nothing here forces at least one of them to be set; reading
    ''' Value on an empty one throws InvalidOperationException, so test HasValue first.
    ''' </summary>
    Private _VInv_ID As Nullable(Of Guid)
    Private _VStat_ID As Nullable(Of Guid)
    ''' <summary>
    ''' AppealDt is a plain Date and reads Date.MinValue if it is never assigned, so it cannot
    ''' signal a missing date the way the nullable fields can.
    ''' </summary>
    Private _AppealDt As Date
    ''' <summary>
    ''' TypeCd and OutcomeCd are free strings, and this class enforces no list of allowed codes.
    ''' </summary>
    Private _TypeCd As String
    Private _OutcomeCd As String
    Private _Comment As String
    ''' <summary>
    ''' The insert and modify stamps change only when someone assigns these properties; the other
    ''' setters do not touch ModifyDt or ModifyStfpID.
    ''' </summary>
    Private _InsertStfpID As Guid
    Private _InsertDt As Date
    Private _ModifyStfpID As Guid
    Private _ModifyDt As Date
#End Region

#Region "Public Properties"
    <DataMember()> Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property
    <DataMember()> Public Overridable Property VInv_ID() As Nullable(Of Guid)
        Get
            Return _VInv_ID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _VInv_ID = value
        End Set
    End Property
    <DataMember()> Public Overridable Property VStat_ID() As Nullable(Of Guid)
        Get
            Return _VStat_ID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _VStat_ID = value
        End Set
    End Property
    <DataMember()> Public Overridable Property AppealDt() As Date
        Get
            Return _AppealDt
        End Get
        Set(ByVal value As Date)
            _AppealDt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property TypeCd() As String
        Get
            Return _TypeCd
        End Get
        Set(ByVal value As String)
            _TypeCd = value
        End Set
    End Property
    <DataMember()> Public Overridable Property OutcomeCd() As String
        Get
            Return _OutcomeCd
        End Get
        Set(ByVal value As String)
            _OutcomeCd = value
        End Set
    End Property
    <DataMember()> Public Overridable Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal value As String)
            _Comment = value
        End Set
    End Property
    <DataMember()> Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal value As Guid)
            _InsertStfpID = value
        End Set
    End Property
    <DataMember()> Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As Date)
            _InsertDt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal value As Guid)
            _ModifyStfpID = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ModifyDt() As Date
        Get
            Return _ModifyDt
        End Get
        Set(ByVal value As Date)
            _ModifyDt = value
        End Set
    End Property
#End Region

End Class

' Describes one action under a VRM_ID with a start date, an expected end date, an optional actual
' end date, an action code, an optional reference date and two optional flags, plus insert stamps.
Imports TALMEBEX.Services.Base.BusinessObjects

<Runtime.Serialization.DataContractAttribute()> _
Public Class RoutineMonitoringAction
    Inherits WICBusinessObject
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property VRM_ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property StartDt() As DateTime
''' <summary>
''' ExpectedEndDt is required while ActualEndDt is Nullable, and no code here keeps StartDt,
''' ExpectedEndDt and ActualEndDt in order.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ExpectedEndDt() As DateTime
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ActualEndDt() As Nullable(Of DateTime)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ActionCd() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property RefFSDt() As Nullable(Of DateTime)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property TicklerIn() As Nullable(Of Boolean)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertStfpID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertDt() As DateTime
''' <summary>
''' SASanctionsIn and TicklerIn are Nullable Booleans, so each may be True, False or Nothing.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property SASanctionsIn() As Nullable(Of Boolean)

End Class

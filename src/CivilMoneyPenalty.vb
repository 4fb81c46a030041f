' Carries a due amount and a paid amount, each with a date, plus insert and modify audit stamps,
' as a data contract with no logic.
Imports TALMEBEX.Services.Base.BusinessObjects

<Runtime.Serialization.DataContractAttribute()> _
Public Class CivilMoneyPenalty
    Inherits WICBusinessObject
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property VInv_ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property DueDt() As DateTime
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property DueAmt() As Nullable(Of Decimal)
''' <summary>
''' PaidDt and PaidAmt are Nullable and set independently, so nothing here ties a paid amount to a
''' paid date, while DueDt always holds a value.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property PaidDt() As Nullable(Of DateTime)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property PaidAmt() As Nullable(Of Decimal)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertStfpID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertDt() As DateTime
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ModifyStfpID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ModifyDt() As DateTime
End Class

' Records one checklist code and its answer under a VApp_ID, in the same shape as the other two
' checklist classes, plus modify stamps.
Imports TALMEBEX.Services.Base.BusinessObjects

<Runtime.Serialization.DataContractAttribute()> _
Public Class LimitingCriteriaChecklist
    Inherits WICBusinessObject
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property VApp_ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ChecklistCd() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ChecklistIn() As Nullable(Of Boolean)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertStfpID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertDt() As DateTime
''' <summary>
''' Only this checklist class carries a modify Guid and date, so changes to it can be stamped where
''' ComplianceBuyChecklist and EducationalBuyChecklist keep only insert stamps.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ModifyStfpID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ModifyDt() As DateTime
End Class

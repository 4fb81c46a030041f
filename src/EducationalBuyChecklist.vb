' Records one checklist code and its answer under an EdBuy_ID, matching ComplianceBuyChecklist
' except for the name of the second Guid property.
Imports TALMEBEX.Services.Base.BusinessObjects

<Runtime.Serialization.DataContractAttribute()> _
Public Class EducationalBuyChecklist
    Inherits WICBusinessObject
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property EdBuy_ID() As Guid
''' <summary>
''' ChecklistCd is an unconstrained String, and nothing here checks it against a code list or
''' rejects Nothing.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ChecklistCd() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ChecklistIn() As Nullable(Of Boolean)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertStfpID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertDt() As DateTime
End Class

' Records one checklist code and its answer under a VIAct_ID, in the same shape as
' EducationalBuyChecklist apart from the name of the second Guid property.
Imports TALMEBEX.Services.Base.BusinessObjects

<Runtime.Serialization.DataContractAttribute()> _
Public Class ComplianceBuyChecklist
    Inherits WICBusinessObject
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property VIAct_ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ChecklistCd() As String
''' <summary>
''' A Nullable Boolean gives three states: True, False, or Nothing when no value is set.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ChecklistIn() As Nullable(Of Boolean)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertStfpID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertDt() As DateTime
End Class

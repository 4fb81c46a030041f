' Stores a waiver with a type, a recorded date, a begin and an optional end date, a comment, and
' insert and modify audit stamps, as a data contract with no logic.
Imports TALMEBEX.Services.Base.BusinessObjects

<Runtime.Serialization.DataContractAttribute()> _
Public Class FoodWaiver
    Inherits WICBusinessObject
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property Vend_ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property RecordedDt() As DateTime
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property WaiverType() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property BeginDt() As DateTime
''' <summary>
''' EndDt is Nullable while BeginDt is not, so a waiver can be stored without an end date, and
''' nothing here checks that EndDt falls after BeginDt.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property EndDt() As Nullable(Of DateTime)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property Comment() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertStfpID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertDt() As DateTime
''' <summary>
''' ModifyDt is declared before ModifyStfpID, the reverse of the other classes, but
''' DataContractSerializer orders members alphabetically by default, so the wire order is
''' unaffected.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ModifyDt() As DateTime
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ModifyStfpID() As Guid
End Class

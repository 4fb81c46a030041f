' Holds one event entry with a type, a description, a date, a modifier string and an optional
' VendId; unlike the other classes it has no ID property, and every member may be Nothing.
Imports TALMEBEX.Services.Base.BusinessObjects

<Runtime.Serialization.DataContractAttribute()> _
Public Class EventLogs
    Inherits WICBusinessObject
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property VendId() As Nullable(Of Guid)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property EventType() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property EventDescription() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property EventDate() As Nullable(Of DateTime)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property Modifier() As String
End Class

' Holds an error file name, a claim file name, a version code, a creation time and an error code,
' serialized as a data contract with only insert stamps.
Imports TALMEBEX.Services.Base.BusinessObjects

<Runtime.Serialization.DataContractAttribute()> _
Public Class ClaimErrorFile
    Inherits WICBusinessObject
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property Vend_ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ClaimErrorFileNm() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ClaimFileNm() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property X993VersionCd() As String
''' <summary>
''' Unlike the DateTimeOffset timestamps of the transaction classes, FileCreateDtTime carries no UTC
''' offset, and it has no modify stamps beside it, unlike CivilMoneyPenalty.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property FileCreateDtTime() As DateTime
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ErrorCd() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertStfpID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertDt() As DateTime
End Class

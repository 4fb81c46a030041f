' Describes a single transaction under a VRM_ID with its number, a manual flag, an optional
' ARFD4_ID, a card number, a local timestamp, several amounts and insert stamps. Apart from the
' second Guid property, its members mirror EducationalBuyTransaction by name and type.
Imports TALMEBEX.Services.Base.BusinessObjects

<Runtime.Serialization.DataContractAttribute()> _
Public Class RoutineMonitoringBuyTransaction
    Inherits WICBusinessObject
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property VRM_ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property TransactionNr() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ManualIn() As Nullable(Of Boolean)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ARFD4_ID() As Nullable(Of Guid)
''' <summary>
''' Decimal holds 28 to 29 significant digits, so a 16 to 19 digit card number stays exact, whereas
''' Double cannot represent 9007199254740993.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property CardNr() As Nullable(Of Decimal)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property LocalTxnDtTime() As Nullable(Of DateTimeOffset)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ClaimAmt() As Nullable(Of Decimal)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property PaidAmt() As Nullable(Of Decimal)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property DiscountAmt() As Nullable(Of Decimal)
''' <summary>
''' TransactionAmt, ClaimAmt, PaidAmt and DiscountAmt are separate Nullable values, and nothing here
''' derives one from the others or checks that they agree.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property TransactionAmt() As Nullable(Of Decimal)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertStfpID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertDt() As DateTime
End Class

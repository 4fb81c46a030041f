' Describes a single transaction under an EdBuy_ID, with its number, several amounts, a card
' number, a local timestamp and an optional ARFD4_ID. Its properties share names and types with
' RoutineMonitoringBuyTransaction, except for the second Guid property, though they are declared
' in a different order.
Imports TALMEBEX.Services.Base.BusinessObjects

<Runtime.Serialization.DataContractAttribute()> _
Public Class EducationalBuyTransaction
    Inherits WICBusinessObject
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property EdBuy_ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property TransactionNr() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property TransactionAmt() As Nullable(Of Decimal)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertStfpID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertDt() As DateTime
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ARFD4_ID() As Nullable(Of Guid)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ManualIn() As Nullable(Of Boolean)
''' <summary>
''' CardNr is a Nullable Decimal, not a String, so leading zeros are lost: a card number written
''' 0123 round-trips as 123.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property CardNr() As Nullable(Of Decimal)
''' <summary>
''' DateTimeOffset keeps the offset, so 10:00 at -05:00 and 15:00 at +00:00 compare equal yet stay
''' distinct when printed.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property LocalTxnDtTime() As Nullable(Of DateTimeOffset)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ClaimAmt() As Nullable(Of Decimal)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property PaidAmt() As Nullable(Of Decimal)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property DiscountAmt() As Nullable(Of Decimal)
End Class

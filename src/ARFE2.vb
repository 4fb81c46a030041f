' Defines a serializable record of auto-implemented properties holding category numbers, unit
' counts, claimed, paid and discount amounts, descriptions and audit stamps, with no behaviour of
' its own. DataContractSerializer writes and reads only the members marked DataMember and matches
' each one by its property name, so renaming a property changes the wire contract for any peer
' that exchanges this type.
Imports TALMEBEX.Services.Base.BusinessObjects

<Runtime.Serialization.DataContractAttribute()> _
Public Class ARFE2
    Inherits WICBusinessObject
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ARFD4_ID() As Guid
''' <summary>
''' Byte limits the category to 0 through 255, and assigning 256 from an Integer throws
''' OverflowException under Visual Basic's default checked conversions.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property CategoryNr() As Byte
''' <summary>
''' Int16 holds -32768 through 32767, a wider range than CategoryNr but still far below Integer.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property SubCategoryNr() As Int16
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property PurchasedUnits() As Decimal
''' <summary>
''' DP_ID and DPI_ID are Nullable, so Nothing can mark an absent link, unlike the plain Guid
''' properties, which always hold some value.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property DP_ID() As Nullable(Of Guid)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property DPI_ID() As Nullable(Of Guid)
''' <summary>
''' Amounts use Decimal, which keeps base-ten fractions exact, so 0.10 plus 0.20 sums to exactly
''' 0.30.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ClaimedAmt() As Decimal
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property PaidAmt() As Decimal
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property MRCCd() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property OrigAddSeqNr() As Int16
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ItemDiscountAmt() As Nullable(Of Decimal)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property UPCPLULength() As Nullable(Of Byte)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property IncludeVenAdjIn() As Nullable(Of Boolean)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property HRVACd() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property PriceAmt() As Nullable(Of Decimal)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property StandardDeviation() As Nullable(Of Decimal)
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertStfpID() As Guid
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property InsertDt() As DateTime
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ModifyStfpID() As Guid
''' <summary>
''' An unset DateTime stays at DateTime.MinValue rather than Nothing, so a null check cannot reveal
''' a missing modify stamp.
''' </summary>
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property ModifyDt() As DateTime
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property UPCPLUDesc() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property DisplayFoodCategoryDescription() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property DisplayFoodSubcategoryDescription() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property MRCCodeDescription() As String
<Runtime.Serialization.DataMemberAttribute()> _
Public Overridable Property RequestedUnits() As Nullable(Of Decimal)
End Class

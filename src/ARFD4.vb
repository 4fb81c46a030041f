' Defines a serializable data contract for one ARFD4 child item. It holds Guid keys, the claimed,
' discount and paid amounts, codes, timestamps and its own pair of ARFE2 lists. When an ARF
' carrying this item in ARFD4List is serialized, the nested ARFE2 items travel with it.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()>
Public Class ARFD4
    Inherits WICBusinessObject

    <DataMember()>
    Public Overridable Property ID As Guid

    ''' <summary>
    ''' ARF_ID is not nullable, so an item that was never linked carries Guid.Empty rather than
    ''' Nothing.
    ''' </summary>
    <DataMember()>
    Public Overridable Property ARF_ID As Guid

    <DataMember()>
    Public Overridable Property EBTC_ID As Nullable(Of Guid)

    <DataMember()>
    Public Overridable Property EBTCI_ID As Nullable(Of Guid)

    ''' <summary>
    ''' The three amounts are plain Decimal, so an unset amount reads as zero and cannot be told
    ''' apart from a real zero.
    ''' </summary>
    <DataMember()>
    Public Overridable Property ClaimedAmt As Decimal

    <DataMember()>
    Public Overridable Property DiscountAmt As Decimal

    <DataMember()>
    Public Overridable Property PaidAmt As Decimal

    <DataMember()>
    Public Overridable Property MRCCd As String

    <DataMember()>
    Public Overridable Property RecSeqNr As Integer

    <DataMember()>
    Public Overridable Property Terminal As String

    <DataMember()>
    Public Overridable Property IncludeVenAdjIn As Nullable(Of Boolean)

    <DataMember()>
    Public Overridable Property OutsideHoursCd As String

    <DataMember()>
    Public Overridable Property InsertStfpID As Guid

    <DataMember()>
    Public Overridable Property InsertDt As Date

    <DataMember()>
    Public Overridable Property ModifyStfpID As Guid

    <DataMember()>
    Public Overridable Property ModifyDt As Date

    <DataMember()>
    Public Overridable Property CardNr As Nullable(Of Decimal)

    <DataMember()>
    Public Overridable Property MRCCodeDescription As String

    <DataMember()>
    Public Overridable Property ARFFileName As String

    <DataMember()>
    Public Overridable Property X993VersionCd As String

    ''' <summary>
    ''' Unlike the nullable timestamps in ARFD5, these two are required DateTimeOffset values; left
    ''' unset, they hold DateTimeOffset.MinValue.
    ''' </summary>
    <DataMember()>
    Public Overridable Property TransmissionDtTime As DateTimeOffset

    <DataMember()>
    Public Overridable Property LocalTxnDtTime As DateTimeOffset

    <DataMember()>
    Public Overridable Property ARFE2List As New ServiceList(Of ARFE2)

    <DataMember()>
    Public Overridable Property ARFE2DeletedList As New ServiceList(Of ARFE2)

    <DataMember()>
    Public Overridable Property POSCC As String

    <DataMember()>
    Public Overridable Property TraceNr As Nullable(Of Integer)

    <DataMember()>
    Public Overridable Property ARFName As String

End Class

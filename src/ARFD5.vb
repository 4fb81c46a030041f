' Defines a serializable data contract for one ARFD5 child item. It holds an adjustment code and
' amount, a card number, references to an original message, timestamps, and initiating user and
' workstation identifiers. Unlike ARFD4, it has no child lists and only an insert stamp pair, with
' no modify pair.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()>
Public Class ARFD5
    Inherits WICBusinessObject

    <DataMember()>
    Public Overridable Property ID As Guid

    <DataMember()>
    Public Overridable Property ARF_ID As Guid

    <DataMember()>
    Public Overridable Property VendorAdj_ID As Nullable(Of Guid)

    <DataMember()>
    Public Overridable Property AdjustCd As String

    ''' <summary>
    ''' AdjustAmt is a non-nullable Decimal, so an unset amount serializes as 0 rather than being
    ''' left out.
    ''' </summary>
    <DataMember()>
    Public Overridable Property AdjustAmt As Decimal

    <DataMember()>
    Public Overridable Property CardNr As Nullable(Of Decimal)

    <DataMember()>
    Public Overridable Property OrigMessageTypeCd As String

    <DataMember()>
    Public Overridable Property OrigSysTraceAuditNr As Nullable(Of Integer)

    <DataMember()>
    Public Overridable Property OrigAcqInstID As String

    <DataMember()>
    Public Overridable Property AdjustMemo As String

    <DataMember()>
    Public Overridable Property InsertStfpID As Guid

    <DataMember()>
    Public Overridable Property InsertDt As Date

    ''' <summary>
    ''' OrigDtTime is a DateTime without an offset, while TransmissionDtTime and LocalTxnDtTime
    ''' below keep theirs.
    ''' </summary>
    <DataMember()>
    Public Overridable Property OrigDtTime As Nullable(Of DateTime)

    <DataMember()>
    Public Overridable Property MessageTypeCd As String

    <DataMember()>
    Public Overridable Property MRCCd As String

    <DataMember()>
    Public Overridable Property TransmissionDtTime As Nullable(Of DateTimeOffset)

    <DataMember()>
    Public Overridable Property LocalTxnDtTime As Nullable(Of DateTimeOffset)

    <DataMember()>
    Public Overridable Property InitiatingUserID As String

    <DataMember()>
    Public Overridable Property WorkstationID As String

    <DataMember()>
    Public Overridable Property ARFName As String

End Class

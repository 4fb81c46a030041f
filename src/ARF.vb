' Defines a serializable data contract for a header record: identifiers, amounts, a record count
' and timestamps, plus two pairs of child lists holding ARFD5 and ARFD4 items. Every property
' carries DataMember with no explicit Name or Order. The serializer therefore uses each property
' name as the element name, so renaming a property changes the wire format. It also writes members
' in alphabetical order, after those of the base class.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class ARF
    Inherits WICBusinessObject

    <DataMember()>
    Public Overridable Property ID As Guid

    <DataMember()>
    Public Overridable Property Vend_ID As Nullable(Of Guid)

    <DataMember()>
    Public Overridable Property ACHOR_ID As Nullable(Of Guid)

    <DataMember()>
    Public Overridable Property FileNm As String

    <DataMember()>
    Public Overridable Property X993VersionCd As String

    <DataMember()>
    Public Overridable Property ForwardInstitutionID As String

    <DataMember()>
    Public Overridable Property AcquiringInstutitionID As String

    <DataMember()>
    Public Overridable Property RecordCount As Nullable(Of Integer)

    <DataMember()>
    Public Overridable Property SettlementAmt As Nullable(Of Decimal)

    <DataMember()>
    Public Overridable Property DiscountAmt As Nullable(Of Decimal)

    <DataMember()>
    Public Overridable Property VendorAdj_ID As Nullable(Of Guid)

    <DataMember()>
    Public Overridable Property InsertStfpID As Guid

    <DataMember()>
    Public Overridable Property InsertDt As Date

    <DataMember()>
    Public Overridable Property ModifyStfpID As Guid

    <DataMember()>
    Public Overridable Property ModifyDt As Date

    <DataMember()>
    Public Overridable Property ACHORFileNm As String

    <DataMember()>
    Public Overridable Property ACHORCreateDtTime As Nullable(Of DateTime)

    ''' <summary>
    ''' FileCreateDtTime and SettlementDt keep their UTC offset as DateTimeOffset, whereas
    ''' ACHORCreateDtTime above is a plain DateTime with no offset.
    ''' </summary>
    <DataMember()>
    Public Overridable Property FileCreateDtTime As Nullable(Of DateTimeOffset)

    <DataMember()>
    Public Overridable Property SettlementDt As Nullable(Of DateTimeOffset)

    ''' <summary>
    ''' The New initializers run on normal construction, but DataContractSerializer skips
    ''' initializers. After deserializing, these lists exist only if the payload contains them.
    ''' </summary>
    <DataMember()>
    Public Overridable Property ARFD5List As New ServiceList(Of ARFD5)

    <DataMember()>
    Public Overridable Property ARFD5DeletedList As New ServiceList(Of ARFD5)

    <DataMember()>
    Public Overridable Property ARFD4List As New ServiceList(Of ARFD4)

    <DataMember()>
    Public Overridable Property ARFD4DeletedList As New ServiceList(Of ARFD4)

End Class

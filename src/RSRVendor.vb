' Defines data contracts for a vendor record and for scanned documents, serialized by the
' DataContractSerializer. RSRVendor holds scalar vendor fields plus paired ServiceList collections
' for vendor adjustments, ARFs, claim error files, notices of change and scanned documents. In
' each pair, one list holds current items and a matching DeletedList holds items kept apart from
' it. ScannedDocument, the element type of the last pair, carries the image bytes and optional
' Guid links to other records. No member contains logic, and all state lives in auto-properties.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<DataContract()>
Public Class RSRVendor
    Inherits WICBusinessObject

#Region "DATA MEMBERS"

    <DataMember()>
    Public Overridable Property ID As Guid

    <DataMember()>
    Public Overridable Property LA_ID As Guid

    ''' <summary>
    ''' Owner and chain links are Nullable(Of Guid), so a vendor may have neither. Code reading them
    ''' must check HasValue before using Value.
    ''' </summary>
    <DataMember()>
    Public Overridable Property VOwn_ID As Nullable(Of Guid)

    <DataMember()>
    Public Overridable Property Chain_ID As Nullable(Of Guid)

    <DataMember()>
    Public Overridable Property FFVendorID As Integer

    <DataMember()>
    Public Overridable Property StoreName As String

    <DataMember()>
    Public Overridable Property AliasName As String

    <DataMember()>
    Public Overridable Property RetailCoordinator As String

    <DataMember()>
    Public Overridable Property RCPhoneAreaCd As String

    <DataMember()>
    Public Overridable Property RCPhoneNr As String

    ''' <summary>
    ''' FarmerIn can be Nothing, but FMNPIn is a plain Boolean. A vendor built without setting
    ''' FMNPIn therefore reports False rather than unknown.
    ''' </summary>
    <DataMember()>
    Public Overridable Property FarmerIn As Nullable(Of Boolean)

    <DataMember()>
    Public Overridable Property FMNPIn As Boolean

    <DataMember()>
    Public Overridable Property InsertStfpID As Guid

    <DataMember()>
    Public Overridable Property InsertDt As DateTime

    <DataMember()>
    Public Overridable Property ModifyStfpID As Guid

    <DataMember()>
    Public Overridable Property ModifyDt As DateTime

    <DataMember()>
    Public Overridable Property StatusCodeDc As String

    <DataMember()>
    Public Overridable Property RecordedDt As Nullable(Of DateTime)

    <DataMember()>
    Public Overridable Property PeergroupNumber As Nullable(Of Integer)

    <DataMember()>
    Public Overridable Property HR As String

    ''' <summary>
    ''' The New initializer gives each list an instance when the object is built with New. The
    ''' DataContractSerializer does not run constructors or initializers when deserializing, so a
    ''' list missing from incoming data stays Nothing.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property VendorAdjustmentList As New ServiceList(Of VendorAdjustment)

    ''' <summary>
    ''' Each DeletedList pairs with the list above it and holds items of the same type.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property VendorAdjustmentDeletedList As New ServiceList(Of VendorAdjustment)

    <DataMember()> _
    Public Overridable Property ARFList As New ServiceList(Of ARF)

    <DataMember()> _
    Public Overridable Property ARFDeletedList As New ServiceList(Of ARF)

    <DataMember()> _
    Public Overridable Property ClaimErrorFileList As New ServiceList(Of ClaimErrorFile)

    <DataMember()> _
    Public Overridable Property ClaimErrorFileDeletedList As New ServiceList(Of ClaimErrorFile)

    <DataMember()> _
    Public Overridable Property VendorNoticeofChangeList As New ServiceList(Of VendorNoticeofChange)

    <DataMember()> _
    Public Overridable Property VendorNoticeofChangeDeletedList As New ServiceList(Of VendorNoticeofChange)

    <DataMember()> _
    Public Overridable Property ScannedDocumentList As New ServiceList(Of ScannedDocument)

    <DataMember()> _
    Public Overridable Property ScannedDocumentDeletedList As New ServiceList(Of ScannedDocument)


#End Region

End Class

 <DataContract()> _
    Public Class ScannedDocument
        Inherits WICBusinessObject

#Region "DATA MEMBERS"
        <DataMember()> _
        Public Overridable Property ID As Guid

        <DataMember()> _
        Public Overridable Property BFam_ID As Nullable(Of Guid)

        <DataMember()>
        Public Overridable Property Description As String

        ''' <summary>
        ''' DateTimeOffset keeps the UTC offset with the scan time, unlike the DateTime insert and
        ''' modify stamps below.
        ''' </summary>
        <DataMember()>
        Public Overridable Property ScannedDtTm As DateTimeOffset

        ''' <summary>
        ''' The document content travels as a raw byte array, which XML serialization writes as
        ''' base64. The whole image goes over the wire with every ScannedDocument.
        ''' </summary>
        <DataMember()>
        Public Overridable Property DocumentImage As Byte()

        <DataMember()>
        Public Overridable Property InsertStfpID As Guid

        <DataMember()>
        Public Overridable Property InsertDt As DateTime

        <DataMember()>
        Public Overridable Property ModifyStfpID As Guid

        <DataMember()>
        Public Overridable Property ModifyDt As DateTime

        ''' <summary>
        ''' BFam_ID, Part_Id and Vend_ID are all optional links, so one document can point at none,
        ''' one or several of these records.
        ''' </summary>
        <DataMember()>
        Public Overridable Property Part_Id As Nullable(Of Guid)

        <DataMember()>
        Public Overridable Property FileExtension As String

        <DataMember()>
        Public Overridable Property Vend_ID As Nullable(Of Guid)
#End Region

    End Class

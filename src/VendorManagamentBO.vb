' Defines four serializable data holders for vendor records: an income tracking entry, an
' adjustment, an application and a contact, each deriving from WICBusinessObject. Every class is a
' set of private backing fields exposed through Overridable properties marked DataMember, so the
' properties, not the fields, form the contract that DataContractSerializer reads and writes. No
' property validates, converts or cross-checks anything, so rules such as date order, approval
' consistency or audit stamping must be enforced by whoever fills and saves the objects.
' VendorAdjustment and VendorApplication also carry child collections, each as a main list paired
' with a second list of the same element type, both created empty when an instance is built with
' New. Because Option Strict is on, reading a Nullable property into its plain type needs an
' explicit Value or GetValueOrDefault call.
Option Strict On
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Holds one dated entry with a line code, description and amount, plus an optional received date,
''' optional received amount and optional vendor link; with no child collections it serializes as a
''' flat record of twelve members.
''' </summary>
<Runtime.Serialization.DataContract()> _
Public Class Vendor798IncomeTracking
    Inherits WICBusinessObject


    ''' <summary>
    ''' Guid fields default to Guid.Empty, and nothing in this class generates an identifier, so a
    ''' caller creating a new record must assign one itself.
    ''' </summary>
    Private _ID As Guid
    ''' <summary>
    ''' Plain Date, so an unset transaction date reads as Date.MinValue rather than Nothing; code
    ''' testing for a missing value has to compare against that default.
    ''' </summary>
    Private _TransactionDt As Date
    Private _LineCd As String
    Private _Description As String
    ''' <summary>
    ''' Non-nullable and zero by default, unlike ReceivedAmt, so a zero Amount cannot be told apart
    ''' from one that was never set.
    ''' </summary>
    Private _Amount As Decimal
    ''' <summary>
    ''' ReceivedDt and ReceivedAmt are Nullable, so Nothing marks an absent value distinct from zero
    ''' or Date.MinValue; they are set independently and nothing keeps them both filled or both
    ''' empty.
    ''' </summary>
    Private _ReceivedDt As Nullable(Of Date)
    Private _ReceivedAmt As Nullable(Of Decimal)
    ''' <summary>
    ''' Nullable here, whereas the other three classes use a plain Guid for Vend_ID, so this record
    ''' can exist with no vendor link; Nothing and Guid.Empty are different states and both can
    ''' occur.
    ''' </summary>
    Private _Vend_ID As Nullable(Of Guid)
    ''' <summary>
    ''' The four audit fields repeat in every class of this file; nothing here stamps them, so unset
    ''' they read as Guid.Empty and Date.MinValue and the saving code must fill them.
    ''' </summary>
    Private _InsertStfpID As Guid
    Private _InsertDt As Date
    Private _ModifyStfpID As Guid
    Private _ModifyDt As Date

    ''' <summary>
    ''' With no Name or Order given, each member is serialized under its property name and
    ''' DataContractSerializer writes members alphabetically after any base-class members, so
    ''' renaming a property changes the wire contract seen by existing clients.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal Value As Guid)
            _ID = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
Public Overridable Property TransactionDt() As Date
        Get
            Return _TransactionDt
        End Get
        Set(ByVal Value As Date)
            _TransactionDt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
Public Overridable Property LineCd() As String
        Get
            Return _LineCd
        End Get
        Set(ByVal Value As String)
            _LineCd = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
Public Overridable Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
Public Overridable Property Amount() As Decimal
        Get
            Return _Amount
        End Get
        Set(ByVal Value As Decimal)
            _Amount = Value
        End Set
    End Property

    ''' <summary>
    ''' Callers should test HasValue before reading Value, because Value on an empty Nullable throws
    ''' InvalidOperationException.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
Public Overridable Property ReceivedDt() As Nullable(Of Date)
        Get
            Return _ReceivedDt
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _ReceivedDt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
Public Overridable Property ReceivedAmt() As Nullable(Of Decimal)
        Get
            Return _ReceivedAmt
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _ReceivedAmt = Value
        End Set
    End Property

    ''' <summary>
    ''' A caller copying this into the Guid-typed Vend_ID of another class in this file must decide
    ''' what to do when it is Nothing, since Option Strict forbids the implicit conversion.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
Public Overridable Property Vend_ID() As Nullable(Of Guid)
        Get
            Return _Vend_ID
        End Get
        Set(ByVal Value As Nullable(Of Guid))
            _Vend_ID = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal Value As Guid)
            _InsertStfpID = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal Value As Date)
            _InsertDt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal Value As Guid)
            _ModifyStfpID = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
Public Overridable Property ModifyDt() As Date
        Get
            Return _ModifyDt
        End Get
        Set(ByVal Value As Date)
            _ModifyDt = Value
        End Set
    End Property

End Class

''' <summary>
''' Describes one adjustment against a vendor, covering approval, sending, original transaction
''' references, closing and payment dates, plus a collection of ARFD5Adjustment children held
''' alongside a second list of the same type.
''' </summary>
<Runtime.Serialization.DataContract()> _
Public Class VendorAdjustment
    Inherits WICBusinessObject

    Private _ID As Guid
    ''' <summary>
    ''' Plain Guid, so every adjustment carries a vendor value; if never assigned it is Guid.Empty
    ''' rather than Nothing.
    ''' </summary>
    Private _Vend_ID As Guid
    Private _RecordedDt As Date
    Private _Description As String
    ''' <summary>
    ''' ApprovedIn and ApprovedStfpID are set independently: setting ApprovedIn to True does not
    ''' fill ApprovedStfpID, and an approver ID can be stored while ApprovedIn stays False.
    ''' </summary>
    Private _ApprovedIn As Boolean
    Private _ApprovedStfpID As Nullable(Of Guid)
    ''' <summary>
    ''' SentFileNm and SentDt are not linked, so one can be filled while the other is Nothing; any
    ''' rule that a sent record has both belongs to the caller.
    ''' </summary>
    Private _SentFileNm As String
    Private _SentDt As Nullable(Of Date)
    Private _MessageTypeCd As String
    Private _AdjustCd As String
    Private _AdjustAmt As Decimal
    Private _MRCCd As String
    ''' <summary>
    ''' Nullable(Of Decimal), so Nothing marks no card number; Decimal keeps up to 28 significant
    ''' digits exactly.
    ''' </summary>
    Private _CardNr As Nullable(Of Decimal)
    Private _Memo As String
    Private _OrigMRCCd As String
    ''' <summary>
    ''' OrigSysTraceAuditNr, OrigDtTime and OrigAcqInstId are each optional on their own, so any
    ''' subset of them can be present on a given adjustment.
    ''' </summary>
    Private _OrigSysTraceAuditNr As Nullable(Of Int32)
    Private _OrigDtTime As Nullable(Of Date)
    Private _OrigAcqInstId As String
    ''' <summary>
    ''' Plain Int32, unlike OrigSysTraceAuditNr, so it always has a value, zero when unset, within
    ''' the Int32 range of about plus or minus 2.1 billion.
    ''' </summary>
    Private _TraceNr As Int32
    Private _Comment As String
    ''' <summary>
    ''' Nullable, so Nothing means no manual close recorded; nothing here ties it to SentDt or
    ''' ApprovedIn.
    ''' </summary>
    Private _ManualCloseDt As Nullable(Of Date)
    Private _InsertStfpID As Guid
    Private _InsertDt As Date
    Private _ModifyStfpID As Guid
    Private _ModifyDt As Date
    ''' <summary>
    ''' PaymentEffectiveDt is Nullable and independent of the other dates; no ordering against
    ''' RecordedDt or SentDt is checked.
    ''' </summary>
    Private _PaymentEffectiveDt As Nullable(Of Date)
    ''' <summary>
    ''' Initialised at construction so a new adjustment starts with an empty list and callers can
    ''' add to it at once; DataContractSerializer does not run constructors or field initializers
    ''' when deserializing, so on a received object this holds whatever the payload carried, which
    ''' is Nothing if the member was absent.
    ''' </summary>
    Private _ARFD5AdjustmentList As New ServiceList(Of ARFD5Adjustment)
    ''' <summary>
    ''' Second list of the same element type, kept apart from the main list; nothing in this class
    ''' moves items between the two, so keeping them consistent is the caller's job.
    ''' </summary>
    Private _ARFD5AdjustmentDeletedList As New ServiceList(Of ARFD5Adjustment)

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal Value As Guid)
            _ID = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property Vend_ID() As Guid
        Get
            Return _Vend_ID
        End Get
        Set(ByVal Value As Guid)
            _Vend_ID = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property RecordedDt() As Date
        Get
            Return _RecordedDt
        End Get
        Set(ByVal Value As Date)
            _RecordedDt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ApprovedIn() As Boolean
        Get
            Return _ApprovedIn
        End Get
        Set(ByVal Value As Boolean)
            _ApprovedIn = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ApprovedStfpID() As Nullable(Of Guid)
        Get
            Return _ApprovedStfpID
        End Get
        Set(ByVal Value As Nullable(Of Guid))
            _ApprovedStfpID = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property SentFileNm() As String
        Get
            Return _SentFileNm
        End Get
        Set(ByVal Value As String)
            _SentFileNm = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property SentDt() As Nullable(Of Date)
        Get
            Return _SentDt
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _SentDt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property MessageTypeCd() As String
        Get
            Return _MessageTypeCd
        End Get
        Set(ByVal Value As String)
            _MessageTypeCd = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property AdjustCd() As String
        Get
            Return _AdjustCd
        End Get
        Set(ByVal Value As String)
            _AdjustCd = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property AdjustAmt() As Decimal
        Get
            Return _AdjustAmt
        End Get
        Set(ByVal Value As Decimal)
            _AdjustAmt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property MRCCd() As String
        Get
            Return _MRCCd
        End Get
        Set(ByVal Value As String)
            _MRCCd = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property CardNr() As Nullable(Of Decimal)
        Get
            Return _CardNr
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _CardNr = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property Memo() As String
        Get
            Return _Memo
        End Get
        Set(ByVal Value As String)
            _Memo = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property OrigMRCCd() As String
        Get
            Return _OrigMRCCd
        End Get
        Set(ByVal Value As String)
            _OrigMRCCd = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property OrigSysTraceAuditNr() As Nullable(Of Int32)
        Get
            Return _OrigSysTraceAuditNr
        End Get
        Set(ByVal Value As Nullable(Of Int32))
            _OrigSysTraceAuditNr = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property OrigDtTime() As Nullable(Of Date)
        Get
            Return _OrigDtTime
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _OrigDtTime = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property OrigAcqInstId() As String
        Get
            Return _OrigAcqInstId
        End Get
        Set(ByVal Value As String)
            _OrigAcqInstId = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property TraceNr() As Int32
        Get
            Return _TraceNr
        End Get
        Set(ByVal Value As Int32)
            _TraceNr = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal Value As String)
            _Comment = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ManualCloseDt() As Nullable(Of Date)
        Get
            Return _ManualCloseDt
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _ManualCloseDt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal Value As Guid)
            _InsertStfpID = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal Value As Date)
            _InsertDt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal Value As Guid)
            _ModifyStfpID = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ModifyDt() As Date
        Get
            Return _ModifyDt
        End Get
        Set(ByVal Value As Date)
            _ModifyDt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property PaymentEffectiveDt() As Nullable(Of Date)
        Get
            Return _PaymentEffectiveDt
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _PaymentEffectiveDt = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter replaces the stored list outright and accepts Nothing, after which the getter
    ''' returns Nothing, so code that enumerates it should guard for that.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ARFD5AdjustmentList() As ServiceList(Of ARFD5Adjustment)
        Get
            Return _ARFD5AdjustmentList
        End Get
        Set(ByVal Value As ServiceList(Of ARFD5Adjustment))
            _ARFD5AdjustmentList = Value
        End Set
    End Property

    ''' <summary>
    ''' Same pass-through as the main list: whatever is assigned, including Nothing, is what the
    ''' getter returns next.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ARFD5AdjustmentDeletedList() As ServiceList(Of ARFD5Adjustment)
        Get
            Return _ARFD5AdjustmentDeletedList
        End Get
        Set(ByVal Value As ServiceList(Of ARFD5Adjustment))
            _ARFD5AdjustmentDeletedList = Value
        End Set
    End Property
End Class

''' <summary>
''' Records a vendor application: selection and limiting exception codes with comments,
''' ineligibility, price survey, contract and authorization dates, and four child collections, each
''' paired with a second list of the same element type.
''' </summary>
<Runtime.Serialization.DataContract()> _
Public Class VendorApplication
    Inherits WICBusinessObject

    Private _ID As Guid
    ''' <summary>
    ''' Plain Guid, so an application always carries a vendor value, Guid.Empty if never assigned.
    ''' </summary>
    Private _Vend_ID As Guid
    Private _RecordedDt As Date
    ''' <summary>
    ''' SelectionExceptionCd with SelectionComment and LimitingExceptionCd with LimitingComment form
    ''' two parallel code-and-comment pairs; strings are Nothing until set, so code comparing these
    ''' codes must allow for Nothing.
    ''' </summary>
    Private _SelectionExceptionCd As String
    Private _SelectionComment As String
    ''' <summary>
    ''' Nullable, so Nothing means no ineligible date; it is not derived from
    ''' VendorIneligibleReasonList, and the list may hold entries while this stays Nothing.
    ''' </summary>
    Private _IneligibleDt As Nullable(Of Date)
    Private _LimitingExceptionCd As String
    Private _LimitingComment As String
    ''' <summary>
    ''' PriceSurveyDt is an optional date with no link to the other dates in this class.
    ''' </summary>
    Private _PriceSurveyDt As Nullable(Of Date)
    Private _InsertStfpID As Guid
    Private _InsertDt As Date
    Private _ModifyStfpID As Guid
    Private _ModifyDt As Date
    ''' <summary>
    ''' ContractStartDt and ContractEndDt are independent Nullable values; nothing here requires
    ''' both to be present or the start to come before the end, so a range check belongs to the
    ''' caller.
    ''' </summary>
    Private _ContractStartDt As Nullable(Of Date)
    Private _ContractEndDt As Nullable(Of Date)
    ''' <summary>
    ''' AuthorizationDt is optional and unchecked against the contract dates.
    ''' </summary>
    Private _AuthorizationDt As Nullable(Of Date)
    ''' <summary>
    ''' Like the adjustment lists, these four main lists and their paired second lists start empty
    ''' only when the object is built with New; after deserialization each holds what the payload
    ''' supplied.
    ''' </summary>
    Private _SelectionCriteriaChecklistList As New ServiceList(Of SelectionCriteriaChecklist)
    Private _SelectionCriteriaChecklistDeletedList As New ServiceList(Of SelectionCriteriaChecklist)
    Private _VendorIneligibleReasonList As New ServiceList(Of VendorIneligibleReason)
    Private _VendorIneligibleReasonDeletedList As New ServiceList(Of VendorIneligibleReason)
    Private _ApplicationMilestoneList As New ServiceList(Of ApplicationMilestone)
    Private _ApplicationMilestoneDeletedList As New ServiceList(Of ApplicationMilestone)
    Private _LimitingCriteriaChecklistList As New ServiceList(Of LimitingCriteriaChecklist)
    Private _LimitingCriteriaChecklistDeletedList As New ServiceList(Of LimitingCriteriaChecklist)

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal Value As Guid)
            _ID = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property Vend_ID() As Guid
        Get
            Return _Vend_ID
        End Get
        Set(ByVal Value As Guid)
            _Vend_ID = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property RecordedDt() As Date
        Get
            Return _RecordedDt
        End Get
        Set(ByVal Value As Date)
            _RecordedDt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property SelectionExceptionCd() As String
        Get
            Return _SelectionExceptionCd
        End Get
        Set(ByVal Value As String)
            _SelectionExceptionCd = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property SelectionComment() As String
        Get
            Return _SelectionComment
        End Get
        Set(ByVal Value As String)
            _SelectionComment = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property IneligibleDt() As Nullable(Of Date)
        Get
            Return _IneligibleDt
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _IneligibleDt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property LimitingExceptionCd() As String
        Get
            Return _LimitingExceptionCd
        End Get
        Set(ByVal Value As String)
            _LimitingExceptionCd = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property LimitingComment() As String
        Get
            Return _LimitingComment
        End Get
        Set(ByVal Value As String)
            _LimitingComment = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property PriceSurveyDt() As Nullable(Of Date)
        Get
            Return _PriceSurveyDt
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _PriceSurveyDt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal Value As Guid)
            _InsertStfpID = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal Value As Date)
            _InsertDt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal Value As Guid)
            _ModifyStfpID = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ModifyDt() As Date
        Get
            Return _ModifyDt
        End Get
        Set(ByVal Value As Date)
            _ModifyDt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ContractStartDt() As Nullable(Of Date)
        Get
            Return _ContractStartDt
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _ContractStartDt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ContractEndDt() As Nullable(Of Date)
        Get
            Return _ContractEndDt
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _ContractEndDt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property AuthorizationDt() As Nullable(Of Date)
        Get
            Return _AuthorizationDt
        End Get
        Set(ByVal Value As Nullable(Of Date))
            _AuthorizationDt = Value
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing here leaves the getter returning Nothing, so the empty-list start cannot
    ''' be relied on after a set.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Overridable Property SelectionCriteriaChecklistList() As ServiceList(Of SelectionCriteriaChecklist)
        Get
            Return _SelectionCriteriaChecklistList
        End Get
        Set(ByVal Value As ServiceList(Of SelectionCriteriaChecklist))
            _SelectionCriteriaChecklistList = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property SelectionCriteriaChecklistDeletedList() As ServiceList(Of SelectionCriteriaChecklist)
        Get
            Return _SelectionCriteriaChecklistDeletedList
        End Get
        Set(ByVal Value As ServiceList(Of SelectionCriteriaChecklist))
            _SelectionCriteriaChecklistDeletedList = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property VendorIneligibleReasonList() As ServiceList(Of VendorIneligibleReason)
        Get
            Return _VendorIneligibleReasonList
        End Get
        Set(ByVal Value As ServiceList(Of VendorIneligibleReason))
            _VendorIneligibleReasonList = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property VendorIneligibleReasonDeletedList() As ServiceList(Of VendorIneligibleReason)
        Get
            Return _VendorIneligibleReasonDeletedList
        End Get
        Set(ByVal Value As ServiceList(Of VendorIneligibleReason))
            _VendorIneligibleReasonDeletedList = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter keeps whatever list is given without copying or checking its items.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ApplicationMilestoneList() As ServiceList(Of ApplicationMilestone)
        Get
            Return _ApplicationMilestoneList
        End Get
        Set(ByVal Value As ServiceList(Of ApplicationMilestone))
            _ApplicationMilestoneList = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ApplicationMilestoneDeletedList() As ServiceList(Of ApplicationMilestone)
        Get
            Return _ApplicationMilestoneDeletedList
        End Get
        Set(ByVal Value As ServiceList(Of ApplicationMilestone))
            _ApplicationMilestoneDeletedList = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property LimitingCriteriaChecklistList() As ServiceList(Of LimitingCriteriaChecklist)
        Get
            Return _LimitingCriteriaChecklistList
        End Get
        Set(ByVal Value As ServiceList(Of LimitingCriteriaChecklist))
            _LimitingCriteriaChecklistList = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property LimitingCriteriaChecklistDeletedList() As ServiceList(Of LimitingCriteriaChecklist)
        Get
            Return _LimitingCriteriaChecklistDeletedList
        End Get
        Set(ByVal Value As ServiceList(Of LimitingCriteriaChecklist))
            _LimitingCriteriaChecklistDeletedList = Value
        End Set
    End Property
End Class

''' <summary>
''' Holds one contact for a vendor: name, contact type and title, business phone and fax each split
''' into number and area code, email and address type; with no Nullable members, every unset string
''' is Nothing and every unset Guid or Date takes its type default.
''' </summary>
<Runtime.Serialization.DataContract()> _
Public Class VendorContact
    Inherits WICBusinessObject

    Private _ID As Guid
    ''' <summary>
    ''' Plain Guid, so the contact's vendor link is Guid.Empty until assigned.
    ''' </summary>
    Private _Vend_ID As Guid
    Private _FirstName As String
    Private _LastName As String
    Private _ContactTypeCd As String
    Private _ContactTitle As String
    ''' <summary>
    ''' Phone and fax numbers are kept apart from their area codes as free strings; nothing here
    ''' joins, trims or checks their format, so a full number has to be built from both parts.
    ''' </summary>
    Private _BusPhoneNr As String
    Private _BusPhoneAreaCd As String
    Private _BusFaxNr As String
    Private _BusFaxAreaCd As String
    ''' <summary>
    ''' Stored exactly as given, with no format check.
    ''' </summary>
    Private _EmailAddress As String
    Private _AddressTypeCd As String
    Private _InsertStfpID As Guid
    Private _InsertDt As Date
    Private _ModifyStfpID As Guid
    Private _ModifyDt As Date

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal Value As Guid)
            _ID = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property Vend_ID() As Guid
        Get
            Return _Vend_ID
        End Get
        Set(ByVal Value As Guid)
            _Vend_ID = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property FirstName() As String
        Get
            Return _FirstName
        End Get
        Set(ByVal Value As String)
            _FirstName = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property LastName() As String
        Get
            Return _LastName
        End Get
        Set(ByVal Value As String)
            _LastName = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ContactTypeCd() As String
        Get
            Return _ContactTypeCd
        End Get
        Set(ByVal Value As String)
            _ContactTypeCd = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ContactTitle() As String
        Get
            Return _ContactTitle
        End Get
        Set(ByVal Value As String)
            _ContactTitle = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property BusPhoneNr() As String
        Get
            Return _BusPhoneNr
        End Get
        Set(ByVal Value As String)
            _BusPhoneNr = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property BusPhoneAreaCd() As String
        Get
            Return _BusPhoneAreaCd
        End Get
        Set(ByVal Value As String)
            _BusPhoneAreaCd = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property BusFaxNr() As String
        Get
            Return _BusFaxNr
        End Get
        Set(ByVal Value As String)
            _BusFaxNr = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property BusFaxAreaCd() As String
        Get
            Return _BusFaxAreaCd
        End Get
        Set(ByVal Value As String)
            _BusFaxAreaCd = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property EmailAddress() As String
        Get
            Return _EmailAddress
        End Get
        Set(ByVal Value As String)
            _EmailAddress = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property AddressTypeCd() As String
        Get
            Return _AddressTypeCd
        End Get
        Set(ByVal Value As String)
            _AddressTypeCd = Value
        End Set
    End Property

    ''' <summary>
    ''' The audit pair for insertion is filled by the caller; reading it before then yields
    ''' Guid.Empty and Date.MinValue.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal Value As Guid)
            _InsertStfpID = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal Value As Date)
            _InsertDt = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal Value As Guid)
            _ModifyStfpID = Value
        End Set
    End Property

    ''' <summary>
    ''' Setters in this class only store their value, so ModifyDt does not change when other
    ''' properties are edited; the saving code must set it and ModifyStfpID itself.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Overridable Property ModifyDt() As Date
        Get
            Return _ModifyDt
        End Get
        Set(ByVal Value As Date)
            _ModifyDt = Value
        End Set
    End Property
End Class

' Defines Vendor, a data-transfer object that carries one vendor record through
' DataContractSerializer: scalar fields (keys, names, phone parts, flags and audit stamps)
' followed by many child collections, each paired with a matching deleted-items collection. No
' member holds logic. Every property only reads or writes its own private backing field, and the
' serializer goes through those properties in both directions. No call order is enforced, so
' keeping a current list consistent with its deleted partner is left to the code that fills the
' object. Option Strict On means conversions such as Guid? to Guid or Long to Integer must be
' written out explicitly.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

''' <summary>
''' Serialized by DataContractSerializer. With no Name or Namespace set, the contract name is the
''' class name and the namespace comes from the CLR namespace, so renaming either breaks clients
''' built on the old contract. No member sets Order, so the base type's members are written first
''' and this class's follow in alphabetical order. The serializer reads and writes through the
''' Overridable properties, so an override in a subclass changes what goes on the wire.
''' </summary>
<DataContract()>
Public Class Vendor
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

#Region "PROPERTIES"

    ''' <summary>
    ''' ID is a non-nullable Guid. Unlike VOwn_ID and Chain_ID, an unset key cannot be told apart
    ''' from a set one by a Nothing check.
    ''' </summary>
    Private _ID As Guid
    ''' <summary>
    ''' DataMember sits on the property, not on _ID, so the wire name is the property name. Renaming
    ''' ID changes the contract, while renaming _ID does not. The serializer also needs the Set
    ''' accessor: a DataMember property without one makes serialization fail, so removing any setter
    ''' in this class breaks it.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            ' Guid is a Structure, so the caller receives its own copy, and changing that copy
            ' does not touch _ID.
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' LA_ID is non-nullable like ID, so it always carries some value, even when none was assigned.
    ''' </summary>
    Private _LA_ID As Guid
    ''' <summary>
    ''' IsRequired keeps its default of False. A message without this element still deserializes,
    ''' and the property keeps the zero-initialized value. EmitDefaultValue also stays True, so that
    ''' default value is still written out when sending.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property LA_ID() As Guid
        Get
            Return _LA_ID
        End Get
        Set(ByVal value As Guid)
            _LA_ID = value
        End Set
    End Property

    ''' <summary>
    ''' May be Nothing, including after reading a message that omits it. Read .Value only after
    ''' HasValue, because .Value on Nothing throws InvalidOperationException.
    ''' </summary>
    Private _VOwn_ID As Guid?
    ''' <summary>
    ''' While Nothing, this member is written as a nil element rather than left out, because
    ''' EmitDefaultValue is not turned off. A receiver therefore sees the element either way.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property VOwn_ID() As Guid?
        Get
            Return _VOwn_ID
        End Get
        Set(ByVal value As Guid?)
            ' A plain Guid widens to Guid? implicitly, which Option Strict allows. Copying VOwn_ID
            ' into ID goes the other way and needs .Value or GetValueOrDefault().
            _VOwn_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable for the same reason as VOwn_ID. The two may be Nothing independently of each other.
    ''' </summary>
    Private _Chain_ID As Guid?
    ''' <summary>
    ''' In VB, Chain_ID = other.Chain_ID yields Nothing rather than False when either side is
    ''' Nothing, and If treats that as False. Two Nothing values therefore do not compare equal this
    ''' way; use HasValue checks or Nullable.Equals instead.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property Chain_ID() As Guid?
        Get
            Return _Chain_ID
        End Get
        Set(ByVal value As Guid?)
            _Chain_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Integer value type. A vendor never given an FFVendorID reads as 0, so 0 cannot tell an
    ''' assigned value from an unassigned one.
    ''' </summary>
    Private _FFVendorID As Integer
    ''' <summary>
    ''' Under Option Strict, a Long or Decimal source must go through CInt before assignment, and
    ''' CInt throws OverflowException outside the Integer range. 2147483647 is stored, while
    ''' 2147483648 throws before the setter is reached.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property FFVendorID() As Integer
        Get
            Return _FFVendorID
        End Get
        Set(ByVal value As Integer)
            _FFVendorID = value
        End Set
    End Property

    ''' <summary>
    ''' The string fields have no initializer, so a new Vendor starts with Nothing in each of them.
    ''' Nothing is sent as a nil element and comes back as Nothing, so it stays distinct from an
    ''' empty string after a round trip.
    ''' </summary>
    Private _StoreName As String
    <DataMember()> _
    Public Overridable Property StoreName() As String
        Get
            Return _StoreName
        End Get
        Set(ByVal value As String)
            ' Stored exactly as given: no trimming, case change or length check is made here, so
            ' an overlong or blank name is not rejected by this class.
            _StoreName = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of StoreName. Nothing copies one into the other, and nothing falls back to
    ''' StoreName when this is Nothing.
    ''' </summary>
    Private _AliasName As String
    <DataMember()> _
    Public Overridable Property AliasName() As String
        Get
            Return _AliasName
        End Get
        Set(ByVal value As String)
            _AliasName = value
        End Set
    End Property

    ''' <summary>
    ''' InsertStfpID and ModifyStfpID are non-nullable Guids. Nothing in this class fills them or
    ''' the matching dates, so they hold whatever the creator or the incoming message supplied.
    ''' </summary>
    Private _InsertStfpID As Guid
    <DataMember()> _
    Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal value As Guid)
            _InsertStfpID = value
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable, so a date never set reads as Date.MinValue rather than Nothing. Check for that
    ''' before comparing or displaying it; the same holds for ModifyDt.
    ''' </summary>
    Private _InsertDt As Date
    ''' <summary>
    ''' DataContractSerializer writes a Date together with its Kind. A Utc value ends in Z. A Local
    ''' value carries the sender's offset and comes back as the receiver's local time. An
    ''' Unspecified value carries neither, so set the Kind deliberately before comparing stamps from
    ''' different machines.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As Date)
            _InsertDt = value
        End Set
    End Property

    ''' <summary>
    ''' Kept separate from InsertStfpID. Nothing here copies one to the other on a first save or
    ''' compares the two.
    ''' </summary>
    Private _ModifyStfpID As Guid
    <DataMember()> _
    Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal value As Guid)
            _ModifyStfpID = value
        End Set
    End Property

    ''' <summary>
    ''' No rule ties ModifyDt to InsertDt, so a ModifyDt earlier than InsertDt is accepted as it is.
    ''' </summary>
    Private _ModifyDt As Date
    <DataMember()> _
    Public Overridable Property ModifyDt() As Date
        Get
            Return _ModifyDt
        End Get
        Set(ByVal value As Date)
            _ModifyDt = value
        End Set
    End Property

    ''' <summary>
    ''' Stored apart from RCPhoneAreaCd and RCPhoneNr. Setting any one of the three neither clears
    ''' nor requires the others.
    ''' </summary>
    Private _RetailCoordinator As String
    <DataMember()> _
    Public Overridable Property RetailCoordinator() As String
        Get
            Return _RetailCoordinator
        End Get
        Set(ByVal value As String)
            _RetailCoordinator = value
        End Set
    End Property

    ''' <summary>
    ''' Area code and number are kept as separate strings, which preserves leading zeros. No length
    ''' or digit check is made on assignment. GeneralStoreAreaCd and GeneralStorePhoneNr use the
    ''' same split.
    ''' </summary>
    Private _RCPhoneAreaCd As String
    <DataMember()> _
    Public Overridable Property RCPhoneAreaCd() As String
        Get
            Return _RCPhoneAreaCd
        End Get
        Set(ByVal value As String)
            _RCPhoneAreaCd = value
        End Set
    End Property

    ''' <summary>
    ''' Joining the two parts for display is left to callers. VB's &amp; operator treats a Nothing
    ''' string as empty, so with RCPhoneAreaCd Nothing and RCPhoneNr "1234567", RCPhoneAreaCd &amp;
    ''' RCPhoneNr gives "1234567" with no error.
    ''' </summary>
    Private _RCPhoneNr As String
    <DataMember()> _
    Public Overridable Property RCPhoneNr() As String
        Get
            Return _RCPhoneNr
        End Get
        Set(ByVal value As String)
            _RCPhoneNr = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so Nothing stays distinct from False across serialization. RemoteIssuerIn behaves
    ''' the same way.
    ''' </summary>
    Private _FarmerIn As Boolean?
    ''' <summary>
    ''' In VB, If FarmerIn Then takes the Else branch both for False and for Nothing. Code that must
    ''' treat "not known" apart from "no" has to test HasValue first.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property FarmerIn() As Boolean?
        Get
            Return _FarmerIn
        End Get
        Set(ByVal value As Boolean?)
            _FarmerIn = value
        End Set
    End Property

    ''' <summary>
    ''' Plain Boolean, unlike FarmerIn and RemoteIssuerIn. It cannot be Nothing, and a value never
    ''' set or left out of the message reads as False.
    ''' </summary>
    Private _FMNPIn As Boolean
    ''' <summary>
    ''' Copying FarmerIn or RemoteIssuerIn into this property needs an explicit conversion under
    ''' Option Strict. Converting a Boolean? that is Nothing throws InvalidOperationException, so
    ''' GetValueOrDefault() is the form that maps Nothing to False.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property FMNPIn() As Boolean
        Get
            Return _FMNPIn
        End Get
        Set(ByVal value As Boolean)
            _FMNPIn = value
        End Set
    End Property

    ''' <summary>
    ''' Declaration order has no effect on the message. GeneralStoreAreaCd is declared after this
    ''' field but is written before it, because "A" sorts ahead of "P".
    ''' </summary>
    Private _GeneralStorePhoneNr As String
    <DataMember()> _
    Public Overridable Property GeneralStorePhoneNr() As String
        Get
            Return _GeneralStorePhoneNr
        End Get
        Set(ByVal value As String)
            _GeneralStorePhoneNr = value
        End Set
    End Property

    Private _GeneralStoreAreaCd As String
    <DataMember()> _
    Public Overridable Property GeneralStoreAreaCd() As String
        Get
            Return _GeneralStoreAreaCd
        End Get
        Set(ByVal value As String)
            _GeneralStoreAreaCd = value
        End Set
    End Property

    ''' <summary>
    ''' Combining this with FarmerIn through And or Or follows VB's three-valued logic. Nothing And
    ''' False gives False, Nothing And True gives Nothing, and Nothing Or True gives True.
    ''' </summary>
    Private _RemoteIssuerIn As Boolean?
    <DataMember()> _
    Public Overridable Property RemoteIssuerIn() As Boolean?
        Get
            Return _RemoteIssuerIn
        End Get
        Set(ByVal value As Boolean?)
            _RemoteIssuerIn = value
        End Set
    End Property

    ''' <summary>
    ''' Held as a string, not a number, so no numeric range or format applies. Values that differ
    ''' only by case or by surrounding spaces are distinct to this class.
    ''' </summary>
    Private _FNSWICID As String
    <DataMember()> _
    Public Overridable Property FNSWICID() As String
        Get
            Return _FNSWICID
        End Get
        Set(ByVal value As String)
            _FNSWICID = value
        End Set
    End Property

    ''' <summary>
    ''' These initializers run only when a Vendor is created with New. DataContractSerializer builds
    ''' objects without running constructors or field initializers. After deserialization, any list
    ''' left out of the message, or sent as null, is therefore Nothing and must be checked before
    ''' use. This holds for every list below.
    ''' </summary>
    Private _VendorInvestigationList As Base.BusinessObjects.ServiceList(Of VendorInvestigation) = New Base.BusinessObjects.ServiceList(Of VendorInvestigation)
    <DataMember()> _
    Public Overridable Property VendorInvestigationList() As Base.BusinessObjects.ServiceList(Of VendorInvestigation)
        Get
            ' No lazy creation happens here. After deserialization this can return Nothing, and an
            ' expression such as VendorInvestigationList.Count then throws NullReferenceException.
            Return _VendorInvestigationList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorInvestigation))
            ' Accepts Nothing and swaps the instance. A reference held to the old list is then no
            ' longer the one this vendor serializes; every list setter below behaves the same way.
            _VendorInvestigationList = value
        End Set
    End Property

    ''' <summary>
    ''' Separate instance from VendorInvestigationList. Nothing in this class moves an item here
    ''' when it is taken out of the current list, so the caller must add it here itself for the
    ''' removal to reach a save. Nothing stops one item from appearing in both lists. The same
    ''' applies to every DeletedList pair below.
    ''' </summary>
    Private _VendorInvestigationDeletedList As Base.BusinessObjects.ServiceList(Of VendorInvestigation) = New Base.BusinessObjects.ServiceList(Of VendorInvestigation)
    ''' <summary>
    ''' With 3 investigations, moving one out of VendorInvestigationList and adding it here leaves
    ''' counts of 2 and 1. If the add is skipped, the counts are 2 and 0, and the removed
    ''' investigation does not appear anywhere in the message.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property VendorInvestigationDeletedList() As Base.BusinessObjects.ServiceList(Of VendorInvestigation)
        Get
            Return _VendorInvestigationDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorInvestigation))
            _VendorInvestigationDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' This class does not check that an item added here refers to this vendor. Whatever the list
    ''' holds is sent as part of this Vendor.
    ''' </summary>
    Private _VendorContactList As Base.BusinessObjects.ServiceList(Of VendorContact) = New Base.BusinessObjects.ServiceList(Of VendorContact)
    <DataMember()> _
    Public Overridable Property VendorContactList() As Base.BusinessObjects.ServiceList(Of VendorContact)
        Get
            Return _VendorContactList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorContact))
            _VendorContactList = value
        End Set
    End Property

    ''' <summary>
    ''' The two contact lists are serialized independently. Either may be Nothing or empty without
    ''' affecting how the other is written or read.
    ''' </summary>
    Private _VendorContactDeletedList As Base.BusinessObjects.ServiceList(Of VendorContact) = New Base.BusinessObjects.ServiceList(Of VendorContact)
    <DataMember()> _
    Public Overridable Property VendorContactDeletedList() As Base.BusinessObjects.ServiceList(Of VendorContact)
        Get
            Return _VendorContactDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorContact))
            _VendorContactDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' This class neither sorts nor de-duplicates the items of any list. The order and repeats seen
    ''' by a receiver come from whatever the caller put in.
    ''' </summary>
    Private _VendorPGFactorsList As Base.BusinessObjects.ServiceList(Of VendorPGFactors) = New Base.BusinessObjects.ServiceList(Of VendorPGFactors)
    <DataMember()> _
    Public Overridable Property VendorPGFactorsList() As Base.BusinessObjects.ServiceList(Of VendorPGFactors)
        Get
            Return _VendorPGFactorsList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorPGFactors))
            _VendorPGFactorsList = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing here clears a deleted list after a save. If the same Vendor object is sent again,
    ''' the same deletions go out again.
    ''' </summary>
    Private _VendorPGFactorsDeletedList As Base.BusinessObjects.ServiceList(Of VendorPGFactors) = New Base.BusinessObjects.ServiceList(Of VendorPGFactors)
    <DataMember()> _
    Public Overridable Property VendorPGFactorsDeletedList() As Base.BusinessObjects.ServiceList(Of VendorPGFactors)
        Get
            Return _VendorPGFactorsDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorPGFactors))
            _VendorPGFactorsDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' Distinct from EventLogsList further down. The element type differs and each has its own
    ''' deleted list, so an entry added to one never appears in the other.
    ''' </summary>
    Private _VendorEventLogList As Base.BusinessObjects.ServiceList(Of VendorEventLog) = New Base.BusinessObjects.ServiceList(Of VendorEventLog)
    <DataMember()> _
    Public Overridable Property VendorEventLogList() As Base.BusinessObjects.ServiceList(Of VendorEventLog)
        Get
            Return _VendorEventLogList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorEventLog))
            ' Under Option Strict, assigning EventLogsList's object here is rejected by the
            ' compiler, because ServiceList(Of EventLogs) and ServiceList(Of VendorEventLog) are
            ' different types.
            _VendorEventLogList = value
        End Set
    End Property

    ''' <summary>
    ''' Declared after VendorEventLogList but written before it, since "VendorEventLogD" sorts ahead
    ''' of "VendorEventLogL". Every DeletedList in this class likewise precedes its current list on
    ''' the wire.
    ''' </summary>
    Private _VendorEventLogDeletedList As Base.BusinessObjects.ServiceList(Of VendorEventLog) = New Base.BusinessObjects.ServiceList(Of VendorEventLog)
    <DataMember()> _
    Public Overridable Property VendorEventLogDeletedList() As Base.BusinessObjects.ServiceList(Of VendorEventLog)
        Get
            Return _VendorEventLogDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorEventLog))
            _VendorEventLogDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' This class does no locking. Reading this list on one thread while another thread calls the
    ''' setter is not coordinated here.
    ''' </summary>
    Private _VendorTrainingList As Base.BusinessObjects.ServiceList(Of VendorTraining) = New Base.BusinessObjects.ServiceList(Of VendorTraining)
    <DataMember()> _
    Public Overridable Property VendorTrainingList() As Base.BusinessObjects.ServiceList(Of VendorTraining)
        Get
            Return _VendorTrainingList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorTraining))
            _VendorTrainingList = value
        End Set
    End Property

    ''' <summary>
    ''' An item may be placed here that was never in VendorTrainingList. Nothing checks where a
    ''' deleted item came from.
    ''' </summary>
    Private _VendorTrainingDeletedList As Base.BusinessObjects.ServiceList(Of VendorTraining) = New Base.BusinessObjects.ServiceList(Of VendorTraining)
    <DataMember()> _
    Public Overridable Property VendorTrainingDeletedList() As Base.BusinessObjects.ServiceList(Of VendorTraining)
        Get
            Return _VendorTrainingDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorTraining))
            _VendorTrainingDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' Every list is written on each send, even when it is empty. A Vendor with no educational buys
    ''' still carries an empty element for this list and another for its deleted partner.
    ''' </summary>
    Private _VendorEducationalBuyList As Base.BusinessObjects.ServiceList(Of VendorEducationalBuy) = New Base.BusinessObjects.ServiceList(Of VendorEducationalBuy)
    <DataMember()> _
    Public Overridable Property VendorEducationalBuyList() As Base.BusinessObjects.ServiceList(Of VendorEducationalBuy)
        Get
            Return _VendorEducationalBuyList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorEducationalBuy))
            _VendorEducationalBuyList = value
        End Set
    End Property

    Private _VendorEducationalBuyDeletedList As Base.BusinessObjects.ServiceList(Of VendorEducationalBuy) = New Base.BusinessObjects.ServiceList(Of VendorEducationalBuy)
    <DataMember()> _
    Public Overridable Property VendorEducationalBuyDeletedList() As Base.BusinessObjects.ServiceList(Of VendorEducationalBuy)
        Get
            Return _VendorEducationalBuyDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorEducationalBuy))
            _VendorEducationalBuyDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' Only the contents at send time are written. Swapping in a different list object that holds
    ''' the same items leaves the message unchanged.
    ''' </summary>
    Private _VendorRoutineMonitoringList As Base.BusinessObjects.ServiceList(Of VendorRoutineMonitoring) = New Base.BusinessObjects.ServiceList(Of VendorRoutineMonitoring)
    <DataMember()> _
    Public Overridable Property VendorRoutineMonitoringList() As Base.BusinessObjects.ServiceList(Of VendorRoutineMonitoring)
        Get
            Return _VendorRoutineMonitoringList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorRoutineMonitoring))
            _VendorRoutineMonitoringList = value
        End Set
    End Property

    Private _VendorRoutineMonitoringDeletedList As Base.BusinessObjects.ServiceList(Of VendorRoutineMonitoring) = New Base.BusinessObjects.ServiceList(Of VendorRoutineMonitoring)
    <DataMember()> _
    Public Overridable Property VendorRoutineMonitoringDeletedList() As Base.BusinessObjects.ServiceList(Of VendorRoutineMonitoring)
        Get
            Return _VendorRoutineMonitoringDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorRoutineMonitoring))
            _VendorRoutineMonitoringDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' Items here are not linked to the scalar fields above. Changing ID or StoreName does not
    ''' update VendorWholesaler items already in the list.
    ''' </summary>
    Private _VendorWholesalerList As Base.BusinessObjects.ServiceList(Of VendorWholesaler) = New Base.BusinessObjects.ServiceList(Of VendorWholesaler)
    <DataMember()> _
    Public Overridable Property VendorWholesalerList() As Base.BusinessObjects.ServiceList(Of VendorWholesaler)
        Get
            Return _VendorWholesalerList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorWholesaler))
            _VendorWholesalerList = value
        End Set
    End Property

    Private _VendorWholesalerDeletedList As Base.BusinessObjects.ServiceList(Of VendorWholesaler) = New Base.BusinessObjects.ServiceList(Of VendorWholesaler)
    <DataMember()> _
    Public Overridable Property VendorWholesalerDeletedList() As Base.BusinessObjects.ServiceList(Of VendorWholesaler)
        Get
            Return _VendorWholesalerDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorWholesaler))
            _VendorWholesalerDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' This class computes nothing from VendorInvestigationList or from any other list to fill this
    ''' one. The items are only stored and carried.
    ''' </summary>
    Private _VendorViolationSummaryList As Base.BusinessObjects.ServiceList(Of VendorViolationSummary) = New Base.BusinessObjects.ServiceList(Of VendorViolationSummary)
    <DataMember()> _
    Public Overridable Property VendorViolationSummaryList() As Base.BusinessObjects.ServiceList(Of VendorViolationSummary)
        Get
            Return _VendorViolationSummaryList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorViolationSummary))
            _VendorViolationSummaryList = value
        End Set
    End Property

    Private _VendorViolationSummaryDeletedList As Base.BusinessObjects.ServiceList(Of VendorViolationSummary) = New Base.BusinessObjects.ServiceList(Of VendorViolationSummary)
    <DataMember()> _
    Public Overridable Property VendorViolationSummaryDeletedList() As Base.BusinessObjects.ServiceList(Of VendorViolationSummary)
        Get
            Return _VendorViolationSummaryDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorViolationSummary))
            _VendorViolationSummaryDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' Each property is overridden separately. A subclass that overrides VendorFeedbackList but not
    ''' VendorFeedbackDeletedList leaves the two on different implementations.
    ''' </summary>
    Private _VendorFeedbackList As Base.BusinessObjects.ServiceList(Of VendorFeedback) = New Base.BusinessObjects.ServiceList(Of VendorFeedback)
    <DataMember()> _
    Public Overridable Property VendorFeedbackList() As Base.BusinessObjects.ServiceList(Of VendorFeedback)
        Get
            Return _VendorFeedbackList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorFeedback))
            _VendorFeedbackList = value
        End Set
    End Property

    Private _VendorFeedbackDeletedList As Base.BusinessObjects.ServiceList(Of VendorFeedback) = New Base.BusinessObjects.ServiceList(Of VendorFeedback)
    <DataMember()> _
    Public Overridable Property VendorFeedbackDeletedList() As Base.BusinessObjects.ServiceList(Of VendorFeedback)
        Get
            Return _VendorFeedbackDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorFeedback))
            _VendorFeedbackDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' When saving, read this list together with VendorRiskDeletedList. The current list alone does
    ''' not show which risks were removed.
    ''' </summary>
    Private _VendorRiskList As Base.BusinessObjects.ServiceList(Of VendorRisk) = New Base.BusinessObjects.ServiceList(Of VendorRisk)
    <DataMember()> _
    Public Overridable Property VendorRiskList() As Base.BusinessObjects.ServiceList(Of VendorRisk)
        Get
            Return _VendorRiskList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorRisk))
            _VendorRiskList = value
        End Set
    End Property

    Private _VendorRiskDeletedList As Base.BusinessObjects.ServiceList(Of VendorRisk) = New Base.BusinessObjects.ServiceList(Of VendorRisk)
    <DataMember()> _
    Public Overridable Property VendorRiskDeletedList() As Base.BusinessObjects.ServiceList(Of VendorRisk)
        Get
            Return _VendorRiskDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorRisk))
            _VendorRiskDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same pattern as the other pairs: a list set to Nothing and a list left empty are
    ''' both legal here and travel differently, as a nil element versus an empty one.
    ''' </summary>
    Private _VendorApplicationList As Base.BusinessObjects.ServiceList(Of VendorApplication) = New Base.BusinessObjects.ServiceList(Of VendorApplication)
    <DataMember()> _
    Public Overridable Property VendorApplicationList() As Base.BusinessObjects.ServiceList(Of VendorApplication)
        Get
            Return _VendorApplicationList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorApplication))
            _VendorApplicationList = value
        End Set
    End Property

    Private _VendorApplicationDeletedList As Base.BusinessObjects.ServiceList(Of VendorApplication) = New Base.BusinessObjects.ServiceList(Of VendorApplication)
    <DataMember()> _
    Public Overridable Property VendorApplicationDeletedList() As Base.BusinessObjects.ServiceList(Of VendorApplication)
        Get
            Return _VendorApplicationDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorApplication))
            _VendorApplicationDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' Not the same collection as VendorEventLogList. Removals from this list belong in
    ''' EventLogsDeletedList, not in VendorEventLogDeletedList.
    ''' </summary>
    Private _EventLogsList As Base.BusinessObjects.ServiceList(Of EventLogs) = New Base.BusinessObjects.ServiceList(Of EventLogs)
    <DataMember()> _
    Public Overridable Property EventLogsList() As Base.BusinessObjects.ServiceList(Of EventLogs)
        Get
            Return _EventLogsList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of EventLogs))
            _EventLogsList = value
        End Set
    End Property

    ''' <summary>
    ''' Among this class's own members, the message begins ARFDeletedList, ARFList, AliasName,
    ''' Chain_ID, EventLogsDeletedList, EventLogsList, FFVendorID, FMNPIn, FNSWICID, FarmerIn.
    ''' Members are ordered by ordinal comparison, so upper-case letters sort before lower-case
    ''' ones.
    ''' </summary>
    Private _EventLogsDeletedList As Base.BusinessObjects.ServiceList(Of EventLogs) = New Base.BusinessObjects.ServiceList(Of EventLogs)
    <DataMember()> _
    Public Overridable Property EventLogsDeletedList() As Base.BusinessObjects.ServiceList(Of EventLogs)
        Get
            Return _EventLogsDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of EventLogs))
            _EventLogsDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' Distinct from VendorSalesList below, with its own element type and its own deleted list.
    ''' Moving a record between the two needs an explicit copy.
    ''' </summary>
    Private _VendorMonthlySalesList As Base.BusinessObjects.ServiceList(Of VendorMonthlySales) = New Base.BusinessObjects.ServiceList(Of VendorMonthlySales)
    <DataMember()> _
    Public Overridable Property VendorMonthlySalesList() As Base.BusinessObjects.ServiceList(Of VendorMonthlySales)
        Get
            Return _VendorMonthlySalesList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorMonthlySales))
            _VendorMonthlySalesList = value
        End Set
    End Property

    Private _VendorMonthlySalesDeletedList As Base.BusinessObjects.ServiceList(Of VendorMonthlySales) = New Base.BusinessObjects.ServiceList(Of VendorMonthlySales)
    <DataMember()> _
    Public Overridable Property VendorMonthlySalesDeletedList() As Base.BusinessObjects.ServiceList(Of VendorMonthlySales)
        Get
            Return _VendorMonthlySalesDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorMonthlySales))
            _VendorMonthlySalesDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' Not the same collection as VendorMonthlySalesList. Removals from this list belong in
    ''' VendorSalesDeletedList.
    ''' </summary>
    Private _VendorSalesList As Base.BusinessObjects.ServiceList(Of VendorSales) = New Base.BusinessObjects.ServiceList(Of VendorSales)
    <DataMember()> _
    Public Overridable Property VendorSalesList() As Base.BusinessObjects.ServiceList(Of VendorSales)
        Get
            Return _VendorSalesList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorSales))
            _VendorSalesList = value
        End Set
    End Property

    Private _VendorSalesDeletedList As Base.BusinessObjects.ServiceList(Of VendorSales) = New Base.BusinessObjects.ServiceList(Of VendorSales)
    <DataMember()> _
    Public Overridable Property VendorSalesDeletedList() As Base.BusinessObjects.ServiceList(Of VendorSales)
        Get
            Return _VendorSalesDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorSales))
            _VendorSalesDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' No primary-address rule is kept here. The list may hold zero, one or several VendorAddress
    ''' items, and this class marks none of them as preferred.
    ''' </summary>
    Private _VendorAddressList As Base.BusinessObjects.ServiceList(Of VendorAddress) = New Base.BusinessObjects.ServiceList(Of VendorAddress)
    <DataMember()> _
    Public Overridable Property VendorAddressList() As Base.BusinessObjects.ServiceList(Of VendorAddress)
        Get
            Return _VendorAddressList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorAddress))
            _VendorAddressList = value
        End Set
    End Property

    Private _VendorAddressDeletedList As Base.BusinessObjects.ServiceList(Of VendorAddress) = New Base.BusinessObjects.ServiceList(Of VendorAddress)
    <DataMember()> _
    Public Overridable Property VendorAddressDeletedList() As Base.BusinessObjects.ServiceList(Of VendorAddress)
        Get
            Return _VendorAddressDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorAddress))
            _VendorAddressDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' A receiver reading an empty waiver list gets an empty list back, while one reading a nil
    ''' element gets Nothing. The two cases must be handled separately.
    ''' </summary>
    Private _FoodWaiverList As Base.BusinessObjects.ServiceList(Of FoodWaiver) = New Base.BusinessObjects.ServiceList(Of FoodWaiver)
    <DataMember()> _
    Public Overridable Property FoodWaiverList() As Base.BusinessObjects.ServiceList(Of FoodWaiver)
        Get
            Return _FoodWaiverList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of FoodWaiver))
            _FoodWaiverList = value
        End Set
    End Property

    Private _FoodWaiverDeletedList As Base.BusinessObjects.ServiceList(Of FoodWaiver) = New Base.BusinessObjects.ServiceList(Of FoodWaiver)
    <DataMember()> _
    Public Overridable Property FoodWaiverDeletedList() As Base.BusinessObjects.ServiceList(Of FoodWaiver)
        Get
            Return _FoodWaiverDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of FoodWaiver))
            _FoodWaiverDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' Digits sort before letters under ordinal comparison, so this pair is written ahead of every
    ''' other member whose name begins with "Vendor" followed by a letter, including
    ''' VendorAddressDeletedList.
    ''' </summary>
    Private _Vendor798IncomeTrackingList As Base.BusinessObjects.ServiceList(Of Vendor798IncomeTracking) = New Base.BusinessObjects.ServiceList(Of Vendor798IncomeTracking)
    <DataMember()> _
    Public Overridable Property Vendor798IncomeTrackingList() As Base.BusinessObjects.ServiceList(Of Vendor798IncomeTracking)
        Get
            Return _Vendor798IncomeTrackingList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of Vendor798IncomeTracking))
            _Vendor798IncomeTrackingList = value
        End Set
    End Property

    Private _Vendor798IncomeTrackingDeletedList As Base.BusinessObjects.ServiceList(Of Vendor798IncomeTracking) = New Base.BusinessObjects.ServiceList(Of Vendor798IncomeTracking)
    <DataMember()> _
    Public Overridable Property Vendor798IncomeTrackingDeletedList() As Base.BusinessObjects.ServiceList(Of Vendor798IncomeTracking)
        Get
            Return _Vendor798IncomeTrackingDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of Vendor798IncomeTracking))
            _Vendor798IncomeTrackingDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing here picks one VendorStatus item as the current one. Callers that need a single
    ''' status must choose it from the items themselves.
    ''' </summary>
    Private _VendorStatusList As Base.BusinessObjects.ServiceList(Of VendorStatus) = New Base.BusinessObjects.ServiceList(Of VendorStatus)
    <DataMember()> _
    Public Overridable Property VendorStatusList() As Base.BusinessObjects.ServiceList(Of VendorStatus)
        Get
            Return _VendorStatusList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorStatus))
            _VendorStatusList = value
        End Set
    End Property

    Private _VendorStatusDeletedList As Base.BusinessObjects.ServiceList(Of VendorStatus) = New Base.BusinessObjects.ServiceList(Of VendorStatus)
    <DataMember()> _
    Public Overridable Property VendorStatusDeletedList() As Base.BusinessObjects.ServiceList(Of VendorStatus)
        Get
            Return _VendorStatusDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorStatus))
            _VendorStatusDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' Under Option Strict, only a ServiceList(Of ARF) can be assigned through this property. A
    ''' list of any other element type fails at compile time rather than at run time.
    ''' </summary>
    Private _ARFList As Base.BusinessObjects.ServiceList(Of ARF) = New Base.BusinessObjects.ServiceList(Of ARF)
    <DataMember()> _
    Public Overridable Property ARFList() As Base.BusinessObjects.ServiceList(Of ARF)
        Get
            Return _ARFList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of ARF))
            _ARFList = value
        End Set
    End Property

    Private _ARFDeletedList As Base.BusinessObjects.ServiceList(Of ARF) = New Base.BusinessObjects.ServiceList(Of ARF)
    <DataMember()> _
    Public Overridable Property ARFDeletedList() As Base.BusinessObjects.ServiceList(Of ARF)
        Get
            Return _ARFDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of ARF))
            _ARFDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' This class keeps no rules across lists. VendorOperations items can be present even when
    ''' VendorStatusList or any other list is empty.
    ''' </summary>
    Private _VendorOperationsList As Base.BusinessObjects.ServiceList(Of VendorOperations) = New Base.BusinessObjects.ServiceList(Of VendorOperations)
    <DataMember()> _
    Public Overridable Property VendorOperationsList() As Base.BusinessObjects.ServiceList(Of VendorOperations)
        Get
            Return _VendorOperationsList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorOperations))
            _VendorOperationsList = value
        End Set
    End Property

    Private _VendorOperationsDeletedList As Base.BusinessObjects.ServiceList(Of VendorOperations) = New Base.BusinessObjects.ServiceList(Of VendorOperations)
    <DataMember()> _
    Public Overridable Property VendorOperationsDeletedList() As Base.BusinessObjects.ServiceList(Of VendorOperations)
        Get
            Return _VendorOperationsDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of VendorOperations))
            _VendorOperationsDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' Items travel inline with the rest of the Vendor. A long ScannedDocument list makes every
    ''' send of this object larger, whichever field actually changed.
    ''' </summary>
    Private _ScannedDocumentList As Base.BusinessObjects.ServiceList(Of ScannedDocument) = New Base.BusinessObjects.ServiceList(Of ScannedDocument)
    <DataMember()> _
    Public Overridable Property ScannedDocumentList() As Base.BusinessObjects.ServiceList(Of ScannedDocument)
        Get
            Return _ScannedDocumentList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of ScannedDocument))
            _ScannedDocumentList = value
        End Set
    End Property

    ''' <summary>
    ''' When both this list and ScannedDocumentList are empty, two empty elements are sent. A
    ''' receiver cannot tell that apart from a vendor that never had any documents.
    ''' </summary>
    Private _ScannedDocumentDeletedList As Base.BusinessObjects.ServiceList(Of ScannedDocument) = New Base.BusinessObjects.ServiceList(Of ScannedDocument)
    <DataMember()> _
    Public Overridable Property ScannedDocumentDeletedList() As Base.BusinessObjects.ServiceList(Of ScannedDocument)
        Get
            Return _ScannedDocumentDeletedList
        End Get
        Set(ByVal value As Base.BusinessObjects.ServiceList(Of ScannedDocument))
            _ScannedDocumentDeletedList = value
        End Set
    End Property


#End Region
End Class

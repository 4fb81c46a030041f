' Represents one investigation as the root of a serializable graph. Its own fields hold recording,
' closing, sanction, CMP and referral values, and three pairs of ServiceList collections hold
' penalties, activities and appeals, each paired with a deleted-items list. Activities hold their
' own child lists in turn, so serializing an investigation writes the whole tree of activities
' with their FI, food, action, checklist and violation items. Every property is a pass-through
' DataMember, and nothing here validates values, sets child link fields or stamps, or moves items
' between a list and its deleted partner.
Imports System
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<DataContract()> Public Class VendorInvestigation
    Inherits WICBusinessObject
#Region "Member Variables"
    Private _ID As Guid
    ''' <summary>
    ''' Vend_ID is a required Guid and reads Guid.Empty if it is never assigned.
    ''' </summary>
    Private _Vend_ID As Guid
    Private _RecordedDt As Date
    Private _ReasonCd As String
    ''' <summary>
    ''' ClosedDt is nullable while RecordedDt is not; nothing here ties ClosedDt to
    ''' InvestigativeStatusCd or checks that it falls on or after RecordedDt.
    ''' </summary>
    Private _ClosedDt As Nullable(Of Date)
    Private _InvestigativeStatusCd As String
    Private _ResultingSanctionCd As String
    ''' <summary>
    ''' TicklerIn, AppealedIn and CMPWaiverIn are plain Booleans defaulting to False; AppealedIn is
    ''' not derived from VendorInvestAppealList, so an investigation can have appeals in that list
    ''' while the flag stays False.
    ''' </summary>
    Private _TicklerIn As Boolean
    Private _AppealedIn As Boolean
    Private _CMPWaiverIn As Boolean
    ''' <summary>
    ''' The CMP fields are independent of each other: CMPWaiverIn does not clear or block
    ''' CMPAssessmentAmt, CMPAssessmentDt or CMPDisqMonthNr, so any combination can be stored.
    ''' </summary>
    Private _CMPReasonCd As String
    Private _CMPAssessmentDt As Nullable(Of Date)
    Private _CMP798LineCd As String
    Private _CMPDescription As String
    Private _Comments As String
    Private _InsertStfpID As Guid
    Private _InsertDt As Date
    Private _ModifyStfpID As Guid
    Private _ModifyDt As Date
    ''' <summary>
    ''' CMPAssessmentAmt is nullable, so a missing amount stays without a value rather than reading
    ''' 0; it is a single figure, separate from the CivilMoneyPenaltyList items, and nothing totals
    ''' those items into it.
    ''' </summary>
    Private _CMPAssessmentAmt As Nullable(Of Decimal)
    ''' <summary>
    ''' CMPDisqMonthNr is Nullable(Of Byte), so it holds 0 to 255 or no value; a negative number or
    ''' one above 255 cannot be stored, and converting one into this property throws
    ''' OverflowException.
    ''' </summary>
    Private _CMPDisqMonthNr As Nullable(Of Byte)
    Private _OutsideOrgCd As String
    ''' <summary>
    ''' SNAPSanctionCd and WICSanctionCd are separate strings alongside ResultingSanctionCd, and
    ''' none of the three is computed from another.
    ''' </summary>
    Private _SNAPSanctionCd As String
    Private _WICSanctionCd As String
    ''' <summary>
    ''' The two referral dates are DateTimeOffset rather than Date, so each keeps its offset from
    ''' UTC along with the clock time; for example, the same clock time at offsets +00:00 and -05:00
    ''' gives two instants five hours apart.
    ''' </summary>
    Private _ReferredToSNAPDt As Nullable(Of DateTimeOffset)
    Private _ReferredToWICDt As Nullable(Of DateTimeOffset)
#End Region

#Region "Child Collections"
    ''' <summary>
    ''' The list fields are created empty by their initializers only when the object is built with
    ''' New; DataContractSerializer skips constructors and field initializers, so a list missing
    ''' from an incoming message is Nothing after deserialization, and code that loops over it must
    ''' allow for that.
    ''' </summary>
    Private _CivilMoneyPenaltyList As New ServiceList(Of CivilMoneyPenalty)
    ''' <summary>
    ''' Each deleted-items list has the same element type as the list above it and is serialized
    ''' together with it; no member here adds items to these lists or clears them.
    ''' </summary>
    Private _CivilMoneyPenaltyDeletedList As New ServiceList(Of CivilMoneyPenalty)
    ''' <summary>
    ''' An activity's VInv_ID is not set when the activity goes into this list, so only the caller
    ''' keeps the list and that field in step.
    ''' </summary>
    Private _VendorInvestActivityList As New ServiceList(Of VendorInvestActivity)
    Private _VendorInvestActivityDeletedList As New ServiceList(Of VendorInvestActivity)
    ''' <summary>
    ''' Appeals in this list may have no VInv_ID value, because that field is nullable on the
    ''' appeal, and placing one here does not fill it.
    ''' </summary>
    Private _VendorInvestAppealList As New ServiceList(Of VendorInvestAppeal)
    Private _VendorInvestAppealDeletedList As New ServiceList(Of VendorInvestAppeal)
#End Region

#Region "Public Properties"
    <DataMember()> Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property
    <DataMember()> Public Overridable Property Vend_ID() As Guid
        Get
            Return _Vend_ID
        End Get
        Set(ByVal value As Guid)
            _Vend_ID = value
        End Set
    End Property
    <DataMember()> Public Overridable Property RecordedDt() As Date
        Get
            Return _RecordedDt
        End Get
        Set(ByVal value As Date)
            _RecordedDt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ReasonCd() As String
        Get
            Return _ReasonCd
        End Get
        Set(ByVal value As String)
            _ReasonCd = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ClosedDt() As Nullable(Of Date)
        Get
            Return _ClosedDt
        End Get
        Set(ByVal value As Nullable(Of Date))
            _ClosedDt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property InvestigativeStatusCd() As String
        Get
            Return _InvestigativeStatusCd
        End Get
        Set(ByVal value As String)
            _InvestigativeStatusCd = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ResultingSanctionCd() As String
        Get
            Return _ResultingSanctionCd
        End Get
        Set(ByVal value As String)
            _ResultingSanctionCd = value
        End Set
    End Property
    <DataMember()> Public Overridable Property TicklerIn() As Boolean
        Get
            Return _TicklerIn
        End Get
        Set(ByVal value As Boolean)
            _TicklerIn = value
        End Set
    End Property
    <DataMember()> Public Overridable Property AppealedIn() As Boolean
        Get
            Return _AppealedIn
        End Get
        Set(ByVal value As Boolean)
            _AppealedIn = value
        End Set
    End Property
    <DataMember()> Public Overridable Property CMPWaiverIn() As Boolean
        Get
            Return _CMPWaiverIn
        End Get
        Set(ByVal value As Boolean)
            _CMPWaiverIn = value
        End Set
    End Property
    <DataMember()> Public Overridable Property CMPReasonCd() As String
        Get
            Return _CMPReasonCd
        End Get
        Set(ByVal value As String)
            _CMPReasonCd = value
        End Set
    End Property
    <DataMember()> Public Overridable Property CMPAssessmentDt() As Nullable(Of Date)
        Get
            Return _CMPAssessmentDt
        End Get
        Set(ByVal value As Nullable(Of Date))
            _CMPAssessmentDt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property CMP798LineCd() As String
        Get
            Return _CMP798LineCd
        End Get
        Set(ByVal value As String)
            _CMP798LineCd = value
        End Set
    End Property
    <DataMember()> Public Overridable Property CMPDescription() As String
        Get
            Return _CMPDescription
        End Get
        Set(ByVal value As String)
            _CMPDescription = value
        End Set
    End Property
    <DataMember()> Public Overridable Property Comments() As String
        Get
            Return _Comments
        End Get
        Set(ByVal value As String)
            _Comments = value
        End Set
    End Property
    <DataMember()> Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal value As Guid)
            _InsertStfpID = value
        End Set
    End Property
    <DataMember()> Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As Date)
            _InsertDt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal value As Guid)
            _ModifyStfpID = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ModifyDt() As Date
        Get
            Return _ModifyDt
        End Get
        Set(ByVal value As Date)
            _ModifyDt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property CMPAssessmentAmt() As Nullable(Of Decimal)
        Get
            Return _CMPAssessmentAmt
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            _CMPAssessmentAmt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property CMPDisqMonthNr() As Nullable(Of Byte)
        Get
            Return _CMPDisqMonthNr
        End Get
        Set(ByVal value As Nullable(Of Byte))
            _CMPDisqMonthNr = value
        End Set
    End Property
    <DataMember()> Public Overridable Property OutsideOrgCd() As String
        Get
            Return _OutsideOrgCd
        End Get
        Set(ByVal value As String)
            _OutsideOrgCd = value
        End Set
    End Property
    <DataMember()> Public Overridable Property SNAPSanctionCd() As String
        Get
            Return _SNAPSanctionCd
        End Get
        Set(ByVal value As String)
            _SNAPSanctionCd = value
        End Set
    End Property
    <DataMember()> Public Overridable Property WICSanctionCd() As String
        Get
            Return _WICSanctionCd
        End Get
        Set(ByVal value As String)
            _WICSanctionCd = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ReferredToSNAPDt() As Nullable(Of DateTimeOffset)
        Get
            Return _ReferredToSNAPDt
        End Get
        Set(ByVal value As Nullable(Of DateTimeOffset))
            _ReferredToSNAPDt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ReferredToWICDt() As Nullable(Of DateTimeOffset)
        Get
            Return _ReferredToWICDt
        End Get
        Set(ByVal value As Nullable(Of DateTimeOffset))
            _ReferredToWICDt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property CivilMoneyPenaltyList() As ServiceList(Of CivilMoneyPenalty)
        Get
            Return _CivilMoneyPenaltyList
        End Get
        Set(ByVal value As ServiceList(Of CivilMoneyPenalty))
            ' Assigning a new list replaces the reference outright: the old penalties are not
            ' moved to CivilMoneyPenaltyDeletedList, and Nothing is accepted.
            _CivilMoneyPenaltyList = value
        End Set
    End Property
    <DataMember()> Public Overridable Property CivilMoneyPenaltyDeletedList() As ServiceList(Of CivilMoneyPenalty)
        Get
            Return _CivilMoneyPenaltyDeletedList
        End Get
        Set(ByVal value As ServiceList(Of CivilMoneyPenalty))
            _CivilMoneyPenaltyDeletedList = value
        End Set
    End Property
    <DataMember()> Public Overridable Property VendorInvestActivityList() As ServiceList(Of VendorInvestActivity)
        Get
            Return _VendorInvestActivityList
        End Get
        Set(ByVal value As ServiceList(Of VendorInvestActivity))
            _VendorInvestActivityList = value
        End Set
    End Property
    <DataMember()> Public Overridable Property VendorInvestActivityDeletedList() As ServiceList(Of VendorInvestActivity)
        Get
            Return _VendorInvestActivityDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorInvestActivity))
            _VendorInvestActivityDeletedList = value
        End Set
    End Property
    <DataMember()> Public Overridable Property VendorInvestAppealList() As ServiceList(Of VendorInvestAppeal)
        Get
            Return _VendorInvestAppealList
        End Get
        Set(ByVal value As ServiceList(Of VendorInvestAppeal))
            _VendorInvestAppealList = value
        End Set
    End Property
    <DataMember()> Public Overridable Property VendorInvestAppealDeletedList() As ServiceList(Of VendorInvestAppeal)
        Get
            Return _VendorInvestAppealDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorInvestAppeal))
            _VendorInvestAppealDeletedList = value
        End Set
    End Property
#End Region

End Class

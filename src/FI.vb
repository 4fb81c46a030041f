' Defines FI, a data contract record carried through data contract serialization: Guid keys,
' nullable dates and amounts, text codes, Boolean flags and two pairs of child collections. Every
' member is a property over a private backing field, and neither accessor has any logic, so a
' value set by a caller or by the serializer is stored and returned unchanged. The child
' collections come in pairs, a current list and a deleted list for FIVendorInfo and again for
' FIParticipantInfo, and each is created empty when the object is built with New. Nothing in the
' type checks that fields agree with one another, so related dates, codes and amounts can each be
' set alone.
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' The attribute gives no Name or Namespace, so the contract name is the class name and its
''' namespace comes from the CLR namespace; renaming or moving the class changes what a serialized
''' payload must match.
''' </summary>
<Global.System.Runtime.Serialization.DataContractAttribute()> _
    Public Class FI
    Inherits WICBusinessObject


    ''' <summary>
    ''' The constructor does nothing itself, but the list fields still get their New instances from
    ''' their initializers. DataContractSerializer creates instances without running constructors or
    ''' field initializers, so a deserialized FI whose payload omits a list member has that list as
    ''' Nothing rather than empty.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' ID, like Cln_ID, SFI_ID, Stfp_ID and InsertStfpID, is a plain Guid, so it can never be
    ''' Nothing and a null check cannot show whether it was ever assigned, unlike the Nullable Guid
    ''' members below.
    ''' </summary>
    Private _ID As System.Guid
    ''' <summary>
    ''' No Order is given here or on any other member, so DataContractSerializer writes the members
    ''' in alphabetical order of name; moving a property within this class does not change the
    ''' serialized order, but renaming one does.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ID() As System.Guid
        Get
            Return Me._ID
        End Get
        Set(ByVal value As System.Guid)
            Me._ID = value
        End Set
    End Property

    ''' <summary>
    ''' FI_Nr starts as Nothing, and the setter accepts any text, including Nothing, without
    ''' trimming, length or format checks.
    ''' </summary>
    Private _FI_Nr As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property FI_Nr() As String
        Get
            Return Me._FI_Nr
        End Get
        Set(ByVal value As String)
            Me._FI_Nr = value
        End Set
    End Property

    Private _Cln_ID As System.Guid
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property Cln_ID() As System.Guid
        Get
            Return Me._Cln_ID
        End Get
        Set(ByVal value As System.Guid)
            Me._Cln_ID = value
        End Set
    End Property

    Private _SFI_ID As System.Guid
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property SFI_ID() As System.Guid
        Get
            Return Me._SFI_ID
        End Get
        Set(ByVal value As System.Guid)
            Me._SFI_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Vend_ID, Part_ID and PRX_ID are Nullable Guids, so HasValue is False until a value is
    ''' assigned; reading Value while it is False throws InvalidOperationException, so readers need
    ''' HasValue or GetValueOrDefault first.
    ''' </summary>
    Private _Vend_ID As System.Nullable(Of System.Guid)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property Vend_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me._Vend_ID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me._Vend_ID = value
        End Set
    End Property

    Private _Part_ID As System.Nullable(Of System.Guid)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property Part_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me._Part_ID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me._Part_ID = value
        End Set
    End Property

    Private _Stfp_ID As System.Guid
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property Stfp_ID() As System.Guid
        Get
            Return Me._Stfp_ID
        End Get
        Set(ByVal value As System.Guid)
            Me._Stfp_ID = value
        End Set
    End Property

    Private _PRX_ID As System.Nullable(Of System.Guid)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property PRX_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me._PRX_ID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me._PRX_ID = value
        End Set
    End Property

    ''' <summary>
    ''' The dates are Nullable DateTimeOffset, so Nothing means no date and each value keeps the
    ''' offset it was given; comparing two DateTimeOffset values compares the instant, so 10:00 at
    ''' +02:00 equals 08:00 at +00:00.
    ''' </summary>
    Private _CreateDt As System.Nullable(Of System.DateTimeOffset)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property CreateDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me._CreateDt
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTimeOffset))
            Me._CreateDt = value
        End Set
    End Property

    Private _ExpirationDt As System.Nullable(Of System.DateTimeOffset)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ExpirationDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me._ExpirationDt
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTimeOffset))
            Me._ExpirationDt = value
        End Set
    End Property

    ''' <summary>
    ''' No check ties ExpirationDt, FirstUseDt and LastUseDt together, so a LastUseDt earlier than
    ''' FirstUseDt, or a use after ExpirationDt, is stored as given.
    ''' </summary>
    Private _FirstUseDt As System.Nullable(Of System.DateTimeOffset)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property FirstUseDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me._FirstUseDt
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTimeOffset))
            Me._FirstUseDt = value
        End Set
    End Property

    Private _LastUseDt As System.Nullable(Of System.DateTimeOffset)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property LastUseDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me._LastUseDt
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTimeOffset))
            Me._LastUseDt = value
        End Set
    End Property

    ''' <summary>
    ''' RedemptionDt and RedemptionAmt are set independently, so an amount can be present with no
    ''' date, or the reverse.
    ''' </summary>
    Private _RedemptionDt As System.Nullable(Of System.DateTimeOffset)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property RedemptionDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me._RedemptionDt
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTimeOffset))
            Me._RedemptionDt = value
        End Set
    End Property

    ''' <summary>
    ''' The amounts are Nullable Decimal, so Nothing and 0 stay distinct. Decimal holds base-10
    ''' values exactly, so 0.1 + 0.2 is exactly 0.3, which Double would not give.
    ''' </summary>
    Private _RedemptionAmt As System.Nullable(Of Decimal)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property RedemptionAmt() As System.Nullable(Of Decimal)
        Get
            Return Me._RedemptionAmt
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me._RedemptionAmt = value
        End Set
    End Property

    ''' <summary>
    ''' NotToExceedAmt is not compared with RedemptionAmt here: a RedemptionAmt of 12.50 with a
    ''' NotToExceedAmt of 10.00 is stored without complaint.
    ''' </summary>
    Private _NotToExceedAmt As System.Nullable(Of Decimal)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property NotToExceedAmt() As System.Nullable(Of Decimal)
        Get
            Return Me._NotToExceedAmt
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me._NotToExceedAmt = value
        End Set
    End Property

    Private _AvgPriceAmt As System.Nullable(Of Decimal)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property AvgPriceAmt() As System.Nullable(Of Decimal)
        Get
            Return Me._AvgPriceAmt
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me._AvgPriceAmt = value
        End Set
    End Property

    ''' <summary>
    ''' VoidReasonCd and VoidDt are independent, so neither setter fills or clears the other.
    ''' </summary>
    Private _VoidReasonCd As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property VoidReasonCd() As String
        Get
            Return Me._VoidReasonCd
        End Get
        Set(ByVal value As String)
            Me._VoidReasonCd = value
        End Set
    End Property

    Private _VoidDt As System.Nullable(Of System.DateTimeOffset)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property VoidDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me._VoidDt
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTimeOffset))
            Me._VoidDt = value
        End Set
    End Property

    ''' <summary>
    ''' Boolean flags such as this one have no null state. A new object holds False, and so does a
    ''' deserialized one whose payload omits the member, so False cannot be told apart from a value
    ''' that was never supplied.
    ''' </summary>
    Private _ReissuedFIIn As Boolean
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ReissuedFIIn() As Boolean
        Get
            Return Me._ReissuedFIIn
        End Get
        Set(ByVal value As Boolean)
            Me._ReissuedFIIn = value
        End Set
    End Property

    Private _ComplianceBuyIn As Boolean
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ComplianceBuyIn() As Boolean
        Get
            Return Me._ComplianceBuyIn
        End Get
        Set(ByVal value As Boolean)
            Me._ComplianceBuyIn = value
        End Set
    End Property

    Private _BankExtractIn As Boolean
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property BankExtractIn() As Boolean
        Get
            Return Me._BankExtractIn
        End Get
        Set(ByVal value As Boolean)
            Me._BankExtractIn = value
        End Set
    End Property

    ''' <summary>
    ''' BankExtractCtr is a Short and holds -32768 to 32767. Under VB's default overflow checking,
    ''' an increment past 32767 throws OverflowException instead of wrapping to a negative number.
    ''' </summary>
    Private _BankExtractCtr As Short
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property BankExtractCtr() As Short
        Get
            Return Me._BankExtractCtr
        End Get
        Set(ByVal value As Short)
            Me._BankExtractCtr = value
        End Set
    End Property

    ''' <summary>
    ''' BankExtractIn, BankExtractCtr and BankExtractDt are kept separately; setting one does not
    ''' update the others.
    ''' </summary>
    Private _BankExtractDt As System.Nullable(Of System.DateTimeOffset)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property BankExtractDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me._BankExtractDt
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTimeOffset))
            Me._BankExtractDt = value
        End Set
    End Property

    Private _OriginalFINr As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property OriginalFINr() As String
        Get
            Return Me._OriginalFINr
        End Get
        Set(ByVal value As String)
            Me._OriginalFINr = value
        End Set
    End Property

    Private _MailedIn As Boolean
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property MailedIn() As Boolean
        Get
            Return Me._MailedIn
        End Get
        Set(ByVal value As Boolean)
            Me._MailedIn = value
        End Set
    End Property

    ''' <summary>
    ''' BankRejectDt, BankRejectCd and BankRejectAmt form three independent values, and any of them
    ''' may be set while the others stay Nothing.
    ''' </summary>
    Private _BankRejectDt As System.Nullable(Of System.DateTimeOffset)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property BankRejectDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me._BankRejectDt
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTimeOffset))
            Me._BankRejectDt = value
        End Set
    End Property

    Private _BankRejectCd As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property BankRejectCd() As String
        Get
            Return Me._BankRejectCd
        End Get
        Set(ByVal value As String)
            Me._BankRejectCd = value
        End Set
    End Property

    Private _BankRejectAmt As System.Nullable(Of Decimal)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property BankRejectAmt() As System.Nullable(Of Decimal)
        Get
            Return Me._BankRejectAmt
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me._BankRejectAmt = value
        End Set
    End Property

    Private _BankPayRequestDt As System.Nullable(Of System.DateTimeOffset)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property BankPayRequestDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me._BankPayRequestDt
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTimeOffset))
            Me._BankPayRequestDt = value
        End Set
    End Property

    Private _RebateProcDt As System.Nullable(Of System.DateTimeOffset)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property RebateProcDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me._RebateProcDt
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTimeOffset))
            Me._RebateProcDt = value
        End Set
    End Property

    Private _DBSource As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property DBSource() As String
        Get
            Return Me._DBSource
        End Get
        Set(ByVal value As String)
            Me._DBSource = value
        End Set
    End Property

    Private _ReissuedToVendorIn As Boolean
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ReissuedToVendorIn() As Boolean
        Get
            Return Me._ReissuedToVendorIn
        End Get
        Set(ByVal value As Boolean)
            Me._ReissuedToVendorIn = value
        End Set
    End Property

    Private _CheckMailedRsnCd As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property CheckMailedRsnCd() As String
        Get
            Return Me._CheckMailedRsnCd
        End Get
        Set(ByVal value As String)
            Me._CheckMailedRsnCd = value
        End Set
    End Property

    ''' <summary>
    ''' FISeqNr is a Byte, 0 to 255 with no negatives; converting 256 or -1 into it, for example
    ''' with CByte, throws OverflowException.
    ''' </summary>
    Private _FISeqNr As Byte
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property FISeqNr() As Byte
        Get
            Return Me._FISeqNr
        End Get
        Set(ByVal value As Byte)
            Me._FISeqNr = value
        End Set
    End Property

    ''' <summary>
    ''' ProrationOverrideCd and ProrationCd are separate fields, and neither setter reads or changes
    ''' the other, so any precedence between them is not decided by this type.
    ''' </summary>
    Private _ProrationOverrideCd As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ProrationOverrideCd() As String
        Get
            Return Me._ProrationOverrideCd
        End Get
        Set(ByVal value As String)
            Me._ProrationOverrideCd = value
        End Set
    End Property

    Private _ProrationCd As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ProrationCd() As String
        Get
            Return Me._ProrationCd
        End Get
        Set(ByVal value As String)
            Me._ProrationCd = value
        End Set
    End Property

    Private _DirectShipIn As Boolean
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property DirectShipIn() As Boolean
        Get
            Return Me._DirectShipIn
        End Get
        Set(ByVal value As Boolean)
            Me._DirectShipIn = value
        End Set
    End Property

    Private _CashValueVoucherIn As Boolean
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property CashValueVoucherIn() As Boolean
        Get
            Return Me._CashValueVoucherIn
        End Get
        Set(ByVal value As Boolean)
            Me._CashValueVoucherIn = value
        End Set
    End Property

    Private _InsertStfpID As System.Guid
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property InsertStfpID() As System.Guid
        Get
            Return Me._InsertStfpID
        End Get
        Set(ByVal value As System.Guid)
            Me._InsertStfpID = value
        End Set
    End Property

    ''' <summary>
    ''' InsertDt is a plain Date (System.DateTime), unlike the DateTimeOffset dates above. It cannot
    ''' be Nothing, an unassigned value is DateTime.MinValue, and it carries only a Kind, not an
    ''' offset.
    ''' </summary>
    Private _InsertDt As Date
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property InsertDt() As Date
        Get
            Return Me._InsertDt
        End Get
        Set(ByVal value As Date)
            Me._InsertDt = value
        End Set
    End Property

    ''' <summary>
    ''' The list exists as soon as the object is built, so FIVendorInfoList is empty, not Nothing,
    ''' after New. The setter keeps the reference it is given, so the caller and this object then
    ''' share one list, and passing Nothing replaces the list with Nothing.
    ''' </summary>
    Private _FIVendorInfoList As New ServiceList(Of FIVendorInfo)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property FIVendorInfoList() As ServiceList(Of FIVendorInfo)
        Get
            Return Me._FIVendorInfoList
        End Get
        Set(ByVal value As ServiceList(Of FIVendorInfo))
            Me._FIVendorInfoList = value
        End Set
    End Property

    ''' <summary>
    ''' Deleted entries are kept apart from FIVendorInfoList, and nothing in this type moves an item
    ''' between the two, so a caller has to keep both lists in step itself.
    ''' </summary>
    Private _FIVendorInfoDeletedList As New ServiceList(Of FIVendorInfo)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property FIVendorInfoDeletedList() As ServiceList(Of FIVendorInfo)
        Get
            Return Me._FIVendorInfoDeletedList
        End Get
        Set(ByVal value As ServiceList(Of FIVendorInfo))
            Me._FIVendorInfoDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' The participant lists follow the same pattern as the vendor pair: both start empty, both
    ''' setters keep the given reference, and the current and deleted lists are independent objects.
    ''' </summary>
    Private _FIParticipantInfoList As New ServiceList(Of FIParticipantInfo)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property FIParticipantInfoList() As ServiceList(Of FIParticipantInfo)
        Get
            Return Me._FIParticipantInfoList
        End Get
        Set(ByVal value As ServiceList(Of FIParticipantInfo))
            Me._FIParticipantInfoList = value
        End Set
    End Property

    Private _FIParticipantInfoDeletedList As New ServiceList(Of FIParticipantInfo)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property FIParticipantInfoDeletedList() As ServiceList(Of FIParticipantInfo)
        Get
            Return Me._FIParticipantInfoDeletedList
        End Get
        Set(ByVal value As ServiceList(Of FIParticipantInfo))
            Me._FIParticipantInfoDeletedList = value
        End Set
    End Property
End Class

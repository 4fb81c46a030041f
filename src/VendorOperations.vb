' Carries one vendor's operating profile as a serializable data contract: business year, licence
' and state identifiers, store type and scanner codes, open days and hours for each weekday, ACH
' payment details, institution links, delivery and online flags, audit stamps and a contractor
' name. Each member is a private field behind an Overridable property whose getter and setter only
' read and write that field, so no property's value depends on another's. Every property is a
' DataMember with EmitDefaultValue True, meaning members still at their default are written out
' anyway. Nullable(Of T) members can carry Nothing, while the plain Boolean, Guid and DateTime
' members always hold a value.
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Because of the DataContract attribute, a property added without DataMember is left out of
''' serialized messages; member names are used as the serialized names, since no Name is given.
''' </summary>
<Runtime.Serialization.DataContractAttribute()> _
Public Class VendorOperations
    Inherits WICBusinessObject

    ''' <summary>
    ''' ID is a plain Guid; a freshly built object reports Guid.Empty until a caller assigns a key,
    ''' since nothing here generates one.
    ''' </summary>
    Private _ID As System.Guid
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ID() As System.Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As System.Guid)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' RecordedDt is non-nullable and holds DateTime.MinValue on a new instance; unlike the
    ''' business-year dates, it cannot express an absent value.
    ''' </summary>
    Private _RecordedDt As System.DateTime
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property RecordedDt() As System.DateTime
        Get
            Return _RecordedDt
        End Get
        Set(ByVal value As System.DateTime)
            _RecordedDt = value
        End Set
    End Property

    ''' <summary>
    ''' Vend_ID is the only link to the owning vendor and is a non-nullable Guid, so a new object
    ''' points at Guid.Empty until the caller assigns the real key.
    ''' </summary>
    Private _Vend_ID As System.Guid
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property Vend_ID() As System.Guid
        Get
            Return _Vend_ID
        End Get
        Set(ByVal value As System.Guid)
            _Vend_ID = value
        End Set
    End Property

    ''' <summary>
    ''' The business-year start and end are Nullable(Of DateTime), so either can be Nothing on its
    ''' own; values are stored exactly as assigned, including their Kind, and no check keeps the
    ''' start before the end.
    ''' </summary>
    Private _BusinessYearStartDt As System.Nullable(Of System.DateTime)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property BusinessYearStartDt() As System.Nullable(Of System.DateTime)
        Get
            Return _BusinessYearStartDt
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _BusinessYearStartDt = value
        End Set
    End Property

    ''' <summary>
    ''' BusinessYearEndDt may be set while BusinessYearStartDt is Nothing, or the other way round,
    ''' because each property writes only its own field.
    ''' </summary>
    Private _BusinessYearEndDt As System.Nullable(Of System.DateTime)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property BusinessYearEndDt() As System.Nullable(Of System.DateTime)
        Get
            Return _BusinessYearEndDt
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _BusinessYearEndDt = value
        End Set
    End Property

    ''' <summary>
    ''' LicenseNr, StateAbbreviation and TipStoreTypeCd are free strings: the setters do no
    ''' trimming, case folding, length or format checks, so any normalization must happen before
    ''' assignment or after reading.
    ''' </summary>
    Private _LicenseNr As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property LicenseNr() As String
        Get
            Return _LicenseNr
        End Get
        Set(ByVal value As String)
            _LicenseNr = value
        End Set
    End Property

    Private _StateAbbreviation As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property StateAbbreviation() As String
        Get
            Return _StateAbbreviation
        End Get
        Set(ByVal value As String)
            _StateAbbreviation = value
        End Set
    End Property

    Private _TipStoreTypeCd As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property TipStoreTypeCd() As String
        Get
            Return _TipStoreTypeCd
        End Get
        Set(ByVal value As String)
            _TipStoreTypeCd = value
        End Set
    End Property

    ''' <summary>
    ''' FoodStampID is a String rather than a number, so leading zeros or letters in an identifier
    ''' survive a round trip unchanged.
    ''' </summary>
    Private _FoodStampID As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property FoodStampID() As String
        Get
            Return _FoodStampID
        End Get
        Set(ByVal value As String)
            _FoodStampID = value
        End Set
    End Property

    ''' <summary>
    ''' PriceSurveyPrintIn has three states: True, False, or Nothing when never set, which a plain
    ''' Boolean could not tell apart from False.
    ''' </summary>
    Private _PriceSurveyPrintIn As System.Nullable(Of Boolean)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property PriceSurveyPrintIn() As System.Nullable(Of Boolean)
        Get
            Return _PriceSurveyPrintIn
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _PriceSurveyPrintIn = value
        End Set
    End Property

    ''' <summary>
    ''' ScannersCd and ScansWICFoodsCd are code strings stored as given; the class neither relates
    ''' one to the other nor limits them to a set of values.
    ''' </summary>
    Private _ScannersCd As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ScannersCd() As String
        Get
            Return _ScannersCd
        End Get
        Set(ByVal value As String)
            _ScannersCd = value
        End Set
    End Property

    Private _ScansWICFoodsCd As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ScansWICFoodsCd() As String
        Get
            Return _ScansWICFoodsCd
        End Get
        Set(ByVal value As String)
            _ScansWICFoodsCd = value
        End Set
    End Property

    ''' <summary>
    ''' EBTLanesNr uses Nullable(Of Byte), so it holds Nothing or a count from 0 to 255; converting
    ''' a larger number such as 300 into it raises an OverflowException under VB's default integer
    ''' overflow checking instead of wrapping.
    ''' </summary>
    Private _EBTLanesNr As System.Nullable(Of Byte)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property EBTLanesNr() As System.Nullable(Of Byte)
        Get
            Return _EBTLanesNr
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            _EBTLanesNr = value
        End Set
    End Property

    ''' <summary>
    ''' The seven weekday flags are plain Booleans, so a new object has every day False until set;
    ''' nothing links them to the begin and end times below, which keep their values whatever a flag
    ''' holds.
    ''' </summary>
    Private _SundayIn As Boolean
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property SundayIn() As Boolean
        Get
            Return _SundayIn
        End Get
        Set(ByVal value As Boolean)
            _SundayIn = value
        End Set
    End Property

    Private _MondayIn As Boolean
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property MondayIn() As Boolean
        Get
            Return _MondayIn
        End Get
        Set(ByVal value As Boolean)
            _MondayIn = value
        End Set
    End Property

    Private _TuesdayIn As Boolean
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property TuesdayIn() As Boolean
        Get
            Return _TuesdayIn
        End Get
        Set(ByVal value As Boolean)
            _TuesdayIn = value
        End Set
    End Property

    Private _WednesdayIn As Boolean
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property WednesdayIn() As Boolean
        Get
            Return _WednesdayIn
        End Get
        Set(ByVal value As Boolean)
            _WednesdayIn = value
        End Set
    End Property

    Private _ThursdayIn As Boolean
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ThursdayIn() As Boolean
        Get
            Return _ThursdayIn
        End Get
        Set(ByVal value As Boolean)
            _ThursdayIn = value
        End Set
    End Property

    Private _FridayIn As Boolean
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property FridayIn() As Boolean
        Get
            Return _FridayIn
        End Get
        Set(ByVal value As Boolean)
            _FridayIn = value
        End Set
    End Property

    Private _SaturdayIn As Boolean
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property SaturdayIn() As Boolean
        Get
            Return _SaturdayIn
        End Get
        Set(ByVal value As Boolean)
            _SaturdayIn = value
        End Set
    End Property

    ''' <summary>
    ''' AllDayIn is stored apart from the weekday flags; setting it changes none of SundayIn through
    ''' SaturdayIn, and setting those leaves it as it was.
    ''' </summary>
    Private _AllDayIn As Boolean
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property AllDayIn() As Boolean
        Get
            Return _AllDayIn
        End Get
        Set(ByVal value As Boolean)
            _AllDayIn = value
        End Set
    End Property

    ''' <summary>
    ''' Each weekday has a begin and an end value of Nullable(Of DateTime); the type carries a full
    ''' date as well as a time of day, so two values compare on both unless a caller uses only their
    ''' TimeOfDay part.
    ''' </summary>
    Private _SundayBeginTime As System.Nullable(Of System.DateTime)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property SundayBeginTime() As System.Nullable(Of System.DateTime)
        Get
            Return _SundayBeginTime
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _SundayBeginTime = value
        End Set
    End Property

    ''' <summary>
    ''' SundayEndTime is independent of SundayBeginTime: an end earlier than the begin, or an end
    ''' with no begin, is stored without any check.
    ''' </summary>
    Private _SundayEndTime As System.Nullable(Of System.DateTime)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property SundayEndTime() As System.Nullable(Of System.DateTime)
        Get
            Return _SundayEndTime
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _SundayEndTime = value
        End Set
    End Property

    ''' <summary>
    ''' The Monday to Saturday pairs repeat the Sunday pattern; another period added here needs the
    ''' same field, property and DataMember shape to be serialized like the others.
    ''' </summary>
    Private _MondayBeginTime As System.Nullable(Of System.DateTime)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property MondayBeginTime() As System.Nullable(Of System.DateTime)
        Get
            Return _MondayBeginTime
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _MondayBeginTime = value
        End Set
    End Property

    Private _MondayEndTime As System.Nullable(Of System.DateTime)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property MondayEndTime() As System.Nullable(Of System.DateTime)
        Get
            Return _MondayEndTime
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _MondayEndTime = value
        End Set
    End Property

    Private _TuesdayBeginTime As System.Nullable(Of System.DateTime)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property TuesdayBeginTime() As System.Nullable(Of System.DateTime)
        Get
            Return _TuesdayBeginTime
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _TuesdayBeginTime = value
        End Set
    End Property

    Private _TuesdayEndTime As System.Nullable(Of System.DateTime)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property TuesdayEndTime() As System.Nullable(Of System.DateTime)
        Get
            Return _TuesdayEndTime
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _TuesdayEndTime = value
        End Set
    End Property

    Private _WednesdayBeginTime As System.Nullable(Of System.DateTime)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property WednesdayBeginTime() As System.Nullable(Of System.DateTime)
        Get
            Return _WednesdayBeginTime
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _WednesdayBeginTime = value
        End Set
    End Property

    Private _WednesdayEndTime As System.Nullable(Of System.DateTime)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property WednesdayEndTime() As System.Nullable(Of System.DateTime)
        Get
            Return _WednesdayEndTime
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _WednesdayEndTime = value
        End Set
    End Property

    Private _ThursdayBeginTime As System.Nullable(Of System.DateTime)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ThursdayBeginTime() As System.Nullable(Of System.DateTime)
        Get
            Return _ThursdayBeginTime
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _ThursdayBeginTime = value
        End Set
    End Property

    Private _ThursdayEndTime As System.Nullable(Of System.DateTime)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ThursdayEndTime() As System.Nullable(Of System.DateTime)
        Get
            Return _ThursdayEndTime
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _ThursdayEndTime = value
        End Set
    End Property

    Private _FridayBeginTime As System.Nullable(Of System.DateTime)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property FridayBeginTime() As System.Nullable(Of System.DateTime)
        Get
            Return _FridayBeginTime
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _FridayBeginTime = value
        End Set
    End Property

    Private _FridayEndTime As System.Nullable(Of System.DateTime)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property FridayEndTime() As System.Nullable(Of System.DateTime)
        Get
            Return _FridayEndTime
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _FridayEndTime = value
        End Set
    End Property

    ''' <summary>
    ''' SaturdayBeginTime and SaturdayEndTime complete the weekly set; the object has no separate
    ''' entry for hours outside this weekly pattern.
    ''' </summary>
    Private _SaturdayBeginTime As System.Nullable(Of System.DateTime)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property SaturdayBeginTime() As System.Nullable(Of System.DateTime)
        Get
            Return _SaturdayBeginTime
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _SaturdayBeginTime = value
        End Set
    End Property

    Private _SaturdayEndTime As System.Nullable(Of System.DateTime)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property SaturdayEndTime() As System.Nullable(Of System.DateTime)
        Get
            Return _SaturdayEndTime
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _SaturdayEndTime = value
        End Set
    End Property

    ''' <summary>
    ''' ACHIn is a plain Boolean, and the ACH detail strings are separate fields; the setters do not
    ''' clear the details when ACHIn changes, so values set earlier remain.
    ''' </summary>
    Private _ACHIn As Boolean
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ACHIn() As Boolean
        Get
            Return _ACHIn
        End Get
        Set(ByVal value As Boolean)
            _ACHIn = value
        End Set
    End Property

    ''' <summary>
    ''' ACHDataCd is a code string kept as given, with no list of allowed values in this class.
    ''' </summary>
    Private _ACHDataCd As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ACHDataCd() As String
        Get
            Return _ACHDataCd
        End Get
        Set(ByVal value As String)
            _ACHDataCd = value
        End Set
    End Property

    ''' <summary>
    ''' Bank name, routing number and account number are strings, which keeps leading zeros that a
    ''' numeric type would drop; a routing number starting with 0 keeps that digit, and no digit
    ''' count or checksum is applied here.
    ''' </summary>
    Private _ACHBankName As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ACHBankName() As String
        Get
            Return _ACHBankName
        End Get
        Set(ByVal value As String)
            _ACHBankName = value
        End Set
    End Property

    Private _ACHRoutingNumber As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ACHRoutingNumber() As String
        Get
            Return _ACHRoutingNumber
        End Get
        Set(ByVal value As String)
            _ACHRoutingNumber = value
        End Set
    End Property

    ''' <summary>
    ''' ACHAccountNumber is serialized like every other member, since it carries DataMember with
    ''' EmitDefaultValue True; any masking has to happen outside this class.
    ''' </summary>
    Private _ACHAccountNumber As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ACHAccountNumber() As String
        Get
            Return _ACHAccountNumber
        End Get
        Set(ByVal value As String)
            _ACHAccountNumber = value
        End Set
    End Property

    ''' <summary>
    ''' ForwardInstitutionID and AcquiringInstitutionID are Nullable(Of Guid), so Nothing and
    ''' Guid.Empty are two different states, and both are kept through serialization.
    ''' </summary>
    Private _ForwardInstitutionID As System.Nullable(Of System.Guid)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ForwardInstitutionID() As System.Nullable(Of System.Guid)
        Get
            Return _ForwardInstitutionID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            _ForwardInstitutionID = value
        End Set
    End Property

    Private _AcquiringInstitutionID As System.Nullable(Of System.Guid)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property AcquiringInstitutionID() As System.Nullable(Of System.Guid)
        Get
            Return _AcquiringInstitutionID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            _AcquiringInstitutionID = value
        End Set
    End Property

    ''' <summary>
    ''' ECRSystemCd and Version4In are not tied to each other in code; Version4In has three states,
    ''' so Nothing stays distinct from False.
    ''' </summary>
    Private _ECRSystemCd As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ECRSystemCd() As String
        Get
            Return _ECRSystemCd
        End Get
        Set(ByVal value As String)
            _ECRSystemCd = value
        End Set
    End Property

    Private _Version4In As System.Nullable(Of Boolean)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property Version4In() As System.Nullable(Of Boolean)
        Get
            Return _Version4In
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _Version4In = value
        End Set
    End Property

    ''' <summary>
    ''' The insert and modify stamps are plain Guid and DateTime values that nothing fills
    ''' automatically; a new object carries Guid.Empty and DateTime.MinValue in them until a caller
    ''' sets them.
    ''' </summary>
    Private _InsertStfpID As System.Guid
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property InsertStfpID() As System.Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal value As System.Guid)
            _InsertStfpID = value
        End Set
    End Property

    Private _InsertDt As System.DateTime
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property InsertDt() As System.DateTime
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As System.DateTime)
            _InsertDt = value
        End Set
    End Property

    ''' <summary>
    ''' Changing any other property leaves ModifyStfpID and ModifyDt untouched, because each setter
    ''' writes only its own field; the modify stamp changes only when it is assigned directly.
    ''' </summary>
    Private _ModifyStfpID As System.Guid
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ModifyStfpID() As System.Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal value As System.Guid)
            _ModifyStfpID = value
        End Set
    End Property

    Private _ModifyDt As System.DateTime
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ModifyDt() As System.DateTime
        Get
            Return _ModifyDt
        End Get
        Set(ByVal value As System.DateTime)
            _ModifyDt = value
        End Set
    End Property

    ''' <summary>
    ''' TimeZone is a free string; the weekday begin and end values above are not converted with it,
    ''' so any offset must be applied by code that reads both.
    ''' </summary>
    Private _TimeZone As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property TimeZone() As String
        Get
            Return _TimeZone
        End Get
        Set(ByVal value As String)
            _TimeZone = value
        End Set
    End Property

    ''' <summary>
    ''' ACHAcctTypeCd is declared apart from the other ACH members, but declaration order has no
    ''' effect here: DataContractSerializer orders members by name when no Order is given.
    ''' </summary>
    Private _ACHAcctTypeCd As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ACHAcctTypeCd() As String
        Get
            Return _ACHAcctTypeCd
        End Get
        Set(ByVal value As String)
            _ACHAcctTypeCd = value
        End Set
    End Property

    ''' <summary>
    ''' APLTypeCd, FoodDeliveryMethodCd and RetailCategoryCd are code strings with no check or
    ''' default value, so a new object has Nothing in each.
    ''' </summary>
    Private _APLTypeCd As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property APLTypeCd() As String
        Get
            Return _APLTypeCd
        End Get
        Set(ByVal value As String)
            _APLTypeCd = value
        End Set
    End Property

    Private _FoodDeliveryMethodCd As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property FoodDeliveryMethodCd() As String
        Get
            Return _FoodDeliveryMethodCd
        End Get
        Set(ByVal value As String)
            _FoodDeliveryMethodCd = value
        End Set
    End Property

    Private _RetailCategoryCd As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property RetailCategoryCd() As String
        Get
            Return _RetailCategoryCd
        End Get
        Set(ByVal value As String)
            _RetailCategoryCd = value
        End Set
    End Property

    ''' <summary>
    ''' MobileVendorIn and OnlineVendorIn have three states each; Nothing, True and False all stay
    ''' distinct through serialization because default values are emitted.
    ''' </summary>
    Private _MobileVendorIn As System.Nullable(Of Boolean)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property MobileVendorIn() As System.Nullable(Of Boolean)
        Get
            Return _MobileVendorIn
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _MobileVendorIn = value
        End Set
    End Property

    Private _OnlineVendorIn As System.Nullable(Of Boolean)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property OnlineVendorIn() As System.Nullable(Of Boolean)
        Get
            Return _OnlineVendorIn
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _OnlineVendorIn = value
        End Set
    End Property

    ''' <summary>
    ''' The four OOO flags are independent Nullable(Of Boolean) values; no rule here requires any of
    ''' them to be set or makes one exclude another, and each can be Nothing on its own.
    ''' </summary>
    Private _OOOInStoreIn As System.Nullable(Of Boolean)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property OOOInStoreIn() As System.Nullable(Of Boolean)
        Get
            Return _OOOInStoreIn
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _OOOInStoreIn = value
        End Set
    End Property

    Private _OOODeliveryIn As System.Nullable(Of Boolean)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property OOODeliveryIn() As System.Nullable(Of Boolean)
        Get
            Return _OOODeliveryIn
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _OOODeliveryIn = value
        End Set
    End Property

    Private _OOOCashierIn As System.Nullable(Of Boolean)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property OOOCashierIn() As System.Nullable(Of Boolean)
        Get
            Return _OOOCashierIn
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _OOOCashierIn = value
        End Set
    End Property

    Private _OOOInternetIn As System.Nullable(Of Boolean)
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property OOOInternetIn() As System.Nullable(Of Boolean)
        Get
            Return _OOOInternetIn
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _OOOInternetIn = value
        End Set
    End Property

    ''' <summary>
    ''' ContractorNm is a free string; because it is a DataMember with EmitDefaultValue True, a
    ''' value of Nothing is still emitted explicitly.
    ''' </summary>
    Private _ContractorNm As String
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ContractorNm() As String
        Get
            Return _ContractorNm
        End Get
        Set(ByVal value As String)
            _ContractorNm = value
        End Set
    End Property

End Class

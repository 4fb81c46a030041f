' Holds one vendor operations record as a plain data carrier: every value lives in a private field
' and is exposed through an Overridable property whose getter returns the field and whose setter
' stores the argument unchanged. No member validates, converts or relates one value to another, so
' ranges, date order and consistency between the day flags and the opening times are left to
' whoever fills the object. Each property carries DataMember, so the whole record crosses a
' serialization boundary together, alongside whatever state WICBusinessObject contributes.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

''' <summary>
''' With DataContract on the class, DataContractSerializer writes only members marked DataMember;
''' since none here sets Name or Order, element names are the property names and they are written in
''' alphabetical order after any base-class members, so renaming a property changes both its name
''' and its position in the serialized data.
''' </summary>
<DataContract()> _
Public Class VendorOperationsReadOnly
	Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

#Region " Declarations "

	''' <summary>
	''' Unset fields keep their type defaults: DateTime fields start at DateTime.MinValue, Guid
	''' fields at Guid.Empty, Boolean fields at False, String fields at Nothing and Nullable fields
	''' with no value.
	''' </summary>
	Private _recordeddt As DateTime
	Private _vend_id As Guid
	''' <summary>
	''' Both ends of the business year are Nullable, so a record can leave either open, and nothing
	''' here checks that the start falls before the end.
	''' </summary>
	Private _businessyearstartdt As Nullable(Of DateTime)
	Private _businessyearenddt As Nullable(Of DateTime)
	Private _licensenr As String
	Private _stateabbreviation As String
	Private _tipstoretypecd As String
	Private _foodstampid As String
	''' <summary>
	''' Nullable(Of Boolean) gives three states, True, False and no value, unlike the plain Boolean
	''' flags further down, which cannot tell an unset value from False.
	''' </summary>
	Private _pricesurveyprintin As Nullable(Of Boolean)
	Private _scannerscd As String
	Private _scanswicfoodscd As String
	''' <summary>
	''' As a Nullable(Of Byte) this count holds only 0 through 255 or no value, so a count such as
	''' 300 cannot be stored and fails in conversion before the setter runs.
	''' </summary>
	Private _ebtlanesnr As Nullable(Of Byte)
	''' <summary>
	''' The seven day flags and AllDayIn are independent Booleans; no member derives one from
	''' another, so AllDayIn can be True while every day flag is False, and a day flag can be True
	''' while that day's times are empty.
	''' </summary>
	Private _sundayin As Boolean
	Private _mondayin As Boolean
	Private _tuesdayin As Boolean
	Private _wednesdayin As Boolean
	Private _thursdayin As Boolean
	Private _fridayin As Boolean
	Private _saturdayin As Boolean
	Private _alldayin As Boolean
	''' <summary>
	''' Each day has a begin and an end time stored as full Nullable DateTime values, so any date
	''' part a caller puts in them is kept and serialized too; no member compares the two or
	''' requires them when the day flag is set.
	''' </summary>
	Private _sundaybegintime As Nullable(Of DateTime)
	Private _sundayendtime As Nullable(Of DateTime)
	Private _mondaybegintime As Nullable(Of DateTime)
	Private _mondayendtime As Nullable(Of DateTime)
	Private _tuesdaybegintime As Nullable(Of DateTime)
	Private _tuesdayendtime As Nullable(Of DateTime)
	Private _wednesdaybegintime As Nullable(Of DateTime)
	Private _wednesdayendtime As Nullable(Of DateTime)
	Private _thursdaybegintime As Nullable(Of DateTime)
	Private _thursdayendtime As Nullable(Of DateTime)
	Private _fridaybegintime As Nullable(Of DateTime)
	Private _fridayendtime As Nullable(Of DateTime)
	Private _saturdaybegintime As Nullable(Of DateTime)
	Private _saturdayendtime As Nullable(Of DateTime)
	''' <summary>
	''' ACHIn is separate from the ACH detail strings below, so setting it to False does not clear
	''' them and setting it to True does not require them.
	''' </summary>
	Private _achin As Boolean
	Private _achdatacd As String
	Private _achbankname As String
	Private _achroutingnumber As String
	Private _achaccountnumber As String
	''' <summary>
	''' The institution IDs are Nullable(Of Guid), so absence shows as no value rather than
	''' Guid.Empty, unlike the non-nullable Guid fields around them.
	''' </summary>
	Private _forwardinstitutionid As Nullable(Of Guid)
	Private _acquiringinstitutionid As Nullable(Of Guid)
	''' <summary>
	''' The insert and modify stamps are non-nullable, so a record read without them reports
	''' Guid.Empty and DateTime.MinValue instead of no value.
	''' </summary>
	Private _insertstfpid As Guid
	Private _insertdt As DateTime
	Private _modifystfpid As Guid
	Private _modifydt As DateTime
	Private _ID As Guid

#End Region


#Region " Properties "

	''' <summary>
	''' RecordedDt is non-nullable, so a caller cannot tell an unset value from one deliberately set
	''' to DateTime.MinValue.
	''' </summary>
	<DataMember()> _
	Public Overridable Property RecordedDt() As DateTime
		Get
			Return _recordeddt
		End Get
		Set(ByVal value As DateTime)
			_recordeddt = value
		End Set
	End Property

	''' <summary>
	''' Vend_ID is stored as given; nothing in this class checks it against the ID of a
	''' VendorReadOnly whose list contains this record.
	''' </summary>
	<DataMember()> _
	Public Overridable Property Vend_ID() As Guid
		Get
			Return _vend_id
		End Get
		Set(ByVal value As Guid)
			_vend_id = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property BusinessYearStartDt() As Nullable(Of DateTime)
		Get
			Return _businessyearstartdt
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_businessyearstartdt = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property BusinessYearEndDt() As Nullable(Of DateTime)
		Get
			Return _businessyearenddt
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_businessyearenddt = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property LicenseNr() As String
		Get
			Return _licensenr
		End Get
		Set(ByVal value As String)
			_licensenr = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property StateAbbreviation() As String
		Get
			Return _stateabbreviation
		End Get
		Set(ByVal value As String)
			_stateabbreviation = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property TipStoreTypeCd() As String
		Get
			Return _tipstoretypecd
		End Get
		Set(ByVal value As String)
			_tipstoretypecd = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property FoodStampID() As String
		Get
			Return _foodstampid
		End Get
		Set(ByVal value As String)
			_foodstampid = value
		End Set
	End Property

	''' <summary>
	''' The getter returns the Nullable as is, so callers must test HasValue before reading Value,
	''' which throws InvalidOperationException when there is no value.
	''' </summary>
	<DataMember()> _
	Public Overridable Property PriceSurveyPrintIn() As Nullable(Of Boolean)
		Get
			Return _pricesurveyprintin
		End Get
		Set(ByVal value As Nullable(Of Boolean))
			_pricesurveyprintin = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property ScannersCd() As String
		Get
			Return _scannerscd
		End Get
		Set(ByVal value As String)
			_scannerscd = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property ScansWICFoodsCd() As String
		Get
			Return _scanswicfoodscd
		End Get
		Set(ByVal value As String)
			_scanswicfoodscd = value
		End Set
	End Property

	''' <summary>
	''' Like every property here it is Overridable, so a derived class can replace the getter or
	''' setter, and the serializer reading or writing the property goes through that override.
	''' </summary>
	<DataMember()> _
	Public Overridable Property EBTLanesNr() As Nullable(Of Byte)
		Get
			Return _ebtlanesnr
		End Get
		Set(ByVal value As Nullable(Of Byte))
			_ebtlanesnr = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property SundayIn() As Boolean
		Get
			Return _sundayin
		End Get
		Set(ByVal value As Boolean)
			_sundayin = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property MondayIn() As Boolean
		Get
			Return _mondayin
		End Get
		Set(ByVal value As Boolean)
			_mondayin = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property TuesdayIn() As Boolean
		Get
			Return _tuesdayin
		End Get
		Set(ByVal value As Boolean)
			_tuesdayin = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property WednesdayIn() As Boolean
		Get
			Return _wednesdayin
		End Get
		Set(ByVal value As Boolean)
			_wednesdayin = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property ThursdayIn() As Boolean
		Get
			Return _thursdayin
		End Get
		Set(ByVal value As Boolean)
			_thursdayin = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property FridayIn() As Boolean
		Get
			Return _fridayin
		End Get
		Set(ByVal value As Boolean)
			_fridayin = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property SaturdayIn() As Boolean
		Get
			Return _saturdayin
		End Get
		Set(ByVal value As Boolean)
			_saturdayin = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property AllDayIn() As Boolean
		Get
			Return _alldayin
		End Get
		Set(ByVal value As Boolean)
			_alldayin = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property SundayBeginTime() As Nullable(Of DateTime)
		Get
			Return _sundaybegintime
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_sundaybegintime = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property SundayEndTime() As Nullable(Of DateTime)
		Get
			Return _sundayendtime
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_sundayendtime = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property MondayBeginTime() As Nullable(Of DateTime)
		Get
			Return _mondaybegintime
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_mondaybegintime = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property MondayEndTime() As Nullable(Of DateTime)
		Get
			Return _mondayendtime
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_mondayendtime = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property TuesdayBeginTime() As Nullable(Of DateTime)
		Get
			Return _tuesdaybegintime
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_tuesdaybegintime = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property TuesdayEndTime() As Nullable(Of DateTime)
		Get
			Return _tuesdayendtime
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_tuesdayendtime = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property WednesdayBeginTime() As Nullable(Of DateTime)
		Get
			Return _wednesdaybegintime
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_wednesdaybegintime = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property WednesdayEndTime() As Nullable(Of DateTime)
		Get
			Return _wednesdayendtime
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_wednesdayendtime = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property ThursdayBeginTime() As Nullable(Of DateTime)
		Get
			Return _thursdaybegintime
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_thursdaybegintime = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property ThursdayEndTime() As Nullable(Of DateTime)
		Get
			Return _thursdayendtime
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_thursdayendtime = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property FridayBeginTime() As Nullable(Of DateTime)
		Get
			Return _fridaybegintime
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_fridaybegintime = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property FridayEndTime() As Nullable(Of DateTime)
		Get
			Return _fridayendtime
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_fridayendtime = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property SaturdayBeginTime() As Nullable(Of DateTime)
		Get
			Return _saturdaybegintime
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_saturdaybegintime = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property SaturdayEndTime() As Nullable(Of DateTime)
		Get
			Return _saturdayendtime
		End Get
		Set(ByVal value As Nullable(Of DateTime))
			_saturdayendtime = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property ACHIn() As Boolean
		Get
			Return _achin
		End Get
		Set(ByVal value As Boolean)
			_achin = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property ACHDataCd() As String
		Get
			Return _achdatacd
		End Get
		Set(ByVal value As String)
			_achdatacd = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property ACHBankName() As String
		Get
			Return _achbankname
		End Get
		Set(ByVal value As String)
			_achbankname = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property ACHRoutingNumber() As String
		Get
			Return _achroutingnumber
		End Get
		Set(ByVal value As String)
			_achroutingnumber = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property ACHAccountNumber() As String
		Get
			Return _achaccountnumber
		End Get
		Set(ByVal value As String)
			_achaccountnumber = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property ForwardInstitutionID() As Nullable(Of Guid)
		Get
			Return _forwardinstitutionid
		End Get
		Set(ByVal value As Nullable(Of Guid))
			_forwardinstitutionid = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property AcquiringInstitutionID() As Nullable(Of Guid)
		Get
			Return _acquiringinstitutionid
		End Get
		Set(ByVal value As Nullable(Of Guid))
			_acquiringinstitutionid = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property InsertStfpID() As Guid
		Get
			Return _insertstfpid
		End Get
		Set(ByVal value As Guid)
			_insertstfpid = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property InsertDt() As DateTime
		Get
			Return _insertdt
		End Get
		Set(ByVal value As DateTime)
			_insertdt = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property ModifyStfpID() As Guid
		Get
			Return _modifystfpid
		End Get
		Set(ByVal value As Guid)
			_modifystfpid = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property ModifyDt() As DateTime
		Get
			Return _modifydt
		End Get
		Set(ByVal value As DateTime)
			_modifydt = value
		End Set
	End Property

	''' <summary>
	''' ID sits last among the properties, but because DataMember order follows alphabetical names,
	''' moving it would not change the serialized form.
	''' </summary>
	<DataMember()> _
	Public Overridable Property ID() As Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As Guid)
			_ID = value
		End Set
	End Property

#End Region

End Class

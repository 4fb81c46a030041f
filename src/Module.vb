' Defines serializable data shapes for vendor owners, container and detail-product peer-group
' pricing, peer-group vendors, product rows and price surveys. Each class inherits
' WICBusinessObject and exposes each of its backing fields through an Overridable property marked
' DataMember, so the DataContractSerializer reads and writes those properties and never the fields
' directly. The classes hold no logic of their own: each getter returns its field and each setter
' stores the value without checks, so validation, defaults and agreement between related IDs rest
' with the code that fills and reads them. Parent classes carry child rows in pairs of ServiceList
' properties, one plain and one named DeletedList, and both travel in the same message.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Editable owner record with contact, tax and ACH fields, audit stamps and four child collections,
''' each paired with a deleted list. No DataMember sets Name or Order, so the wire names equal the
''' property names and the serializer emits members alphabetically after any base-class members.
''' Renaming or adding a property therefore changes the contract that both ends must share.
''' </summary>
<DataContract()>
Public Class VendorOwner
	Inherits WICBusinessObject

	''' <summary>
	''' Guid.Empty until assigned; nothing in this class generates or checks it.
	''' </summary>
	Private _ID As Guid
	''' <summary>
	''' String fields start as Nothing, not as an empty string, and a Nothing value is serialized as
	''' a nil element, so readers must handle both Nothing and empty.
	''' </summary>
	Private _Name As String
	Private _AliasName As String
	Private _OwnershipTypeCd As String
	Private _BusinessAreaCode As String
	''' <summary>
	''' Phone, fax and extension values are free strings, so leading zeros and punctuation survive
	''' but no format is enforced.
	''' </summary>
	Private _BusPhoneNr As String
	Private _BusPhoneExt As String
	Private _BusFaxNr As String
	Private _BusFaxAreaCd As String
	Private _EmailAddress As String
	''' <summary>
	''' Tax and ACH values are plain strings; the three ACH fields here, together with
	''' ACHAcctTypeCd, reappear in VendorOwnerReadOnly under the same names.
	''' </summary>
	Private _TaxID As String
	Private _ACHBankName As String
	Private _ACHRoutingNumber As String
	Private _ACHAccountNumber As String
	Private _Comment As String
	Private _Status As String
	''' <summary>
	''' Audit stamps default to Guid.Empty and Date.MinValue; nothing in this class sets them, so a
	''' record nobody stamped shows those defaults.
	''' </summary>
	Private _InsertStfpID As Guid
	Private _InsertDt As Date
	Private _ModifyStfpID As Guid
	Private _ModifyDt As Date
	Private _ACHAcctTypeCd As String
	''' <summary>
	''' The New initializers give a freshly constructed owner empty lists, but
	''' DataContractSerializer creates objects without running constructors or field initializers,
	''' so after deserialization a list missing from the payload is Nothing rather than empty and
	''' must be checked before iterating.
	''' </summary>
	Private _OwnerAddressList As New ServiceList(Of OwnerAddress)
	''' <summary>
	''' Each child type is held in two lists of the same element type; this class never moves items
	''' between them, so the code that populates them decides which rows go where and whether a row
	''' may sit in both.
	''' </summary>
	Private _OwnerAddressDeletedList As New ServiceList(Of OwnerAddress)
	Private _OwnerContactList As New ServiceList(Of OwnerContact)
	Private _OwnerContactDeletedList As New ServiceList(Of OwnerContact)
	''' <summary>
	''' The doubled name comes from the element type OwnerVendorList plus the List suffix; the
	''' property keeps the same spelling, and that spelling is the serialized member name.
	''' </summary>
	Private _OwnerVendorListList As New ServiceList(Of OwnerVendorList)
	Private _OwnerVendorListDeletedList As New ServiceList(Of OwnerVendorList)
	Private _OwnerChainListList As New ServiceList(Of OwnerChainList)
	Private _OwnerChainListDeletedList As New ServiceList(Of OwnerChainList)


	''' <summary>
	''' Every property has this shape. The serializer calls the getter when writing and the setter
	''' when reading, so any logic later added to a setter, or to an override in a subclass, also
	''' runs during deserialization.
	''' </summary>
	<DataMember()>
	Public Overridable Property ID() As Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As Guid)
			_ID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property Name() As String
		Get
			Return _Name
		End Get
		Set(ByVal value As String)
			_Name = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property AliasName() As String
		Get
			Return _AliasName
		End Get
		Set(ByVal value As String)
			_AliasName = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property OwnershipTypeCd() As String
		Get
			Return _OwnershipTypeCd
		End Get
		Set(ByVal value As String)
			_OwnershipTypeCd = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property BusinessAreaCode() As String
		Get
			Return _BusinessAreaCode
		End Get
		Set(ByVal value As String)
			_BusinessAreaCode = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property BusPhoneNr() As String
		Get
			Return _BusPhoneNr
		End Get
		Set(ByVal value As String)
			_BusPhoneNr = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property BusPhoneExt() As String
		Get
			Return _BusPhoneExt
		End Get
		Set(ByVal value As String)
			_BusPhoneExt = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property BusFaxNr() As String
		Get
			Return _BusFaxNr
		End Get
		Set(ByVal value As String)
			_BusFaxNr = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property BusFaxAreaCd() As String
		Get
			Return _BusFaxAreaCd
		End Get
		Set(ByVal value As String)
			_BusFaxAreaCd = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property EmailAddress() As String
		Get
			Return _EmailAddress
		End Get
		Set(ByVal value As String)
			_EmailAddress = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property TaxID() As String
		Get
			Return _TaxID
		End Get
		Set(ByVal value As String)
			_TaxID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ACHBankName() As String
		Get
			Return _ACHBankName
		End Get
		Set(ByVal value As String)
			_ACHBankName = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ACHRoutingNumber() As String
		Get
			Return _ACHRoutingNumber
		End Get
		Set(ByVal value As String)
			_ACHRoutingNumber = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ACHAccountNumber() As String
		Get
			Return _ACHAccountNumber
		End Get
		Set(ByVal value As String)
			_ACHAccountNumber = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property Comment() As String
		Get
			Return _Comment
		End Get
		Set(ByVal value As String)
			_Comment = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property Status() As String
		Get
			Return _Status
		End Get
		Set(ByVal value As String)
			_Status = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property InsertStfpID() As Guid
		Get
			Return _InsertStfpID
		End Get
		Set(ByVal value As Guid)
			_InsertStfpID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property InsertDt() As Date
		Get
			Return _InsertDt
		End Get
		Set(ByVal value As Date)
			_InsertDt = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ModifyStfpID() As Guid
		Get
			Return _ModifyStfpID
		End Get
		Set(ByVal value As Guid)
			_ModifyStfpID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ModifyDt() As Date
		Get
			Return _ModifyDt
		End Get
		Set(ByVal value As Date)
			_ModifyDt = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ACHAcctTypeCd() As String
		Get
			Return _ACHAcctTypeCd
		End Get
		Set(ByVal value As String)
			_ACHAcctTypeCd = value
		End Set
	End Property
	''' <summary>
	''' The setter stores the caller's list reference as is, so later changes through either
	''' reference are visible through both, and assigning Nothing replaces the initial empty list
	''' with Nothing.
	''' </summary>
	<DataMember()>
	Public Overridable Property OwnerAddressList() As ServiceList(Of OwnerAddress)
		Get
			Return _OwnerAddressList
		End Get
		Set(value As ServiceList(Of OwnerAddress))
			_OwnerAddressList = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property OwnerAddressDeletedList() As ServiceList(Of OwnerAddress)
		Get
			Return _OwnerAddressDeletedList
		End Get
		Set(value As ServiceList(Of OwnerAddress))
			_OwnerAddressDeletedList = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property OwnerContactList() As ServiceList(Of OwnerContact)
		Get
			Return _OwnerContactList
		End Get
		Set(value As ServiceList(Of OwnerContact))
			_OwnerContactList = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property OwnerContactDeletedList() As ServiceList(Of OwnerContact)
		Get
			Return _OwnerContactDeletedList
		End Get
		Set(value As ServiceList(Of OwnerContact))
			_OwnerContactDeletedList = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property OwnerVendorListList() As ServiceList(Of OwnerVendorList)
		Get
			Return _OwnerVendorListList
		End Get
		Set(value As ServiceList(Of OwnerVendorList))
			_OwnerVendorListList = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property OwnerVendorListDeletedList() As ServiceList(Of OwnerVendorList)
		Get
			Return _OwnerVendorListDeletedList
		End Get
		Set(value As ServiceList(Of OwnerVendorList))
			_OwnerVendorListDeletedList = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property OwnerChainListList() As ServiceList(Of OwnerChainList)
		Get
			Return _OwnerChainListList
		End Get
		Set(value As ServiceList(Of OwnerChainList))
			_OwnerChainListList = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property OwnerChainListDeletedList() As ServiceList(Of OwnerChainList)
		Get
			Return _OwnerChainListDeletedList
		End Get
		Set(value As ServiceList(Of OwnerChainList))
			_OwnerChainListDeletedList = value
		End Set
	End Property

   End Class

''' <summary>
''' Smaller owner shape: ID, names, ownership type, status and the ACH fields, plus address and
''' contact collections that use the ReadOnly element classes, each with its deleted-list pair. It
''' has no phone, tax, audit, vendor-list or chain-list members. Like every class here, its
''' properties have public setters, which the serializer uses to fill it.
''' </summary>
<DataContract()>
Public Class VendorOwnerReadOnly
	Inherits WICBusinessObject

	Private _ID As Guid
	Private _Name As String
	Private _AliasName As String
	Private _OwnershipTypeCd As String
	Private _Status As String
	Private _ACHBankName As String
	Private _ACHRoutingNumber As String
	Private _ACHAccountNumber As String
	Private _ACHAcctTypeCd As String
	''' <summary>
	''' The same initializer behavior as in VendorOwner applies: these lists are empty for a new
	''' instance but may be Nothing after deserialization.
	''' </summary>
	Private _OwnerAddressReadOnlyList As New ServiceList(Of OwnerAddressReadOnly)
	Private _OwnerAddressReadOnlyDeletedList As New ServiceList(Of OwnerAddressReadOnly)
	Private _OwnerContactReadOnlyList As New ServiceList(Of OwnerContactReadOnly)
	Private _OwnerContactReadOnlyDeletedList As New ServiceList(Of OwnerContactReadOnly)


	<DataMember()>
	Public Overridable Property ID() As Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As Guid)
			_ID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property Name() As String
		Get
			Return _Name
		End Get
		Set(ByVal value As String)
			_Name = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property AliasName() As String
		Get
			Return _AliasName
		End Get
		Set(ByVal value As String)
			_AliasName = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property OwnershipTypeCd() As String
		Get
			Return _OwnershipTypeCd
		End Get
		Set(ByVal value As String)
			_OwnershipTypeCd = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property Status() As String
		Get
			Return _Status
		End Get
		Set(ByVal value As String)
			_Status = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ACHBankName() As String
		Get
			Return _ACHBankName
		End Get
		Set(ByVal value As String)
			_ACHBankName = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ACHRoutingNumber() As String
		Get
			Return _ACHRoutingNumber
		End Get
		Set(ByVal value As String)
			_ACHRoutingNumber = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ACHAccountNumber() As String
		Get
			Return _ACHAccountNumber
		End Get
		Set(ByVal value As String)
			_ACHAccountNumber = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ACHAcctTypeCd() As String
		Get
			Return _ACHAcctTypeCd
		End Get
		Set(ByVal value As String)
			_ACHAcctTypeCd = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property OwnerAddressReadOnlyList() As ServiceList(Of OwnerAddressReadOnly)
		Get
			Return _OwnerAddressReadOnlyList
		End Get
		Set(value As ServiceList(Of OwnerAddressReadOnly))
			_OwnerAddressReadOnlyList = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property OwnerAddressReadOnlyDeletedList() As ServiceList(Of OwnerAddressReadOnly)
		Get
			Return _OwnerAddressReadOnlyDeletedList
		End Get
		Set(value As ServiceList(Of OwnerAddressReadOnly))
			_OwnerAddressReadOnlyDeletedList = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property OwnerContactReadOnlyList() As ServiceList(Of OwnerContactReadOnly)
		Get
			Return _OwnerContactReadOnlyList
		End Get
		Set(value As ServiceList(Of OwnerContactReadOnly))
			_OwnerContactReadOnlyList = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property OwnerContactReadOnlyDeletedList() As ServiceList(Of OwnerContactReadOnly)
		Get
			Return _OwnerContactReadOnlyDeletedList
		End Get
		Set(value As ServiceList(Of OwnerContactReadOnly))
			_OwnerContactReadOnlyDeletedList = value
		End Set
	End Property

End Class

''' <summary>
''' Links one PCon_ID to one PG_ID with a price, an optional standard deviation, a factor, audit
''' stamps and an effective time. Nothing here ties ID to the two linked keys or prevents two
''' records for the same pair.
''' </summary>
<DataContract()>
Public Class ContainerPeerGroup
	Inherits WICBusinessObject

	Private _ID As Guid
	Private _PCon_ID As Guid
	Private _PG_ID As Guid
	''' <summary>
	''' PriceAmt and Factor are non-nullable and default to 0, so a missing value reads as 0. For
	''' example, a record given only PriceAmt = 2.49 serializes Factor as 0 and StandardDeviation as
	''' nil.
	''' </summary>
	Private _PriceAmt As Decimal
	''' <summary>
	''' Decimal? keeps "no value" distinct from 0; the other two amounts cannot express that.
	''' </summary>
	Private _StandardDeviation As [Decimal]?
	Private _Factor As Decimal
	Private _InsertStfpID As Guid
	Private _InsertDt As Date
	Private _ModifyStfpID As Guid
	Private _ModifyDt As Date
	''' <summary>
	''' EffectiveDt keeps its UTC offset across serialization, while the Date audit fields carry
	''' only a DateTimeKind; comparing the two needs an explicit conversion. The default is
	''' DateTimeOffset.MinValue.
	''' </summary>
	Private _EffectiveDt As DateTimeOffset


	<DataMember()>
	Public Overridable Property ID() As Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As Guid)
			_ID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property PCon_ID() As Guid
		Get
			Return _PCon_ID
		End Get
		Set(ByVal value As Guid)
			_PCon_ID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property PG_ID() As Guid
		Get
			Return _PG_ID
		End Get
		Set(ByVal value As Guid)
			_PG_ID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property PriceAmt() As Decimal
		Get
			Return _PriceAmt
		End Get
		Set(ByVal value As Decimal)
			_PriceAmt = value
		End Set
	End Property
	''' <summary>
	''' Returns Nothing when no deviation was set; arithmetic with a Nothing operand yields Nothing
	''' in Visual Basic, so a computed result can quietly be Nothing instead of a number.
	''' </summary>
	<DataMember()>
	Public Overridable Property StandardDeviation() As [Decimal]?
		Get
			Return _StandardDeviation
		End Get
		Set(ByVal value As [Decimal]?)
			_StandardDeviation = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property Factor() As Decimal
		Get
			Return _Factor
		End Get
		Set(ByVal value As Decimal)
			_Factor = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property InsertStfpID() As Guid
		Get
			Return _InsertStfpID
		End Get
		Set(ByVal value As Guid)
			_InsertStfpID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property InsertDt() As Date
		Get
			Return _InsertDt
		End Get
		Set(ByVal value As Date)
			_InsertDt = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ModifyStfpID() As Guid
		Get
			Return _ModifyStfpID
		End Get
		Set(ByVal value As Guid)
			_ModifyStfpID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ModifyDt() As Date
		Get
			Return _ModifyDt
		End Get
		Set(ByVal value As Date)
			_ModifyDt = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property EffectiveDt() As DateTimeOffset
		Get
			Return _EffectiveDt
		End Get
		Set(ByVal value As DateTimeOffset)
			_EffectiveDt = value
		End Set
	End Property


End Class

''' <summary>
''' Carries the pricing fields of ContainerPeerGroup without audit stamps, adds ContainerSizeCd and
''' Name, and holds its key as ContainerPeerGroupID rather than ID. Copying between the two classes
''' means pairing those members by hand, since their serialized names differ.
''' </summary>
<DataContract()>
Public Class ContainerPeerGroupReadOnly
	Inherits WICBusinessObject

	Private _ContainerSizeCd As String
	Private _Name As String
	Private _PG_ID As Guid
	Private _PriceAmt As Decimal
	Private _StandardDeviation As [Decimal]?
	Private _Factor As Decimal
	Private _PCon_ID As Guid
	Private _ContainerPeerGroupID As Guid
	''' <summary>
	''' Same DateTimeOffset semantics as ContainerPeerGroup.EffectiveDt, so values copied between
	''' the two keep their offset.
	''' </summary>
	Private _EffectiveDt As DateTimeOffset


	<DataMember()>
	Public Overridable Property ContainerSizeCd() As String
		Get
			Return _ContainerSizeCd
		End Get
		Set(ByVal value As String)
			_ContainerSizeCd = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property Name() As String
		Get
			Return _Name
		End Get
		Set(ByVal value As String)
			_Name = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property PG_ID() As Guid
		Get
			Return _PG_ID
		End Get
		Set(ByVal value As Guid)
			_PG_ID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property PriceAmt() As Decimal
		Get
			Return _PriceAmt
		End Get
		Set(ByVal value As Decimal)
			_PriceAmt = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property StandardDeviation() As [Decimal]?
		Get
			Return _StandardDeviation
		End Get
		Set(ByVal value As [Decimal]?)
			_StandardDeviation = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property Factor() As Decimal
		Get
			Return _Factor
		End Get
		Set(ByVal value As Decimal)
			_Factor = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property PCon_ID() As Guid
		Get
			Return _PCon_ID
		End Get
		Set(ByVal value As Guid)
			_PCon_ID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ContainerPeerGroupID() As Guid
		Get
			Return _ContainerPeerGroupID
		End Get
		Set(ByVal value As Guid)
			_ContainerPeerGroupID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property EffectiveDt() As DateTimeOffset
		Get
			Return _EffectiveDt
		End Get
		Set(ByVal value As DateTimeOffset)
			_EffectiveDt = value
		End Set
	End Property


End Class

''' <summary>
''' Same pricing shape as ContainerPeerGroup, but keyed on DP_ID instead of PCon_ID, with audit
''' stamps and a nullable SubCatLevelIn flag.
''' </summary>
<DataContract()>
Public Class DetailProductPGReadOnly
	Inherits WICBusinessObject

	Private _ID As Guid
	Private _DP_ID As Guid
	Private _PG_ID As Guid
	''' <summary>
	''' Boolean? has three states: True, False and Nothing. An If test treats Nothing as False in
	''' Visual Basic, so code that must tell unset from False has to check HasValue first.
	''' </summary>
	Private _SubCatLevelIn As [Boolean]?
	Private _PriceAmt As Decimal
	Private _StandardDeviation As [Decimal]?
	Private _Factor As Decimal
	''' <summary>
	''' The audit fields are declared date-then-staff here, the reverse of ContainerPeerGroup; the
	''' serialized order is alphabetical either way, so declaration order has no effect on the wire.
	''' </summary>
	Private _InsertDt As Date
	Private _InsertStfpID As Guid
	Private _ModifyDt As Date
	Private _ModifyStfpID As Guid
	Private _EffectiveDt As DateTimeOffset


	<DataMember()>
	Public Overridable Property ID() As Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As Guid)
			_ID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property DP_ID() As Guid
		Get
			Return _DP_ID
		End Get
		Set(ByVal value As Guid)
			_DP_ID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property PG_ID() As Guid
		Get
			Return _PG_ID
		End Get
		Set(ByVal value As Guid)
			_PG_ID = value
		End Set
	End Property
	''' <summary>
	''' The serializer writes a Nothing value as nil, and a nil element reads back as Nothing, so
	''' the three states survive a round trip.
	''' </summary>
	<DataMember()>
	Public Overridable Property SubCatLevelIn() As [Boolean]?
		Get
			Return _SubCatLevelIn
		End Get
		Set(ByVal value As [Boolean]?)
			_SubCatLevelIn = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property PriceAmt() As Decimal
		Get
			Return _PriceAmt
		End Get
		Set(ByVal value As Decimal)
			_PriceAmt = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property StandardDeviation() As [Decimal]?
		Get
			Return _StandardDeviation
		End Get
		Set(ByVal value As [Decimal]?)
			_StandardDeviation = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property Factor() As Decimal
		Get
			Return _Factor
		End Get
		Set(ByVal value As Decimal)
			_Factor = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property InsertDt() As Date
		Get
			Return _InsertDt
		End Get
		Set(ByVal value As Date)
			_InsertDt = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property InsertStfpID() As Guid
		Get
			Return _InsertStfpID
		End Get
		Set(ByVal value As Guid)
			_InsertStfpID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ModifyDt() As Date
		Get
			Return _ModifyDt
		End Get
		Set(ByVal value As Date)
			_ModifyDt = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ModifyStfpID() As Guid
		Get
			Return _ModifyStfpID
		End Get
		Set(ByVal value As Guid)
			_ModifyStfpID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property EffectiveDt() As DateTimeOffset
		Get
			Return _EffectiveDt
		End Get
		Set(ByVal value As DateTimeOffset)
			_EffectiveDt = value
		End Set
	End Property


End Class

''' <summary>
''' Flat product row with UPC, Description, Quantity, ContainerSizeCd, Name, ID and PCon_ID, and no
''' audit stamps. Despite the plural name, each instance holds a single set of values.
''' </summary>
<DataContract()>
Public Class DetailProducts
	Inherits WICBusinessObject

	''' <summary>
	''' Kept as a string, so leading zeros stay exactly as supplied; no length or check-digit rule
	''' is applied.
	''' </summary>
	Private _UPC As String
	Private _Description As String
	''' <summary>
	''' Nullable, so an unknown quantity stays distinct from 0, and Decimal allows fractional
	''' amounts such as 0.5.
	''' </summary>
	Private _Quantity As [Decimal]?
	Private _ContainerSizeCd As String
	Private _Name As String
	Private _ID As Guid
	Private _PCon_ID As Guid


	<DataMember()>
	Public Overridable Property UPC() As String
		Get
			Return _UPC
		End Get
		Set(ByVal value As String)
			_UPC = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property Description() As String
		Get
			Return _Description
		End Get
		Set(ByVal value As String)
			_Description = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property Quantity() As [Decimal]?
		Get
			Return _Quantity
		End Get
		Set(ByVal value As [Decimal]?)
			_Quantity = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ContainerSizeCd() As String
		Get
			Return _ContainerSizeCd
		End Get
		Set(ByVal value As String)
			_ContainerSizeCd = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property Name() As String
		Get
			Return _Name
		End Get
		Set(ByVal value As String)
			_Name = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ID() As Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As Guid)
			_ID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property PCon_ID() As Guid
		Get
			Return _PCon_ID
		End Get
		Set(ByVal value As Guid)
			_PCon_ID = value
		End Set
	End Property


End Class

''' <summary>
''' Carries the Guid keys ID, LA_ID and PeerGroupID, together with the Integer FFVendorID, the Byte
''' PeerGroupNumber, the store name and type code, and the WIC50Percent flag. Nothing here keeps
''' PeerGroupID and PeerGroupNumber in agreement.
''' </summary>
<DataContract()>
Public Class PeerGroupVendor
	Inherits WICBusinessObject

	Private _LA_ID As Guid
	Private _FFVendorID As Integer
	Private _StoreName As String
	Private _ID As Guid
	''' <summary>
	''' Non-nullable, so an unset flag reads and serializes as False.
	''' </summary>
	Private _WIC50Percent As Boolean
	''' <summary>
	''' A Byte holds only 0 through 255. Converting a larger number such as 300 with CByte raises
	''' OverflowException before the setter is reached, and an out-of-range value in a payload fails
	''' deserialization.
	''' </summary>
	Private _PeerGroupNumber As Byte
	Private _PGStoreTypeCd As String
	Private _PeerGroupID As Guid


	<DataMember()>
	Public Overridable Property LA_ID() As Guid
		Get
			Return _LA_ID
		End Get
		Set(ByVal value As Guid)
			_LA_ID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property FFVendorID() As Integer
		Get
			Return _FFVendorID
		End Get
		Set(ByVal value As Integer)
			_FFVendorID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property StoreName() As String
		Get
			Return _StoreName
		End Get
		Set(ByVal value As String)
			_StoreName = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ID() As Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As Guid)
			_ID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property WIC50Percent() As Boolean
		Get
			Return _WIC50Percent
		End Get
		Set(ByVal value As Boolean)
			_WIC50Percent = value
		End Set
	End Property
	''' <summary>
	''' The setter accepts any Byte, including 0, which is also the default for an unset number.
	''' </summary>
	<DataMember()>
	Public Overridable Property PeerGroupNumber() As Byte
		Get
			Return _PeerGroupNumber
		End Get
		Set(ByVal value As Byte)
			_PeerGroupNumber = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property PGStoreTypeCd() As String
		Get
			Return _PGStoreTypeCd
		End Get
		Set(ByVal value As String)
			_PGStoreTypeCd = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property PeerGroupID() As Guid
		Get
			Return _PeerGroupID
		End Get
		Set(ByVal value As Guid)
			_PeerGroupID = value
		End Set
	End Property


   End Class

''' <summary>
''' Survey header with an optional due date, a type code, a print flag, a status and audit stamps.
''' It carries SurveyResult and SurveyVendor children in the same plain and DeletedList pairs that
''' VendorOwner uses.
''' </summary>
<DataContract()>
Public Class PriceSurvey
	Inherits WICBusinessObject

	Private _ID As Guid
	Private _SL_ID As Guid
	Private _Name As String
	''' <summary>
	''' Nullable, so a survey may have no due date. Test HasValue rather than comparing against
	''' Date.MinValue, which is what the non-nullable audit dates default to.
	''' </summary>
	Private _DueDt As Date?
	Private _TypeCd As String
	''' <summary>
	''' Non-nullable, so a survey nobody flagged reads as False.
	''' </summary>
	Private _PrintIn As Boolean
	Private _Status As String
	Private _InsertStfpID As Guid
	Private _InsertDt As Date
	Private _ModifyStfpID As Guid
	Private _ModifyDt As Date
	''' <summary>
	''' These lists start empty only for a new instance and may be Nothing after deserialization, as
	''' in VendorOwner.
	''' </summary>
	Private _SurveyResultList As New ServiceList(Of SurveyResult)
	Private _SurveyResultDeletedList As New ServiceList(Of SurveyResult)
	Private _SurveyVendorList As New ServiceList(Of SurveyVendor)
	Private _SurveyVendorDeletedList As New ServiceList(Of SurveyVendor)


	<DataMember()>
	Public Overridable Property ID() As Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As Guid)
			_ID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property SL_ID() As Guid
		Get
			Return _SL_ID
		End Get
		Set(ByVal value As Guid)
			_SL_ID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property Name() As String
		Get
			Return _Name
		End Get
		Set(ByVal value As String)
			_Name = value
		End Set
	End Property
	''' <summary>
	''' A Nothing value serializes as nil and reads back as Nothing, so an absent due date is not
	''' turned into a default date.
	''' </summary>
	<DataMember()>
	Public Overridable Property DueDt() As Date?
		Get
			Return _DueDt
		End Get
		Set(ByVal value As Date?)
			_DueDt = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property TypeCd() As String
		Get
			Return _TypeCd
		End Get
		Set(ByVal value As String)
			_TypeCd = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property PrintIn() As Boolean
		Get
			Return _PrintIn
		End Get
		Set(ByVal value As Boolean)
			_PrintIn = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property Status() As String
		Get
			Return _Status
		End Get
		Set(ByVal value As String)
			_Status = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property InsertStfpID() As Guid
		Get
			Return _InsertStfpID
		End Get
		Set(ByVal value As Guid)
			_InsertStfpID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property InsertDt() As Date
		Get
			Return _InsertDt
		End Get
		Set(ByVal value As Date)
			_InsertDt = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ModifyStfpID() As Guid
		Get
			Return _ModifyStfpID
		End Get
		Set(ByVal value As Guid)
			_ModifyStfpID = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property ModifyDt() As Date
		Get
			Return _ModifyDt
		End Get
		Set(ByVal value As Date)
			_ModifyDt = value
		End Set
	End Property
	''' <summary>
	''' Stores the caller's list reference as is, so two surveys assigned the same list share its
	''' rows, and later edits through one show through the other.
	''' </summary>
	<DataMember()>
	Public Overridable Property SurveyResultList() As ServiceList(Of SurveyResult)
		Get
			Return _SurveyResultList
		End Get
		Set(value As ServiceList(Of SurveyResult))
			_SurveyResultList = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property SurveyResultDeletedList() As ServiceList(Of SurveyResult)
		Get
			Return _SurveyResultDeletedList
		End Get
		Set(value As ServiceList(Of SurveyResult))
			_SurveyResultDeletedList = value
		End Set
	End Property
	<DataMember()>
	Public Overridable Property SurveyVendorList() As ServiceList(Of SurveyVendor)
		Get
			Return _SurveyVendorList
		End Get
		Set(value As ServiceList(Of SurveyVendor))
			_SurveyVendorList = value
		End Set
	End Property
	''' <summary>
	''' Nothing checks that a vendor in this list is absent from SurveyVendorList; any such overlap
	''' is for the code that fills both lists to prevent.
	''' </summary>
	<DataMember()>
	Public Overridable Property SurveyVendorDeletedList() As ServiceList(Of SurveyVendor)
		Get
			Return _SurveyVendorDeletedList
		End Get
		Set(value As ServiceList(Of SurveyVendor))
			_SurveyVendorDeletedList = value
		End Set
	End Property


End Class

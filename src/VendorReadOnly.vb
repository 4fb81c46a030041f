' Holds a vendor record together with two pairs of child lists, one of VendorStatusReadOnly and
' one of VendorOperationsReadOnly, each split into a current list and a deleted list. Scalar
' values live in private fields behind Overridable properties that return and store them
' unchanged, and every property is a DataMember, so the vendor and its child lists serialize as
' one graph. Nothing here moves items between a list and its deleted counterpart or checks child
' records against this vendor's ID; that bookkeeping rests with the callers that fill these lists.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class VendorReadOnly
	Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

#Region " Declarations "

	Private _id As Guid
	Private _la_id As Guid
	Private _vown_id As Nullable(Of Guid)
	Private _chain_id As Nullable(Of Guid)
	''' <summary>
	''' FFVendorID is a plain Integer, so an unset value reads as 0 rather than no value, unlike the
	''' Nullable owner and chain IDs above it.
	''' </summary>
	Private _ffvendorid As Integer
	Private _storename As String
	Private _aliasname As String
	Private _retailcoordinator As String
	Private _rcphoneareacd As String
	Private _rcphonenr As String
	Private _insertstfpid As Guid
	Private _insertdt As DateTime
	Private _modifystfpid As Guid
	Private _modifydt As DateTime

	''' <summary>
	''' Each list is created by a field initializer when the object is constructed, so a new
	''' instance starts with four empty lists, but DataContractSerializer runs neither constructors
	''' nor field initializers when it deserializes, so a list missing from the incoming data is
	''' left as Nothing.
	''' </summary>
	Private _vendorstatusreadonlyList As New ServiceList(Of VendorStatusReadOnly)
	Private _vendorstatusreadonlyDeletedList As New ServiceList(Of VendorStatusReadOnly)
	Private _vendoroperationsreadonlyList As New ServiceList(Of VendorOperationsReadOnly)
	Private _vendoroperationsreadonlyDeletedList As New ServiceList(Of VendorOperationsReadOnly)

#End Region

#Region " Properties "

	<DataMember()> _
	Public Overridable Property ID() As Guid
		Get
			Return _id
		End Get
		Set(ByVal value As Guid)
			_id = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property LA_ID() As Guid
		Get
			Return _la_id
		End Get
		Set(ByVal value As Guid)
			_la_id = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property VOwn_ID() As Nullable(Of Guid)
		Get
			Return _vown_id
		End Get
		Set(ByVal value As Nullable(Of Guid))
			_vown_id = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property Chain_ID() As Nullable(Of Guid)
		Get
			Return _chain_id
		End Get
		Set(ByVal value As Nullable(Of Guid))
			_chain_id = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property FFVendorID() As Integer
		Get
			Return _ffvendorid
		End Get
		Set(ByVal value As Integer)
			_ffvendorid = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property StoreName() As String
		Get
			Return _storename
		End Get
		Set(ByVal value As String)
			_storename = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property AliasName() As String
		Get
			Return _aliasname
		End Get
		Set(ByVal value As String)
			_aliasname = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property RetailCoordinator() As String
		Get
			Return _retailcoordinator
		End Get
		Set(ByVal value As String)
			_retailcoordinator = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property RCPhoneAreaCd() As String
		Get
			Return _rcphoneareacd
		End Get
		Set(ByVal value As String)
			_rcphoneareacd = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property RCPhoneNr() As String
		Get
			Return _rcphonenr
		End Get
		Set(ByVal value As String)
			_rcphonenr = value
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
	''' The getter hands out the stored list itself, so changes made through it affect this object
	''' directly, while the setter swaps the whole reference, leaving anyone who holds the old list
	''' with one no longer attached to this vendor.
	''' </summary>
	<DataMember()> _
	Public Overridable Property VendorStatusReadOnlyList() As ServiceList(Of VendorStatusReadOnly)
		Get
			Return _vendorstatusreadonlyList
		End Get
		Set(ByVal value As ServiceList(Of VendorStatusReadOnly))
			_vendorstatusreadonlyList = value
		End Set
	End Property

	''' <summary>
	''' The deleted list is a separate instance beside the current one; placing an item here does
	''' not remove it from VendorStatusReadOnlyList, since nothing in this class links the two.
	''' </summary>
	<DataMember()> _
	Public Overridable Property VendorStatusReadOnlyDeletedList() As ServiceList(Of VendorStatusReadOnly)
		Get
			Return _vendorstatusreadonlyDeletedList
		End Get
		Set(ByVal value As ServiceList(Of VendorStatusReadOnly))
			_vendorstatusreadonlyDeletedList = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property VendorOperationsReadOnlyList() As ServiceList(Of VendorOperationsReadOnly)
		Get
			Return _vendoroperationsreadonlyList
		End Get
		Set(ByVal value As ServiceList(Of VendorOperationsReadOnly))
			_vendoroperationsreadonlyList = value
		End Set
	End Property

	<DataMember()> _
	Public Overridable Property VendorOperationsReadOnlyDeletedList() As ServiceList(Of VendorOperationsReadOnly)
		Get
			Return _vendoroperationsreadonlyDeletedList
		End Get
		Set(ByVal value As ServiceList(Of VendorOperationsReadOnly))
			_vendoroperationsreadonlyDeletedList = value
		End Set
	End Property

#End Region

End Class

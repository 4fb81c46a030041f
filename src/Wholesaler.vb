' Holds one wholesaler's own data together with four child collections: formula vendor rows,
' non-formula vendor rows, contacts and addresses. The own data covers the name, three trade
' flags, split phone, fax and email strings, tax and licence numbers, state, status, and insert
' and modify stamps. Each collection is a pair of lists of the same element type, a current list
' and a deleted list, and all of them are serialized as data members alongside the scalar fields.
' Every property is a plain accessor over its private field. Adding an item to a list does not set
' its Wholesaler_ID, and nothing moves items between a list and its deleted partner.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class Wholesaler
    Inherits WICBusinessObject

#Region " Fields "

    Private _ID As Guid
    Private _Name As String
    ''' <summary>
    ''' The three trade flags are independent Booleans. Any combination, including all False, is
    ''' allowed here, and an unset flag reads as False.
    ''' </summary>
    Private _GroceryIn As Boolean
    Private _PharmacyIn As Boolean
    Private _FormulaIn As Boolean
    ''' <summary>
    ''' Area code, number and extension are separate strings that this class never formats or joins.
    ''' Strings keep leading zeros and any punctuation exactly as entered.
    ''' </summary>
    Private _BusinessAreaCode As String
    Private _BusPhoneNr As String
    Private _BusPhoneExt As String
    ''' <summary>
    ''' The alternate phone repeats the same three-part split. It may be filled while the main phone
    ''' is empty, since nothing checks either one.
    ''' </summary>
    Private _AltBusinessAreaCode As String
    Private _AltBusPhoneNr As String
    Private _AltBusPhoneExt As String
    ''' <summary>
    ''' The fax number is declared before its area code, the reverse of the phone fields. The
    ''' serialized order still follows the alphabetical rule, not declaration order.
    ''' </summary>
    Private _BusFaxNr As String
    Private _BusFaxAreaCd As String
    Private _EmailAddress As String
    Private _TaxID As String
    Private _LicenseNr As String
    Private _StateAbbreviation As String
    ''' <summary>
    ''' Free-form string; no list of allowed values is enforced here.
    ''' </summary>
    Private _Status As String
    Private _InsertStfpID As Guid
    Private _InsertDt As DateTime
    ''' <summary>
    ''' No setter updates the modify stamps, so ModifyStfpID and ModifyDt change only when assigned.
    ''' Until then they read as the Guid default and DateTime.MinValue.
    ''' </summary>
    Private _ModifyStfpID As Guid
    Private _ModifyDt As DateTime
    ''' <summary>
    ''' The field initializer creates this list when the object is constructed with New.
    ''' DataContractSerializer does not run initializers, and nothing in this class re-creates the
    ''' lists during deserialization. Afterwards each list is whatever the payload held, or Nothing
    ''' if that member was absent.
    ''' </summary>
    Private _FormulaVendorListList As New ServiceList(Of FormulaVendorList)
    ''' <summary>
    ''' A separate list of the same element type. An item may sit in both lists at once, since no
    ''' code here keeps them disjoint.
    ''' </summary>
    Private _FormulaVendorListDeletedList As New ServiceList(Of FormulaVendorList)
    Private _WholesalerContactList As New ServiceList(Of WholesalerContact)
    Private _WholesalerContactDeletedList As New ServiceList(Of WholesalerContact)
    Private _NonFormulaVendorListList As New ServiceList(Of NonFormulaVendorList)
    Private _NonFormulaVendorListDeletedList As New ServiceList(Of NonFormulaVendorList)
    Private _WholesalerAddressList As New ServiceList(Of WholesalerAddress)
    Private _WholesalerAddressDeletedList As New ServiceList(Of WholesalerAddress)

#End Region

#Region " Public Properties "

    <DataMember()> Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    <DataMember()> Public Overridable Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    <DataMember()> Public Overridable Property GroceryIn() As Boolean
        Get
            Return _GroceryIn
        End Get
        Set(ByVal value As Boolean)
            _GroceryIn = value
        End Set
    End Property

    <DataMember()> Public Overridable Property PharmacyIn() As Boolean
        Get
            Return _PharmacyIn
        End Get
        Set(ByVal value As Boolean)
            _PharmacyIn = value
        End Set
    End Property

    <DataMember()> Public Overridable Property FormulaIn() As Boolean
        Get
            Return _FormulaIn
        End Get
        Set(ByVal value As Boolean)
            _FormulaIn = value
        End Set
    End Property

    <DataMember()> Public Overridable Property BusinessAreaCode() As String
        Get
            Return _BusinessAreaCode
        End Get
        Set(ByVal value As String)
            _BusinessAreaCode = value
        End Set
    End Property

    <DataMember()> Public Overridable Property BusPhoneNr() As String
        Get
            Return _BusPhoneNr
        End Get
        Set(ByVal value As String)
            _BusPhoneNr = value
        End Set
    End Property

    <DataMember()> Public Overridable Property BusPhoneExt() As String
        Get
            Return _BusPhoneExt
        End Get
        Set(ByVal value As String)
            _BusPhoneExt = value
        End Set
    End Property

    <DataMember()> Public Overridable Property AltBusinessAreaCode() As String
        Get
            Return _AltBusinessAreaCode
        End Get
        Set(ByVal value As String)
            _AltBusinessAreaCode = value
        End Set
    End Property

    <DataMember()> Public Overridable Property AltBusPhoneNr() As String
        Get
            Return _AltBusPhoneNr
        End Get
        Set(ByVal value As String)
            _AltBusPhoneNr = value
        End Set
    End Property

    <DataMember()> Public Overridable Property AltBusPhoneExt() As String
        Get
            Return _AltBusPhoneExt
        End Get
        Set(ByVal value As String)
            _AltBusPhoneExt = value
        End Set
    End Property

    <DataMember()> Public Overridable Property BusFaxNr() As String
        Get
            Return _BusFaxNr
        End Get
        Set(ByVal value As String)
            _BusFaxNr = value
        End Set
    End Property

    <DataMember()> Public Overridable Property BusFaxAreaCd() As String
        Get
            Return _BusFaxAreaCd
        End Get
        Set(ByVal value As String)
            _BusFaxAreaCd = value
        End Set
    End Property

    <DataMember()> Public Overridable Property EmailAddress() As String
        Get
            Return _EmailAddress
        End Get
        Set(ByVal value As String)
            _EmailAddress = value
        End Set
    End Property

    <DataMember()> Public Overridable Property TaxID() As String
        Get
            Return _TaxID
        End Get
        Set(ByVal value As String)
            _TaxID = value
        End Set
    End Property

    <DataMember()> Public Overridable Property LicenseNr() As String
        Get
            Return _LicenseNr
        End Get
        Set(ByVal value As String)
            _LicenseNr = value
        End Set
    End Property

    <DataMember()> Public Overridable Property StateAbbreviation() As String
        Get
            Return _StateAbbreviation
        End Get
        Set(ByVal value As String)
            _StateAbbreviation = value
        End Set
    End Property

    <DataMember()> Public Overridable Property Status() As String
        Get
            Return _Status
        End Get
        Set(ByVal value As String)
            _Status = value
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

    <DataMember()> Public Overridable Property InsertDt() As DateTime
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As DateTime)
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

    <DataMember()> Public Overridable Property ModifyDt() As DateTime
        Get
            Return _ModifyDt
        End Get
        Set(ByVal value As DateTime)
            _ModifyDt = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the live list, so callers add and remove items in place. The setter swaps
    ''' the reference, which leaves any list a caller obtained earlier detached from this object.
    ''' </summary>
    <DataMember()> Public Overridable Property FormulaVendorListList() As ServiceList(Of FormulaVendorList)
        Get
            Return _FormulaVendorListList
        End Get
        Set(ByVal value As ServiceList(Of FormulaVendorList))
            _FormulaVendorListList = value
        End Set
    End Property

    ''' <summary>
    ''' Replacing a deleted list through its setter drops whatever the previous list held from this
    ''' object.
    ''' </summary>
    <DataMember()> Public Overridable Property FormulaVendorListDeletedList() As ServiceList(Of FormulaVendorList)
        Get
            Return _FormulaVendorListDeletedList
        End Get
        Set(ByVal value As ServiceList(Of FormulaVendorList))
            _FormulaVendorListDeletedList = value
        End Set
    End Property

    <DataMember()> Public Overridable Property WholesalerContactList() As ServiceList(Of WholesalerContact)
        Get
            Return _WholesalerContactList
        End Get
        Set(ByVal value As ServiceList(Of WholesalerContact))
            _WholesalerContactList = value
        End Set
    End Property

    <DataMember()> Public Overridable Property WholesalerContactDeletedList() As ServiceList(Of WholesalerContact)
        Get
            Return _WholesalerContactDeletedList
        End Get
        Set(ByVal value As ServiceList(Of WholesalerContact))
            _WholesalerContactDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' These elements expose Wholesaler_ID as nullable, whereas the FormulaVendorList elements
    ''' above expose it as a plain Guid.
    ''' </summary>
    <DataMember()> Public Overridable Property NonFormulaVendorListList() As ServiceList(Of NonFormulaVendorList)
        Get
            Return _NonFormulaVendorListList
        End Get
        Set(ByVal value As ServiceList(Of NonFormulaVendorList))
            _NonFormulaVendorListList = value
        End Set
    End Property

    <DataMember()> Public Overridable Property NonFormulaVendorListDeletedList() As ServiceList(Of NonFormulaVendorList)
        Get
            Return _NonFormulaVendorListDeletedList
        End Get
        Set(ByVal value As ServiceList(Of NonFormulaVendorList))
            _NonFormulaVendorListDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' WholesalerAddress items carry a non-nullable Wholesaler_ID that this list does not fill in,
    ''' so a newly added address keeps whatever Guid it was given.
    ''' </summary>
    <DataMember()> Public Overridable Property WholesalerAddressList() As ServiceList(Of WholesalerAddress)
        Get
            Return _WholesalerAddressList
        End Get
        Set(ByVal value As ServiceList(Of WholesalerAddress))
            _WholesalerAddressList = value
        End Set
    End Property

    <DataMember()> Public Overridable Property WholesalerAddressDeletedList() As ServiceList(Of WholesalerAddress)
        Get
            Return _WholesalerAddressDeletedList
        End Get
        Set(ByVal value As ServiceList(Of WholesalerAddress))
            _WholesalerAddressDeletedList = value
        End Set
    End Property

#End Region

End Class

' Declares the serializable data shapes for a price-survey exchange: one container entity that
' bundles typed lists of records, plus record classes for survey lists and their details, survey
' products, survey results and their details, survey vendors, and vendor date alerts. The
' container and the parent records keep each child collection twice, as a working list and a
' second list of the same element type named as its deleted counterpart. Each list starts empty
' when the object is constructed, and its setter can replace it. All state lives in private fields
' behind Overridable properties marked DataMember, so only those properties are serialized. None
' of the members holds logic, so no call order is required.
Imports System.Data.SqlClient
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization
Imports WIC.DataAccess

#Region "DataSet Entity"
#Region "Price Survey"

''' <summary>
''' Container that carries every record list in one serializable object. The lists come in pairs of
''' a working list and a deleted list of the same element type. The class keeps these lists apart
''' and never moves items between them, so whatever fills or reads a pair decides what each list
''' holds.
''' </summary>
<DataContract()> Public Class PriceSurveyDatasetEntity
    ''' <summary>
    ''' Plain flag that is serialized as-is. Nothing in the class reads it, so it has no effect
    ''' here.
    ''' </summary>
    Private _disconnected As Boolean

    ''' <summary>
    ''' A Guid field left unset holds the Guid type's default value, not Nothing. A receiver cannot
    ''' tell a missing SessionID from an unset one.
    ''' </summary>
    Private _sessionID As System.Guid

    ''' <summary>
    ''' DataMember is given no Name here, so the serialized member name is the property name.
    ''' Renaming this property, or any other DataMember property in the document, changes what is
    ''' sent and breaks peers that still use the old name.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property Disconnected() As Boolean
        Get
            Return _disconnected
        End Get
        Set(ByVal value As Boolean)
            _disconnected = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property SessionID() As System.Guid
        Get
            Return _sessionID
        End Get
        Set(ByVal value As System.Guid)
            _sessionID = value
        End Set
    End Property


    ''' <summary>
    ''' Field initializers like this one run only on normal construction. DataContractSerializer
    ''' builds objects without running constructors or initializers, so a list that is missing from
    ''' an incoming message arrives as Nothing rather than as an empty list. Check for Nothing
    ''' before adding items to a deserialized instance.
    ''' </summary>
    Private _ServiceMessages As New ServiceList(Of String)
    <DataMember()> _
    Public Overridable Property ServiceMessages() As ServiceList(Of String)
        Get
            Return _ServiceMessages
        End Get
        Set(ByVal value As ServiceList(Of String))
            ' The setter stores the reference it is given, with no null check. Assigning Nothing
            ' makes the getter return Nothing until another list is assigned.
            _ServiceMessages = value
        End Set
    End Property

    ''' <summary>
    ''' Working list of SurveyList records. Each SurveyList also carries its own pair of detail
    ''' lists, so one container can hold a two-level tree.
    ''' </summary>
    Private _SurveyListList As New ServiceList(Of SurveyList)
    <DataMember()> _
    Public Overridable Property SurveyListList() As ServiceList(Of SurveyList)
        Get
            Return _SurveyListList
        End Get
        Set(ByVal value As ServiceList(Of SurveyList))
            _SurveyListList = value
        End Set
    End Property
    ''' <summary>
    ''' Deleted counterpart of SurveyListList. It is an independent list object, so an item added to
    ''' one list does not appear in the other unless a caller adds it there as well.
    ''' </summary>
    Private _SurveyListDeletedList As New ServiceList(Of SurveyList)
    <DataMember()> _
    Public Overridable Property SurveyListDeletedList() As ServiceList(Of SurveyList)
        Get
            Return _SurveyListDeletedList
        End Get
        Set(ByVal value As ServiceList(Of SurveyList))
            _SurveyListDeletedList = value
        End Set
    End Property
    ''' <summary>
    ''' Pair of DetailProducts lists; the element type is defined outside this document.
    ''' </summary>
    Private _DetailProductsList As New ServiceList(Of DetailProducts)
    <DataMember()> _
    Public Overridable Property DetailProductsList() As ServiceList(Of DetailProducts)
        Get
            Return _DetailProductsList
        End Get
        Set(ByVal value As ServiceList(Of DetailProducts))
            _DetailProductsList = value
        End Set
    End Property
    Private _DetailProductsDeletedList As New ServiceList(Of DetailProducts)
    <DataMember()> _
    Public Overridable Property DetailProductsDeletedList() As ServiceList(Of DetailProducts)
        Get
            Return _DetailProductsDeletedList
        End Get
        Set(ByVal value As ServiceList(Of DetailProducts))
            _DetailProductsDeletedList = value
        End Set
    End Property
    ''' <summary>
    ''' Pair of PeerGroupVendor lists that follows the same working/deleted pattern as the others.
    ''' </summary>
    Private _PeerGroupVendorList As New ServiceList(Of PeerGroupVendor)
    <DataMember()> _
    Public Overridable Property PeerGroupVendorList() As ServiceList(Of PeerGroupVendor)
        Get
            Return _PeerGroupVendorList
        End Get
        Set(ByVal value As ServiceList(Of PeerGroupVendor))
            _PeerGroupVendorList = value
        End Set
    End Property
    Private _PeerGroupVendorDeletedList As New ServiceList(Of PeerGroupVendor)
    <DataMember()> _
    Public Overridable Property PeerGroupVendorDeletedList() As ServiceList(Of PeerGroupVendor)
        Get
            Return _PeerGroupVendorDeletedList
        End Get
        Set(ByVal value As ServiceList(Of PeerGroupVendor))
            _PeerGroupVendorDeletedList = value
        End Set
    End Property
    ''' <summary>
    ''' A ReadOnly element type still gets a deleted counterpart, and both lists are read-write
    ''' here. Nothing in this class enforces read-only behaviour.
    ''' </summary>
    Private _ContainerPeerGroupReadOnlyList As New ServiceList(Of ContainerPeerGroupReadOnly)
    <DataMember()> _
    Public Overridable Property ContainerPeerGroupReadOnlyList() As ServiceList(Of ContainerPeerGroupReadOnly)
        Get
            Return _ContainerPeerGroupReadOnlyList
        End Get
        Set(ByVal value As ServiceList(Of ContainerPeerGroupReadOnly))
            _ContainerPeerGroupReadOnlyList = value
        End Set
    End Property
    Private _ContainerPeerGroupReadOnlyDeletedList As New ServiceList(Of ContainerPeerGroupReadOnly)
    <DataMember()> _
    Public Overridable Property ContainerPeerGroupReadOnlyDeletedList() As ServiceList(Of ContainerPeerGroupReadOnly)
        Get
            Return _ContainerPeerGroupReadOnlyDeletedList
        End Get
        Set(ByVal value As ServiceList(Of ContainerPeerGroupReadOnly))
            _ContainerPeerGroupReadOnlyDeletedList = value
        End Set
    End Property
    ''' <summary>
    ''' Pair of PriceSurvey lists. SurveyResult and SurveyVendor below hold a PS_ID Guid, but the
    ''' container holds no lists of those two types.
    ''' </summary>
    Private _PriceSurveyList As New ServiceList(Of PriceSurvey)
    <DataMember()> _
    Public Overridable Property PriceSurveyList() As ServiceList(Of PriceSurvey)
        Get
            Return _PriceSurveyList
        End Get
        Set(ByVal value As ServiceList(Of PriceSurvey))
            _PriceSurveyList = value
        End Set
    End Property
    Private _PriceSurveyDeletedList As New ServiceList(Of PriceSurvey)
    <DataMember()> _
    Public Overridable Property PriceSurveyDeletedList() As ServiceList(Of PriceSurvey)
        Get
            Return _PriceSurveyDeletedList
        End Get
        Set(ByVal value As ServiceList(Of PriceSurvey))
            _PriceSurveyDeletedList = value
        End Set
    End Property
    ''' <summary>
    ''' Pair of ContainerPeerGroup lists that follows the same working/deleted pattern.
    ''' </summary>
    Private _ContainerPeerGroupList As New ServiceList(Of ContainerPeerGroup)
    <DataMember()> _
    Public Overridable Property ContainerPeerGroupList() As ServiceList(Of ContainerPeerGroup)
        Get
            Return _ContainerPeerGroupList
        End Get
        Set(ByVal value As ServiceList(Of ContainerPeerGroup))
            _ContainerPeerGroupList = value
        End Set
    End Property
    Private _ContainerPeerGroupDeletedList As New ServiceList(Of ContainerPeerGroup)
    <DataMember()> _
    Public Overridable Property ContainerPeerGroupDeletedList() As ServiceList(Of ContainerPeerGroup)
        Get
            Return _ContainerPeerGroupDeletedList
        End Get
        Set(ByVal value As ServiceList(Of ContainerPeerGroup))
            _ContainerPeerGroupDeletedList = value
        End Set
    End Property
    ''' <summary>
    ''' Second ReadOnly element type that also has its own deleted list.
    ''' </summary>
    Private _DetailProductPGReadOnlyList As New ServiceList(Of DetailProductPGReadOnly)
    <DataMember()> _
    Public Overridable Property DetailProductPGReadOnlyList() As ServiceList(Of DetailProductPGReadOnly)
        Get
            Return _DetailProductPGReadOnlyList
        End Get
        Set(ByVal value As ServiceList(Of DetailProductPGReadOnly))
            _DetailProductPGReadOnlyList = value
        End Set
    End Property
    Private _DetailProductPGReadOnlyDeletedList As New ServiceList(Of DetailProductPGReadOnly)
    <DataMember()> _
    Public Overridable Property DetailProductPGReadOnlyDeletedList() As ServiceList(Of DetailProductPGReadOnly)
        Get
            Return _DetailProductPGReadOnlyDeletedList
        End Get
        Set(ByVal value As ServiceList(Of DetailProductPGReadOnly))
            _DetailProductPGReadOnlyDeletedList = value
        End Set
    End Property
    ''' <summary>
    ''' Pair of SurveyProduct lists, the last pair in the container. Each SurveyProduct is a flat
    ''' record with no child lists of its own.
    ''' </summary>
    Private _SurveyProductList As New ServiceList(Of SurveyProduct)
    <DataMember()> _
    Public Overridable Property SurveyProductList() As ServiceList(Of SurveyProduct)
        Get
            Return _SurveyProductList
        End Get
        Set(ByVal value As ServiceList(Of SurveyProduct))
            _SurveyProductList = value
        End Set
    End Property
    Private _SurveyProductDeletedList As New ServiceList(Of SurveyProduct)
    <DataMember()> _
    Public Overridable Property SurveyProductDeletedList() As ServiceList(Of SurveyProduct)
        Get
            Return _SurveyProductDeletedList
        End Get
        Set(ByVal value As ServiceList(Of SurveyProduct))
            _SurveyProductDeletedList = value
        End Set
    End Property
End Class
#End Region

#Region "Survey List"
''' <summary>
''' Parent record whose SurveyListDetail children are held in its own working and deleted lists, not
''' in the container.
''' </summary>
<DataContract()> Public Class SurveyList
    Inherits WICBusinessObject

    Private _ID As Guid
    <DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    Private _Name As String
    <DataMember()> _
    Public Overridable Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable Boolean, so an unset value and an explicit False cannot be told apart.
    ''' </summary>
    Private _HasMultiplesIn As Boolean
    <DataMember()> _
    Public Overridable Property HasMultiplesIn() As Boolean
        Get
            Return _HasMultiplesIn
        End Get
        Set(ByVal value As Boolean)
            _HasMultiplesIn = value
        End Set
    End Property

    ''' <summary>
    ''' The Insert/Modify Guid and Date audit fields repeat on each WICBusinessObject subclass here,
    ''' and all are non-nullable. An unset value therefore holds the type default instead of
    ''' Nothing.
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

    Private _InsertDt As Date
    <DataMember()> _
    Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As Date)
            _InsertDt = value
        End Set
    End Property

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
    ''' Child collection; the same deserialization rule applies, so it is Nothing when the incoming
    ''' data omits it.
    ''' </summary>
    Private _SurveyListDetailList As New ServiceList(Of SurveyListDetail)
    <DataMember()> _
    Public Overridable Property SurveyListDetailList() As ServiceList(Of SurveyListDetail)
        Get
            Return _SurveyListDetailList
        End Get
        Set(ByVal value As ServiceList(Of SurveyListDetail))
            _SurveyListDetailList = value
        End Set
    End Property
    ''' <summary>
    ''' Deleted counterpart of SurveyListDetailList, an independent list object.
    ''' </summary>
    Private _SurveyListDetailDeletedList As New ServiceList(Of SurveyListDetail)
    <DataMember()> _
    Public Overridable Property SurveyListDetailDeletedList() As ServiceList(Of SurveyListDetail)
        Get
            Return _SurveyListDetailDeletedList
        End Get
        Set(ByVal value As ServiceList(Of SurveyListDetail))
            _SurveyListDetailDeletedList = value
        End Set
    End Property
End Class
#End Region

#Region "SurveyListDetail"
''' <summary>
''' Flat child record with two Guid keys and audit fields; it has no collections.
''' </summary>
<DataContract()> Public Class SurveyListDetail
    Inherits WICBusinessObject

    Private _ID As Guid
    <DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable Guid, so a record built without setting it carries the Guid default rather than
    ''' Nothing.
    ''' </summary>
    Private _SL_ID As Guid
    <DataMember()> _
    Public Overridable Property SL_ID() As Guid
        Get
            Return _SL_ID
        End Get
        Set(ByVal value As Guid)
            _SL_ID = value
        End Set
    End Property

    Private _DP_ID As Guid
    <DataMember()> _
    Public Overridable Property DP_ID() As Guid
        Get
            Return _DP_ID
        End Get
        Set(ByVal value As Guid)
            _DP_ID = value
        End Set
    End Property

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

    Private _InsertDt As Date
    <DataMember()> _
    Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As Date)
            _InsertDt = value
        End Set
    End Property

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
End Class
#End Region

#Region "SurveyProduct"
''' <summary>
''' Flat record that pairs two Guid keys with an optional price and two flags.
''' </summary>
<DataContract()> Public Class SurveyProduct
    Inherits WICBusinessObject

    Private _ID As Guid
    <DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    Private _SV_ID As Guid
    <DataMember()> _
    Public Overridable Property SV_ID() As Guid
        Get
            Return _SV_ID
        End Get
        Set(ByVal value As Guid)
            _SV_ID = value
        End Set
    End Property

    Private _DP_ID As Guid
    <DataMember()> _
    Public Overridable Property DP_ID() As Guid
        Get
            Return _DP_ID
        End Get
        Set(ByVal value As Guid)
            _DP_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable Decimal, so Nothing means no amount. This is distinct from an explicit 0, and code
    ''' that sums or compares prices must handle the HasValue = False case.
    ''' </summary>
    Private _PriceAmt As Nullable(Of Decimal)
    <DataMember()> _
    Public Overridable Property PriceAmt() As Nullable(Of Decimal)
        Get
            Return _PriceAmt
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            _PriceAmt = value
        End Set
    End Property

    ''' <summary>
    ''' Two-state flag. Compare it with cvv below, which is nullable and can also be unset.
    ''' </summary>
    Private _ExternalIn As Boolean
    <DataMember()> _
    Public Overridable Property ExternalIn() As Boolean
        Get
            Return _ExternalIn
        End Get
        Set(ByVal value As Boolean)
            _ExternalIn = value
        End Set
    End Property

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

    Private _InsertDt As Date
    <DataMember()> _
    Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As Date)
            _InsertDt = value
        End Set
    End Property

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
    ''' Three-state value: True, False, or Nothing when unset. Testing it with If directly treats
    ''' Nothing as False, so use HasValue or GetValueOrDefault when the unset case must be told
    ''' apart.
    ''' </summary>
    Private _cvv As Nullable(Of Boolean)
    <DataMember()> _
    Public Overridable Property cvv() As Nullable(Of Boolean)
        Get
            Return _cvv
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _cvv = value
        End Set
    End Property

End Class
#End Region

#Region "SurveyResult"
''' <summary>
''' Parent record for SurveyResultsDetail children. It keeps a working and a deleted detail list,
''' like SurveyList.
''' </summary>
<DataContract()> _
Public Class SurveyResult
    Inherits WICBusinessObject

    Private _ID As Guid
    <DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    Private _PS_ID As Guid
    <DataMember()> _
    Public Overridable Property PS_ID() As Guid
        Get
            Return _PS_ID
        End Get
        Set(ByVal value As Guid)
            _PS_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable Date, unlike the optional dates on SurveyVendor, so a result always carries
    ''' some ProcessDt value, even if only the default.
    ''' </summary>
    Private _ProcessDt As Date
    <DataMember()> _
    Public Overridable Property ProcessDt() As Date
        Get
            Return _ProcessDt
        End Get
        Set(ByVal value As Date)
            _ProcessDt = value
        End Set
    End Property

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

    Private _InsertDt As Date
    <DataMember()> _
    Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As Date)
            _InsertDt = value
        End Set
    End Property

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
    ''' Child collection of result details. It starts empty on construction but may be Nothing after
    ''' deserialization if the member was absent.
    ''' </summary>
    Private _SurveyResultsDetailList As New ServiceList(Of SurveyResultsDetail)
    <DataMember()> _
    Public Overridable Property SurveyResultsDetailList() As ServiceList(Of SurveyResultsDetail)
        Get
            Return _SurveyResultsDetailList
        End Get
        Set(ByVal value As ServiceList(Of SurveyResultsDetail))
            _SurveyResultsDetailList = value
        End Set
    End Property
    ''' <summary>
    ''' Deleted counterpart of SurveyResultsDetailList.
    ''' </summary>
    Private _SurveyResultsDetailDeletedList As New ServiceList(Of SurveyResultsDetail)
    <DataMember()> _
    Public Overridable Property SurveyResultsDetailDeletedList() As ServiceList(Of SurveyResultsDetail)
        Get
            Return _SurveyResultsDetailDeletedList
        End Get
        Set(ByVal value As ServiceList(Of SurveyResultsDetail))
            _SurveyResultsDetailDeletedList = value
        End Set
    End Property
End Class
#End Region

#Region "SurveyResultsDetail"
''' <summary>
''' Detail record where almost every measure is nullable, so each value can be absent independently
''' of the others.
''' </summary>
<DataContract()> Public Class SurveyResultsDetail
    Inherits WICBusinessObject

    Private _ID As Guid
    <DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    Private _SR_ID As Guid
    <DataMember()> _
    Public Overridable Property SR_ID() As Guid
        Get
            Return _SR_ID
        End Get
        Set(ByVal value As Guid)
            _SR_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Optional Guid; Nothing is a valid state here, unlike SR_ID above, which always holds a
    ''' value.
    ''' </summary>
    Private _CPG_ID As Nullable(Of Guid)
    <DataMember()> _
    Public Overridable Property CPG_ID() As Nullable(Of Guid)
        Get
            Return _CPG_ID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _CPG_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Second optional Guid stored beside CPG_ID. The class does not link the two, so any copying
    ''' between them must be done by the caller.
    ''' </summary>
    Private _OLDCPG_ID As Nullable(Of Guid)
    <DataMember()> _
    Public Overridable Property OLDCPG_ID() As Nullable(Of Guid)
        Get
            Return _OLDCPG_ID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _OLDCPG_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable Short, limited to the range -32768 to 32767. Assigning a larger Integer fails with
    ''' an overflow exception under Option Strict Off conversion, or does not compile under Option
    ''' Strict On without an explicit CShort.
    ''' </summary>
    Private _Sample As Nullable(Of Short)
    <DataMember()> _
    Public Overridable Property Sample() As Nullable(Of Short)
        Get
            Return _Sample
        End Get
        Set(ByVal value As Nullable(Of Short))
            _Sample = value
        End Set
    End Property

    ''' <summary>
    ''' Optional amount. Nothing means no value, which is distinct from 0; for example, with no data
    ''' this stays Nothing rather than 0.00.
    ''' </summary>
    Private _AvgPriceAmt As Nullable(Of Decimal)
    <DataMember()> _
    Public Overridable Property AvgPriceAmt() As Nullable(Of Decimal)
        Get
            Return _AvgPriceAmt
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            _AvgPriceAmt = value
        End Set
    End Property

    ''' <summary>
    ''' Optional amount stored alongside AvgPriceAmt. Nothing in this class chooses between the two,
    ''' so callers decide which one to use.
    ''' </summary>
    Private _OverridePriceAmt As Nullable(Of Decimal)
    <DataMember()> _
    Public Overridable Property OverridePriceAmt() As Nullable(Of Decimal)
        Get
            Return _OverridePriceAmt
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            _OverridePriceAmt = value
        End Set
    End Property

    ''' <summary>
    ''' Optional Decimal that pairs with StandardDeviation below in the same way OverridePriceAmt
    ''' pairs with AvgPriceAmt.
    ''' </summary>
    Private _OverrideStandardDeviation As Nullable(Of Decimal)
    <DataMember()> _
    Public Overridable Property OverrideStandardDeviation() As Nullable(Of Decimal)
        Get
            Return _OverrideStandardDeviation
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            _OverrideStandardDeviation = value
        End Set
    End Property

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

    Private _InsertDt As Date
    <DataMember()> _
     Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As Date)
            _InsertDt = value
        End Set
    End Property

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
    ''' Declared after the audit fields but serialized like every other member. Declaration order
    ''' does not change the member name on the wire.
    ''' </summary>
    Private _StandardDeviation As Nullable(Of Decimal)
    <DataMember()> _
    Public Overridable Property StandardDeviation() As Nullable(Of Decimal)
        Get
            Return _StandardDeviation
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            _StandardDeviation = value
        End Set
    End Property
End Class
#End Region

#Region "SurveyVendor"
''' <summary>
''' Flat record of one Vend_ID under one PS_ID, with two optional dates and four optional integer
''' counters.
''' </summary>
<DataContract()> Public Class SurveyVendor
    Inherits WICBusinessObject

    Private _ID As Guid
    <DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    Private _PS_ID As Guid
    <DataMember()> _
    Public Overridable Property PS_ID() As Guid
        Get
            Return _PS_ID
        End Get
        Set(ByVal value As Guid)
            _PS_ID = value
        End Set
    End Property

    Private _Vend_ID As Guid
    <DataMember()> _
    Public Overridable Property Vend_ID() As Guid
        Get
            Return _Vend_ID
        End Get
        Set(ByVal value As Guid)
            _Vend_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable Date, so Nothing marks that no value has been recorded yet. Code testing it should
    ''' use HasValue rather than comparing with a default date.
    ''' </summary>
    Private _ReceivedDt As Nullable(Of Date)
    <DataMember()> _
    Public Overridable Property ReceivedDt() As Nullable(Of Date)
        Get
            Return _ReceivedDt
        End Get
        Set(ByVal value As Nullable(Of Date))
            _ReceivedDt = value
        End Set
    End Property

    ''' <summary>
    ''' Second optional date, independent of ReceivedDt. The class does not require ReceivedDt to be
    ''' set before Completeddt, or either date to come before the other.
    ''' </summary>
    Private _Completeddt As Nullable(Of Date)
    <DataMember()> _
    Public Overridable Property Completeddt() As Nullable(Of Date)
        Get
            Return _Completeddt
        End Get
        Set(ByVal value As Nullable(Of Date))
            _Completeddt = value
        End Set
    End Property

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

    Private _InsertDt As Date
    <DataMember()> _
     Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As Date)
            _InsertDt = value
        End Set
    End Property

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
    ''' Optional Int32 counter; Nothing is distinct from 0.
    ''' </summary>
    Private _ProductResponses As Nullable(Of Int32)
    <DataMember()> _
    Public Overridable Property ProductResponses() As Nullable(Of Int32)
        Get
            Return _ProductResponses
        End Get
        Set(ByVal value As Nullable(Of Int32))
            _ProductResponses = value
        End Set
    End Property

    ''' <summary>
    ''' Despite the Contains prefix this is an Int32, not a Boolean, so it holds a number and
    ''' Nothing when unset.
    ''' </summary>
    Private _ContainsCVVProduct As Nullable(Of Int32)
    <DataMember()> _
    Public Overridable Property ContainsCVVProduct() As Nullable(Of Int32)
        Get
            Return _ContainsCVVProduct
        End Get
        Set(ByVal value As Nullable(Of Int32))
            _ContainsCVVProduct = value
        End Set
    End Property

    ''' <summary>
    ''' Int32 counterpart to ContainsCVVProduct, also nullable.
    ''' </summary>
    Private _ContainsNonCVVProduct As Nullable(Of Int32)
    <DataMember()> _
    Public Overridable Property ContainsNonCVVProduct() As Nullable(Of Int32)
        Get
            Return _ContainsNonCVVProduct
        End Get
        Set(ByVal value As Nullable(Of Int32))
            _ContainsNonCVVProduct = value
        End Set
    End Property

    ''' <summary>
    ''' Optional Int32 counter that pairs with ProductResponses in the same way
    ''' ContainsNonCVVProduct pairs with ContainsCVVProduct. The class does not keep any sum between
    ''' them.
    ''' </summary>
    Private _NonCVVProductResponses As Nullable(Of Int32)
    <DataMember()> _
    Public Overridable Property NonCVVProductResponses() As Nullable(Of Int32)
        Get
            Return _NonCVVProductResponses
        End Get
        Set(ByVal value As Nullable(Of Int32))
            _NonCVVProductResponses = value
        End Set
    End Property

End Class
#End Region

#Region "VendorDateAlert"
''' <summary>
''' Flat record that mixes a nullable Int32 key, three optional Guids and five free-text String
''' fields. It has no collections.
''' </summary>
<DataContract()> Public Class VendorDateAlerts
    Inherits WICBusinessObject

    ''' <summary>
    ''' Nullable Int32 identifier, separate from the Guid? VendorID below. The two are not kept in
    ''' sync by this class.
    ''' </summary>
    Private _FFVendorID As Nullable(Of Int32)
    <DataMember()> _
    Public Overridable Property FFVendorID() As Nullable(Of Int32)
        Get
            Return _FFVendorID
        End Get
        Set(ByVal value As Nullable(Of Int32))
            _FFVendorID = value
        End Set
    End Property

    Private _StoreName As String
    <DataMember()> _
    Public Overridable Property StoreName() As String
        Get
            Return _StoreName
        End Get
        Set(ByVal value As String)
            _StoreName = value
        End Set
    End Property

    ''' <summary>
    ''' String fields default to Nothing when unset, so callers should test with
    ''' String.IsNullOrEmpty rather than comparing to an empty string.
    ''' </summary>
    Private _Type As String
    <DataMember()> _
    Public Overridable Property Type() As String
        Get
            Return _Type
        End Get
        Set(ByVal value As String)
            _Type = value
        End Set
    End Property

    ''' <summary>
    ''' Var1, Var2 and Var3 are untyped String slots. Their meaning is not fixed by this class, so
    ''' it depends on whatever writes and reads them.
    ''' </summary>
    Private _Var1 As String
    <DataMember()> _
    Public Overridable Property Var1() As String
        Get
            Return _Var1
        End Get
        Set(ByVal value As String)
            _Var1 = value
        End Set
    End Property

    Private _Var2 As String
    <DataMember()> _
    Public Overridable Property Var2() As String
        Get
            Return _Var2
        End Get
        Set(ByVal value As String)
            _Var2 = value
        End Set
    End Property

    Private _Var3 As String
    <DataMember()> _
    Public Overridable Property Var3() As String
        Get
            Return _Var3
        End Get
        Set(ByVal value As String)
            _Var3 = value
        End Set
    End Property

    ''' <summary>
    ''' Guid? is shorthand for Nullable(Of Guid), the same type used elsewhere in this document, so
    ''' Nothing here means no value.
    ''' </summary>
    Private _VendorID As Guid?
    <DataMember()> _
    Public Overridable Property VendorID() As Guid?
        Get
            Return _VendorID
        End Get
        Set(ByVal value As Guid?)
            _VendorID = value
        End Set
    End Property

    Private _LinkID As Guid?
    <DataMember()> _
    Public Overridable Property LinkID() As Guid?
        Get
            Return _LinkID
        End Get
        Set(ByVal value As Guid?)
            _LinkID = value
        End Set
    End Property

    ''' <summary>
    ''' Last optional Guid of the record. Like VendorID and LinkID, it may be Nothing independently
    ''' of the other fields.
    ''' </summary>
    Private _LA_ID As Guid?
    <DataMember()> _
    Public Overridable Property LA_ID() As Guid?
        Get
            Return _LA_ID
        End Get
        Set(ByVal value As Guid?)
            _LA_ID = value
        End Set
    End Property
End Class
#End Region
#End Region

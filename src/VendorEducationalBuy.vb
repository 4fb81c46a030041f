' Data-contract record, derived from WICBusinessObject, that holds one educational-buy entry for a
' vendor: its keys, a recorded date, comments and audit fields, and two child collections. Each
' child kind has a pair of lists, one for live items and one for removed items, following the same
' pairing that the converter uses to split row updates from row deletes. Every property is a plain
' backing-field getter and setter with no checks, so any value, Nothing included, is stored and
' serialized as it is. Vend_ID is a plain Guid, not Nullable, so an unset link reads as Guid.Empty
' rather than null.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Object that represents VendorEducationalBuy.  
''' </summary>
<DataContract()> Public Class VendorEducationalBuy
    Inherits WICBusinessObject

    'ID
    Private _ID As Guid
    ''' <summary>
    ''' Primary identifier; an object that has not been assigned one carries Guid.Empty.
    ''' </summary>
    <DataMember()> Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    'Vend_ID
    Private _Vend_ID As Guid
    ''' <summary>
    ''' Not Nullable, so this record cannot express a missing vendor link except as Guid.Empty.
    ''' </summary>
    <DataMember()> Public Overridable Property Vend_ID() As Guid
        Get
            Return _Vend_ID
        End Get
        Set(ByVal value As Guid)
            _Vend_ID = value
        End Set
    End Property

    'RecordedDt
    Private _RecordedDt As DateTime
    ''' <summary>
    ''' Not Nullable, so an unset value is DateTime.MinValue rather than null.
    ''' </summary>
    <DataMember()> Public Overridable Property RecordedDt() As DateTime
        Get
            Return _RecordedDt
        End Get
        Set(ByVal value As DateTime)
            _RecordedDt = value
        End Set
    End Property

    'Comments
    Private _Comments As String
    ''' <summary>
    ''' May be Nothing; no length or content checks are applied.
    ''' </summary>
    <DataMember()> Public Overridable Property Comments() As String
        Get
            Return _Comments
        End Get
        Set(ByVal value As String)
            _Comments = value
        End Set
    End Property

    'InsertStfpID
    Private _InsertStfpID As Guid
    ''' <summary>
    ''' Audit fields for the creating staff ID and its time; this class keeps them but does not set
    ''' them itself.
    ''' </summary>
    <DataMember()> Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal value As Guid)
            _InsertStfpID = value
        End Set
    End Property

    'InsertDt
    Private _InsertDt As DateTime
    <DataMember()> Public Overridable Property InsertDt() As DateTime
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As DateTime)
            _InsertDt = value
        End Set
    End Property

    'ModifyStfpID
    Private _ModifyStfpID As Guid
    ''' <summary>
    ''' Modify audit pair, stored and serialized as given, with no automatic stamping here.
    ''' </summary>
    <DataMember()> Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal value As Guid)
            _ModifyStfpID = value
        End Set
    End Property

    'ModifyDt
    Private _ModifyDt As DateTime
    <DataMember()> Public Overridable Property ModifyDt() As DateTime
        Get
            Return _ModifyDt
        End Get
        Set(ByVal value As DateTime)
            _ModifyDt = value
        End Set
    End Property

    ' EducationalBuyTransaction

    Private _EducationalBuyTransactionList As ServiceList(Of EducationalBuyTransaction) = New ServiceList(Of EducationalBuyTransaction)
    ''' <summary>
    ''' Live child transactions; the field starts as an empty list, but the setter accepts Nothing.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property EducationalBuyTransactionList() As ServiceList(Of EducationalBuyTransaction)
        Get
            Return _EducationalBuyTransactionList
        End Get
        Set(ByVal value As ServiceList(Of EducationalBuyTransaction))
            _EducationalBuyTransactionList = value
        End Set
    End Property

    ''' <summary>
    ''' Transactions removed from this entry, kept apart from the live list so that they can be
    ''' deleted rather than saved.
    ''' </summary>
    Private _EducationalBuyTransactionDeletedList As ServiceList(Of EducationalBuyTransaction) = New ServiceList(Of EducationalBuyTransaction)
    <DataMember()> _
    Public Overridable Property EducationalBuyTransactionDeletedList() As ServiceList(Of EducationalBuyTransaction)
        Get
            Return _EducationalBuyTransactionDeletedList
        End Get
        Set(ByVal value As ServiceList(Of EducationalBuyTransaction))
            _EducationalBuyTransactionDeletedList = value
        End Set
    End Property


    ' EducationalBuyChecklist

    Private _EducationalBuyChecklistList As ServiceList(Of EducationalBuyChecklist) = New ServiceList(Of EducationalBuyChecklist)
    ''' <summary>
    ''' Live checklist children, held in the same live-and-deleted arrangement as the transactions.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property EducationalBuyChecklistList() As ServiceList(Of EducationalBuyChecklist)
        Get
            Return _EducationalBuyChecklistList
        End Get
        Set(ByVal value As ServiceList(Of EducationalBuyChecklist))
            _EducationalBuyChecklistList = value
        End Set
    End Property

    ''' <summary>
    ''' Checklist items removed from this entry; it starts empty and is serialized alongside the
    ''' live list.
    ''' </summary>
    Private _EducationalBuyChecklistDeletedList As ServiceList(Of EducationalBuyChecklist) = New ServiceList(Of EducationalBuyChecklist)
    <DataMember()> _
    Public Overridable Property EducationalBuyChecklistDeletedList() As ServiceList(Of EducationalBuyChecklist)
        Get
            Return _EducationalBuyChecklistDeletedList
        End Get
        Set(ByVal value As ServiceList(Of EducationalBuyChecklist))
            _EducationalBuyChecklistDeletedList = value
        End Set
    End Property

End Class

' Represents one activity record together with its child records as a single serializable graph.
' Scalar fields back pass-through properties, and each of five child types gets a pair of
' ServiceList collections, one for current items and one named for deleted items. The getters
' return the lists the object holds, and the setters swap in whatever list is supplied, including
' Nothing. No member here moves items between a list and its deleted partner, keeps the children's
' link fields in step with this record's ID, or validates any value, so callers own those rules.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System
Imports System.Runtime.Serialization
<DataContract()> Public Class VendorInvestActivity
    Inherits WICBusinessObject
#Region "Member Variables"
    Private _ID As Guid
    ''' <summary>
    ''' VInv_ID is a required Guid here and reads Guid.Empty when never set, whereas the appeal
    ''' type's field of the same name is nullable.
    ''' </summary>
    Private _VInv_ID As Guid
    ''' <summary>
    ''' BuyDt, AuditStartDt and AuditEndDt are all nullable, so an activity can exist with none of
    ''' them set; nothing compares the audit start with the audit end.
    ''' </summary>
    Private _BuyDt As Nullable(Of Date)
    Private _OutcomeCd As String
    Private _ActivityTypeCd As String
    Private _AuditStartDt As Nullable(Of Date)
    Private _AuditEndDt As Nullable(Of Date)
    ''' <summary>
    ''' The insert and modify stamps are non-nullable, so a new object reads Guid.Empty and
    ''' Date.MinValue until the caller fills them; this class never updates them when other
    ''' properties change.
    ''' </summary>
    Private _InsertStfpID As Guid
    Private _InsertDt As Date
    Private _ModifyStfpID As Guid
    Private _ModifyDt As Date
    Private _Comments As String
#End Region

#Region "Child Collections"
    ''' <summary>
    ''' Each child list starts empty through its field initializer when the object is built with
    ''' New; DataContractSerializer runs neither constructors nor field initializers when it creates
    ''' the object, so a list absent from an incoming message is Nothing after deserialization.
    ''' </summary>
    Private _VendorInvestFIList As New ServiceList(Of VendorInvestFI)
    ''' <summary>
    ''' The deleted-items partner has the same element type as the main list and is serialized along
    ''' with it, so both sets of items reach the receiving side in the same message.
    ''' </summary>
    Private _VendorInvestFIDeletedList As New ServiceList(Of VendorInvestFI)
    Private _VendorInvestFoodList As New ServiceList(Of VendorInvestFood)
    Private _VendorInvestFoodDeletedList As New ServiceList(Of VendorInvestFood)
    ''' <summary>
    ''' The action, food and FI children each carry their own VIAct_ID Guid, and putting one into
    ''' these lists does not set that field.
    ''' </summary>
    Private _VendorInvestActionList As New ServiceList(Of VendorInvestAction)
    Private _VendorInvestActionDeletedList As New ServiceList(Of VendorInvestAction)
    Private _ComplianceBuyChecklistList As New ServiceList(Of ComplianceBuyChecklist)
    Private _ComplianceBuyChecklistDeletedList As New ServiceList(Of ComplianceBuyChecklist)
    Private _VendorInvActViolationList As New ServiceList(Of VendorInvActViolation)
    Private _VendorInvActViolationDeletedList As New ServiceList(Of VendorInvActViolation)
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
    <DataMember()> Public Overridable Property VInv_ID() As Guid
        Get
            Return _VInv_ID
        End Get
        Set(ByVal value As Guid)
            _VInv_ID = value
        End Set
    End Property
    <DataMember()> Public Overridable Property BuyDt() As Nullable(Of Date)
        Get
            Return _BuyDt
        End Get
        Set(ByVal value As Nullable(Of Date))
            _BuyDt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property OutcomeCd() As String
        Get
            Return _OutcomeCd
        End Get
        Set(ByVal value As String)
            _OutcomeCd = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ActivityTypeCd() As String
        Get
            Return _ActivityTypeCd
        End Get
        Set(ByVal value As String)
            _ActivityTypeCd = value
        End Set
    End Property
    <DataMember()> Public Overridable Property AuditStartDt() As Nullable(Of Date)
        Get
            Return _AuditStartDt
        End Get
        Set(ByVal value As Nullable(Of Date))
            _AuditStartDt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property AuditEndDt() As Nullable(Of Date)
        Get
            Return _AuditEndDt
        End Get
        Set(ByVal value As Nullable(Of Date))
            _AuditEndDt = value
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
    ''' <summary>
    ''' Comments is free text with no length check here; Nothing and an empty string are both stored
    ''' exactly as given.
    ''' </summary>
    <DataMember()> Public Overridable Property Comments() As String
        Get
            Return _Comments
        End Get
        Set(ByVal value As String)
            _Comments = value
        End Set
    End Property
    ''' <summary>
    ''' All ten list properties are DataMember-marked, so serializing an activity also serializes
    ''' every child item in both the current and the deleted lists.
    ''' </summary>
    <DataMember()> Public Overridable Property VendorInvestFIList() As ServiceList(Of VendorInvestFI)
        Get
            Return _VendorInvestFIList
        End Get
        Set(ByVal value As ServiceList(Of VendorInvestFI))
            ' Assigning replaces the whole list reference instead of merging items, so the items
            ' in the old list are no longer reachable through this property; Nothing is accepted.
            _VendorInvestFIList = value
        End Set
    End Property
    <DataMember()> Public Overridable Property VendorInvestFIDeletedList() As ServiceList(Of VendorInvestFI)
        Get
            Return _VendorInvestFIDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorInvestFI))
            _VendorInvestFIDeletedList = value
        End Set
    End Property
    <DataMember()> Public Overridable Property VendorInvestFoodList() As ServiceList(Of VendorInvestFood)
        Get
            Return _VendorInvestFoodList
        End Get
        Set(ByVal value As ServiceList(Of VendorInvestFood))
            _VendorInvestFoodList = value
        End Set
    End Property
    <DataMember()> Public Overridable Property VendorInvestFoodDeletedList() As ServiceList(Of VendorInvestFood)
        Get
            Return _VendorInvestFoodDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorInvestFood))
            _VendorInvestFoodDeletedList = value
        End Set
    End Property
    <DataMember()> Public Overridable Property VendorInvestActionList() As ServiceList(Of VendorInvestAction)
        Get
            Return _VendorInvestActionList
        End Get
        Set(ByVal value As ServiceList(Of VendorInvestAction))
            _VendorInvestActionList = value
        End Set
    End Property
    <DataMember()> Public Overridable Property VendorInvestActionDeletedList() As ServiceList(Of VendorInvestAction)
        Get
            Return _VendorInvestActionDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorInvestAction))
            _VendorInvestActionDeletedList = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ComplianceBuyChecklistList() As ServiceList(Of ComplianceBuyChecklist)
        Get
            Return _ComplianceBuyChecklistList
        End Get
        Set(ByVal value As ServiceList(Of ComplianceBuyChecklist))
            _ComplianceBuyChecklistList = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ComplianceBuyChecklistDeletedList() As ServiceList(Of ComplianceBuyChecklist)
        Get
            Return _ComplianceBuyChecklistDeletedList
        End Get
        Set(ByVal value As ServiceList(Of ComplianceBuyChecklist))
            _ComplianceBuyChecklistDeletedList = value
        End Set
    End Property
    <DataMember()> Public Overridable Property VendorInvActViolationList() As ServiceList(Of VendorInvActViolation)
        Get
            Return _VendorInvActViolationList
        End Get
        Set(ByVal value As ServiceList(Of VendorInvActViolation))
            _VendorInvActViolationList = value
        End Set
    End Property
    <DataMember()> Public Overridable Property VendorInvActViolationDeletedList() As ServiceList(Of VendorInvActViolation)
        Get
            Return _VendorInvActViolationDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorInvActViolation))
            _VendorInvActViolationDeletedList = value
        End Set
    End Property
#End Region

End Class

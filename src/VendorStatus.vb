' Holds one status entry for a vendor as a DataContract object. It carries status and reason
' codes, dates, flags, comments, audit fields and two pairs of child lists. The lists hold
' VendorTermination and VendorStatusAppeal items, and each pair keeps current items apart from
' deleted ones in separate ServiceList instances. Every property is a plain get/set over its
' field, so no rule tying the codes, dates and lists together is enforced here.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class VendorStatus
    Inherits WICBusinessObject

#Region "Fields"

    Private _ID As System.Guid

    Private _Vend_ID As System.Guid

    ''' <summary>
    ''' Both codes are unconstrained strings; the class does not check them against each other or
    ''' against any list of values.
    ''' </summary>
    Private _VendorStatusCd As String

    Private _StatusChgReasonCd As String

    Private _RecordedDt As System.DateTime

    ''' <summary>
    ''' This is a plain Boolean, so unlike AssessedForPartAccessIn it has no "unknown" state; an
    ''' unset value reads False.
    ''' </summary>
    Private _AppealedIneligIn As Boolean

    ''' <summary>
    ''' Nothing here means no end date is stored. No member compares this date with RecordedDt.
    ''' </summary>
    Private _DisqualificationEndDt As System.Nullable(Of Date)

    Private _InsertStfpID As System.Guid

    Private _InsertDt As System.DateTime

    Private _ModifyStfpID As System.Guid

    Private _ModifyDt As System.DateTime

    Private _Comments As String

    Private _ParticipantAccessReasonCd As String

    ''' <summary>
    ''' Three-state: True, False or Nothing. Read it through HasValue or GetValueOrDefault, because
    ''' Value throws InvalidOperationException when it is Nothing.
    ''' </summary>
    Private _AssessedForPartAccessIn As System.Nullable(Of Boolean)

    ''' <summary>
    ''' This free-text reason is kept apart from the VendorTerminationList items. The class does not
    ''' require it to be set, or to be empty, for any status code.
    ''' </summary>
    Private _OtherTerminationReason As String

    ''' <summary>
    ''' Field initializers give a new instance four empty lists. The data-contract serializer skips
    ''' initializers during deserialization, so a list absent from the incoming payload comes back
    ''' as Nothing rather than empty.
    ''' </summary>
    Private _VendorTerminationList As New ServiceList(Of VendorTermination)
    ''' <summary>
    ''' Deleted terminations go in this separate list; no member moves items between it and
    ''' VendorTerminationList.
    ''' </summary>
    Private _VendorTerminationDeletedList As New ServiceList(Of VendorTermination)
    Private _VendorStatusAppealList As New ServiceList(Of VendorStatusAppeal)
    Private _VendorStatusAppealDeletedList As New ServiceList(Of VendorStatusAppeal)

#End Region

#Region "Properties"
    <DataMember()> _
    Public Overridable Property ID() As System.Guid
        Get
            Return Me._ID
        End Get
        Set(ByVal value As System.Guid)
            Me._ID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property Vend_ID() As System.Guid
        Get
            Return Me._Vend_ID
        End Get
        Set(ByVal value As System.Guid)
            Me._Vend_ID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property VendorStatusCd() As String
        Get
            Return Me._VendorStatusCd
        End Get
        Set(ByVal value As String)
            Me._VendorStatusCd = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property StatusChgReasonCd() As String
        Get
            Return Me._StatusChgReasonCd
        End Get
        Set(ByVal value As String)
            Me._StatusChgReasonCd = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property RecordedDt() As System.DateTime
        Get
            Return Me._RecordedDt
        End Get
        Set(ByVal value As System.DateTime)
            Me._RecordedDt = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property AppealedIneligIn() As Boolean
        Get
            Return Me._AppealedIneligIn
        End Get
        Set(ByVal value As Boolean)
            Me._AppealedIneligIn = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property DisqualificationEndDt() As System.Nullable(Of Date)
        Get
            Return Me._DisqualificationEndDt
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me._DisqualificationEndDt = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property InsertStfpID() As System.Guid
        Get
            Return Me._InsertStfpID
        End Get
        Set(ByVal value As System.Guid)
            Me._InsertStfpID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property InsertDt() As System.DateTime
        Get
            Return Me._InsertDt
        End Get
        Set(ByVal value As System.DateTime)
            Me._InsertDt = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ModifyStfpID() As System.Guid
        Get
            Return Me._ModifyStfpID
        End Get
        Set(ByVal value As System.Guid)
            Me._ModifyStfpID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ModifyDt() As System.DateTime
        Get
            Return Me._ModifyDt
        End Get
        Set(ByVal value As System.DateTime)
            Me._ModifyDt = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property Comments() As String
        Get
            Return Me._Comments
        End Get
        Set(ByVal value As String)
            Me._Comments = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ParticipantAccessReasonCd() As String
        Get
            Return Me._ParticipantAccessReasonCd
        End Get
        Set(ByVal value As String)
            Me._ParticipantAccessReasonCd = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property AssessedForPartAccessIn() As System.Nullable(Of Boolean)
        Get
            Return Me._AssessedForPartAccessIn
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._AssessedForPartAccessIn = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property OtherTerminationReason() As String
        Get
            Return Me._OtherTerminationReason
        End Get
        Set(ByVal value As String)
            Me._OtherTerminationReason = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the field's own list, so changes made through it show up in this object.
    ''' Assigning a new list replaces the reference, and any caller still holding the old list keeps
    ''' editing that one.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property VendorTerminationList() As ServiceList(Of VendorTermination)
        Get
            Return Me._VendorTerminationList
        End Get
        Set(ByVal value As ServiceList(Of VendorTermination))
            Me._VendorTerminationList = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property VendorTerminationDeletedList() As ServiceList(Of VendorTermination)
        Get
            Return Me._VendorTerminationDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorTermination))
            Me._VendorTerminationDeletedList = value
        End Set
    End Property

    ''' <summary>
    ''' VendorStatusAppeal has its own nullable VStat_ID, but adding an appeal to this list does not
    ''' set it; the list is stored exactly as given.
    ''' </summary>
    <DataMember()> _
     Public Overridable Property VendorStatusAppealList() As ServiceList(Of VendorStatusAppeal)
        Get
            Return Me._VendorStatusAppealList
        End Get
        Set(ByVal value As ServiceList(Of VendorStatusAppeal))
            Me._VendorStatusAppealList = value
        End Set
    End Property

    ''' <summary>
    ''' Like every data member here, this list is serialized under its property name, so renaming
    ''' the property changes the contract the other side must match.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property VendorStatusAppealDeletedList() As ServiceList(Of VendorStatusAppeal)
        Get
            Return Me._VendorStatusAppealDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorStatusAppeal))
            Me._VendorStatusAppealDeletedList = value
        End Set
    End Property

#End Region

End Class

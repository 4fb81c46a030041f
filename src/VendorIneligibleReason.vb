' Data-contract record, derived from WICBusinessObject, that links an ineligibility reason code to
' the Guid VApp_ID. It carries an optional checklist flag and the full insert and modify audit
' set, and every property simply reads or writes its backing field.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Object that represents VendorIneligibleReason.  
''' </summary>
<DataContract()> Public Class VendorIneligibleReason
    Inherits WICBusinessObject

    'ID
    Private _ID As Guid
    <DataMember()> Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    'VApp_ID
    Private _VApp_ID As Guid
    ''' <summary>
    ''' Plain Guid, so an unset link is Guid.Empty rather than null.
    ''' </summary>
    <DataMember()> Public Overridable Property VApp_ID() As Guid
        Get
            Return _VApp_ID
        End Get
        Set(ByVal value As Guid)
            _VApp_ID = value
        End Set
    End Property

    'IneligibleReasonCd
    Private _IneligibleReasonCd As String
    ''' <summary>
    ''' The reason is held as a raw code string; no lookup or check happens here.
    ''' </summary>
    <DataMember()> Public Overridable Property IneligibleReasonCd() As String
        Get
            Return _IneligibleReasonCd
        End Get
        Set(ByVal value As String)
            _IneligibleReasonCd = value
        End Set
    End Property

    'ChecklistIn
    Private _ChecklistIn As Nullable(Of Boolean)
    ''' <summary>
    ''' Three-state flag: no value is distinct from False and serializes as null.
    ''' </summary>
    <DataMember()> Public Overridable Property ChecklistIn() As Nullable(Of Boolean)
        Get
            Return _ChecklistIn
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _ChecklistIn = value
        End Set
    End Property

    'InsertStfpID
    Private _InsertStfpID As Guid
    ''' <summary>
    ''' Audit IDs and times are stored as given; this class does not stamp them.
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

End Class

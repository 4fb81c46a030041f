' Flat data-contract record, derived from WICBusinessObject, for one vendor event-log entry: a
' vendor link, an effective date, contact-method and subject codes, a comment, and insert and
' modify audit fields. It has no child lists, and each property simply reads or writes its backing
' field without any checks.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Object that represents VendorEventLog.  
''' </summary>
<DataContract()> Public Class VendorEventLog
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

    'Vend_ID
    Private _Vend_ID As Guid
    ''' <summary>
    ''' Plain Guid, so an unset vendor link is Guid.Empty, not null.
    ''' </summary>
    <DataMember()> Public Overridable Property Vend_ID() As Guid
        Get
            Return _Vend_ID
        End Get
        Set(ByVal value As Guid)
            _Vend_ID = value
        End Set
    End Property

    'EffectiveDt
    Private _EffectiveDt As DateTime
    ''' <summary>
    ''' Not Nullable; an entry that never had a date set serializes DateTime.MinValue.
    ''' </summary>
    <DataMember()> Public Overridable Property EffectiveDt() As DateTime
        Get
            Return _EffectiveDt
        End Get
        Set(ByVal value As DateTime)
            _EffectiveDt = value
        End Set
    End Property

    'MethodOfContactCd
    Private _MethodOfContactCd As String
    ''' <summary>
    ''' Code values are held as raw strings; no lookup or check happens here, so any string or
    ''' Nothing is accepted.
    ''' </summary>
    <DataMember()> Public Overridable Property MethodOfContactCd() As String
        Get
            Return _MethodOfContactCd
        End Get
        Set(ByVal value As String)
            _MethodOfContactCd = value
        End Set
    End Property

    'SubjectCd
    Private _SubjectCd As String
    <DataMember()> Public Overridable Property SubjectCd() As String
        Get
            Return _SubjectCd
        End Get
        Set(ByVal value As String)
            _SubjectCd = value
        End Set
    End Property

    'Comment
    Private _Comment As String
    ''' <summary>
    ''' Free text that may be Nothing.
    ''' </summary>
    <DataMember()> Public Overridable Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal value As String)
            _Comment = value
        End Set
    End Property

    'InsertStfpID
    Private _InsertStfpID As Guid
    ''' <summary>
    ''' Full audit set of insert and modify staff IDs and times; this class stores them but assigns
    ''' none.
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

' Holds one notice-of-change record as a plain data contract: a key, the key of the vendor it
' belongs to, a recorded date, a reason code, a free-text comment, and insert and modify audit
' stamps. Each member is a private field behind an Overridable property that only reads or writes
' that field, so the class keeps no rules between members. Every property is a DataMember with
' EmitDefaultValue True, so default values such as Guid.Empty, DateTime.MinValue or a Nothing
' string are still written when the object is serialized.
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' The DataContract attribute makes DataContractSerializer include only members marked DataMember,
''' so a property added later needs that attribute to be carried in messages.
''' </summary>
<Runtime.Serialization.DataContractAttribute()> _
Public Class VendorNoticeofChange
    Inherits WICBusinessObject

    Private _ID As System.Guid

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ID() As System.Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As System.Guid)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' Vend_ID is a non-nullable Guid, so the object can never hold Nothing for its vendor; a new
    ''' instance has Guid.Empty until a caller assigns the key.
    ''' </summary>
    Private _Vend_ID As System.Guid

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property Vend_ID() As System.Guid
        Get
            Return _Vend_ID
        End Get
        Set(ByVal value As System.Guid)
            _Vend_ID = value
        End Set
    End Property

    Private _RecordedDt As System.DateTime

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property RecordedDt() As System.DateTime
        Get
            Return _RecordedDt
        End Get
        Set(ByVal value As System.DateTime)
            _RecordedDt = value
        End Set
    End Property

    ''' <summary>
    ''' ReasonCd and Comment are strings with no length or content check; Nothing is accepted and,
    ''' because default values are emitted, it is serialized as an explicit null.
    ''' </summary>
    Private _ReasonCd As String

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ReasonCd() As String
        Get
            Return _ReasonCd
        End Get
        Set(ByVal value As String)
            _ReasonCd = value
        End Set
    End Property

    Private _Comment As String

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal value As String)
            _Comment = value
        End Set
    End Property

    ''' <summary>
    ''' The four audit members are not filled by this class; a caller must set them, otherwise a new
    ''' object carries Guid.Empty and DateTime.MinValue in them.
    ''' </summary>
    Private _InsertStfpID As System.Guid
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property InsertStfpID() As System.Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal value As System.Guid)
            _InsertStfpID = value
        End Set
    End Property

    Private _InsertDt As System.DateTime
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property InsertDt() As System.DateTime
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As System.DateTime)
            _InsertDt = value
        End Set
    End Property

    Private _ModifyStfpID As System.Guid
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ModifyStfpID() As System.Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal value As System.Guid)
            _ModifyStfpID = value
        End Set
    End Property

    Private _ModifyDt As System.DateTime
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property ModifyDt() As System.DateTime
        Get
            Return _ModifyDt
        End Get
        Set(ByVal value As System.DateTime)
            _ModifyDt = value
        End Set
    End Property

End Class

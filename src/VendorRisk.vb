' Records one risk assignment for a vendor as a serializable data contract: the vendor key, a
' VRT_ID, an optional VInv_ID, an effective date and an end date, and audit stamps. Every member
' is a field behind an Overridable property that only reads or writes it, and every property is
' emitted on serialization even when it holds its default value.
Imports TALMEBEX.Services.Base.BusinessObjects


<Runtime.Serialization.DataContractAttribute()> _
Public Class VendorRisk
    Inherits WICBusinessObject

    ''' <summary>
    ''' ID and Vend_ID are plain Guids, so neither can be Nothing and both start at Guid.Empty.
    ''' </summary>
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

    ''' <summary>
    ''' EffectiveDt and EndDt are non-nullable, so an open-ended period cannot be marked with
    ''' Nothing; a new instance has DateTime.MinValue in both, and no check keeps EndDt after
    ''' EffectiveDt.
    ''' </summary>
    Private _EffectiveDt As System.DateTime

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property EffectiveDt() As System.DateTime
        Get
            Return _EffectiveDt
        End Get
        Set(ByVal value As System.DateTime)
            _EffectiveDt = value
        End Set
    End Property

    Private _EndDt As System.DateTime

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property EndDt() As System.DateTime
        Get
            Return _EndDt
        End Get
        Set(ByVal value As System.DateTime)
            _EndDt = value
        End Set
    End Property

    ''' <summary>
    ''' VRT_ID is a plain Guid that starts at Guid.Empty, while VInv_ID below is Nullable(Of Guid)
    ''' and may be Nothing.
    ''' </summary>
    Private _VRT_ID As System.Guid

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property VRT_ID() As System.Guid
        Get
            Return _VRT_ID
        End Get
        Set(ByVal value As System.Guid)
            _VRT_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Setting VInv_ID to Guid.Empty is a different state from Nothing, and both survive
    ''' serialization because default values are emitted.
    ''' </summary>
    Private _VInv_ID As System.Nullable(Of System.Guid)

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property VInv_ID() As System.Nullable(Of System.Guid)
        Get
            Return _VInv_ID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            _VInv_ID = value
        End Set
    End Property

    ''' <summary>
    ''' The audit stamps are not filled by the class; they hold Guid.Empty and DateTime.MinValue
    ''' until a caller assigns them.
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

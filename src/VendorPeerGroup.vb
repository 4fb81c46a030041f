' Holds one peer group record as a serializable business object, with one private field behind
' each overridable property. Every property carries DataMember, so the whole record crosses a data
' contract boundary. VendorPeerGroupConvertor copies each property to and from a
' VendorPeerGroupRow and reads the isNew and isChanged flags used on this object to decide whether
' to add or update a row. Optional columns appear either as Nullable values or as strings where
' empty and null mean the same thing.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services
Imports TALMEBEX.Services.Base
Imports TALMEBEX.Services.Base.Collections
Imports TALMEBEX.Services.Base.DataAccess
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' DataContract serializes only members marked DataMember; here the properties carry the attribute,
''' not the backing fields.
''' </summary>
<Global.System.Runtime.Serialization.DataContractAttribute()> _
Public Class VendorPeerGroup
    Inherits WICBusinessObject

    ''' <summary>
    ''' Key that the convertor passes to FindByID to match this object with its dataset row, so it
    ''' must be unique within a table.
    ''' </summary>
    Private _ID As Guid
    Private _RecordedDt As DateTime
    Private _Vend_ID As Guid
    ''' <summary>
    ''' The convertor loads a null code as String.Empty and writes an empty or Nothing code back as
    ''' null, so empty and null are one state for the three code fields.
    ''' </summary>
    Private _PGStoreTypeCd As String
    Private _PharmacyIn As Boolean
    Private _StructureCd As String
    ''' <summary>
    ''' When present the value lies in 0 to 255; no value stands for a null column and is written
    ''' back as null.
    ''' </summary>
    Private _NumOfRegisters As Nullable(Of Byte)
    Private _SqFootage As Nullable(Of Integer)
    ''' <summary>
    ''' Backs _x0035_0PercentIn, which the convertor maps to the row column _50PercentIn in both
    ''' directions.
    ''' </summary>
    Private __x0035_0PercentIn As Boolean
    Private _GeographicCd As String
    ''' <summary>
    ''' Although Nullable, the convertor loads a null column as Guid.Empty rather than as no value,
    ''' and writes both no value and Guid.Empty back as null.
    ''' </summary>
    Private _PG_ID As Nullable(Of Guid)
    ''' <summary>
    ''' The convertor copies both staff IDs unchanged, but replaces InsertDt with the current UTC
    ''' time for new objects and ModifyDt for new or changed ones.
    ''' </summary>
    Private _InsertStfpID As Guid
    Private _InsertDt As DateTime
    Private _ModifyStfpID As Guid
    Private _ModifyDt As DateTime


    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property RecordedDt() As DateTime
        Get
            Return _RecordedDt
        End Get
        Set(ByVal value As DateTime)
            _RecordedDt = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property Vend_ID() As Guid
        Get
            Return _Vend_ID
        End Get
        Set(ByVal value As Guid)
            _Vend_ID = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property PGStoreTypeCd() As String
        Get
            Return _PGStoreTypeCd
        End Get
        Set(ByVal value As String)
            _PGStoreTypeCd = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property PharmacyIn() As Boolean
        Get
            Return _PharmacyIn
        End Get
        Set(ByVal value As Boolean)
            _PharmacyIn = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property StructureCd() As String
        Get
            Return _StructureCd
        End Get
        Set(ByVal value As String)
            _StructureCd = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property NumOfRegisters() As Nullable(Of Byte)
        Get
            Return _NumOfRegisters
        End Get
        Set(ByVal value As Nullable(Of Byte))
            _NumOfRegisters = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property SqFootage() As Nullable(Of Integer)
        Get
            Return _SqFootage
        End Get
        Set(ByVal value As Nullable(Of Integer))
            _SqFootage = value
        End Set
    End Property

    ''' <summary>
    ''' Referenced under this exact name by the convertor, so a rename must be made in both places.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property _x0035_0PercentIn() As Boolean
        Get
            Return __x0035_0PercentIn
        End Get
        Set(ByVal value As Boolean)
            __x0035_0PercentIn = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property GeographicCd() As String
        Get
            Return _GeographicCd
        End Get
        Set(ByVal value As String)
            _GeographicCd = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property PG_ID() As Nullable(Of Guid)
        Get
            Return _PG_ID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _PG_ID = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal value As Guid)
            _InsertStfpID = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property InsertDt() As DateTime
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As DateTime)
            _InsertDt = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal value As Guid)
            _ModifyStfpID = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ModifyDt() As DateTime
        Get
            Return _ModifyDt
        End Get
        Set(ByVal value As DateTime)
            _ModifyDt = value
        End Set
    End Property


End Class

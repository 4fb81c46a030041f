' Holds one vendor's recorded factors as a serializable data contract: a PGStoreTypeCd, a pharmacy
' flag, a structure code, a register count, square footage, a geographic code, an optional PG_ID,
' a WIC50Percent flag and audit stamps. Each member is a field behind an Overridable property that
' only reads or writes it, and each property is emitted on serialization even when it holds its
' default. No member is derived from another, so every value is exactly what a caller assigned.
Imports TALMEBEX.Services.Base.BusinessObjects

<Runtime.Serialization.DataContractAttribute()> _
Public Class VendorPGFactors
    Inherits WICBusinessObject


    ''' <summary>
    ''' ID and Vend_ID are plain Guids, so both start at Guid.Empty on a new instance and can never
    ''' be Nothing.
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

    Private _PGStoreTypeCd As String

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property PGStoreTypeCd() As String
        Get
            Return _PGStoreTypeCd
        End Get
        Set(ByVal value As String)
            _PGStoreTypeCd = value
        End Set
    End Property

    ''' <summary>
    ''' PharmacyIn is a plain Boolean, so an unset value cannot be told apart from False, unlike the
    ''' nullable members that follow.
    ''' </summary>
    Private _PharmacyIn As Boolean
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property PharmacyIn() As Boolean
        Get
            Return _PharmacyIn
        End Get
        Set(ByVal value As Boolean)
            _PharmacyIn = value
        End Set
    End Property

    Private _StructureCd As String

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property StructureCd() As String
        Get
            Return _StructureCd
        End Get
        Set(ByVal value As String)
            _StructureCd = value
        End Set
    End Property

    ''' <summary>
    ''' NumOfRegisters is Nullable(Of Byte): it holds Nothing or 0 to 255, so a count of 256 cannot
    ''' be stored; converting an Integer of 256 into it raises OverflowException under default
    ''' overflow checking.
    ''' </summary>
    Private _NumOfRegisters As System.Nullable(Of Byte)

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property NumOfRegisters() As System.Nullable(Of Byte)
        Get
            Return _NumOfRegisters
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            _NumOfRegisters = value
        End Set
    End Property

    ''' <summary>
    ''' SqFootage is Nullable(Of Integer), so it allows Nothing or values up to 2,147,483,647;
    ''' negative values are also accepted, because the setter checks nothing.
    ''' </summary>
    Private _SqFootage As System.Nullable(Of Integer)

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property SqFootage() As System.Nullable(Of Integer)
        Get
            Return _SqFootage
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            _SqFootage = value
        End Set
    End Property

    Private _GeographicCd As String

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property GeographicCd() As String
        Get
            Return _GeographicCd
        End Get
        Set(ByVal value As String)
            _GeographicCd = value
        End Set
    End Property

    ''' <summary>
    ''' PG_ID is Nullable(Of Guid), so Nothing and Guid.Empty are separate states; it is not
    ''' computed from the factors above but stored exactly as assigned.
    ''' </summary>
    Private _PG_ID As System.Nullable(Of System.Guid)

    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property PG_ID() As System.Nullable(Of System.Guid)
        Get
            Return _PG_ID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            _PG_ID = value
        End Set
    End Property


    ''' <summary>
    ''' The audit stamps are not filled automatically; a new object has Guid.Empty and
    ''' DateTime.MinValue in them until a caller sets them.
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

    ''' <summary>
    ''' WIC50Percent is declared after the audit stamps but is an ordinary data member; as a plain
    ''' Boolean, it is False on a new object and is always emitted.
    ''' </summary>
    Private _WIC50Percent As Boolean
    <Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=True)> _
    Public Overridable Property WIC50Percent() As Boolean
        Get
            Return _WIC50Percent
        End Get
        Set(ByVal value As Boolean)
            _WIC50Percent = value
        End Set
    End Property

End Class

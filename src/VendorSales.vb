' Holds one sales record for a vendor as a DataContract object: a recording date, an optional
' reporting period, two optional money amounts, a code and audit fields. Every property is a plain
' get/set with no validation. Each property is a DataMember, so the serializer moves it under its
' property name.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class VendorSales
    Inherits WICBusinessObject

#Region "Fields"
    Private _ID As System.Guid

    Private _RecordedDt As System.DateTime

    ''' <summary>
    ''' Vend_ID is a non-nullable Guid, so an unassigned value reads Guid.Empty.
    ''' </summary>
    Private _Vend_ID As System.Guid

    ''' <summary>
    ''' This code is stored as free text; the class does not restrict it to any set of values.
    ''' </summary>
    Private _ProofFSSalesCd As String

    ''' <summary>
    ''' Decimal keeps base-10 amounts exact: for example, 0.10 + 0.20 gives exactly 0.30. Because it
    ''' is nullable, an unreported amount (Nothing) stays distinct from a reported zero.
    ''' </summary>
    Private _EligibleFoodSales As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Date is VB's alias for System.DateTime, so this is Nullable(Of DateTime). The begin and end
    ''' dates may each be Nothing on their own, and no member checks that SalesBeginDt falls on or
    ''' before SalesEndDt.
    ''' </summary>
    Private _SalesBeginDt As System.Nullable(Of Date)

    Private _SalesEndDt As System.Nullable(Of Date)

    ''' <summary>
    ''' The same rules apply as for EligibleFoodSales: it is a nullable Decimal, with no check
    ''' against the other amount or against the sales period.
    ''' </summary>
    Private _FoodStampSales As System.Nullable(Of Decimal)

    ''' <summary>
    ''' The audit fields are non-nullable, so unset ones read Guid.Empty and DateTime.MinValue.
    ''' </summary>
    Private _InsertStfpID As System.Guid

    Private _InsertDt As System.DateTime

    Private _ModifyStfpID As System.Guid

    Private _ModifyDt As System.DateTime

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
    Public Overridable Property RecordedDt() As System.DateTime
        Get
            Return Me._RecordedDt
        End Get
        Set(ByVal value As System.DateTime)
            Me._RecordedDt = value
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
    Public Overridable Property ProofFSSalesCd() As String
        Get
            Return Me._ProofFSSalesCd
        End Get
        Set(ByVal value As String)
            Me._ProofFSSalesCd = value
        End Set
    End Property

    <DataMember()> _
     Public Overridable Property EligibleFoodSales() As System.Nullable(Of Decimal)
        Get
            Return Me._EligibleFoodSales
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me._EligibleFoodSales = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property SalesBeginDt() As System.Nullable(Of Date)
        Get
            Return Me._SalesBeginDt
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me._SalesBeginDt = value
        End Set
    End Property

    <DataMember()> _
     Public Overridable Property SalesEndDt() As System.Nullable(Of Date)
        Get
            Return Me._SalesEndDt
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me._SalesEndDt = value
        End Set
    End Property

    <DataMember()> _
     Public Overridable Property FoodStampSales() As System.Nullable(Of Decimal)
        Get
            Return Me._FoodStampSales
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me._FoodStampSales = value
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
#End Region

End Class

' Holds a redemption amount tied to a vendor Guid and a month date as a serializable data object,
' with DataMember properties passing values to private fields unchanged.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<DataContract()> Public Class VendorMonthlySales
    Inherits WICBusinessObject
#Region "Member Variables"
    Private _ID As Guid
    ''' <summary>
    ''' CountMonth is a full Date, and nothing here truncates it to the first of the month, so two
    ''' values in the same month but on different days stay distinct.
    ''' </summary>
    Private _CountMonth As Date
    Private _Vend_ID As Guid
    ''' <summary>
    ''' RedemptionAmt is nullable, so a month with no recorded amount stays without a value instead
    ''' of reading 0.
    ''' </summary>
    Private _RedemptionAmt As Nullable(Of Decimal)
    ''' <summary>
    ''' Only insert stamps exist here, and the caller sets them; there is no modify pair.
    ''' </summary>
    Private _InsertStfpID As Guid
    Private _InsertDt As Date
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
    <DataMember()> Public Overridable Property CountMonth() As Date
        Get
            Return _CountMonth
        End Get
        Set(ByVal value As Date)
            _CountMonth = value
        End Set
    End Property
    <DataMember()> Public Overridable Property Vend_ID() As Guid
        Get
            Return _Vend_ID
        End Get
        Set(ByVal value As Guid)
            _Vend_ID = value
        End Set
    End Property
    <DataMember()> Public Overridable Property RedemptionAmt() As Nullable(Of Decimal)
        Get
            Return _RedemptionAmt
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            _RedemptionAmt = value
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
#End Region

End Class

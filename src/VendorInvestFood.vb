' Holds one VendorInvestFood row of quantities and a shelf price as a serializable data object
' whose DataMember properties pass values straight to private fields, and it is the element type
' of the activity's food lists.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<DataContract()> Public Class VendorInvestFood
    Inherits WICBusinessObject
#Region "Member Variables"
    Private _ID As Guid
    Private _VIAct_ID As Guid
    ''' <summary>
    ''' The five quantities are Nullable(Of Short), so each holds -32768 to 32767 or no value; a
    ''' count above 32767 cannot be stored, and converting a larger Integer into one of these
    ''' properties throws OverflowException.
    ''' </summary>
    Private _BeginQty As Nullable(Of Short)
    Private _EndQty As Nullable(Of Short)
    ''' <summary>
    ''' No quantity is derived from another here, because each is set on its own; for example,
    ''' BeginQty 10, EndQty 3 and SoldQty 50 are all stored as given.
    ''' </summary>
    Private _InvoiceQty As Nullable(Of Short)
    Private _SoldQty As Nullable(Of Short)
    ''' <summary>
    ''' WICSoldQty is also independent of SoldQty, and nothing stops it from exceeding SoldQty.
    ''' </summary>
    Private _WICSoldQty As Nullable(Of Short)
    ''' <summary>
    ''' ShelfPriceAmt is a nullable Decimal, so an unrecorded price stays without a value instead of
    ''' reading 0.
    ''' </summary>
    Private _ShelfPriceAmt As Nullable(Of Decimal)
    Private _InsertStfpID As Guid
    Private _InsertDt As Date
    ''' <summary>
    ''' DP_ID is a non-nullable Guid and reads Guid.Empty if it is never set.
    ''' </summary>
    Private _DP_ID As Guid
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
    <DataMember()> Public Overridable Property VIAct_ID() As Guid
        Get
            Return _VIAct_ID
        End Get
        Set(ByVal value As Guid)
            _VIAct_ID = value
        End Set
    End Property
    <DataMember()> Public Overridable Property BeginQty() As Nullable(Of Short)
        Get
            Return _BeginQty
        End Get
        Set(ByVal value As Nullable(Of Short))
            _BeginQty = value
        End Set
    End Property
    <DataMember()> Public Overridable Property EndQty() As Nullable(Of Short)
        Get
            Return _EndQty
        End Get
        Set(ByVal value As Nullable(Of Short))
            _EndQty = value
        End Set
    End Property
    <DataMember()> Public Overridable Property InvoiceQty() As Nullable(Of Short)
        Get
            Return _InvoiceQty
        End Get
        Set(ByVal value As Nullable(Of Short))
            _InvoiceQty = value
        End Set
    End Property
    <DataMember()> Public Overridable Property SoldQty() As Nullable(Of Short)
        Get
            Return _SoldQty
        End Get
        Set(ByVal value As Nullable(Of Short))
            _SoldQty = value
        End Set
    End Property
    <DataMember()> Public Overridable Property WICSoldQty() As Nullable(Of Short)
        Get
            Return _WICSoldQty
        End Get
        Set(ByVal value As Nullable(Of Short))
            _WICSoldQty = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ShelfPriceAmt() As Nullable(Of Decimal)
        Get
            Return _ShelfPriceAmt
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            _ShelfPriceAmt = value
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
    <DataMember()> Public Overridable Property DP_ID() As Guid
        Get
            Return _DP_ID
        End Get
        Set(ByVal value As Guid)
            _DP_ID = value
        End Set
    End Property
#End Region

End Class

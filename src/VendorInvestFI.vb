' Holds one FI line as a serializable data object, with each DataMember property reading and
' writing its private field directly. It carries a VIAct_ID Guid and is the element type of the
' activity's FI lists, but the class keeps no reference back to an activity.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<DataContract()> Public Class VendorInvestFI
    Inherits WICBusinessObject
#Region "Member Variables"
    Private _ID As Guid
    Private _VIAct_ID As Guid
    ''' <summary>
    ''' TransactionNr is a String, so leading zeros and non-digit characters are kept as given and
    ''' no numeric range applies.
    ''' </summary>
    Private _TransactionNr As String
    ''' <summary>
    ''' ExpectedRedemptionAmt is a non-nullable Decimal, so an unset amount reads 0 and cannot be
    ''' told apart from a real zero.
    ''' </summary>
    Private _ExpectedRedemptionAmt As Decimal
    Private _OutcomeCd As String
    Private _Comments As String
    Private _InsertStfpID As Guid
    ''' <summary>
    ''' Only InsertStfpID and InsertDt are kept here, with no modify counterparts.
    ''' </summary>
    Private _InsertDt As Date
    ''' <summary>
    ''' ARFD4_ID is the only optional Guid in the class, while ID and VIAct_ID read Guid.Empty when
    ''' unset.
    ''' </summary>
    Private _ARFD4_ID As Nullable(Of Guid)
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
    <DataMember()> Public Overridable Property TransactionNr() As String
        Get
            Return _TransactionNr
        End Get
        Set(ByVal value As String)
            _TransactionNr = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ExpectedRedemptionAmt() As Decimal
        Get
            Return _ExpectedRedemptionAmt
        End Get
        Set(ByVal value As Decimal)
            _ExpectedRedemptionAmt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property OutcomeCd() As String
        Get
            Return _OutcomeCd
        End Get
        Set(ByVal value As String)
            _OutcomeCd = value
        End Set
    End Property
    <DataMember()> Public Overridable Property Comments() As String
        Get
            Return _Comments
        End Get
        Set(ByVal value As String)
            _Comments = value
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
    <DataMember()> Public Overridable Property ARFD4_ID() As Nullable(Of Guid)
        Get
            Return _ARFD4_ID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _ARFD4_ID = value
        End Set
    End Property
#End Region

End Class

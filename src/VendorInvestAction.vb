' Holds one action record as a serializable data object in which each private field backs one
' public property whose getter and setter pass the value straight through. There is no validation,
' defaulting or change tracking. The class and every property carry DataContract and DataMember,
' so DataContractSerializer reads and writes the properties rather than the fields, and the
' Overridable members let a derived type step in on any get or set.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<DataContract()> Public Class VendorInvestAction
    Inherits WICBusinessObject
#Region "Member Variables"
    Private _ID As Guid
    ''' <summary>
    ''' VIAct_ID is a non-nullable Guid, so an object that never had it set carries Guid.Empty
    ''' rather than a missing value; the class never fills it itself.
    ''' </summary>
    Private _VIAct_ID As Guid
    Private _StartDt As Date
    ''' <summary>
    ''' StartDt and ExpectedEndDt are plain Date, so unset values read as Date.MinValue, while
    ''' ActualEndDt is nullable and HasValue stays False until one is assigned; nothing here checks
    ''' that any end date follows the start.
    ''' </summary>
    Private _ExpectedEndDt As Date
    Private _ActualEndDt As Nullable(Of Date)
    Private _ActionCd As String
    ''' <summary>
    ''' RefFSDt is nullable too, so callers must test HasValue before reading Value, which throws
    ''' InvalidOperationException when there is no value.
    ''' </summary>
    Private _RefFSDt As Nullable(Of Date)
    Private _TicklerIn As Boolean
    Private _InsertStfpID As Guid
    Private _InsertDt As Date
    ''' <summary>
    ''' SASanctionsIn has three states (True, False or no value), unlike TicklerIn, which is a plain
    ''' Boolean defaulting to False.
    ''' </summary>
    Private _SASanctionsIn As Nullable(Of Boolean)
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
    <DataMember()> Public Overridable Property StartDt() As Date
        Get
            Return _StartDt
        End Get
        Set(ByVal value As Date)
            _StartDt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ExpectedEndDt() As Date
        Get
            Return _ExpectedEndDt
        End Get
        Set(ByVal value As Date)
            _ExpectedEndDt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ActualEndDt() As Nullable(Of Date)
        Get
            Return _ActualEndDt
        End Get
        Set(ByVal value As Nullable(Of Date))
            _ActualEndDt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property ActionCd() As String
        Get
            Return _ActionCd
        End Get
        Set(ByVal value As String)
            _ActionCd = value
        End Set
    End Property
    <DataMember()> Public Overridable Property RefFSDt() As Nullable(Of Date)
        Get
            Return _RefFSDt
        End Get
        Set(ByVal value As Nullable(Of Date))
            _RefFSDt = value
        End Set
    End Property
    <DataMember()> Public Overridable Property TicklerIn() As Boolean
        Get
            Return _TicklerIn
        End Get
        Set(ByVal value As Boolean)
            _TicklerIn = value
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
    <DataMember()> Public Overridable Property SASanctionsIn() As Nullable(Of Boolean)
        Get
            Return _SASanctionsIn
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            _SASanctionsIn = value
        End Set
    End Property
#End Region

End Class

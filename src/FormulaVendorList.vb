' Holds one flat row of vendor data (store name, first street line, city, two status strings and
' several identifiers) in a form DataContractSerializer can write and read. Each property reads
' and writes its own private field with no checks, except Wholesaler_ID, which keeps a nullable
' field but exposes a plain Guid. NonFormulaVendorList declares the same members and differs only
' in exposing Wholesaler_ID as nullable.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

''' <summary>
''' Only members marked DataMember are serialized. With no Order given, DataContractSerializer
''' writes them after the base type's members, in alphabetical order, so renaming a property changes
''' both its element name and its position in the payload.
''' </summary>
<DataContract()> _
Public Class FormulaVendorList
    Inherits WICBusinessObject

#Region " Fields "

    Private _LA_ID As Guid
    Private _FFVendorID As Integer
    Private _StoreName As String
    Private _StreetAddrLine1 As String
    Private _City As String
    Private _VendorStatusCd As String
    Private _Wholesaler_ID As Nullable(Of Guid)
    ''' <summary>
    ''' A Short holds -32768 to 32767, so converting an Integer such as 40000 into it raises
    ''' OverflowException before the setter runs.
    ''' </summary>
    Private _FFLocalAgencyID As Short
    Private _StatusCodeDc As String
    Private _ID As Guid

#End Region

#Region " Public Properties "

    <DataMember()> Public Overridable Property LA_ID() As Guid
        Get
            Return _LA_ID
        End Get
        Set(ByVal value As Guid)
            _LA_ID = value
        End Set
    End Property

    <DataMember()> Public Overridable Property FFVendorID() As Integer
        Get
            Return _FFVendorID
        End Get
        Set(ByVal value As Integer)
            _FFVendorID = value
        End Set
    End Property

    <DataMember()> Public Overridable Property StoreName() As String
        Get
            Return _StoreName
        End Get
        Set(ByVal value As String)
            _StoreName = value
        End Set
    End Property

    <DataMember()> Public Overridable Property StreetAddrLine1() As String
        Get
            Return _StreetAddrLine1
        End Get
        Set(ByVal value As String)
            _StreetAddrLine1 = value
        End Set
    End Property

    <DataMember()> Public Overridable Property City() As String
        Get
            Return _City
        End Get
        Set(ByVal value As String)
            _City = value
        End Set
    End Property

    <DataMember()> Public Overridable Property VendorStatusCd() As String
        Get
            Return _VendorStatusCd
        End Get
        Set(ByVal value As String)
            _VendorStatusCd = value
        End Set
    End Property

    <DataMember()> Public Overridable Property Wholesaler_ID() As Guid
        Get
            ' GetValueOrDefault yields the Guid default when nothing was ever set, so an unset
            ' field and one explicitly set to that default read back identically.
            Return _Wholesaler_ID.GetValueOrDefault()
        End Get
        Set(ByVal value As Guid)
            ' Every assignment wraps the value, so through this property the field can gain a
            ' value but can never return to having none.
            _Wholesaler_ID = New Nullable(Of Guid)(value)
        End Set
    End Property

    <DataMember()> Public Overridable Property FFLocalAgencyID() As Short
        Get
            Return _FFLocalAgencyID
        End Get
        Set(ByVal value As Short)
            _FFLocalAgencyID = value
        End Set
    End Property

    <DataMember()> Public Overridable Property StatusCodeDc() As String
        Get
            Return _StatusCodeDc
        End Get
        Set(ByVal value As String)
            _StatusCodeDc = value
        End Set
    End Property

    <DataMember()> Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

#End Region

End Class

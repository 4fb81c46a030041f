' Holds the vendor details attached to one FI as a serializable data contract, with each property
' a plain read/write wrapper over its field. FIConvertor fills instances from an FI row's
' FIVendorInfo child rows and does not write them back. Nothing here identifies the instance
' itself; it is tied to its FI only by sitting in that FI's FIVendorInfoList.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization

<DataContract()> _
Public Class FIVendorInfo
    Inherits WICBusinessObject

#Region "Variables"
    ''' <summary>
    ''' This field is nullable, yet after FIConvertor loads a row it always has a value, because a
    ''' null column becomes Guid.Empty. Callers should therefore test for Guid.Empty rather than
    ''' HasValue.
    ''' </summary>
    Private _Vend_ID As Nullable(Of Guid)
    ''' <summary>
    ''' This field has no value when its column is null, so HasValue tells a missing vendor number
    ''' apart from zero.
    ''' </summary>
    Private _FFVendorId As Nullable(Of Integer)
    ''' <summary>
    ''' String members are Nothing, not String.Empty, when the matching column is null.
    ''' </summary>
    Private _StoreName As String
    ''' <summary>
    ''' This field has three states: True, False, or no value when the column is null.
    ''' GetValueOrDefault reads the no-value state as False.
    ''' </summary>
    Private _VendorAchIn As Nullable(Of Boolean)
    Private _StreetAddrLine1 As String
    Private _StreetAddrLine2 As String
    Private _Location As String
    Private _Suite As String
    Private _PoBox As String
    Private _City As String
    Private _State As String
    ''' <summary>
    ''' ZipCode and ZipPlus4 are strings, so leading zeros are kept.
    ''' </summary>
    Private _ZipCode As String
    Private _ZipPlus4 As String
    Private _CountyNm As String
    ''' <summary>
    ''' The phone number is kept as text exactly as loaded; this class applies no formatting or
    ''' validation.
    ''' </summary>
    Private _PhoneNumber As String


#End Region


#Region "Properties"

    <DataMember()> _
  Public Overridable Property Vend_ID() As Nullable(Of Guid)
        Get
            Return _Vend_ID
        End Get
        Set(ByVal Value As Nullable(Of Guid))
            _Vend_ID = Value
        End Set
    End Property

    <DataMember()> _
     Public Overridable Property FFVendorId() As Nullable(Of Integer)
        Get
            Return _FFVendorId
        End Get
        Set(ByVal Value As Nullable(Of Integer))
            _FFVendorId = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property StoreName() As String
        Get
            Return _StoreName
        End Get
        Set(ByVal Value As String)
            _StoreName = Value
        End Set
    End Property
    

    <DataMember()> _
     Public Overridable Property VendorAchIn() As Nullable(Of Boolean)
        Get
            Return _VendorAchIn
        End Get
        Set(ByVal Value As Nullable(Of Boolean))
            _VendorAchIn = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property StreetAddrLine1() As String
        Get
            Return _StreetAddrLine1
        End Get
        Set(ByVal Value As String)
            _StreetAddrLine1 = Value
        End Set
    End Property
    

    <DataMember()> _
 Public Overridable Property StreetAddrLine2() As String
        Get
            Return _StreetAddrLine2
        End Get
        Set(ByVal Value As String)
            _StreetAddrLine2 = Value
        End Set
    End Property

    <DataMember()> _
   Public Overridable Property Location() As String
        Get
            Return _Location
        End Get
        Set(ByVal Value As String)
            _Location = Value
        End Set
    End Property

    <DataMember()> _
  Public Overridable Property Suite() As String
        Get
            Return _Suite
        End Get
        Set(ByVal Value As String)
            _Suite = Value
        End Set
    End Property

    <DataMember()> _
Public Overridable Property PoBox() As String
        Get
            Return _PoBox
        End Get
        Set(ByVal Value As String)
            _PoBox = Value
        End Set
    End Property


    <DataMember()> _
   Public Overridable Property City() As String
        Get
            Return _City
        End Get
        Set(ByVal Value As String)
            _City = Value
        End Set
    End Property

    <DataMember()> _
  Public Overridable Property State() As String
        Get
            Return _State
        End Get
        Set(ByVal Value As String)
            _State = Value
        End Set
    End Property

    <DataMember()> _
Public Overridable Property ZipCode() As String
        Get
            Return _ZipCode
        End Get
        Set(ByVal Value As String)
            _ZipCode = Value
        End Set
    End Property

    <DataMember()> _
   Public Overridable Property ZipPlus4() As String
        Get
            Return _ZipPlus4
        End Get
        Set(ByVal Value As String)
            _ZipPlus4 = Value
        End Set
    End Property
    ''' <summary>
    ''' Like the other address text, this is copied as Nothing when its column is null.
    ''' </summary>
    <DataMember()> _
  Public Overridable Property CountyNm() As String
        Get
            Return _CountyNm
        End Get
        Set(ByVal Value As String)
            _CountyNm = Value
        End Set
    End Property
    <DataMember()> _
Public Overridable Property PhoneNumber() As String
        Get
            Return _PhoneNumber
        End Get
        Set(ByVal Value As String)
            _PhoneNumber = Value
        End Set
    End Property
#End Region


End Class

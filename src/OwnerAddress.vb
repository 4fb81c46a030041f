' Holds one address record as a plain data contract: a Guid key, a Guid link VOwn_ID, an address
' type code, free-text address parts, and four insert and modify audit members. Each property is a
' straight get/set over a private field with no validation, so any String may be Nothing or empty
' and any Guid may be Guid.Empty. All properties are marked DataMember, so each one takes part in
' serialization. All are Overridable, so a subclass can intercept reads and writes.
Imports TALMEBEX.Services
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

''' <summary>
''' DataContract makes serialization opt-in, so a property added without DataMember is not
''' serialized. Renaming a property changes its contract member name unless an explicit Name is
''' given.
''' </summary>
<DataContract()>
Public Class OwnerAddress
    Inherits WICBusinessObject

    ''' <summary>
    ''' Guid fields start as Guid.Empty, so a new instance carries an empty key until a caller
    ''' assigns one.
    ''' </summary>
    Private _ID As Guid
    <DataMember()>
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set
            _ID = Value
        End Set
    End Property

    Private _VOwn_ID As Guid
    <DataMember()>
    Public Overridable Property VOwn_ID() As Guid
        Get
            Return _VOwn_ID
        End Get
        Set
            _VOwn_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' The code is stored exactly as given, and nothing here restricts it to a fixed set of values.
    ''' </summary>
    Private _AddressTypeCd As String
    <DataMember()>
    Public Overridable Property AddressTypeCd() As String
        Get
            Return _AddressTypeCd
        End Get
        Set
            _AddressTypeCd = Value
        End Set
    End Property

    ''' <summary>
    ''' The street lines, Location, Suite and POBox are independent strings, and nothing here
    ''' combines or trims them, so any display formatting is left to callers.
    ''' </summary>
    Private _StreetAddrLine1 As String
    <DataMember()>
    Public Overridable Property StreetAddrLine1() As String
        Get
            Return _StreetAddrLine1
        End Get
        Set
            _StreetAddrLine1 = Value
        End Set
    End Property

    Private _StreetAddrLine2 As String
    <DataMember()>
    Public Overridable Property StreetAddrLine2() As String
        Get
            Return _StreetAddrLine2
        End Get
        Set
            _StreetAddrLine2 = Value
        End Set
    End Property

    Private _Location As String
    <DataMember()>
    Public Overridable Property Location() As String
        Get
            Return _Location
        End Get
        Set
            _Location = Value
        End Set
    End Property

    Private _Suite As String
    <DataMember()>
    Public Overridable Property Suite() As String
        Get
            Return _Suite
        End Get
        Set
            _Suite = Value
        End Set
    End Property

    Private _POBox As String
    <DataMember()>
    Public Overridable Property POBox() As String
        Get
            Return _POBox
        End Get
        Set
            _POBox = Value
        End Set
    End Property

    Private _City As String
    <DataMember()>
    Public Overridable Property City() As String
        Get
            Return _City
        End Get
        Set
            _City = Value
        End Set
    End Property

    Private _State As String
    <DataMember()>
    Public Overridable Property State() As String
        Get
            Return _State
        End Get
        Set
            _State = Value
        End Set
    End Property

    ''' <summary>
    ''' ZipCode and ZipPlus4 are separate strings, which keeps a leading zero as in "02134" that a
    ''' numeric type would reduce to 2134.
    ''' </summary>
    Private _ZipCode As String
    <DataMember()>
    Public Overridable Property ZipCode() As String
        Get
            Return _ZipCode
        End Get
        Set
            _ZipCode = Value
        End Set
    End Property

    Private _ZipPlus4 As String
    <DataMember()>
    Public Overridable Property ZipPlus4() As String
        Get
            Return _ZipPlus4
        End Get
        Set
            _ZipPlus4 = Value
        End Set
    End Property

    Private _CountyNm As String
    <DataMember()>
    Public Overridable Property CountyNm() As String
        Get
            Return _CountyNm
        End Get
        Set
            _CountyNm = Value
        End Set
    End Property

    ''' <summary>
    ''' None of the four audit members is set by this class, so code that saves the record has to
    ''' fill them or they serialize as Guid.Empty and Date.MinValue.
    ''' </summary>
    Private _InsertStfpID As Guid
    <DataMember()>
    Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set
            _InsertStfpID = Value
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so an unset InsertDt reads back as Date.MinValue rather than Nothing,
    ''' and callers that need to detect a missing value have to compare against that.
    ''' </summary>
    Private _InsertDt As Date
    <DataMember()>
    Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set
            _InsertDt = Value
        End Set
    End Property

    Private _ModifyStfpID As Guid
    <DataMember()>
    Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set
            _ModifyStfpID = Value
        End Set
    End Property

    ''' <summary>
    ''' ModifyDt has the same Date.MinValue default, and nothing here keeps it at or after InsertDt.
    ''' </summary>
    Private _ModifyDt As Date
    <DataMember()>
    Public Overridable Property ModifyDt() As Date
        Get
            Return _ModifyDt
        End Get
        Set
            _ModifyDt = Value
        End Set
    End Property

End Class

' Defines a WCF data contract for a vendor's address. Each property stores its value in a private
' field and returns it unchanged, with no checks, trimming or defaulting. DataContractSerializer
' reads and writes the members through these properties, so everything below defines the wire
' shape. No DataMember sets Name or Order, so the property names are the element names, and
' members serialize in alphabetical order.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Vendor address carried over WCF. Every property, the audit fields included, is a DataMember,
''' so all of them travel in both directions.
''' </summary>
<DataContract()> _
Public Class VendorAddress
    Inherits WICBusinessObject

    ''' <summary>
    ''' These fields have no initializers. Guids start as Guid.Empty, Dates as Date.MinValue and
    ''' strings as Nothing until they are set.
    ''' </summary>
    Dim _ID As Guid
    ''' <summary>
    ''' Links the address to its vendor. Nothing here checks that this is set before the object is
    ''' sent.
    ''' </summary>
    Dim _Vend_ID As Guid
    ''' <summary>
    ''' The two code strings are kept as given. No list of allowed codes is enforced in this class.
    ''' </summary>
    Dim _AddressTypeCd As String
    Dim _AddressUseCd As String
    Dim _StreetAddrLine1 As String
    Dim _StreetAddrLine2 As String
    Dim _Location As String
    Dim _Suite As String
    Dim _POBox As String
    Dim _City As String
    Dim _State As String
    ''' <summary>
    ''' ZIP and ZIP+4 are separate strings. This keeps leading zeros, and nothing here joins them or
    ''' checks their length.
    ''' </summary>
    Dim _ZipCode As String
    Dim _ZipPlus4 As String
    Dim _CountyNm As String
    ''' <summary>
    ''' Insert and modify audit values get no defaults here. If never set, they go out as
    ''' Guid.Empty and Date.MinValue.
    ''' </summary>
    Dim _InsertStfpID As Guid
    Dim _InsertDt As Date
    Dim _ModifyStfpID As Guid
    Dim _ModifyDt As Date
    Dim _LocationDescription As String

    ''' <summary>
    ''' Because Guid is a value type, ID can never be Nothing. An unset ID cannot be told apart from
    ''' one set explicitly to Guid.Empty.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal Value As Guid)
            _ID = Value
        End Set
    End Property

    ''' <summary>
    ''' Properties are Overridable and the serializer goes through them. Any getter or setter a
    ''' subclass overrides therefore also runs during serialization and deserialization.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property Vend_ID() As Guid
        Get
            Return _Vend_ID
        End Get
        Set(ByVal Value As Guid)
            _Vend_ID = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property AddressTypeCd() As String
        Get
            Return _AddressTypeCd
        End Get
        Set(ByVal Value As String)
            _AddressTypeCd = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property AddressUseCd() As String
        Get
            Return _AddressUseCd
        End Get
        Set(ByVal Value As String)
            _AddressUseCd = Value
        End Set
    End Property

    ''' <summary>
    ''' String members keep Nothing and an empty string distinct. With default settings, Nothing is
    ''' written as a nil element rather than being omitted.
    ''' </summary>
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
    Public Overridable Property POBox() As String
        Get
            Return _POBox
        End Get
        Set(ByVal Value As String)
            _POBox = Value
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
    Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal Value As Guid)
            _InsertStfpID = Value
        End Set
    End Property

    ''' <summary>
    ''' Date is DateTime, and DataContractSerializer writes its Kind into the value. A Local
    ''' value and a Utc value for the same instant therefore serialize differently.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal Value As Date)
            _InsertDt = Value
        End Set
    End Property

    ''' <summary>
    ''' ModifyStfpID and ModifyDt are separate members, so one can be updated without the other. No
    ''' code here keeps the pair consistent.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal Value As Guid)
            _ModifyStfpID = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ModifyDt() As Date
        Get
            Return _ModifyDt
        End Get
        Set(ByVal Value As Date)
            _ModifyDt = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property LocationDescription() As String
        Get
            Return _LocationDescription
        End Get
        Set(ByVal Value As String)
            _LocationDescription = Value
        End Set
    End Property

    ''' <summary>
    ''' This is the only auto-implemented property, and it has no explicit field. Being Nullable(Of
    ''' Boolean), it starts as Nothing, so it holds three states: True, False, or not set. Callers
    ''' must test HasValue before reading Value, or they get an exception when it is unset.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property NoDistinctPhyAddrIn() As Nullable(Of Boolean)


End Class ' VendorAddress

' Declares VendorList, a data contract that, despite its name, holds one vendor entry rather than
' a collection. It carries two plain Guids (LA_ID and ID), an optional Chain_ID and VOwn_ID, the
' numbers FFVendorID and FFLocalAgencyID, the store name, first address line and city, status and
' ACH text codes, and a current/deleted pair of VendorAddressReadOnly lists. All members are plain
' properties with no checks, so the class only carries values from whoever fills it to whoever
' reads it.
Imports TALMEBEX.Services.Base.BusinessObjects

<Global.System.Runtime.Serialization.DataContractAttribute()> _
Public Class VendorList
    Inherits WICBusinessObject


    Public Sub New()
    End Sub

    ''' <summary>
    ''' LA_ID and ID are plain Guids and always hold a value, whereas Chain_ID and VOwn_ID are
    ''' Nullable, so a vendor without them reports HasValue False.
    ''' </summary>
    Private _LA_ID As System.Guid
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property LA_ID() As System.Guid
        Get
            Return Me._LA_ID
        End Get
        Set(ByVal value As System.Guid)
            Me._LA_ID = value
        End Set
    End Property

    Private _ID As System.Guid
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ID() As System.Guid
        Get
            Return Me._ID
        End Get
        Set(ByVal value As System.Guid)
            Me._ID = value
        End Set
    End Property

    Private _Chain_ID As System.Nullable(Of System.Guid)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property Chain_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me._Chain_ID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me._Chain_ID = value
        End Set
    End Property

    ''' <summary>
    ''' FFVendorID is an Integer while FFLocalAgencyID is a Short (-32768 to 32767), so a source
    ''' number of 40000 fits the first but throws OverflowException when narrowed into the second.
    ''' </summary>
    Private _FFVendorID As Integer
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property FFVendorID() As Integer
        Get
            Return Me._FFVendorID
        End Get
        Set(ByVal value As Integer)
            Me._FFVendorID = value
        End Set
    End Property

    Private _StoreName As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property StoreName() As String
        Get
            Return Me._StoreName
        End Get
        Set(ByVal value As String)
            Me._StoreName = value
        End Set
    End Property

    Private _StreetAddrLine1 As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property StreetAddrLine1() As String
        Get
            Return Me._StreetAddrLine1
        End Get
        Set(ByVal value As String)
            Me._StreetAddrLine1 = value
        End Set
    End Property

    Private _City As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property City() As String
        Get
            Return Me._City
        End Get
        Set(ByVal value As String)
            Me._City = value
        End Set
    End Property

    ''' <summary>
    ''' VendorStatusCd and StatusCodeDc are separate strings set independently, and neither setter
    ''' derives one from the other.
    ''' </summary>
    Private _VendorStatusCd As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property VendorStatusCd() As String
        Get
            Return Me._VendorStatusCd
        End Get
        Set(ByVal value As String)
            Me._VendorStatusCd = value
        End Set
    End Property

    Private _VOwn_ID As System.Nullable(Of System.Guid)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property VOwn_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me._VOwn_ID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me._VOwn_ID = value
        End Set
    End Property

    Private _ACHDataCd As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ACHDataCd() As String
        Get
            Return Me._ACHDataCd
        End Get
        Set(ByVal value As String)
            Me._ACHDataCd = value
        End Set
    End Property

    Private _FFLocalAgencyID As Short
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property FFLocalAgencyID() As Short
        Get
            Return Me._FFLocalAgencyID
        End Get
        Set(ByVal value As Short)
            Me._FFLocalAgencyID = value
        End Set
    End Property

    Private _StatusCodeDc As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property StatusCodeDc() As String
        Get
            Return Me._StatusCodeDc
        End Get
        Set(ByVal value As String)
            Me._StatusCodeDc = value
        End Set
    End Property

    ''' <summary>
    ''' The list is created empty with the object, and the setter keeps the caller's reference, so
    ''' later changes to that list show through this property.
    ''' </summary>
    Private _VendorAddressReadOnlyList As New ServiceList(Of VendorAddressReadOnly)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property VendorAddressReadOnlyList() As ServiceList(Of VendorAddressReadOnly)
        Get
            Return Me._VendorAddressReadOnlyList
        End Get
        Set(ByVal value As ServiceList(Of VendorAddressReadOnly))
            Me._VendorAddressReadOnlyList = value
        End Set
    End Property

    ''' <summary>
    ''' No entry moves into this list automatically, and after deserialization from a payload that
    ''' omits it, the list is Nothing rather than empty.
    ''' </summary>
    Private _VendorAddressReadOnlyDeletedList As New ServiceList(Of VendorAddressReadOnly)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property VendorAddressReadOnlyDeletedList() As ServiceList(Of VendorAddressReadOnly)
        Get
            Return Me._VendorAddressReadOnlyDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorAddressReadOnly))
            Me._VendorAddressReadOnlyDeletedList = value
        End Set
    End Property
End Class

' Holds one vendor search result as a serializable data contract, filled from a
' VendorSearchDataset row by VendorSearchConvertor. Each private field backs one DataMember
' property with a plain get and set, so the serialized shape matches the property list. Every
' property is Overridable, so subclasses can replace any accessor.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<DataContract()> _
Public Class SearchVendorDataset
    Inherits WICBusinessObject

#Region "Member Variables"

    ''' <summary>
    ''' The ID and LA_ID Guids are copied straight from non-null columns when built by the
    ''' convertor, so they are always set.
    ''' </summary>
    Private _ID As Guid
    Private _FFVendorID As Integer
    Private _StoreName As String
    ''' <summary>
    ''' Street address, city, status code and name can be Nothing, because the convertor assigns
    ''' Nothing when the matching column is null.
    ''' </summary>
    Private _StreetAddrLine1 As String
    Private _City As String
    Private _StatusCodeDc As String
    Private _Name As String
    Private _LA_ID As Guid

#End Region

#Region "Properties"

    ''' <summary>
    ''' DataMember marks each property for DataContract serialization; a property without it would
    ''' not be sent.
    ''' </summary>
    <DataMember()> _
     Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    <DataMember()> _
     Public Overridable Property FFVendorID() As Integer
        Get
            Return _FFVendorID
        End Get
        Set(ByVal value As Integer)
            _FFVendorID = value
        End Set
    End Property

    <DataMember()> _
     Public Overridable Property StoreName() As String
        Get
            Return _StoreName
        End Get
        Set(ByVal value As String)
            _StoreName = value
        End Set
    End Property

    <DataMember()> _
     Public Overridable Property StreetAddrLine1() As String
        Get
            Return _StreetAddrLine1
        End Get
        Set(ByVal value As String)
            _StreetAddrLine1 = value
        End Set
    End Property

    <DataMember()> _
     Public Overridable Property City() As String
        Get
            Return _City
        End Get
        Set(ByVal value As String)
            _City = value
        End Set
    End Property

    <DataMember()> _
     Public Overridable Property StatusCodeDc() As String
        Get
            Return _StatusCodeDc
        End Get
        Set(ByVal value As String)
            _StatusCodeDc = value
        End Set
    End Property

    <DataMember()> _
     Public Overridable Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    <DataMember()> _
     Public Overridable Property LA_ID() As Guid
        Get
            Return _LA_ID
        End Get
        Set(ByVal value As Guid)
            _LA_ID = value
        End Set
    End Property

#End Region

End Class

' Describes one vendor address as a serializable data contract: its own ID, the vendor it belongs
' to, and its type and use codes, on top of the inherited base business object. Each property is a
' plain field wrapper marked as a data member, so all four are serialized.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<DataContract()> _
Public Class VendorAddressReadOnly
    Inherits WICBusinessObject

#Region " Code Region: Public Properties "
    Private _ID As Guid
    <DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' Vend_ID is a Guid, not a nullable one, so an address with no owner set reads as Guid.Empty
    ''' rather than Nothing.
    ''' </summary>
    Private _Vend_ID As Guid
    <DataMember()> _
    Public Overridable Property Vend_ID() As Guid
        Get
            Return _Vend_ID
        End Get
        Set(ByVal value As Guid)
            _Vend_ID = value
        End Set
    End Property

    Private _AddressTypeCd As String
    <DataMember()> _
    Public Overridable Property AddressTypeCd() As String
        Get
            Return _AddressTypeCd
        End Get
        Set(ByVal value As String)
            _AddressTypeCd = value
        End Set
    End Property

    Private _AddressUseCd As String
    <DataMember()> _
    Public Overridable Property AddressUseCd() As String
        Get
            Return _AddressUseCd
        End Get
        Set(ByVal value As String)
            _AddressUseCd = value
        End Set
    End Property

#End Region

End Class

' Defines a small vendor data contract holding a Guid key, a Guid LA_ID link, an integer
' FFVendorID and a store name, each a plain get/set with no checks.
Imports TALMEBEX.Services
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()>
Public Class TVendor
    Inherits WICBusinessObject


    Private _ID As Guid
    ''' <summary>
    ''' Writing DataMember without parentheses applies the same attribute as DataMember() on the
    ''' other properties.
    ''' </summary>
    <DataMember>
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set
            _ID = Value
        End Set
    End Property

    Private _LA_ID AS Guid
    <DataMember()> _
    Public Overridable Property LA_ID() As Guid
        Get
            Return _LA_ID
        End Get
        Set
            _LA_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' The field is a non-nullable Integer, so an unset FFVendorID reads as 0 and cannot be told
    ''' apart from a real id of 0.
    ''' </summary>
    Private _FFVendorID AS Integer
    <DataMember()> _
    Public Overridable Property FFVendorID() As Integer
        Get
            Return _FFVendorID
        End Get
        Set
            _FFVendorID = Value
        End Set
    End Property

    Private _StoreName as String
    <DataMember()> _
    Public Overridable Property StoreName() as String
        Get
            Return _StoreName
        End Get
        Set
            _StoreName = Value
        End Set
    End Property

End Class

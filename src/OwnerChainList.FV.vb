' Defines a flat data-contract row made up of a key, a chain Guid, a nullable small numeric id, a
' name, the first street line, a city, a status text and an optional vendor count. Every property
' is a plain get/set over a private field with no checks, so any value assigned is what gets
' serialized.
Imports TALMEBEX.Services
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.serialization

<DataContract()>
Public Class OwnerChainList
    Inherits WICBusinessObject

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

    Private _ChainID As Guid
    <DataMember()>
    Public Overridable Property ChainID() As Guid
        Get
            Return _ChainID
        End Get
        Set
            _ChainID = Value
        End Set
    End Property

    ''' <summary>
    ''' Byte? holds 0 to 255 or Nothing, and converting a wider value outside that range raises an
    ''' overflow before the setter runs. Nothing is kept distinct from 0.
    ''' </summary>
    Private _FFChainID As Byte?
    <DataMember()>
    Public Overridable Property FFChainID() As Byte?
        Get
            Return _FFChainID
        End Get
        Set
            _FFChainID = Value
        End Set
    End Property

    Private _Name As String
    <DataMember()>
    Public Overridable Property Name() As String
        Get
            Return _Name
        End Get
        Set
            _Name = Value
        End Set
    End Property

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

    ''' <summary>
    ''' Status is free text, and no set of allowed values is enforced here.
    ''' </summary>
    Private _Status As String
    <DataMember()>
    Public Overridable Property Status() As String
        Get
            Return _Status
        End Get
        Set
            _Status = Value
        End Set
    End Property

    ''' <summary>
    ''' Integer? lets Nothing stand for a count that was not supplied, so callers have to handle 0
    ''' and Nothing as different cases.
    ''' </summary>
    Private _VendorCount As Integer?
    <DataMember()>
    Public Overridable Property VendorCount() As Integer?
        Get
            Return _VendorCount
        End Get
        Set
            _VendorCount = Value
        End Set
    End Property

End Class

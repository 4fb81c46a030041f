' Carries one status alert made of two Guid keys, an integer vendor number and five strings. Each
' of these is exposed through an Overridable get/set property with DataMemberAttribute, so all
' eight members serialize. The setters store values without checks, so any string member may be
' Nothing or empty and either Guid may be Guid.Empty.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services
Imports TALMEBEX.Services.Base
Imports TALMEBEX.Services.Base.DataAccess
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' One status alert as sent over WCF, filled from VendorStatusAlerts rows by
''' VendorOversightConvertor.
''' </summary>
<Global.System.Runtime.Serialization.DataContractAttribute()> _
Public Class VendorStatusAlerts
    Inherits WICBusinessObject

    ''' <summary>
    ''' _ID and _LA_ID are value types, so an alert where they are never assigned, or that arrives
    ''' without them, holds Guid.Empty rather than Nothing.
    ''' </summary>
    Private _ID As Guid
    ''' <summary>
    ''' _FFVendorID is a plain Integer, so 0 is both its unassigned value and a possible real value,
    ''' and the two cannot be told apart.
    ''' </summary>
    Private _FFVendorID As Integer
    Private _Name As String
    ''' <summary>
    ''' Address, City and LocalAgency are Nothing when their column was null. Name and Status come
    ''' from columns read without a null check, so they hold whatever the row held.
    ''' </summary>
    Private _Address As String
    Private _City As String
    Private _Status As String
    Private _LocalAgency As String
    Private _LA_ID As Guid


    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property FFVendorID() As Integer
        Get
            Return _FFVendorID
        End Get
        Set(ByVal value As Integer)
            _FFVendorID = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property Address() As String
        Get
            Return _Address
        End Get
        Set(ByVal value As String)
            _Address = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property City() As String
        Get
            Return _City
        End Get
        Set(ByVal value As String)
            _City = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class limits Status to a fixed set of values, so any comparison against it
    ''' depends on the exact stored string, including case and spacing.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property Status() As String
        Get
            Return _Status
        End Get
        Set(ByVal value As String)
            _Status = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property LocalAgency() As String
        Get
            Return _LocalAgency
        End Get
        Set(ByVal value As String)
            _LocalAgency = value
        End Set
    End Property

    ''' <summary>
    ''' LA_ID is stored separately from LocalAgency, and setting one never updates the other.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property LA_ID() As Guid
        Get
            Return _LA_ID
        End Get
        Set(ByVal value As Guid)
            _LA_ID = value
        End Set
    End Property


End Class

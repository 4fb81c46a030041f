' Holds four nullable Int32 counts, Active, Monitored, Closed and OnGoing, each behind a plain
' Overridable get/set property that stores and returns the value unchanged. Every property carries
' DataMemberAttribute and the class carries DataContractAttribute, so all four counts travel
' through DataContractSerializer with a Nothing count kept distinct from zero.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services
Imports TALMEBEX.Services.Base
Imports TALMEBEX.Services.Base.DataAccess
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Four oversight counts from one VendorOversightCounts row.
''' </summary>
<Global.System.Runtime.Serialization.DataContractAttribute()> _
Public Class VendorOversightCounts
    Inherits WICBusinessObject

    ''' <summary>
    ''' Nothing means the column was null; 0 is a real count of zero.
    ''' </summary>
    Private _Active As Nullable(Of Int32)
    ''' <summary>
    ''' Monitored, Closed and OnGoing follow the same null-versus-zero rule as _Active.
    ''' </summary>
    Private _Monitored As Nullable(Of Int32)
    Private _Closed As Nullable(Of Int32)
    Private _OnGoing As Nullable(Of Int32)


    ''' <summary>
    ''' Callers should test HasValue before reading Value, because reading Value of a Nothing count
    ''' throws InvalidOperationException.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property Active() As Nullable(Of Int32)
        Get
            Return _Active
        End Get
        Set(ByVal value As Nullable(Of Int32))
            _Active = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property Monitored() As Nullable(Of Int32)
        Get
            Return _Monitored
        End Get
        Set(ByVal value As Nullable(Of Int32))
            _Monitored = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property Closed() As Nullable(Of Int32)
        Get
            Return _Closed
        End Get
        Set(ByVal value As Nullable(Of Int32))
            _Closed = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property OnGoing() As Nullable(Of Int32)
        Get
            Return _OnGoing
        End Get
        Set(ByVal value As Nullable(Of Int32))
            _OnGoing = value
        End Set
    End Property


End Class

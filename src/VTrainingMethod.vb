' Mirrors VTrainingContent, with a delivery method code in place of a content code. Each record
' holds its own ID, a VT_ID, the code and an insert stamp, and every property is a bare field
' accessor.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class VTrainingMethod
    Inherits WICBusinessObject

#Region " Fields "

    Private _ID As Guid
    ''' <summary>
    ''' Nothing here confirms that this Guid refers to an existing record; the Guid default is
    ''' accepted like any other value.
    ''' </summary>
    Private _VT_ID As Guid
    Private _DeliveryMethodCd As String
    Private _InsertStfpID As Guid
    ''' <summary>
    ''' Stays DateTime.MinValue until set, and InsertStfpID likewise stays the Guid default; neither
    ''' is stamped automatically.
    ''' </summary>
    Private _InsertDt As DateTime

#End Region

#Region " Public Properties "

    <DataMember()> Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    <DataMember()> Public Overridable Property VT_ID() As Guid
        Get
            Return _VT_ID
        End Get
        Set(ByVal value As Guid)
            _VT_ID = value
        End Set
    End Property

    <DataMember()> Public Overridable Property DeliveryMethodCd() As String
        Get
            Return _DeliveryMethodCd
        End Get
        Set(ByVal value As String)
            _DeliveryMethodCd = value
        End Set
    End Property

    <DataMember()> Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal value As Guid)
            _InsertStfpID = value
        End Set
    End Property

    <DataMember()> Public Overridable Property InsertDt() As DateTime
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As DateTime)
            _InsertDt = value
        End Set
    End Property

#End Region

End Class

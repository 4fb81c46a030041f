' Carries one serializable record tying a content code to a VT_ID, plus its own ID and an insert
' stamp made of InsertStfpID and InsertDt. All five properties store and return their fields
' directly, with no defaults, validation or change tracking in this class.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class VTrainingContent
    Inherits WICBusinessObject

#Region " Fields "

    Private _ID As Guid
    Private _VT_ID As Guid
    ''' <summary>
    ''' Stored as given; nothing here checks it against known codes or rejects Nothing.
    ''' </summary>
    Private _ContentCd As String
    Private _InsertStfpID As Guid
    ''' <summary>
    ''' Reads as DateTime.MinValue until set. The Kind of an assigned value is kept, so local and
    ''' UTC times are not normalised.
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

    <DataMember()> Public Overridable Property ContentCd() As String
        Get
            Return _ContentCd
        End Get
        Set(ByVal value As String)
            _ContentCd = value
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

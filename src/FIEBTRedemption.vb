' Declares two data contracts. FIEBTRedemptionDataSetEntity is a container holding a Disconnected
' flag, a session Guid, a list of message strings and a current/deleted pair of FiRedemption
' lists. FiRedemption is one entry with an optional redemption date, an optional amount and a card
' number. FIEBTRedemptionConvertor builds the container from a typed dataset and fills only
' FiRedemptionList. Every property is a direct get/set over its field.
Imports TALMEBEX.Services.Base.BusinessObjects

<Global.System.Runtime.Serialization.DataContractAttribute()> _
Public Class FIEBTRedemptionDataSetEntity

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Disconnected and SessionID are a plain Boolean and a plain Guid, so they always hold a
    ''' value; LoadDatasetIntoCollection leaves both at their defaults.
    ''' </summary>
    Private _disconnected As Boolean
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property Disconnected() As Boolean
        Get
            Return _disconnected
        End Get
        Set(ByVal value As Boolean)
            _disconnected = value
        End Set
    End Property

    Private _sessionID As System.Guid
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property SessionID() As System.Guid
        Get
            Return _sessionID
        End Get
        Set(ByVal value As System.Guid)
            _sessionID = value
        End Set
    End Property

    ''' <summary>
    ''' ServiceMessages starts as an empty list, and the converter never adds to it.
    ''' </summary>
    Private _ServiceMessages As New ServiceList(Of String)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property ServiceMessages() As ServiceList(Of String)
        Get
            Return Me._ServiceMessages
        End Get
        Set(ByVal value As ServiceList(Of String))
            Me._ServiceMessages = value
        End Set
    End Property

    Private _FiRedemptionList As New ServiceList(Of FiRedemption)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property FiRedemptionList() As ServiceList(Of FiRedemption)
        Get
            Return Me._FiRedemptionList
        End Get
        Set(ByVal value As ServiceList(Of FiRedemption))
            Me._FiRedemptionList = value
        End Set
    End Property

    ''' <summary>
    ''' FiRedemptionDeletedList stays empty after LoadDatasetIntoCollection, because rows marked
    ''' Deleted are skipped there rather than copied into this list.
    ''' </summary>
    Private _FiRedemptionDeletedList As New ServiceList(Of FiRedemption)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property FiRedemptionDeletedList() As ServiceList(Of FiRedemption)
        Get
            Return Me._FiRedemptionDeletedList
        End Get
        Set(ByVal value As ServiceList(Of FiRedemption))
            Me._FiRedemptionDeletedList = value
        End Set
    End Property
End Class

''' <summary>
''' FiRedemption inherits WICBusinessObject, unlike its container. All three members are optional,
''' and the converter stores Nothing in each one whose column is null.
''' </summary>
<Global.System.Runtime.Serialization.DataContractAttribute()> _
Public Class FiRedemption
    Inherits WICBusinessObject


    Public Sub New()
    End Sub

    Private _RedemptionDt As System.Nullable(Of System.DateTimeOffset)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property RedemptionDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me._RedemptionDt
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTimeOffset))
            Me._RedemptionDt = value
        End Set
    End Property

    Private _RedemptionAmt As System.Nullable(Of Decimal)
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property RedemptionAmt() As System.Nullable(Of Decimal)
        Get
            Return Me._RedemptionAmt
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me._RedemptionAmt = value
        End Set
    End Property

    ''' <summary>
    ''' CardNr is kept as text, so its characters, including any leading zeros, pass through
    ''' unchanged.
    ''' </summary>
    Private _CardNr As String
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Overridable Property CardNr() As String
        Get
            Return Me._CardNr
        End Get
        Set(ByVal value As String)
            Me._CardNr = value
        End Set
    End Property
End Class

' Carries a set of FI business objects across a service boundary as a data contract. FIList holds
' the current objects, and FIDeletedList holds those whose rows FIConvertor deletes from the
' dataset. Disconnected, SessionID and ServiceMessages travel with it, but FIConvertor does not
' read them.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.VendorManagement.Datasets.FIDataset
Imports System.Runtime.Serialization


<DataContract()> _
Public Class FIDatasetEntity

#Region "Variables"

    Private _disconnected As Boolean
    Private _sessionID As Guid
    Private _ServiceMessages As New ServiceList(Of String)


    ''' <summary>
    ''' This list is created when the object is constructed, but DataContractSerializer does not run
    ''' field initializers when it deserializes, so a list missing from the message arrives as
    ''' Nothing.
    ''' </summary>
    Private _FIList As New ServiceList(Of FI)

    Private _FIDeletedList As New ServiceList(Of FI)

#End Region

#Region "Properties"

    <DataMember()> _
    Public Overridable Property Disconnected() As Boolean
        Get
            Return _disconnected
        End Get
        Set(ByVal Value As Boolean)
            _disconnected = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property SessionID() As Guid
        Get
            Return _sessionID
        End Get
        Set(ByVal Value As Guid)
            _sessionID = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property ServiceMessages() As ServiceList(Of String)
        Get
            Return _ServiceMessages
        End Get
        Set(ByVal Value As ServiceList(Of String))
            _ServiceMessages = Value
        End Set
    End Property


    <DataMember()> _
     Public Overridable Property FIList() As ServiceList(Of FI)
        Get
            Return _FIList
        End Get
        Set(ByVal Value As ServiceList(Of FI))
            _FIList = Value
        End Set
    End Property


    ''' <summary>
    ''' Items placed here are matched to table rows by ID only; their other fields are not read.
    ''' </summary>
    <DataMember()> _
     Public Overridable Property FIDeletedList() As ServiceList(Of FI)
        Get
            Return _FIDeletedList
        End Get
        Set(ByVal Value As ServiceList(Of FI))
            _FIDeletedList = Value
        End Set
    End Property

#End Region

End Class

' Carries VendorRisk records across the service boundary as a data contract. VendorRiskList holds
' the current records, and VendorRiskDeletedList holds the records whose rows VendorRiskConvertor
' deletes when it writes back to the dataset.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<DataContract()> _
Public Class VendorRiskDatasetEntity

#Region "Member Variables"

    Private _disconnected As Boolean
    Private _sessionID As Guid
    ''' <summary>
    ''' Both lists start empty on construction, so Add works on a new instance.
    ''' DataContractSerializer does not run field initializers, so after deserialization the lists
    ''' come from the message.
    ''' </summary>
    Private _VendorRiskList As New ServiceList(Of VendorRisk)
    ''' <summary>
    ''' An object here is deleted by ID after the main list has been applied, so placing it in both
    ''' lists ends with its row deleted.
    ''' </summary>
    Private _VendorRiskDeletedList As New ServiceList(Of VendorRisk)

#End Region

#Region "Properties"


    <DataMember()> _
    Public Overridable Property Disconnected() As Boolean
        Get
            Return _disconnected
        End Get
        Set(ByVal value As Boolean)
            _disconnected = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property SessionID() As Guid
        Get
            Return _sessionID
        End Get
        Set(ByVal value As Guid)
            _sessionID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property VendorRiskList() As ServiceList(Of VendorRisk)
        Get
            Return _VendorRiskList
        End Get
        Set(ByVal value As ServiceList(Of VendorRisk))
            _VendorRiskList = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property VendorRiskDeletedList() As ServiceList(Of VendorRisk)
        Get
            Return _VendorRiskDeletedList
        End Get
        Set(ByVal value As ServiceList(Of VendorRisk))
            _VendorRiskDeletedList = value
        End Set
    End Property

#End Region

End Class

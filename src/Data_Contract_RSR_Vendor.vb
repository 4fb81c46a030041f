' Defines two serializable record shapes for routine monitoring: checklist entries and violations.
' Both derive from WICBusinessObject and expose only DataMember-marked auto-properties, so the
' DataContractSerializer carries exactly those values. Each class has its own ID plus a VRM_ID
' Guid and insert staff and date stamps. Neither class holds logic beyond an empty constructor.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<DataContract()> _
Public Class RoutineMonitoringChecklist
    Inherits WICBusinessObject

#Region "DATA MEMBERS"

    <DataMember()> _
    Public Overridable Property ID As Guid

    <DataMember()> _
    Public Overridable Property VRM_ID As Guid

    <DataMember()> _
    Public Overridable Property ChecklistCd As String

    <DataMember()> _
    Public Overridable Property InsertStfpID As Guid

    <DataMember()> _
    Public Overridable Property InsertDt As DateTime

    ''' <summary>
    ''' Nullable, so a checklist entry can carry True, False or Nothing. Nothing means no answer was
    ''' recorded.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property ChecklistIn As Nullable(Of Boolean)

    Public Sub New()

    End Sub

#End Region
End Class

<DataContract()> _
Public Class RoutineMonitoringViolation
    Inherits WICBusinessObject

#Region "DATA MEMBERS"

    <DataMember()> _
    Public Overridable Property ID As Guid

    <DataMember()> _
    Public Overridable Property VRM_ID As Guid

    <DataMember()> _
    Public Overridable Property ViolationDt As Date

    <DataMember()> _
    Public Overridable Property VVio_ID As Guid

    <DataMember()> _
    Public Overridable Property SanctionPts As Short

    ''' <summary>
    ''' Nothing means the sanction points have no end date. SanctionPts is a Short, limited to
    ''' -32768 through 32767.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property PtsEndDt As Nullable(Of Date)

    <DataMember()> _
    Public Overridable Property Details As String

    <DataMember()> _
    Public Overridable Property InsertStfpID As Guid

    <DataMember()> _
    Public Overridable Property InsertDt As Date


    Public Sub New()

    End Sub

#End Region
End Class

' Defines a serializable data contract for a milestone linked to a VApp_ID. It holds a code,
' optional due and actual dates, a nullable tickler flag, and insert and modify stamps.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class ApplicationMilestone
    Inherits WICBusinessObject

    <DataMember()>
    Public Overridable Property ID As Guid

    <DataMember()>
    Public Overridable Property VApp_ID As Guid

    <DataMember()>
    Public Overridable Property MilestoneCd As String

    ''' <summary>
    ''' Both dates are Nullable(Of Date), so Nothing serializes as nil, unlike the required InsertDt
    ''' and ModifyDt.
    ''' </summary>
    <DataMember()>
    Public Overridable Property DueDt As Nullable(Of Date)

    <DataMember()>
    Public Overridable Property ActualDt As Nullable(Of Date)

    <DataMember()>
    Public Overridable Property TicklerIn As Nullable(Of Boolean)

    <DataMember()>
    Public Overridable Property InsertStfpID As Guid

    <DataMember()>
    Public Overridable Property InsertDt As Date

    <DataMember()>
    Public Overridable Property ModifyStfpID As Guid

    <DataMember()>
    Public Overridable Property ModifyDt As Date
End Class

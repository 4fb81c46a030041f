' Holds one row of violation summary data as a DataContract object with five auto-implemented
' properties. Each property is nullable or a String, so a new instance starts with every value set
' to Nothing.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
  Public Class VendorViolationSummary
    Inherits WICBusinessObject

#Region "Properties"

    <DataMember()> _
    Public Overridable Property VendID() As System.Nullable(Of System.Guid)

    <DataMember()> _
    Public Overridable Property ViolationDate() As System.Nullable(Of Date)

    <DataMember()> _
    Public Overridable Property ViolationType() As String

    <DataMember()> _
    Public Overridable Property ViolationPoint() As System.Nullable(Of Short)

    <DataMember()> _
    Public Overridable Property Origin() As String

#End Region


End Class

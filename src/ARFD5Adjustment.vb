' Defines a small serializable contract pairing a required Vend_ID and adjustment amount with a
' file name and an optional VendorAdj_ID.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()>
Public Class ARFD5Adjustment
    Inherits WICBusinessObject

    <DataMember()>
    Public Overridable Property Vend_ID As Guid

    <DataMember()>
    Public Overridable Property AdjustAmt As Decimal

    <DataMember()>
    Public Overridable Property FileNm As String

    <DataMember()>
    Public Overridable Property VendorAdj_ID As Nullable(Of Guid)

End Class

' Defines a serializable contract holding a session Guid, a Disconnected flag and two
' SearchVendorDataset lists. Unlike the other contracts, it does not inherit WICBusinessObject.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()>
Public Class VendorSearchDatasetEntity

    <DataMember()>
    Public Overridable Property Disconnected As Boolean

    <DataMember()>
    Public Overridable Property SessionID As Guid

    <DataMember()>
    Public Overridable Property SearchVendorDatasetList As New ServiceList(Of SearchVendorDataset)

    <DataMember()>
    Public Overridable Property SearchVendorDatasetDeletedList As New ServiceList(Of SearchVendorDataset)

End Class

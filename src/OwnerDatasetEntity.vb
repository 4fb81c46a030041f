Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Owner payload sent over WCF. Every list member here has a New initializer, but that runs
''' only when the object is built in code.
''' </summary>
<DataContract()> _
Public Class OwnerDatasetEntity

    <DataMember()> _
    Public Overridable Property Disconnected As Boolean
    <DataMember()> _
    Public Overridable Property SessionID As Guid
    ''' <summary>
    ''' Messages returned form the service when updating the database.  
    ''' These would generally be the SQL errors that aren't 
    ''' picked up by validation or those coming from 
    ''' Business Process level are per call.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember()> _
    Public Overridable Property ServiceMessages As New ServiceList(Of String)

    ''' <summary>
    ''' DataContractSerializer does not run constructors or initializers, so a received message
    ''' that omits this member leaves it Nothing.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property VendorOwnerList As New ServiceList(Of VendorOwner)
    <DataMember()> _
    Public Overridable Property VendorOwnerDeletedList As New ServiceList(Of VendorOwner)

End Class

''' <summary>
''' Read-only counterpart of OwnerDatasetEntity with the same shape. OwnersReadOnlyConvertor
''' fills it from OwnerDatasetReadOnly and writes it back.
''' </summary>
<DataContract()> _
Public Class OwnerDatasetReadOnlyEntity

    <DataMember()> _
    Public Overridable Property Disconnected As Boolean
    <DataMember()> _
    Public Overridable Property SessionID As Guid
    ''' <summary>
    ''' Messages returned form the service when updating the database.  
    ''' These would generally be the SQL errors that aren't 
    ''' picked up by validation or those coming from 
    ''' Business Process level are per call.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember()> _
    Public Overridable Property ServiceMessages As New ServiceList(Of String)

    <DataMember()> _
    Public Overridable Property VendorOwnerReadOnlyList As New ServiceList(Of VendorOwnerReadOnly)
    ''' <summary>
    ''' OwnersReadOnlyConvertor applies these deletions only after every entry of
    ''' VendorOwnerReadOnlyList has been added or updated.
    ''' </summary>
    <DataMember()> _
    Public Overridable Property VendorOwnerReadOnlyDeletedList As New ServiceList(Of VendorOwnerReadOnly)

End Class

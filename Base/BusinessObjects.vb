Imports System.Runtime.Serialization

Namespace BusinessObjects

    ''' <summary>
    ''' Base class of every item contract. The client sets isNew or isChanged, and
    ''' LoadCollectionIntoDataset adds or updates the item's row accordingly.
    ''' </summary>
    <DataContract()>
    Public Class WICBusinessObject

        <DataMember()>
        Public Overridable Property isNew As Boolean

        <DataMember()>
        Public Overridable Property isChanged As Boolean

    End Class

    ''' <summary>
    ''' The list type of every entity list.
    ''' </summary>
    <CollectionDataContract()>
    Public Class ServiceList(Of T)
        Inherits List(Of T)
    End Class

    ''' <summary>
    ''' A plain list, the type of TestEntity.TheList.
    ''' </summary>
    <CollectionDataContract()>
    Public Class MyList(Of T)
        Inherits List(Of T)
    End Class

End Namespace

' Serializable container for an integer Id and a MyList(Of MyTestClass), each exposed as a
' DataMember property with a plain get and set. TheList stays Nothing until it is assigned.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<DataContract()> _
 Public Class TestEntity

#Region "Member Variables"

    Private _id As Integer
    Private _theList As MyList(Of MyTestClass)

#End Region

#Region "Properties"

    <DataMember()> _
     Public Property Id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    <DataMember()> _
     Public Property TheList() As MyList(Of MyTestClass)
        Get
            Return _theList
        End Get
        Set(ByVal value As MyList(Of MyTestClass))
            _theList = value
        End Set
    End Property

#End Region

End Class

' Defines a minimal business object with one integer Id that is exposed to data contract
' serialization through its DataMember property.
Imports TALMEBEX.Services.Base.BusinessObjects

<Global.System.Runtime.Serialization.DataContractAttribute()> _
Public Class MyTestClass
    Inherits WICBusinessObject


    Private _id As Integer
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Id() As Integer
        Get
            Return Me._id
        End Get
        Set
            Me._id = Value
        End Set
    End Property
End Class
